Imports System.Drawing
Imports System.Windows.Forms

Public Class LogicAnalyserTests

    ''' <summary>
    ''' Counts the pixels of one colour that the panel shows on the screen.
    ''' </summary>
    Private Shared Function PixelsOf(ByVal panel As Control, ByVal colour As Color) As Integer
        Application.DoEvents()
        Dim count As Integer = 0
        Using shot As New Bitmap(panel.Width, panel.Height)
            Using g As Graphics = Graphics.FromImage(shot)
                g.CopyFromScreen(panel.PointToScreen(Point.Empty), Point.Empty, panel.Size)
            End Using
            For x As Integer = 0 To shot.Width - 1
                For y As Integer = 0 To shot.Height - 1
                    If shot.GetPixel(x, y).ToArgb() = colour.ToArgb() Then count += 1
                Next
            Next
        End Using
        Return count
    End Function

    <Fact>
    Public Sub ChosenInputIsDrawnInItsLAColour()
        Dim values(199) As Double
        For i As Integer = 0 To values.Length - 1
            values(i) = If((i \ 20) Mod 2 = 0, 0.0, 3.3)
        Next
        Using form As New DSOXMLReader With {.StartPosition = FormStartPosition.Manual, .Location = Point.Empty}
            form.Show()
            Assert.Empty(Dialogs.Open(form, Capture.Write(values)))
            form.TabControl1.SelectedIndex = 2
            form.TraceConfig1.LAColour = Color.Red
            form.LAInputFrom1.SelectedIndex = 0
            Assert.True(PixelsOf(form.LAScreen, Color.Red) > 100)
            form.Close()
        End Using
    End Sub

End Class
