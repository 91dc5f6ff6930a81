Imports System.Drawing
Imports System.Windows.Forms

Public Class SaveImageTests

    <Fact>
    Public Sub SaveImageWritesABitmapOfTheWindow()
        ' The handler names a Windows path; here it is written under that literal name in the
        ' working folder.
        Dim written As Func(Of String()) = Function() Directory.GetFiles(Environment.CurrentDirectory, "*Test.bmp")
        For Each old As String In written()
            IO.File.Delete(old)
        Next
        Using form As New DSOXMLReader()
            form.Show()
            form.Activate()
            Application.DoEvents()
            Assert.Empty(Dialogs.Open(form, Capture.Write(Enumerable.Range(0, 100).Select(Function(i) Math.Sin(i / 5.0)).ToArray())))
            Assert.Empty(Dialogs.Shown(Sub() Dialogs.Handle(form, "SaveImageToolStripMenuItem_Click", EventArgs.Empty)))
            Using picture As New Bitmap(Assert.Single(written()))
                Assert.Equal(form.Size, picture.Size)
            End Using
            form.Close()
        End Using
    End Sub

End Class
