' Holds one trace's display settings in its own controls, with no separate fields: three colour
' swatches keep colours in their BackColor, a check box keeps visibility, a label keeps the name
' and a combo box keeps the signal source. The public properties read and write those controls
' directly. The three button handlers let the user repick a swatch colour through a colour dialog.
Imports System.Windows.Forms
Imports System.Drawing

Public Class TraceConfig
    ''' <summary>
    ''' Member order must match the combo box item order, because InputType converts by position:
    ''' LogicAnalyser is index 0 and Oscilloscope is index 1.
    ''' </summary>
    Public Enum SignalSource
        LogicAnalyser
        Oscilloscope
    End Enum

    Public Property ScopeColour() As Color
        Get
            Return ScopeTraceColour.BackColor
        End Get
        Set(ByVal value As Color)
            ScopeTraceColour.BackColor = value
        End Set
    End Property

    Public Property AnalysisColour() As Color
        Get
            Return AnalysisTraceColour.BackColor
        End Get
        Set(ByVal value As Color)
            AnalysisTraceColour.BackColor = value
        End Set
    End Property
    Public Property LAColour() As Color
        Get
            Return LATraceColour.BackColor
        End Get
        Set(ByVal value As Color)
            LATraceColour.BackColor = value
        End Set
    End Property

    Public Property DrawTrace() As Boolean
        Get
            Return ShowTrace.Checked
        End Get
        Set(ByVal value As Boolean)
            ShowTrace.Checked = value
        End Set
    End Property

    Public Property TraceName() As String
        Get
            Return lblTraceName.Text
        End Get
        Set(ByVal value As String)
            lblTraceName.Text = value
        End Set
    End Property

    Public Property InputType() As SignalSource
        Get
            ' With nothing selected, SelectedIndex is -1, which converts to a value matching
            ' neither member.
            Return CType(cbInputType.SelectedIndex, SignalSource)
        End Get
        Set(ByVal value As SignalSource)
            cbInputType.SelectedIndex = CType(value, Integer)
        End Set
    End Property

    Private Sub cmdScopeTraceColour_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdScopeTraceColour.Click
        ' Seeding the dialog with the current swatch colour means a cancelled dialog returns that
        ' same colour, so the swatch stays unchanged even though the ShowDialog result is not
        ' checked. The other two handlers use the same step.
        Using ChangeColour As New ColorDialog()
            ChangeColour.Color = ScopeTraceColour.BackColor
            ChangeColour.ShowDialog()
            ScopeTraceColour.BackColor = ChangeColour.Color
        End Using
    End Sub

    Private Sub cmdAnalysisTraceColour_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnalysisTraceColour.Click
        Using ChangeColour As New ColorDialog()
            ChangeColour.Color = AnalysisTraceColour.BackColor
            ChangeColour.ShowDialog()
            AnalysisTraceColour.BackColor = ChangeColour.Color
        End Using
    End Sub

    Private Sub cmdLATraceColour_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLATraceColour.Click
        Using ChangeColour As New ColorDialog()
            ChangeColour.Color = LATraceColour.BackColor
            ChangeColour.ShowDialog()
            LATraceColour.BackColor = ChangeColour.Color
        End Using
    End Sub
End Class
