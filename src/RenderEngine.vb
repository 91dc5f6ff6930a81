Option Strict On

Imports System
Imports System.Math
Imports System.Drawing
Imports System.Windows.Forms

''' <summary>
''' Both renderers draw into a new bitmap sized to the picture box and hand it to the box's
''' Image property, so each call replaces the previous picture.
''' </summary>
Public Class RenderEngine


    '''  <summary>
    ''' RenderFrequencyDomain    Generates a spectrum analyser
    ''' </summary>
    ''' <param name="pictureBox">Reference to the PictureBox control which will display the Waveform</param>
    ''' <param name="sampleFrequency">Sample Frequency</param>
    ''' <param name="fftresults">Array of doubles containing the FFT data to display</param>
    ''' <remarks>Display the data as a vector</remarks>
    Public Shared Sub RenderFrequencyDomain(ByRef pictureBox As PictureBox, ByVal SampleFrequency As Integer, ByRef FFTResults() As Double, ByVal Pencolour As System.Drawing.Color)
        'Create a bitmap object Of the same size As the pictureBox control
        Dim bitmap As Bitmap = New Bitmap(pictureBox.Width, pictureBox.Height)
        ' Alpha 128 makes the label text half transparent over the bars.
        Dim brush1 As SolidBrush = New Global.System.Drawing.SolidBrush(Drawing.Color.FromArgb(128, 255, 255, 255))
        'Attache it to a graphics object
        Dim DrawingSurface As Graphics = Graphics.FromImage(bitmap)
        Dim pen As New Pen(Color.Aqua)

        Dim LabelFont As New System.Drawing.Font("Arial", 12)

        'Set variables to frequently used object/control properties
        Dim PicWidth As Integer = bitmap.Width
        Dim PicHeight As Integer = bitmap.Height
        Dim MinValue As Double = Double.MaxValue
        Dim MinFreq As Double = 0
        Dim MaxValue As Double = Double.MinValue
        Dim MaxFreq As Double = 0
        Dim Span As Double = 0
        Dim yScale As Double = 0
        ' Each result covers an equal slice of 0 to half the sample frequency. For 10000 Hz
        ' and 512 results a bin is 5000 / 512, about 9.77 Hz. Integer division drops the half
        ' for odd frequencies, so 9999 Hz gives 4999.
        Dim SampleRes As Double = CDbl(SampleFrequency \ 2) / CDbl(FFTResults.Length)

        'Find ymax,ymin,xmax,xmin values
        For index As Integer = 0 To FFTResults.Length - 1
            Dim Value As Double = FFTResults(index)
            ' Infinite values are skipped so the min and max labels and the scale stay finite.
            If MinValue > Value AndAlso (Not Value = Double.NegativeInfinity) Then
                MinValue = Value
                MinFreq = index * SampleRes
            End If
            If MaxValue < Value AndAlso (Not Value = Double.PositiveInfinity) Then
                MaxValue = Value
                MaxFreq = index * SampleRes
            End If
        Next
        'Establish the span
        If (MinValue < 0.0) OrElse (MaxValue < 0.0) Then
            If (MinValue < 0.0) AndAlso (MaxValue < 0.0) Then
                Span = MaxValue - MinValue
            Else
                Span = Global.System.Math.Abs(MinValue) + MaxValue
            End If
        Else
            Span = MaxValue - MinValue
        End If
        ' Data units per pixel row; a span of 90 over 300 rows gives 0.3. A flat spectrum, such
        ' as a silent input, has no span: every value then lies on the top row.
        yScale = Span / (PicHeight)
        If (yScale = 0) Then yScale = Double.PositiveInfinity

        For column As Integer = 0 To PicWidth - 1
            'check negative infinity, positive infinity and min/max and assign zero if any fail
            Dim y As Double = FFTResults(CInt(Truncate((FFTResults.Length / PicWidth) * column)))
            ' Non-finite values and the Double extremes are drawn as zero.
            If (y = Double.NegativeInfinity) OrElse (y = Double.PositiveInfinity) OrElse (y = Double.MinValue) OrElse (y = Double.MaxValue) Then
                y = 0.0
            End If
            'plot y
            Dim AdjustedY As Integer
            ' Since PicHeight is Span / yScale, both branches equal (MaxValue - y) / yScale,
            ' which puts MaxValue on the top row and MinValue on the bottom row.
            If y < 0 Then
                AdjustedY = CInt(Truncate(PicHeight - ((y - MinValue) / yScale)))
            Else
                AdjustedY = CInt(Truncate(0.0 + ((MaxValue - y) / yScale)))
            End If

            ' A value replaced by zero can lie outside MinValue to MaxValue, so the row is
            ' clamped to the bitmap.
            If AdjustedY < 0 Then
                AdjustedY = 0
            End If
            If AdjustedY > PicHeight Then
                AdjustedY = PicHeight
            End If
            pen.Color = Pencolour
            ' Each column is a vertical bar rising from the bottom edge to the value.
            DrawingSurface.DrawLine(pen, column, PicHeight, column, AdjustedY)
        Next

        ' The ".#" format drops a leading zero, so 0.5 prints as ".5"; the ± figure is one bin
        ' width.
        DrawingSurface.DrawString("Min: " & MinFreq.ToString(".#") & " Hz (±" & SampleRes.ToString(".#") & ") = " & MinValue.ToString(".###"), LabelFont, brush1, 1, 1)
        DrawingSurface.DrawString("Max: " & MaxFreq.ToString(".#") & " Hz (±" & SampleRes.ToString(".#") & ") = " & MaxValue.ToString(".###"), LabelFont, brush1, 1, 18)

        ' The picture it replaces is disposed once the box holds the new one.
        Using previous As Image = pictureBox.Image
            pictureBox.Image = bitmap
        End Using

        'Dispose of the graphics object
        DrawingSurface.Dispose()
        brush1.Dispose()
        pen.Dispose()
        LabelFont.Dispose()
    End Sub

    '''  <summary>
    ''' RenderTimeDomain    Generates a time domain waveform
    ''' </summary>
    ''' <param name="pictureBox">Reference to the PictureBox control which will display the Waveform</param>
    ''' <param name="RawSampleData">Array of doubles containing the results to display</param>
    ''' <remarks>Display the data as a vector</remarks>
    Public Sub RenderTimeDomain(ByRef pictureBox As PictureBox, ByRef RawSampleData() As Double)

        'Create a bitmap object Of the same size As the pictureBox control
        Dim bitmap As Bitmap = New Bitmap(pictureBox.Width, pictureBox.Height)
        'Attache it to a graphics object
        Dim DrawingSurface As Graphics = Graphics.FromImage(bitmap)
        Dim pen As New Pen(Color.WhiteSmoke)
        'Set variables to frequently used object/control properties
        Dim PicWidth As Integer = bitmap.Width
        Dim PicHeight As Integer = bitmap.Height
        Dim halfpictureheight As Double = CDbl(PicHeight \ 2)
        ' A full scale of ±32768 maps to half the height on each side of the centre; at height
        ' 200, a sample of 16384 lands 50 rows from the middle.
        Dim scale As Double = 0.5 * PicHeight / 32768.0
        Dim newY As Integer
        Dim StartX As Integer = 0
        Dim StartY As Integer = 0

        For Column As Integer = 0 To PicWidth - 1 Step 1


            ' The sample index grows in proportion to the column, so the whole record is
            ' spread across the width.
            newY = CInt(Truncate(halfpictureheight + (RawSampleData(CInt(Truncate((RawSampleData.Length / PicWidth) * Column))) * scale)))

            ' The first column only sets the start point; each later column draws a segment
            ' from the previous point.
            If Column = 0 Then
                StartX = 0
                StartY = newY

            Else

                pen.Color = Color.Green
                DrawingSurface.DrawLine(pen, StartX, StartY, Column, newY)
                StartX = Column
                StartY = newY
            End If
        Next
        ' The picture it replaces is disposed once the box holds the new one.
        Using previous As Image = pictureBox.Image
            pictureBox.Image = bitmap
        End Using
        'Dispose of the graphics object
        DrawingSurface.Dispose()
        pen.Dispose()
    End Sub
End Class
