Public Class ConfigLoaderTests

    <Fact>
    Public Sub SavedSettingsOpenAgain()
        Dim file As String = Capture.TempFile(".xml")
        Dim saved As New ConfigLoader.ConfigData With {
            .Filename = "capture.xml", .Offset = 250, .Position = 12,
            .TimeRangeIndex = 3, .TimeMultiplier = 2, .InputRangeIndex = 4, .InputRangeMultiplier = 5}
        Using lo As New ConfigLoader
            Assert.True(lo.SaveXMLFile(file, saved))
            Dim read As ConfigLoader.ConfigData = lo.LoadXMLFile(file)
            Assert.True(read.ValidData)
            saved.ValidData = True
            Assert.Equal(saved, read)
        End Using
    End Sub

    <Fact>
    Public Sub BrokenSettingsAreNotValid()
        Dim file As String = Capture.TempFile(".xml")
        IO.File.WriteAllText(file, "<Document><Settings><Filename>a.xml</Filename><Offset>high</Offset></Settings></Document>")
        Using lo As New ConfigLoader
            Assert.False(lo.LoadXMLFile(file).ValidData)
        End Using
    End Sub

End Class
