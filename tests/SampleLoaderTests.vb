''' <summary>
''' Checks SampleLoader and the DSO value converters. A capture written by Capture.WriteSmall must
''' load with its profile fields formatted, its five points and its extremes. A settings document
''' must not pass as a capture, and unit prefixes must both parse and format.
''' </summary>
Public Class SampleLoaderTests

    <Fact>
    Public Sub OpenCaptureReadsProfileAndPoints()
        Dim file As String = Capture.WriteSmall()
        Dim data As SampleLoader.CapturedData
        Using lo As New SampleLoader
            data = lo.LoadXMLFile(file)
        End Using

        Assert.True(data.ValidData)
        Assert.Equal("Single", data.ProfileInfo.triggerMode.Formatted)
        Assert.Equal("EdgeFalling", data.ProfileInfo.triggerKind.Formatted)
        Assert.Equal("100 mV", data.ProfileInfo.triggerLevel.Formatted)
        Assert.Equal("x10", data.ProfileInfo.attenuation.Formatted)
        Assert.Equal("1 ms", data.ProfileInfo.timeDiv.Formatted)
        Assert.Equal("10 us", data.ProfileInfo.sampleDiv.Formatted)
        Assert.Equal(5, data.ProfileInfo.sampleCount)
        ' Filename holds the path that was passed to LoadXMLFile.
        Assert.Equal(file, data.ProfileInfo.Filename)
        Assert.Equal(5, data.Traces(0).Value.Count)
        ' From 0.5, -1.25, 0, 2.5 and 1, the least value is -1.25 at index 1 and the greatest is
        ' 2.5 at index 3.
        Assert.Equal(-1.25, data.MinValue)
        Assert.Equal(1, data.MinIndex)
        Assert.Equal(2.5, data.MaxValue)
        Assert.Equal(3, data.MaxIndex)
    End Sub

    <Fact>
    Public Sub SettingsTextKeepsItsPrefixAndReadsWhatItWrites()
        ' The case of the prefix matters: M is mega and m is milli, so 5MHz is 5e6 and 5mHz is
        ' 0.005.
        Assert.Equal(5000000.0, New DSOValueConverters.FormatDSOFrequency("5MHz").Value, 6)
        Assert.Equal(0.005, New DSOValueConverters.FormatDSOFrequency("5mHz").Value, 9)
        Assert.Equal(2000000000.0, New DSOValueConverters.FormatDSOFrequency("2GHz").Value, 3)
        ' 0.00002 s formats as "20 us" and parses back to the same value within 12 decimal places.
        Dim shown As String = New DSOValueConverters.FormatDSOTime(0.00002).Formatted
        Assert.Equal("20 us", shown)
        Assert.Equal(0.00002, New DSOValueConverters.FormatDSOTime(shown).Value, 12)
    End Sub

    <Fact>
    Public Sub FileThatIsNotACaptureIsNotValid()
        Dim file As String = Capture.TempFile(".xml")
        ' This settings document has no Profile or Points, so it must load as not valid.
        IO.File.WriteAllText(file, "<Document><Settings><Offset>1</Offset></Settings></Document>")
        Using lo As New SampleLoader
            Assert.False(lo.LoadXMLFile(file).ValidData)
        End Using
    End Sub

End Class
