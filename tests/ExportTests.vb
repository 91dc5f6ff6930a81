Public Class ExportTests

    Private Shared Function Load(ByVal file As String) As SampleLoader.CapturedData
        Using lo As New SampleLoader
            Return lo.LoadXMLFile(file)
        End Using
    End Function

    Private Shared Function Export(ByVal type As FileConversions.ExportTypes, ByVal extension As String) As String()
        Dim target As String = Capture.TempFile(".xml")
        Using st As New FileConversions(Load(Capture.WriteSmall()))
            Dim result As FileConversions.SaveResults = st.Save(target, type)
            Assert.True(result.Status, result.ErrorMessage)
        End Using
        Return IO.File.ReadAllLines(IO.Path.ChangeExtension(target, extension))
    End Function

    <Fact>
    Public Sub CsvHasHeaderAndOneRowPerPoint()
        Dim lines() As String = Export(FileConversions.ExportTypes.CSV, "csv")
        Assert.Equal("Index,TimeOffsetToTrigger,Value", lines(0))
        Assert.Equal(6, lines.Length)
        Assert.Equal("3,1,2.5", lines(4))
    End Sub

    <Fact>
    Public Sub TsvHasHeaderAndOneRowPerPoint()
        Dim lines() As String = Export(FileConversions.ExportTypes.TSV, "tsv")
        Assert.Equal("Index" & vbTab & "TimeOffsetToTrigger" & vbTab & "Value", lines(0))
        Assert.Equal(6, lines.Length)
        Assert.Equal("1" & vbTab & "-1" & vbTab & "-1.25", lines(2))
    End Sub

End Class
