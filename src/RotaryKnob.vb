Imports System.Math

''' <summary>
''' <see cref="UserControl"/> to represent a Rotary Knob on screen
''' </summary>
Public Class RotaryKnob
    ''' <summary>
    ''' Occurs when value of <see cref="RotaryKnob"/> changed
    ''' </summary>
    ''' <param name="Value">New position of <see cref="RotaryKnob"/> in steps of 30 degrees</param>
    Public Event ValueChanged(ByVal Value As Integer)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' SupportsTransparentBackColor has to be enabled before BackColor is set to Transparent,
        ' because WinForms rejects a transparent BackColor without that style.
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Gets or Sets the current position of <see cref="RotaryKnob"/> in steps of 30 degrees
    ''' </summary>
    ''' <value>position in steps of 30 degrees</value>
    ''' <returns>position in steps of 30 degrees</returns>
    Public Property value() As Integer
        Get
            ' Int floors, so a negative angle rounds down. For example, -45 degrees gives -2, not
            ' -1.
            Return Int(angle / 30)
        End Get
        Set(ByVal value As Integer)
            ' This setter does not apply the limits and does not raise ValueChanged.
            angle = value * 30
            Invalidate()
        End Set
    End Property

    Private angle As Integer
    Private maxangle As Integer
    Private minangle As Integer
    ''' <summary>
    ''' The limits default to 0, so enabling haslimits before setting max_ang and min_ang pins the
    ''' knob at 0.
    ''' </summary>
    Private locked As Boolean = False
    Dim melocked As Boolean = False
    Dim knobismoving As Boolean = False
    Dim mouseangle As Integer
    Dim curmouseangle As Integer
    Dim knobstartangle As Integer
    Private knob As Bitmap
    ''' <summary>
    ''' Gets or sets value that indicates weither limits is enabled or not
    ''' </summary>
    ''' <value><c>True</c> to indicates on value, <c>False</c> to indicates off value</value>
    ''' <returns><c>True</c> that indicates on value, <c>False</c> that indicates off value</returns>
    Public Property haslimits() As Boolean
        Get
            Return locked
        End Get
        Set(ByVal value As Boolean)
            locked = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the value of current setting of <see cref="RotaryKnob"/> in degrees
    ''' </summary>
    ''' <value>value of <see cref="RotaryKnob"/> in degrees</value>
    ''' <returns>value in degree</returns>
    Public Property cur_ang() As Integer
        Get
            cur_ang = angle
        End Get
        Set(ByVal value As Integer)
            ' Limits are applied only while haslimits is True. No repaint is requested here; the
            ' BufferRefresh timer redraws the knob.
            If locked Then
                If value > maxangle Then value = maxangle
                If value < minangle Then value = minangle
            End If
            angle = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the maximum setting of <see cref="RotaryKnob"/> in degrees
    ''' </summary>
    ''' <value>maximum value in degrees</value>
    ''' <returns>maximum value in degrees</returns>
    Public Property max_ang() As Integer
        Get
            max_ang = maxangle
        End Get
        Set(ByVal value As Integer)
            maxangle = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the minimum setting of <see cref="RotaryKnob"/> in degrees
    ''' </summary>
    ''' <value>minimum value in degree</value>
    ''' <returns>minimum value in degree</returns>
    Public Property min_ang() As Integer
        Get
            min_ang = minangle
        End Get
        Set(ByVal value As Integer)
            minangle = value
        End Set
    End Property

    Private Sub RotaryKnob_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' The image list hands out a new copy on each read: the knob is read once and kept, the
        ' back is disposed after each paint.
        If (knob Is Nothing) Then knob = CType(ImageList1.Images("Knob"), Bitmap)
        Using back As Image = ImageList1.Images("Back")
            e.Graphics.DrawImage(back, 0, 0)
        End Using
        e.Graphics.ResetTransform()
        ' 50,50 is the centre of the 100x100 control, so the knob turns about its middle.
        e.Graphics.TranslateTransform(50, 50)
        e.Graphics.RotateTransform(angle)
        e.Graphics.DrawImage(knob, (-knob.Width) \ 2, (-knob.Height) \ 2)
    End Sub

    ''' <summary>
    ''' Dragging changes the angle without invalidating the control, so this periodic Refresh is
    ''' what makes the drag visible.
    ''' </summary>
    Private Sub BufferRefresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BufferRefresh.Tick
        Refresh()
        EnableDoubleBuffering()
    End Sub

    Public Sub EnableDoubleBuffering()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or _
                 ControlStyles.UserPaint Or _
                 ControlStyles.OptimizedDoubleBuffer, True)
        UpdateStyles()
    End Sub

    Private Sub RotaryKnob_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Dim KX, KY As Integer
        KX = (Width / 2)
        KY = (Height / 2)
        If knobismoving = False Then
            knobstartangle = (cur_ang)
            curmouseangle = 0
            ' Atan2 returns -pi to pi. Multiplying by 180/pi and adding 180 maps the pointer to 0
            ' to 360 degrees around the centre.
            mouseangle = CInt(Atan2(e.Y - KY, e.X - KX) * (180 / PI)) + 180
            knobismoving = True
        End If

        If melocked = True Then knobismoving = False

    End Sub
    Private Sub RotaryKnob_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        Dim KX, KY, newmouseangle, dt As Integer

        If knobismoving = True Then
            KX = (Width / 2)
            KY = (Height / 2)
            newmouseangle = CInt(Atan2(e.Y - KY, e.X - KX) * (180 / PI)) + 180
            dt = (newmouseangle - mouseangle)
            ' Of the turns that give this pointer angle, the one nearest the last move is taken, so
            ' crossing the left side, where the angle wraps between 0 and 360, turns no full circle.
            dt += 360 * CInt((curmouseangle - dt) / 360)
            curmouseangle = dt
            ' The angle moves by the pointer's change from where the drag began, so the knob does
            ' not jump to the pointer.
            angle = (knobstartangle + dt)

            If locked Then
                If angle > maxangle Then angle = maxangle
                If angle < minangle Then angle = minangle
            End If
            ' The angle is clamped first and then floored to a 30-degree step. For example, 47
            ' becomes 30 and -10 becomes -30.
            angle = Int(angle / 30) * 30
            ' This is raised on every mouse move during a drag, even when the step has not
            ' changed.
            RaiseEvent ValueChanged(Int(angle / 30))
        End If
    End Sub
    Private Sub RotaryKnob_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        knobismoving = False
    End Sub
    Private Sub RotaryKnob_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        If e.Delta > 0 Then
            ' Wheel up turns the knob counter-clockwise.
            angle -= 30
        Else
            angle += 30
        End If
        If locked Then
            If angle > maxangle Then angle = maxangle
            If angle < minangle Then angle = minangle
        End If
        angle = Int(angle / 30) * 30
        Invalidate()
        RaiseEvent ValueChanged(Int(angle / 30))
    End Sub
End Class
