Imports System.Windows.Forms

Public Class ScopeViewTests

    ''' <summary>
    ''' 100 samples over 0.01 s, the trigger at index 2, the maximum at index 37 and the minimum in
    ''' the last sample.
    ''' </summary>
    Private Shared Function Capture100() As String
        Return Capture.Write(Enumerable.Range(0, 100).Select(Function(i) If(i = 37, 2.0, If(i = 99, -2.0, Math.Sin(i / 5.0)))).ToArray())
    End Function

    <Fact>
    Public Sub ButtonsMoveTheTraceAndLegendsFollowTheScale()
        Using form As New DSOXMLReader()
            form.Show()
            ' With nothing loaded the trigger button leaves the trace where it is.
            Dialogs.Handle(form, "cmdTriggerFind_Click", EventArgs.Empty)
            Assert.Empty(Dialogs.Open(form, Capture100()))
            ' timeDiv 1 ms and voltageDiv 500 mV pick the 1 - 10 mS and 100-1000 mV scales, with
            ' the leading digit on the knobs.
            Assert.Equal("1 mS Div", form.HScale.Text)
            Assert.Equal("500 mV Div", form.vScale.Text)

            ' 50 px above the middle row at 100 px a volt, the middle row lies 0.5 V below zero.
            form.Offset.Value = 250
            Dialogs.Handle(form, "Offset_Scroll", EventArgs.Empty)
            Assert.Equal("-0.5", form.txtOffset.Text)

            ' A minimum in the last sample takes the sample offset as far as it goes.
            Dialogs.Handle(form, "cmdFindMin_Click", EventArgs.Empty)
            Assert.Equal(98, form.StartPoint.Value)

            Dialogs.Handle(form, "cmdFindMax_Click", EventArgs.Empty)
            Assert.Equal(37, form.StartPoint.Value)
            Assert.Equal((37 * 0.0001).ToString(), form.txtTimeIndex.Text)
            Dialogs.Handle(form, "cmdTriggerFind_Click", EventArgs.Empty)
            Assert.Equal(2, form.StartPoint.Value)

            form.xScale.SelectedIndex = 4
            form.xScaleKnob.value = 2
            GetType(DSOXMLReader).GetMethod("XScaleKnob_ValueChanged", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, New Object() {2})
            Assert.Equal("20 mS Div", form.HScale.Text)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CursorWindowShowsTheTimeBetweenTheCursors()
        Using form As New DSOXMLReader()
            form.Show()
            Assert.Empty(Dialogs.Open(form, Capture100()))
            Dialogs.Handle(form, "CursorLocationInfoToolStripMenuItem_Click", EventArgs.Empty)
            Dim stats As CursorStats = Global.DSONanoXMLExportFileReader.My.MyProject.Forms.CursorStats
            Assert.True(stats.Visible)

            ' At 1 mS a division of 50 px a sample is 5 px: the cursors at 100 and 350 px lie on
            ' samples 20 and 70, 5 ms apart.
            form.TraceCursorStart.Value = 100
            form.TraceCursorEnd.Value = 350
            Dialogs.Handle(form, "TraceCursorEnd_Scroll", EventArgs.Empty)
            Assert.Equal({"0.002", "0.0018", "0.007"}, {stats.txtStartSampleOffset.Text, stats.txtStartTriggerOffset.Text, stats.txtEndSampleOffset.Text})
            Assert.Equal("0.005", stats.txtTimeDifference.Text)
            Assert.Equal("200 Hz", stats.txtFrequency.Text)

            ' Closing the main window closes the cursor window with it.
            form.Close()
            Assert.True(stats.IsDisposed)
        End Using
    End Sub

End Class
