' Loads a DSO Nano XML capture through SampleLoader and shows it in three views: a scaled analog
' trace panel (Screen), a two-channel logic panel (LAScreen) and decibel and magnitude FFT plots.
' A file load runs DisplayProfileData, which fills the text boxes and calls SetScales, and then
' the grid, trace and FFT draw methods. The view handlers redraw the grid before the trace because
' each grid method clears its panel first. moCapturedData, moConfigData and moTraceConfigs are
' shared by all of these methods, and moTraceConfigs is matched to moCapturedData.Traces by
' position. Config files save the view settings and the capture file name, and UpdateSettings
' reloads that file and applies the settings to it.
Imports System.IO
Imports System.Xml
Imports System.ComponentModel
Imports DSONanoXMLExportFileReader.SampleLoader

Public Class DSOXMLReader

    ''' <summary>
    ''' Holds the current capture. It starts as a new CapturedData and is replaced as a whole by
    ''' each load in ofdData_FileOk and UpdateSettings, so handlers that run before any load read
    ''' this instance.
    ''' </summary>
    Private moCapturedData As SampleLoader.CapturedData = New CapturedData
    ''' <summary>
    ''' Holds the view settings last loaded by ofdConfig_FileOk. sfdConfig_FileOk overwrites its
    ''' fields with the current view before saving.
    ''' </summary>
    Private moConfigData As ConfigLoader.ConfigData = New ConfigLoader.ConfigData
    ''' <summary>
    ''' Filled in DSOXMLReader_Load with the four TraceConfig controls. The draw methods read the
    ''' entry whose index equals a trace's position in moCapturedData.Traces to get its colours and
    ''' its DrawTrace flag.
    ''' </summary>
    Private moTraceConfigs As New List(Of TraceConfig)

    ''' <summary>
    ''' Copies the loaded profile into the read-only text boxes, sizes the scroll ranges to the
    ''' sample count, and then picks matching scales through SetScales.
    ''' </summary>
    Private Sub DisplayProfileData()

        Try

            txtTriggerMode.Text = moCapturedData.ProfileInfo.triggerMode.Formatted
            txtTriggerKind.Text = moCapturedData.ProfileInfo.triggerKind.Formatted
            txtTriggerLevel.Text = moCapturedData.ProfileInfo.triggerLevel.Formatted
            txtTriggerSensitivity.Text = moCapturedData.ProfileInfo.triggerSensitivity.Formatted
            txtAttenuation.Text = moCapturedData.ProfileInfo.attenuation.Formatted
            txtVoltDiv.Text = moCapturedData.ProfileInfo.voltageDiv.Formatted
            txtTimeDiv.Text = moCapturedData.ProfileInfo.timeDiv.Formatted
            ' sampleDiv is the only profile field checked for Nothing here. A missing field among
            ' the others jumps to the catch and its message.
            If (moCapturedData.ProfileInfo.sampleDiv IsNot Nothing) Then txtSampleDiv.Text = moCapturedData.ProfileInfo.sampleDiv.Formatted
            txtFirmware.Text = moCapturedData.ProfileInfo.firmware
            txtFileNumber.Text = moCapturedData.ProfileInfo.fileNumber
            txtTriggerIndex.Text = moCapturedData.ProfileInfo.triggerIndex.ToString
            txtSampleCount.Text = moCapturedData.ProfileInfo.sampleCount.ToString
            txtTimeRange.Text = moCapturedData.ProfileInfo.timeRange.ToString
            ' With 4096 samples the maximum becomes 4094. Both start points reset to 0 so an index
            ' from a longer earlier capture cannot outrun this one.
            StartPoint.Maximum = (moCapturedData.ProfileInfo.sampleCount - 2)
            StartPoint.Value = 0
            LAStartPoint.Maximum = (moCapturedData.ProfileInfo.sampleCount - 2)
            LAStartPoint.Value = 0

            ' LAZoom multiplies the pixels per sample in DrawLATrace, so 1 is the widest view and
            ' 800 the narrowest.
            LAZoom.Maximum = 800
            LAZoom.Minimum = 1

            txtMaxVal.Text = moCapturedData.MaxValue.ToString
            txtMinVal.Text = moCapturedData.MinValue.ToString

            ' SetScales sets the xScale and yScale indexes, and a change of index runs the
            ' handlers that redraw the grid and the trace.
            SetScales()

        Catch ex As Exception

            'catch all errors here
            MsgBox(ex.Message)

        End Try


    End Sub
    ''' <summary>
    ''' Turns the profile's time and voltage per division into a decade index for xScale and yScale
    ''' and a leading-digit multiplier for the knobs, which together reproduce the scope's own
    ''' scale.
    ''' </summary>
    Private Sub SetScales()

        'read current look and feal

        Dim time_range As Double = moCapturedData.ProfileInfo.timeDiv.Value * 1000000
        ' The factor 1000 turns the voltage value into the millivolt units that the yScale decades
        ' use.
        Dim voltage_range As Double = moCapturedData.ProfileInfo.voltageDiv.Value * 1000

        'find nearest down value: the leading digit, so 20 uS gives 2 and 500 mV gives 5

        Dim time_mult As Integer = Math.Max(CInt(time_range / 10 ^ Math.Floor(Math.Log10(time_range))), 1)
        Dim voltage_mult As Integer = Math.Max(CInt(voltage_range / 10 ^ Math.Floor(Math.Log10(voltage_range))), 1)

        xScaleKnob.value = time_mult
        yScaleKnob.value = voltage_mult

        'find nearest valid value
        Select Case voltage_range
            Case Is >= 100000
                yScale.SelectedIndex = 5
            Case Is >= 10000
                yScale.SelectedIndex = 4
            Case Is >= 1000
                yScale.SelectedIndex = 3
            Case Is >= 100
                yScale.SelectedIndex = 2
            Case Is >= 10
                yScale.SelectedIndex = 1
            Case Else
                yScale.SelectedIndex = 0
        End Select

        ' Same decade test for time. 20 uS matches >= 10, giving index 1, the 10-100 uS range.
        Select Case time_range
            Case Is >= 100000
                xScale.SelectedIndex = 5
            Case Is >= 10000
                xScale.SelectedIndex = 4
            Case Is >= 1000
                xScale.SelectedIndex = 3
            Case Is >= 100
                xScale.SelectedIndex = 2
            Case Is >= 10
                xScale.SelectedIndex = 1
            Case Else
                xScale.SelectedIndex = 0
        End Select
    End Sub
    ''' <summary>
    ''' Applies a loaded config. The capture it names is loaded and drawn first, because
    ''' DisplayProfileData resets the start point and its maximum. The saved position, offset and
    ''' scales are then set on top of that.
    ''' </summary>
    Private Sub UpdateSettings()

        Try

            ' When the named capture file does not exist, nothing is reloaded and the title is
            ' kept, but the saved view values below are still applied to the current data.
            If (System.IO.File.Exists(moConfigData.Filename)) Then

                Using lo As New SampleLoader

                    moCapturedData = lo.LoadXMLFile(moConfigData.Filename)

                End Using

                If (moCapturedData.ValidData) Then

                    DisplayProfileData()
                    DrawGrid()
                    DrawLAGrid()
                    DrawLATrace()
                    DrawTrace()
                    DrawFFT()

                End If

                Me.Text = "DSO XML Data Reader (" & moConfigData.Filename & ")"

            End If

            ' A Value outside the control's Minimum and Maximum throws. These inner Try blocks
            ' keep such a value from skipping the scale settings that follow.
            Try
                StartPoint.Value = moConfigData.Position
            Catch ex As Exception
            End Try
            Try
                Offset.Value = moConfigData.Offset

            Catch ex As Exception

            End Try

            ' Setting these indexes and knobs fires their change handlers, which redraw the panel.
            ' An index outside the list throws and ends at the outer message.
            xScale.SelectedIndex = moConfigData.TimeRangeIndex
            xScaleKnob.value = moConfigData.TimeMultiplier
            yScale.SelectedIndex = moConfigData.InputRangeIndex
            yScaleKnob.value = moConfigData.InputRangeMultiplier

        Catch ex As Exception

            'catch all errors here
            MsgBox(ex.Message)

        End Try


    End Sub
    ''' <summary>
    ''' Draws up to two traces as logic levels. LAInputFrom1 uses the upper band (y 0 to 100) and
    ''' LAInputFrom2 the lower band (y 100 to 200). A sample at or above LogicLevel is drawn at the
    ''' top of its band and any other sample at the bottom.
    ''' </summary>
    Private Sub DrawLATrace()

        Try

            Dim iSelectStage, iOffset As Integer
            Dim dXPoints, iInitialY, iCurrentY, iInitialX, fInitialX As Double

            iSelectStage = 0
            iInitialY = 0
            iInitialX = 0
            fInitialX = 0
            iCurrentY = 0
            iOffset = 100
            ' Pixels per sample. With 4096 samples, 200 / 4096 = 0.0488 px at zoom 1, and zoom 800
            ' gives about 39 px per sample.
            dXPoints = (200 / moCapturedData.ProfileInfo.sampleCount) * LAZoom.Value

            Using g As Graphics = LAScreen.CreateGraphics()

                For Each moPointData As SampleLoader.Points In moCapturedData.Traces

                    ' iSelectStage is the trace's position in Traces, counted for every trace
                    ' whether it is drawn or not. When both lists pick the same trace, it is drawn
                    ' once, in the upper band.
                    If (iSelectStage = LAInputFrom1.SelectedIndex OrElse iSelectStage = LAInputFrom2.SelectedIndex) Then

                        'only draw selected traces

                        'select drawing line
                        If (iSelectStage = LAInputFrom1.SelectedIndex) Then
                            iOffset = 100
                        Else
                            iOffset = 200
                        End If

                        ' The pen colour comes from the TraceConfig at the same position as the
                        ' trace.
                        Using SelectPen As New Pen(moTraceConfigs(iSelectStage).LAColour, 1)

                            'first trace, set inital settings (left side of display)
                            If (moPointData.Value.Item(LAStartPoint.Value).Val >= LogicLevel.Value) Then
                                iInitialY = iOffset - 100
                            Else
                                iInitialY = iOffset - 0
                            End If

                            iInitialX = 0
                            fInitialX = 0

                            'iterate through values
                            For iCurrent As Integer = LAStartPoint.Value To moCapturedData.ProfileInfo.sampleCount - 1

                                ' Drawing stops at x 800, the width the LA grid covers, but the
                                ' loop still runs to the last sample.
                                If (iInitialX < 800) Then

                                    If (moPointData.Value.Item(iCurrent).Val >= LogicLevel.Value) Then
                                        iCurrentY = iOffset - 100
                                    Else
                                        iCurrentY = iOffset - 0
                                    End If

                                    ' Each segment runs from the old level at the old x to the new
                                    ' level at the new x. The first segment has zero width, and a
                                    ' level change shows as a slanted edge one sample step wide.
                                    g.DrawLine(SelectPen, CInt(iInitialX), CInt(iInitialY), CInt(fInitialX), CInt(iCurrentY))

                                    'set points for next joint
                                    iInitialX = fInitialX
                                    iInitialY = iCurrentY

                                    'calculate divs

                                    fInitialX = fInitialX + dXPoints

                                End If

                            Next

                        End Using
                    End If

                    iSelectStage += 1

                Next

            End Using

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Clears LAScreen and draws its 20-px grid on an 800 by 200 area, then the blue midline
    ''' between the two channel bands and the two green xStart and xEnd cursor lines. It must run
    ''' before DrawLATrace because Clear erases the traces.
    ''' </summary>
    Private Sub DrawLAGrid()

        Try

            Using g As Graphics = LAScreen.CreateGraphics()

                g.Clear(Color.Black)

                Using p As Pen = New Pen(Color.FromArgb(50, 50, 50), 1)

                    'draw the vertical and horizontal lines 
                    For iCount As Integer = 20 To 780 Step 20
                        g.DrawLine(p, iCount, 0, iCount, 200)
                    Next

                    For iCount As Integer = 20 To 180 Step 20
                        g.DrawLine(p, 0, iCount, 800, iCount)
                    Next

                End Using

                Using p As Pen = New Pen(Brushes.RoyalBlue, 1)

                    g.DrawLine(p, 0, 100, 800, 100)

                End Using

                Using p As Pen = New Pen(Brushes.PaleGreen, 1)
                    'Draw end points                
                    g.DrawLine(p, xStart.Value, 0, xStart.Value, 200)

                End Using

                'draw end cursor
                Using p As Pen = New Pen(Brushes.PaleGreen, 1)
                    'Draw end points   
                    g.DrawLine(p, xEnd.Value, 0, xEnd.Value, 200)

                End Using

            End Using

        Catch ex As Exception
            'catch all errors here
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Draws each trace enabled in its TraceConfig on an 800 by 400 panel at 50 px per division.
    ''' Along the way it records the samples under the two trace cursors, marks the trigger sample
    ''' and draws the trigger level line.
    ''' </summary>
    Private Sub DrawTrace()

        Try

            ' Needs at least two samples, and samplePeriod below divides by sampleCount.
            If (moCapturedData.ProfileInfo Is Nothing OrElse moCapturedData.ProfileInfo.sampleCount <= 1) Then Exit Sub

            'per sample every x seconds
            Dim samplePeriod As Double = moCapturedData.ProfileInfo.timeRange / moCapturedData.ProfileInfo.sampleCount
            Dim timeMult As Double = 1000000  '1 us/div
            Dim volMult As Double = 500 '500 mV/div
            Dim trace As Integer = 0

            ' After the knob division below, volMult is pixels per unit of sample value. Index 3
            ' with knob 2 gives 500 / 10 / 2 = 25, so 2 units span 50 px, one grid square,
            ' matching the 2 V Div label.
            Select Case yScale.SelectedIndex
                Case 0 : volMult = (volMult * 100) '1-10 mV
                Case 1 : volMult = (volMult * 10)   '10-100 mV
                Case 2 : volMult = (volMult) '100-1000 mV
                Case 3 : volMult = (volMult / 10)   '1-10 V
                Case 4 : volMult = (volMult / 100) '10-100 V
                Case 5 : volMult = (volMult / 1000)   '100-1000 V
            End Select

            'us/div
            Select Case xScale.SelectedIndex
                Case 0 : timeMult = (timeMult * 100)
                Case 1 : timeMult = (timeMult * 10)
                Case 2 : timeMult = (timeMult)
                Case 3 : timeMult = (timeMult / 10)
                Case 4 : timeMult = (timeMult / 100)
                Case 5 : timeMult = (timeMult / 1000)
            End Select

            ' timeMult ends as pixels per unit of timeRange. Index 2 with knob 2 gives 1000000 / 2
            ' / 2 = 250000, so 0.0002 covers 50 px, one square, matching the 200 uS Div label.
            timeMult = timeMult / xScaleKnob.value / 2

            volMult = volMult / yScaleKnob.value

            'set active cursor points
            moCapturedData.CursorEndPoint = New DataPoint
            moCapturedData.CursorStartPoint = New DataPoint

            'draw waveforms
            Using g As Graphics = Screen.CreateGraphics()

                'draw waveforms
                For Each moPointData As SampleLoader.Points In moCapturedData.Traces

                    If (moTraceConfigs(trace).DrawTrace) Then

                        Using TracePen As New Pen(moTraceConfigs(trace).ScopeColour, 1)

                            ' y grows downward from 400, the bottom, and Offset lifts the trace. A
                            ' value of 0.2 with volMult 500 and Offset 200 gives 400 - 300 = 100.
                            Dim yStart As Integer = 400 - (CInt(moPointData.Value.Item(StartPoint.Value).Val * volMult) + Offset.Value)
                            Dim xStart As Double = 0
                            Dim xEnd As Double = 0
                            Dim cursorStartFound As Boolean = False
                            Dim cursorEndFound As Boolean = False
                            Dim yEnd As Integer

                            For Xpos As Integer = StartPoint.Value To moCapturedData.ProfileInfo.sampleCount - 1

                                ' Segments start only while x is still on the panel. The last one
                                ' drawn can end just past 800.
                                If (xStart <= 800) Then

                                    yEnd = 400 - (CInt(moPointData.Value.Item(Xpos).Val * volMult) + Offset.Value)
                                    g.DrawLine(TracePen, CInt(xStart), yStart, CInt(xEnd), yEnd)

                                    'id start trace cursor point
                                    If (cursorStartFound = False AndAlso TraceCursorStart.Value >= CInt(xStart) AndAlso TraceCursorStart.Value <= CInt(xEnd)) Then
                                        moCapturedData.CursorStartPoint = moPointData.Value.Item(Xpos)
                                        cursorStartFound = True
                                    End If

                                    If (cursorEndFound = False AndAlso TraceCursorEnd.Value >= CInt(xStart) AndAlso TraceCursorEnd.Value <= CInt(xEnd)) Then
                                        moCapturedData.CursorEndPoint = moPointData.Value.Item(Xpos)
                                        cursorEndFound = True
                                    End If

                                    'find trigger point
                                    If (moPointData.Value.Item(Xpos).Seq = moCapturedData.ProfileInfo.triggerIndex) Then

                                        Using Triggerpen As New Pen(Brushes.GreenYellow, 1)
                                            g.DrawLine(Triggerpen, CInt(xEnd), 0, CInt(xEnd), 400)
                                        End Using

                                    End If

                                    xStart = xEnd
                                    yStart = yEnd
                                    ' Steps by pixels per sample. With timeMult 500000 and a
                                    ' period of 0.000001, each sample adds 0.5 px.
                                    xEnd += (timeMult * samplePeriod)

                                End If

                            Next

                        End Using

                    End If

                    trace += 1

                Next

                'draw trigger level
                Using lvlPen As New Pen(Brushes.LightGoldenrodYellow, 1)
                    ' Uses the same volMult and Offset as the samples, so the line sits at the
                    ' height a sample equal to the trigger level would be drawn.
                    Dim yLevel As Integer = 400 - CInt((moCapturedData.ProfileInfo.triggerLevel.Value * volMult) + Offset.Value)
                    g.DrawLine(lvlPen, 0, yLevel, 8000, yLevel)
                End Using

            End Using

            ' The time of the first sample shown at the left edge.
            txtTimeIndex.Text = (StartPoint.Value * samplePeriod).ToString
            ' This shows the voltage at the panel's middle row. For example, Offset 250 with
            ' volMult 500 gives (200 - 250) / 500 = -0.1.
            txtOffset.Text = ((200 - Offset.Value) / volMult).ToString

            'update trace cursor information if visible
            CursorStats.UpdateValues(moCapturedData, ((TraceCursorEnd.Value - TraceCursorStart.Value) / (timeMult * samplePeriod)))

        Catch ex As Exception
            'catch all errors here
            MsgBox(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' For each enabled trace, copies the samples into one buffer, transforms it, and draws the
    ''' decibel and the magnitude spectra in that trace's AnalysisColour.
    ''' </summary>
    Private Sub DrawFFT()

        Try

            If (moCapturedData.ProfileInfo IsNot Nothing) Then

                ' A VB array bound is the upper index, so this holds sampleCount + 1 values. The
                ' last one is never written and stays 0, and the buffer is reused for every trace.
                Dim yData(moCapturedData.ProfileInfo.sampleCount) As Double

                Dim iTraceCount As Integer = 0

                For Each moTraceData As Points In moCapturedData.Traces

                    'only draw the fourier transofrm for selected traces
                    If (moTraceConfigs(iTraceCount).DrawTrace) Then

                        'force display as baseline
                        Dim traceColour As System.Drawing.Color = moTraceConfigs(iTraceCount).AnalysisColour

                        For xpos As Integer = 0 To moCapturedData.ProfileInfo.sampleCount - 1
                            yData(xpos) = moTraceData.Value.Item(xpos).Val
                        Next

                        'calculate the spectrum
                        Dim FFTSpectrum As FFT.FFTResults = FFT.Transform(yData)
                        ' The second argument is samples per unit of timeRange. 4096 samples over
                        ' 0.01 gives 409600.
                        RenderEngine.RenderFrequencyDomain(FFTDisplayDecibel, CInt(moCapturedData.ProfileInfo.sampleCount / moCapturedData.ProfileInfo.timeRange), FFTSpectrum.Decibel, traceColour)
                        RenderEngine.RenderFrequencyDomain(FFTDisplayMagnitude, CInt(moCapturedData.ProfileInfo.sampleCount / moCapturedData.ProfileInfo.timeRange), FFTSpectrum.Magnitude, traceColour)

                    End If

                    iTraceCount += 1

                Next

            End If

        Catch ex As Exception
            'catch all errors here
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Clears Screen and draws the 50-px major grid and the dotted 25-px minor grid, the red zero
    ''' line, the two trace cursors, and the axis labels built from the scale indexes and knob
    ''' values. It must run before DrawTrace because Clear erases the trace.
    ''' </summary>
    Private Sub DrawGrid()

        'draw grid on screen
        Try

            Using g As Graphics = Screen.CreateGraphics

                g.Clear(Color.Black)

                'draw dashed lines
                Using p As Pen = New Pen(Brushes.SlateGray, 1)

                    'draw the vertical and horizontal lines
                    For iCount As Integer = 50 To 750 Step 50
                        g.DrawLine(p, iCount, 0, iCount, 400)

                    Next

                    For iCount As Integer = 50 To 350 Step 50
                        g.DrawLine(p, 0, iCount, 800, iCount)
                    Next

                End Using

                Dim ScaleXString, ScaleYString As String

                Using p As Pen = New Pen(Color.FromArgb(50, 50, 50), 1)

                    p.DashStyle = Drawing2D.DashStyle.Dot

                    'draw the vertical and horizontal lines
                    For iCount As Integer = 25 To 775 Step 50
                        g.DrawLine(p, iCount, 0, iCount, 400)
                    Next

                    For iCount As Integer = 25 To 375 Step 50
                        g.DrawLine(p, 0, iCount, 800, iCount)
                    Next

                End Using


                'draw centre lines
                Using p As Pen = New Pen(Brushes.Red, 1)
                    ' At 400 - Offset, the height where DrawTrace puts a sample value of 0.
                    g.DrawLine(p, 0, 400 - Offset.Value, 800, 400 - Offset.Value)
                End Using

                Using p As Pen = New Pen(Brushes.PaleGreen, 1)
                    'Draw start cursor               
                    g.DrawLine(p, TraceCursorStart.Value, 0, TraceCursorStart.Value, 400)
                End Using

                Using p As Pen = New Pen(Brushes.PaleGreen, 1)
                    'Draw end cursor               
                    g.DrawLine(p, TraceCursorEnd.Value, 0, TraceCursorEnd.Value, 400)
                End Using

                ' Each suffix carries the decade's zeros and unit, appended to the knob digit.
                ' Knob 5 on index 1 gives "5" and "0 mV Div", read as 50 mV Div.
                ScaleXString = String.Empty
                ScaleYString = String.Empty

                If yScale.SelectedItem IsNot Nothing Then
                    Select Case yScale.SelectedIndex
                        Case 0 : ScaleYString = " mV Div"    '1-10 mV
                        Case 1 : ScaleYString = "0 mV Div"   '10-100 mV
                        Case 2 : ScaleYString = "00 mV Div"  '100-1000 mV
                        Case 3 : ScaleYString = " V Div"     '1-10 V
                        Case 4 : ScaleYString = "0 V Div"    '10-100 V
                        Case 5 : ScaleYString = "00 V Div"   '100-1000 V
                    End Select
                End If

                If xScale.SelectedItem IsNot Nothing Then
                    Select Case xScale.SelectedIndex
                        Case 0 : ScaleXString = " uS Div"     '1 - 10 uS
                        Case 1 : ScaleXString = "0 uS Div"    '10 - 100 uS
                        Case 2 : ScaleXString = "00 uS Div"   '100 - 1000 uS
                        Case 3 : ScaleXString = " mS Div"     '1 - 10 mS
                        Case 4 : ScaleXString = "0 mS Div"    '10 - 100 mS
                        Case 5 : ScaleXString = "00 mS Div"   '100 - 1000 mS
                    End Select
                End If

                'draw scaling legend
                Dim sIntervalText As String = String.Empty
                ' The rows at y 50 to 350 take multipliers 3, 2, 1, 0, 1, 2, 3 around the middle
                ' row. Knob 2 on index 4 labels the top row 6 and "0 V", read as 60 V.
                Dim iYVal As Integer = 3
                For iHeight As Integer = 50 To 350 Step 50
                    Dim iVal As Integer = Math.Abs(iYVal * yScaleKnob.value)
                    sIntervalText = iVal.ToString("####") & ScaleYString.Replace("Div", String.Empty).Trim
                    Dim oSize As SizeF = g.MeasureString(sIntervalText, Me.Font)
                    g.DrawString(sIntervalText, Me.Font, Brushes.SpringGreen, 0, iHeight - (oSize.Height / 2))
                    iYVal -= 1
                Next

                'draw scaling legend
                iYVal = 1
                ' The columns at x 50 to 750 take 1 to 15 times the knob. Knob 2 on index 1 labels
                ' x 100 as 4 and "0 uS", read as 40 uS.
                For iWidth As Integer = 50 To 750 Step 50
                    sIntervalText = Math.Abs(iYVal * xScaleKnob.value).ToString("####") & ScaleXString.Replace("Div", String.Empty).Trim
                    Dim oSize As SizeF = g.MeasureString(sIntervalText, Me.Font)
                    g.DrawString(sIntervalText, Me.Font, Brushes.SpringGreen, iWidth - (oSize.Width / 2), 400 - oSize.Height)
                    iYVal += 1
                Next

                'update values in panel
                txtYScaleKnobValue.Text = yScaleKnob.value.ToString & ScaleYString
                vScale.Text = txtYScaleKnobValue.Text
                txtXScaleKnobValue.Text = xScaleKnob.value.ToString & ScaleXString
                HScale.Text = txtXScaleKnobValue.Text

            End Using

        Catch ex As Exception
            'catch all errors here
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Closes the CursorStats window along with this form.
    ''' </summary>
    Private Sub DSOXMLReader_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        CursorStats.Close()
        CursorStats.Dispose()

    End Sub
    ''' <summary>
    ''' Sets the invariant culture so every ToString above writes numbers the same way on any
    ''' machine. moTraceConfigs is filled before the index changes below fire their redraw handlers,
    ''' since those handlers read it.
    ''' </summary>
    Private Sub DSOXMLReader_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Force formatting to english culture. 
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.InvariantCulture

        'trace configurations
        moTraceConfigs.Add(TraceConfig1)
        moTraceConfigs.Add(TraceConfig2)
        moTraceConfigs.Add(TraceConfig3)
        moTraceConfigs.Add(TraceConfig4)

        ' Each of these changes runs its SelectedIndexChanged handler, which draws the grid and
        ' the trace.
        xScale.SelectedIndex = 0
        yScale.SelectedIndex = 0

        DrawGrid()
        DrawLAGrid()

    End Sub
    Private Sub xScale_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xScale.SelectedIndexChanged
        'handle scaling change
        DrawGrid()
        DrawTrace()
    End Sub
    Private Sub yScale_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yScale.SelectedIndexChanged
        'handle scaling change
        DrawGrid()
        DrawTrace()
    End Sub
    Private Sub Offset_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Offset.Scroll
        DrawGrid()
        DrawTrace()
    End Sub
    Private Sub StartPoint_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartPoint.Scroll
        DrawGrid()
        DrawTrace()
    End Sub
    Private Sub cmdFindMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindMin.Click
        ' The index is clamped to the scroll maximum, because a Value above it throws. MinIndex
        ' 4095 in a 4096-sample capture lands on 4094.
        StartPoint.Value = Math.Min(moCapturedData.MinIndex, StartPoint.Maximum)
        DrawGrid()
        DrawTrace()
    End Sub
    Private Sub cmdFindMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindMax.Click
        StartPoint.Value = Math.Min(moCapturedData.MaxIndex, StartPoint.Maximum)
        DrawGrid()
        DrawTrace()
    End Sub
    ''' <summary>
    ''' These panels draw through CreateGraphics, which keeps nothing, so both invalidation and
    ''' paint redraw the grid and then the trace.
    ''' </summary>
    Private Sub Screen_Invalidated(sender As Object, e As System.Windows.Forms.InvalidateEventArgs) Handles Screen.Invalidated
        DrawGrid()
        DrawTrace()
    End Sub
    Private Sub Screen_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Screen.Paint
        DrawGrid()
        DrawTrace()
    End Sub
    Private Sub LAScreen_Invalidated(sender As Object, e As System.Windows.Forms.InvalidateEventArgs) Handles LAScreen.Invalidated
        DrawLAGrid()
        DrawLATrace()
    End Sub
    Private Sub LAScreen_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles LAScreen.Paint
        DrawLAGrid()
        DrawLATrace()
    End Sub
    Private Sub cmdTriggerFind_Click(sender As System.Object, e As System.EventArgs) Handles cmdTriggerFind.Click
        If (moCapturedData.ProfileInfo Is Nothing) Then Exit Sub
        StartPoint.Value = Math.Min(moCapturedData.ProfileInfo.triggerIndex, StartPoint.Maximum)
        DrawGrid()
        DrawTrace()
    End Sub
    Private Sub XScaleKnob_ValueChanged(ByVal Value As Integer) Handles xScaleKnob.ValueChanged
        'handle time scale change
        DrawGrid()
        DrawTrace()
    End Sub
    Private Sub YScaleKnob_ValueChanged(ByVal Value As Integer) Handles yScaleKnob.ValueChanged
        'handle voltage offset and gain change
        DrawGrid()
        DrawTrace()
    End Sub
    ''' <summary>
    ''' Only shows the dialog. Loading happens in ofdData_FileOk.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click

        ofdData.DefaultExt = "*.XML"
        ofdData.Filter = "DSO Nano XML (*.XML)|*.XML"

        ofdData.ShowDialog()

    End Sub
    ''' <summary>
    ''' Loads the chosen file and, when the data is valid, refreshes every view. The title is set
    ''' even when the data is not valid.
    ''' </summary>
    Private Sub ofdData_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ofdData.FileOk

        Try

            Using lo As New SampleLoader

                moCapturedData = lo.LoadXMLFile(ofdData.FileName)

            End Using

            If (moCapturedData.ValidData) Then

                DisplayProfileData()
                DrawGrid()
                DrawLAGrid()
                DrawLATrace()
                DrawTrace()
                DrawFFT()

            End If

            Me.Text = "DSO XML Data Reader (" & ofdData.FileName & ")"
            ' Invalidate raises Screen_Invalidated, which draws the grid and the trace again.
            Screen.Invalidate()


        Catch ex As Exception

            'catch all errors here
            MsgBox(ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' Loads a config file. UpdateSettings then reloads the capture it names and restores the saved
    ''' view.
    ''' </summary>
    Private Sub ofdConfig_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ofdConfig.FileOk

        Try

            Using lo As New ConfigLoader

                moConfigData = lo.LoadXMLFile(ofdConfig.FileName)

            End Using

            If (moConfigData.ValidData) Then
                UpdateSettings()
            End If

            Screen.Invalidate()

        Catch ex As Exception

            'catch all errors here
            MsgBox(ex.Message)

        End Try

    End Sub
    Private Sub OpenConfigurationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenConfigurationToolStripMenuItem.Click

        ofdConfig.ShowDialog()

    End Sub
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click

        sfdConfig.ShowDialog()

    End Sub
    ''' <summary>
    ''' Saves the current view together with the loaded capture's file name, so UpdateSettings can
    ''' restore both. Without a loaded profile, reading Filename throws and the catch shows the
    ''' message.
    ''' </summary>
    Private Sub sfdConfig_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles sfdConfig.FileOk

        Try

            Using lo As New ConfigLoader

                'update config
                moConfigData.Filename = moCapturedData.ProfileInfo.Filename
                moConfigData.Position = StartPoint.Value
                moConfigData.Offset = Offset.Value
                moConfigData.TimeRangeIndex = xScale.SelectedIndex
                moConfigData.TimeMultiplier = xScaleKnob.value
                moConfigData.InputRangeIndex = yScale.SelectedIndex
                moConfigData.InputRangeMultiplier = yScaleKnob.value

                lo.SaveXMLFile(sfdConfig.FileName, moConfigData)

            End Using

        Catch ex As Exception

            'catch all errors here
            MsgBox(ex.Message)

        End Try

    End Sub
    Private Sub SaveImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveImageToolStripMenuItem.Click

        Try

            ' %{PRTSC} is Alt+Print Screen, which copies the active window to the clipboard.
            ' DoEvents lets that arrive before the clipboard is read.
            SendKeys.Send("%{PRTSC}")
            Application.DoEvents()
            Dim data As IDataObject = Clipboard.GetDataObject

            Application.DoEvents()
            Using bmp As New Bitmap(CType(data.GetData(DataFormats.Bitmap), Bitmap)), sfdImage As New SaveFileDialog With {.Filter = "Bitmap (*.bmp)|*.bmp", .FileName = "Test.bmp"}
                Application.DoEvents()

                ' The picture is taken first, so the dialog is not in it; the user names the file.
                If (sfdImage.ShowDialog = DialogResult.OK) Then bmp.Save(sfdImage.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
            End Using

        Catch ex As Exception

            'catch all errors here
            MsgBox(ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' Opens the export dialog in the loaded capture's folder, with its base name as the default
    ''' file name.
    ''' </summary>
    Private Sub ExportDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportDataToolStripMenuItem.Click

        If (moCapturedData.ValidData) Then

            sfdExport.DefaultExt = "*.XML"
            ' FilterIndex counts from 1, and sfdExport_FileOk casts it straight to ExportTypes, so
            ' this filter order must line up with those enum values.
            sfdExport.Filter = "DSO Nano XML (*.XML)|*.XML|Excel (*.xsl)|*.xsl|Comma Separated Values (*.csv)|*.CSV|TAB Separated Values (*.TSV)|*.TSV|MatLab (*.m)|*.m|Gnuplot (*.plt)|*.plt"

            'set default folder
            Dim fDirectory As System.IO.FileInfo = New System.IO.FileInfo(moCapturedData.ProfileInfo.Filename)
            sfdExport.InitialDirectory = fDirectory.Directory.FullName

            'get default filename w/o ext
            sfdExport.FileName = System.IO.Path.GetFileNameWithoutExtension(moCapturedData.ProfileInfo.Filename)

            sfdExport.ShowDialog()


        Else

            MsgBox("You have not loaded a file into the system yet")

        End If

    End Sub
    ''' <summary>
    ''' Passes the chosen path and the format picked by FilterIndex to FileConversions, then reports
    ''' the status it returns.
    ''' </summary>
    Private Sub sfdExport_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles sfdExport.FileOk

        Using st As New FileConversions(moCapturedData)

            Dim oResults As FileConversions.SaveResults = st.Save(sfdExport.FileName, CType(sfdExport.FilterIndex, FileConversions.ExportTypes))

            If (oResults.Status) Then
                MsgBox("File Saved", MsgBoxStyle.OkOnly, "System Message")
            Else
                MsgBox("File Saved Error - " & oResults.ErrorMessage, MsgBoxStyle.OkOnly, "System Message")
            End If


        End Using


    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox.ShowDialog()
    End Sub
    ''' <summary>
    ''' Keeps the end cursor from passing the start cursor, then redraws the LA panel.
    ''' </summary>
    Private Sub xEnd_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles xEnd.Scroll
        xEnd.Value = Math.Max(xEnd.Value, xStart.Value)
        DrawLAGrid()
        DrawLATrace()
    End Sub
    ''' <summary>
    ''' Keeps the start cursor at or before the end cursor.
    ''' </summary>
    Private Sub xStart_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles xStart.Scroll
        xStart.Value = Math.Min(xStart.Value, xEnd.Value)
        DrawLAGrid()
        DrawLATrace()
    End Sub
    Private Sub LAZoom_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles LAZoom.Scroll
        DrawLAGrid()
        DrawLATrace()
    End Sub
    Private Sub LAStartPoint_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LAStartPoint.Scroll
        DrawLAGrid()
        DrawLATrace()
    End Sub
    ''' <summary>
    ''' Loads a fixed sample sentence, encoded as bytes, into the byte viewer bv.
    ''' </summary>
    Private Sub cmdDecode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDecode.Click

        'Create and store decoded string, convert to byte array and load into bytevierwer
        Dim sString As String
        Dim bytes() As Byte
        sString = "This will demonstrate the logic decoding of a data stream when the nano quad has a data export function"
        bytes = StrToByteArray(sString)
        bv.SetBytes(bytes)
    End Sub
    ''' <summary>
    ''' Encodes as UTF-8, so ASCII text such as the sentence above gives one byte per character.
    ''' </summary>
    Public Shared Function StrToByteArray(ByVal str As String) As Byte()
        Dim encoding As New System.Text.UTF8Encoding()
        Return encoding.GetBytes(str)
    End Function
    Private Sub LAInputFrom1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles LAInputFrom1.SelectedIndexChanged
        DrawLAGrid()
        DrawLATrace()
    End Sub
    Private Sub LAInputFrom2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles LAInputFrom2.SelectedIndexChanged
        DrawLAGrid()
        DrawLATrace()
    End Sub
    ''' <summary>
    ''' LogicLevel is the threshold DrawLATrace compares each sample against, so a change redraws
    ''' the LA panel.
    ''' </summary>
    Private Sub LogicLevel_ValueChanged(sender As System.Object, e As System.EventArgs) Handles LogicLevel.ValueChanged
        DrawLAGrid()
        DrawLATrace()
    End Sub
    ''' <summary>
    ''' Keeps the start cursor at or before the end cursor. DrawTrace then recomputes the two cursor
    ''' samples and the sample count between them.
    ''' </summary>
    Private Sub TraceCursorStart_Scroll(sender As System.Object, e As System.EventArgs) Handles TraceCursorStart.Scroll
        TraceCursorStart.Value = Math.Min(TraceCursorStart.Value, TraceCursorEnd.Value)
        DrawGrid()
        DrawTrace()
    End Sub
    ''' <summary>
    ''' Keeps the end cursor at or after the start cursor.
    ''' </summary>
    Private Sub TraceCursorEnd_Scroll(sender As System.Object, e As System.EventArgs) Handles TraceCursorEnd.Scroll
        TraceCursorEnd.Value = Math.Max(TraceCursorEnd.Value, TraceCursorStart.Value)
        DrawGrid()
        DrawTrace()
    End Sub
    ''' <summary>
    ''' Passing Me makes this form the owner of the cursor window. DSOXMLReader_FormClosing closes
    ''' it.
    ''' </summary>
    Private Sub CursorLocationInfoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CursorLocationInfoToolStripMenuItem.Click
        CursorStats.Show(Me)
    End Sub

End Class
