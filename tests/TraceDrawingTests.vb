Imports System.Drawing
Imports System.Windows.Forms

''' <summary>
''' Checks drawing by loading generated captures into the main form and counting screen pixels of a
''' chosen colour in its panels, or by scanning the bottom row of the spectrum image. PixelsOf reads
''' what the screen actually shows, so each form is placed at the top-left corner and shown before
''' any pixels are sampled.
''' </summary>
Public Class TraceDrawingTests

    ''' <summary>
    ''' Counts the pixels of one colour that the panel shows on the screen.
    ''' </summary>
    Friend Shared Function PixelsOf(ByVal panel As Control, ByVal colour As Color) As Integer
        ' Handles pending paint messages first so the copied screen area holds the panel's current
        ' drawing.
        Application.DoEvents()
        Dim count As Integer = 0
        Using shot As New Bitmap(panel.Width, panel.Height)
            Using g As Graphics = Graphics.FromImage(shot)
                g.CopyFromScreen(panel.PointToScreen(Point.Empty), Point.Empty, panel.Size)
            End Using
            For x As Integer = 0 To shot.Width - 1
                For y As Integer = 0 To shot.Height - 1
                    ' The ARGB comparison needs an exact match, alpha included, so edge pixels in
                    ' a nearby shade are not counted.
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
            ' Builds a square wave that switches between 0 and 3.3 every 20 samples, so samples
            ' 0-19 are 0 and samples 20-39 are 3.3.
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

    <Fact>
    Public Sub TraceSettingsChangeWhatTheViewsDraw()
        Dim file As String = Capture.Write(Enumerable.Range(0, 256).Select(Function(i) Math.Sin(i / 3.0)).ToArray())
        Using form As New DSOXMLReader With {.StartPosition = FormStartPosition.Manual, .Location = Point.Empty}
            form.Show()
            form.TraceConfig1.ScopeColour = Color.Magenta
            form.TraceConfig1.AnalysisColour = Color.Blue
            Assert.Empty(Dialogs.Open(form, file))
            Assert.True(PixelsOf(form.Screen, Color.Magenta) > 100)
            Dim spectrum As Bitmap = CType(form.FFTDisplayMagnitude.Image, Bitmap)
            ' Looks for at least one blue pixel, checking only the bottom row of the spectrum
            ' image.
            Assert.Contains(Enumerable.Range(0, spectrum.Width).Select(Function(x) spectrum.GetPixel(x, spectrum.Height - 1).ToArgb()), Function(c) c = Color.Blue.ToArgb())

            ' A hidden trace is neither drawn nor analysed.
            form.TraceConfig1.DrawTrace = False
            ' Clears the image so the later null check shows that the reload did not redraw the
            ' spectrum.
            form.FFTDisplayMagnitude.Image = Nothing
            Assert.Empty(Dialogs.Open(form, file))
            Assert.Equal(0, PixelsOf(form.Screen, Color.Magenta))
            Assert.Null(form.FFTDisplayMagnitude.Image)
            form.Close()
        End Using
    End Sub

End Class
