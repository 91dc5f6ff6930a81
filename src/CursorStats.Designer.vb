<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CursorStats
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.txtStartSampleOffset = New System.Windows.Forms.Label
        Me.txtStartTriggerOffset = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtStartValue = New System.Windows.Forms.Label
        Me.StartLabel = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtEndValue = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtEndTriggerOffset = New System.Windows.Forms.Label
        Me.txtEndSampleOffset = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtFrequency = New System.Windows.Forms.Label
        Me.txtTimeDifference = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtStartSampleOffset
        '
        Me.txtStartSampleOffset.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtStartSampleOffset.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtStartSampleOffset.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartSampleOffset.ForeColor = System.Drawing.Color.IndianRed
        Me.txtStartSampleOffset.Location = New System.Drawing.Point(130, 38)
        Me.txtStartSampleOffset.Margin = New System.Windows.Forms.Padding(3)
        Me.txtStartSampleOffset.Name = "txtStartSampleOffset"
        Me.txtStartSampleOffset.Size = New System.Drawing.Size(100, 18)
        Me.txtStartSampleOffset.TabIndex = 53
        Me.txtStartSampleOffset.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStartTriggerOffset
        '
        Me.txtStartTriggerOffset.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtStartTriggerOffset.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtStartTriggerOffset.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartTriggerOffset.ForeColor = System.Drawing.Color.IndianRed
        Me.txtStartTriggerOffset.Location = New System.Drawing.Point(130, 57)
        Me.txtStartTriggerOffset.Margin = New System.Windows.Forms.Padding(3)
        Me.txtStartTriggerOffset.Name = "txtStartTriggerOffset"
        Me.txtStartTriggerOffset.Size = New System.Drawing.Size(100, 18)
        Me.txtStartTriggerOffset.TabIndex = 52
        Me.txtStartTriggerOffset.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 57)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(117, 18)
        Me.Label14.TabIndex = 51
        Me.Label14.Text = "Trigger Offset :"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 38)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(117, 18)
        Me.Label15.TabIndex = 50
        Me.Label15.Text = "Sample Offset :"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtStartValue)
        Me.Panel1.Controls.Add(Me.StartLabel)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.txtStartTriggerOffset)
        Me.Panel1.Controls.Add(Me.txtStartSampleOffset)
        Me.Panel1.Location = New System.Drawing.Point(21, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(253, 119)
        Me.Panel1.TabIndex = 60
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 18)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Value :"
        '
        'txtStartValue
        '
        Me.txtStartValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtStartValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtStartValue.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartValue.ForeColor = System.Drawing.Color.IndianRed
        Me.txtStartValue.Location = New System.Drawing.Point(130, 76)
        Me.txtStartValue.Margin = New System.Windows.Forms.Padding(3)
        Me.txtStartValue.Name = "txtStartValue"
        Me.txtStartValue.Size = New System.Drawing.Size(100, 18)
        Me.txtStartValue.TabIndex = 56
        Me.txtStartValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StartLabel
        '
        Me.StartLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartLabel.Location = New System.Drawing.Point(64, 6)
        Me.StartLabel.Name = "StartLabel"
        Me.StartLabel.Size = New System.Drawing.Size(129, 26)
        Me.StartLabel.TabIndex = 54
        Me.StartLabel.Text = "Start Cursor"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.txtEndValue)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.txtEndTriggerOffset)
        Me.Panel2.Controls.Add(Me.txtEndSampleOffset)
        Me.Panel2.Location = New System.Drawing.Point(344, 17)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(253, 119)
        Me.Panel2.TabIndex = 61
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 18)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "Value :"
        '
        'txtEndValue
        '
        Me.txtEndValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtEndValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtEndValue.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndValue.ForeColor = System.Drawing.Color.IndianRed
        Me.txtEndValue.Location = New System.Drawing.Point(130, 76)
        Me.txtEndValue.Margin = New System.Windows.Forms.Padding(3)
        Me.txtEndValue.Name = "txtEndValue"
        Me.txtEndValue.Size = New System.Drawing.Size(100, 18)
        Me.txtEndValue.TabIndex = 56
        Me.txtEndValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(65, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(129, 26)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "End Cursor"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 18)
        Me.Label5.TabIndex = 50
        Me.Label5.Text = "Sample Offset :"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 57)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 18)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "Trigger Offset :"
        '
        'txtEndTriggerOffset
        '
        Me.txtEndTriggerOffset.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtEndTriggerOffset.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtEndTriggerOffset.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndTriggerOffset.ForeColor = System.Drawing.Color.IndianRed
        Me.txtEndTriggerOffset.Location = New System.Drawing.Point(130, 57)
        Me.txtEndTriggerOffset.Margin = New System.Windows.Forms.Padding(3)
        Me.txtEndTriggerOffset.Name = "txtEndTriggerOffset"
        Me.txtEndTriggerOffset.Size = New System.Drawing.Size(100, 18)
        Me.txtEndTriggerOffset.TabIndex = 52
        Me.txtEndTriggerOffset.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndSampleOffset
        '
        Me.txtEndSampleOffset.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtEndSampleOffset.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtEndSampleOffset.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndSampleOffset.ForeColor = System.Drawing.Color.IndianRed
        Me.txtEndSampleOffset.Location = New System.Drawing.Point(130, 38)
        Me.txtEndSampleOffset.Margin = New System.Windows.Forms.Padding(3)
        Me.txtEndSampleOffset.Name = "txtEndSampleOffset"
        Me.txtEndSampleOffset.Size = New System.Drawing.Size(100, 18)
        Me.txtEndSampleOffset.TabIndex = 53
        Me.txtEndSampleOffset.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.txtFrequency)
        Me.Panel3.Controls.Add(Me.txtTimeDifference)
        Me.Panel3.Location = New System.Drawing.Point(190, 152)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(253, 98)
        Me.Panel3.TabIndex = 62
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(43, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(176, 26)
        Me.Label8.TabIndex = 54
        Me.Label8.Text = "Cursor Difference"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(13, 41)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 18)
        Me.Label9.TabIndex = 50
        Me.Label9.Text = "Time Difference :"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(13, 60)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 18)
        Me.Label10.TabIndex = 51
        Me.Label10.Text = "Frequence :"
        '
        'txtFrequency
        '
        Me.txtFrequency.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtFrequency.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtFrequency.CausesValidation = False
        Me.txtFrequency.Cursor = System.Windows.Forms.Cursors.No
        Me.txtFrequency.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFrequency.ForeColor = System.Drawing.Color.IndianRed
        Me.txtFrequency.Location = New System.Drawing.Point(109, 60)
        Me.txtFrequency.Margin = New System.Windows.Forms.Padding(3)
        Me.txtFrequency.Name = "txtFrequency"
        Me.txtFrequency.Size = New System.Drawing.Size(126, 18)
        Me.txtFrequency.TabIndex = 52
        Me.txtFrequency.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTimeDifference
        '
        Me.txtTimeDifference.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTimeDifference.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTimeDifference.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTimeDifference.ForeColor = System.Drawing.Color.IndianRed
        Me.txtTimeDifference.Location = New System.Drawing.Point(135, 41)
        Me.txtTimeDifference.Margin = New System.Windows.Forms.Padding(3)
        Me.txtTimeDifference.Name = "txtTimeDifference"
        Me.txtTimeDifference.Size = New System.Drawing.Size(100, 18)
        Me.txtTimeDifference.TabIndex = 53
        Me.txtTimeDifference.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CursorStats
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MediumTurquoise
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(642, 268)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CursorStats"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Cursor Location Information"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtStartSampleOffset As System.Windows.Forms.Label
    Friend WithEvents txtStartTriggerOffset As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtStartValue As System.Windows.Forms.Label
    Friend WithEvents StartLabel As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtEndValue As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtEndTriggerOffset As System.Windows.Forms.Label
    Friend WithEvents txtEndSampleOffset As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtFrequency As System.Windows.Forms.Label
    Friend WithEvents txtTimeDifference As System.Windows.Forms.Label
End Class
