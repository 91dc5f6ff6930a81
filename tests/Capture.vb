''' <summary>
''' Writes small capture files in the layout SampleLoader.LoadXMLFile reads.
''' </summary>
Module Capture

    Function TempFile(ByVal extension As String) As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & extension)
    End Function

    ''' <summary>
    ''' A capture of the given values, sample i at sequence number i, over 0.01 s.
    ''' </summary>
    Function Write(ByVal values() As Double) As String
        Dim file As String = TempFile(".xml")
        Using w As New StreamWriter(file)
            w.WriteLine("<DSOExport><Profile>")
            w.WriteLine("<triggerMode>Single</triggerMode><triggerKind>EdgeFalling</triggerKind>")
            w.WriteLine("<triggerLevel>100mV</triggerLevel><triggerSensitivity>20mV</triggerSensitivity>")
            w.WriteLine("<attenuation>x10</attenuation><voltageDiv>500mV</voltageDiv><timeDiv>1ms</timeDiv>")
            w.WriteLine("<sampleDiv>10us</sampleDiv><firmware>2.5e</firmware><fileNumber>007</fileNumber>")
            w.WriteLine("<triggerIndex>2</triggerIndex><sampleCount>" & values.Length & "</sampleCount><timeRange>0.01</timeRange>")
            w.WriteLine("</Profile><Points>")
            For i As Integer = 0 To values.Length - 1
                w.WriteLine("<Point><n>" & i & "</n><v>" & values(i).ToString(Globalization.CultureInfo.InvariantCulture) & "</v></Point>")
            Next
            w.WriteLine("</Points></DSOExport>")
        End Using
        Return file
    End Function

    ''' <summary>
    ''' Five points with the minimum at index 1 and the maximum at index 3.
    ''' </summary>
    Function WriteSmall() As String
        Return Write(New Double() {0.5, -1.25, 0.0, 2.5, 1.0})
    End Function

End Module
