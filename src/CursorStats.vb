''' <summary>
''' Converts the two cursor sample indices and their separation into times, values and a frequency
''' for the readout boxes, using a per-sample time step taken from the capture profile.
''' </summary>
Public Class CursorStats

    Public Sub UpdateValues(ByVal oCapturedata As SampleLoader.CapturedData, ByVal CursorSampleOffsetDifference As Double)
        Dim sp As SampleLoader.DataPoint = oCapturedata.CursorStartPoint
        Dim ep As SampleLoader.DataPoint = oCapturedata.CursorEndPoint
        Dim consttimedif As Double = oCapturedata.ProfileInfo.timeRange / oCapturedata.ProfileInfo.sampleCount
        Me.txtStartSampleOffset.Text = (sp.Seq * consttimedif).ToString("0.######")
        ' Counts from the trigger index, so cursors before the trigger show negative times.
        Me.txtStartTriggerOffset.Text = ((sp.Seq - oCapturedata.ProfileInfo.triggerIndex) * consttimedif).ToString("0.######")
        Me.txtStartValue.Text = sp.Val.ToString("0.######")
        Me.txtEndSampleOffset.Text = (ep.Seq * consttimedif).ToString("0.######")
        Me.txtEndTriggerOffset.Text = ((ep.Seq - oCapturedata.ProfileInfo.triggerIndex) * consttimedif).ToString("0.######")
        Me.txtEndValue.Text = ep.Val.ToString("0.######")
        Me.txtTimeDifference.Text = (CursorSampleOffsetDifference * consttimedif).ToString("0.######")
        ' Reciprocal of the time span: 100 samples at 0.00001 s give 1000 Hz.
        Me.txtFrequency.Text = (1.0R / (CursorSampleOffsetDifference * consttimedif)).ToString("##########.##") & " Hz"
    End Sub
End Class
