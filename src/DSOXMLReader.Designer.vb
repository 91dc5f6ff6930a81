<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DSOXMLReader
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
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DSOXMLReader))
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigurationFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenConfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ofdData = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtFileNumber = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtAttenuation = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtFirmware = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtSampleDiv = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtVoltDiv = New System.Windows.Forms.Label()
        Me.txtTimeDiv = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmdTriggerFind = New System.Windows.Forms.Button()
        Me.ButtonFaces = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdFindMin = New System.Windows.Forms.Button()
        Me.cmdFindMax = New System.Windows.Forms.Button()
        Me.txtMinVal = New System.Windows.Forms.Label()
        Me.txtMaxVal = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtSampleCount = New System.Windows.Forms.Label()
        Me.txtTimeRange = New System.Windows.Forms.Label()
        Me.txtTriggerIndex = New System.Windows.Forms.Label()
        Me.txtTriggerSensitivity = New System.Windows.Forms.Label()
        Me.txtTriggerLevel = New System.Windows.Forms.Label()
        Me.txtTriggerKind = New System.Windows.Forms.Label()
        Me.txtTriggerMode = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StartPoint = New System.Windows.Forms.TrackBar()
        Me.HScale = New System.Windows.Forms.Label()
        Me.Offset = New System.Windows.Forms.TrackBar()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtYScaleKnobValue = New System.Windows.Forms.Label()
        Me.txtXScaleKnobValue = New System.Windows.Forms.Label()
        Me.yScaleKnob = New DSONanoXMLExportFileReader.RotaryKnob()
        Me.xScaleKnob = New DSONanoXMLExportFileReader.RotaryKnob()
        Me.txtTimeIndex = New System.Windows.Forms.Label()
        Me.xScale = New System.Windows.Forms.ComboBox()
        Me.lblIndex = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtOffset = New System.Windows.Forms.Label()
        Me.yScale = New System.Windows.Forms.ComboBox()
        Me.lblOffset = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Screen = New System.Windows.Forms.Panel()
        Me.VerticalLabel3 = New DSONanoXMLExportFileReader.VerticalLabel()
        Me.vScale = New DSONanoXMLExportFileReader.VerticalLabel()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.FFTDisplayMagnitude = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.FFTDisplayDecibel = New System.Windows.Forms.PictureBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.LogicLevel = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmdDecode = New System.Windows.Forms.Button()
        Me.bv = New System.ComponentModel.Design.ByteViewer()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LAInputFrom1 = New System.Windows.Forms.ComboBox()
        Me.LAInputFrom2 = New System.Windows.Forms.ComboBox()
        Me.LASigType2 = New System.Windows.Forms.ComboBox()
        Me.LASigType1 = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LAZoom = New System.Windows.Forms.TrackBar()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LAStartPoint = New System.Windows.Forms.TrackBar()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.xEnd = New System.Windows.Forms.TrackBar()
        Me.xStart = New System.Windows.Forms.TrackBar()
        Me.LAScreen = New System.Windows.Forms.Panel()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TraceConfig4 = New DSONanoXMLExportFileReader.TraceConfig()
        Me.TraceConfig3 = New DSONanoXMLExportFileReader.TraceConfig()
        Me.TraceConfig2 = New DSONanoXMLExportFileReader.TraceConfig()
        Me.TraceConfig1 = New DSONanoXMLExportFileReader.TraceConfig()
        Me.sfdConfig = New System.Windows.Forms.SaveFileDialog()
        Me.ofdConfig = New System.Windows.Forms.OpenFileDialog()
        Me.sfdExport = New System.Windows.Forms.SaveFileDialog()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TraceCursorEnd = New System.Windows.Forms.TrackBar()
        Me.TraceCursorStart = New System.Windows.Forms.TrackBar()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CursorLocationInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainMenu.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.StartPoint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Offset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.FFTDisplayMagnitude, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FFTDisplayDecibel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.LogicLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.LAZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LAStartPoint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.TraceCursorEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TraceCursorStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ConfigurationFilesToolStripMenuItem, Me.ViewToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(1044, 24)
        Me.MainMenu.TabIndex = 0
        Me.MainMenu.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.SaveImageToolStripMenuItem, Me.ExportDataToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'SaveImageToolStripMenuItem
        '
        Me.SaveImageToolStripMenuItem.Name = "SaveImageToolStripMenuItem"
        Me.SaveImageToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.SaveImageToolStripMenuItem.Text = "Save Image"
        '
        'ExportDataToolStripMenuItem
        '
        Me.ExportDataToolStripMenuItem.Name = "ExportDataToolStripMenuItem"
        Me.ExportDataToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.ExportDataToolStripMenuItem.Text = "Export Data"
        '
        'ConfigurationFilesToolStripMenuItem
        '
        Me.ConfigurationFilesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenConfigurationToolStripMenuItem, Me.SaveToolStripMenuItem})
        Me.ConfigurationFilesToolStripMenuItem.Name = "ConfigurationFilesToolStripMenuItem"
        Me.ConfigurationFilesToolStripMenuItem.Size = New System.Drawing.Size(108, 20)
        Me.ConfigurationFilesToolStripMenuItem.Text = "Configuration Files"
        '
        'OpenConfigurationToolStripMenuItem
        '
        Me.OpenConfigurationToolStripMenuItem.Name = "OpenConfigurationToolStripMenuItem"
        Me.OpenConfigurationToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.OpenConfigurationToolStripMenuItem.Text = "Open"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ofdData
        '
        Me.ofdData.DefaultExt = "XML"
        Me.ofdData.FilterIndex = 0
        Me.ofdData.Title = "Open DSO XML Data File"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtFileNumber)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.txtAttenuation)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.txtFirmware)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.txtSampleDiv)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txtVoltDiv)
        Me.Panel1.Controls.Add(Me.txtTimeDiv)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.cmdTriggerFind)
        Me.Panel1.Controls.Add(Me.cmdFindMin)
        Me.Panel1.Controls.Add(Me.cmdFindMax)
        Me.Panel1.Controls.Add(Me.txtMinVal)
        Me.Panel1.Controls.Add(Me.txtMaxVal)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.txtSampleCount)
        Me.Panel1.Controls.Add(Me.txtTimeRange)
        Me.Panel1.Controls.Add(Me.txtTriggerIndex)
        Me.Panel1.Controls.Add(Me.txtTriggerSensitivity)
        Me.Panel1.Controls.Add(Me.txtTriggerLevel)
        Me.Panel1.Controls.Add(Me.txtTriggerKind)
        Me.Panel1.Controls.Add(Me.txtTriggerMode)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(1, 26)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1041, 110)
        Me.Panel1.TabIndex = 1
        '
        'txtFileNumber
        '
        Me.txtFileNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtFileNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtFileNumber.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFileNumber.ForeColor = System.Drawing.Color.IndianRed
        Me.txtFileNumber.Location = New System.Drawing.Point(646, 44)
        Me.txtFileNumber.Margin = New System.Windows.Forms.Padding(3)
        Me.txtFileNumber.Name = "txtFileNumber"
        Me.txtFileNumber.Size = New System.Drawing.Size(100, 18)
        Me.txtFileNumber.TabIndex = 51
        Me.txtFileNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(525, 45)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(117, 18)
        Me.Label20.TabIndex = 50
        Me.Label20.Text = "File Number :"
        '
        'txtAttenuation
        '
        Me.txtAttenuation.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtAttenuation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtAttenuation.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAttenuation.ForeColor = System.Drawing.Color.IndianRed
        Me.txtAttenuation.Location = New System.Drawing.Point(403, 63)
        Me.txtAttenuation.Margin = New System.Windows.Forms.Padding(3)
        Me.txtAttenuation.Name = "txtAttenuation"
        Me.txtAttenuation.Size = New System.Drawing.Size(100, 18)
        Me.txtAttenuation.TabIndex = 49
        Me.txtAttenuation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(281, 63)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(117, 18)
        Me.Label19.TabIndex = 48
        Me.Label19.Text = "Attenuation :"
        '
        'txtFirmware
        '
        Me.txtFirmware.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtFirmware.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtFirmware.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirmware.ForeColor = System.Drawing.Color.IndianRed
        Me.txtFirmware.Location = New System.Drawing.Point(403, 82)
        Me.txtFirmware.Margin = New System.Windows.Forms.Padding(3)
        Me.txtFirmware.Name = "txtFirmware"
        Me.txtFirmware.Size = New System.Drawing.Size(100, 18)
        Me.txtFirmware.TabIndex = 47
        Me.txtFirmware.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(281, 82)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(117, 18)
        Me.Label18.TabIndex = 46
        Me.Label18.Text = "Firmware :"
        '
        'txtSampleDiv
        '
        Me.txtSampleDiv.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSampleDiv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtSampleDiv.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSampleDiv.ForeColor = System.Drawing.Color.IndianRed
        Me.txtSampleDiv.Location = New System.Drawing.Point(403, 44)
        Me.txtSampleDiv.Margin = New System.Windows.Forms.Padding(3)
        Me.txtSampleDiv.Name = "txtSampleDiv"
        Me.txtSampleDiv.Size = New System.Drawing.Size(100, 18)
        Me.txtSampleDiv.TabIndex = 45
        Me.txtSampleDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(281, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(117, 18)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "Sample/Div :"
        '
        'txtVoltDiv
        '
        Me.txtVoltDiv.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtVoltDiv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtVoltDiv.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoltDiv.ForeColor = System.Drawing.Color.IndianRed
        Me.txtVoltDiv.Location = New System.Drawing.Point(403, 6)
        Me.txtVoltDiv.Margin = New System.Windows.Forms.Padding(3)
        Me.txtVoltDiv.Name = "txtVoltDiv"
        Me.txtVoltDiv.Size = New System.Drawing.Size(100, 18)
        Me.txtVoltDiv.TabIndex = 43
        Me.txtVoltDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTimeDiv
        '
        Me.txtTimeDiv.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTimeDiv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTimeDiv.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTimeDiv.ForeColor = System.Drawing.Color.IndianRed
        Me.txtTimeDiv.Location = New System.Drawing.Point(403, 25)
        Me.txtTimeDiv.Margin = New System.Windows.Forms.Padding(3)
        Me.txtTimeDiv.Name = "txtTimeDiv"
        Me.txtTimeDiv.Size = New System.Drawing.Size(100, 18)
        Me.txtTimeDiv.TabIndex = 42
        Me.txtTimeDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(281, 25)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(117, 18)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "Time/Div :"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(281, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(117, 18)
        Me.Label15.TabIndex = 40
        Me.Label15.Text = "Volts/Div :"
        '
        'cmdTriggerFind
        '
        Me.cmdTriggerFind.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmdTriggerFind.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTriggerFind.ImageIndex = 0
        Me.cmdTriggerFind.ImageList = Me.ButtonFaces
        Me.cmdTriggerFind.Location = New System.Drawing.Point(247, 82)
        Me.cmdTriggerFind.Name = "cmdTriggerFind"
        Me.cmdTriggerFind.Size = New System.Drawing.Size(18, 18)
        Me.cmdTriggerFind.TabIndex = 39
        Me.cmdTriggerFind.UseVisualStyleBackColor = False
        '
        'ButtonFaces
        '
        Me.ButtonFaces.ImageStream = CType(resources.GetObject("ButtonFaces.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ButtonFaces.TransparentColor = System.Drawing.Color.Transparent
        Me.ButtonFaces.Images.SetKeyName(0, "ZoomTo")
        '
        'cmdFindMin
        '
        Me.cmdFindMin.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmdFindMin.Font = New System.Drawing.Font("Calibri", 8.25!)
        Me.cmdFindMin.ImageIndex = 0
        Me.cmdFindMin.ImageList = Me.ButtonFaces
        Me.cmdFindMin.Location = New System.Drawing.Point(995, 25)
        Me.cmdFindMin.Name = "cmdFindMin"
        Me.cmdFindMin.Size = New System.Drawing.Size(18, 18)
        Me.cmdFindMin.TabIndex = 38
        Me.cmdFindMin.UseVisualStyleBackColor = False
        '
        'cmdFindMax
        '
        Me.cmdFindMax.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmdFindMax.Font = New System.Drawing.Font("Calibri", 8.25!)
        Me.cmdFindMax.ImageIndex = 0
        Me.cmdFindMax.ImageList = Me.ButtonFaces
        Me.cmdFindMax.Location = New System.Drawing.Point(995, 5)
        Me.cmdFindMax.Name = "cmdFindMax"
        Me.cmdFindMax.Size = New System.Drawing.Size(18, 18)
        Me.cmdFindMax.TabIndex = 37
        Me.cmdFindMax.UseVisualStyleBackColor = False
        '
        'txtMinVal
        '
        Me.txtMinVal.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMinVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtMinVal.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinVal.ForeColor = System.Drawing.Color.IndianRed
        Me.txtMinVal.Location = New System.Drawing.Point(888, 25)
        Me.txtMinVal.Margin = New System.Windows.Forms.Padding(3)
        Me.txtMinVal.Name = "txtMinVal"
        Me.txtMinVal.Size = New System.Drawing.Size(100, 18)
        Me.txtMinVal.TabIndex = 36
        Me.txtMinVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMaxVal
        '
        Me.txtMaxVal.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMaxVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtMaxVal.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxVal.ForeColor = System.Drawing.Color.IndianRed
        Me.txtMaxVal.Location = New System.Drawing.Point(888, 5)
        Me.txtMaxVal.Margin = New System.Windows.Forms.Padding(3)
        Me.txtMaxVal.Name = "txtMaxVal"
        Me.txtMaxVal.Size = New System.Drawing.Size(100, 18)
        Me.txtMaxVal.TabIndex = 35
        Me.txtMaxVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(767, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(117, 18)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Min Value :"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(767, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(117, 18)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "Max Value :"
        '
        'txtSampleCount
        '
        Me.txtSampleCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSampleCount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtSampleCount.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSampleCount.ForeColor = System.Drawing.Color.IndianRed
        Me.txtSampleCount.Location = New System.Drawing.Point(646, 5)
        Me.txtSampleCount.Margin = New System.Windows.Forms.Padding(3)
        Me.txtSampleCount.Name = "txtSampleCount"
        Me.txtSampleCount.Size = New System.Drawing.Size(100, 18)
        Me.txtSampleCount.TabIndex = 32
        Me.txtSampleCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTimeRange
        '
        Me.txtTimeRange.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTimeRange.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTimeRange.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTimeRange.ForeColor = System.Drawing.Color.IndianRed
        Me.txtTimeRange.Location = New System.Drawing.Point(646, 24)
        Me.txtTimeRange.Margin = New System.Windows.Forms.Padding(3)
        Me.txtTimeRange.Name = "txtTimeRange"
        Me.txtTimeRange.Size = New System.Drawing.Size(100, 18)
        Me.txtTimeRange.TabIndex = 31
        Me.txtTimeRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTriggerIndex
        '
        Me.txtTriggerIndex.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTriggerIndex.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTriggerIndex.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTriggerIndex.ForeColor = System.Drawing.Color.IndianRed
        Me.txtTriggerIndex.Location = New System.Drawing.Point(142, 82)
        Me.txtTriggerIndex.Margin = New System.Windows.Forms.Padding(3)
        Me.txtTriggerIndex.Name = "txtTriggerIndex"
        Me.txtTriggerIndex.Size = New System.Drawing.Size(100, 18)
        Me.txtTriggerIndex.TabIndex = 30
        Me.txtTriggerIndex.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTriggerSensitivity
        '
        Me.txtTriggerSensitivity.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTriggerSensitivity.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTriggerSensitivity.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTriggerSensitivity.ForeColor = System.Drawing.Color.IndianRed
        Me.txtTriggerSensitivity.Location = New System.Drawing.Point(142, 63)
        Me.txtTriggerSensitivity.Margin = New System.Windows.Forms.Padding(3)
        Me.txtTriggerSensitivity.Name = "txtTriggerSensitivity"
        Me.txtTriggerSensitivity.Size = New System.Drawing.Size(100, 18)
        Me.txtTriggerSensitivity.TabIndex = 26
        Me.txtTriggerSensitivity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTriggerLevel
        '
        Me.txtTriggerLevel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTriggerLevel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTriggerLevel.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTriggerLevel.ForeColor = System.Drawing.Color.IndianRed
        Me.txtTriggerLevel.Location = New System.Drawing.Point(142, 44)
        Me.txtTriggerLevel.Margin = New System.Windows.Forms.Padding(3)
        Me.txtTriggerLevel.Name = "txtTriggerLevel"
        Me.txtTriggerLevel.Size = New System.Drawing.Size(100, 18)
        Me.txtTriggerLevel.TabIndex = 24
        Me.txtTriggerLevel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTriggerKind
        '
        Me.txtTriggerKind.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTriggerKind.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTriggerKind.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTriggerKind.ForeColor = System.Drawing.Color.IndianRed
        Me.txtTriggerKind.Location = New System.Drawing.Point(142, 25)
        Me.txtTriggerKind.Margin = New System.Windows.Forms.Padding(3)
        Me.txtTriggerKind.Name = "txtTriggerKind"
        Me.txtTriggerKind.Size = New System.Drawing.Size(100, 18)
        Me.txtTriggerKind.TabIndex = 23
        Me.txtTriggerKind.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTriggerMode
        '
        Me.txtTriggerMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTriggerMode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTriggerMode.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTriggerMode.ForeColor = System.Drawing.Color.IndianRed
        Me.txtTriggerMode.Location = New System.Drawing.Point(142, 6)
        Me.txtTriggerMode.Margin = New System.Windows.Forms.Padding(3)
        Me.txtTriggerMode.Name = "txtTriggerMode"
        Me.txtTriggerMode.Size = New System.Drawing.Size(100, 18)
        Me.txtTriggerMode.TabIndex = 22
        Me.txtTriggerMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(525, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(117, 18)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Time Range :"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(21, 82)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(117, 18)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Trigger Index :"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(525, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 18)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Sample Count :"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(21, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Trigger Sensitivity :"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(21, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Trigger Level :"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(21, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Trigger Kind :"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Trigger Mode :"
        '
        'StartPoint
        '
        Me.StartPoint.AutoSize = False
        Me.StartPoint.Location = New System.Drawing.Point(184, 507)
        Me.StartPoint.Name = "StartPoint"
        Me.StartPoint.Size = New System.Drawing.Size(825, 23)
        Me.StartPoint.TabIndex = 4
        Me.StartPoint.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'HScale
        '
        Me.HScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HScale.Location = New System.Drawing.Point(195, 484)
        Me.HScale.Name = "HScale"
        Me.HScale.Size = New System.Drawing.Size(799, 20)
        Me.HScale.TabIndex = 5
        Me.HScale.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Offset
        '
        Me.Offset.AutoSize = False
        Me.Offset.Location = New System.Drawing.Point(166, 72)
        Me.Offset.Maximum = 400
        Me.Offset.Name = "Offset"
        Me.Offset.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Offset.Size = New System.Drawing.Size(25, 422)
        Me.Offset.TabIndex = 13
        Me.Offset.TickStyle = System.Windows.Forms.TickStyle.None
        Me.Offset.Value = 200
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.Controls.Add(Me.txtYScaleKnobValue)
        Me.Panel2.Controls.Add(Me.txtXScaleKnobValue)
        Me.Panel2.Controls.Add(Me.yScaleKnob)
        Me.Panel2.Controls.Add(Me.xScaleKnob)
        Me.Panel2.Controls.Add(Me.txtTimeIndex)
        Me.Panel2.Controls.Add(Me.xScale)
        Me.Panel2.Controls.Add(Me.lblIndex)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.txtOffset)
        Me.Panel2.Controls.Add(Me.yScale)
        Me.Panel2.Controls.Add(Me.lblOffset)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Location = New System.Drawing.Point(10, 87)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(125, 459)
        Me.Panel2.TabIndex = 15
        '
        'txtYScaleKnobValue
        '
        Me.txtYScaleKnobValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtYScaleKnobValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtYScaleKnobValue.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYScaleKnobValue.ForeColor = System.Drawing.Color.IndianRed
        Me.txtYScaleKnobValue.Location = New System.Drawing.Point(11, 325)
        Me.txtYScaleKnobValue.Margin = New System.Windows.Forms.Padding(3)
        Me.txtYScaleKnobValue.Name = "txtYScaleKnobValue"
        Me.txtYScaleKnobValue.Size = New System.Drawing.Size(100, 20)
        Me.txtYScaleKnobValue.TabIndex = 33
        Me.txtYScaleKnobValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtXScaleKnobValue
        '
        Me.txtXScaleKnobValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtXScaleKnobValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtXScaleKnobValue.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtXScaleKnobValue.ForeColor = System.Drawing.Color.IndianRed
        Me.txtXScaleKnobValue.Location = New System.Drawing.Point(12, 152)
        Me.txtXScaleKnobValue.Margin = New System.Windows.Forms.Padding(3)
        Me.txtXScaleKnobValue.Name = "txtXScaleKnobValue"
        Me.txtXScaleKnobValue.Size = New System.Drawing.Size(100, 20)
        Me.txtXScaleKnobValue.TabIndex = 32
        Me.txtXScaleKnobValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'yScaleKnob
        '
        Me.yScaleKnob.BackColor = System.Drawing.Color.Transparent
        Me.yScaleKnob.cur_ang = 30
        Me.yScaleKnob.haslimits = True
        Me.yScaleKnob.Location = New System.Drawing.Point(12, 223)
        Me.yScaleKnob.max_ang = 300
        Me.yScaleKnob.min_ang = 30
        Me.yScaleKnob.Name = "yScaleKnob"
        Me.yScaleKnob.Size = New System.Drawing.Size(99, 99)
        Me.yScaleKnob.TabIndex = 31
        Me.yScaleKnob.value = 1
        '
        'xScaleKnob
        '
        Me.xScaleKnob.BackColor = System.Drawing.Color.Transparent
        Me.xScaleKnob.cur_ang = 30
        Me.xScaleKnob.haslimits = True
        Me.xScaleKnob.Location = New System.Drawing.Point(12, 51)
        Me.xScaleKnob.max_ang = 300
        Me.xScaleKnob.min_ang = 30
        Me.xScaleKnob.Name = "xScaleKnob"
        Me.xScaleKnob.Size = New System.Drawing.Size(101, 99)
        Me.xScaleKnob.TabIndex = 30
        Me.xScaleKnob.value = 1
        '
        'txtTimeIndex
        '
        Me.txtTimeIndex.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTimeIndex.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTimeIndex.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTimeIndex.ForeColor = System.Drawing.Color.IndianRed
        Me.txtTimeIndex.Location = New System.Drawing.Point(12, 422)
        Me.txtTimeIndex.Margin = New System.Windows.Forms.Padding(3)
        Me.txtTimeIndex.Name = "txtTimeIndex"
        Me.txtTimeIndex.Size = New System.Drawing.Size(100, 20)
        Me.txtTimeIndex.TabIndex = 29
        Me.txtTimeIndex.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'xScale
        '
        Me.xScale.FormattingEnabled = True
        Me.xScale.Items.AddRange(New Object() {"1 - 10 uS", "10 - 100 uS", "100 - 1000 uS", "1 - 10 mS", "10 - 100 mS", "100 - 1000 mS"})
        Me.xScale.Location = New System.Drawing.Point(4, 28)
        Me.xScale.Name = "xScale"
        Me.xScale.Size = New System.Drawing.Size(118, 21)
        Me.xScale.TabIndex = 13
        '
        'lblIndex
        '
        Me.lblIndex.AutoSize = True
        Me.lblIndex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndex.Location = New System.Drawing.Point(24, 402)
        Me.lblIndex.Name = "lblIndex"
        Me.lblIndex.Size = New System.Drawing.Size(77, 13)
        Me.lblIndex.TabIndex = 28
        Me.lblIndex.Text = "Time Index :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(32, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "X Scale :"
        '
        'txtOffset
        '
        Me.txtOffset.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOffset.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtOffset.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOffset.ForeColor = System.Drawing.Color.IndianRed
        Me.txtOffset.Location = New System.Drawing.Point(12, 374)
        Me.txtOffset.Margin = New System.Windows.Forms.Padding(3)
        Me.txtOffset.Name = "txtOffset"
        Me.txtOffset.Size = New System.Drawing.Size(100, 20)
        Me.txtOffset.TabIndex = 27
        Me.txtOffset.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'yScale
        '
        Me.yScale.FormattingEnabled = True
        Me.yScale.Items.AddRange(New Object() {"1-10 mV", "10-100 mV", "100-1000 mV", "1-10 V", "10-100 V", "100-1000 V"})
        Me.yScale.Location = New System.Drawing.Point(5, 200)
        Me.yScale.Name = "yScale"
        Me.yScale.Size = New System.Drawing.Size(117, 21)
        Me.yScale.TabIndex = 15
        '
        'lblOffset
        '
        Me.lblOffset.AutoSize = True
        Me.lblOffset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOffset.Location = New System.Drawing.Point(14, 354)
        Me.lblOffset.Name = "lblOffset"
        Me.lblOffset.Size = New System.Drawing.Size(96, 13)
        Me.lblOffset.TabIndex = 26
        Me.lblOffset.Text = "Voltage Offset :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(32, 183)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 13)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Y Scale :"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(2, 139)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(0, 0)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1040, 582)
        Me.TabControl1.TabIndex = 19
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.TraceCursorEnd)
        Me.TabPage1.Controls.Add(Me.TraceCursorStart)
        Me.TabPage1.Controls.Add(Me.StartPoint)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Screen)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.Offset)
        Me.TabPage1.Controls.Add(Me.VerticalLabel3)
        Me.TabPage1.Controls.Add(Me.HScale)
        Me.TabPage1.Controls.Add(Me.vScale)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1032, 556)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Waveform View"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(195, 526)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(799, 20)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Sample Offset"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Screen
        '
        Me.Screen.BackColor = System.Drawing.Color.Black
        Me.Screen.Location = New System.Drawing.Point(194, 82)
        Me.Screen.Name = "Screen"
        Me.Screen.Size = New System.Drawing.Size(800, 400)
        Me.Screen.TabIndex = 19
        '
        'VerticalLabel3
        '
        Me.VerticalLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.VerticalLabel3.Location = New System.Drawing.Point(147, 228)
        Me.VerticalLabel3.Name = "VerticalLabel3"
        Me.VerticalLabel3.Size = New System.Drawing.Size(18, 110)
        Me.VerticalLabel3.TabIndex = 18
        Me.VerticalLabel3.Text = "Voltage Offset"
        '
        'vScale
        '
        Me.vScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.vScale.Location = New System.Drawing.Point(997, 82)
        Me.vScale.Name = "vScale"
        Me.vScale.Size = New System.Drawing.Size(24, 403)
        Me.vScale.TabIndex = 17
        Me.vScale.Text = Nothing
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.FFTDisplayMagnitude)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.FFTDisplayDecibel)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1032, 556)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Waveform Analysis"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(355, 282)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(324, 25)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Frequency Spectrum  Magnitude"
        '
        'FFTDisplayMagnitude
        '
        Me.FFTDisplayMagnitude.BackColor = System.Drawing.Color.Black
        Me.FFTDisplayMagnitude.Location = New System.Drawing.Point(8, 314)
        Me.FFTDisplayMagnitude.Name = "FFTDisplayMagnitude"
        Me.FFTDisplayMagnitude.Size = New System.Drawing.Size(1020, 221)
        Me.FFTDisplayMagnitude.TabIndex = 2
        Me.FFTDisplayMagnitude.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(370, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(295, 25)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Frequency Spectrum  Decibel"
        '
        'FFTDisplayDecibel
        '
        Me.FFTDisplayDecibel.BackColor = System.Drawing.Color.Black
        Me.FFTDisplayDecibel.Location = New System.Drawing.Point(6, 46)
        Me.FFTDisplayDecibel.Name = "FFTDisplayDecibel"
        Me.FFTDisplayDecibel.Size = New System.Drawing.Size(1022, 221)
        Me.FFTDisplayDecibel.TabIndex = 0
        Me.FFTDisplayDecibel.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label30)
        Me.TabPage4.Controls.Add(Me.LogicLevel)
        Me.TabPage4.Controls.Add(Me.Label29)
        Me.TabPage4.Controls.Add(Me.Panel3)
        Me.TabPage4.Controls.Add(Me.Label28)
        Me.TabPage4.Controls.Add(Me.Label27)
        Me.TabPage4.Controls.Add(Me.Label26)
        Me.TabPage4.Controls.Add(Me.Label25)
        Me.TabPage4.Controls.Add(Me.LAInputFrom1)
        Me.TabPage4.Controls.Add(Me.LAInputFrom2)
        Me.TabPage4.Controls.Add(Me.LASigType2)
        Me.TabPage4.Controls.Add(Me.LASigType1)
        Me.TabPage4.Controls.Add(Me.Label24)
        Me.TabPage4.Controls.Add(Me.LAZoom)
        Me.TabPage4.Controls.Add(Me.Label23)
        Me.TabPage4.Controls.Add(Me.LAStartPoint)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.xEnd)
        Me.TabPage4.Controls.Add(Me.xStart)
        Me.TabPage4.Controls.Add(Me.LAScreen)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1032, 556)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Logic Analyser"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(161, 191)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(39, 18)
        Me.Label30.TabIndex = 41
        Me.Label30.Text = "Volts"
        '
        'LogicLevel
        '
        Me.LogicLevel.DecimalPlaces = 1
        Me.LogicLevel.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.LogicLevel.Location = New System.Drawing.Point(115, 187)
        Me.LogicLevel.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.LogicLevel.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.LogicLevel.Name = "LogicLevel"
        Me.LogicLevel.Size = New System.Drawing.Size(40, 20)
        Me.LogicLevel.TabIndex = 40
        Me.LogicLevel.Value = New Decimal(New Integer() {31, 0, 0, 65536})
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(17, 189)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(92, 18)
        Me.Label29.TabIndex = 39
        Me.Label29.Text = "Logic 1 level :"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Teal
        Me.Panel3.Controls.Add(Me.cmdDecode)
        Me.Panel3.Controls.Add(Me.bv)
        Me.Panel3.ForeColor = System.Drawing.Color.Black
        Me.Panel3.Location = New System.Drawing.Point(217, 336)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(800, 214)
        Me.Panel3.TabIndex = 38
        '
        'cmdDecode
        '
        Me.cmdDecode.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmdDecode.Location = New System.Drawing.Point(35, 18)
        Me.cmdDecode.Name = "cmdDecode"
        Me.cmdDecode.Size = New System.Drawing.Size(86, 54)
        Me.cmdDecode.TabIndex = 38
        Me.cmdDecode.Text = "Decode"
        Me.cmdDecode.UseVisualStyleBackColor = False
        '
        'bv
        '
        Me.bv.BackColor = System.Drawing.Color.DarkCyan
        Me.bv.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.bv.ColumnCount = 1
        Me.bv.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.bv.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.bv.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.bv.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.bv.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.bv.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.bv.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.bv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bv.ForeColor = System.Drawing.Color.Black
        Me.bv.Location = New System.Drawing.Point(157, 18)
        Me.bv.Name = "bv"
        Me.bv.RowCount = 1
        Me.bv.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.bv.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.bv.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.bv.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.bv.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.bv.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.bv.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.bv.Size = New System.Drawing.Size(633, 178)
        Me.bv.TabIndex = 37
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(17, 268)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(92, 18)
        Me.Label28.TabIndex = 36
        Me.Label28.Text = "Signal Type :"
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(17, 241)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(92, 18)
        Me.Label27.TabIndex = 35
        Me.Label27.Text = "Input From :"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(17, 149)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(92, 18)
        Me.Label26.TabIndex = 34
        Me.Label26.Text = "Signal Type :"
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(17, 122)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(92, 18)
        Me.Label25.TabIndex = 33
        Me.Label25.Text = "Input From :"
        '
        'LAInputFrom1
        '
        Me.LAInputFrom1.FormattingEnabled = True
        Me.LAInputFrom1.Items.AddRange(New Object() {"Input 1", "Input 2", "Input 3", "Input 4"})
        Me.LAInputFrom1.Location = New System.Drawing.Point(115, 119)
        Me.LAInputFrom1.Name = "LAInputFrom1"
        Me.LAInputFrom1.Size = New System.Drawing.Size(96, 21)
        Me.LAInputFrom1.TabIndex = 32
        '
        'LAInputFrom2
        '
        Me.LAInputFrom2.FormattingEnabled = True
        Me.LAInputFrom2.Items.AddRange(New Object() {"Input 1", "Input 2", "Input 3", "Input 4"})
        Me.LAInputFrom2.Location = New System.Drawing.Point(115, 238)
        Me.LAInputFrom2.Name = "LAInputFrom2"
        Me.LAInputFrom2.Size = New System.Drawing.Size(96, 21)
        Me.LAInputFrom2.TabIndex = 31
        '
        'LASigType2
        '
        Me.LASigType2.FormattingEnabled = True
        Me.LASigType2.Items.AddRange(New Object() {"UART", "I2C CK", "I2C DATA"})
        Me.LASigType2.Location = New System.Drawing.Point(115, 265)
        Me.LASigType2.Name = "LASigType2"
        Me.LASigType2.Size = New System.Drawing.Size(96, 21)
        Me.LASigType2.TabIndex = 30
        '
        'LASigType1
        '
        Me.LASigType1.FormattingEnabled = True
        Me.LASigType1.Items.AddRange(New Object() {"UART", "I2C CK", "I2C DATA"})
        Me.LASigType1.Location = New System.Drawing.Point(115, 146)
        Me.LASigType1.Name = "LASigType1"
        Me.LASigType1.Size = New System.Drawing.Size(96, 21)
        Me.LASigType1.TabIndex = 29
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(17, 25)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(117, 17)
        Me.Label24.TabIndex = 28
        Me.Label24.Text = "Zoom :"
        '
        'LAZoom
        '
        Me.LAZoom.AutoSize = False
        Me.LAZoom.Location = New System.Drawing.Point(205, 19)
        Me.LAZoom.Maximum = 800
        Me.LAZoom.Minimum = 1
        Me.LAZoom.Name = "LAZoom"
        Me.LAZoom.Size = New System.Drawing.Size(824, 23)
        Me.LAZoom.TabIndex = 27
        Me.LAZoom.TickStyle = System.Windows.Forms.TickStyle.None
        Me.LAZoom.Value = 1
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(16, 313)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(117, 17)
        Me.Label23.TabIndex = 26
        Me.Label23.Text = "Offset :"
        '
        'LAStartPoint
        '
        Me.LAStartPoint.AutoSize = False
        Me.LAStartPoint.Location = New System.Drawing.Point(201, 307)
        Me.LAStartPoint.Maximum = 800
        Me.LAStartPoint.Name = "LAStartPoint"
        Me.LAStartPoint.Size = New System.Drawing.Size(825, 23)
        Me.LAStartPoint.TabIndex = 25
        Me.LAStartPoint.TickStyle = System.Windows.Forms.TickStyle.None
        Me.LAStartPoint.Value = 1
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(17, 83)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(117, 17)
        Me.Label22.TabIndex = 24
        Me.Label22.Text = "Cursor End:"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(17, 54)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(117, 17)
        Me.Label21.TabIndex = 23
        Me.Label21.Text = "Cursor Start :"
        '
        'xEnd
        '
        Me.xEnd.AutoSize = False
        Me.xEnd.Location = New System.Drawing.Point(205, 77)
        Me.xEnd.Maximum = 800
        Me.xEnd.Minimum = 1
        Me.xEnd.Name = "xEnd"
        Me.xEnd.Size = New System.Drawing.Size(824, 23)
        Me.xEnd.TabIndex = 22
        Me.xEnd.TickStyle = System.Windows.Forms.TickStyle.None
        Me.xEnd.Value = 800
        '
        'xStart
        '
        Me.xStart.AutoSize = False
        Me.xStart.Location = New System.Drawing.Point(205, 48)
        Me.xStart.Maximum = 800
        Me.xStart.Name = "xStart"
        Me.xStart.Size = New System.Drawing.Size(824, 23)
        Me.xStart.TabIndex = 20
        Me.xStart.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'LAScreen
        '
        Me.LAScreen.BackColor = System.Drawing.Color.Black
        Me.LAScreen.Location = New System.Drawing.Point(217, 105)
        Me.LAScreen.Name = "LAScreen"
        Me.LAScreen.Size = New System.Drawing.Size(800, 200)
        Me.LAScreen.TabIndex = 21
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.TraceConfig4)
        Me.TabPage3.Controls.Add(Me.TraceConfig3)
        Me.TabPage3.Controls.Add(Me.TraceConfig2)
        Me.TabPage3.Controls.Add(Me.TraceConfig1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1032, 556)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Configuration"
        '
        'TraceConfig4
        '
        Me.TraceConfig4.AnalysisColour = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TraceConfig4.DrawTrace = True
        Me.TraceConfig4.InputType = DSONanoXMLExportFileReader.TraceConfig.SignalSource.Oscilloscope
        Me.TraceConfig4.LAColour = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TraceConfig4.Location = New System.Drawing.Point(20, 425)
        Me.TraceConfig4.Name = "TraceConfig4"
        Me.TraceConfig4.ScopeColour = System.Drawing.Color.Lime
        Me.TraceConfig4.Size = New System.Drawing.Size(455, 103)
        Me.TraceConfig4.TabIndex = 3
        Me.TraceConfig4.TraceName = "Input 4 :"
        '
        'TraceConfig3
        '
        Me.TraceConfig3.AnalysisColour = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TraceConfig3.DrawTrace = True
        Me.TraceConfig3.InputType = DSONanoXMLExportFileReader.TraceConfig.SignalSource.Oscilloscope
        Me.TraceConfig3.LAColour = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TraceConfig3.Location = New System.Drawing.Point(20, 295)
        Me.TraceConfig3.Name = "TraceConfig3"
        Me.TraceConfig3.ScopeColour = System.Drawing.Color.Lime
        Me.TraceConfig3.Size = New System.Drawing.Size(455, 103)
        Me.TraceConfig3.TabIndex = 2
        Me.TraceConfig3.TraceName = "Input 3 :"
        '
        'TraceConfig2
        '
        Me.TraceConfig2.AnalysisColour = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TraceConfig2.DrawTrace = True
        Me.TraceConfig2.InputType = DSONanoXMLExportFileReader.TraceConfig.SignalSource.Oscilloscope
        Me.TraceConfig2.LAColour = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TraceConfig2.Location = New System.Drawing.Point(20, 165)
        Me.TraceConfig2.Name = "TraceConfig2"
        Me.TraceConfig2.ScopeColour = System.Drawing.Color.Lime
        Me.TraceConfig2.Size = New System.Drawing.Size(455, 103)
        Me.TraceConfig2.TabIndex = 1
        Me.TraceConfig2.TraceName = "Input 2 :"
        '
        'TraceConfig1
        '
        Me.TraceConfig1.AnalysisColour = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TraceConfig1.DrawTrace = True
        Me.TraceConfig1.InputType = DSONanoXMLExportFileReader.TraceConfig.SignalSource.Oscilloscope
        Me.TraceConfig1.LAColour = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TraceConfig1.Location = New System.Drawing.Point(20, 35)
        Me.TraceConfig1.Name = "TraceConfig1"
        Me.TraceConfig1.ScopeColour = System.Drawing.Color.Lime
        Me.TraceConfig1.Size = New System.Drawing.Size(455, 103)
        Me.TraceConfig1.TabIndex = 0
        Me.TraceConfig1.TraceName = "Input 1 :"
        '
        'sfdConfig
        '
        Me.sfdConfig.DefaultExt = "XML"
        Me.sfdConfig.Title = "Save Configuration File"
        '
        'ofdConfig
        '
        Me.ofdConfig.DefaultExt = "XML"
        Me.ofdConfig.FilterIndex = 0
        Me.ofdConfig.Title = "Load Configuration File"
        '
        'sfdExport
        '
        Me.sfdExport.Title = "Export Data"
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(39, 57)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(117, 17)
        Me.Label31.TabIndex = 28
        Me.Label31.Text = "Cursor End:"
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(39, 28)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(117, 17)
        Me.Label32.TabIndex = 27
        Me.Label32.Text = "Cursor Start :"
        '
        'TraceCursorEnd
        '
        Me.TraceCursorEnd.AutoSize = False
        Me.TraceCursorEnd.Location = New System.Drawing.Point(184, 55)
        Me.TraceCursorEnd.Maximum = 800
        Me.TraceCursorEnd.Minimum = 1
        Me.TraceCursorEnd.Name = "TraceCursorEnd"
        Me.TraceCursorEnd.Size = New System.Drawing.Size(824, 23)
        Me.TraceCursorEnd.TabIndex = 26
        Me.TraceCursorEnd.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TraceCursorEnd.Value = 800
        '
        'TraceCursorStart
        '
        Me.TraceCursorStart.AutoSize = False
        Me.TraceCursorStart.Location = New System.Drawing.Point(184, 26)
        Me.TraceCursorStart.Maximum = 800
        Me.TraceCursorStart.Name = "TraceCursorStart"
        Me.TraceCursorStart.Size = New System.Drawing.Size(824, 23)
        Me.TraceCursorStart.TabIndex = 25
        Me.TraceCursorStart.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CursorLocationInfoToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'CursorLocationInfoToolStripMenuItem
        '
        Me.CursorLocationInfoToolStripMenuItem.Name = "CursorLocationInfoToolStripMenuItem"
        Me.CursorLocationInfoToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CursorLocationInfoToolStripMenuItem.Text = "Cursor location Info"
        '
        'DSOXMLReader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.HotTrack
        Me.ClientSize = New System.Drawing.Size(1044, 723)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MainMenu)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MainMenu
        Me.MaximizeBox = False
        Me.Name = "DSOXMLReader"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "DSO XML Data Reader"
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.StartPoint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Offset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.FFTDisplayMagnitude, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FFTDisplayDecibel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.LogicLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.LAZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LAStartPoint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.TraceCursorEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TraceCursorStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ofdData As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSampleCount As System.Windows.Forms.Label
    Friend WithEvents txtTimeRange As System.Windows.Forms.Label
    Friend WithEvents txtTriggerIndex As System.Windows.Forms.Label
    Friend WithEvents txtTriggerSensitivity As System.Windows.Forms.Label
    Friend WithEvents txtTriggerLevel As System.Windows.Forms.Label
    Friend WithEvents txtTriggerKind As System.Windows.Forms.Label
    Friend WithEvents txtTriggerMode As System.Windows.Forms.Label
    Friend WithEvents StartPoint As System.Windows.Forms.TrackBar
    Friend WithEvents HScale As System.Windows.Forms.Label
    Friend WithEvents Offset As System.Windows.Forms.TrackBar
    Friend WithEvents txtMinVal As System.Windows.Forms.Label
    Friend WithEvents txtMaxVal As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents xScale As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents yScale As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtTimeIndex As System.Windows.Forms.Label
    Friend WithEvents lblIndex As System.Windows.Forms.Label
    Friend WithEvents txtOffset As System.Windows.Forms.Label
    Friend WithEvents lblOffset As System.Windows.Forms.Label
    Friend WithEvents vScale As VerticalLabel
    Friend WithEvents VerticalLabel3 As VerticalLabel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents FFTDisplayDecibel As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents FFTDisplayMagnitude As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents cmdFindMin As System.Windows.Forms.Button
    Friend WithEvents cmdFindMax As System.Windows.Forms.Button
    Friend WithEvents cmdTriggerFind As System.Windows.Forms.Button
    Friend WithEvents yScaleKnob As RotaryKnob
    Friend WithEvents xScaleKnob As RotaryKnob
    Friend WithEvents txtYScaleKnobValue As System.Windows.Forms.Label
    Friend WithEvents txtXScaleKnobValue As System.Windows.Forms.Label
    Friend WithEvents ConfigurationFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenConfigurationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtVoltDiv As System.Windows.Forms.Label
    Friend WithEvents txtTimeDiv As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtFirmware As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtSampleDiv As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAttenuation As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtFileNumber As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents sfdConfig As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ofdConfig As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ButtonFaces As System.Windows.Forms.ImageList
    Friend WithEvents SaveImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Screen As System.Windows.Forms.Panel
    Friend WithEvents ExportDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sfdExport As System.Windows.Forms.SaveFileDialog
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TraceConfig4 As TraceConfig
    Friend WithEvents TraceConfig3 As TraceConfig
    Friend WithEvents TraceConfig2 As TraceConfig
    Friend WithEvents TraceConfig1 As TraceConfig
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents LAZoom As System.Windows.Forms.TrackBar
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents LAStartPoint As System.Windows.Forms.TrackBar
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents xEnd As System.Windows.Forms.TrackBar
    Friend WithEvents xStart As System.Windows.Forms.TrackBar
    Friend WithEvents LAScreen As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents LAInputFrom1 As System.Windows.Forms.ComboBox
    Friend WithEvents LAInputFrom2 As System.Windows.Forms.ComboBox
    Friend WithEvents LASigType2 As System.Windows.Forms.ComboBox
    Friend WithEvents LASigType1 As System.Windows.Forms.ComboBox
    Friend WithEvents bv As System.ComponentModel.Design.ByteViewer
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cmdDecode As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents LogicLevel As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TraceCursorEnd As System.Windows.Forms.TrackBar
    Friend WithEvents TraceCursorStart As System.Windows.Forms.TrackBar
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CursorLocationInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
