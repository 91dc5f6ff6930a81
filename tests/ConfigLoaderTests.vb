''' <summary>
''' Checks that ConfigLoader marks a settings document invalid when its Offset holds a word instead
''' of a number.
''' </summary>
Public Class ConfigLoaderTests

    <Fact>
    Public Sub BrokenSettingsAreNotValid()
        Dim file As String = Capture.TempFile(".xml")
        IO.File.WriteAllText(file, "<Document><Settings><Filename>a.xml</Filename><Offset>high</Offset></Settings></Document>")
        Using lo As New ConfigLoader
            Assert.False(lo.LoadXMLFile(file).ValidData)
        End Using
    End Sub

End Class
