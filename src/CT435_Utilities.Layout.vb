Partial Public Class CT435_Utilities

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CT435_Utilities))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveConfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UploadConfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FactoryResetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DisableToolTipsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CT435ManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.pnlStatus = New System.Windows.Forms.Panel
        Me.numErrors = New System.Windows.Forms.NumericUpDown
        Me.txtErrors = New System.Windows.Forms.Label
        Me.txtDataLogging_StatusPage = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtTemperature2 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtTemperature1 = New System.Windows.Forms.Label
        Me.txtOutput2 = New System.Windows.Forms.Label
        Me.txtOutput1 = New System.Windows.Forms.Label
        Me.pnlGeneralSettings = New System.Windows.Forms.Panel
        Me.txtAddressAttempt = New System.Windows.Forms.TextBox
        Me.btnScanAddress = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.numModbusAddress = New System.Windows.Forms.NumericUpDown
        Me.txtInput1 = New System.Windows.Forms.TextBox
        Me.txtInput2 = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.txtDeviceName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.numOffset2 = New System.Windows.Forms.NumericUpDown
        Me.numOffset1 = New System.Windows.Forms.NumericUpDown
        Me.Label16 = New System.Windows.Forms.Label
        Me.cboTempScale = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.pnlPIDSettings = New System.Windows.Forms.Panel
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPIDOutput1 = New System.Windows.Forms.TabPage
        Me.TuLabel1 = New System.Windows.Forms.Label
        Me.kuLabel1 = New System.Windows.Forms.Label
        Me.numTuOutput1 = New System.Windows.Forms.NumericUpDown
        Me.numKuOutput1 = New System.Windows.Forms.NumericUpDown
        Me.Label25 = New System.Windows.Forms.Label
        Me.cboAutotuneTypeOutput1 = New System.Windows.Forms.ComboBox
        Me.numSampleTimeOutput1 = New System.Windows.Forms.NumericUpDown
        Me.numKdOutput1 = New System.Windows.Forms.NumericUpDown
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.numKiOutput1 = New System.Windows.Forms.NumericUpDown
        Me.Label47 = New System.Windows.Forms.Label
        Me.numKpOutput1 = New System.Windows.Forms.NumericUpDown
        Me.TabPIDOutput2 = New System.Windows.Forms.TabPage
        Me.TuLabel2 = New System.Windows.Forms.Label
        Me.kuLabel2 = New System.Windows.Forms.Label
        Me.numTuOutput2 = New System.Windows.Forms.NumericUpDown
        Me.numKuOutput2 = New System.Windows.Forms.NumericUpDown
        Me.Label35 = New System.Windows.Forms.Label
        Me.cboAutotuneTypeOutput2 = New System.Windows.Forms.ComboBox
        Me.numSampleTimeOutput2 = New System.Windows.Forms.NumericUpDown
        Me.numKdOutput2 = New System.Windows.Forms.NumericUpDown
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtKiLogic = New System.Windows.Forms.Label
        Me.numKiOutput2 = New System.Windows.Forms.NumericUpDown
        Me.Label49 = New System.Windows.Forms.Label
        Me.numKpOutput2 = New System.Windows.Forms.NumericUpDown
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.pnlOutputSettings = New System.Windows.Forms.Panel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabOutput1 = New System.Windows.Forms.TabPage
        Me.Label19 = New System.Windows.Forms.Label
        Me.numMaxDutyCycleOutput1 = New System.Windows.Forms.NumericUpDown
        Me.Label20 = New System.Windows.Forms.Label
        Me.numMinDutyCycleOutput1 = New System.Windows.Forms.NumericUpDown
        Me.Label21 = New System.Windows.Forms.Label
        Me.cboOverUnderOutput1 = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.numHysteresisOutput1 = New System.Windows.Forms.NumericUpDown
        Me.Label23 = New System.Windows.Forms.Label
        Me.numSetpointOutput1 = New System.Windows.Forms.NumericUpDown
        Me.Label24 = New System.Windows.Forms.Label
        Me.cboReverseActingOutput1 = New System.Windows.Forms.ComboBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.cboFunctionOutput1 = New System.Windows.Forms.ComboBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.cboSourceOutput1 = New System.Windows.Forms.ComboBox
        Me.tabOutput2 = New System.Windows.Forms.TabPage
        Me.Label27 = New System.Windows.Forms.Label
        Me.numMaxDutyCycleOutput2 = New System.Windows.Forms.NumericUpDown
        Me.Label28 = New System.Windows.Forms.Label
        Me.numMinDutyCycleOutput2 = New System.Windows.Forms.NumericUpDown
        Me.Label29 = New System.Windows.Forms.Label
        Me.cboOverUnderOutput2 = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.numHysteresisOutput2 = New System.Windows.Forms.NumericUpDown
        Me.Label31 = New System.Windows.Forms.Label
        Me.numSetpointOutput2 = New System.Windows.Forms.NumericUpDown
        Me.Label32 = New System.Windows.Forms.Label
        Me.cboReverseActingOutput2 = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.cboFunctionOutput2 = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.cboSourceOutput2 = New System.Windows.Forms.ComboBox
        Me.pnlDataLogging = New System.Windows.Forms.Panel
        Me.TabControl4 = New System.Windows.Forms.TabControl
        Me.tabExternal = New System.Windows.Forms.TabPage
        Me.Label55 = New System.Windows.Forms.Label
        Me.pnlDataLoggingSettings = New System.Windows.Forms.Panel
        Me.btnGraph = New System.Windows.Forms.Button
        Me.txtGeneratedFilePath = New System.Windows.Forms.Label
        Me.txtDataSources = New System.Windows.Forms.Label
        Me.pnlDataSources = New System.Windows.Forms.Panel
        Me.chkDataInput1 = New System.Windows.Forms.CheckBox
        Me.chkDataInput2 = New System.Windows.Forms.CheckBox
        Me.chkDataOutput2 = New System.Windows.Forms.CheckBox
        Me.chkDataOutput1 = New System.Windows.Forms.CheckBox
        Me.numDataStopSamples = New System.Windows.Forms.NumericUpDown
        Me.numDataStopMinutes = New System.Windows.Forms.NumericUpDown
        Me.txtDataFilePath = New System.Windows.Forms.TextBox
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.rdoDataContinuous = New System.Windows.Forms.RadioButton
        Me.numDataNewFileSamples = New System.Windows.Forms.NumericUpDown
        Me.numDataSampleRate = New System.Windows.Forms.NumericUpDown
        Me.txtDataSampleRate = New System.Windows.Forms.Label
        Me.rdoDataStopMinutes = New System.Windows.Forms.RadioButton
        Me.rdoDataStopSamples = New System.Windows.Forms.RadioButton
        Me.chkDataNewFile = New System.Windows.Forms.CheckBox
        Me.txtDataCollectionStatus = New System.Windows.Forms.Label
        Me.btnDataLogStartStop = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.pnlCalibration = New System.Windows.Forms.Panel
        Me.btnBeginCalibration = New System.Windows.Forms.Button
        Me.numCal1000_4 = New System.Windows.Forms.NumericUpDown
        Me.numCal1000_3 = New System.Windows.Forms.NumericUpDown
        Me.numCal1000_2 = New System.Windows.Forms.NumericUpDown
        Me.Label36 = New System.Windows.Forms.Label
        Me.numCal1000_1 = New System.Windows.Forms.NumericUpDown
        Me.numCal100_4 = New System.Windows.Forms.NumericUpDown
        Me.numCal100_3 = New System.Windows.Forms.NumericUpDown
        Me.numCal100_2 = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.numCal100_1 = New System.Windows.Forms.NumericUpDown
        Me.pnlAutotuninginProgress = New System.Windows.Forms.Panel
        Me.txtAutotuneStatus = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtAutotuneTemperature2 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtAutotuneTemperature1 = New System.Windows.Forms.Label
        Me.btnAutotuneCancel = New System.Windows.Forms.Button
        Me.txtpleaseWait = New System.Windows.Forms.Label
        Me.txtAutotuningTitle = New System.Windows.Forms.Label
        Me.pnlAutotune = New System.Windows.Forms.Panel
        Me.TabControl3 = New System.Windows.Forms.TabControl
        Me.tabAutotuneOutput1 = New System.Windows.Forms.TabPage
        Me.numIntendedSetpointOutput1 = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnAutotuneOutput1 = New System.Windows.Forms.Button
        Me.numAutotuneOutputStepOutput1 = New System.Windows.Forms.NumericUpDown
        Me.numAutotuneBandOutput1 = New System.Windows.Forms.NumericUpDown
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.tabAutotuneOutput2 = New System.Windows.Forms.TabPage
        Me.numIntendedSetpointOutput2 = New System.Windows.Forms.NumericUpDown
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnAutotuneOutput2 = New System.Windows.Forms.Button
        Me.numAutotuneOutputStepOutput2 = New System.Windows.Forms.NumericUpDown
        Me.numAutotuneBandOutput2 = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.pnlStatusBox = New System.Windows.Forms.Panel
        Me.txtStatusBox = New System.Windows.Forms.Label
        Me.btnStatus = New System.Windows.Forms.Label
        Me.btnInputSettings = New System.Windows.Forms.Label
        Me.btnOutputSettings = New System.Windows.Forms.Label
        Me.btnPIDSettings = New System.Windows.Forms.Label
        Me.btnAutotune = New System.Windows.Forms.Label
        Me.btnDataCollectionSettings = New System.Windows.Forms.Label
        Me.cmdCalibrate = New System.Windows.Forms.Button
        Me.btnWriteConfig = New System.Windows.Forms.Button
        Me.btnConnect = New System.Windows.Forms.Button
        Me.UpdateStatusTimer = New System.Windows.Forms.Timer(Me.components)
        Me.OneSecondTimer = New System.Windows.Forms.Timer(Me.components)
        Me.btnBootloader = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DataLogTimer = New System.Windows.Forms.Timer(Me.components)
        Me.OneMinuteTimer = New System.Windows.Forms.Timer(Me.components)
        Me.EvalBoardManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.pnlStatus.SuspendLayout()
        CType(Me.numErrors, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlGeneralSettings.SuspendLayout()
        CType(Me.numModbusAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOffset2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOffset1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPIDSettings.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPIDOutput1.SuspendLayout()
        CType(Me.numTuOutput1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numKuOutput1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSampleTimeOutput1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numKdOutput1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numKiOutput1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numKpOutput1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPIDOutput2.SuspendLayout()
        CType(Me.numTuOutput2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numKuOutput2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSampleTimeOutput2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numKdOutput2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numKiOutput2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numKpOutput2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOutputSettings.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabOutput1.SuspendLayout()
        CType(Me.numMaxDutyCycleOutput1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMinDutyCycleOutput1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHysteresisOutput1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetpointOutput1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOutput2.SuspendLayout()
        CType(Me.numMaxDutyCycleOutput2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMinDutyCycleOutput2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHysteresisOutput2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetpointOutput2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDataLogging.SuspendLayout()
        Me.TabControl4.SuspendLayout()
        Me.tabExternal.SuspendLayout()
        Me.pnlDataLoggingSettings.SuspendLayout()
        Me.pnlDataSources.SuspendLayout()
        CType(Me.numDataStopSamples, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDataStopMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDataNewFileSamples, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDataSampleRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCalibration.SuspendLayout()
        CType(Me.numCal1000_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCal1000_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCal1000_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCal1000_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCal100_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCal100_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCal100_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCal100_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAutotuninginProgress.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.pnlAutotune.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.tabAutotuneOutput1.SuspendLayout()
        CType(Me.numIntendedSetpointOutput1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAutotuneOutputStepOutput1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAutotuneBandOutput1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAutotuneOutput2.SuspendLayout()
        CType(Me.numIntendedSetpointOutput2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAutotuneOutputStepOutput2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAutotuneBandOutput2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlStatusBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ConfigurationToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1793, 24)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ConfigurationToolStripMenuItem
        '
        Me.ConfigurationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveConfigurationToolStripMenuItem, Me.UploadConfigurationToolStripMenuItem, Me.FactoryResetToolStripMenuItem})
        Me.ConfigurationToolStripMenuItem.Name = "ConfigurationToolStripMenuItem"
        Me.ConfigurationToolStripMenuItem.Size = New System.Drawing.Size(93, 20)
        Me.ConfigurationToolStripMenuItem.Text = "Configuration"
        '
        'SaveConfigurationToolStripMenuItem
        '
        Me.SaveConfigurationToolStripMenuItem.Name = "SaveConfigurationToolStripMenuItem"
        Me.SaveConfigurationToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.SaveConfigurationToolStripMenuItem.Text = "Save Configuration"
        '
        'UploadConfigurationToolStripMenuItem
        '
        Me.UploadConfigurationToolStripMenuItem.Name = "UploadConfigurationToolStripMenuItem"
        Me.UploadConfigurationToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.UploadConfigurationToolStripMenuItem.Text = "Upload Configuration"
        '
        'FactoryResetToolStripMenuItem
        '
        Me.FactoryResetToolStripMenuItem.Name = "FactoryResetToolStripMenuItem"
        Me.FactoryResetToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.FactoryResetToolStripMenuItem.Text = "Factory Reset"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DisableToolTipsToolStripMenuItem, Me.AboutToolStripMenuItem, Me.CT435ManualToolStripMenuItem, Me.EvalBoardManualToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'DisableToolTipsToolStripMenuItem
        '
        Me.DisableToolTipsToolStripMenuItem.Name = "DisableToolTipsToolStripMenuItem"
        Me.DisableToolTipsToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.DisableToolTipsToolStripMenuItem.Text = "Disable ToolTips"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'CT435ManualToolStripMenuItem
        '
        Me.CT435ManualToolStripMenuItem.Name = "CT435ManualToolStripMenuItem"
        Me.CT435ManualToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.CT435ManualToolStripMenuItem.Text = "CT435 Manual"
        '
        'pnlStatus
        '
        Me.pnlStatus.BackColor = System.Drawing.SystemColors.Control
        Me.pnlStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlStatus.Controls.Add(Me.numErrors)
        Me.pnlStatus.Controls.Add(Me.txtErrors)
        Me.pnlStatus.Controls.Add(Me.txtDataLogging_StatusPage)
        Me.pnlStatus.Controls.Add(Me.Label53)
        Me.pnlStatus.Controls.Add(Me.Panel1)
        Me.pnlStatus.Controls.Add(Me.txtOutput2)
        Me.pnlStatus.Controls.Add(Me.txtOutput1)
        Me.pnlStatus.Location = New System.Drawing.Point(204, 73)
        Me.pnlStatus.Name = "pnlStatus"
        Me.pnlStatus.Size = New System.Drawing.Size(510, 250)
        Me.pnlStatus.TabIndex = 22
        '
        'numErrors
        '
        Me.numErrors.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numErrors.InterceptArrowKeys = False
        Me.numErrors.Location = New System.Drawing.Point(430, 222)
        Me.numErrors.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numErrors.Name = "numErrors"
        Me.numErrors.ReadOnly = True
        Me.numErrors.Size = New System.Drawing.Size(73, 25)
        Me.numErrors.TabIndex = 63
        Me.numErrors.TabStop = False
        Me.numErrors.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numErrors.Visible = False
        '
        'txtErrors
        '
        Me.txtErrors.AutoSize = True
        Me.txtErrors.Location = New System.Drawing.Point(368, 227)
        Me.txtErrors.Name = "txtErrors"
        Me.txtErrors.Size = New System.Drawing.Size(56, 13)
        Me.txtErrors.TabIndex = 20
        Me.txtErrors.Text = "I/O Errors:"
        Me.txtErrors.Visible = False
        '
        'txtDataLogging_StatusPage
        '
        Me.txtDataLogging_StatusPage.AutoSize = True
        Me.txtDataLogging_StatusPage.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtDataLogging_StatusPage.Location = New System.Drawing.Point(159, 202)
        Me.txtDataLogging_StatusPage.Name = "txtDataLogging_StatusPage"
        Me.txtDataLogging_StatusPage.Size = New System.Drawing.Size(81, 17)
        Me.txtDataLogging_StatusPage.TabIndex = 18
        Me.txtDataLogging_StatusPage.Text = "Not Running"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Label53.Location = New System.Drawing.Point(45, 202)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(122, 17)
        Me.Label53.TabIndex = 17
        Me.Label53.Text = "PC Data Collection: "
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(50, 21)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(409, 72)
        Me.Panel1.TabIndex = 15
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.txtTemperature2)
        Me.Panel3.Location = New System.Drawing.Point(217, 7)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(185, 57)
        Me.Panel3.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Label7.Location = New System.Drawing.Point(67, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 17)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Input 2"
        '
        'txtTemperature2
        '
        Me.txtTemperature2.AutoSize = True
        Me.txtTemperature2.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTemperature2.Location = New System.Drawing.Point(23, 16)
        Me.txtTemperature2.Name = "txtTemperature2"
        Me.txtTemperature2.Size = New System.Drawing.Size(87, 37)
        Me.txtTemperature2.TabIndex = 5
        Me.txtTemperature2.Text = "        –"
        Me.txtTemperature2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.txtTemperature1)
        Me.Panel2.Location = New System.Drawing.Point(7, 7)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(185, 57)
        Me.Panel2.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Label6.Location = New System.Drawing.Point(66, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 17)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Input 1"
        '
        'txtTemperature1
        '
        Me.txtTemperature1.AutoSize = True
        Me.txtTemperature1.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTemperature1.Location = New System.Drawing.Point(21, 16)
        Me.txtTemperature1.Name = "txtTemperature1"
        Me.txtTemperature1.Size = New System.Drawing.Size(87, 37)
        Me.txtTemperature1.TabIndex = 4
        Me.txtTemperature1.Text = "        –"
        Me.txtTemperature1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtOutput2
        '
        Me.txtOutput2.AutoSize = True
        Me.txtOutput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtOutput2.Location = New System.Drawing.Point(55, 138)
        Me.txtOutput2.Name = "txtOutput2"
        Me.txtOutput2.Size = New System.Drawing.Size(71, 17)
        Me.txtOutput2.TabIndex = 7
        Me.txtOutput2.Text = "Output 2: -"
        '
        'txtOutput1
        '
        Me.txtOutput1.AutoSize = True
        Me.txtOutput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtOutput1.Location = New System.Drawing.Point(55, 111)
        Me.txtOutput1.Name = "txtOutput1"
        Me.txtOutput1.Size = New System.Drawing.Size(71, 17)
        Me.txtOutput1.TabIndex = 6
        Me.txtOutput1.Text = "Output 1: -"
        '
        'pnlGeneralSettings
        '
        Me.pnlGeneralSettings.BackColor = System.Drawing.SystemColors.Control
        Me.pnlGeneralSettings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlGeneralSettings.Controls.Add(Me.txtAddressAttempt)
        Me.pnlGeneralSettings.Controls.Add(Me.btnScanAddress)
        Me.pnlGeneralSettings.Controls.Add(Me.Label15)
        Me.pnlGeneralSettings.Controls.Add(Me.numModbusAddress)
        Me.pnlGeneralSettings.Controls.Add(Me.txtInput1)
        Me.pnlGeneralSettings.Controls.Add(Me.txtInput2)
        Me.pnlGeneralSettings.Controls.Add(Me.Label52)
        Me.pnlGeneralSettings.Controls.Add(Me.txtDeviceName)
        Me.pnlGeneralSettings.Controls.Add(Me.Label2)
        Me.pnlGeneralSettings.Controls.Add(Me.Label1)
        Me.pnlGeneralSettings.Controls.Add(Me.numOffset2)
        Me.pnlGeneralSettings.Controls.Add(Me.numOffset1)
        Me.pnlGeneralSettings.Controls.Add(Me.Label16)
        Me.pnlGeneralSettings.Controls.Add(Me.cboTempScale)
        Me.pnlGeneralSettings.Controls.Add(Me.Label14)
        Me.pnlGeneralSettings.Controls.Add(Me.Label13)
        Me.pnlGeneralSettings.Location = New System.Drawing.Point(733, 73)
        Me.pnlGeneralSettings.Name = "pnlGeneralSettings"
        Me.pnlGeneralSettings.Size = New System.Drawing.Size(510, 250)
        Me.pnlGeneralSettings.TabIndex = 23
        '
        'txtAddressAttempt
        '
        Me.txtAddressAttempt.BackColor = System.Drawing.SystemColors.Control
        Me.txtAddressAttempt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAddressAttempt.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtAddressAttempt.Location = New System.Drawing.Point(329, 91)
        Me.txtAddressAttempt.Name = "txtAddressAttempt"
        Me.txtAddressAttempt.Size = New System.Drawing.Size(166, 18)
        Me.txtAddressAttempt.TabIndex = 43
        '
        'btnScanAddress
        '
        Me.btnScanAddress.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnScanAddress.Location = New System.Drawing.Point(197, 86)
        Me.btnScanAddress.Name = "btnScanAddress"
        Me.btnScanAddress.Size = New System.Drawing.Size(122, 27)
        Me.btnScanAddress.TabIndex = 42
        Me.btnScanAddress.Text = "Discover ID"
        Me.btnScanAddress.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Label15.Location = New System.Drawing.Point(29, 90)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(76, 17)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "Modbus ID:"
        '
        'numModbusAddress
        '
        Me.numModbusAddress.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numModbusAddress.Location = New System.Drawing.Point(111, 88)
        Me.numModbusAddress.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.numModbusAddress.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numModbusAddress.Name = "numModbusAddress"
        Me.numModbusAddress.Size = New System.Drawing.Size(65, 25)
        Me.numModbusAddress.TabIndex = 33
        Me.numModbusAddress.TabStop = False
        Me.numModbusAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numModbusAddress.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtInput1
        '
        Me.txtInput1.BackColor = System.Drawing.SystemColors.Control
        Me.txtInput1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtInput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtInput1.Location = New System.Drawing.Point(205, 167)
        Me.txtInput1.Name = "txtInput1"
        Me.txtInput1.Size = New System.Drawing.Size(66, 18)
        Me.txtInput1.TabIndex = 26
        Me.txtInput1.Text = "-"
        Me.txtInput1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtInput1, "Shows sensor type of Input 1")
        '
        'txtInput2
        '
        Me.txtInput2.BackColor = System.Drawing.SystemColors.Control
        Me.txtInput2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtInput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtInput2.Location = New System.Drawing.Point(205, 197)
        Me.txtInput2.Name = "txtInput2"
        Me.txtInput2.Size = New System.Drawing.Size(66, 18)
        Me.txtInput2.TabIndex = 25
        Me.txtInput2.Text = "-"
        Me.txtInput2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtInput2, "Shows sensor type of Input 2")
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(17, 34)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(88, 17)
        Me.Label52.TabIndex = 23
        Me.Label52.Text = "Device Name:"
        '
        'txtDeviceName
        '
        Me.txtDeviceName.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtDeviceName.Location = New System.Drawing.Point(111, 32)
        Me.txtDeviceName.MaxLength = 20
        Me.txtDeviceName.Name = "txtDeviceName"
        Me.txtDeviceName.Size = New System.Drawing.Size(176, 25)
        Me.txtDeviceName.TabIndex = 22
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(302, 143)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 17)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Offset:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(219, 143)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 17)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Type:"
        '
        'numOffset2
        '
        Me.numOffset2.DecimalPlaces = 3
        Me.numOffset2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numOffset2.Location = New System.Drawing.Point(284, 194)
        Me.numOffset2.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.numOffset2.Name = "numOffset2"
        Me.numOffset2.Size = New System.Drawing.Size(73, 25)
        Me.numOffset2.TabIndex = 19
        Me.numOffset2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numOffset2, "Use to compensate for lead resistance or perform manual calibration")
        '
        'numOffset1
        '
        Me.numOffset1.DecimalPlaces = 3
        Me.numOffset1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numOffset1.Location = New System.Drawing.Point(284, 163)
        Me.numOffset1.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.numOffset1.Name = "numOffset1"
        Me.numOffset1.Size = New System.Drawing.Size(73, 25)
        Me.numOffset1.TabIndex = 18
        Me.numOffset1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numOffset1, "Use to compensate for lead resistance or perform manual calibration")
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(294, 34)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(120, 17)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "Temperature Scale:"
        '
        'cboTempScale
        '
        Me.cboTempScale.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cboTempScale.FormattingEnabled = True
        Me.cboTempScale.Items.AddRange(New Object() {"°C", "°F"})
        Me.cboTempScale.Location = New System.Drawing.Point(420, 31)
        Me.cboTempScale.Name = "cboTempScale"
        Me.cboTempScale.Size = New System.Drawing.Size(65, 25)
        Me.cboTempScale.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.cboTempScale, "Selects Celsius or Fahrenheit")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(143, 197)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 17)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "Input 2:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(143, 166)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(51, 17)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Input 1:"
        '
        'pnlPIDSettings
        '
        Me.pnlPIDSettings.BackColor = System.Drawing.SystemColors.Control
        Me.pnlPIDSettings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPIDSettings.Controls.Add(Me.TabControl2)
        Me.pnlPIDSettings.Location = New System.Drawing.Point(204, 393)
        Me.pnlPIDSettings.Name = "pnlPIDSettings"
        Me.pnlPIDSettings.Size = New System.Drawing.Size(510, 250)
        Me.pnlPIDSettings.TabIndex = 24
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPIDOutput1)
        Me.TabControl2.Controls.Add(Me.TabPIDOutput2)
        Me.TabControl2.Location = New System.Drawing.Point(16, 10)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(489, 233)
        Me.TabControl2.TabIndex = 11
        '
        'TabPIDOutput1
        '
        Me.TabPIDOutput1.BackColor = System.Drawing.Color.White
        Me.TabPIDOutput1.Controls.Add(Me.TuLabel1)
        Me.TabPIDOutput1.Controls.Add(Me.kuLabel1)
        Me.TabPIDOutput1.Controls.Add(Me.numTuOutput1)
        Me.TabPIDOutput1.Controls.Add(Me.numKuOutput1)
        Me.TabPIDOutput1.Controls.Add(Me.Label25)
        Me.TabPIDOutput1.Controls.Add(Me.cboAutotuneTypeOutput1)
        Me.TabPIDOutput1.Controls.Add(Me.numSampleTimeOutput1)
        Me.TabPIDOutput1.Controls.Add(Me.numKdOutput1)
        Me.TabPIDOutput1.Controls.Add(Me.Label63)
        Me.TabPIDOutput1.Controls.Add(Me.Label60)
        Me.TabPIDOutput1.Controls.Add(Me.Label61)
        Me.TabPIDOutput1.Controls.Add(Me.Label62)
        Me.TabPIDOutput1.Controls.Add(Me.Label45)
        Me.TabPIDOutput1.Controls.Add(Me.numKiOutput1)
        Me.TabPIDOutput1.Controls.Add(Me.Label47)
        Me.TabPIDOutput1.Controls.Add(Me.numKpOutput1)
        Me.TabPIDOutput1.Location = New System.Drawing.Point(4, 22)
        Me.TabPIDOutput1.Name = "TabPIDOutput1"
        Me.TabPIDOutput1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPIDOutput1.Size = New System.Drawing.Size(481, 207)
        Me.TabPIDOutput1.TabIndex = 0
        Me.TabPIDOutput1.Text = "Output 1"
        '
        'TuLabel1
        '
        Me.TuLabel1.AutoSize = True
        Me.TuLabel1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TuLabel1.Location = New System.Drawing.Point(335, 138)
        Me.TuLabel1.Name = "TuLabel1"
        Me.TuLabel1.Size = New System.Drawing.Size(25, 17)
        Me.TuLabel1.TabIndex = 93
        Me.TuLabel1.Text = "Tu:"
        Me.TuLabel1.Visible = False
        '
        'kuLabel1
        '
        Me.kuLabel1.AutoSize = True
        Me.kuLabel1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.kuLabel1.Location = New System.Drawing.Point(335, 73)
        Me.kuLabel1.Name = "kuLabel1"
        Me.kuLabel1.Size = New System.Drawing.Size(26, 17)
        Me.kuLabel1.TabIndex = 92
        Me.kuLabel1.Text = "Ku:"
        Me.kuLabel1.Visible = False
        '
        'numTuOutput1
        '
        Me.numTuOutput1.DecimalPlaces = 5
        Me.numTuOutput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numTuOutput1.Location = New System.Drawing.Point(362, 133)
        Me.numTuOutput1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numTuOutput1.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.numTuOutput1.Name = "numTuOutput1"
        Me.numTuOutput1.Size = New System.Drawing.Size(109, 25)
        Me.numTuOutput1.TabIndex = 91
        Me.numTuOutput1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numTuOutput1.Visible = False
        '
        'numKuOutput1
        '
        Me.numKuOutput1.DecimalPlaces = 5
        Me.numKuOutput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numKuOutput1.Location = New System.Drawing.Point(362, 69)
        Me.numKuOutput1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numKuOutput1.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.numKuOutput1.Name = "numKuOutput1"
        Me.numKuOutput1.Size = New System.Drawing.Size(110, 25)
        Me.numKuOutput1.TabIndex = 90
        Me.numKuOutput1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numKuOutput1.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(121, 36)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(57, 17)
        Me.Label25.TabIndex = 87
        Me.Label25.Text = "Method:"
        '
        'cboAutotuneTypeOutput1
        '
        Me.cboAutotuneTypeOutput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cboAutotuneTypeOutput1.FormattingEnabled = True
        Me.cboAutotuneTypeOutput1.Items.AddRange(New Object() {"Manual", "P", "PI", "PD", "Classic PID", "Pessen Integral Rule", "Medium Overshoot", "Minimum Overshoot"})
        Me.cboAutotuneTypeOutput1.Location = New System.Drawing.Point(181, 33)
        Me.cboAutotuneTypeOutput1.Name = "cboAutotuneTypeOutput1"
        Me.cboAutotuneTypeOutput1.Size = New System.Drawing.Size(139, 25)
        Me.cboAutotuneTypeOutput1.TabIndex = 86
        Me.ToolTip1.SetToolTip(Me.cboAutotuneTypeOutput1, "Selects how PID coefficients are calculated")
        '
        'numSampleTimeOutput1
        '
        Me.numSampleTimeOutput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numSampleTimeOutput1.Location = New System.Drawing.Point(200, 164)
        Me.numSampleTimeOutput1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numSampleTimeOutput1.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.numSampleTimeOutput1.Name = "numSampleTimeOutput1"
        Me.numSampleTimeOutput1.Size = New System.Drawing.Size(95, 25)
        Me.numSampleTimeOutput1.TabIndex = 62
        Me.numSampleTimeOutput1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numSampleTimeOutput1, "PID loop interval, in milliseconds")
        Me.numSampleTimeOutput1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numKdOutput1
        '
        Me.numKdOutput1.DecimalPlaces = 5
        Me.numKdOutput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numKdOutput1.Location = New System.Drawing.Point(181, 130)
        Me.numKdOutput1.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numKdOutput1.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        Me.numKdOutput1.Name = "numKdOutput1"
        Me.numKdOutput1.Size = New System.Drawing.Size(139, 25)
        Me.numKdOutput1.TabIndex = 59
        Me.numKdOutput1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numKdOutput1, "PID Derivative gain")
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(153, 69)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(27, 17)
        Me.Label63.TabIndex = 58
        Me.Label63.Text = "Kp:"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(153, 133)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(27, 17)
        Me.Label60.TabIndex = 56
        Me.Label60.Text = "Kd:"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(126, 168)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(202, 17)
        Me.Label61.TabIndex = 55
        Me.Label61.Text = "Loop Time:                           ms "
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(158, 102)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(22, 17)
        Me.Label62.TabIndex = 54
        Me.Label62.Text = "Ki:"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(20, 124)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(0, 17)
        Me.Label45.TabIndex = 29
        '
        'numKiOutput1
        '
        Me.numKiOutput1.DecimalPlaces = 5
        Me.numKiOutput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numKiOutput1.Location = New System.Drawing.Point(181, 98)
        Me.numKiOutput1.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numKiOutput1.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        Me.numKiOutput1.Name = "numKiOutput1"
        Me.numKiOutput1.Size = New System.Drawing.Size(139, 25)
        Me.numKiOutput1.TabIndex = 26
        Me.numKiOutput1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numKiOutput1, "PID Integral gain")
        Me.numKiOutput1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(197, 40)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(0, 17)
        Me.Label47.TabIndex = 25
        '
        'numKpOutput1
        '
        Me.numKpOutput1.DecimalPlaces = 5
        Me.numKpOutput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numKpOutput1.Location = New System.Drawing.Point(181, 65)
        Me.numKpOutput1.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numKpOutput1.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        Me.numKpOutput1.Name = "numKpOutput1"
        Me.numKpOutput1.Size = New System.Drawing.Size(139, 25)
        Me.numKpOutput1.TabIndex = 24
        Me.numKpOutput1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numKpOutput1, "PID Proportional gain")
        Me.numKpOutput1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'TabPIDOutput2
        '
        Me.TabPIDOutput2.BackColor = System.Drawing.Color.White
        Me.TabPIDOutput2.Controls.Add(Me.TuLabel2)
        Me.TabPIDOutput2.Controls.Add(Me.kuLabel2)
        Me.TabPIDOutput2.Controls.Add(Me.numTuOutput2)
        Me.TabPIDOutput2.Controls.Add(Me.numKuOutput2)
        Me.TabPIDOutput2.Controls.Add(Me.Label35)
        Me.TabPIDOutput2.Controls.Add(Me.cboAutotuneTypeOutput2)
        Me.TabPIDOutput2.Controls.Add(Me.numSampleTimeOutput2)
        Me.TabPIDOutput2.Controls.Add(Me.numKdOutput2)
        Me.TabPIDOutput2.Controls.Add(Me.Label43)
        Me.TabPIDOutput2.Controls.Add(Me.Label44)
        Me.TabPIDOutput2.Controls.Add(Me.Label46)
        Me.TabPIDOutput2.Controls.Add(Me.txtKiLogic)
        Me.TabPIDOutput2.Controls.Add(Me.numKiOutput2)
        Me.TabPIDOutput2.Controls.Add(Me.Label49)
        Me.TabPIDOutput2.Controls.Add(Me.numKpOutput2)
        Me.TabPIDOutput2.Controls.Add(Me.Label67)
        Me.TabPIDOutput2.Controls.Add(Me.Label71)
        Me.TabPIDOutput2.Location = New System.Drawing.Point(4, 22)
        Me.TabPIDOutput2.Name = "TabPIDOutput2"
        Me.TabPIDOutput2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPIDOutput2.Size = New System.Drawing.Size(481, 207)
        Me.TabPIDOutput2.TabIndex = 1
        Me.TabPIDOutput2.Text = "Output 2"
        '
        'TuLabel2
        '
        Me.TuLabel2.AutoSize = True
        Me.TuLabel2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TuLabel2.Location = New System.Drawing.Point(335, 138)
        Me.TuLabel2.Name = "TuLabel2"
        Me.TuLabel2.Size = New System.Drawing.Size(25, 17)
        Me.TuLabel2.TabIndex = 89
        Me.TuLabel2.Text = "Tu:"
        Me.TuLabel2.Visible = False
        '
        'kuLabel2
        '
        Me.kuLabel2.AutoSize = True
        Me.kuLabel2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.kuLabel2.Location = New System.Drawing.Point(335, 73)
        Me.kuLabel2.Name = "kuLabel2"
        Me.kuLabel2.Size = New System.Drawing.Size(26, 17)
        Me.kuLabel2.TabIndex = 88
        Me.kuLabel2.Text = "Ku:"
        Me.kuLabel2.Visible = False
        '
        'numTuOutput2
        '
        Me.numTuOutput2.DecimalPlaces = 5
        Me.numTuOutput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numTuOutput2.Location = New System.Drawing.Point(362, 133)
        Me.numTuOutput2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numTuOutput2.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.numTuOutput2.Name = "numTuOutput2"
        Me.numTuOutput2.Size = New System.Drawing.Size(109, 25)
        Me.numTuOutput2.TabIndex = 87
        Me.numTuOutput2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numTuOutput2.Visible = False
        '
        'numKuOutput2
        '
        Me.numKuOutput2.DecimalPlaces = 5
        Me.numKuOutput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numKuOutput2.Location = New System.Drawing.Point(362, 69)
        Me.numKuOutput2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numKuOutput2.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.numKuOutput2.Name = "numKuOutput2"
        Me.numKuOutput2.Size = New System.Drawing.Size(110, 25)
        Me.numKuOutput2.TabIndex = 86
        Me.numKuOutput2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numKuOutput2.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(121, 36)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(57, 17)
        Me.Label35.TabIndex = 85
        Me.Label35.Text = "Method:"
        '
        'cboAutotuneTypeOutput2
        '
        Me.cboAutotuneTypeOutput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cboAutotuneTypeOutput2.FormattingEnabled = True
        Me.cboAutotuneTypeOutput2.Items.AddRange(New Object() {"Manual", "P", "PI", "PD", "Classic PID", "Pessen Integral Rule", "Medium Overshoot", "Minimum Overshoot"})
        Me.cboAutotuneTypeOutput2.Location = New System.Drawing.Point(181, 33)
        Me.cboAutotuneTypeOutput2.Name = "cboAutotuneTypeOutput2"
        Me.cboAutotuneTypeOutput2.Size = New System.Drawing.Size(139, 25)
        Me.cboAutotuneTypeOutput2.TabIndex = 84
        Me.ToolTip1.SetToolTip(Me.cboAutotuneTypeOutput2, "Selects how PID coefficients are calculated")
        '
        'numSampleTimeOutput2
        '
        Me.numSampleTimeOutput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numSampleTimeOutput2.Location = New System.Drawing.Point(200, 164)
        Me.numSampleTimeOutput2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numSampleTimeOutput2.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.numSampleTimeOutput2.Name = "numSampleTimeOutput2"
        Me.numSampleTimeOutput2.Size = New System.Drawing.Size(95, 25)
        Me.numSampleTimeOutput2.TabIndex = 83
        Me.numSampleTimeOutput2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numSampleTimeOutput2, "PID loop interval, in milliseconds")
        Me.numSampleTimeOutput2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numKdOutput2
        '
        Me.numKdOutput2.DecimalPlaces = 5
        Me.numKdOutput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numKdOutput2.Location = New System.Drawing.Point(181, 130)
        Me.numKdOutput2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numKdOutput2.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.numKdOutput2.Name = "numKdOutput2"
        Me.numKdOutput2.Size = New System.Drawing.Size(139, 25)
        Me.numKdOutput2.TabIndex = 82
        Me.numKdOutput2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numKdOutput2, "PID Derivative gain")
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(153, 69)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(27, 17)
        Me.Label43.TabIndex = 81
        Me.Label43.Text = "Kp:"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(153, 133)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(27, 17)
        Me.Label44.TabIndex = 80
        Me.Label44.Text = "Kd:"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(126, 168)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(202, 17)
        Me.Label46.TabIndex = 79
        Me.Label46.Text = "Loop Time:                           ms "
        '
        'txtKiLogic
        '
        Me.txtKiLogic.AutoSize = True
        Me.txtKiLogic.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKiLogic.Location = New System.Drawing.Point(158, 102)
        Me.txtKiLogic.Name = "txtKiLogic"
        Me.txtKiLogic.Size = New System.Drawing.Size(22, 17)
        Me.txtKiLogic.TabIndex = 78
        Me.txtKiLogic.Text = "Ki:"
        '
        'numKiOutput2
        '
        Me.numKiOutput2.DecimalPlaces = 5
        Me.numKiOutput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numKiOutput2.Location = New System.Drawing.Point(181, 98)
        Me.numKiOutput2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numKiOutput2.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.numKiOutput2.Name = "numKiOutput2"
        Me.numKiOutput2.Size = New System.Drawing.Size(139, 25)
        Me.numKiOutput2.TabIndex = 77
        Me.numKiOutput2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numKiOutput2, "PID Integral gain")
        Me.numKiOutput2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(200, 38)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(0, 17)
        Me.Label49.TabIndex = 76
        '
        'numKpOutput2
        '
        Me.numKpOutput2.DecimalPlaces = 5
        Me.numKpOutput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numKpOutput2.Location = New System.Drawing.Point(181, 65)
        Me.numKpOutput2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numKpOutput2.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.numKpOutput2.Name = "numKpOutput2"
        Me.numKpOutput2.Size = New System.Drawing.Size(139, 25)
        Me.numKpOutput2.TabIndex = 75
        Me.numKpOutput2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numKpOutput2, "PID Proportional gain")
        Me.numKpOutput2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(459, 49)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(0, 17)
        Me.Label67.TabIndex = 74
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(48, 69)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(0, 17)
        Me.Label71.TabIndex = 68
        '
        'pnlOutputSettings
        '
        Me.pnlOutputSettings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlOutputSettings.Controls.Add(Me.TabControl1)
        Me.pnlOutputSettings.Location = New System.Drawing.Point(1267, 73)
        Me.pnlOutputSettings.Name = "pnlOutputSettings"
        Me.pnlOutputSettings.Size = New System.Drawing.Size(510, 250)
        Me.pnlOutputSettings.TabIndex = 25
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabOutput1)
        Me.TabControl1.Controls.Add(Me.tabOutput2)
        Me.TabControl1.Location = New System.Drawing.Point(10, 10)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(489, 229)
        Me.TabControl1.TabIndex = 7
        '
        'tabOutput1
        '
        Me.tabOutput1.Controls.Add(Me.Label19)
        Me.tabOutput1.Controls.Add(Me.numMaxDutyCycleOutput1)
        Me.tabOutput1.Controls.Add(Me.Label20)
        Me.tabOutput1.Controls.Add(Me.numMinDutyCycleOutput1)
        Me.tabOutput1.Controls.Add(Me.Label21)
        Me.tabOutput1.Controls.Add(Me.cboOverUnderOutput1)
        Me.tabOutput1.Controls.Add(Me.Label22)
        Me.tabOutput1.Controls.Add(Me.numHysteresisOutput1)
        Me.tabOutput1.Controls.Add(Me.Label23)
        Me.tabOutput1.Controls.Add(Me.numSetpointOutput1)
        Me.tabOutput1.Controls.Add(Me.Label24)
        Me.tabOutput1.Controls.Add(Me.cboReverseActingOutput1)
        Me.tabOutput1.Controls.Add(Me.Label50)
        Me.tabOutput1.Controls.Add(Me.cboFunctionOutput1)
        Me.tabOutput1.Controls.Add(Me.Label51)
        Me.tabOutput1.Controls.Add(Me.cboSourceOutput1)
        Me.tabOutput1.Location = New System.Drawing.Point(4, 22)
        Me.tabOutput1.Name = "tabOutput1"
        Me.tabOutput1.Padding = New System.Windows.Forms.Padding(3)
        Me.tabOutput1.Size = New System.Drawing.Size(481, 203)
        Me.tabOutput1.TabIndex = 0
        Me.tabOutput1.Text = "Output 1"
        Me.tabOutput1.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(258, 130)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(132, 17)
        Me.Label19.TabIndex = 65
        Me.Label19.Text = "Maximum Duty Cycle:"
        '
        'numMaxDutyCycleOutput1
        '
        Me.numMaxDutyCycleOutput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numMaxDutyCycleOutput1.Location = New System.Drawing.Point(392, 126)
        Me.numMaxDutyCycleOutput1.Name = "numMaxDutyCycleOutput1"
        Me.numMaxDutyCycleOutput1.Size = New System.Drawing.Size(73, 25)
        Me.numMaxDutyCycleOutput1.TabIndex = 64
        Me.numMaxDutyCycleOutput1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numMaxDutyCycleOutput1, "The maximum duty cycle the output is allowed to reach")
        Me.numMaxDutyCycleOutput1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(260, 99)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(129, 17)
        Me.Label20.TabIndex = 63
        Me.Label20.Text = "Minimum Duty Cycle:"
        '
        'numMinDutyCycleOutput1
        '
        Me.numMinDutyCycleOutput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numMinDutyCycleOutput1.Location = New System.Drawing.Point(392, 95)
        Me.numMinDutyCycleOutput1.Name = "numMinDutyCycleOutput1"
        Me.numMinDutyCycleOutput1.Size = New System.Drawing.Size(73, 25)
        Me.numMinDutyCycleOutput1.TabIndex = 62
        Me.numMinDutyCycleOutput1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numMinDutyCycleOutput1, "The minimum duty cycle the output is allowed to reach")
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(20, 128)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(80, 17)
        Me.Label21.TabIndex = 61
        Me.Label21.Text = "Over/Under:"
        '
        'cboOverUnderOutput1
        '
        Me.cboOverUnderOutput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cboOverUnderOutput1.FormattingEnabled = True
        Me.cboOverUnderOutput1.Items.AddRange(New Object() {"Over", "Under"})
        Me.cboOverUnderOutput1.Location = New System.Drawing.Point(103, 125)
        Me.cboOverUnderOutput1.Name = "cboOverUnderOutput1"
        Me.cboOverUnderOutput1.Size = New System.Drawing.Size(98, 25)
        Me.cboOverUnderOutput1.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.cboOverUnderOutput1, "Selects if Alarm triggers over or under Setpoint (Alarm only)")
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(319, 68)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 17)
        Me.Label22.TabIndex = 59
        Me.Label22.Text = "Hysteresis:"
        '
        'numHysteresisOutput1
        '
        Me.numHysteresisOutput1.DecimalPlaces = 2
        Me.numHysteresisOutput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numHysteresisOutput1.Location = New System.Drawing.Point(392, 64)
        Me.numHysteresisOutput1.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.numHysteresisOutput1.Name = "numHysteresisOutput1"
        Me.numHysteresisOutput1.Size = New System.Drawing.Size(73, 25)
        Me.numHysteresisOutput1.TabIndex = 58
        Me.numHysteresisOutput1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numHysteresisOutput1, "Span between output on and output off (Alarm and On/Off only)")
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(331, 34)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(59, 17)
        Me.Label23.TabIndex = 57
        Me.Label23.Text = "Setpoint:"
        '
        'numSetpointOutput1
        '
        Me.numSetpointOutput1.DecimalPlaces = 2
        Me.numSetpointOutput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numSetpointOutput1.Location = New System.Drawing.Point(392, 30)
        Me.numSetpointOutput1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numSetpointOutput1.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.numSetpointOutput1.Name = "numSetpointOutput1"
        Me.numSetpointOutput1.Size = New System.Drawing.Size(73, 25)
        Me.numSetpointOutput1.TabIndex = 56
        Me.numSetpointOutput1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numSetpointOutput1, "Temperature to maintain / Alarm trip level")
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(4, 97)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(97, 17)
        Me.Label24.TabIndex = 55
        Me.Label24.Text = "Reverse Acting:"
        '
        'cboReverseActingOutput1
        '
        Me.cboReverseActingOutput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cboReverseActingOutput1.FormattingEnabled = True
        Me.cboReverseActingOutput1.Items.AddRange(New Object() {"False", "True"})
        Me.cboReverseActingOutput1.Location = New System.Drawing.Point(103, 94)
        Me.cboReverseActingOutput1.Name = "cboReverseActingOutput1"
        Me.cboReverseActingOutput1.Size = New System.Drawing.Size(98, 25)
        Me.cboReverseActingOutput1.TabIndex = 54
        Me.ToolTip1.SetToolTip(Me.cboReverseActingOutput1, "Causes the output to behave in opposite manner - set to True for cooling applicat" & _
                "ions")
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(42, 67)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(59, 17)
        Me.Label50.TabIndex = 53
        Me.Label50.Text = "Function:"
        '
        'cboFunctionOutput1
        '
        Me.cboFunctionOutput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cboFunctionOutput1.FormattingEnabled = True
        Me.cboFunctionOutput1.Items.AddRange(New Object() {"Disabled", "PID", "On/Off", "Alarm"})
        Me.cboFunctionOutput1.Location = New System.Drawing.Point(103, 63)
        Me.cboFunctionOutput1.Name = "cboFunctionOutput1"
        Me.cboFunctionOutput1.Size = New System.Drawing.Size(98, 25)
        Me.cboFunctionOutput1.TabIndex = 52
        Me.cboFunctionOutput1.Text = " "
        Me.ToolTip1.SetToolTip(Me.cboFunctionOutput1, "Selects which algorithm controls the output")
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(50, 36)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(51, 17)
        Me.Label51.TabIndex = 51
        Me.Label51.Text = "Source:"
        '
        'cboSourceOutput1
        '
        Me.cboSourceOutput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cboSourceOutput1.FormattingEnabled = True
        Me.cboSourceOutput1.Items.AddRange(New Object() {"Input 1", "Input 2"})
        Me.cboSourceOutput1.Location = New System.Drawing.Point(103, 32)
        Me.cboSourceOutput1.Name = "cboSourceOutput1"
        Me.cboSourceOutput1.Size = New System.Drawing.Size(98, 25)
        Me.cboSourceOutput1.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.cboSourceOutput1, "Selects which sensor input controls this output")
        '
        'tabOutput2
        '
        Me.tabOutput2.Controls.Add(Me.Label27)
        Me.tabOutput2.Controls.Add(Me.numMaxDutyCycleOutput2)
        Me.tabOutput2.Controls.Add(Me.Label28)
        Me.tabOutput2.Controls.Add(Me.numMinDutyCycleOutput2)
        Me.tabOutput2.Controls.Add(Me.Label29)
        Me.tabOutput2.Controls.Add(Me.cboOverUnderOutput2)
        Me.tabOutput2.Controls.Add(Me.Label30)
        Me.tabOutput2.Controls.Add(Me.numHysteresisOutput2)
        Me.tabOutput2.Controls.Add(Me.Label31)
        Me.tabOutput2.Controls.Add(Me.numSetpointOutput2)
        Me.tabOutput2.Controls.Add(Me.Label32)
        Me.tabOutput2.Controls.Add(Me.cboReverseActingOutput2)
        Me.tabOutput2.Controls.Add(Me.Label33)
        Me.tabOutput2.Controls.Add(Me.cboFunctionOutput2)
        Me.tabOutput2.Controls.Add(Me.Label34)
        Me.tabOutput2.Controls.Add(Me.cboSourceOutput2)
        Me.tabOutput2.Location = New System.Drawing.Point(4, 22)
        Me.tabOutput2.Name = "tabOutput2"
        Me.tabOutput2.Padding = New System.Windows.Forms.Padding(3)
        Me.tabOutput2.Size = New System.Drawing.Size(481, 203)
        Me.tabOutput2.TabIndex = 1
        Me.tabOutput2.Text = "Output2"
        Me.tabOutput2.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(258, 130)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(132, 17)
        Me.Label27.TabIndex = 49
        Me.Label27.Text = "Maximum Duty Cycle:"
        '
        'numMaxDutyCycleOutput2
        '
        Me.numMaxDutyCycleOutput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numMaxDutyCycleOutput2.Location = New System.Drawing.Point(392, 126)
        Me.numMaxDutyCycleOutput2.Name = "numMaxDutyCycleOutput2"
        Me.numMaxDutyCycleOutput2.Size = New System.Drawing.Size(73, 25)
        Me.numMaxDutyCycleOutput2.TabIndex = 48
        Me.numMaxDutyCycleOutput2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numMaxDutyCycleOutput2, "The maximum duty cycle the output is allowed to reach")
        Me.numMaxDutyCycleOutput2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(260, 99)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(129, 17)
        Me.Label28.TabIndex = 47
        Me.Label28.Text = "Minimum Duty Cycle:"
        '
        'numMinDutyCycleOutput2
        '
        Me.numMinDutyCycleOutput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numMinDutyCycleOutput2.Location = New System.Drawing.Point(392, 95)
        Me.numMinDutyCycleOutput2.Name = "numMinDutyCycleOutput2"
        Me.numMinDutyCycleOutput2.Size = New System.Drawing.Size(73, 25)
        Me.numMinDutyCycleOutput2.TabIndex = 46
        Me.numMinDutyCycleOutput2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numMinDutyCycleOutput2, "The minimum duty cycle the output is allowed to reach")
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(20, 128)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(80, 17)
        Me.Label29.TabIndex = 45
        Me.Label29.Text = "Over/Under:"
        '
        'cboOverUnderOutput2
        '
        Me.cboOverUnderOutput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cboOverUnderOutput2.FormattingEnabled = True
        Me.cboOverUnderOutput2.Items.AddRange(New Object() {"Over", "Under"})
        Me.cboOverUnderOutput2.Location = New System.Drawing.Point(103, 125)
        Me.cboOverUnderOutput2.Name = "cboOverUnderOutput2"
        Me.cboOverUnderOutput2.Size = New System.Drawing.Size(98, 25)
        Me.cboOverUnderOutput2.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.cboOverUnderOutput2, "Selects if Alarm triggers over or under Setpoint (Alarm only)")
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(319, 68)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(70, 17)
        Me.Label30.TabIndex = 43
        Me.Label30.Text = "Hysteresis:"
        '
        'numHysteresisOutput2
        '
        Me.numHysteresisOutput2.DecimalPlaces = 2
        Me.numHysteresisOutput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numHysteresisOutput2.Location = New System.Drawing.Point(392, 64)
        Me.numHysteresisOutput2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numHysteresisOutput2.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.numHysteresisOutput2.Name = "numHysteresisOutput2"
        Me.numHysteresisOutput2.Size = New System.Drawing.Size(73, 25)
        Me.numHysteresisOutput2.TabIndex = 42
        Me.numHysteresisOutput2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numHysteresisOutput2, "Span between output on and output off (Alarm and On/Off only)")
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(331, 34)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(59, 17)
        Me.Label31.TabIndex = 41
        Me.Label31.Text = "Setpoint:"
        '
        'numSetpointOutput2
        '
        Me.numSetpointOutput2.DecimalPlaces = 2
        Me.numSetpointOutput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numSetpointOutput2.Location = New System.Drawing.Point(392, 30)
        Me.numSetpointOutput2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numSetpointOutput2.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.numSetpointOutput2.Name = "numSetpointOutput2"
        Me.numSetpointOutput2.Size = New System.Drawing.Size(73, 25)
        Me.numSetpointOutput2.TabIndex = 40
        Me.numSetpointOutput2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numSetpointOutput2, "Temperature to maintain / Alarm trip level")
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(4, 97)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(97, 17)
        Me.Label32.TabIndex = 39
        Me.Label32.Text = "Reverse Acting:"
        '
        'cboReverseActingOutput2
        '
        Me.cboReverseActingOutput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cboReverseActingOutput2.FormattingEnabled = True
        Me.cboReverseActingOutput2.Items.AddRange(New Object() {"False", "True"})
        Me.cboReverseActingOutput2.Location = New System.Drawing.Point(103, 94)
        Me.cboReverseActingOutput2.Name = "cboReverseActingOutput2"
        Me.cboReverseActingOutput2.Size = New System.Drawing.Size(98, 25)
        Me.cboReverseActingOutput2.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.cboReverseActingOutput2, "Causes the output to behave in opposite manner - set to True for cooling applicat" & _
                "ions")
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(42, 67)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(59, 17)
        Me.Label33.TabIndex = 37
        Me.Label33.Text = "Function:"
        '
        'cboFunctionOutput2
        '
        Me.cboFunctionOutput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cboFunctionOutput2.FormattingEnabled = True
        Me.cboFunctionOutput2.Items.AddRange(New Object() {"Disabled", "PID", "On/Off", "Alarm"})
        Me.cboFunctionOutput2.Location = New System.Drawing.Point(103, 63)
        Me.cboFunctionOutput2.Name = "cboFunctionOutput2"
        Me.cboFunctionOutput2.Size = New System.Drawing.Size(98, 25)
        Me.cboFunctionOutput2.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.cboFunctionOutput2, "Selects which algorithm controls the output")
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(50, 36)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(51, 17)
        Me.Label34.TabIndex = 35
        Me.Label34.Text = "Source:"
        '
        'cboSourceOutput2
        '
        Me.cboSourceOutput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cboSourceOutput2.FormattingEnabled = True
        Me.cboSourceOutput2.Items.AddRange(New Object() {"Input 1", "Input 2"})
        Me.cboSourceOutput2.Location = New System.Drawing.Point(103, 32)
        Me.cboSourceOutput2.Name = "cboSourceOutput2"
        Me.cboSourceOutput2.Size = New System.Drawing.Size(98, 25)
        Me.cboSourceOutput2.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.cboSourceOutput2, "Selects which sensor input controls this output")
        '
        'pnlDataLogging
        '
        Me.pnlDataLogging.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDataLogging.Controls.Add(Me.TabControl4)
        Me.pnlDataLogging.Location = New System.Drawing.Point(1267, 393)
        Me.pnlDataLogging.Name = "pnlDataLogging"
        Me.pnlDataLogging.Size = New System.Drawing.Size(510, 250)
        Me.pnlDataLogging.TabIndex = 30
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.tabExternal)
        Me.TabControl4.Location = New System.Drawing.Point(7, 3)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(498, 246)
        Me.TabControl4.TabIndex = 35
        '
        'tabExternal
        '
        Me.tabExternal.BackColor = System.Drawing.Color.White
        Me.tabExternal.Controls.Add(Me.Label55)
        Me.tabExternal.Controls.Add(Me.pnlDataLoggingSettings)
        Me.tabExternal.Controls.Add(Me.txtDataCollectionStatus)
        Me.tabExternal.Controls.Add(Me.btnDataLogStartStop)
        Me.tabExternal.Controls.Add(Me.Label8)
        Me.tabExternal.Location = New System.Drawing.Point(4, 22)
        Me.tabExternal.Name = "tabExternal"
        Me.tabExternal.Padding = New System.Windows.Forms.Padding(3)
        Me.tabExternal.Size = New System.Drawing.Size(490, 220)
        Me.tabExternal.TabIndex = 0
        Me.tabExternal.Text = "PC Data Collection"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Label55.Location = New System.Drawing.Point(5, 1)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(0, 17)
        Me.Label55.TabIndex = 36
        '
        'pnlDataLoggingSettings
        '
        Me.pnlDataLoggingSettings.Controls.Add(Me.btnGraph)
        Me.pnlDataLoggingSettings.Controls.Add(Me.txtGeneratedFilePath)
        Me.pnlDataLoggingSettings.Controls.Add(Me.txtDataSources)
        Me.pnlDataLoggingSettings.Controls.Add(Me.pnlDataSources)
        Me.pnlDataLoggingSettings.Controls.Add(Me.numDataStopSamples)
        Me.pnlDataLoggingSettings.Controls.Add(Me.numDataStopMinutes)
        Me.pnlDataLoggingSettings.Controls.Add(Me.txtDataFilePath)
        Me.pnlDataLoggingSettings.Controls.Add(Me.btnBrowse)
        Me.pnlDataLoggingSettings.Controls.Add(Me.rdoDataContinuous)
        Me.pnlDataLoggingSettings.Controls.Add(Me.numDataNewFileSamples)
        Me.pnlDataLoggingSettings.Controls.Add(Me.numDataSampleRate)
        Me.pnlDataLoggingSettings.Controls.Add(Me.txtDataSampleRate)
        Me.pnlDataLoggingSettings.Controls.Add(Me.rdoDataStopMinutes)
        Me.pnlDataLoggingSettings.Controls.Add(Me.rdoDataStopSamples)
        Me.pnlDataLoggingSettings.Controls.Add(Me.chkDataNewFile)
        Me.pnlDataLoggingSettings.Location = New System.Drawing.Point(6, 3)
        Me.pnlDataLoggingSettings.Name = "pnlDataLoggingSettings"
        Me.pnlDataLoggingSettings.Size = New System.Drawing.Size(484, 185)
        Me.pnlDataLoggingSettings.TabIndex = 35
        '
        'btnGraph
        '
        Me.btnGraph.Location = New System.Drawing.Point(4, 160)
        Me.btnGraph.Name = "btnGraph"
        Me.btnGraph.Size = New System.Drawing.Size(83, 25)
        Me.btnGraph.TabIndex = 33
        Me.btnGraph.Text = "Show Graph"
        Me.btnGraph.UseVisualStyleBackColor = True
        '
        'txtGeneratedFilePath
        '
        Me.txtGeneratedFilePath.AutoSize = True
        Me.txtGeneratedFilePath.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtGeneratedFilePath.Location = New System.Drawing.Point(5, 3)
        Me.txtGeneratedFilePath.Name = "txtGeneratedFilePath"
        Me.txtGeneratedFilePath.Size = New System.Drawing.Size(124, 17)
        Me.txtGeneratedFilePath.TabIndex = 28
        Me.txtGeneratedFilePath.Text = "Generated File Path:"
        '
        'txtDataSources
        '
        Me.txtDataSources.AutoSize = True
        Me.txtDataSources.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtDataSources.Location = New System.Drawing.Point(371, 47)
        Me.txtDataSources.Name = "txtDataSources"
        Me.txtDataSources.Size = New System.Drawing.Size(88, 17)
        Me.txtDataSources.TabIndex = 31
        Me.txtDataSources.Text = "Data Sources:"
        '
        'pnlDataSources
        '
        Me.pnlDataSources.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDataSources.Controls.Add(Me.chkDataInput1)
        Me.pnlDataSources.Controls.Add(Me.chkDataInput2)
        Me.pnlDataSources.Controls.Add(Me.chkDataOutput2)
        Me.pnlDataSources.Controls.Add(Me.chkDataOutput1)
        Me.pnlDataSources.Location = New System.Drawing.Point(365, 67)
        Me.pnlDataSources.Name = "pnlDataSources"
        Me.pnlDataSources.Size = New System.Drawing.Size(103, 91)
        Me.pnlDataSources.TabIndex = 32
        '
        'chkDataInput1
        '
        Me.chkDataInput1.AutoSize = True
        Me.chkDataInput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkDataInput1.Location = New System.Drawing.Point(14, 4)
        Me.chkDataInput1.Name = "chkDataInput1"
        Me.chkDataInput1.Size = New System.Drawing.Size(67, 21)
        Me.chkDataInput1.TabIndex = 13
        Me.chkDataInput1.TabStop = False
        Me.chkDataInput1.Text = "Input 1"
        Me.chkDataInput1.UseVisualStyleBackColor = True
        '
        'chkDataInput2
        '
        Me.chkDataInput2.AutoSize = True
        Me.chkDataInput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkDataInput2.Location = New System.Drawing.Point(14, 23)
        Me.chkDataInput2.Name = "chkDataInput2"
        Me.chkDataInput2.Size = New System.Drawing.Size(67, 21)
        Me.chkDataInput2.TabIndex = 14
        Me.chkDataInput2.TabStop = False
        Me.chkDataInput2.Text = "Input 2"
        Me.chkDataInput2.UseVisualStyleBackColor = True
        '
        'chkDataOutput2
        '
        Me.chkDataOutput2.AutoSize = True
        Me.chkDataOutput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkDataOutput2.Location = New System.Drawing.Point(14, 59)
        Me.chkDataOutput2.Name = "chkDataOutput2"
        Me.chkDataOutput2.Size = New System.Drawing.Size(78, 21)
        Me.chkDataOutput2.TabIndex = 18
        Me.chkDataOutput2.TabStop = False
        Me.chkDataOutput2.Text = "Output 2"
        Me.chkDataOutput2.UseVisualStyleBackColor = True
        '
        'chkDataOutput1
        '
        Me.chkDataOutput1.AutoSize = True
        Me.chkDataOutput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkDataOutput1.Location = New System.Drawing.Point(14, 41)
        Me.chkDataOutput1.Name = "chkDataOutput1"
        Me.chkDataOutput1.Size = New System.Drawing.Size(78, 21)
        Me.chkDataOutput1.TabIndex = 17
        Me.chkDataOutput1.TabStop = False
        Me.chkDataOutput1.Text = "Output 1"
        Me.chkDataOutput1.UseVisualStyleBackColor = True
        '
        'numDataStopSamples
        '
        Me.numDataStopSamples.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numDataStopSamples.Location = New System.Drawing.Point(99, 106)
        Me.numDataStopSamples.Maximum = New Decimal(New Integer() {65500, 0, 0, 0})
        Me.numDataStopSamples.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numDataStopSamples.Name = "numDataStopSamples"
        Me.numDataStopSamples.Size = New System.Drawing.Size(65, 25)
        Me.numDataStopSamples.TabIndex = 17
        Me.numDataStopSamples.TabStop = False
        Me.numDataStopSamples.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numDataStopMinutes
        '
        Me.numDataStopMinutes.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numDataStopMinutes.Location = New System.Drawing.Point(100, 78)
        Me.numDataStopMinutes.Maximum = New Decimal(New Integer() {10080, 0, 0, 0})
        Me.numDataStopMinutes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numDataStopMinutes.Name = "numDataStopMinutes"
        Me.numDataStopMinutes.Size = New System.Drawing.Size(65, 25)
        Me.numDataStopMinutes.TabIndex = 16
        Me.numDataStopMinutes.TabStop = False
        Me.numDataStopMinutes.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtDataFilePath
        '
        Me.txtDataFilePath.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtDataFilePath.Location = New System.Drawing.Point(91, 20)
        Me.txtDataFilePath.Name = "txtDataFilePath"
        Me.txtDataFilePath.Size = New System.Drawing.Size(398, 25)
        Me.txtDataFilePath.TabIndex = 30
        Me.txtDataFilePath.TabStop = False
        '
        'btnBrowse
        '
        Me.btnBrowse.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnBrowse.Location = New System.Drawing.Point(3, 20)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(82, 24)
        Me.btnBrowse.TabIndex = 29
        Me.btnBrowse.TabStop = False
        Me.btnBrowse.Text = "Browse"
        Me.btnBrowse.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'rdoDataContinuous
        '
        Me.rdoDataContinuous.AutoSize = True
        Me.rdoDataContinuous.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rdoDataContinuous.Location = New System.Drawing.Point(5, 137)
        Me.rdoDataContinuous.Name = "rdoDataContinuous"
        Me.rdoDataContinuous.Size = New System.Drawing.Size(91, 21)
        Me.rdoDataContinuous.TabIndex = 15
        Me.rdoDataContinuous.Text = "Continuous"
        Me.rdoDataContinuous.UseVisualStyleBackColor = True
        '
        'numDataNewFileSamples
        '
        Me.numDataNewFileSamples.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numDataNewFileSamples.Location = New System.Drawing.Point(258, 137)
        Me.numDataNewFileSamples.Maximum = New Decimal(New Integer() {65500, 0, 0, 0})
        Me.numDataNewFileSamples.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numDataNewFileSamples.Name = "numDataNewFileSamples"
        Me.numDataNewFileSamples.Size = New System.Drawing.Size(53, 25)
        Me.numDataNewFileSamples.TabIndex = 21
        Me.numDataNewFileSamples.TabStop = False
        Me.numDataNewFileSamples.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numDataNewFileSamples.Visible = False
        '
        'numDataSampleRate
        '
        Me.numDataSampleRate.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numDataSampleRate.Location = New System.Drawing.Point(99, 50)
        Me.numDataSampleRate.Maximum = New Decimal(New Integer() {3600000, 0, 0, 0})
        Me.numDataSampleRate.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numDataSampleRate.Name = "numDataSampleRate"
        Me.numDataSampleRate.Size = New System.Drawing.Size(65, 25)
        Me.numDataSampleRate.TabIndex = 18
        Me.numDataSampleRate.TabStop = False
        Me.numDataSampleRate.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'txtDataSampleRate
        '
        Me.txtDataSampleRate.AutoSize = True
        Me.txtDataSampleRate.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtDataSampleRate.Location = New System.Drawing.Point(5, 52)
        Me.txtDataSampleRate.Name = "txtDataSampleRate"
        Me.txtDataSampleRate.Size = New System.Drawing.Size(252, 17)
        Me.txtDataSampleRate.TabIndex = 19
        Me.txtDataSampleRate.Text = "Sample Rate:                        Milliseconds"
        '
        'rdoDataStopMinutes
        '
        Me.rdoDataStopMinutes.AutoSize = True
        Me.rdoDataStopMinutes.Checked = True
        Me.rdoDataStopMinutes.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rdoDataStopMinutes.Location = New System.Drawing.Point(5, 79)
        Me.rdoDataStopMinutes.Name = "rdoDataStopMinutes"
        Me.rdoDataStopMinutes.Size = New System.Drawing.Size(227, 21)
        Me.rdoDataStopMinutes.TabIndex = 13
        Me.rdoDataStopMinutes.TabStop = True
        Me.rdoDataStopMinutes.Text = "Stop After                        Minutes"
        Me.rdoDataStopMinutes.UseVisualStyleBackColor = True
        '
        'rdoDataStopSamples
        '
        Me.rdoDataStopSamples.AutoSize = True
        Me.rdoDataStopSamples.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rdoDataStopSamples.Location = New System.Drawing.Point(5, 107)
        Me.rdoDataStopSamples.Name = "rdoDataStopSamples"
        Me.rdoDataStopSamples.Size = New System.Drawing.Size(230, 21)
        Me.rdoDataStopSamples.TabIndex = 14
        Me.rdoDataStopSamples.Text = "Stop After                        Samples"
        Me.rdoDataStopSamples.UseVisualStyleBackColor = True
        '
        'chkDataNewFile
        '
        Me.chkDataNewFile.AutoSize = True
        Me.chkDataNewFile.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkDataNewFile.Location = New System.Drawing.Point(103, 138)
        Me.chkDataNewFile.Name = "chkDataNewFile"
        Me.chkDataNewFile.Size = New System.Drawing.Size(271, 21)
        Me.chkDataNewFile.TabIndex = 20
        Me.chkDataNewFile.TabStop = False
        Me.chkDataNewFile.Text = "Create New File After                  Samples"
        Me.chkDataNewFile.UseVisualStyleBackColor = True
        Me.chkDataNewFile.Visible = False
        '
        'txtDataCollectionStatus
        '
        Me.txtDataCollectionStatus.AutoSize = True
        Me.txtDataCollectionStatus.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtDataCollectionStatus.Location = New System.Drawing.Point(193, 194)
        Me.txtDataCollectionStatus.Name = "txtDataCollectionStatus"
        Me.txtDataCollectionStatus.Size = New System.Drawing.Size(81, 17)
        Me.txtDataCollectionStatus.TabIndex = 16
        Me.txtDataCollectionStatus.Text = "Not Running"
        '
        'btnDataLogStartStop
        '
        Me.btnDataLogStartStop.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnDataLogStartStop.Location = New System.Drawing.Point(10, 190)
        Me.btnDataLogStartStop.Name = "btnDataLogStartStop"
        Me.btnDataLogStartStop.Size = New System.Drawing.Size(83, 25)
        Me.btnDataLogStartStop.TabIndex = 12
        Me.btnDataLogStartStop.Text = "Start"
        Me.btnDataLogStartStop.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Label8.Location = New System.Drawing.Point(95, 194)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(103, 17)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Data Collection: "
        '
        'pnlCalibration
        '
        Me.pnlCalibration.BackColor = System.Drawing.SystemColors.Control
        Me.pnlCalibration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCalibration.Controls.Add(Me.btnBeginCalibration)
        Me.pnlCalibration.Controls.Add(Me.numCal1000_4)
        Me.pnlCalibration.Controls.Add(Me.numCal1000_3)
        Me.pnlCalibration.Controls.Add(Me.numCal1000_2)
        Me.pnlCalibration.Controls.Add(Me.Label36)
        Me.pnlCalibration.Controls.Add(Me.numCal1000_1)
        Me.pnlCalibration.Controls.Add(Me.numCal100_4)
        Me.pnlCalibration.Controls.Add(Me.numCal100_3)
        Me.pnlCalibration.Controls.Add(Me.numCal100_2)
        Me.pnlCalibration.Controls.Add(Me.Label5)
        Me.pnlCalibration.Controls.Add(Me.Label3)
        Me.pnlCalibration.Controls.Add(Me.numCal100_1)
        Me.pnlCalibration.Location = New System.Drawing.Point(733, 761)
        Me.pnlCalibration.Name = "pnlCalibration"
        Me.pnlCalibration.Size = New System.Drawing.Size(510, 250)
        Me.pnlCalibration.TabIndex = 34
        '
        'btnBeginCalibration
        '
        Me.btnBeginCalibration.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnBeginCalibration.Location = New System.Drawing.Point(197, 209)
        Me.btnBeginCalibration.Name = "btnBeginCalibration"
        Me.btnBeginCalibration.Size = New System.Drawing.Size(122, 25)
        Me.btnBeginCalibration.TabIndex = 90
        Me.btnBeginCalibration.Text = "Begin Calibration"
        Me.btnBeginCalibration.UseVisualStyleBackColor = True
        '
        'numCal1000_4
        '
        Me.numCal1000_4.DecimalPlaces = 5
        Me.numCal1000_4.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numCal1000_4.Location = New System.Drawing.Point(291, 170)
        Me.numCal1000_4.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numCal1000_4.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.numCal1000_4.Name = "numCal1000_4"
        Me.numCal1000_4.Size = New System.Drawing.Size(120, 25)
        Me.numCal1000_4.TabIndex = 30
        Me.numCal1000_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numCal1000_3
        '
        Me.numCal1000_3.DecimalPlaces = 5
        Me.numCal1000_3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numCal1000_3.Location = New System.Drawing.Point(291, 139)
        Me.numCal1000_3.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numCal1000_3.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.numCal1000_3.Name = "numCal1000_3"
        Me.numCal1000_3.Size = New System.Drawing.Size(120, 25)
        Me.numCal1000_3.TabIndex = 29
        Me.numCal1000_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numCal1000_2
        '
        Me.numCal1000_2.DecimalPlaces = 5
        Me.numCal1000_2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numCal1000_2.Location = New System.Drawing.Point(291, 108)
        Me.numCal1000_2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numCal1000_2.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.numCal1000_2.Name = "numCal1000_2"
        Me.numCal1000_2.Size = New System.Drawing.Size(120, 25)
        Me.numCal1000_2.TabIndex = 28
        Me.numCal1000_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(323, 51)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(71, 17)
        Me.Label36.TabIndex = 27
        Me.Label36.Text = "1000 Ohm:"
        '
        'numCal1000_1
        '
        Me.numCal1000_1.DecimalPlaces = 5
        Me.numCal1000_1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numCal1000_1.Location = New System.Drawing.Point(291, 77)
        Me.numCal1000_1.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numCal1000_1.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.numCal1000_1.Name = "numCal1000_1"
        Me.numCal1000_1.Size = New System.Drawing.Size(120, 25)
        Me.numCal1000_1.TabIndex = 26
        Me.numCal1000_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numCal100_4
        '
        Me.numCal100_4.DecimalPlaces = 5
        Me.numCal100_4.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numCal100_4.Location = New System.Drawing.Point(115, 170)
        Me.numCal100_4.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numCal100_4.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.numCal100_4.Name = "numCal100_4"
        Me.numCal100_4.Size = New System.Drawing.Size(120, 25)
        Me.numCal100_4.TabIndex = 25
        Me.numCal100_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numCal100_3
        '
        Me.numCal100_3.DecimalPlaces = 5
        Me.numCal100_3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numCal100_3.Location = New System.Drawing.Point(115, 139)
        Me.numCal100_3.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numCal100_3.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.numCal100_3.Name = "numCal100_3"
        Me.numCal100_3.Size = New System.Drawing.Size(120, 25)
        Me.numCal100_3.TabIndex = 24
        Me.numCal100_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numCal100_2
        '
        Me.numCal100_2.DecimalPlaces = 5
        Me.numCal100_2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numCal100_2.Location = New System.Drawing.Point(115, 108)
        Me.numCal100_2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numCal100_2.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.numCal100_2.Name = "numCal100_2"
        Me.numCal100_2.Size = New System.Drawing.Size(120, 25)
        Me.numCal100_2.TabIndex = 23
        Me.numCal100_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(147, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 17)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "100 Ohm:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(174, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 37)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Calibration"
        '
        'numCal100_1
        '
        Me.numCal100_1.DecimalPlaces = 5
        Me.numCal100_1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numCal100_1.Location = New System.Drawing.Point(115, 77)
        Me.numCal100_1.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numCal100_1.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.numCal100_1.Name = "numCal100_1"
        Me.numCal100_1.Size = New System.Drawing.Size(120, 25)
        Me.numCal100_1.TabIndex = 19
        Me.numCal100_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pnlAutotuninginProgress
        '
        Me.pnlAutotuninginProgress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlAutotuninginProgress.Controls.Add(Me.txtAutotuneStatus)
        Me.pnlAutotuninginProgress.Controls.Add(Me.Panel4)
        Me.pnlAutotuninginProgress.Controls.Add(Me.btnAutotuneCancel)
        Me.pnlAutotuninginProgress.Controls.Add(Me.txtpleaseWait)
        Me.pnlAutotuninginProgress.Controls.Add(Me.txtAutotuningTitle)
        Me.pnlAutotuninginProgress.Location = New System.Drawing.Point(204, 761)
        Me.pnlAutotuninginProgress.Name = "pnlAutotuninginProgress"
        Me.pnlAutotuninginProgress.Size = New System.Drawing.Size(510, 250)
        Me.pnlAutotuninginProgress.TabIndex = 35
        '
        'txtAutotuneStatus
        '
        Me.txtAutotuneStatus.AutoSize = True
        Me.txtAutotuneStatus.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtAutotuneStatus.Location = New System.Drawing.Point(30, 169)
        Me.txtAutotuneStatus.Name = "txtAutotuneStatus"
        Me.txtAutotuneStatus.Size = New System.Drawing.Size(123, 17)
        Me.txtAutotuneStatus.TabIndex = 31
        Me.txtAutotuneStatus.Text = "Status: Ramping Up"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Location = New System.Drawing.Point(49, 29)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(409, 72)
        Me.Panel4.TabIndex = 89
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.txtAutotuneTemperature2)
        Me.Panel5.Location = New System.Drawing.Point(248, 7)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(153, 57)
        Me.Panel5.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Label4.Location = New System.Drawing.Point(52, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 17)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Input 2"
        '
        'txtAutotuneTemperature2
        '
        Me.txtAutotuneTemperature2.AutoSize = True
        Me.txtAutotuneTemperature2.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAutotuneTemperature2.Location = New System.Drawing.Point(20, 16)
        Me.txtAutotuneTemperature2.Name = "txtAutotuneTemperature2"
        Me.txtAutotuneTemperature2.Size = New System.Drawing.Size(73, 37)
        Me.txtAutotuneTemperature2.TabIndex = 5
        Me.txtAutotuneTemperature2.Text = "      –"
        Me.txtAutotuneTemperature2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label48)
        Me.Panel6.Controls.Add(Me.txtAutotuneTemperature1)
        Me.Panel6.Location = New System.Drawing.Point(7, 7)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(153, 57)
        Me.Panel6.TabIndex = 0
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Label48.Location = New System.Drawing.Point(53, 4)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(52, 17)
        Me.Label48.TabIndex = 9
        Me.Label48.Text = "Input 1 "
        '
        'txtAutotuneTemperature1
        '
        Me.txtAutotuneTemperature1.AutoSize = True
        Me.txtAutotuneTemperature1.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAutotuneTemperature1.Location = New System.Drawing.Point(21, 16)
        Me.txtAutotuneTemperature1.Name = "txtAutotuneTemperature1"
        Me.txtAutotuneTemperature1.Size = New System.Drawing.Size(73, 37)
        Me.txtAutotuneTemperature1.TabIndex = 4
        Me.txtAutotuneTemperature1.Text = "      –"
        Me.txtAutotuneTemperature1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAutotuneCancel
        '
        Me.btnAutotuneCancel.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnAutotuneCancel.Location = New System.Drawing.Point(386, 207)
        Me.btnAutotuneCancel.Name = "btnAutotuneCancel"
        Me.btnAutotuneCancel.Size = New System.Drawing.Size(105, 25)
        Me.btnAutotuneCancel.TabIndex = 84
        Me.btnAutotuneCancel.Text = "Cancel"
        Me.btnAutotuneCancel.UseVisualStyleBackColor = True
        '
        'txtpleaseWait
        '
        Me.txtpleaseWait.AutoSize = True
        Me.txtpleaseWait.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpleaseWait.Location = New System.Drawing.Point(14, 202)
        Me.txtpleaseWait.Name = "txtpleaseWait"
        Me.txtpleaseWait.Size = New System.Drawing.Size(126, 30)
        Me.txtpleaseWait.TabIndex = 6
        Me.txtpleaseWait.Text = "Please Wait"
        '
        'txtAutotuningTitle
        '
        Me.txtAutotuningTitle.AutoSize = True
        Me.txtAutotuningTitle.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAutotuningTitle.Location = New System.Drawing.Point(12, 134)
        Me.txtAutotuningTitle.Name = "txtAutotuningTitle"
        Me.txtAutotuningTitle.Size = New System.Drawing.Size(435, 37)
        Me.txtAutotuningTitle.TabIndex = 5
        Me.txtAutotuningTitle.Text = "Autotuning Output 1 in Progress"
        '
        'pnlAutotune
        '
        Me.pnlAutotune.BackColor = System.Drawing.SystemColors.Control
        Me.pnlAutotune.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlAutotune.Controls.Add(Me.TabControl3)
        Me.pnlAutotune.Location = New System.Drawing.Point(733, 393)
        Me.pnlAutotune.Name = "pnlAutotune"
        Me.pnlAutotune.Size = New System.Drawing.Size(510, 250)
        Me.pnlAutotune.TabIndex = 36
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.tabAutotuneOutput1)
        Me.TabControl3.Controls.Add(Me.tabAutotuneOutput2)
        Me.TabControl3.Location = New System.Drawing.Point(10, 10)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(489, 233)
        Me.TabControl3.TabIndex = 11
        '
        'tabAutotuneOutput1
        '
        Me.tabAutotuneOutput1.BackColor = System.Drawing.Color.White
        Me.tabAutotuneOutput1.Controls.Add(Me.numIntendedSetpointOutput1)
        Me.tabAutotuneOutput1.Controls.Add(Me.Label9)
        Me.tabAutotuneOutput1.Controls.Add(Me.btnAutotuneOutput1)
        Me.tabAutotuneOutput1.Controls.Add(Me.numAutotuneOutputStepOutput1)
        Me.tabAutotuneOutput1.Controls.Add(Me.numAutotuneBandOutput1)
        Me.tabAutotuneOutput1.Controls.Add(Me.Label26)
        Me.tabAutotuneOutput1.Controls.Add(Me.Label54)
        Me.tabAutotuneOutput1.Controls.Add(Me.Label73)
        Me.tabAutotuneOutput1.Controls.Add(Me.Label74)
        Me.tabAutotuneOutput1.Controls.Add(Me.Label75)
        Me.tabAutotuneOutput1.Controls.Add(Me.Label78)
        Me.tabAutotuneOutput1.Controls.Add(Me.Label79)
        Me.tabAutotuneOutput1.Controls.Add(Me.Label80)
        Me.tabAutotuneOutput1.Location = New System.Drawing.Point(4, 22)
        Me.tabAutotuneOutput1.Name = "tabAutotuneOutput1"
        Me.tabAutotuneOutput1.Padding = New System.Windows.Forms.Padding(3)
        Me.tabAutotuneOutput1.Size = New System.Drawing.Size(481, 207)
        Me.tabAutotuneOutput1.TabIndex = 0
        Me.tabAutotuneOutput1.Text = "Output 1"
        '
        'numIntendedSetpointOutput1
        '
        Me.numIntendedSetpointOutput1.DecimalPlaces = 1
        Me.numIntendedSetpointOutput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numIntendedSetpointOutput1.Location = New System.Drawing.Point(246, 102)
        Me.numIntendedSetpointOutput1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numIntendedSetpointOutput1.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.numIntendedSetpointOutput1.Name = "numIntendedSetpointOutput1"
        Me.numIntendedSetpointOutput1.Size = New System.Drawing.Size(95, 25)
        Me.numIntendedSetpointOutput1.TabIndex = 65
        Me.numIntendedSetpointOutput1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numIntendedSetpointOutput1, "Autotuning will occur around this temperature")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(122, 106)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(114, 17)
        Me.Label9.TabIndex = 64
        Me.Label9.Text = "Intended Setpoint:"
        '
        'btnAutotuneOutput1
        '
        Me.btnAutotuneOutput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnAutotuneOutput1.Location = New System.Drawing.Point(166, 148)
        Me.btnAutotuneOutput1.Name = "btnAutotuneOutput1"
        Me.btnAutotuneOutput1.Size = New System.Drawing.Size(160, 25)
        Me.btnAutotuneOutput1.TabIndex = 63
        Me.btnAutotuneOutput1.Text = "Autotune Output 1"
        Me.btnAutotuneOutput1.UseVisualStyleBackColor = True
        '
        'numAutotuneOutputStepOutput1
        '
        Me.numAutotuneOutputStepOutput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numAutotuneOutputStepOutput1.Location = New System.Drawing.Point(246, 66)
        Me.numAutotuneOutputStepOutput1.Name = "numAutotuneOutputStepOutput1"
        Me.numAutotuneOutputStepOutput1.Size = New System.Drawing.Size(95, 25)
        Me.numAutotuneOutputStepOutput1.TabIndex = 61
        Me.numAutotuneOutputStepOutput1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numAutotuneOutputStepOutput1, "The maximum output duty cycle while autotuning")
        Me.numAutotuneOutputStepOutput1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numAutotuneBandOutput1
        '
        Me.numAutotuneBandOutput1.DecimalPlaces = 1
        Me.numAutotuneBandOutput1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numAutotuneBandOutput1.Location = New System.Drawing.Point(246, 35)
        Me.numAutotuneBandOutput1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numAutotuneBandOutput1.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.numAutotuneBandOutput1.Name = "numAutotuneBandOutput1"
        Me.numAutotuneBandOutput1.Size = New System.Drawing.Size(95, 25)
        Me.numAutotuneBandOutput1.TabIndex = 60
        Me.numAutotuneBandOutput1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numAutotuneBandOutput1, "The number of degrees above and below Intended Setpoint the autotuning algorithm " & _
                "will attempt to vary temperature ")
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(107, 69)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(137, 17)
        Me.Label26.TabIndex = 52
        Me.Label26.Text = "Autotune Output Step:"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(148, 39)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(96, 17)
        Me.Label54.TabIndex = 51
        Me.Label54.Text = "Autotune Band:"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(265, 97)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(0, 17)
        Me.Label73.TabIndex = 33
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(267, 71)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(0, 17)
        Me.Label74.TabIndex = 31
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(20, 124)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(0, 17)
        Me.Label75.TabIndex = 29
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(4, 97)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(0, 17)
        Me.Label78.TabIndex = 23
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(42, 67)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(0, 17)
        Me.Label79.TabIndex = 21
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(50, 36)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(0, 17)
        Me.Label80.TabIndex = 19
        '
        'tabAutotuneOutput2
        '
        Me.tabAutotuneOutput2.BackColor = System.Drawing.Color.White
        Me.tabAutotuneOutput2.Controls.Add(Me.numIntendedSetpointOutput2)
        Me.tabAutotuneOutput2.Controls.Add(Me.Label10)
        Me.tabAutotuneOutput2.Controls.Add(Me.btnAutotuneOutput2)
        Me.tabAutotuneOutput2.Controls.Add(Me.numAutotuneOutputStepOutput2)
        Me.tabAutotuneOutput2.Controls.Add(Me.numAutotuneBandOutput2)
        Me.tabAutotuneOutput2.Controls.Add(Me.Label11)
        Me.tabAutotuneOutput2.Controls.Add(Me.Label12)
        Me.tabAutotuneOutput2.Controls.Add(Me.Label76)
        Me.tabAutotuneOutput2.Controls.Add(Me.Label77)
        Me.tabAutotuneOutput2.Controls.Add(Me.Label88)
        Me.tabAutotuneOutput2.Controls.Add(Me.Label91)
        Me.tabAutotuneOutput2.Controls.Add(Me.Label92)
        Me.tabAutotuneOutput2.Location = New System.Drawing.Point(4, 22)
        Me.tabAutotuneOutput2.Name = "tabAutotuneOutput2"
        Me.tabAutotuneOutput2.Padding = New System.Windows.Forms.Padding(3)
        Me.tabAutotuneOutput2.Size = New System.Drawing.Size(481, 207)
        Me.tabAutotuneOutput2.TabIndex = 1
        Me.tabAutotuneOutput2.Text = "Output 2"
        '
        'numIntendedSetpointOutput2
        '
        Me.numIntendedSetpointOutput2.DecimalPlaces = 1
        Me.numIntendedSetpointOutput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numIntendedSetpointOutput2.Location = New System.Drawing.Point(246, 102)
        Me.numIntendedSetpointOutput2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numIntendedSetpointOutput2.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.numIntendedSetpointOutput2.Name = "numIntendedSetpointOutput2"
        Me.numIntendedSetpointOutput2.Size = New System.Drawing.Size(95, 25)
        Me.numIntendedSetpointOutput2.TabIndex = 85
        Me.numIntendedSetpointOutput2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numIntendedSetpointOutput2, "Autotuning will occur around this temperature")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(122, 106)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(114, 17)
        Me.Label10.TabIndex = 84
        Me.Label10.Text = "Intended Setpoint:"
        '
        'btnAutotuneOutput2
        '
        Me.btnAutotuneOutput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnAutotuneOutput2.Location = New System.Drawing.Point(166, 148)
        Me.btnAutotuneOutput2.Name = "btnAutotuneOutput2"
        Me.btnAutotuneOutput2.Size = New System.Drawing.Size(160, 25)
        Me.btnAutotuneOutput2.TabIndex = 83
        Me.btnAutotuneOutput2.Text = "Autotune Output 2"
        Me.btnAutotuneOutput2.UseVisualStyleBackColor = True
        '
        'numAutotuneOutputStepOutput2
        '
        Me.numAutotuneOutputStepOutput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numAutotuneOutputStepOutput2.Location = New System.Drawing.Point(246, 66)
        Me.numAutotuneOutputStepOutput2.Name = "numAutotuneOutputStepOutput2"
        Me.numAutotuneOutputStepOutput2.Size = New System.Drawing.Size(95, 25)
        Me.numAutotuneOutputStepOutput2.TabIndex = 82
        Me.numAutotuneOutputStepOutput2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numAutotuneOutputStepOutput2, "The maximum output duty cycle while autotuning")
        Me.numAutotuneOutputStepOutput2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numAutotuneBandOutput2
        '
        Me.numAutotuneBandOutput2.DecimalPlaces = 1
        Me.numAutotuneBandOutput2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numAutotuneBandOutput2.Location = New System.Drawing.Point(246, 35)
        Me.numAutotuneBandOutput2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numAutotuneBandOutput2.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.numAutotuneBandOutput2.Name = "numAutotuneBandOutput2"
        Me.numAutotuneBandOutput2.Size = New System.Drawing.Size(95, 25)
        Me.numAutotuneBandOutput2.TabIndex = 81
        Me.numAutotuneBandOutput2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numAutotuneBandOutput2, "The number of degrees above and below Intended Setpoint the autotuning algorithm " & _
                "will attempt to vary temperature ")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(107, 69)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(137, 17)
        Me.Label11.TabIndex = 80
        Me.Label11.Text = "Autotune Output Step:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(148, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 17)
        Me.Label12.TabIndex = 79
        Me.Label12.Text = "Autotune Band:"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(265, 97)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(0, 17)
        Me.Label76.TabIndex = 77
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(267, 71)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(0, 17)
        Me.Label77.TabIndex = 76
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(459, 49)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(0, 17)
        Me.Label88.TabIndex = 74
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(48, 69)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(0, 17)
        Me.Label91.TabIndex = 68
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(56, 40)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(0, 17)
        Me.Label92.TabIndex = 67
        '
        'pnlStatusBox
        '
        Me.pnlStatusBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlStatusBox.Controls.Add(Me.txtStatusBox)
        Me.pnlStatusBox.Location = New System.Drawing.Point(204, 327)
        Me.pnlStatusBox.Name = "pnlStatusBox"
        Me.pnlStatusBox.Size = New System.Drawing.Size(510, 20)
        Me.pnlStatusBox.TabIndex = 37
        Me.pnlStatusBox.Visible = False
        '
        'txtStatusBox
        '
        Me.txtStatusBox.AutoSize = True
        Me.txtStatusBox.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtStatusBox.Location = New System.Drawing.Point(5, 1)
        Me.txtStatusBox.Name = "txtStatusBox"
        Me.txtStatusBox.Size = New System.Drawing.Size(405, 17)
        Me.txtStatusBox.TabIndex = 0
        Me.txtStatusBox.Text = "Input1: xx.xx°C     Input 2: xx.xx°C     PC Data Collection: Not Running"
        '
        'btnStatus
        '
        Me.btnStatus.BackColor = System.Drawing.SystemColors.Control
        Me.btnStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnStatus.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.btnStatus.Location = New System.Drawing.Point(23, 73)
        Me.btnStatus.Name = "btnStatus"
        Me.btnStatus.Size = New System.Drawing.Size(182, 29)
        Me.btnStatus.TabIndex = 38
        Me.btnStatus.Text = "Status"
        Me.btnStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnInputSettings
        '
        Me.btnInputSettings.BackColor = System.Drawing.Color.Gainsboro
        Me.btnInputSettings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnInputSettings.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnInputSettings.Location = New System.Drawing.Point(23, 102)
        Me.btnInputSettings.Name = "btnInputSettings"
        Me.btnInputSettings.Size = New System.Drawing.Size(182, 29)
        Me.btnInputSettings.TabIndex = 39
        Me.btnInputSettings.Text = "General Settings"
        Me.btnInputSettings.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnOutputSettings
        '
        Me.btnOutputSettings.BackColor = System.Drawing.SystemColors.Control
        Me.btnOutputSettings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnOutputSettings.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOutputSettings.Location = New System.Drawing.Point(23, 131)
        Me.btnOutputSettings.Name = "btnOutputSettings"
        Me.btnOutputSettings.Size = New System.Drawing.Size(182, 29)
        Me.btnOutputSettings.TabIndex = 40
        Me.btnOutputSettings.Text = "Output Settings"
        Me.btnOutputSettings.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPIDSettings
        '
        Me.btnPIDSettings.BackColor = System.Drawing.SystemColors.Control
        Me.btnPIDSettings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnPIDSettings.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPIDSettings.Location = New System.Drawing.Point(23, 160)
        Me.btnPIDSettings.Name = "btnPIDSettings"
        Me.btnPIDSettings.Size = New System.Drawing.Size(182, 29)
        Me.btnPIDSettings.TabIndex = 41
        Me.btnPIDSettings.Text = "PID Settings"
        Me.btnPIDSettings.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAutotune
        '
        Me.btnAutotune.BackColor = System.Drawing.SystemColors.Control
        Me.btnAutotune.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnAutotune.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAutotune.Location = New System.Drawing.Point(23, 189)
        Me.btnAutotune.Name = "btnAutotune"
        Me.btnAutotune.Size = New System.Drawing.Size(182, 29)
        Me.btnAutotune.TabIndex = 42
        Me.btnAutotune.Text = "Autotune"
        Me.btnAutotune.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDataCollectionSettings
        '
        Me.btnDataCollectionSettings.BackColor = System.Drawing.SystemColors.Control
        Me.btnDataCollectionSettings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnDataCollectionSettings.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDataCollectionSettings.Location = New System.Drawing.Point(23, 218)
        Me.btnDataCollectionSettings.Name = "btnDataCollectionSettings"
        Me.btnDataCollectionSettings.Size = New System.Drawing.Size(182, 29)
        Me.btnDataCollectionSettings.TabIndex = 43
        Me.btnDataCollectionSettings.Text = "Data Collection"
        Me.btnDataCollectionSettings.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdCalibrate
        '
        Me.cmdCalibrate.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdCalibrate.Location = New System.Drawing.Point(29, 248)
        Me.cmdCalibrate.Name = "cmdCalibrate"
        Me.cmdCalibrate.Size = New System.Drawing.Size(169, 25)
        Me.cmdCalibrate.TabIndex = 47
        Me.cmdCalibrate.Text = "Calibrate"
        Me.cmdCalibrate.UseVisualStyleBackColor = True
        Me.cmdCalibrate.Visible = False
        '
        'btnWriteConfig
        '
        Me.btnWriteConfig.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnWriteConfig.Location = New System.Drawing.Point(29, 274)
        Me.btnWriteConfig.Name = "btnWriteConfig"
        Me.btnWriteConfig.Size = New System.Drawing.Size(169, 25)
        Me.btnWriteConfig.TabIndex = 45
        Me.btnWriteConfig.Text = "Write Settings to Device"
        Me.btnWriteConfig.UseVisualStyleBackColor = True
        '
        'btnConnect
        '
        Me.btnConnect.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnConnect.Location = New System.Drawing.Point(29, 299)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(169, 25)
        Me.btnConnect.TabIndex = 44
        Me.btnConnect.Text = "Connect to Device"
        Me.btnConnect.UseVisualStyleBackColor = True
        '
        'UpdateStatusTimer
        '
        Me.UpdateStatusTimer.Interval = 50
        '
        'OneSecondTimer
        '
        Me.OneSecondTimer.Interval = 1000
        '
        'btnBootloader
        '
        Me.btnBootloader.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnBootloader.Location = New System.Drawing.Point(29, 325)
        Me.btnBootloader.Name = "btnBootloader"
        Me.btnBootloader.Size = New System.Drawing.Size(169, 25)
        Me.btnBootloader.TabIndex = 48
        Me.btnBootloader.Text = "Bootloader"
        Me.btnBootloader.UseVisualStyleBackColor = True
        Me.btnBootloader.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'OneMinuteTimer
        '
        Me.OneMinuteTimer.Interval = 60000
        '
        'EvalBoardManualToolStripMenuItem
        '
        Me.EvalBoardManualToolStripMenuItem.Name = "EvalBoardManualToolStripMenuItem"
        Me.EvalBoardManualToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.EvalBoardManualToolStripMenuItem.Text = "Eval Board Manual"
        '
        'CT435_Utilities
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.BackgroundLarge
        Me.ClientSize = New System.Drawing.Size(1793, 1064)
        Me.Controls.Add(Me.btnBootloader)
        Me.Controls.Add(Me.cmdCalibrate)
        Me.Controls.Add(Me.btnWriteConfig)
        Me.Controls.Add(Me.btnConnect)
        Me.Controls.Add(Me.btnDataCollectionSettings)
        Me.Controls.Add(Me.btnAutotune)
        Me.Controls.Add(Me.btnPIDSettings)
        Me.Controls.Add(Me.btnOutputSettings)
        Me.Controls.Add(Me.btnInputSettings)
        Me.Controls.Add(Me.btnStatus)
        Me.Controls.Add(Me.pnlStatusBox)
        Me.Controls.Add(Me.pnlAutotune)
        Me.Controls.Add(Me.pnlAutotuninginProgress)
        Me.Controls.Add(Me.pnlCalibration)
        Me.Controls.Add(Me.pnlDataLogging)
        Me.Controls.Add(Me.pnlOutputSettings)
        Me.Controls.Add(Me.pnlPIDSettings)
        Me.Controls.Add(Me.pnlGeneralSettings)
        Me.Controls.Add(Me.pnlStatus)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "CT435_Utilities"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CT435 Utilities"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.pnlStatus.ResumeLayout(False)
        Me.pnlStatus.PerformLayout()
        CType(Me.numErrors, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnlGeneralSettings.ResumeLayout(False)
        Me.pnlGeneralSettings.PerformLayout()
        CType(Me.numModbusAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOffset2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOffset1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPIDSettings.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPIDOutput1.ResumeLayout(False)
        Me.TabPIDOutput1.PerformLayout()
        CType(Me.numTuOutput1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numKuOutput1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSampleTimeOutput1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numKdOutput1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numKiOutput1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numKpOutput1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPIDOutput2.ResumeLayout(False)
        Me.TabPIDOutput2.PerformLayout()
        CType(Me.numTuOutput2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numKuOutput2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSampleTimeOutput2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numKdOutput2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numKiOutput2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numKpOutput2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOutputSettings.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tabOutput1.ResumeLayout(False)
        Me.tabOutput1.PerformLayout()
        CType(Me.numMaxDutyCycleOutput1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMinDutyCycleOutput1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHysteresisOutput1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetpointOutput1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOutput2.ResumeLayout(False)
        Me.tabOutput2.PerformLayout()
        CType(Me.numMaxDutyCycleOutput2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMinDutyCycleOutput2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHysteresisOutput2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetpointOutput2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDataLogging.ResumeLayout(False)
        Me.TabControl4.ResumeLayout(False)
        Me.tabExternal.ResumeLayout(False)
        Me.tabExternal.PerformLayout()
        Me.pnlDataLoggingSettings.ResumeLayout(False)
        Me.pnlDataLoggingSettings.PerformLayout()
        Me.pnlDataSources.ResumeLayout(False)
        Me.pnlDataSources.PerformLayout()
        CType(Me.numDataStopSamples, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDataStopMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDataNewFileSamples, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDataSampleRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCalibration.ResumeLayout(False)
        Me.pnlCalibration.PerformLayout()
        CType(Me.numCal1000_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCal1000_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCal1000_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCal1000_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCal100_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCal100_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCal100_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCal100_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAutotuninginProgress.ResumeLayout(False)
        Me.pnlAutotuninginProgress.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.pnlAutotune.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.tabAutotuneOutput1.ResumeLayout(False)
        Me.tabAutotuneOutput1.PerformLayout()
        CType(Me.numIntendedSetpointOutput1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAutotuneOutputStepOutput1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAutotuneBandOutput1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAutotuneOutput2.ResumeLayout(False)
        Me.tabAutotuneOutput2.PerformLayout()
        CType(Me.numIntendedSetpointOutput2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAutotuneOutputStepOutput2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAutotuneBandOutput2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlStatusBox.ResumeLayout(False)
        Me.pnlStatusBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
