' Computes the magnitude and decibel spectrum of real-valued samples with an in-place radix-2 FFT.
' Transform copies the input, runs nu butterfly stages, and then reorders the results by bit
' reversal. It keeps only the lower half of the bins. The Shared fields n and nu carry the size
' from Transform to BitReverse, so BitReverse depends on Transform having set nu, and all calls
' share that state.
Imports System
Imports System.Windows.Forms

Public Class FFT
    Private Shared n As Integer, nu As Integer

#Region "Structures"

    Public Structure FFTResults
        Dim Magnitude() As Double
        Dim Decibel() As Double
    End Structure

#End Region

    ''' <summary>
    ''' Reverses the low nu bits of j. For example, with nu = 3, j = 6 (binary 110) gives p = 3
    ''' (binary 011).
    ''' </summary>
    Private Shared Function BitReverse(ByVal j As Integer) As Integer
        Dim n As Integer, p As Integer

        n = j
        p = 0

        For i As Integer = 1 To nu
            Dim j2 As Integer = n \ 2
            p = 2 * p + n - 2 * j2
            n = j2
        Next

        Return p
    End Function


    ''' <summary>
    ''' FFT Implementation converted to VB.net
    ''' </summary>
    ''' <param name="x">Input data array to perform the FFT on</param>
    ''' <remarks></remarks>
    Public Shared Function Transform(ByRef x() As Double) As FFTResults
        ' The last three input elements are ignored, and the transform runs over the largest power
        ' of two that is left, as the butterfly indexing needs. For example, 1027 or 1500
        ' elements give n = 1024 and nu = 10.
        n = x.Length - 3
        nu = Math.Truncate(Math.Log(n) / Math.Log(2))
        n = 1 << nu

        Dim n2 As Integer = n \ 2
        Dim nu1 As Integer = nu - 1
        Dim xReal(n - 1) As Double
        Dim yImg(n - 1) As Double
        Dim Magnitude(n2 - 1) As Double
        Dim Decibel(n2 - 1) As Double

        Dim p As Double
        Dim arg As Double
        Dim c As Double, s As Double
        Dim tr As Double, ti As Double

        ' Only the real component is used
        For i As Integer = 0 To n - 1
            xReal(i) = x(i)
            yImg(i) = 0
        Next

        Dim k As Integer = 0
        ' Stage l pairs k with k + n2, and n2 halves each stage (n/2, n/4, …, 1). Each block of n2
        ' pairs is followed by skipping n2 elements past the block's upper half. The twiddle angle
        ' comes from bit-reversing k >> nu1.
        For l As Integer = 1 To nu
            Do While k < n
                For i As Integer = 1 To n2
                    p = BitReverse(k >> nu1)
                    arg = 2.0 * Math.PI * p / n
                    c = Math.Cos(arg)
                    s = Math.Sin(arg)
                    tr = xReal(k + n2) * c + yImg(k + n2) * s
                    ti = yImg(k + n2) * c - xReal(k + n2) * s
                    xReal(k + n2) = xReal(k) - tr
                    yImg(k + n2) = yImg(k) - ti
                    xReal(k) += tr
                    yImg(k) += ti
                    k += 1
                Next
                k += n2
            Loop
            k = 0
            nu1 -= 1
            n2 = n2 \ 2
        Next

        ' The butterflies leave the results in bit-reversed order. Swapping only when r > k moves
        ' each pair exactly once.
        k = 0
        Dim r As Integer
        Do While (k < n)
            r = BitReverse(k)
            If r > k Then
                tr = xReal(k)
                ti = yImg(k)
                xReal(k) = xReal(r)
                yImg(k) = yImg(r)
                xReal(r) = tr
                yImg(r) = ti
            End If
            k += 1
        Loop

        ' Only bins 0 to n/2 − 1 are kept. CSng rounds each value to single precision. A zero
        ' magnitude gives a Decibel value of negative infinity.
        For k = 0 To n \ 2 - 1
            Magnitude(k) = CSng(Math.Sqrt(xReal(k) * xReal(k) + yImg(k) * yImg(k)))
            Decibel(k) = 10.0 * Math.Log10(CSng(Math.Sqrt(xReal(k) * xReal(k) + yImg(k) * yImg(k))))
        Next

        Dim returnData As FFTResults
        returnData.Magnitude = Magnitude
        returnData.Decibel = Decibel

        Return returnData
    End Function
End Class
