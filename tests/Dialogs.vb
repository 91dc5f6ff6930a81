Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Drives the main form as a user does and closes each message box it opens, so that a test sees
''' the message instead of waiting on it.
''' </summary>
Module Dialogs

    ''' <summary>
    ''' Runs the action while a timer closes every modal window, and returns their messages.
    ''' </summary>
    Function Shown(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using closer As New Timer With {.Interval = 50}
            AddHandler closer.Tick,
                Sub()
                    For Each f As Form In New List(Of Form)(Application.OpenForms.OfType(Of Form)())
                        If f.Modal Then
                            ' Mono's message box keeps its text in a private field.
                            Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                            texts.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                            f.Close()
                        End If
                    Next
                End Sub
            closer.Start()
            action()
            Application.DoEvents()
        End Using
        Return texts
    End Function

    ''' <summary>
    ''' Calls one of the main form's private event handlers, as the control it handles would.
    ''' </summary>
    Sub Handle(ByVal form As DSOXMLReader, ByVal handler As String, ByVal e As EventArgs)
        GetType(DSOXMLReader).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, New Object() {form, e})
    End Sub

    ''' <summary>
    ''' Opens a capture in the form as File > Open does and returns the messages it showed.
    ''' </summary>
    Function Open(ByVal form As DSOXMLReader, ByVal file As String) As List(Of String)
        form.ofdData.FileName = file
        Return Shown(Sub() Handle(form, "ofdData_FileOk", New System.ComponentModel.CancelEventArgs()))
    End Function

End Module
