''' <summary>
''' Exports the five-point capture from Capture.WriteSmall to CSV, TSV, XML, a Matlab script and a
''' gnuplot script, and checks the text that is written. Export saves under a fresh temporary .xml
''' name and reads back the file with the format's own extension, which is where Save puts it. The
''' XML test instead loads its output with SampleLoader and compares it field by field with the
''' first load, so the export must write the same layout that the loader reads.
''' </summary>
Public Class ExportTests

    ''' <summary>
    ''' The loader is disposed once LoadXMLFile returns, and the CapturedData is still used after
    ''' that.
    ''' </summary>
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
        ' A header line plus one line for each of the five points.
        Assert.Equal(6, lines.Length)
        Assert.Equal("3,1,2.5", lines(4))
    End Sub

    <Fact>
    Public Sub TsvHasHeaderAndOneRowPerPoint()
        Dim lines() As String = Export(FileConversions.ExportTypes.TSV, "tsv")
        Assert.Equal("Index" & vbTab & "TimeOffsetToTrigger" & vbTab & "Value", lines(0))
        Assert.Equal(6, lines.Length)
        ' Point 1 lies one sample before the trigger, so its offset is -1.
        Assert.Equal("1" & vbTab & "-1" & vbTab & "-1.25", lines(2))
    End Sub

    <Fact>
    Public Sub XmlExportOpensAgainWithTheSameCapture()
        Dim original As SampleLoader.CapturedData = Load(Capture.WriteSmall())
        Dim target As String = Capture.TempFile(".xml")
        Using st As New FileConversions(original)
            Assert.True(st.Save(target, FileConversions.ExportTypes.XML).Status)
        End Using
        Dim read As SampleLoader.CapturedData = Load(target)

        Assert.True(read.ValidData)
        Dim a As SampleLoader.Profile = original.ProfileInfo, b As SampleLoader.Profile = read.ProfileInfo
        ' Comparing the Formatted text checks that units and prefixes survive the round trip, not
        ' just the numbers.
        Assert.Equal(
            {a.triggerMode.Formatted, a.triggerKind.Formatted, a.triggerLevel.Formatted, a.triggerSensitivity.Formatted,
             a.attenuation.Formatted, a.voltageDiv.Formatted, a.timeDiv.Formatted, a.sampleDiv.Formatted, a.firmware, a.fileNumber},
            {b.triggerMode.Formatted, b.triggerKind.Formatted, b.triggerLevel.Formatted, b.triggerSensitivity.Formatted,
             b.attenuation.Formatted, b.voltageDiv.Formatted, b.timeDiv.Formatted, b.sampleDiv.Formatted, b.firmware, b.fileNumber})
        Assert.Equal({a.triggerIndex, a.sampleCount}, {b.triggerIndex, b.sampleCount})
        Assert.Equal(a.timeRange, b.timeRange)
        Assert.Equal(original.Traces(0).Value, read.Traces(0).Value)
    End Sub

    <Fact>
    Public Sub MatlabScriptAssignsProfileAndEveryPoint()
        Dim lines() As String = Export(FileConversions.ExportTypes.Matlab, "m")
        Dim profile As Integer = Array.IndexOf(lines, "% Profile variables")
        Dim data As Integer = Array.IndexOf(lines, "points = [ ...")
        ' Every line from the profile header to two lines above the points must be one assignment,
        ' ending in ";", of either a quoted string or a number.
        For i As Integer = profile + 1 To data - 3
            Assert.Matches("^\w+ *= ('[^']*'|[-0-9.E]+);$", lines(i))
        Next
        ' One row a point between the opening line and "];".
        Assert.Equal("];", lines(data + 6))
        ' The first row is point 0 with value 0.5, separated by tabs and ending in "..." so that
        ' the matrix continues.
        Assert.Equal(vbTab & "0," & vbTab & "0.5;" & vbTab & "...", lines(data + 1))
    End Sub

    <Fact>
    Public Sub GnuplotScriptClosesEachInlineBlock()
        Dim lines() As String = Export(FileConversions.ExportTypes.Gnuplot, "plt")
        Dim profile As Integer = Array.IndexOf(lines, "# Profile variables")
        For i As Integer = profile + 1 To Array.IndexOf(lines, "samplingFreq = sampleCount / timeRange") - 1
            ' Gnuplot assignments take no ";".
            Assert.Matches("^\w+ *= ('[^']*'|[-0-9.E]+)$", lines(i))
        Next
        ' data is the first line after the plot command that ends with linestyle 2.
        Dim data As Integer = Array.FindIndex(lines, Function(l) l.EndsWith("with lines linestyle 2")) + 1
        Dim ends() As Integer = Enumerable.Range(data, lines.Length - data).Where(Function(i) lines(i) = "end").ToArray()
        ' The first inline block holds five lines, one for each point, and each of the next two
        ' blocks holds two lines; every block is closed by end.
        Assert.Equal({data + 5, data + 8, data + 11}, ends)
        ' The third end is the script's last line.
        Assert.Equal(lines.Length - 1, ends(2))
    End Sub

End Class
