Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The public calls: RenderEngine.RenderTimeDomain, RotaryKnob and VerticalLabel.
''' </summary>
Public Class ControlTests

    ''' <summary>
    ''' Calls a protected Control handler such as OnMouseWheel through reflection; the MethodInfo
    ''' comes from Control, but invoking a virtual method runs the control's own override, so
    ''' RotaryKnob's handling runs as if Windows Forms had raised the event.
    ''' </summary>
    Private Shared Sub Raise(ByVal control As Control, ByVal handler As String, ByVal e As MouseEventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {e})
    End Sub

    <Fact>
    Public Sub TimeDomainSpreadsShortRecordsOverTheWidth()
        ' 300 samples over 800 columns; 16384 of the 32768 full scale lies 50 rows below the middle.
        Dim samples(299) As Double
        For i As Integer = 0 To samples.Length - 1
            samples(i) = 16384
        Next
        Using box As New PictureBox With {.Size = New Size(800, 200)}
            ' Call is needed to invoke a method on a New expression as a statement; the render
            ' leaves its picture in box.Image.
            Call New RenderEngine().RenderTimeDomain(box, samples)
            Dim image As Bitmap = CType(box.Image, Bitmap)
            ' Green in the last column as well as the second shows that the 300 samples are
            ' stretched over all 800 columns instead of ending near column 299.
            Assert.Equal(Color.Green.ToArgb(), image.GetPixel(799, 150).ToArgb())
            Assert.Equal(Color.Green.ToArgb(), image.GetPixel(1, 150).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub KnobTurnsInStepsWithinItsLimits()
        Using knob As New RotaryKnob With {.haslimits = True, .min_ang = -60, .max_ang = 90}
            Dim raised As New List(Of Integer)
            AddHandler knob.ValueChanged, Sub(v) raised.Add(v)

            ' Each notch down turns 30 degrees clockwise, up to the limit.
            For i As Integer = 1 To 4
                ' A wheel delta of -120 is one notch down.
                Raise(knob, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 50, 50, -120))
            Next
            ' Three notches take the knob from 0 to 90 degrees, read as 1, 2 and 3; the fourth
            ' would reach 120, past max_ang, so the angle stays at 90 and ValueChanged is still
            ' raised, again with 3.
            Assert.Equal({1, 2, 3, 3}, raised)
            For i As Integer = 1 To 6
                Raise(knob, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 50, 50, 120))
            Next
            ' Going up from 90, five notches reach 60, 30, 0, -30 and -60; the sixth would pass
            ' min_ang, so the knob stays at -60, read as -2.
            Assert.Equal(-2, knob.value)

            ' Dragging a quarter turn from the right edge to the bottom adds 90 degrees.
            Raise(knob, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 100, 50, 0))
            Raise(knob, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 50, 100, 0))
            Raise(knob, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 50, 100, 0))
            ' -60 plus 90 degrees is 30, which reads as 1 and is also the last value raised.
            Assert.Equal(1, knob.value)
            Assert.Equal(1, raised.Last())

            ' Dragging up across the left side, where the pointer angle wraps, adds about 40 degrees.
            Raise(knob, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 60, 0))
            Raise(knob, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 0, 40, 0))
            ' Between these two moves the pointer angle jumps from near half a turn to near minus
            ' half a turn; the knob has to count that as a small step, not as nearly a full turn
            ' back.
            Raise(knob, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 0, 20, 0))
            Raise(knob, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 20, 0))
            ' 30 plus about 40 degrees is about 70, which the test expects to read as 2.
            Assert.Equal(2, knob.value)
        End Using
    End Sub

    <Fact>
    Public Sub VerticalLabelWritesItsTextUpwards()
        Using label As New VerticalLabel With {.Size = New Size(24, 120), .ForeColor = Color.Black, .Text = Nothing}
            Assert.Equal(String.Empty, label.Text)
            label.Text = "Voltage Offset"
            Using picture As New Bitmap(label.Width, label.Height)
                label.DrawToBitmap(picture, New Rectangle(Point.Empty, label.Size))
                Dim ink As New List(Of Point)
                For x As Integer = 0 To picture.Width - 1
                    For y As Integer = 0 To picture.Height - 1
                        ' Pixels darker than half brightness count as ink from the black text.
                        If picture.GetPixel(x, y).GetBrightness() < 0.5 Then ink.Add(New Point(x, y))
                    Next
                Next
                Assert.NotEmpty(ink)
                ' The ink must span more than three times as many rows as columns, which holds
                ' only when the text runs along the label's height.
                Assert.True(ink.Max(Function(p) p.Y) - ink.Min(Function(p) p.Y) > 3 * (ink.Max(Function(p) p.X) - ink.Min(Function(p) p.X)))
            End Using
        End Using
    End Sub

End Class
