' Paints its text rotated to read from bottom to top, centred along the control's height. Setting
' Text and resizing both trigger a repaint, so the centring follows the new height.
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

<System.Drawing.ToolboxBitmap(GetType(VerticalLabel), "Varticallabel.ico")> _
Public Class VerticalLabel
    Private labelText As String

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim myColour As Color
        Dim myPen As New Pen(myColour, 0)
        Dim mySolidBrush As New SolidBrush(myColour)
        Dim myThisSolidBrush As New SolidBrush(MyBase.ForeColor)

        MyBase.OnPaint(e)
        Dim x As Single = Me.Size.Width
        Dim y As Single = Me.Size.Height
        e.Graphics.DrawRectangle(myPen, 0.0F, 0.0F, x, y)
        e.Graphics.FillRectangle(mySolidBrush, 0, 0, x, y)
        Dim xOffset As Single = 0
        Dim yOffset As Single = y
        ' Moving the origin to the bottom-left corner and then rotating by 270 degrees makes the x
        ' axis point upward.
        e.Graphics.TranslateTransform(xOffset, yOffset)
        e.Graphics.RotateTransform(270L)

        Dim sText As SizeF = e.Graphics.MeasureString(labelText, MyBase.Font)


        ' After the rotation, x runs along the height, so (height − text width) / 2 centres the
        ' text. For example, a height of 100 and a text width of 40 start the text 30 up from the
        ' bottom.
        e.Graphics.DrawString(labelText, MyBase.Font, myThisSolidBrush, (y - sText.Width) / 2, 0)
        myPen.Dispose()
        mySolidBrush.Dispose()
        myThisSolidBrush.Dispose()
    End Sub

    Private Sub VerticalLabel_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        MyBase.Invalidate()
    End Sub

    <Description("Text is displayed vertiaclly in container")> _
    <Category("Verticallabel")> _
    Public Overrides Property Text() As String
        Get
            ' Returns an empty string before any text is set.
            Return If(labelText, String.Empty)
        End Get
        Set(ByVal Value As String)
            labelText = Value
            MyBase.Invalidate()
        End Set
    End Property
End Class
