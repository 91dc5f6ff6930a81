''' <summary>
''' Drives the main form through its menu and dialog handlers, with Dialogs closing each modal
''' window and returning the messages it showed. The settings test saves the view settings, changes
''' the controls and opens the settings again. The other tests check the export error, the About box
''' caption and contents, and the byte dump of the sample text. Each form is shown before its
''' handlers run and is closed inside its Using block.
''' </summary>
Public Class MenuTests

    <Fact>
    Public Sub ViewSettingsSaveAndOpenAgain()
        Dim settings As String = Capture.TempFile(".xml")
        Using form As New DSOXMLReader()
            form.Show()
            ' With no capture loaded, saving shows an error and writes nothing.
            form.sfdConfig.FileName = settings
            ' Exactly one message box opens, carrying the error.
            Assert.Single(Dialogs.Shown(Sub() Dialogs.Handle(form, "sfdConfig_FileOk", New System.ComponentModel.CancelEventArgs())))
            Assert.False(IO.File.Exists(settings))

            ' A 100-point sine capture must open without any message, so that there is something
            ' to save.
            Assert.Empty(Dialogs.Open(form, Capture.Write(Enumerable.Range(0, 100).Select(Function(i) Math.Sin(i / 5.0)).ToArray())))
            form.Offset.Value = 250
            form.StartPoint.Value = 12
            form.xScale.SelectedIndex = 2
            ' With a capture loaded, the save shows no message.
            Assert.Empty(Dialogs.Shown(Sub() Dialogs.Handle(form, "sfdConfig_FileOk", New System.ComponentModel.CancelEventArgs())))

            ' Opening the settings reloads the capture, then restores position, offset and scales.
            form.Offset.Value = 100
            form.xScale.SelectedIndex = 5
            form.ofdConfig.FileName = settings
            Assert.Empty(Dialogs.Shown(Sub() Dialogs.Handle(form, "ofdConfig_FileOk", New System.ComponentModel.CancelEventArgs())))
            ' The three values set before the save come back as they were.
            Assert.Equal({250, 12, 2}, {form.Offset.Value, form.StartPoint.Value, form.xScale.SelectedIndex})

            ' A file that is not a settings file changes nothing.
            form.Offset.Value = 100
            form.ofdConfig.FileName = Capture.WriteSmall()
            Assert.Empty(Dialogs.Shown(Sub() Dialogs.Handle(form, "ofdConfig_FileOk", New System.ComponentModel.CancelEventArgs())))
            ' Offset keeps the value set just before, and no message appears.
            Assert.Equal(100, form.Offset.Value)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ExportWithNothingLoadedSaysSo()
        Using form As New DSOXMLReader()
            form.Show()
            Assert.Equal({"You have not loaded a file into the system yet"},
                         Dialogs.Shown(Sub() Dialogs.Handle(form, "ExportDataToolStripMenuItem_Click", EventArgs.Empty)))
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheAssemblyAndClosesWithOK()
        Using form As New DSOXMLReader()
            form.Show()
            ' The About box is modal, so the closer timer records its caption, which AboutBox_Load
            ' builds from "About " and the application title.
            Assert.Equal({"About DSO Nano XML Export File Reader"},
                         Dialogs.Shown(Sub() Dialogs.Handle(form, "AboutToolStripMenuItem_Click", EventArgs.Empty)))
            form.Close()
        End Using
        Using box As New AboutBox()
            box.Show()
            ' AboutBox_Load fills these labels from the assembly's information.
            Assert.Equal("Version 1.0.0.0", box.LabelVersion.Text)
            Assert.StartsWith("Reads the XML export files", box.TextBoxDescription.Text)
            box.OKButton.PerformClick()
            ' OK closes the form, so it is no longer visible.
            Assert.False(box.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub DecodeShowsTheSampleTextBytes()
        Using form As New DSOXMLReader()
            form.Show()
            Dialogs.Handle(form, "cmdDecode_Click", EventArgs.Empty)
            ' bv is the ByteViewer, whose only child control is the TextBox holding the dump;
            ' dropping empty entries removes the piece after the final line break.
            Dim dump() As String = form.bv.Controls(0).Text.Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
            Assert.Equal("00000000  54 68 69 73 20 77 69 6C 6C 20 64 65 6D 6F 6E 73  This will demons", dump(0))
            ' Seven lines of at most sixteen bytes each means the sample text is 97 to 112 bytes
            ' long.
            Assert.Equal(7, dump.Length)
            form.Close()
        End Using
    End Sub

End Class
