' Stand-in for the part of Windows that answers Alt+Print Screen: Windows copies the active window
' to the clipboard as a bitmap. Mono's SendKeys posts keys only inside the program and its clipboard
' holds no images, so these two classes take the names that File > Save Image calls. They lie in the
' global namespace, which name lookup searches before the imported System.Windows.Forms.

''' <summary>
''' Sends keys as Windows Forms' SendKeys does, but answers Alt+Print Screen itself.
''' </summary>
Public NotInheritable Class SendKeys

    Private Sub New()
    End Sub

    Public Shared Sub Send(ByVal keys As String)
        If keys <> "%{PRTSC}" Then
            System.Windows.Forms.SendKeys.Send(keys)
            Return
        End If
        ' With no window manager (as under Xvfb) no form is active; the last form shown stands in.
        Dim window As Form = Form.ActiveForm
        If window Is Nothing Then
            For Each open As Form In Application.OpenForms
                If open.Visible Then window = open
            Next
        End If
        If window Is Nothing Then Return
        ' The picture is what the window shows on the screen, frame size and all; Mono's
        ' DrawToBitmap paints only the form's background, not its controls or the traces. A part
        ' of the window off the screen stays blank.
        Dim picture As New Bitmap(window.Width, window.Height)
        Dim shown As Rectangle = Rectangle.Intersect(window.Bounds, Screen.FromControl(window).Bounds)
        Using g As Graphics = Graphics.FromImage(picture)
            If Not shown.IsEmpty Then g.CopyFromScreen(shown.Location, shown.Location - New Size(window.Location), shown.Size)
        End Using
        Clipboard.Data = New DataObject(DataFormats.Bitmap, picture)
    End Sub

End Class

''' <summary>
''' The clipboard as far as this program uses it: what Alt+Print Screen put there.
''' </summary>
Public NotInheritable Class Clipboard

    Private Sub New()
    End Sub

    Friend Shared Data As IDataObject = New DataObject()

    Public Shared Function GetDataObject() As IDataObject
        Return Data
    End Function

End Class
