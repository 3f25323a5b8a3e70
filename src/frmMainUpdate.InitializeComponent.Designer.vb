Partial Class frmMainUpdate
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainUpdate))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnCOMPortReport = New System.Windows.Forms.Button()
        Me.gbxFirmwareVersion = New System.Windows.Forms.GroupBox()
        Me.optProCurrentVersion = New System.Windows.Forms.RadioButton()
        Me.optProPreviousVersion = New System.Windows.Forms.RadioButton()
        Me.gbxProPlusFirmwareVersion = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.optProPlusCurrentVersion = New System.Windows.Forms.RadioButton()
        Me.optProPlusBETAVersion = New System.Windows.Forms.RadioButton()
        Me.optProPlusPreviousVersion = New System.Windows.Forms.RadioButton()
        Me.btnProPlusWaitForUpdateSuccess = New System.Windows.Forms.Button()
        Me.btnProPlusWaitForSendUpdate = New System.Windows.Forms.Button()
        Me.btnProPlusRequestVersionReport = New System.Windows.Forms.Button()
        Me.btnWaitForVersionReport = New System.Windows.Forms.Button()
        Me.btnProPlusSendUpdate = New System.Windows.Forms.Button()
        Me.nudEmulatorDelay = New System.Windows.Forms.NumericUpDown()
        Me.nudProPlusXOffTimeout = New System.Windows.Forms.NumericUpDown()
        Me.nudProPlusXonTimeout = New System.Windows.Forms.NumericUpDown()
        Me.cbxBaudRate = New System.Windows.Forms.ComboBox()
        Me.pbxDiagnosticLorbeTroProPlusScreen = New System.Windows.Forms.PictureBox()
        Me.pbxDiagnosticLorbeTroProScreen = New System.Windows.Forms.PictureBox()
        Me.nudFirstLineDelay = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnConnectLorbeTroHelp = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComPortLbl = New System.Windows.Forms.Label()
        Me.lbxCOMPorts = New System.Windows.Forms.ListBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pgbLoadLowProgressBar = New System.Windows.Forms.ProgressBar()
        Me.btnConnectLorbeTroCancel = New System.Windows.Forms.Button()
        Me.SerialPortUpdate = New System.IO.Ports.SerialPort(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageConnect = New System.Windows.Forms.TabPage()
        Me.lblConnectPictureDescription = New System.Windows.Forms.Label()
        Me.lblConnectQuestionMark = New System.Windows.Forms.Label()
        Me.pbxConnectConnectionsPicture1 = New System.Windows.Forms.PictureBox()
        Me.gbxConnectSelectModel = New System.Windows.Forms.GroupBox()
        Me.rbtConnectModelIDontKnow = New System.Windows.Forms.RadioButton()
        Me.rbtConnectModelLorbeTroPro = New System.Windows.Forms.RadioButton()
        Me.rbtConnectModelLorbeTroProPlus = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblConnectInstructions = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnSetupNext = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabPageDiagnosticsScreen = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.lblDiagnosticInstructions = New System.Windows.Forms.Label()
        Me.btnDiagnosticScreenHelp = New System.Windows.Forms.Button()
        Me.btnDiagnosticScreenCancel = New System.Windows.Forms.Button()
        Me.btnDiagnosticScreenBack = New System.Windows.Forms.Button()
        Me.btnDiagnosticScreenNext = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TabPageCOMPortSettings = New System.Windows.Forms.TabPage()
        Me.grpCOMSettingProgress = New System.Windows.Forms.GroupBox()
        Me.btnCOMSettingsSearchForProPlus = New System.Windows.Forms.Button()
        Me.pgbCOMSettingsProgressBar = New System.Windows.Forms.ProgressBar()
        Me.lblCOMSettingsProgressStatus = New System.Windows.Forms.Label()
        Me.btnCOMPortSettingsHelp = New System.Windows.Forms.Button()
        Me.btnCOMPortSettingsCancel = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lblCOMPortSettingsInstructions = New System.Windows.Forms.Label()
        Me.btnCOMPortSettingsBack = New System.Windows.Forms.Button()
        Me.btnCOMPortSettingsNext = New System.Windows.Forms.Button()
        Me.lblCOMSettingsMessage = New System.Windows.Forms.Label()
        Me.TabPageProPlus = New System.Windows.Forms.TabPage()
        Me.gbxProPlusInstructions = New System.Windows.Forms.GroupBox()
        Me.lblProPlusInstructions = New System.Windows.Forms.Label()
        Me.gbxSearchForPro = New System.Windows.Forms.GroupBox()
        Me.btnProPlusNext = New System.Windows.Forms.Button()
        Me.btnProPlusBack = New System.Windows.Forms.Button()
        Me.btnProPlusCancel = New System.Windows.Forms.Button()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.pgbProPlusProgressBar = New System.Windows.Forms.ProgressBar()
        Me.lblProPlusStatus = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabPageLoadLow = New System.Windows.Forms.TabPage()
        Me.btnLoadLowBack = New System.Windows.Forms.Button()
        Me.btnLoadLowNext = New System.Windows.Forms.Button()
        Me.btnLoadLow = New System.Windows.Forms.Button()
        Me.btnLoadLowUploadFailed = New System.Windows.Forms.Button()
        Me.gbxLoadLowInstructions = New System.Windows.Forms.GroupBox()
        Me.lblLoadLowInstructions = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblLoadLowPart2Status = New System.Windows.Forms.Label()
        Me.lblLoadLowPart1Status = New System.Windows.Forms.Label()
        Me.btnLoadLowCancel = New System.Windows.Forms.Button()
        Me.lblLoadLowMessage = New System.Windows.Forms.Label()
        Me.TabPageLoadHigh = New System.Windows.Forms.TabPage()
        Me.btnLoadHighUploadFailed = New System.Windows.Forms.Button()
        Me.btnLoadHighNext = New System.Windows.Forms.Button()
        Me.btnLoadHighBack = New System.Windows.Forms.Button()
        Me.btnLoadHighCancel = New System.Windows.Forms.Button()
        Me.btnLoadHigh = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.pgbLoadHighProgressBar = New System.Windows.Forms.ProgressBar()
        Me.lblLoadHighPart2Status = New System.Windows.Forms.Label()
        Me.lblLoadHighPart1Status = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.lblLoadHighInstructions = New System.Windows.Forms.Label()
        Me.lblLoadHighMessage = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TabPageConfirmUpdate = New System.Windows.Forms.TabPage()
        Me.btnConfirmUpdateHelp = New System.Windows.Forms.Button()
        Me.btnConfirmUpdateStartAgain = New System.Windows.Forms.Button()
        Me.btnConfirmUpdateNext = New System.Windows.Forms.Button()
        Me.lblConfirmUpdateMessageDate = New System.Windows.Forms.Label()
        Me.gbxConfirmUpdateInstructions = New System.Windows.Forms.GroupBox()
        Me.lblConfirmUpdateInstructions = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TabPageFinish = New System.Windows.Forms.TabPage()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btnFinishHelp = New System.Windows.Forms.Button()
        Me.lblFinishMessage = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblFinishInstructions = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnFinishStartAgain = New System.Windows.Forms.Button()
        Me.btnFinishFinish = New System.Windows.Forms.Button()
        Me.TabPageHelp = New System.Windows.Forms.TabPage()
        Me.lblHelpVersion = New System.Windows.Forms.Label()
        Me.cbxHelpLogEvents = New System.Windows.Forms.CheckBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.wbrHelp = New System.Windows.Forms.WebBrowser()
        Me.lnkALLARIAEmail = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblALLARIAAddress = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lnkHelpALLARIA = New System.Windows.Forms.LinkLabel()
        Me.btnHelpStartAgain = New System.Windows.Forms.Button()
        Me.btnGoToDebugPage = New System.Windows.Forms.Button()
        Me.btnHelpSNChange = New System.Windows.Forms.Button()
        Me.TabPageDebug = New System.Windows.Forms.TabPage()
        Me.tbxDebugTabPaths = New System.Windows.Forms.TextBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.btnMakeHex = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tbxAPPHEXBATPath = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbxCompilerPath = New System.Windows.Forms.TextBox()
        Me.tbxOutputPath = New System.Windows.Forms.TextBox()
        Me.tbxRootPath = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tbxRealTime = New System.Windows.Forms.TextBox()
        Me.lblDebugHelpShortcut = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.cbxDebugLogEvents = New System.Windows.Forms.CheckBox()
        Me.cbxWriteToFile = New System.Windows.Forms.CheckBox()
        Me.cbxWriteToScreenLog = New System.Windows.Forms.CheckBox()
        Me.lblFirstLineSendDelay = New System.Windows.Forms.Label()
        Me.lblDebugWaitUS = New System.Windows.Forms.Label()
        Me.nudWaitUSSeconds = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbxDebugDetailedLogging = New System.Windows.Forms.CheckBox()
        Me.lblProPlusXOnTimeout = New System.Windows.Forms.Label()
        Me.lblProPlusXOffTimeout = New System.Windows.Forms.Label()
        Me.lblProPlusSendbyLineWriteDelay = New System.Windows.Forms.Label()
        Me.nudProPlusSendbyLineWriteDelay = New System.Windows.Forms.NumericUpDown()
        Me.btnProPlusExit = New System.Windows.Forms.Button()
        Me.tbxCommLog = New System.Windows.Forms.TextBox()
        Me.gbxEmulatorControls = New System.Windows.Forms.GroupBox()
        Me.btnEmulatorSendUpdateSuccessCommand = New System.Windows.Forms.Button()
        Me.cbxEmulatorXOff = New System.Windows.Forms.CheckBox()
        Me.cbxEmulatorXOn = New System.Windows.Forms.CheckBox()
        Me.btnEmulatorReceiveUpdate = New System.Windows.Forms.Button()
        Me.btnEmulatorStop = New System.Windows.Forms.Button()
        Me.btnEmulatorWaitForSVR = New System.Windows.Forms.Button()
        Me.btnEmulatorSendStartUpdate = New System.Windows.Forms.Button()
        Me.btnEmulatorSendVR = New System.Windows.Forms.Button()
        Me.gbxUpdaterTools = New System.Windows.Forms.GroupBox()
        Me.btnGetCurrentVersionfromWeb = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.SendAllBackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.SendbyLineBackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.EventLog1 = New System.Diagnostics.EventLog()
        Me.gbxFirmwareVersion.SuspendLayout()
        Me.gbxProPlusFirmwareVersion.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.nudEmulatorDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProPlusXOffTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProPlusXonTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbxDiagnosticLorbeTroProPlusScreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbxDiagnosticLorbeTroProScreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFirstLineDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageConnect.SuspendLayout()
        CType(Me.pbxConnectConnectionsPicture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxConnectSelectModel.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPageDiagnosticsScreen.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPageCOMPortSettings.SuspendLayout()
        Me.grpCOMSettingProgress.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPageProPlus.SuspendLayout()
        Me.gbxProPlusInstructions.SuspendLayout()
        Me.gbxSearchForPro.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.TabPageLoadLow.SuspendLayout()
        Me.gbxLoadLowInstructions.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPageLoadHigh.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPageConfirmUpdate.SuspendLayout()
        Me.gbxConfirmUpdateInstructions.SuspendLayout()
        Me.TabPageFinish.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPageHelp.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TabPageDebug.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.nudWaitUSSeconds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProPlusSendbyLineWriteDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxEmulatorControls.SuspendLayout()
        Me.gbxUpdaterTools.SuspendLayout()
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCOMPortReport
        '
        Me.btnCOMPortReport.BackColor = System.Drawing.Color.Transparent
        Me.btnCOMPortReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCOMPortReport.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCOMPortReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCOMPortReport.Location = New System.Drawing.Point(132, 375)
        Me.btnCOMPortReport.Name = "btnCOMPortReport"
        Me.btnCOMPortReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnCOMPortReport.Size = New System.Drawing.Size(130, 30)
        Me.btnCOMPortReport.TabIndex = 26
        Me.btnCOMPortReport.Text = "COM Port &Report"
        Me.ToolTip1.SetToolTip(Me.btnCOMPortReport, "Click to test COM Ports")
        Me.btnCOMPortReport.UseVisualStyleBackColor = False
        '
        'gbxFirmwareVersion
        '
        Me.gbxFirmwareVersion.Controls.Add(Me.optProCurrentVersion)
        Me.gbxFirmwareVersion.Controls.Add(Me.optProPreviousVersion)
        Me.gbxFirmwareVersion.ForeColor = System.Drawing.Color.Blue
        Me.gbxFirmwareVersion.Location = New System.Drawing.Point(462, 34)
        Me.gbxFirmwareVersion.Name = "gbxFirmwareVersion"
        Me.gbxFirmwareVersion.Size = New System.Drawing.Size(141, 59)
        Me.gbxFirmwareVersion.TabIndex = 25
        Me.gbxFirmwareVersion.TabStop = False
        Me.gbxFirmwareVersion.Text = "Firmware version"
        Me.ToolTip1.SetToolTip(Me.gbxFirmwareVersion, "This control can be used to change the firmware version being installed from the c" & _
                "urrent to the previous version.")
        '
        'optProCurrentVersion
        '
        Me.optProCurrentVersion.BackColor = System.Drawing.Color.Transparent
        Me.optProCurrentVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.optProCurrentVersion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optProCurrentVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optProCurrentVersion.Location = New System.Drawing.Point(6, 13)
        Me.optProCurrentVersion.Name = "optProCurrentVersion"
        Me.optProCurrentVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optProCurrentVersion.Size = New System.Drawing.Size(77, 17)
        Me.optProCurrentVersion.TabIndex = 22
        Me.optProCurrentVersion.Text = "Current"
        Me.ToolTip1.SetToolTip(Me.optProCurrentVersion, "Install current version of firmware.")
        Me.optProCurrentVersion.UseVisualStyleBackColor = False
        '
        'optProPreviousVersion
        '
        Me.optProPreviousVersion.BackColor = System.Drawing.Color.Transparent
        Me.optProPreviousVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.optProPreviousVersion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optProPreviousVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optProPreviousVersion.Location = New System.Drawing.Point(6, 32)
        Me.optProPreviousVersion.Name = "optProPreviousVersion"
        Me.optProPreviousVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optProPreviousVersion.Size = New System.Drawing.Size(88, 17)
        Me.optProPreviousVersion.TabIndex = 23
        Me.optProPreviousVersion.Text = "Previous"
        Me.ToolTip1.SetToolTip(Me.optProPreviousVersion, "Install previous version of firmware")
        Me.optProPreviousVersion.UseVisualStyleBackColor = False
        '
        'gbxProPlusFirmwareVersion
        '
        Me.gbxProPlusFirmwareVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxProPlusFirmwareVersion.AutoSize = True
        Me.gbxProPlusFirmwareVersion.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.gbxProPlusFirmwareVersion.Controls.Add(Me.TableLayoutPanel1)
        Me.gbxProPlusFirmwareVersion.ForeColor = System.Drawing.Color.Blue
        Me.gbxProPlusFirmwareVersion.Location = New System.Drawing.Point(378, 4)
        Me.gbxProPlusFirmwareVersion.Name = "gbxProPlusFirmwareVersion"
        Me.gbxProPlusFirmwareVersion.Size = New System.Drawing.Size(249, 48)
        Me.gbxProPlusFirmwareVersion.TabIndex = 45
        Me.gbxProPlusFirmwareVersion.TabStop = False
        Me.gbxProPlusFirmwareVersion.Text = "Firmware version"
        Me.ToolTip1.SetToolTip(Me.gbxProPlusFirmwareVersion, "This control can be used to change the firmware version being installed from the c" & _
                "urrent to the previous version.")
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.optProPlusCurrentVersion, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.optProPlusBETAVersion, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.optProPlusPreviousVersion, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(243, 26)
        Me.TableLayoutPanel1.TabIndex = 25
        '
        'optProPlusCurrentVersion
        '
        Me.optProPlusCurrentVersion.AutoSize = True
        Me.optProPlusCurrentVersion.BackColor = System.Drawing.Color.Transparent
        Me.optProPlusCurrentVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.optProPlusCurrentVersion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optProPlusCurrentVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optProPlusCurrentVersion.Location = New System.Drawing.Point(3, 3)
        Me.optProPlusCurrentVersion.Name = "optProPlusCurrentVersion"
        Me.optProPlusCurrentVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optProPlusCurrentVersion.Size = New System.Drawing.Size(77, 20)
        Me.optProPlusCurrentVersion.TabIndex = 22
        Me.optProPlusCurrentVersion.Text = "Current"
        Me.ToolTip1.SetToolTip(Me.optProPlusCurrentVersion, "Install current version of firmware.")
        Me.optProPlusCurrentVersion.UseVisualStyleBackColor = False
        '
        'optProPlusBETAVersion
        '
        Me.optProPlusBETAVersion.AutoSize = True
        Me.optProPlusBETAVersion.BackColor = System.Drawing.Color.Transparent
        Me.optProPlusBETAVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.optProPlusBETAVersion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optProPlusBETAVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optProPlusBETAVersion.Location = New System.Drawing.Point(176, 3)
        Me.optProPlusBETAVersion.Name = "optProPlusBETAVersion"
        Me.optProPlusBETAVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optProPlusBETAVersion.Size = New System.Drawing.Size(64, 20)
        Me.optProPlusBETAVersion.TabIndex = 24
        Me.optProPlusBETAVersion.Text = "BETA"
        Me.ToolTip1.SetToolTip(Me.optProPlusBETAVersion, "Install alternate version")
        Me.optProPlusBETAVersion.UseVisualStyleBackColor = False
        '
        'optProPlusPreviousVersion
        '
        Me.optProPlusPreviousVersion.AutoSize = True
        Me.optProPlusPreviousVersion.BackColor = System.Drawing.Color.Transparent
        Me.optProPlusPreviousVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.optProPlusPreviousVersion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optProPlusPreviousVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optProPlusPreviousVersion.Location = New System.Drawing.Point(86, 3)
        Me.optProPlusPreviousVersion.Name = "optProPlusPreviousVersion"
        Me.optProPlusPreviousVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optProPlusPreviousVersion.Size = New System.Drawing.Size(84, 20)
        Me.optProPlusPreviousVersion.TabIndex = 23
        Me.optProPlusPreviousVersion.Text = "Previous"
        Me.ToolTip1.SetToolTip(Me.optProPlusPreviousVersion, "Install alternate version")
        Me.optProPlusPreviousVersion.UseVisualStyleBackColor = False
        '
        'btnProPlusWaitForUpdateSuccess
        '
        Me.btnProPlusWaitForUpdateSuccess.AutoSize = True
        Me.btnProPlusWaitForUpdateSuccess.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnProPlusWaitForUpdateSuccess.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.btnProPlusWaitForUpdateSuccess.Location = New System.Drawing.Point(101, 42)
        Me.btnProPlusWaitForUpdateSuccess.Name = "btnProPlusWaitForUpdateSuccess"
        Me.btnProPlusWaitForUpdateSuccess.Size = New System.Drawing.Size(82, 23)
        Me.btnProPlusWaitForUpdateSuccess.TabIndex = 53
        Me.btnProPlusWaitForUpdateSuccess.Text = "Wait for '<us>'"
        Me.ToolTip1.SetToolTip(Me.btnProPlusWaitForUpdateSuccess, "Waits for text string '<us>' UpdateSuccessful")
        Me.btnProPlusWaitForUpdateSuccess.UseVisualStyleBackColor = True
        '
        'btnProPlusWaitForSendUpdate
        '
        Me.btnProPlusWaitForSendUpdate.AutoSize = True
        Me.btnProPlusWaitForSendUpdate.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnProPlusWaitForSendUpdate.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.btnProPlusWaitForSendUpdate.Location = New System.Drawing.Point(6, 42)
        Me.btnProPlusWaitForSendUpdate.Name = "btnProPlusWaitForSendUpdate"
        Me.btnProPlusWaitForSendUpdate.Size = New System.Drawing.Size(82, 23)
        Me.btnProPlusWaitForSendUpdate.TabIndex = 51
        Me.btnProPlusWaitForSendUpdate.Text = "Wait for '<su>'"
        Me.ToolTip1.SetToolTip(Me.btnProPlusWaitForSendUpdate, "Waits up to 10 seconds for '<su>' SendUpdate and signal success or failure.")
        Me.btnProPlusWaitForSendUpdate.UseVisualStyleBackColor = True
        '
        'btnProPlusRequestVersionReport
        '
        Me.btnProPlusRequestVersionReport.AutoSize = True
        Me.btnProPlusRequestVersionReport.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnProPlusRequestVersionReport.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProPlusRequestVersionReport.Location = New System.Drawing.Point(6, 18)
        Me.btnProPlusRequestVersionReport.Name = "btnProPlusRequestVersionReport"
        Me.btnProPlusRequestVersionReport.Size = New System.Drawing.Size(103, 23)
        Me.btnProPlusRequestVersionReport.TabIndex = 47
        Me.btnProPlusRequestVersionReport.Text = "Request VR '<svr>'"
        Me.ToolTip1.SetToolTip(Me.btnProPlusRequestVersionReport, "Sends string '<svr>' + CrLf over selected COM Port")
        Me.btnProPlusRequestVersionReport.UseVisualStyleBackColor = True
        '
        'btnWaitForVersionReport
        '
        Me.btnWaitForVersionReport.AutoSize = True
        Me.btnWaitForVersionReport.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnWaitForVersionReport.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.btnWaitForVersionReport.Location = New System.Drawing.Point(111, 18)
        Me.btnWaitForVersionReport.Name = "btnWaitForVersionReport"
        Me.btnWaitForVersionReport.Size = New System.Drawing.Size(153, 23)
        Me.btnWaitForVersionReport.TabIndex = 54
        Me.btnWaitForVersionReport.Text = "Send <svr> + Wait for '<vr>...'"
        Me.ToolTip1.SetToolTip(Me.btnWaitForVersionReport, "Waits up to 10 seconds for '<vr>...' Version Report and signal success or failure" & _
                ".")
        Me.btnWaitForVersionReport.UseVisualStyleBackColor = True
        '
        'btnProPlusSendUpdate
        '
        Me.btnProPlusSendUpdate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnProPlusSendUpdate.Location = New System.Drawing.Point(9, 16)
        Me.btnProPlusSendUpdate.Name = "btnProPlusSendUpdate"
        Me.btnProPlusSendUpdate.Size = New System.Drawing.Size(110, 30)
        Me.btnProPlusSendUpdate.TabIndex = 55
        Me.btnProPlusSendUpdate.Text = "Update Now"
        Me.ToolTip1.SetToolTip(Me.btnProPlusSendUpdate, "Waits for '<su>' Send Update, sends Update, waits for '<us>' Update Success")
        Me.btnProPlusSendUpdate.UseVisualStyleBackColor = True
        '
        'nudEmulatorDelay
        '
        Me.nudEmulatorDelay.Location = New System.Drawing.Point(54, 72)
        Me.nudEmulatorDelay.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudEmulatorDelay.Name = "nudEmulatorDelay"
        Me.nudEmulatorDelay.Size = New System.Drawing.Size(42, 21)
        Me.nudEmulatorDelay.TabIndex = 61
        Me.nudEmulatorDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.nudEmulatorDelay, "Emulator Delay in milliseconds")
        Me.nudEmulatorDelay.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'nudProPlusXOffTimeout
        '
        Me.nudProPlusXOffTimeout.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.nudProPlusXOffTimeout.Location = New System.Drawing.Point(126, 38)
        Me.nudProPlusXOffTimeout.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudProPlusXOffTimeout.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.nudProPlusXOffTimeout.Name = "nudProPlusXOffTimeout"
        Me.nudProPlusXOffTimeout.Size = New System.Drawing.Size(53, 21)
        Me.nudProPlusXOffTimeout.TabIndex = 62
        Me.nudProPlusXOffTimeout.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.nudProPlusXOffTimeout, "XOff timeout in milliseconds. -1 = No timeout")
        Me.nudProPlusXOffTimeout.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'nudProPlusXonTimeout
        '
        Me.nudProPlusXonTimeout.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.nudProPlusXonTimeout.Location = New System.Drawing.Point(126, 62)
        Me.nudProPlusXonTimeout.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudProPlusXonTimeout.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.nudProPlusXonTimeout.Name = "nudProPlusXonTimeout"
        Me.nudProPlusXonTimeout.Size = New System.Drawing.Size(53, 21)
        Me.nudProPlusXonTimeout.TabIndex = 65
        Me.nudProPlusXonTimeout.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.nudProPlusXonTimeout, "XOn timeout in milliseconds. -1 = No timeout")
        Me.nudProPlusXonTimeout.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'cbxBaudRate
        '
        Me.cbxBaudRate.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxBaudRate.FormattingEnabled = True
        Me.cbxBaudRate.Items.AddRange(New Object() {"9600", "14400", "19200", "38400", "57600", "115200"})
        Me.cbxBaudRate.Location = New System.Drawing.Point(111, 86)
        Me.cbxBaudRate.Name = "cbxBaudRate"
        Me.cbxBaudRate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbxBaudRate.Size = New System.Drawing.Size(68, 23)
        Me.cbxBaudRate.TabIndex = 69
        Me.cbxBaudRate.Text = "19200"
        Me.ToolTip1.SetToolTip(Me.cbxBaudRate, "Communications Baud Rate")
        '
        'pbxDiagnosticLorbeTroProPlusScreen
        '
        Me.pbxDiagnosticLorbeTroProPlusScreen.Image = My.Resources.Resources.LorbeTroProPlusDiagnosticScreen
        Me.pbxDiagnosticLorbeTroProPlusScreen.Location = New System.Drawing.Point(20, 177)
        Me.pbxDiagnosticLorbeTroProPlusScreen.Name = "pbxDiagnosticLorbeTroProPlusScreen"
        Me.pbxDiagnosticLorbeTroProPlusScreen.Size = New System.Drawing.Size(198, 198)
        Me.pbxDiagnosticLorbeTroProPlusScreen.TabIndex = 25
        Me.pbxDiagnosticLorbeTroProPlusScreen.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbxDiagnosticLorbeTroProPlusScreen, "LorbeTro Pro Diagnostic Screen")
        '
        'pbxDiagnosticLorbeTroProScreen
        '
        Me.pbxDiagnosticLorbeTroProScreen.Image = My.Resources.Resources.LorbeTroProDiagnosticScreen
        Me.pbxDiagnosticLorbeTroProScreen.Location = New System.Drawing.Point(223, 160)
        Me.pbxDiagnosticLorbeTroProScreen.Name = "pbxDiagnosticLorbeTroProScreen"
        Me.pbxDiagnosticLorbeTroProScreen.Size = New System.Drawing.Size(404, 215)
        Me.pbxDiagnosticLorbeTroProScreen.TabIndex = 33
        Me.pbxDiagnosticLorbeTroProScreen.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbxDiagnosticLorbeTroProScreen, "LorbeTro Pro Diagnostic Screen")
        Me.pbxDiagnosticLorbeTroProScreen.Visible = False
        '
        'nudFirstLineDelay
        '
        Me.nudFirstLineDelay.Location = New System.Drawing.Point(126, 136)
        Me.nudFirstLineDelay.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudFirstLineDelay.Name = "nudFirstLineDelay"
        Me.nudFirstLineDelay.Size = New System.Drawing.Size(53, 21)
        Me.nudFirstLineDelay.TabIndex = 74
        Me.nudFirstLineDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.nudFirstLineDelay, "Sets the delay between receipt of Send Update and sending of the first line.")
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(5, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(613, 23)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "LorbeTro Pro - Step 4: Loading Firmware to the Low Memory Location"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(18, 375)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(266, 30)
        Me.Label12.TabIndex = 21
        '
        'btnConnectLorbeTroHelp
        '
        Me.btnConnectLorbeTroHelp.AutoSize = True
        Me.btnConnectLorbeTroHelp.BackColor = System.Drawing.Color.Transparent
        Me.btnConnectLorbeTroHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnConnectLorbeTroHelp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConnectLorbeTroHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnConnectLorbeTroHelp.Location = New System.Drawing.Point(33, 375)
        Me.btnConnectLorbeTroHelp.Name = "btnConnectLorbeTroHelp"
        Me.btnConnectLorbeTroHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnConnectLorbeTroHelp.Size = New System.Drawing.Size(100, 30)
        Me.btnConnectLorbeTroHelp.TabIndex = 9
        Me.btnConnectLorbeTroHelp.Text = "&Help"
        Me.btnConnectLorbeTroHelp.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.ComPortLbl)
        Me.GroupBox1.Controls.Add(Me.lbxCOMPorts)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(447, 83)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(156, 251)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Available COM Ports"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(10, 159)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(140, 32)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "Click on an available COM Port to select it for use"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComPortLbl
        '
        Me.ComPortLbl.BackColor = System.Drawing.Color.Transparent
        Me.ComPortLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComPortLbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComPortLbl.ForeColor = System.Drawing.Color.DarkRed
        Me.ComPortLbl.Location = New System.Drawing.Point(6, 197)
        Me.ComPortLbl.Name = "ComPortLbl"
        Me.ComPortLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComPortLbl.Size = New System.Drawing.Size(144, 46)
        Me.ComPortLbl.TabIndex = 17
        Me.ComPortLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbxCOMPorts
        '
        Me.lbxCOMPorts.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbxCOMPorts.FormattingEnabled = True
        Me.lbxCOMPorts.ItemHeight = 19
        Me.lbxCOMPorts.Location = New System.Drawing.Point(9, 19)
        Me.lbxCOMPorts.Name = "lbxCOMPorts"
        Me.lbxCOMPorts.Size = New System.Drawing.Size(137, 137)
        Me.lbxCOMPorts.Sorted = True
        Me.lbxCOMPorts.TabIndex = 24
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(5, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(456, 27)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Step 3:Set up Communication Settings"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'pgbLoadLowProgressBar
        '
        Me.pgbLoadLowProgressBar.Location = New System.Drawing.Point(18, 58)
        Me.pgbLoadLowProgressBar.Name = "pgbLoadLowProgressBar"
        Me.pgbLoadLowProgressBar.Size = New System.Drawing.Size(551, 22)
        Me.pgbLoadLowProgressBar.TabIndex = 1
        Me.pgbLoadLowProgressBar.Visible = False
        '
        'btnConnectLorbeTroCancel
        '
        Me.btnConnectLorbeTroCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnConnectLorbeTroCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnConnectLorbeTroCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnConnectLorbeTroCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConnectLorbeTroCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnConnectLorbeTroCancel.Location = New System.Drawing.Point(409, 375)
        Me.btnConnectLorbeTroCancel.Name = "btnConnectLorbeTroCancel"
        Me.btnConnectLorbeTroCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnConnectLorbeTroCancel.Size = New System.Drawing.Size(100, 30)
        Me.btnConnectLorbeTroCancel.TabIndex = 0
        Me.btnConnectLorbeTroCancel.Text = "&Cancel"
        Me.btnConnectLorbeTroCancel.UseVisualStyleBackColor = False
        '
        'SerialPortUpdate
        '
        Me.SerialPortUpdate.Handshake = System.IO.Ports.Handshake.XOnXOff
        Me.SerialPortUpdate.ReadTimeout = 5000
        Me.SerialPortUpdate.WriteTimeout = 5000
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageConnect)
        Me.TabControl1.Controls.Add(Me.TabPageDiagnosticsScreen)
        Me.TabControl1.Controls.Add(Me.TabPageCOMPortSettings)
        Me.TabControl1.Controls.Add(Me.TabPageProPlus)
        Me.TabControl1.Controls.Add(Me.TabPageLoadLow)
        Me.TabControl1.Controls.Add(Me.TabPageLoadHigh)
        Me.TabControl1.Controls.Add(Me.TabPageConfirmUpdate)
        Me.TabControl1.Controls.Add(Me.TabPageFinish)
        Me.TabControl1.Controls.Add(Me.TabPageHelp)
        Me.TabControl1.Controls.Add(Me.TabPageDebug)
        Me.TabControl1.Location = New System.Drawing.Point(2, 7)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(638, 444)
        Me.TabControl1.TabIndex = 26
        '
        'TabPageConnect
        '
        Me.TabPageConnect.Controls.Add(Me.lblConnectPictureDescription)
        Me.TabPageConnect.Controls.Add(Me.lblConnectQuestionMark)
        Me.TabPageConnect.Controls.Add(Me.pbxConnectConnectionsPicture1)
        Me.TabPageConnect.Controls.Add(Me.gbxConnectSelectModel)
        Me.TabPageConnect.Controls.Add(Me.GroupBox4)
        Me.TabPageConnect.Controls.Add(Me.Label10)
        Me.TabPageConnect.Controls.Add(Me.Label2)
        Me.TabPageConnect.Controls.Add(Me.btnConnectLorbeTroHelp)
        Me.TabPageConnect.Controls.Add(Me.btnConnectLorbeTroCancel)
        Me.TabPageConnect.Controls.Add(Me.Label11)
        Me.TabPageConnect.Controls.Add(Me.btnSetupNext)
        Me.TabPageConnect.Controls.Add(Me.Label3)
        Me.TabPageConnect.Location = New System.Drawing.Point(4, 25)
        Me.TabPageConnect.Name = "TabPageConnect"
        Me.TabPageConnect.Size = New System.Drawing.Size(630, 415)
        Me.TabPageConnect.TabIndex = 3
        Me.TabPageConnect.Text = "Connect"
        Me.TabPageConnect.UseVisualStyleBackColor = True
        '
        'lblConnectPictureDescription
        '
        Me.lblConnectPictureDescription.AutoSize = True
        Me.lblConnectPictureDescription.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConnectPictureDescription.Location = New System.Drawing.Point(373, 334)
        Me.lblConnectPictureDescription.MaximumSize = New System.Drawing.Size(240, 60)
        Me.lblConnectPictureDescription.Name = "lblConnectPictureDescription"
        Me.lblConnectPictureDescription.Size = New System.Drawing.Size(233, 16)
        Me.lblConnectPictureDescription.TabIndex = 33
        Me.lblConnectPictureDescription.Text = "LorbeTro Pro Plus USB Connection"
        Me.lblConnectPictureDescription.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblConnectQuestionMark
        '
        Me.lblConnectQuestionMark.AutoSize = True
        Me.lblConnectQuestionMark.BackColor = System.Drawing.Color.DarkRed
        Me.lblConnectQuestionMark.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConnectQuestionMark.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.lblConnectQuestionMark.Location = New System.Drawing.Point(464, 196)
        Me.lblConnectQuestionMark.Name = "lblConnectQuestionMark"
        Me.lblConnectQuestionMark.Size = New System.Drawing.Size(67, 70)
        Me.lblConnectQuestionMark.TabIndex = 32
        Me.lblConnectQuestionMark.Text = "?"
        Me.lblConnectQuestionMark.Visible = False
        '
        'pbxConnectConnectionsPicture1
        '
        Me.pbxConnectConnectionsPicture1.Enabled = False
        Me.pbxConnectConnectionsPicture1.Image = My.Resources.Resources.LorbeTroProPlusConnectionWhite
        Me.pbxConnectConnectionsPicture1.Location = New System.Drawing.Point(376, 148)
        Me.pbxConnectConnectionsPicture1.Name = "pbxConnectConnectionsPicture1"
        Me.pbxConnectConnectionsPicture1.Size = New System.Drawing.Size(240, 183)
        Me.pbxConnectConnectionsPicture1.TabIndex = 31
        Me.pbxConnectConnectionsPicture1.TabStop = False
        '
        'gbxConnectSelectModel
        '
        Me.gbxConnectSelectModel.Controls.Add(Me.rbtConnectModelIDontKnow)
        Me.gbxConnectSelectModel.Controls.Add(Me.rbtConnectModelLorbeTroPro)
        Me.gbxConnectSelectModel.Controls.Add(Me.rbtConnectModelLorbeTroProPlus)
        Me.gbxConnectSelectModel.ForeColor = System.Drawing.Color.Blue
        Me.gbxConnectSelectModel.Location = New System.Drawing.Point(33, 105)
        Me.gbxConnectSelectModel.Name = "gbxConnectSelectModel"
        Me.gbxConnectSelectModel.Size = New System.Drawing.Size(325, 107)
        Me.gbxConnectSelectModel.TabIndex = 30
        Me.gbxConnectSelectModel.TabStop = False
        Me.gbxConnectSelectModel.Text = "Select an LorbeTro Pro Model"
        '
        'rbtConnectModelIDontKnow
        '
        Me.rbtConnectModelIDontKnow.AutoSize = True
        Me.rbtConnectModelIDontKnow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbtConnectModelIDontKnow.Location = New System.Drawing.Point(15, 71)
        Me.rbtConnectModelIDontKnow.Name = "rbtConnectModelIDontKnow"
        Me.rbtConnectModelIDontKnow.Size = New System.Drawing.Size(112, 20)
        Me.rbtConnectModelIDontKnow.TabIndex = 2
        Me.rbtConnectModelIDontKnow.Text = "I don't know! "
        Me.rbtConnectModelIDontKnow.UseVisualStyleBackColor = True
        '
        'rbtConnectModelLorbeTroPro
        '
        Me.rbtConnectModelLorbeTroPro.AutoSize = True
        Me.rbtConnectModelLorbeTroPro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbtConnectModelLorbeTroPro.Location = New System.Drawing.Point(15, 48)
        Me.rbtConnectModelLorbeTroPro.Name = "rbtConnectModelLorbeTroPro"
        Me.rbtConnectModelLorbeTroPro.Size = New System.Drawing.Size(116, 20)
        Me.rbtConnectModelLorbeTroPro.TabIndex = 1
        Me.rbtConnectModelLorbeTroPro.Text = "LorbeTro Pro"
        Me.rbtConnectModelLorbeTroPro.UseVisualStyleBackColor = True
        '
        'rbtConnectModelLorbeTroProPlus
        '
        Me.rbtConnectModelLorbeTroProPlus.AutoSize = True
        Me.rbtConnectModelLorbeTroProPlus.Checked = True
        Me.rbtConnectModelLorbeTroProPlus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbtConnectModelLorbeTroProPlus.Location = New System.Drawing.Point(15, 24)
        Me.rbtConnectModelLorbeTroProPlus.Name = "rbtConnectModelLorbeTroProPlus"
        Me.rbtConnectModelLorbeTroProPlus.Size = New System.Drawing.Size(151, 20)
        Me.rbtConnectModelLorbeTroProPlus.TabIndex = 0
        Me.rbtConnectModelLorbeTroProPlus.TabStop = True
        Me.rbtConnectModelLorbeTroProPlus.Text = "LorbeTro Pro Plus "
        Me.rbtConnectModelLorbeTroProPlus.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblConnectInstructions)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(34, 218)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(324, 132)
        Me.GroupBox4.TabIndex = 28
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Instructions"
        '
        'lblConnectInstructions
        '
        Me.lblConnectInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblConnectInstructions.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConnectInstructions.ForeColor = System.Drawing.Color.DarkRed
        Me.lblConnectInstructions.Location = New System.Drawing.Point(3, 19)
        Me.lblConnectInstructions.Name = "lblConnectInstructions"
        Me.lblConnectInstructions.Size = New System.Drawing.Size(318, 110)
        Me.lblConnectInstructions.TabIndex = 25
        Me.lblConnectInstructions.Text = "Using the LorbeTro's Pro Plus's USB cable, connect the LorbeTro to your PC's USB " & _
            "port."
        Me.lblConnectInstructions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(31, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(511, 30)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "Download all measurements before updating the firmware."
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(30, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(464, 55)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Warning!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Updating the firmware will erase your LorbeTro Pro'" & _
            "s memory."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(31, 355)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(239, 17)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Click the 'Next >' button to continue."
        '
        'btnSetupNext
        '
        Me.btnSetupNext.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetupNext.Location = New System.Drawing.Point(516, 375)
        Me.btnSetupNext.Name = "btnSetupNext"
        Me.btnSetupNext.Size = New System.Drawing.Size(100, 30)
        Me.btnSetupNext.TabIndex = 23
        Me.btnSetupNext.Text = "&Next >"
        Me.btnSetupNext.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(5, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(447, 27)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Step 1: Connect the LorbeTro Pro to the computer"
        '
        'TabPageDiagnosticsScreen
        '
        Me.TabPageDiagnosticsScreen.Controls.Add(Me.GroupBox6)
        Me.TabPageDiagnosticsScreen.Controls.Add(Me.pbxDiagnosticLorbeTroProScreen)
        Me.TabPageDiagnosticsScreen.Controls.Add(Me.btnDiagnosticScreenHelp)
        Me.TabPageDiagnosticsScreen.Controls.Add(Me.btnDiagnosticScreenCancel)
        Me.TabPageDiagnosticsScreen.Controls.Add(Me.btnDiagnosticScreenBack)
        Me.TabPageDiagnosticsScreen.Controls.Add(Me.btnDiagnosticScreenNext)
        Me.TabPageDiagnosticsScreen.Controls.Add(Me.Label13)
        Me.TabPageDiagnosticsScreen.Controls.Add(Me.pbxDiagnosticLorbeTroProPlusScreen)
        Me.TabPageDiagnosticsScreen.Location = New System.Drawing.Point(4, 25)
        Me.TabPageDiagnosticsScreen.Name = "TabPageDiagnosticsScreen"
        Me.TabPageDiagnosticsScreen.Size = New System.Drawing.Size(630, 415)
        Me.TabPageDiagnosticsScreen.TabIndex = 4
        Me.TabPageDiagnosticsScreen.Text = "Diagnostic Screen"
        Me.TabPageDiagnosticsScreen.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.lblDiagnosticInstructions)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(19, 37)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(608, 134)
        Me.GroupBox6.TabIndex = 29
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Instructions"
        '
        'lblDiagnosticInstructions
        '
        Me.lblDiagnosticInstructions.BackColor = System.Drawing.Color.Transparent
        Me.lblDiagnosticInstructions.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiagnosticInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDiagnosticInstructions.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiagnosticInstructions.ForeColor = System.Drawing.Color.DarkRed
        Me.lblDiagnosticInstructions.Location = New System.Drawing.Point(3, 19)
        Me.lblDiagnosticInstructions.Name = "lblDiagnosticInstructions"
        Me.lblDiagnosticInstructions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiagnosticInstructions.Size = New System.Drawing.Size(602, 112)
        Me.lblDiagnosticInstructions.TabIndex = 21
        Me.lblDiagnosticInstructions.Text = "Please select an LorbeTro Model on the Connect tab."
        Me.lblDiagnosticInstructions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDiagnosticScreenHelp
        '
        Me.btnDiagnosticScreenHelp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDiagnosticScreenHelp.Location = New System.Drawing.Point(20, 375)
        Me.btnDiagnosticScreenHelp.Name = "btnDiagnosticScreenHelp"
        Me.btnDiagnosticScreenHelp.Size = New System.Drawing.Size(100, 30)
        Me.btnDiagnosticScreenHelp.TabIndex = 32
        Me.btnDiagnosticScreenHelp.Text = "&Help"
        Me.btnDiagnosticScreenHelp.UseVisualStyleBackColor = True
        '
        'btnDiagnosticScreenCancel
        '
        Me.btnDiagnosticScreenCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnDiagnosticScreenCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnDiagnosticScreenCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDiagnosticScreenCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDiagnosticScreenCancel.Location = New System.Drawing.Point(304, 375)
        Me.btnDiagnosticScreenCancel.Name = "btnDiagnosticScreenCancel"
        Me.btnDiagnosticScreenCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnDiagnosticScreenCancel.Size = New System.Drawing.Size(100, 30)
        Me.btnDiagnosticScreenCancel.TabIndex = 30
        Me.btnDiagnosticScreenCancel.Text = "&Cancel"
        Me.btnDiagnosticScreenCancel.UseVisualStyleBackColor = False
        '
        'btnDiagnosticScreenBack
        '
        Me.btnDiagnosticScreenBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDiagnosticScreenBack.Location = New System.Drawing.Point(410, 375)
        Me.btnDiagnosticScreenBack.Name = "btnDiagnosticScreenBack"
        Me.btnDiagnosticScreenBack.Size = New System.Drawing.Size(100, 30)
        Me.btnDiagnosticScreenBack.TabIndex = 28
        Me.btnDiagnosticScreenBack.Text = "< &Back"
        Me.btnDiagnosticScreenBack.UseVisualStyleBackColor = True
        '
        'btnDiagnosticScreenNext
        '
        Me.btnDiagnosticScreenNext.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDiagnosticScreenNext.Location = New System.Drawing.Point(516, 375)
        Me.btnDiagnosticScreenNext.Name = "btnDiagnosticScreenNext"
        Me.btnDiagnosticScreenNext.Size = New System.Drawing.Size(100, 30)
        Me.btnDiagnosticScreenNext.TabIndex = 24
        Me.btnDiagnosticScreenNext.Text = "&Next >"
        Me.btnDiagnosticScreenNext.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(5, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(458, 19)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "Step 2: Open the Diagnostics Screen on the LorbeTro:"
        '
        'TabPageCOMPortSettings
        '
        Me.TabPageCOMPortSettings.BackColor = System.Drawing.Color.Transparent
        Me.TabPageCOMPortSettings.Controls.Add(Me.grpCOMSettingProgress)
        Me.TabPageCOMPortSettings.Controls.Add(Me.btnCOMPortSettingsHelp)
        Me.TabPageCOMPortSettings.Controls.Add(Me.btnCOMPortSettingsCancel)
        Me.TabPageCOMPortSettings.Controls.Add(Me.GroupBox5)
        Me.TabPageCOMPortSettings.Controls.Add(Me.btnCOMPortSettingsBack)
        Me.TabPageCOMPortSettings.Controls.Add(Me.btnCOMPortSettingsNext)
        Me.TabPageCOMPortSettings.Controls.Add(Me.btnCOMPortReport)
        Me.TabPageCOMPortSettings.Controls.Add(Me.lblCOMSettingsMessage)
        Me.TabPageCOMPortSettings.Controls.Add(Me.Label5)
        Me.TabPageCOMPortSettings.Controls.Add(Me.GroupBox1)
        Me.TabPageCOMPortSettings.Location = New System.Drawing.Point(4, 25)
        Me.TabPageCOMPortSettings.Name = "TabPageCOMPortSettings"
        Me.TabPageCOMPortSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageCOMPortSettings.Size = New System.Drawing.Size(630, 415)
        Me.TabPageCOMPortSettings.TabIndex = 0
        Me.TabPageCOMPortSettings.Text = "COM Settings"
        Me.TabPageCOMPortSettings.ToolTipText = "Searches COM Ports for an LorbeTro Pro Plus"
        Me.TabPageCOMPortSettings.UseVisualStyleBackColor = True
        '
        'grpCOMSettingProgress
        '
        Me.grpCOMSettingProgress.Controls.Add(Me.btnCOMSettingsSearchForProPlus)
        Me.grpCOMSettingProgress.Controls.Add(Me.pgbCOMSettingsProgressBar)
        Me.grpCOMSettingProgress.Controls.Add(Me.lblCOMSettingsProgressStatus)
        Me.grpCOMSettingProgress.ForeColor = System.Drawing.Color.Blue
        Me.grpCOMSettingProgress.Location = New System.Drawing.Point(28, 266)
        Me.grpCOMSettingProgress.Name = "grpCOMSettingProgress"
        Me.grpCOMSettingProgress.Size = New System.Drawing.Size(413, 68)
        Me.grpCOMSettingProgress.TabIndex = 42
        Me.grpCOMSettingProgress.TabStop = False
        Me.grpCOMSettingProgress.Text = "LorbeTro Pro Plus Search Progress"
        '
        'btnCOMSettingsSearchForProPlus
        '
        Me.btnCOMSettingsSearchForProPlus.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnCOMSettingsSearchForProPlus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCOMSettingsSearchForProPlus.Location = New System.Drawing.Point(268, 37)
        Me.btnCOMSettingsSearchForProPlus.Name = "btnCOMSettingsSearchForProPlus"
        Me.btnCOMSettingsSearchForProPlus.Size = New System.Drawing.Size(125, 25)
        Me.btnCOMSettingsSearchForProPlus.TabIndex = 43
        Me.btnCOMSettingsSearchForProPlus.Text = "&Search for Pro+"
        Me.btnCOMSettingsSearchForProPlus.UseVisualStyleBackColor = True
        '
        'pgbCOMSettingsProgressBar
        '
        Me.pgbCOMSettingsProgressBar.Location = New System.Drawing.Point(9, 38)
        Me.pgbCOMSettingsProgressBar.Name = "pgbCOMSettingsProgressBar"
        Me.pgbCOMSettingsProgressBar.Size = New System.Drawing.Size(253, 22)
        Me.pgbCOMSettingsProgressBar.TabIndex = 1
        '
        'lblCOMSettingsProgressStatus
        '
        Me.lblCOMSettingsProgressStatus.AutoSize = True
        Me.lblCOMSettingsProgressStatus.Enabled = False
        Me.lblCOMSettingsProgressStatus.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblCOMSettingsProgressStatus.ForeColor = System.Drawing.Color.Black
        Me.lblCOMSettingsProgressStatus.Location = New System.Drawing.Point(15, 16)
        Me.lblCOMSettingsProgressStatus.Name = "lblCOMSettingsProgressStatus"
        Me.lblCOMSettingsProgressStatus.Size = New System.Drawing.Size(265, 19)
        Me.lblCOMSettingsProgressStatus.TabIndex = 31
        Me.lblCOMSettingsProgressStatus.Text = "Searching for LorbeTro Pro Plus"
        '
        'btnCOMPortSettingsHelp
        '
        Me.btnCOMPortSettingsHelp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCOMPortSettingsHelp.Location = New System.Drawing.Point(20, 375)
        Me.btnCOMPortSettingsHelp.Name = "btnCOMPortSettingsHelp"
        Me.btnCOMPortSettingsHelp.Size = New System.Drawing.Size(100, 30)
        Me.btnCOMPortSettingsHelp.TabIndex = 35
        Me.btnCOMPortSettingsHelp.Text = "&Help"
        Me.btnCOMPortSettingsHelp.UseVisualStyleBackColor = True
        '
        'btnCOMPortSettingsCancel
        '
        Me.btnCOMPortSettingsCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCOMPortSettingsCancel.Location = New System.Drawing.Point(304, 375)
        Me.btnCOMPortSettingsCancel.Name = "btnCOMPortSettingsCancel"
        Me.btnCOMPortSettingsCancel.Size = New System.Drawing.Size(100, 30)
        Me.btnCOMPortSettingsCancel.TabIndex = 34
        Me.btnCOMPortSettingsCancel.Text = "&Cancel"
        Me.btnCOMPortSettingsCancel.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblCOMPortSettingsInstructions)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(28, 83)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(413, 177)
        Me.GroupBox5.TabIndex = 33
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Instructions"
        '
        'lblCOMPortSettingsInstructions
        '
        Me.lblCOMPortSettingsInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCOMPortSettingsInstructions.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblCOMPortSettingsInstructions.ForeColor = System.Drawing.Color.DarkRed
        Me.lblCOMPortSettingsInstructions.Location = New System.Drawing.Point(3, 18)
        Me.lblCOMPortSettingsInstructions.Name = "lblCOMPortSettingsInstructions"
        Me.lblCOMPortSettingsInstructions.Size = New System.Drawing.Size(407, 156)
        Me.lblCOMPortSettingsInstructions.TabIndex = 32
        Me.lblCOMPortSettingsInstructions.Text = "Please Wait ..."
        Me.lblCOMPortSettingsInstructions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCOMPortSettingsBack
        '
        Me.btnCOMPortSettingsBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCOMPortSettingsBack.Location = New System.Drawing.Point(410, 375)
        Me.btnCOMPortSettingsBack.Name = "btnCOMPortSettingsBack"
        Me.btnCOMPortSettingsBack.Size = New System.Drawing.Size(100, 30)
        Me.btnCOMPortSettingsBack.TabIndex = 31
        Me.btnCOMPortSettingsBack.Text = "< &Back"
        Me.btnCOMPortSettingsBack.UseVisualStyleBackColor = True
        '
        'btnCOMPortSettingsNext
        '
        Me.btnCOMPortSettingsNext.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCOMPortSettingsNext.Location = New System.Drawing.Point(516, 375)
        Me.btnCOMPortSettingsNext.Name = "btnCOMPortSettingsNext"
        Me.btnCOMPortSettingsNext.Size = New System.Drawing.Size(100, 30)
        Me.btnCOMPortSettingsNext.TabIndex = 0
        Me.btnCOMPortSettingsNext.Text = "&Next >"
        Me.btnCOMPortSettingsNext.UseVisualStyleBackColor = True
        '
        'lblCOMSettingsMessage
        '
        Me.lblCOMSettingsMessage.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCOMSettingsMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCOMSettingsMessage.Location = New System.Drawing.Point(30, 38)
        Me.lblCOMSettingsMessage.Name = "lblCOMSettingsMessage"
        Me.lblCOMSettingsMessage.Size = New System.Drawing.Size(573, 42)
        Me.lblCOMSettingsMessage.TabIndex = 28
        Me.lblCOMSettingsMessage.Text = "Automatically search for a Pro Plus or manually set the communication port for a " & _
            "basic LorbeTro Pro"
        '
        'TabPageProPlus
        '
        Me.TabPageProPlus.AutoScroll = True
        Me.TabPageProPlus.Controls.Add(Me.gbxProPlusInstructions)
        Me.TabPageProPlus.Controls.Add(Me.gbxSearchForPro)
        Me.TabPageProPlus.Controls.Add(Me.gbxProPlusFirmwareVersion)
        Me.TabPageProPlus.Controls.Add(Me.GroupBox12)
        Me.TabPageProPlus.Controls.Add(Me.Label9)
        Me.TabPageProPlus.Location = New System.Drawing.Point(4, 25)
        Me.TabPageProPlus.Name = "TabPageProPlus"
        Me.TabPageProPlus.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageProPlus.Size = New System.Drawing.Size(630, 415)
        Me.TabPageProPlus.TabIndex = 8
        Me.TabPageProPlus.Text = "Pro Plus"
        Me.TabPageProPlus.ToolTipText = "LorbeTro Pro Plus Update tab"
        Me.TabPageProPlus.UseVisualStyleBackColor = True
        '
        'gbxProPlusInstructions
        '
        Me.gbxProPlusInstructions.Controls.Add(Me.lblProPlusInstructions)
        Me.gbxProPlusInstructions.ForeColor = System.Drawing.Color.Blue
        Me.gbxProPlusInstructions.Location = New System.Drawing.Point(7, 55)
        Me.gbxProPlusInstructions.Name = "gbxProPlusInstructions"
        Me.gbxProPlusInstructions.Size = New System.Drawing.Size(617, 193)
        Me.gbxProPlusInstructions.TabIndex = 58
        Me.gbxProPlusInstructions.TabStop = False
        Me.gbxProPlusInstructions.Text = "Instructions"
        '
        'lblProPlusInstructions
        '
        Me.lblProPlusInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblProPlusInstructions.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProPlusInstructions.ForeColor = System.Drawing.Color.DarkRed
        Me.lblProPlusInstructions.Location = New System.Drawing.Point(3, 19)
        Me.lblProPlusInstructions.Name = "lblProPlusInstructions"
        Me.lblProPlusInstructions.Size = New System.Drawing.Size(611, 171)
        Me.lblProPlusInstructions.TabIndex = 1
        Me.lblProPlusInstructions.Text = "Warning: All existing data on the LorbeTro will be lost!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Press the ""Update Now""" & _
            "  button below to begin updating your LorbeTro Pro+." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblProPlusInstructions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbxSearchForPro
        '
        Me.gbxSearchForPro.Controls.Add(Me.btnProPlusNext)
        Me.gbxSearchForPro.Controls.Add(Me.btnProPlusBack)
        Me.gbxSearchForPro.Controls.Add(Me.btnProPlusCancel)
        Me.gbxSearchForPro.Controls.Add(Me.btnProPlusSendUpdate)
        Me.gbxSearchForPro.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.gbxSearchForPro.Location = New System.Drawing.Point(7, 254)
        Me.gbxSearchForPro.Name = "gbxSearchForPro"
        Me.gbxSearchForPro.Size = New System.Drawing.Size(617, 56)
        Me.gbxSearchForPro.TabIndex = 57
        Me.gbxSearchForPro.TabStop = False
        '
        'btnProPlusNext
        '
        Me.btnProPlusNext.Enabled = False
        Me.btnProPlusNext.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProPlusNext.Location = New System.Drawing.Point(484, 16)
        Me.btnProPlusNext.Name = "btnProPlusNext"
        Me.btnProPlusNext.Size = New System.Drawing.Size(100, 30)
        Me.btnProPlusNext.TabIndex = 61
        Me.btnProPlusNext.Text = "&Next >"
        Me.btnProPlusNext.UseVisualStyleBackColor = True
        '
        'btnProPlusBack
        '
        Me.btnProPlusBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProPlusBack.Location = New System.Drawing.Point(378, 16)
        Me.btnProPlusBack.Name = "btnProPlusBack"
        Me.btnProPlusBack.Size = New System.Drawing.Size(100, 30)
        Me.btnProPlusBack.TabIndex = 60
        Me.btnProPlusBack.Text = "< &Back"
        Me.btnProPlusBack.UseVisualStyleBackColor = True
        '
        'btnProPlusCancel
        '
        Me.btnProPlusCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.OutlineButton
        Me.btnProPlusCancel.Cursor = System.Windows.Forms.Cursors.AppStarting
        Me.btnProPlusCancel.Enabled = False
        Me.btnProPlusCancel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.btnProPlusCancel.Location = New System.Drawing.Point(205, 16)
        Me.btnProPlusCancel.Name = "btnProPlusCancel"
        Me.btnProPlusCancel.Size = New System.Drawing.Size(100, 30)
        Me.btnProPlusCancel.TabIndex = 59
        Me.btnProPlusCancel.Text = "Cancel"
        Me.btnProPlusCancel.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.pgbProPlusProgressBar)
        Me.GroupBox12.Controls.Add(Me.lblProPlusStatus)
        Me.GroupBox12.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox12.Location = New System.Drawing.Point(7, 316)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(617, 90)
        Me.GroupBox12.TabIndex = 41
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Update Progress"
        '
        'pgbProPlusProgressBar
        '
        Me.pgbProPlusProgressBar.Location = New System.Drawing.Point(18, 58)
        Me.pgbProPlusProgressBar.Name = "pgbProPlusProgressBar"
        Me.pgbProPlusProgressBar.Size = New System.Drawing.Size(551, 22)
        Me.pgbProPlusProgressBar.TabIndex = 1
        Me.pgbProPlusProgressBar.Visible = False
        '
        'lblProPlusStatus
        '
        Me.lblProPlusStatus.AutoSize = True
        Me.lblProPlusStatus.Enabled = False
        Me.lblProPlusStatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProPlusStatus.ForeColor = System.Drawing.Color.Black
        Me.lblProPlusStatus.Location = New System.Drawing.Point(15, 22)
        Me.lblProPlusStatus.Name = "lblProPlusStatus"
        Me.lblProPlusStatus.Size = New System.Drawing.Size(198, 19)
        Me.lblProPlusStatus.TabIndex = 31
        Me.lblProPlusStatus.Text = "Update - Not Completed"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(3, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(216, 38)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Step 4: Loading Firmware " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to the LorbeTro Pro Plus"
        '
        'TabPageLoadLow
        '
        Me.TabPageLoadLow.Controls.Add(Me.btnLoadLowBack)
        Me.TabPageLoadLow.Controls.Add(Me.btnLoadLowNext)
        Me.TabPageLoadLow.Controls.Add(Me.btnLoadLow)
        Me.TabPageLoadLow.Controls.Add(Me.btnLoadLowUploadFailed)
        Me.TabPageLoadLow.Controls.Add(Me.gbxLoadLowInstructions)
        Me.TabPageLoadLow.Controls.Add(Me.GroupBox2)
        Me.TabPageLoadLow.Controls.Add(Me.gbxFirmwareVersion)
        Me.TabPageLoadLow.Controls.Add(Me.btnLoadLowCancel)
        Me.TabPageLoadLow.Controls.Add(Me.Label7)
        Me.TabPageLoadLow.Controls.Add(Me.lblLoadLowMessage)
        Me.TabPageLoadLow.Location = New System.Drawing.Point(4, 25)
        Me.TabPageLoadLow.Name = "TabPageLoadLow"
        Me.TabPageLoadLow.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageLoadLow.Size = New System.Drawing.Size(630, 415)
        Me.TabPageLoadLow.TabIndex = 1
        Me.TabPageLoadLow.Text = "Load Low"
        Me.TabPageLoadLow.UseVisualStyleBackColor = True
        '
        'btnLoadLowBack
        '
        Me.btnLoadLowBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadLowBack.Location = New System.Drawing.Point(396, 277)
        Me.btnLoadLowBack.Name = "btnLoadLowBack"
        Me.btnLoadLowBack.Size = New System.Drawing.Size(100, 30)
        Me.btnLoadLowBack.TabIndex = 41
        Me.btnLoadLowBack.Text = "< &Back"
        Me.btnLoadLowBack.UseVisualStyleBackColor = True
        '
        'btnLoadLowNext
        '
        Me.btnLoadLowNext.Enabled = False
        Me.btnLoadLowNext.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadLowNext.Location = New System.Drawing.Point(502, 277)
        Me.btnLoadLowNext.Name = "btnLoadLowNext"
        Me.btnLoadLowNext.Size = New System.Drawing.Size(100, 30)
        Me.btnLoadLowNext.TabIndex = 40
        Me.btnLoadLowNext.Text = "&Next >"
        Me.btnLoadLowNext.UseVisualStyleBackColor = True
        '
        'btnLoadLow
        '
        Me.btnLoadLow.Enabled = False
        Me.btnLoadLow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadLow.Location = New System.Drawing.Point(20, 277)
        Me.btnLoadLow.Name = "btnLoadLow"
        Me.btnLoadLow.Size = New System.Drawing.Size(100, 30)
        Me.btnLoadLow.TabIndex = 33
        Me.btnLoadLow.Text = "&Load Low"
        Me.btnLoadLow.UseVisualStyleBackColor = True
        '
        'btnLoadLowUploadFailed
        '
        Me.btnLoadLowUploadFailed.Enabled = False
        Me.btnLoadLowUploadFailed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadLowUploadFailed.Location = New System.Drawing.Point(126, 277)
        Me.btnLoadLowUploadFailed.Name = "btnLoadLowUploadFailed"
        Me.btnLoadLowUploadFailed.Size = New System.Drawing.Size(122, 30)
        Me.btnLoadLowUploadFailed.TabIndex = 39
        Me.btnLoadLowUploadFailed.Text = "&Upload FAILED"
        Me.btnLoadLowUploadFailed.UseVisualStyleBackColor = True
        Me.btnLoadLowUploadFailed.Visible = False
        '
        'gbxLoadLowInstructions
        '
        Me.gbxLoadLowInstructions.Controls.Add(Me.lblLoadLowInstructions)
        Me.gbxLoadLowInstructions.ForeColor = System.Drawing.Color.Blue
        Me.gbxLoadLowInstructions.Location = New System.Drawing.Point(20, 92)
        Me.gbxLoadLowInstructions.Name = "gbxLoadLowInstructions"
        Me.gbxLoadLowInstructions.Size = New System.Drawing.Size(583, 173)
        Me.gbxLoadLowInstructions.TabIndex = 37
        Me.gbxLoadLowInstructions.TabStop = False
        Me.gbxLoadLowInstructions.Text = "Instructions"
        '
        'lblLoadLowInstructions
        '
        Me.lblLoadLowInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLoadLowInstructions.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoadLowInstructions.ForeColor = System.Drawing.Color.DarkRed
        Me.lblLoadLowInstructions.Location = New System.Drawing.Point(3, 19)
        Me.lblLoadLowInstructions.Name = "lblLoadLowInstructions"
        Me.lblLoadLowInstructions.Size = New System.Drawing.Size(577, 151)
        Me.lblLoadLowInstructions.TabIndex = 1
        Me.lblLoadLowInstructions.Text = resources.GetString("lblLoadLowInstructions.Text")
        Me.lblLoadLowInstructions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.pgbLoadLowProgressBar)
        Me.GroupBox2.Controls.Add(Me.lblLoadLowPart2Status)
        Me.GroupBox2.Controls.Add(Me.lblLoadLowPart1Status)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(20, 316)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(583, 90)
        Me.GroupBox2.TabIndex = 36
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Update Progress"
        '
        'lblLoadLowPart2Status
        '
        Me.lblLoadLowPart2Status.AutoSize = True
        Me.lblLoadLowPart2Status.Enabled = False
        Me.lblLoadLowPart2Status.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoadLowPart2Status.ForeColor = System.Drawing.Color.Black
        Me.lblLoadLowPart2Status.Location = New System.Drawing.Point(15, 32)
        Me.lblLoadLowPart2Status.Name = "lblLoadLowPart2Status"
        Me.lblLoadLowPart2Status.Size = New System.Drawing.Size(417, 19)
        Me.lblLoadLowPart2Status.TabIndex = 32
        Me.lblLoadLowPart2Status.Text = "Part 2: Load to High Memory FW/H - Not Completed"
        '
        'lblLoadLowPart1Status
        '
        Me.lblLoadLowPart1Status.AutoSize = True
        Me.lblLoadLowPart1Status.Enabled = False
        Me.lblLoadLowPart1Status.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoadLowPart1Status.ForeColor = System.Drawing.Color.Black
        Me.lblLoadLowPart1Status.Location = New System.Drawing.Point(15, 16)
        Me.lblLoadLowPart1Status.Name = "lblLoadLowPart1Status"
        Me.lblLoadLowPart1Status.Size = New System.Drawing.Size(417, 19)
        Me.lblLoadLowPart1Status.TabIndex = 31
        Me.lblLoadLowPart1Status.Text = "Part 1: Load to Low Memory  FW/L - Not Completed"
        '
        'btnLoadLowCancel
        '
        Me.btnLoadLowCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadLowCancel.Location = New System.Drawing.Point(290, 277)
        Me.btnLoadLowCancel.Name = "btnLoadLowCancel"
        Me.btnLoadLowCancel.Size = New System.Drawing.Size(100, 30)
        Me.btnLoadLowCancel.TabIndex = 28
        Me.btnLoadLowCancel.Text = "&Cancel"
        Me.btnLoadLowCancel.UseVisualStyleBackColor = True
        '
        'lblLoadLowMessage
        '
        Me.lblLoadLowMessage.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoadLowMessage.Location = New System.Drawing.Point(26, 38)
        Me.lblLoadLowMessage.Name = "lblLoadLowMessage"
        Me.lblLoadLowMessage.Size = New System.Drawing.Size(436, 58)
        Me.lblLoadLowMessage.TabIndex = 38
        Me.lblLoadLowMessage.Text = "Loading Firmware is a two part process:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Part 1: First, the firmware is loaded into a ""Low"" me" & _
            "mory location, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Part 2: The firmware is then loaded into a ""High"" memory location. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TabPageLoadHigh
        '
        Me.TabPageLoadHigh.Controls.Add(Me.btnLoadHighUploadFailed)
        Me.TabPageLoadHigh.Controls.Add(Me.btnLoadHighNext)
        Me.TabPageLoadHigh.Controls.Add(Me.btnLoadHighBack)
        Me.TabPageLoadHigh.Controls.Add(Me.btnLoadHighCancel)
        Me.TabPageLoadHigh.Controls.Add(Me.btnLoadHigh)
        Me.TabPageLoadHigh.Controls.Add(Me.GroupBox8)
        Me.TabPageLoadHigh.Controls.Add(Me.GroupBox7)
        Me.TabPageLoadHigh.Controls.Add(Me.lblLoadHighMessage)
        Me.TabPageLoadHigh.Controls.Add(Me.Label26)
        Me.TabPageLoadHigh.Location = New System.Drawing.Point(4, 25)
        Me.TabPageLoadHigh.Name = "TabPageLoadHigh"
        Me.TabPageLoadHigh.Size = New System.Drawing.Size(630, 415)
        Me.TabPageLoadHigh.TabIndex = 7
        Me.TabPageLoadHigh.Text = "Load High"
        Me.TabPageLoadHigh.UseVisualStyleBackColor = True
        '
        'btnLoadHighUploadFailed
        '
        Me.btnLoadHighUploadFailed.Enabled = False
        Me.btnLoadHighUploadFailed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadHighUploadFailed.Location = New System.Drawing.Point(126, 277)
        Me.btnLoadHighUploadFailed.Name = "btnLoadHighUploadFailed"
        Me.btnLoadHighUploadFailed.Size = New System.Drawing.Size(100, 30)
        Me.btnLoadHighUploadFailed.TabIndex = 48
        Me.btnLoadHighUploadFailed.Text = "&Upload FAILED"
        Me.btnLoadHighUploadFailed.UseVisualStyleBackColor = True
        Me.btnLoadHighUploadFailed.Visible = False
        '
        'btnLoadHighNext
        '
        Me.btnLoadHighNext.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadHighNext.Location = New System.Drawing.Point(502, 277)
        Me.btnLoadHighNext.Name = "btnLoadHighNext"
        Me.btnLoadHighNext.Size = New System.Drawing.Size(100, 30)
        Me.btnLoadHighNext.TabIndex = 47
        Me.btnLoadHighNext.Text = "&Next >"
        Me.btnLoadHighNext.UseVisualStyleBackColor = True
        '
        'btnLoadHighBack
        '
        Me.btnLoadHighBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadHighBack.Location = New System.Drawing.Point(396, 277)
        Me.btnLoadHighBack.Name = "btnLoadHighBack"
        Me.btnLoadHighBack.Size = New System.Drawing.Size(100, 30)
        Me.btnLoadHighBack.TabIndex = 46
        Me.btnLoadHighBack.Text = "< &Back"
        Me.btnLoadHighBack.UseVisualStyleBackColor = True
        '
        'btnLoadHighCancel
        '
        Me.btnLoadHighCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadHighCancel.Location = New System.Drawing.Point(290, 277)
        Me.btnLoadHighCancel.Name = "btnLoadHighCancel"
        Me.btnLoadHighCancel.Size = New System.Drawing.Size(100, 30)
        Me.btnLoadHighCancel.TabIndex = 45
        Me.btnLoadHighCancel.Text = "&Cancel"
        Me.btnLoadHighCancel.UseVisualStyleBackColor = True
        '
        'btnLoadHigh
        '
        Me.btnLoadHigh.Enabled = False
        Me.btnLoadHigh.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadHigh.Location = New System.Drawing.Point(20, 277)
        Me.btnLoadHigh.Name = "btnLoadHigh"
        Me.btnLoadHigh.Size = New System.Drawing.Size(100, 30)
        Me.btnLoadHigh.TabIndex = 0
        Me.btnLoadHigh.Text = "Load High"
        Me.btnLoadHigh.UseVisualStyleBackColor = True
        Me.btnLoadHigh.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.pgbLoadHighProgressBar)
        Me.GroupBox8.Controls.Add(Me.lblLoadHighPart2Status)
        Me.GroupBox8.Controls.Add(Me.lblLoadHighPart1Status)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox8.Location = New System.Drawing.Point(20, 316)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(583, 90)
        Me.GroupBox8.TabIndex = 43
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Update Progress"
        '
        'pgbLoadHighProgressBar
        '
        Me.pgbLoadHighProgressBar.Location = New System.Drawing.Point(18, 58)
        Me.pgbLoadHighProgressBar.Name = "pgbLoadHighProgressBar"
        Me.pgbLoadHighProgressBar.Size = New System.Drawing.Size(551, 22)
        Me.pgbLoadHighProgressBar.TabIndex = 1
        Me.pgbLoadHighProgressBar.Visible = False
        '
        'lblLoadHighPart2Status
        '
        Me.lblLoadHighPart2Status.AutoSize = True
        Me.lblLoadHighPart2Status.Enabled = False
        Me.lblLoadHighPart2Status.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoadHighPart2Status.ForeColor = System.Drawing.Color.Black
        Me.lblLoadHighPart2Status.Location = New System.Drawing.Point(15, 32)
        Me.lblLoadHighPart2Status.Name = "lblLoadHighPart2Status"
        Me.lblLoadHighPart2Status.Size = New System.Drawing.Size(417, 19)
        Me.lblLoadHighPart2Status.TabIndex = 32
        Me.lblLoadHighPart2Status.Text = "Part 2: Load to High Memory FW/H - Not Completed"
        '
        'lblLoadHighPart1Status
        '
        Me.lblLoadHighPart1Status.AutoSize = True
        Me.lblLoadHighPart1Status.Enabled = False
        Me.lblLoadHighPart1Status.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoadHighPart1Status.ForeColor = System.Drawing.Color.Black
        Me.lblLoadHighPart1Status.Location = New System.Drawing.Point(15, 16)
        Me.lblLoadHighPart1Status.Name = "lblLoadHighPart1Status"
        Me.lblLoadHighPart1Status.Size = New System.Drawing.Size(417, 19)
        Me.lblLoadHighPart1Status.TabIndex = 31
        Me.lblLoadHighPart1Status.Text = "Part 1: Load to Low Memory  FW/L - Not Completed"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.lblLoadHighInstructions)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(20, 88)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(583, 177)
        Me.GroupBox7.TabIndex = 42
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Instructions"
        '
        'lblLoadHighInstructions
        '
        Me.lblLoadHighInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLoadHighInstructions.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoadHighInstructions.ForeColor = System.Drawing.Color.DarkRed
        Me.lblLoadHighInstructions.Location = New System.Drawing.Point(3, 19)
        Me.lblLoadHighInstructions.Name = "lblLoadHighInstructions"
        Me.lblLoadHighInstructions.Size = New System.Drawing.Size(577, 155)
        Me.lblLoadHighInstructions.TabIndex = 1
        Me.lblLoadHighInstructions.Text = "Loading the firmware to the Low memory location has not been completed." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please cl" & _
            "ick the 'Back' button below to go to the Load Low tab, and complete that step fi" & _
            "rst."
        Me.lblLoadHighInstructions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLoadHighMessage
        '
        Me.lblLoadHighMessage.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoadHighMessage.Location = New System.Drawing.Point(30, 36)
        Me.lblLoadHighMessage.Name = "lblLoadHighMessage"
        Me.lblLoadHighMessage.Size = New System.Drawing.Size(572, 49)
        Me.lblLoadHighMessage.TabIndex = 41
        Me.lblLoadHighMessage.Text = "The firmware must first be loaded into the Low Memory Location before loading int" & _
            "o the High Memory location."
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.Location = New System.Drawing.Point(5, 15)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(460, 21)
        Me.Label26.TabIndex = 39
        Me.Label26.Text = "LorbeTro Pro - Step 5: Loading Firmware to the High Memory Location"
        '
        'TabPageConfirmUpdate
        '
        Me.TabPageConfirmUpdate.Controls.Add(Me.btnConfirmUpdateHelp)
        Me.TabPageConfirmUpdate.Controls.Add(Me.btnConfirmUpdateStartAgain)
        Me.TabPageConfirmUpdate.Controls.Add(Me.btnConfirmUpdateNext)
        Me.TabPageConfirmUpdate.Controls.Add(Me.lblConfirmUpdateMessageDate)
        Me.TabPageConfirmUpdate.Controls.Add(Me.gbxConfirmUpdateInstructions)
        Me.TabPageConfirmUpdate.Controls.Add(Me.Label17)
        Me.TabPageConfirmUpdate.Location = New System.Drawing.Point(4, 25)
        Me.TabPageConfirmUpdate.Name = "TabPageConfirmUpdate"
        Me.TabPageConfirmUpdate.Size = New System.Drawing.Size(630, 415)
        Me.TabPageConfirmUpdate.TabIndex = 5
        Me.TabPageConfirmUpdate.Text = "Confirm"
        Me.TabPageConfirmUpdate.UseVisualStyleBackColor = True
        '
        'btnConfirmUpdateHelp
        '
        Me.btnConfirmUpdateHelp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfirmUpdateHelp.Location = New System.Drawing.Point(20, 375)
        Me.btnConfirmUpdateHelp.Name = "btnConfirmUpdateHelp"
        Me.btnConfirmUpdateHelp.Size = New System.Drawing.Size(100, 30)
        Me.btnConfirmUpdateHelp.TabIndex = 35
        Me.btnConfirmUpdateHelp.Text = "&Help"
        Me.btnConfirmUpdateHelp.UseVisualStyleBackColor = True
        '
        'btnConfirmUpdateStartAgain
        '
        Me.btnConfirmUpdateStartAgain.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfirmUpdateStartAgain.Location = New System.Drawing.Point(410, 375)
        Me.btnConfirmUpdateStartAgain.Name = "btnConfirmUpdateStartAgain"
        Me.btnConfirmUpdateStartAgain.Size = New System.Drawing.Size(100, 30)
        Me.btnConfirmUpdateStartAgain.TabIndex = 34
        Me.btnConfirmUpdateStartAgain.Text = "< &Start Again"
        Me.btnConfirmUpdateStartAgain.UseVisualStyleBackColor = True
        '
        'btnConfirmUpdateNext
        '
        Me.btnConfirmUpdateNext.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfirmUpdateNext.Location = New System.Drawing.Point(516, 375)
        Me.btnConfirmUpdateNext.Name = "btnConfirmUpdateNext"
        Me.btnConfirmUpdateNext.Size = New System.Drawing.Size(100, 30)
        Me.btnConfirmUpdateNext.TabIndex = 32
        Me.btnConfirmUpdateNext.Text = "&Next >"
        Me.btnConfirmUpdateNext.UseVisualStyleBackColor = True
        '
        'lblConfirmUpdateMessageDate
        '
        Me.lblConfirmUpdateMessageDate.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblConfirmUpdateMessageDate.ForeColor = System.Drawing.Color.Blue
        Me.lblConfirmUpdateMessageDate.Location = New System.Drawing.Point(108, 42)
        Me.lblConfirmUpdateMessageDate.Name = "lblConfirmUpdateMessageDate"
        Me.lblConfirmUpdateMessageDate.Size = New System.Drawing.Size(425, 77)
        Me.lblConfirmUpdateMessageDate.TabIndex = 31
        Me.lblConfirmUpdateMessageDate.Text = "The Loading of the firmware is not complete. "
        '
        'gbxConfirmUpdateInstructions
        '
        Me.gbxConfirmUpdateInstructions.Controls.Add(Me.lblConfirmUpdateInstructions)
        Me.gbxConfirmUpdateInstructions.ForeColor = System.Drawing.Color.Blue
        Me.gbxConfirmUpdateInstructions.Location = New System.Drawing.Point(20, 122)
        Me.gbxConfirmUpdateInstructions.Name = "gbxConfirmUpdateInstructions"
        Me.gbxConfirmUpdateInstructions.Size = New System.Drawing.Size(583, 238)
        Me.gbxConfirmUpdateInstructions.TabIndex = 30
        Me.gbxConfirmUpdateInstructions.TabStop = False
        Me.gbxConfirmUpdateInstructions.Text = "Instructions"
        '
        'lblConfirmUpdateInstructions
        '
        Me.lblConfirmUpdateInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblConfirmUpdateInstructions.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfirmUpdateInstructions.ForeColor = System.Drawing.Color.DarkRed
        Me.lblConfirmUpdateInstructions.Location = New System.Drawing.Point(3, 19)
        Me.lblConfirmUpdateInstructions.Name = "lblConfirmUpdateInstructions"
        Me.lblConfirmUpdateInstructions.Size = New System.Drawing.Size(577, 216)
        Me.lblConfirmUpdateInstructions.TabIndex = 23
        Me.lblConfirmUpdateInstructions.Text = "Please click the Start Again button below. The loading of Firmware is not complet" & _
            "e."
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(5, 15)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(528, 27)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = "Step 6: Confirm Update Success"
        '
        'TabPageFinish
        '
        Me.TabPageFinish.Controls.Add(Me.GroupBox9)
        Me.TabPageFinish.Controls.Add(Me.btnFinishHelp)
        Me.TabPageFinish.Controls.Add(Me.lblFinishMessage)
        Me.TabPageFinish.Controls.Add(Me.GroupBox3)
        Me.TabPageFinish.Controls.Add(Me.Label8)
        Me.TabPageFinish.Controls.Add(Me.btnFinishStartAgain)
        Me.TabPageFinish.Controls.Add(Me.btnFinishFinish)
        Me.TabPageFinish.Controls.Add(Me.Label12)
        Me.TabPageFinish.Location = New System.Drawing.Point(4, 25)
        Me.TabPageFinish.Name = "TabPageFinish"
        Me.TabPageFinish.Size = New System.Drawing.Size(630, 415)
        Me.TabPageFinish.TabIndex = 2
        Me.TabPageFinish.Text = "Finish"
        Me.TabPageFinish.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label19)
        Me.GroupBox9.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox9.Location = New System.Drawing.Point(21, 293)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(595, 76)
        Me.GroupBox9.TabIndex = 32
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Problems?"
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(3, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(589, 54)
        Me.Label19.TabIndex = 31
        Me.Label19.Text = resources.GetString("Label19.Text")
        '
        'btnFinishHelp
        '
        Me.btnFinishHelp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinishHelp.Location = New System.Drawing.Point(290, 375)
        Me.btnFinishHelp.Name = "btnFinishHelp"
        Me.btnFinishHelp.Size = New System.Drawing.Size(100, 30)
        Me.btnFinishHelp.TabIndex = 29
        Me.btnFinishHelp.Text = "&Help"
        Me.btnFinishHelp.UseVisualStyleBackColor = True
        '
        'lblFinishMessage
        '
        Me.lblFinishMessage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinishMessage.Location = New System.Drawing.Point(30, 36)
        Me.lblFinishMessage.Name = "lblFinishMessage"
        Me.lblFinishMessage.Size = New System.Drawing.Size(569, 21)
        Me.lblFinishMessage.TabIndex = 28
        Me.lblFinishMessage.Text = "Please Press the 'Start Again' button below"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblFinishInstructions)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(21, 60)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(595, 227)
        Me.GroupBox3.TabIndex = 27
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Instructions"
        '
        'lblFinishInstructions
        '
        Me.lblFinishInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFinishInstructions.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinishInstructions.ForeColor = System.Drawing.Color.DarkRed
        Me.lblFinishInstructions.Location = New System.Drawing.Point(3, 19)
        Me.lblFinishInstructions.Name = "lblFinishInstructions"
        Me.lblFinishInstructions.Size = New System.Drawing.Size(589, 205)
        Me.lblFinishInstructions.TabIndex = 23
        Me.lblFinishInstructions.Text = "Loading Firmware is Not Complete. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please press the 'Sta" & _
            "rt Again' button below, and carefully follow the instructions on each page."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(5, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(352, 19)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Step 7: Reboot LorbeTro and Finish Update"
        '
        'btnFinishStartAgain
        '
        Me.btnFinishStartAgain.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinishStartAgain.Location = New System.Drawing.Point(410, 375)
        Me.btnFinishStartAgain.Name = "btnFinishStartAgain"
        Me.btnFinishStartAgain.Size = New System.Drawing.Size(100, 30)
        Me.btnFinishStartAgain.TabIndex = 25
        Me.btnFinishStartAgain.Text = "< Start Again"
        Me.btnFinishStartAgain.UseVisualStyleBackColor = True
        '
        'btnFinishFinish
        '
        Me.btnFinishFinish.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinishFinish.Location = New System.Drawing.Point(516, 375)
        Me.btnFinishFinish.Name = "btnFinishFinish"
        Me.btnFinishFinish.Size = New System.Drawing.Size(100, 30)
        Me.btnFinishFinish.TabIndex = 22
        Me.btnFinishFinish.Text = "Finish"
        Me.btnFinishFinish.UseVisualStyleBackColor = True
        '
        'TabPageHelp
        '
        Me.TabPageHelp.Controls.Add(Me.lblHelpVersion)
        Me.TabPageHelp.Controls.Add(Me.cbxHelpLogEvents)
        Me.TabPageHelp.Controls.Add(Me.GroupBox10)
        Me.TabPageHelp.Controls.Add(Me.lnkALLARIAEmail)
        Me.TabPageHelp.Controls.Add(Me.Label4)
        Me.TabPageHelp.Controls.Add(Me.lblALLARIAAddress)
        Me.TabPageHelp.Controls.Add(Me.Label20)
        Me.TabPageHelp.Controls.Add(Me.lnkHelpALLARIA)
        Me.TabPageHelp.Controls.Add(Me.btnHelpStartAgain)
        Me.TabPageHelp.Controls.Add(Me.btnGoToDebugPage)
        Me.TabPageHelp.Controls.Add(Me.btnHelpSNChange)
        Me.TabPageHelp.Location = New System.Drawing.Point(4, 25)
        Me.TabPageHelp.Name = "TabPageHelp"
        Me.TabPageHelp.Size = New System.Drawing.Size(630, 415)
        Me.TabPageHelp.TabIndex = 6
        Me.TabPageHelp.Text = "Help"
        Me.TabPageHelp.UseVisualStyleBackColor = True
        '
        'lblHelpVersion
        '
        Me.lblHelpVersion.AutoSize = True
        Me.lblHelpVersion.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblHelpVersion.Location = New System.Drawing.Point(145, 389)
        Me.lblHelpVersion.Name = "lblHelpVersion"
        Me.lblHelpVersion.Size = New System.Drawing.Size(55, 16)
        Me.lblHelpVersion.TabIndex = 35
        Me.lblHelpVersion.Text = "Version"
        '
        'cbxHelpLogEvents
        '
        Me.cbxHelpLogEvents.AutoSize = True
        Me.cbxHelpLogEvents.Location = New System.Drawing.Point(7, 388)
        Me.cbxHelpLogEvents.Name = "cbxHelpLogEvents"
        Me.cbxHelpLogEvents.Size = New System.Drawing.Size(121, 20)
        Me.cbxHelpLogEvents.TabIndex = 34
        Me.cbxHelpLogEvents.Text = "Event Logging"
        Me.cbxHelpLogEvents.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.wbrHelp)
        Me.GroupBox10.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox10.Location = New System.Drawing.Point(4, 91)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(617, 286)
        Me.GroupBox10.TabIndex = 33
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Updater Help"
        '
        'wbrHelp
        '
        Me.wbrHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbrHelp.Location = New System.Drawing.Point(3, 19)
        Me.wbrHelp.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbrHelp.Name = "wbrHelp"
        Me.wbrHelp.Size = New System.Drawing.Size(611, 264)
        Me.wbrHelp.TabIndex = 32
        '
        'lnkALLARIAEmail
        '
        Me.lnkALLARIAEmail.AutoSize = True
        Me.lnkALLARIAEmail.Location = New System.Drawing.Point(242, 68)
        Me.lnkALLARIAEmail.Name = "lnkALLARIAEmail"
        Me.lnkALLARIAEmail.Size = New System.Drawing.Size(131, 16)
        Me.lnkALLARIAEmail.TabIndex = 31
        Me.lnkALLARIAEmail.TabStop = True
        Me.lnkALLARIAEmail.Text = "support@instruments.example"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(6, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(232, 53)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "If you are have trouble updating the LorbeTro Pro firmware, we encourage you to c" & _
            "ontact us:"
        '
        'lblALLARIAAddress
        '
        Me.lblALLARIAAddress.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblALLARIAAddress.Location = New System.Drawing.Point(380, 0)
        Me.lblALLARIAAddress.Name = "lblALLARIAAddress"
        Me.lblALLARIAAddress.Size = New System.Drawing.Size(242, 98)
        Me.lblALLARIAAddress.TabIndex = 29
        Me.lblALLARIAAddress.Text = "Example Instruments" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "100 Sample Street" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sample City, State" & _
            " 00000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "telephone: 1-555-010-0100" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "fax: 1-555-010-0101"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(5, 15)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(369, 19)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "Help with the LorbeTro Pro Firmware Updater"
        '
        'lnkHelpALLARIA
        '
        Me.lnkHelpALLARIA.AutoSize = True
        Me.lnkHelpALLARIA.Location = New System.Drawing.Point(244, 52)
        Me.lnkHelpALLARIA.Name = "lnkHelpALLARIA"
        Me.lnkHelpALLARIA.Size = New System.Drawing.Size(129, 16)
        Me.lnkHelpALLARIA.TabIndex = 27
        Me.lnkHelpALLARIA.TabStop = True
        Me.lnkHelpALLARIA.Text = "www.instruments.example"
        '
        'btnHelpStartAgain
        '
        Me.btnHelpStartAgain.AutoSize = True
        Me.btnHelpStartAgain.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpStartAgain.Location = New System.Drawing.Point(516, 377)
        Me.btnHelpStartAgain.Name = "btnHelpStartAgain"
        Me.btnHelpStartAgain.Size = New System.Drawing.Size(101, 30)
        Me.btnHelpStartAgain.TabIndex = 26
        Me.btnHelpStartAgain.Text = "< Start Again"
        Me.btnHelpStartAgain.UseVisualStyleBackColor = True
        '
        'btnGoToDebugPage
        '
        Me.btnGoToDebugPage.Location = New System.Drawing.Point(589, 64)
        Me.btnGoToDebugPage.Name = "btnGoToDebugPage"
        Me.btnGoToDebugPage.Size = New System.Drawing.Size(27, 24)
        Me.btnGoToDebugPage.TabIndex = 36
        Me.btnGoToDebugPage.Text = "&Debug"
        Me.btnGoToDebugPage.UseVisualStyleBackColor = True
        '
        'btnHelpSNChange
        '
        Me.btnHelpSNChange.Location = New System.Drawing.Point(589, 31)
        Me.btnHelpSNChange.Name = "btnHelpSNChange"
        Me.btnHelpSNChange.Size = New System.Drawing.Size(26, 24)
        Me.btnHelpSNChange.TabIndex = 35
        Me.btnHelpSNChange.Text = "&#"
        Me.btnHelpSNChange.UseVisualStyleBackColor = True
        '
        'TabPageDebug
        '
        Me.TabPageDebug.Controls.Add(Me.tbxDebugTabPaths)
        Me.TabPageDebug.Controls.Add(Me.GroupBox13)
        Me.TabPageDebug.Controls.Add(Me.tbxRealTime)
        Me.TabPageDebug.Controls.Add(Me.lblDebugHelpShortcut)
        Me.TabPageDebug.Controls.Add(Me.GroupBox11)
        Me.TabPageDebug.Controls.Add(Me.btnProPlusExit)
        Me.TabPageDebug.Controls.Add(Me.tbxCommLog)
        Me.TabPageDebug.Controls.Add(Me.gbxEmulatorControls)
        Me.TabPageDebug.Controls.Add(Me.gbxUpdaterTools)
        Me.TabPageDebug.Controls.Add(Me.Label21)
        Me.TabPageDebug.Location = New System.Drawing.Point(4, 25)
        Me.TabPageDebug.Name = "TabPageDebug"
        Me.TabPageDebug.Size = New System.Drawing.Size(630, 415)
        Me.TabPageDebug.TabIndex = 9
        Me.TabPageDebug.UseVisualStyleBackColor = True
        '
        'tbxDebugTabPaths
        '
        Me.tbxDebugTabPaths.Location = New System.Drawing.Point(207, 97)
        Me.tbxDebugTabPaths.Multiline = True
        Me.tbxDebugTabPaths.Name = "tbxDebugTabPaths"
        Me.tbxDebugTabPaths.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxDebugTabPaths.Size = New System.Drawing.Size(418, 33)
        Me.tbxDebugTabPaths.TabIndex = 77
        Me.tbxDebugTabPaths.Text = "Paths"
        '
        'GroupBox13
        '
        Me.GroupBox13.AutoSize = True
        Me.GroupBox13.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox13.Controls.Add(Me.btnMakeHex)
        Me.GroupBox13.Controls.Add(Me.Label18)
        Me.GroupBox13.Controls.Add(Me.tbxAPPHEXBATPath)
        Me.GroupBox13.Controls.Add(Me.Label16)
        Me.GroupBox13.Controls.Add(Me.Label6)
        Me.GroupBox13.Controls.Add(Me.tbxCompilerPath)
        Me.GroupBox13.Controls.Add(Me.tbxOutputPath)
        Me.GroupBox13.Controls.Add(Me.tbxRootPath)
        Me.GroupBox13.Controls.Add(Me.Label15)
        Me.GroupBox13.Enabled = False
        Me.GroupBox13.Location = New System.Drawing.Point(207, 135)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(411, 144)
        Me.GroupBox13.TabIndex = 76
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Make Hex File"
        '
        'btnMakeHex
        '
        Me.btnMakeHex.Location = New System.Drawing.Point(330, 99)
        Me.btnMakeHex.Name = "btnMakeHex"
        Me.btnMakeHex.Size = New System.Drawing.Size(75, 23)
        Me.btnMakeHex.TabIndex = 79
        Me.btnMakeHex.Text = "MakeHex"
        Me.btnMakeHex.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 102)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(118, 16)
        Me.Label18.TabIndex = 78
        Me.Label18.Text = "APPHEX.bat Path"
        '
        'tbxAPPHEXBATPath
        '
        Me.tbxAPPHEXBATPath.Location = New System.Drawing.Point(126, 99)
        Me.tbxAPPHEXBATPath.Name = "tbxAPPHEXBATPath"
        Me.tbxAPPHEXBATPath.Size = New System.Drawing.Size(190, 23)
        Me.tbxAPPHEXBATPath.TabIndex = 77
        Me.tbxAPPHEXBATPath.Text = "C:\APPDev\APPMakeHex\APPHEX.bat"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 73)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(97, 16)
        Me.Label16.TabIndex = 76
        Me.Label16.Text = "Compiler Path"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 16)
        Me.Label6.TabIndex = 72
        Me.Label6.Text = "Output Path"
        '
        'tbxCompilerPath
        '
        Me.tbxCompilerPath.Location = New System.Drawing.Point(126, 70)
        Me.tbxCompilerPath.Name = "tbxCompilerPath"
        Me.tbxCompilerPath.Size = New System.Drawing.Size(260, 23)
        Me.tbxCompilerPath.TabIndex = 75
        Me.tbxCompilerPath.Text = "C:\APPDev\APPMakeHex\"
        '
        'tbxOutputPath
        '
        Me.tbxOutputPath.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "frmUpdatertbxOutputPath", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tbxOutputPath.Location = New System.Drawing.Point(126, 15)
        Me.tbxOutputPath.Name = "tbxOutputPath"
        Me.tbxOutputPath.Size = New System.Drawing.Size(260, 23)
        Me.tbxOutputPath.TabIndex = 71
        Me.tbxOutputPath.Text = My.MySettings.Default.frmUpdatertbxOutputPath
        '
        'tbxRootPath
        '
        Me.tbxRootPath.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "frmUpdatertbxRootPath", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tbxRootPath.Location = New System.Drawing.Point(126, 42)
        Me.tbxRootPath.Name = "tbxRootPath"
        Me.tbxRootPath.Size = New System.Drawing.Size(260, 23)
        Me.tbxRootPath.TabIndex = 74
        Me.tbxRootPath.Text = My.MySettings.Default.frmUpdatertbxRootPath
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 45)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(71, 16)
        Me.Label15.TabIndex = 73
        Me.Label15.Text = "Root Path"
        '
        'tbxRealTime
        '
        Me.tbxRealTime.Location = New System.Drawing.Point(207, 72)
        Me.tbxRealTime.Name = "tbxRealTime"
        Me.tbxRealTime.Size = New System.Drawing.Size(418, 23)
        Me.tbxRealTime.TabIndex = 70
        '
        'lblDebugHelpShortcut
        '
        Me.lblDebugHelpShortcut.AutoSize = True
        Me.lblDebugHelpShortcut.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblDebugHelpShortcut.Location = New System.Drawing.Point(7, 384)
        Me.lblDebugHelpShortcut.Name = "lblDebugHelpShortcut"
        Me.lblDebugHelpShortcut.Size = New System.Drawing.Size(324, 16)
        Me.lblDebugHelpShortcut.TabIndex = 69
        Me.lblDebugHelpShortcut.Text = "To change SN: Help, alt + shift + #, jb$, yymm1234"
        Me.lblDebugHelpShortcut.Visible = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.cbxDebugLogEvents)
        Me.GroupBox11.Controls.Add(Me.cbxWriteToFile)
        Me.GroupBox11.Controls.Add(Me.cbxWriteToScreenLog)
        Me.GroupBox11.Controls.Add(Me.nudFirstLineDelay)
        Me.GroupBox11.Controls.Add(Me.lblFirstLineSendDelay)
        Me.GroupBox11.Controls.Add(Me.lblDebugWaitUS)
        Me.GroupBox11.Controls.Add(Me.nudWaitUSSeconds)
        Me.GroupBox11.Controls.Add(Me.Label1)
        Me.GroupBox11.Controls.Add(Me.cbxDebugDetailedLogging)
        Me.GroupBox11.Controls.Add(Me.cbxBaudRate)
        Me.GroupBox11.Controls.Add(Me.lblProPlusXOnTimeout)
        Me.GroupBox11.Controls.Add(Me.lblProPlusXOffTimeout)
        Me.GroupBox11.Controls.Add(Me.nudProPlusXonTimeout)
        Me.GroupBox11.Controls.Add(Me.lblProPlusSendbyLineWriteDelay)
        Me.GroupBox11.Controls.Add(Me.nudProPlusXOffTimeout)
        Me.GroupBox11.Controls.Add(Me.nudProPlusSendbyLineWriteDelay)
        Me.GroupBox11.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(10, 32)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(191, 192)
        Me.GroupBox11.TabIndex = 67
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Parameters"
        '
        'cbxDebugLogEvents
        '
        Me.cbxDebugLogEvents.AutoSize = True
        Me.cbxDebugLogEvents.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.cbxDebugLogEvents.Location = New System.Drawing.Point(6, 155)
        Me.cbxDebugLogEvents.Name = "cbxDebugLogEvents"
        Me.cbxDebugLogEvents.Size = New System.Drawing.Size(81, 17)
        Me.cbxDebugLogEvents.TabIndex = 56
        Me.cbxDebugLogEvents.Text = "Log Events"
        Me.cbxDebugLogEvents.UseVisualStyleBackColor = True
        '
        'cbxWriteToFile
        '
        Me.cbxWriteToFile.AutoSize = True
        Me.cbxWriteToFile.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.cbxWriteToFile.Location = New System.Drawing.Point(99, 155)
        Me.cbxWriteToFile.Name = "cbxWriteToFile"
        Me.cbxWriteToFile.Size = New System.Drawing.Size(68, 17)
        Me.cbxWriteToFile.TabIndex = 56
        Me.cbxWriteToFile.Text = "File Log"
        Me.cbxWriteToFile.UseVisualStyleBackColor = True
        '
        'cbxWriteToScreenLog
        '
        Me.cbxWriteToScreenLog.AutoSize = True
        Me.cbxWriteToScreenLog.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.cbxWriteToScreenLog.Location = New System.Drawing.Point(99, 173)
        Me.cbxWriteToScreenLog.Name = "cbxWriteToScreenLog"
        Me.cbxWriteToScreenLog.Size = New System.Drawing.Size(83, 17)
        Me.cbxWriteToScreenLog.TabIndex = 75
        Me.cbxWriteToScreenLog.Text = "Screen Log"
        Me.cbxWriteToScreenLog.UseVisualStyleBackColor = True
        '
        'lblFirstLineSendDelay
        '
        Me.lblFirstLineSendDelay.AutoSize = True
        Me.lblFirstLineSendDelay.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirstLineSendDelay.Location = New System.Drawing.Point(6, 136)
        Me.lblFirstLineSendDelay.Name = "lblFirstLineSendDelay"
        Me.lblFirstLineSendDelay.Size = New System.Drawing.Size(117, 15)
        Me.lblFirstLineSendDelay.TabIndex = 73
        Me.lblFirstLineSendDelay.Text = "First line delay (sec)"
        '
        'lblDebugWaitUS
        '
        Me.lblDebugWaitUS.AutoSize = True
        Me.lblDebugWaitUS.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDebugWaitUS.Location = New System.Drawing.Point(6, 114)
        Me.lblDebugWaitUS.Name = "lblDebugWaitUS"
        Me.lblDebugWaitUS.Size = New System.Drawing.Size(110, 15)
        Me.lblDebugWaitUS.TabIndex = 71
        Me.lblDebugWaitUS.Text = "Wait for <us> (sec)"
        '
        'nudWaitUSSeconds
        '
        Me.nudWaitUSSeconds.Enabled = False
        Me.nudWaitUSSeconds.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.nudWaitUSSeconds.Location = New System.Drawing.Point(126, 112)
        Me.nudWaitUSSeconds.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudWaitUSSeconds.Name = "nudWaitUSSeconds"
        Me.nudWaitUSSeconds.Size = New System.Drawing.Size(53, 21)
        Me.nudWaitUSSeconds.TabIndex = 72
        Me.nudWaitUSSeconds.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudWaitUSSeconds.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 15)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "Baud Rate"
        '
        'cbxDebugDetailedLogging
        '
        Me.cbxDebugDetailedLogging.AutoSize = True
        Me.cbxDebugDetailedLogging.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.cbxDebugDetailedLogging.Location = New System.Drawing.Point(6, 173)
        Me.cbxDebugDetailedLogging.Name = "cbxDebugDetailedLogging"
        Me.cbxDebugDetailedLogging.Size = New System.Drawing.Size(78, 17)
        Me.cbxDebugDetailedLogging.TabIndex = 68
        Me.cbxDebugDetailedLogging.Text = "Detail Log"
        Me.cbxDebugDetailedLogging.UseVisualStyleBackColor = True
        '
        'lblProPlusXOnTimeout
        '
        Me.lblProPlusXOnTimeout.AutoSize = True
        Me.lblProPlusXOnTimeout.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProPlusXOnTimeout.Location = New System.Drawing.Point(6, 64)
        Me.lblProPlusXOnTimeout.Name = "lblProPlusXOnTimeout"
        Me.lblProPlusXOnTimeout.Size = New System.Drawing.Size(114, 15)
        Me.lblProPlusXOnTimeout.TabIndex = 64
        Me.lblProPlusXOnTimeout.Text = "VXOn Timeout (ms)"
        '
        'lblProPlusXOffTimeout
        '
        Me.lblProPlusXOffTimeout.AutoSize = True
        Me.lblProPlusXOffTimeout.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProPlusXOffTimeout.Location = New System.Drawing.Point(6, 40)
        Me.lblProPlusXOffTimeout.Name = "lblProPlusXOffTimeout"
        Me.lblProPlusXOffTimeout.Size = New System.Drawing.Size(113, 15)
        Me.lblProPlusXOffTimeout.TabIndex = 63
        Me.lblProPlusXOffTimeout.Text = "VXOff Timeout (ms)"
        '
        'lblProPlusSendbyLineWriteDelay
        '
        Me.lblProPlusSendbyLineWriteDelay.AutoSize = True
        Me.lblProPlusSendbyLineWriteDelay.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProPlusSendbyLineWriteDelay.Location = New System.Drawing.Point(6, 17)
        Me.lblProPlusSendbyLineWriteDelay.Name = "lblProPlusSendbyLineWriteDelay"
        Me.lblProPlusSendbyLineWriteDelay.Size = New System.Drawing.Size(120, 15)
        Me.lblProPlusSendbyLineWriteDelay.TabIndex = 59
        Me.lblProPlusSendbyLineWriteDelay.Text = "Write delay min (ms)"
        '
        'nudProPlusSendbyLineWriteDelay
        '
        Me.nudProPlusSendbyLineWriteDelay.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.nudProPlusSendbyLineWriteDelay.Location = New System.Drawing.Point(126, 15)
        Me.nudProPlusSendbyLineWriteDelay.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudProPlusSendbyLineWriteDelay.Name = "nudProPlusSendbyLineWriteDelay"
        Me.nudProPlusSendbyLineWriteDelay.Size = New System.Drawing.Size(53, 21)
        Me.nudProPlusSendbyLineWriteDelay.TabIndex = 60
        Me.nudProPlusSendbyLineWriteDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudProPlusSendbyLineWriteDelay.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'btnProPlusExit
        '
        Me.btnProPlusExit.Location = New System.Drawing.Point(530, 378)
        Me.btnProPlusExit.Name = "btnProPlusExit"
        Me.btnProPlusExit.Size = New System.Drawing.Size(95, 29)
        Me.btnProPlusExit.TabIndex = 32
        Me.btnProPlusExit.Text = "Exit Updater"
        Me.btnProPlusExit.UseVisualStyleBackColor = True
        '
        'tbxCommLog
        '
        Me.tbxCommLog.Location = New System.Drawing.Point(207, 25)
        Me.tbxCommLog.Multiline = True
        Me.tbxCommLog.Name = "tbxCommLog"
        Me.tbxCommLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxCommLog.Size = New System.Drawing.Size(418, 43)
        Me.tbxCommLog.TabIndex = 50
        Me.tbxCommLog.Text = "Communications Log"
        Me.tbxCommLog.WordWrap = False
        '
        'gbxEmulatorControls
        '
        Me.gbxEmulatorControls.Controls.Add(Me.btnEmulatorSendUpdateSuccessCommand)
        Me.gbxEmulatorControls.Controls.Add(Me.cbxEmulatorXOff)
        Me.gbxEmulatorControls.Controls.Add(Me.cbxEmulatorXOn)
        Me.gbxEmulatorControls.Controls.Add(Me.nudEmulatorDelay)
        Me.gbxEmulatorControls.Controls.Add(Me.btnEmulatorReceiveUpdate)
        Me.gbxEmulatorControls.Controls.Add(Me.btnEmulatorStop)
        Me.gbxEmulatorControls.Controls.Add(Me.btnEmulatorWaitForSVR)
        Me.gbxEmulatorControls.Controls.Add(Me.btnEmulatorSendStartUpdate)
        Me.gbxEmulatorControls.Controls.Add(Me.btnEmulatorSendVR)
        Me.gbxEmulatorControls.Enabled = False
        Me.gbxEmulatorControls.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.gbxEmulatorControls.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbxEmulatorControls.Location = New System.Drawing.Point(10, 271)
        Me.gbxEmulatorControls.Name = "gbxEmulatorControls"
        Me.gbxEmulatorControls.Size = New System.Drawing.Size(285, 101)
        Me.gbxEmulatorControls.TabIndex = 68
        Me.gbxEmulatorControls.TabStop = False
        Me.gbxEmulatorControls.Text = "LorbeTro Pro Plus Emulator Controls"
        Me.gbxEmulatorControls.Visible = False
        '
        'btnEmulatorSendUpdateSuccessCommand
        '
        Me.btnEmulatorSendUpdateSuccessCommand.AutoSize = True
        Me.btnEmulatorSendUpdateSuccessCommand.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnEmulatorSendUpdateSuccessCommand.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.btnEmulatorSendUpdateSuccessCommand.Location = New System.Drawing.Point(194, 42)
        Me.btnEmulatorSendUpdateSuccessCommand.Name = "btnEmulatorSendUpdateSuccessCommand"
        Me.btnEmulatorSendUpdateSuccessCommand.Size = New System.Drawing.Size(67, 23)
        Me.btnEmulatorSendUpdateSuccessCommand.TabIndex = 64
        Me.btnEmulatorSendUpdateSuccessCommand.Text = "Send <us>"
        Me.btnEmulatorSendUpdateSuccessCommand.UseVisualStyleBackColor = True
        '
        'cbxEmulatorXOff
        '
        Me.cbxEmulatorXOff.AutoSize = True
        Me.cbxEmulatorXOff.Checked = True
        Me.cbxEmulatorXOff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxEmulatorXOff.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.cbxEmulatorXOff.Location = New System.Drawing.Point(183, 72)
        Me.cbxEmulatorXOff.Name = "cbxEmulatorXOff"
        Me.cbxEmulatorXOff.Size = New System.Drawing.Size(78, 17)
        Me.cbxEmulatorXOff.TabIndex = 63
        Me.cbxEmulatorXOff.Text = "Send XOff"
        Me.cbxEmulatorXOff.UseVisualStyleBackColor = True
        '
        'cbxEmulatorXOn
        '
        Me.cbxEmulatorXOn.AutoSize = True
        Me.cbxEmulatorXOn.Checked = True
        Me.cbxEmulatorXOn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxEmulatorXOn.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.cbxEmulatorXOn.Location = New System.Drawing.Point(103, 75)
        Me.cbxEmulatorXOn.Name = "cbxEmulatorXOn"
        Me.cbxEmulatorXOn.Size = New System.Drawing.Size(76, 17)
        Me.cbxEmulatorXOn.TabIndex = 62
        Me.cbxEmulatorXOn.Text = "Send Xon"
        Me.cbxEmulatorXOn.UseVisualStyleBackColor = True
        '
        'btnEmulatorReceiveUpdate
        '
        Me.btnEmulatorReceiveUpdate.AutoSize = True
        Me.btnEmulatorReceiveUpdate.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnEmulatorReceiveUpdate.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmulatorReceiveUpdate.Location = New System.Drawing.Point(166, 16)
        Me.btnEmulatorReceiveUpdate.Name = "btnEmulatorReceiveUpdate"
        Me.btnEmulatorReceiveUpdate.Size = New System.Drawing.Size(113, 23)
        Me.btnEmulatorReceiveUpdate.TabIndex = 60
        Me.btnEmulatorReceiveUpdate.Text = "Start Update Softkey"
        Me.btnEmulatorReceiveUpdate.UseVisualStyleBackColor = True
        '
        'btnEmulatorStop
        '
        Me.btnEmulatorStop.AutoSize = True
        Me.btnEmulatorStop.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnEmulatorStop.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmulatorStop.Location = New System.Drawing.Point(9, 71)
        Me.btnEmulatorStop.Name = "btnEmulatorStop"
        Me.btnEmulatorStop.Size = New System.Drawing.Size(39, 23)
        Me.btnEmulatorStop.TabIndex = 51
        Me.btnEmulatorStop.Text = "Stop"
        Me.btnEmulatorStop.UseVisualStyleBackColor = True
        '
        'btnEmulatorWaitForSVR
        '
        Me.btnEmulatorWaitForSVR.AutoSize = True
        Me.btnEmulatorWaitForSVR.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnEmulatorWaitForSVR.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmulatorWaitForSVR.Location = New System.Drawing.Point(6, 16)
        Me.btnEmulatorWaitForSVR.Name = "btnEmulatorWaitForSVR"
        Me.btnEmulatorWaitForSVR.Size = New System.Drawing.Size(154, 23)
        Me.btnEmulatorWaitForSVR.TabIndex = 59
        Me.btnEmulatorWaitForSVR.Text = "Wait for ""<svr>"" then send VR"
        Me.btnEmulatorWaitForSVR.UseVisualStyleBackColor = True
        '
        'btnEmulatorSendStartUpdate
        '
        Me.btnEmulatorSendStartUpdate.AutoSize = True
        Me.btnEmulatorSendStartUpdate.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnEmulatorSendStartUpdate.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.btnEmulatorSendStartUpdate.Location = New System.Drawing.Point(71, 42)
        Me.btnEmulatorSendStartUpdate.Name = "btnEmulatorSendStartUpdate"
        Me.btnEmulatorSendStartUpdate.Size = New System.Drawing.Size(117, 23)
        Me.btnEmulatorSendStartUpdate.TabIndex = 58
        Me.btnEmulatorSendStartUpdate.Text = "Send ""<startupdate>"""
        Me.btnEmulatorSendStartUpdate.UseVisualStyleBackColor = True
        '
        'btnEmulatorSendVR
        '
        Me.btnEmulatorSendVR.AutoSize = True
        Me.btnEmulatorSendVR.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnEmulatorSendVR.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmulatorSendVR.Location = New System.Drawing.Point(6, 42)
        Me.btnEmulatorSendVR.Name = "btnEmulatorSendVR"
        Me.btnEmulatorSendVR.Size = New System.Drawing.Size(59, 23)
        Me.btnEmulatorSendVR.TabIndex = 57
        Me.btnEmulatorSendVR.Text = "Send VR"
        Me.btnEmulatorSendVR.UseVisualStyleBackColor = True
        '
        'gbxUpdaterTools
        '
        Me.gbxUpdaterTools.AutoSize = True
        Me.gbxUpdaterTools.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.gbxUpdaterTools.Controls.Add(Me.btnGetCurrentVersionfromWeb)
        Me.gbxUpdaterTools.Controls.Add(Me.btnWaitForVersionReport)
        Me.gbxUpdaterTools.Controls.Add(Me.btnProPlusWaitForUpdateSuccess)
        Me.gbxUpdaterTools.Controls.Add(Me.btnProPlusWaitForSendUpdate)
        Me.gbxUpdaterTools.Controls.Add(Me.btnProPlusRequestVersionReport)
        Me.gbxUpdaterTools.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.gbxUpdaterTools.Location = New System.Drawing.Point(348, 290)
        Me.gbxUpdaterTools.Name = "gbxUpdaterTools"
        Me.gbxUpdaterTools.Size = New System.Drawing.Size(270, 85)
        Me.gbxUpdaterTools.TabIndex = 65
        Me.gbxUpdaterTools.TabStop = False
        Me.gbxUpdaterTools.Text = "Updater Test Commands"
        '
        'btnGetCurrentVersionfromWeb
        '
        Me.btnGetCurrentVersionfromWeb.AutoSize = True
        Me.btnGetCurrentVersionfromWeb.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnGetCurrentVersionfromWeb.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.btnGetCurrentVersionfromWeb.Location = New System.Drawing.Point(209, 42)
        Me.btnGetCurrentVersionfromWeb.Name = "btnGetCurrentVersionfromWeb"
        Me.btnGetCurrentVersionfromWeb.Size = New System.Drawing.Size(52, 23)
        Me.btnGetCurrentVersionfromWeb.TabIndex = 55
        Me.btnGetCurrentVersionfromWeb.Text = "Get Ver"
        Me.btnGetCurrentVersionfromWeb.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(4, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(422, 21)
        Me.Label21.TabIndex = 52
        Me.Label21.Text = "LorbeTro Pro Plus Debugging Controls for Testing"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DarkRed
        Me.Label22.Location = New System.Drawing.Point(10, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(567, 128)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = resources.GetString("Label22.Text")
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(18, 58)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(551, 22)
        Me.ProgressBar1.TabIndex = 1
        Me.ProgressBar1.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Enabled = False
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DarkRed
        Me.Label23.Location = New System.Drawing.Point(15, 32)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(333, 16)
        Me.Label23.TabIndex = 32
        Me.Label23.Text = "Part 2: Load to High Memory FW/H - Not Completed"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Enabled = False
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.DarkRed
        Me.Label24.Location = New System.Drawing.Point(15, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(334, 16)
        Me.Label24.TabIndex = 31
        Me.Label24.Text = "Part 1: Load to Low Memory  FW/L - Not Completed"
        '
        'SendAllBackgroundWorker1
        '
        Me.SendAllBackgroundWorker1.WorkerReportsProgress = True
        Me.SendAllBackgroundWorker1.WorkerSupportsCancellation = True
        '
        'SendbyLineBackgroundWorker2
        '
        Me.SendbyLineBackgroundWorker2.WorkerReportsProgress = True
        Me.SendbyLineBackgroundWorker2.WorkerSupportsCancellation = True
        '
        'EventLog1
        '
        Me.EventLog1.SynchronizingObject = Me
        '
        'frmMainUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnConnectLorbeTroCancel
        Me.ClientSize = New System.Drawing.Size(645, 452)
        Me.Controls.Add(Me.TabControl1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(105, 101)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMainUpdate"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "LorbeTro Pro Firmware Updater"
        Me.gbxFirmwareVersion.ResumeLayout(False)
        Me.gbxProPlusFirmwareVersion.ResumeLayout(False)
        Me.gbxProPlusFirmwareVersion.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.nudEmulatorDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProPlusXOffTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProPlusXonTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbxDiagnosticLorbeTroProPlusScreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbxDiagnosticLorbeTroProScreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFirstLineDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageConnect.ResumeLayout(False)
        Me.TabPageConnect.PerformLayout()
        CType(Me.pbxConnectConnectionsPicture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxConnectSelectModel.ResumeLayout(False)
        Me.gbxConnectSelectModel.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.TabPageDiagnosticsScreen.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.TabPageCOMPortSettings.ResumeLayout(False)
        Me.grpCOMSettingProgress.ResumeLayout(False)
        Me.grpCOMSettingProgress.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.TabPageProPlus.ResumeLayout(False)
        Me.TabPageProPlus.PerformLayout()
        Me.gbxProPlusInstructions.ResumeLayout(False)
        Me.gbxSearchForPro.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.TabPageLoadLow.ResumeLayout(False)
        Me.gbxLoadLowInstructions.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPageLoadHigh.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.TabPageConfirmUpdate.ResumeLayout(False)
        Me.gbxConfirmUpdateInstructions.ResumeLayout(False)
        Me.TabPageFinish.ResumeLayout(False)
        Me.TabPageFinish.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPageHelp.ResumeLayout(False)
        Me.TabPageHelp.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.TabPageDebug.ResumeLayout(False)
        Me.TabPageDebug.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.nudWaitUSSeconds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProPlusSendbyLineWriteDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxEmulatorControls.ResumeLayout(False)
        Me.gbxEmulatorControls.PerformLayout()
        Me.gbxUpdaterTools.ResumeLayout(False)
        Me.gbxUpdaterTools.PerformLayout()
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
