Public Class SpectrumTests

    ''' <summary>
    ''' A sine that completes the given number of cycles over the first 2^k samples.
    ''' </summary>
    Private Shared Function Sine(ByVal length As Integer, ByVal cycles As Integer, ByVal period As Integer) As Double()
        Dim x(length - 1) As Double
        For i As Integer = 0 To length - 1
            x(i) = Math.Sin(2 * Math.PI * cycles * i / period)
        Next
        Return x
    End Function

    <Theory>
    <InlineData(4096, 40)>
    <InlineData(1000, 0)>
    Public Sub CaptureDrawsBothSpectra(ByVal length As Integer, ByVal cycles As Integer)
        ' No cycles is a silent input, whose spectrum is flat.
        Dim file As String = Capture.Write(Sine(length, cycles, length))
        Using form As New DSOXMLReader()
            form.Show()
            Assert.Empty(Dialogs.Open(form, file))
            Assert.NotNull(form.FFTDisplayDecibel.Image)
            Assert.NotNull(form.FFTDisplayMagnitude.Image)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SineOfOrdinaryLengthPeaksInItsBin()
        ' DrawFFT passes sampleCount + 1 values; 1000 samples leave 512 for the transform.
        Dim result As FFT.FFTResults = FFT.Transform(Sine(1001, 20, 512))
        Assert.Equal(256, result.Magnitude.Length)
        Dim peak As Integer = Array.IndexOf(result.Magnitude, result.Magnitude.Max())
        Assert.Equal(20, peak)
    End Sub

    <Fact>
    Public Sub TransformScalesMagnitudeAndDecibel()
        ' 1027 values are a power of two plus the three the transform leaves out.
        Dim x() As Double = Sine(1027, 8, 1024)
        For i As Integer = 0 To x.Length - 1
            x(i) = 2 * x(i) + 0.5
        Next
        Dim result As FFT.FFTResults = FFT.Transform(x)
        Assert.Equal(512, result.Magnitude.Length)
        ' The mean gives bin 0 n times its value, and a sine of amplitude a gives its bin n * a / 2.
        Assert.Equal(512, result.Magnitude(0), 1)
        Assert.Equal(1024, result.Magnitude(8), 1)
        Assert.Equal(0, result.Magnitude(100), 1)
        Assert.Equal(10 * Math.Log10(1024), result.Decibel(8), 3)
    End Sub

End Class
