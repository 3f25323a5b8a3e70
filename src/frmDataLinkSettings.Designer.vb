<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDataLinkSettings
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

        Me.grpLorbeTro = New System.Windows.Forms.GroupBox()
        Me.lblLorbeTroModel = New System.Windows.Forms.Label()
        Me.cbxLorbeTroModel = New System.Windows.Forms.ComboBox()
        Me.lblPortName = New System.Windows.Forms.Label()
        Me.cbxPortName = New System.Windows.Forms.ComboBox()
        Me.lblBaudRate = New System.Windows.Forms.Label()
        Me.cbxBaudRate = New System.Windows.Forms.ComboBox()
        Me.cbxSearchForProPlusOnStartup = New System.Windows.Forms.CheckBox()
        Me.cbxSearchForMultipleAPP = New System.Windows.Forms.CheckBox()
        Me.cbxAPPManualDownload = New System.Windows.Forms.CheckBox()
        Me.cbxPromptforConnectionsScreen = New System.Windows.Forms.CheckBox()
        Me.grpFolders = New System.Windows.Forms.GroupBox()
        Me.lblHomeFolderPath = New System.Windows.Forms.Label()
        Me.tbxHomeFolderPath = New System.Windows.Forms.TextBox()
        Me.btnBrowseHomeFolder = New System.Windows.Forms.Button()
        Me.cbxOpenDefaultFolderOnStartup = New System.Windows.Forms.CheckBox()
        Me.lblImportToFolderPath = New System.Windows.Forms.Label()
        Me.tbxImportToFolderPath = New System.Windows.Forms.TextBox()
        Me.btnBrowseImportToFolder = New System.Windows.Forms.Button()
        Me.rbSameAsHomeFolder = New System.Windows.Forms.RadioButton()
        Me.rbSameAsLastTime = New System.Windows.Forms.RadioButton()
        Me.cbxSettingsImportExportPathLinked = New System.Windows.Forms.CheckBox()
        Me.grpProgram = New System.Windows.Forms.GroupBox()
        Me.cbxStartDownloadOnOpen = New System.Windows.Forms.CheckBox()
        Me.cbxWriteToLog = New System.Windows.Forms.CheckBox()
        Me.cbxShowTXT = New System.Windows.Forms.CheckBox()
        Me.cbxShowXML = New System.Windows.Forms.CheckBox()
        Me.cbxDeleteDownloadLogOnStartUp = New System.Windows.Forms.CheckBox()
        Me.lblUpdateInterval = New System.Windows.Forms.Label()
        Me.cbxUpdateInterval = New System.Windows.Forms.ComboBox()
        Me.lblAnalyzerPath = New System.Windows.Forms.Label()
        Me.tbxAnalyzerPath = New System.Windows.Forms.TextBox()
        Me.btnBrowseAnalyzer = New System.Windows.Forms.Button()
        Me.btnDefaults = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.grpLorbeTro.SuspendLayout()
        Me.grpFolders.SuspendLayout()
        Me.grpProgram.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpLorbeTro
        '
        Me.grpLorbeTro.Controls.Add(Me.lblLorbeTroModel)
        Me.grpLorbeTro.Controls.Add(Me.cbxLorbeTroModel)
        Me.grpLorbeTro.Controls.Add(Me.lblPortName)
        Me.grpLorbeTro.Controls.Add(Me.cbxPortName)
        Me.grpLorbeTro.Controls.Add(Me.lblBaudRate)
        Me.grpLorbeTro.Controls.Add(Me.cbxBaudRate)
        Me.grpLorbeTro.Controls.Add(Me.cbxSearchForProPlusOnStartup)
        Me.grpLorbeTro.Controls.Add(Me.cbxSearchForMultipleAPP)
        Me.grpLorbeTro.Controls.Add(Me.cbxAPPManualDownload)
        Me.grpLorbeTro.Controls.Add(Me.cbxPromptforConnectionsScreen)
        Me.grpLorbeTro.Location = New System.Drawing.Point(12, 12)
        Me.grpLorbeTro.Name = "grpLorbeTro"
        Me.grpLorbeTro.Size = New System.Drawing.Size(496, 128)
        Me.grpLorbeTro.TabIndex = 0
        Me.grpLorbeTro.TabStop = False
        Me.grpLorbeTro.Text = "LorbeTro"
        '
        'lblLorbeTroModel
        '
        Me.lblLorbeTroModel.AutoSize = True
        Me.lblLorbeTroModel.Location = New System.Drawing.Point(10, 25)
        Me.lblLorbeTroModel.Name = "lblLorbeTroModel"
        Me.lblLorbeTroModel.Size = New System.Drawing.Size(94, 16)
        Me.lblLorbeTroModel.TabIndex = 0
        Me.lblLorbeTroModel.Text = "Model:"
        '
        'cbxLorbeTroModel
        '
        Me.cbxLorbeTroModel.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "LorbeTroModel", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.cbxLorbeTroModel.FormattingEnabled = True
        Me.cbxLorbeTroModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxLorbeTroModel.Items.AddRange(New Object() {"LorbeTro Pro Plus", "LorbeTro Pro Plus Bluetooth", "LorbeTro Pro", "LorbeTro 5000"})
        Me.cbxLorbeTroModel.Location = New System.Drawing.Point(110, 22)
        Me.cbxLorbeTroModel.Name = "cbxLorbeTroModel"
        Me.cbxLorbeTroModel.Size = New System.Drawing.Size(200, 24)
        Me.cbxLorbeTroModel.TabIndex = 1
        '
        'lblPortName
        '
        Me.lblPortName.AutoSize = True
        Me.lblPortName.Location = New System.Drawing.Point(10, 52)
        Me.lblPortName.Name = "lblPortName"
        Me.lblPortName.Size = New System.Drawing.Size(94, 16)
        Me.lblPortName.TabIndex = 2
        Me.lblPortName.Text = "COM Port:"
        '
        'cbxPortName
        '
        Me.cbxPortName.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "PortName", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.cbxPortName.FormattingEnabled = True
        Me.cbxPortName.Location = New System.Drawing.Point(110, 49)
        Me.cbxPortName.Name = "cbxPortName"
        Me.cbxPortName.Size = New System.Drawing.Size(90, 24)
        Me.cbxPortName.TabIndex = 3
        '
        'lblBaudRate
        '
        Me.lblBaudRate.AutoSize = True
        Me.lblBaudRate.Location = New System.Drawing.Point(220, 52)
        Me.lblBaudRate.Name = "lblBaudRate"
        Me.lblBaudRate.Size = New System.Drawing.Size(74, 16)
        Me.lblBaudRate.TabIndex = 4
        Me.lblBaudRate.Text = "Baud Rate:"
        '
        'cbxBaudRate
        '
        Me.cbxBaudRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "BaudRate", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.cbxBaudRate.FormattingEnabled = True
        Me.cbxBaudRate.Items.AddRange(New Object() {"9600", "14400", "19200", "38400", "57600", "115200"})
        Me.cbxBaudRate.Location = New System.Drawing.Point(300, 49)
        Me.cbxBaudRate.Name = "cbxBaudRate"
        Me.cbxBaudRate.Size = New System.Drawing.Size(90, 24)
        Me.cbxBaudRate.TabIndex = 5
        '
        'cbxSearchForProPlusOnStartup
        '
        Me.cbxSearchForProPlusOnStartup.AutoSize = True
        Me.cbxSearchForProPlusOnStartup.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "SearchForProPlus", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.cbxSearchForProPlusOnStartup.Location = New System.Drawing.Point(10, 78)
        Me.cbxSearchForProPlusOnStartup.Name = "cbxSearchForProPlusOnStartup"
        Me.cbxSearchForProPlusOnStartup.Size = New System.Drawing.Size(234, 20)
        Me.cbxSearchForProPlusOnStartup.TabIndex = 6
        Me.cbxSearchForProPlusOnStartup.Text = "Search for Pro Plus on startup"
        Me.cbxSearchForProPlusOnStartup.UseVisualStyleBackColor = True
        '
        'cbxSearchForMultipleAPP
        '
        Me.cbxSearchForMultipleAPP.AutoSize = True
        Me.cbxSearchForMultipleAPP.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "SearchForMultipleAPP", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.cbxSearchForMultipleAPP.Location = New System.Drawing.Point(250, 78)
        Me.cbxSearchForMultipleAPP.Name = "cbxSearchForMultipleAPP"
        Me.cbxSearchForMultipleAPP.Size = New System.Drawing.Size(234, 20)
        Me.cbxSearchForMultipleAPP.TabIndex = 7
        Me.cbxSearchForMultipleAPP.Text = "Search for more than one Pro Plus"
        Me.cbxSearchForMultipleAPP.UseVisualStyleBackColor = True
        '
        'cbxAPPManualDownload
        '
        Me.cbxAPPManualDownload.AutoSize = True
        Me.cbxAPPManualDownload.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "APPManualDownload", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.cbxAPPManualDownload.Location = New System.Drawing.Point(10, 101)
        Me.cbxAPPManualDownload.Name = "cbxAPPManualDownload"
        Me.cbxAPPManualDownload.Size = New System.Drawing.Size(234, 20)
        Me.cbxAPPManualDownload.TabIndex = 8
        Me.cbxAPPManualDownload.Text = "Pro Plus Manual Download"
        Me.cbxAPPManualDownload.UseVisualStyleBackColor = True
        '
        'cbxPromptforConnectionsScreen
        '
        Me.cbxPromptforConnectionsScreen.AutoSize = True
        Me.cbxPromptforConnectionsScreen.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "PromptforConnectionsScreen", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.cbxPromptforConnectionsScreen.Location = New System.Drawing.Point(250, 101)
        Me.cbxPromptforConnectionsScreen.Name = "cbxPromptforConnectionsScreen"
        Me.cbxPromptforConnectionsScreen.Size = New System.Drawing.Size(234, 20)
        Me.cbxPromptforConnectionsScreen.TabIndex = 9
        Me.cbxPromptforConnectionsScreen.Text = "Prompt for the Connections screen"
        Me.cbxPromptforConnectionsScreen.UseVisualStyleBackColor = True
        '
        'grpFolders
        '
        Me.grpFolders.Controls.Add(Me.lblHomeFolderPath)
        Me.grpFolders.Controls.Add(Me.tbxHomeFolderPath)
        Me.grpFolders.Controls.Add(Me.btnBrowseHomeFolder)
        Me.grpFolders.Controls.Add(Me.cbxOpenDefaultFolderOnStartup)
        Me.grpFolders.Controls.Add(Me.lblImportToFolderPath)
        Me.grpFolders.Controls.Add(Me.tbxImportToFolderPath)
        Me.grpFolders.Controls.Add(Me.btnBrowseImportToFolder)
        Me.grpFolders.Controls.Add(Me.rbSameAsHomeFolder)
        Me.grpFolders.Controls.Add(Me.rbSameAsLastTime)
        Me.grpFolders.Controls.Add(Me.cbxSettingsImportExportPathLinked)
        Me.grpFolders.Location = New System.Drawing.Point(12, 146)
        Me.grpFolders.Name = "grpFolders"
        Me.grpFolders.Size = New System.Drawing.Size(496, 150)
        Me.grpFolders.TabIndex = 1
        Me.grpFolders.TabStop = False
        Me.grpFolders.Text = "Folders"
        '
        'lblHomeFolderPath
        '
        Me.lblHomeFolderPath.AutoSize = True
        Me.lblHomeFolderPath.Location = New System.Drawing.Point(10, 25)
        Me.lblHomeFolderPath.Name = "lblHomeFolderPath"
        Me.lblHomeFolderPath.Size = New System.Drawing.Size(94, 16)
        Me.lblHomeFolderPath.TabIndex = 0
        Me.lblHomeFolderPath.Text = "Home folder:"
        '
        'tbxHomeFolderPath
        '
        Me.tbxHomeFolderPath.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "HomeFolderPath", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.tbxHomeFolderPath.Location = New System.Drawing.Point(110, 22)
        Me.tbxHomeFolderPath.Name = "tbxHomeFolderPath"
        Me.tbxHomeFolderPath.Size = New System.Drawing.Size(300, 22)
        Me.tbxHomeFolderPath.TabIndex = 1
        '
        'btnBrowseHomeFolder
        '
        Me.btnBrowseHomeFolder.Location = New System.Drawing.Point(416, 21)
        Me.btnBrowseHomeFolder.Name = "btnBrowseHomeFolder"
        Me.btnBrowseHomeFolder.Size = New System.Drawing.Size(70, 24)
        Me.btnBrowseHomeFolder.TabIndex = 2
        Me.btnBrowseHomeFolder.Text = "Browse..."
        Me.btnBrowseHomeFolder.UseVisualStyleBackColor = True
        '
        'cbxOpenDefaultFolderOnStartup
        '
        Me.cbxOpenDefaultFolderOnStartup.AutoSize = True
        Me.cbxOpenDefaultFolderOnStartup.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "OpenDefaultFolderOnStartup", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.cbxOpenDefaultFolderOnStartup.Location = New System.Drawing.Point(110, 48)
        Me.cbxOpenDefaultFolderOnStartup.Name = "cbxOpenDefaultFolderOnStartup"
        Me.cbxOpenDefaultFolderOnStartup.Size = New System.Drawing.Size(300, 20)
        Me.cbxOpenDefaultFolderOnStartup.TabIndex = 3
        Me.cbxOpenDefaultFolderOnStartup.Text = "Open the home folder on startup"
        Me.cbxOpenDefaultFolderOnStartup.UseVisualStyleBackColor = True
        '
        'lblImportToFolderPath
        '
        Me.lblImportToFolderPath.AutoSize = True
        Me.lblImportToFolderPath.Location = New System.Drawing.Point(10, 77)
        Me.lblImportToFolderPath.Name = "lblImportToFolderPath"
        Me.lblImportToFolderPath.Size = New System.Drawing.Size(94, 16)
        Me.lblImportToFolderPath.TabIndex = 4
        Me.lblImportToFolderPath.Text = "Save to folder:"
        '
        'tbxImportToFolderPath
        '
        Me.tbxImportToFolderPath.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ImportToFolderPath", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.tbxImportToFolderPath.Location = New System.Drawing.Point(110, 74)
        Me.tbxImportToFolderPath.Name = "tbxImportToFolderPath"
        Me.tbxImportToFolderPath.Size = New System.Drawing.Size(300, 22)
        Me.tbxImportToFolderPath.TabIndex = 5
        '
        'btnBrowseImportToFolder
        '
        Me.btnBrowseImportToFolder.Location = New System.Drawing.Point(416, 73)
        Me.btnBrowseImportToFolder.Name = "btnBrowseImportToFolder"
        Me.btnBrowseImportToFolder.Size = New System.Drawing.Size(70, 24)
        Me.btnBrowseImportToFolder.TabIndex = 6
        Me.btnBrowseImportToFolder.Text = "Browse..."
        Me.btnBrowseImportToFolder.UseVisualStyleBackColor = True
        '
        'rbSameAsHomeFolder
        '
        Me.rbSameAsHomeFolder.AutoSize = True
        Me.rbSameAsHomeFolder.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "SameAsHomeFolder", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.rbSameAsHomeFolder.Location = New System.Drawing.Point(110, 100)
        Me.rbSameAsHomeFolder.Name = "rbSameAsHomeFolder"
        Me.rbSameAsHomeFolder.Size = New System.Drawing.Size(160, 20)
        Me.rbSameAsHomeFolder.TabIndex = 7
        Me.rbSameAsHomeFolder.Text = "Same as home folder"
        Me.rbSameAsHomeFolder.UseVisualStyleBackColor = True
        '
        'rbSameAsLastTime
        '
        Me.rbSameAsLastTime.AutoSize = True
        Me.rbSameAsLastTime.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "SameAsLastTime", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.rbSameAsLastTime.Location = New System.Drawing.Point(280, 100)
        Me.rbSameAsLastTime.Name = "rbSameAsLastTime"
        Me.rbSameAsLastTime.Size = New System.Drawing.Size(160, 20)
        Me.rbSameAsLastTime.TabIndex = 8
        Me.rbSameAsLastTime.Text = "Same as last time"
        Me.rbSameAsLastTime.UseVisualStyleBackColor = True
        '
        'cbxSettingsImportExportPathLinked
        '
        Me.cbxSettingsImportExportPathLinked.AutoSize = True
        Me.cbxSettingsImportExportPathLinked.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "SettingsImportExportPathLinked", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.cbxSettingsImportExportPathLinked.Location = New System.Drawing.Point(110, 123)
        Me.cbxSettingsImportExportPathLinked.Name = "cbxSettingsImportExportPathLinked"
        Me.cbxSettingsImportExportPathLinked.Size = New System.Drawing.Size(300, 20)
        Me.cbxSettingsImportExportPathLinked.TabIndex = 9
        Me.cbxSettingsImportExportPathLinked.Text = "Link the save folder to the home folder"
        Me.cbxSettingsImportExportPathLinked.UseVisualStyleBackColor = True
        '
        'grpProgram
        '
        Me.grpProgram.Controls.Add(Me.cbxStartDownloadOnOpen)
        Me.grpProgram.Controls.Add(Me.cbxWriteToLog)
        Me.grpProgram.Controls.Add(Me.cbxShowTXT)
        Me.grpProgram.Controls.Add(Me.cbxShowXML)
        Me.grpProgram.Controls.Add(Me.cbxDeleteDownloadLogOnStartUp)
        Me.grpProgram.Controls.Add(Me.lblUpdateInterval)
        Me.grpProgram.Controls.Add(Me.cbxUpdateInterval)
        Me.grpProgram.Controls.Add(Me.lblAnalyzerPath)
        Me.grpProgram.Controls.Add(Me.tbxAnalyzerPath)
        Me.grpProgram.Controls.Add(Me.btnBrowseAnalyzer)
        Me.grpProgram.Location = New System.Drawing.Point(12, 302)
        Me.grpProgram.Name = "grpProgram"
        Me.grpProgram.Size = New System.Drawing.Size(496, 128)
        Me.grpProgram.TabIndex = 2
        Me.grpProgram.TabStop = False
        Me.grpProgram.Text = "Program"
        '
        'cbxStartDownloadOnOpen
        '
        Me.cbxStartDownloadOnOpen.AutoSize = True
        Me.cbxStartDownloadOnOpen.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "StartDownloadOnOpen", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.cbxStartDownloadOnOpen.Location = New System.Drawing.Point(10, 22)
        Me.cbxStartDownloadOnOpen.Name = "cbxStartDownloadOnOpen"
        Me.cbxStartDownloadOnOpen.Size = New System.Drawing.Size(234, 20)
        Me.cbxStartDownloadOnOpen.TabIndex = 0
        Me.cbxStartDownloadOnOpen.Text = "Open Download on startup"
        Me.cbxStartDownloadOnOpen.UseVisualStyleBackColor = True
        '
        'cbxWriteToLog
        '
        Me.cbxWriteToLog.AutoSize = True
        Me.cbxWriteToLog.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "WriteToLog", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.cbxWriteToLog.Location = New System.Drawing.Point(250, 22)
        Me.cbxWriteToLog.Name = "cbxWriteToLog"
        Me.cbxWriteToLog.Size = New System.Drawing.Size(234, 20)
        Me.cbxWriteToLog.TabIndex = 1
        Me.cbxWriteToLog.Text = "Write to log file"
        Me.cbxWriteToLog.UseVisualStyleBackColor = True
        '
        'cbxShowTXT
        '
        Me.cbxShowTXT.AutoSize = True
        Me.cbxShowTXT.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "cbxShowTXTChecked", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.cbxShowTXT.Location = New System.Drawing.Point(10, 45)
        Me.cbxShowTXT.Name = "cbxShowTXT"
        Me.cbxShowTXT.Size = New System.Drawing.Size(234, 20)
        Me.cbxShowTXT.TabIndex = 2
        Me.cbxShowTXT.Text = "Show TXT files"
        Me.cbxShowTXT.UseVisualStyleBackColor = True
        '
        'cbxShowXML
        '
        Me.cbxShowXML.AutoSize = True
        Me.cbxShowXML.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "cbxShowXMLChecked", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.cbxShowXML.Location = New System.Drawing.Point(250, 45)
        Me.cbxShowXML.Name = "cbxShowXML"
        Me.cbxShowXML.Size = New System.Drawing.Size(234, 20)
        Me.cbxShowXML.TabIndex = 3
        Me.cbxShowXML.Text = "Show XML files"
        Me.cbxShowXML.UseVisualStyleBackColor = True
        '
        'cbxDeleteDownloadLogOnStartUp
        '
        Me.cbxDeleteDownloadLogOnStartUp.AutoSize = True
        Me.cbxDeleteDownloadLogOnStartUp.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DeleteDownloadLogOnStartUp", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.cbxDeleteDownloadLogOnStartUp.Location = New System.Drawing.Point(10, 68)
        Me.cbxDeleteDownloadLogOnStartUp.Name = "cbxDeleteDownloadLogOnStartUp"
        Me.cbxDeleteDownloadLogOnStartUp.Size = New System.Drawing.Size(234, 20)
        Me.cbxDeleteDownloadLogOnStartUp.TabIndex = 4
        Me.cbxDeleteDownloadLogOnStartUp.Text = "Delete download log on startup"
        Me.cbxDeleteDownloadLogOnStartUp.UseVisualStyleBackColor = True
        '
        'lblUpdateInterval
        '
        Me.lblUpdateInterval.AutoSize = True
        Me.lblUpdateInterval.Location = New System.Drawing.Point(250, 70)
        Me.lblUpdateInterval.Name = "lblUpdateInterval"
        Me.lblUpdateInterval.Size = New System.Drawing.Size(100, 16)
        Me.lblUpdateInterval.TabIndex = 5
        Me.lblUpdateInterval.Text = "Check for updates:"
        '
        'cbxUpdateInterval
        '
        Me.cbxUpdateInterval.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "UpdateInterval", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.cbxUpdateInterval.FormattingEnabled = True
        Me.cbxUpdateInterval.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxUpdateInterval.Items.AddRange(New Object() {"At Startup", "Every Day", "Every Week", "Every Month", "Every 6 Months"})
        Me.cbxUpdateInterval.Location = New System.Drawing.Point(360, 67)
        Me.cbxUpdateInterval.Name = "cbxUpdateInterval"
        Me.cbxUpdateInterval.Size = New System.Drawing.Size(126, 24)
        Me.cbxUpdateInterval.TabIndex = 6
        '
        'lblAnalyzerPath
        '
        Me.lblAnalyzerPath.AutoSize = True
        Me.lblAnalyzerPath.Location = New System.Drawing.Point(10, 97)
        Me.lblAnalyzerPath.Name = "lblAnalyzerPath"
        Me.lblAnalyzerPath.Size = New System.Drawing.Size(94, 16)
        Me.lblAnalyzerPath.TabIndex = 7
        Me.lblAnalyzerPath.Text = "Analyzer:"
        '
        'tbxAnalyzerPath
        '
        Me.tbxAnalyzerPath.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "AnalyzerPath", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.tbxAnalyzerPath.Location = New System.Drawing.Point(110, 94)
        Me.tbxAnalyzerPath.Name = "tbxAnalyzerPath"
        Me.tbxAnalyzerPath.Size = New System.Drawing.Size(300, 22)
        Me.tbxAnalyzerPath.TabIndex = 8
        '
        'btnBrowseAnalyzer
        '
        Me.btnBrowseAnalyzer.Location = New System.Drawing.Point(416, 93)
        Me.btnBrowseAnalyzer.Name = "btnBrowseAnalyzer"
        Me.btnBrowseAnalyzer.Size = New System.Drawing.Size(70, 24)
        Me.btnBrowseAnalyzer.TabIndex = 9
        Me.btnBrowseAnalyzer.Text = "Browse..."
        Me.btnBrowseAnalyzer.UseVisualStyleBackColor = True
        '
        'btnDefaults
        '
        Me.btnDefaults.Location = New System.Drawing.Point(12, 440)
        Me.btnDefaults.Name = "btnDefaults"
        Me.btnDefaults.Size = New System.Drawing.Size(89, 28)
        Me.btnDefaults.TabIndex = 3
        Me.btnDefaults.Text = "Defaults"
        Me.btnDefaults.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(320, 440)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(89, 28)
        Me.OK_Button.TabIndex = 4
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(419, 440)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(89, 28)
        Me.Cancel_Button.TabIndex = 5
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
        '
        'frmDataLinkSettings
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(520, 480)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.btnDefaults)
        Me.Controls.Add(Me.grpProgram)
        Me.Controls.Add(Me.grpFolders)
        Me.Controls.Add(Me.grpLorbeTro)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDataLinkSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.grpLorbeTro.ResumeLayout(False)
        Me.grpLorbeTro.PerformLayout()
        Me.grpFolders.ResumeLayout(False)
        Me.grpFolders.PerformLayout()
        Me.grpProgram.ResumeLayout(False)
        Me.grpProgram.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpLorbeTro As GroupBox
    Friend WithEvents lblLorbeTroModel As Label
    Friend WithEvents cbxLorbeTroModel As ComboBox
    Friend WithEvents lblPortName As Label
    Friend WithEvents cbxPortName As ComboBox
    Friend WithEvents lblBaudRate As Label
    Friend WithEvents cbxBaudRate As ComboBox
    Friend WithEvents cbxSearchForProPlusOnStartup As CheckBox
    Friend WithEvents cbxSearchForMultipleAPP As CheckBox
    Friend WithEvents cbxAPPManualDownload As CheckBox
    Friend WithEvents cbxPromptforConnectionsScreen As CheckBox
    Friend WithEvents grpFolders As GroupBox
    Friend WithEvents lblHomeFolderPath As Label
    Friend WithEvents tbxHomeFolderPath As TextBox
    Friend WithEvents btnBrowseHomeFolder As Button
    Friend WithEvents cbxOpenDefaultFolderOnStartup As CheckBox
    Friend WithEvents lblImportToFolderPath As Label
    Friend WithEvents tbxImportToFolderPath As TextBox
    Friend WithEvents btnBrowseImportToFolder As Button
    Friend WithEvents rbSameAsHomeFolder As RadioButton
    Friend WithEvents rbSameAsLastTime As RadioButton
    Friend WithEvents cbxSettingsImportExportPathLinked As CheckBox
    Friend WithEvents grpProgram As GroupBox
    Friend WithEvents cbxStartDownloadOnOpen As CheckBox
    Friend WithEvents cbxWriteToLog As CheckBox
    Friend WithEvents cbxShowTXT As CheckBox
    Friend WithEvents cbxShowXML As CheckBox
    Friend WithEvents cbxDeleteDownloadLogOnStartUp As CheckBox
    Friend WithEvents lblUpdateInterval As Label
    Friend WithEvents cbxUpdateInterval As ComboBox
    Friend WithEvents lblAnalyzerPath As Label
    Friend WithEvents tbxAnalyzerPath As TextBox
    Friend WithEvents btnBrowseAnalyzer As Button
    Friend WithEvents btnDefaults As Button
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
End Class
