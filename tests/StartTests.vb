Imports System.Windows.Forms

''' <summary>
''' Shows the main form, lets it handle pending messages, and checks both scale lists start at their
''' first entry with 1 uS and 1 mV division labels.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainFormLoadsWithFirstScales()
        Using form As New DSOXMLReader()
            form.Show()
            Application.DoEvents()
            Assert.Equal(0, form.xScale.SelectedIndex)
            Assert.Equal(0, form.yScale.SelectedIndex)
            Assert.Equal("1 uS Div", form.HScale.Text)
            Assert.Equal("1 mV Div", form.vScale.Text)
            form.Close()
        End Using
    End Sub

End Class
