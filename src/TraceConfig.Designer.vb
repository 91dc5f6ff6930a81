<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TraceConfig
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.cbInputType = New System.Windows.Forms.ComboBox
        Me.lbInput1 = New System.Windows.Forms.Label
        Me.AnalysisTraceColour = New System.Windows.Forms.Panel
        Me.ScopeTraceColour = New System.Windows.Forms.Panel
        Me.cmdAnalysisTraceColour = New System.Windows.Forms.Button
        Me.cmdScopeTraceColour = New System.Windows.Forms.Button
        Me.lblTraceName = New System.Windows.Forms.Label
        Me.ShowTrace = New System.Windows.Forms.CheckBox
        Me.LATraceColour = New System.Windows.Forms.Panel
        Me.cmdLATraceColour = New System.Windows.Forms.Button
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.LATraceColour)
        Me.Panel4.Controls.Add(Me.cmdLATraceColour)
        Me.Panel4.Controls.Add(Me.cbInputType)
        Me.Panel4.Controls.Add(Me.lbInput1)
        Me.Panel4.Controls.Add(Me.AnalysisTraceColour)
        Me.Panel4.Controls.Add(Me.ScopeTraceColour)
        Me.Panel4.Controls.Add(Me.cmdAnalysisTraceColour)
        Me.Panel4.Controls.Add(Me.cmdScopeTraceColour)
        Me.Panel4.Controls.Add(Me.lblTraceName)
        Me.Panel4.Controls.Add(Me.ShowTrace)
        Me.Panel4.Location = New System.Drawing.Point(2, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(451, 108)
        Me.Panel4.TabIndex = 21
        '
        'cbInputType
        '
        Me.cbInputType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbInputType.FormattingEnabled = True
        Me.cbInputType.Items.AddRange(New Object() {"Logic Analyser", "Oscilloscope"})
        Me.cbInputType.Location = New System.Drawing.Point(94, 68)
        Me.cbInputType.Name = "cbInputType"
        Me.cbInputType.Size = New System.Drawing.Size(112, 21)
        Me.cbInputType.TabIndex = 7
        Me.cbInputType.Text = "Select"
        '
        'lbInput1
        '
        Me.lbInput1.AutoSize = True
        Me.lbInput1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInput1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbInput1.Location = New System.Drawing.Point(12, 71)
        Me.lbInput1.Name = "lbInput1"
        Me.lbInput1.Size = New System.Drawing.Size(76, 13)
        Me.lbInput1.TabIndex = 6
        Me.lbInput1.Text = "Input Type :"
        '
        'AnalysisTraceColour
        '
        Me.AnalysisTraceColour.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.AnalysisTraceColour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AnalysisTraceColour.Location = New System.Drawing.Point(399, 41)
        Me.AnalysisTraceColour.Name = "AnalysisTraceColour"
        Me.AnalysisTraceColour.Size = New System.Drawing.Size(20, 20)
        Me.AnalysisTraceColour.TabIndex = 5
        '
        'ScopeTraceColour
        '
        Me.ScopeTraceColour.BackColor = System.Drawing.Color.Lime
        Me.ScopeTraceColour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ScopeTraceColour.Location = New System.Drawing.Point(398, 12)
        Me.ScopeTraceColour.Name = "ScopeTraceColour"
        Me.ScopeTraceColour.Size = New System.Drawing.Size(20, 20)
        Me.ScopeTraceColour.TabIndex = 4
        '
        'cmdAnalysisTraceColour
        '
        Me.cmdAnalysisTraceColour.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmdAnalysisTraceColour.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnalysisTraceColour.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAnalysisTraceColour.Location = New System.Drawing.Point(236, 39)
        Me.cmdAnalysisTraceColour.Name = "cmdAnalysisTraceColour"
        Me.cmdAnalysisTraceColour.Size = New System.Drawing.Size(160, 23)
        Me.cmdAnalysisTraceColour.TabIndex = 3
        Me.cmdAnalysisTraceColour.Text = "FFT Trace Colour"
        Me.cmdAnalysisTraceColour.UseVisualStyleBackColor = False
        '
        'cmdScopeTraceColour
        '
        Me.cmdScopeTraceColour.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmdScopeTraceColour.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdScopeTraceColour.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdScopeTraceColour.Location = New System.Drawing.Point(236, 10)
        Me.cmdScopeTraceColour.Name = "cmdScopeTraceColour"
        Me.cmdScopeTraceColour.Size = New System.Drawing.Size(160, 23)
        Me.cmdScopeTraceColour.TabIndex = 2
        Me.cmdScopeTraceColour.Text = "Scope Trace Colour"
        Me.cmdScopeTraceColour.UseVisualStyleBackColor = False
        '
        'lblTraceName
        '
        Me.lblTraceName.AutoSize = True
        Me.lblTraceName.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTraceName.Location = New System.Drawing.Point(5, 10)
        Me.lblTraceName.Name = "lblTraceName"
        Me.lblTraceName.Size = New System.Drawing.Size(105, 23)
        Me.lblTraceName.TabIndex = 1
        Me.lblTraceName.Text = "Trace 1 :"
        '
        'ShowTrace
        '
        Me.ShowTrace.AutoSize = True
        Me.ShowTrace.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowTrace.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ShowTrace.Location = New System.Drawing.Point(129, 14)
        Me.ShowTrace.Name = "ShowTrace"
        Me.ShowTrace.Size = New System.Drawing.Size(94, 17)
        Me.ShowTrace.TabIndex = 0
        Me.ShowTrace.Text = "Show Trace"
        Me.ShowTrace.UseVisualStyleBackColor = True
        '
        'LATraceColour
        '
        Me.LATraceColour.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LATraceColour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LATraceColour.Location = New System.Drawing.Point(399, 70)
        Me.LATraceColour.Name = "LATraceColour"
        Me.LATraceColour.Size = New System.Drawing.Size(20, 20)
        Me.LATraceColour.TabIndex = 9
        '
        'cmdLATraceColour
        '
        Me.cmdLATraceColour.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmdLATraceColour.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLATraceColour.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLATraceColour.Location = New System.Drawing.Point(236, 68)
        Me.cmdLATraceColour.Name = "cmdLATraceColour"
        Me.cmdLATraceColour.Size = New System.Drawing.Size(160, 23)
        Me.cmdLATraceColour.TabIndex = 8
        Me.cmdLATraceColour.Text = "LA Trace Colour"
        Me.cmdLATraceColour.UseVisualStyleBackColor = False
        '
        'TraceConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel4)
        Me.Name = "TraceConfig"
        Me.Size = New System.Drawing.Size(455, 112)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents cbInputType As System.Windows.Forms.ComboBox
    Friend WithEvents lbInput1 As System.Windows.Forms.Label
    Friend WithEvents AnalysisTraceColour As System.Windows.Forms.Panel
    Friend WithEvents ScopeTraceColour As System.Windows.Forms.Panel
    Friend WithEvents cmdAnalysisTraceColour As System.Windows.Forms.Button
    Friend WithEvents cmdScopeTraceColour As System.Windows.Forms.Button
    Friend WithEvents lblTraceName As System.Windows.Forms.Label
    Friend WithEvents ShowTrace As System.Windows.Forms.CheckBox
    Friend WithEvents LATraceColour As System.Windows.Forms.Panel
    Friend WithEvents cmdLATraceColour As System.Windows.Forms.Button

End Class
