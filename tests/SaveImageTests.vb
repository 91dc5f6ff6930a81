Imports System.Drawing
Imports System.Windows.Forms

Public Class SaveImageTests

    <Fact>
    Public Sub SaveImageWritesABitmapOfTheWindowWhereTheUserChooses()
        Dim file As String = Capture.TempFile(".bmp")
        Dim others As New List(Of Form)
        Dim ticks As Integer = 0
        Using form As New DSOXMLReader(), chooser As New Timer With {.Interval = 50}
            ' Answers the Save dialog as a user does, typing the file name and pressing Save once
            ' the folder is listed (Mono's dialog can hang when closed while it makes thumbnails),
            ' and closes any other window that opens, such as an error message.
            AddHandler chooser.Tick,
                Sub()
                    For Each dialog As Form In Application.OpenForms.OfType(Of Form)().Where(Function(f) f.Modal).ToList()
                        If dialog.Text <> "Save As" Then
                            others.Add(dialog)
                            dialog.Close()
                        ElseIf ticks = 20 Then
                            chooser.Stop()
                            dialog.Controls.OfType(Of ComboBox)().Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = file
                            dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Save").PerformClick()
                        Else
                            ticks += 1
                        End If
                    Next
                End Sub
            form.Show()
            form.Activate()
            Application.DoEvents()
            Assert.Empty(Dialogs.Open(form, Capture.Write(Enumerable.Range(0, 100).Select(Function(i) Math.Sin(i / 5.0)).ToArray())))
            chooser.Start()
            Dialogs.Handle(form, "SaveImageToolStripMenuItem_Click", EventArgs.Empty)
            chooser.Stop()
            Assert.Empty(others)
            Using picture As New Bitmap(file)
                Assert.Equal(form.Size, picture.Size)
            End Using
            IO.File.Delete(file)
            form.Close()
        End Using
    End Sub

End Class
