Partial Class frmDownloadDialog
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDownloadDialog))
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSettings = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.rtbDownloadDialogDataView = New System.Windows.Forms.RichTextBox()
        Me.btnDownloadDialogMore = New System.Windows.Forms.Button()
        Me.btnDownloadDialogLess = New System.Windows.Forms.Button()
        Me.btnManualDownload = New System.Windows.Forms.Button()
        Me.lblDownLoadDialogStatus = New System.Windows.Forms.Label()
        Me.pbxDownloadDialogDownloadingAnime = New System.Windows.Forms.PictureBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.btnSearchForAPP = New System.Windows.Forms.Button()
        Me.btnSendReceiveCSV = New System.Windows.Forms.Button()
        Me.nudSectionNumber = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbxBaudRate = New System.Windows.Forms.ComboBox()
        Me.btnCloseCOMPort = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbxCOMPorts = New System.Windows.Forms.ComboBox()
        Me.gbxDebugSend = New System.Windows.Forms.GroupBox()
        Me.cbxDebugStringToSend = New System.Windows.Forms.ComboBox()
        Me.btnSendRecv = New System.Windows.Forms.Button()
        Me.lblBytes = New System.Windows.Forms.Label()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nudDeleteDelay = New System.Windows.Forms.NumericUpDown()
        Me.lblDelay = New System.Windows.Forms.Label()
        Me.nudWriteDelay = New System.Windows.Forms.NumericUpDown()
        Me.btnDelSect = New System.Windows.Forms.Button()
        Me.cbxDebugWriteToLog = New System.Windows.Forms.CheckBox()
        Me.btnSendVR = New System.Windows.Forms.Button()
        Me.lblSectionNumber = New System.Windows.Forms.Label()
        Me.rtbDownloadDialogMessage = New System.Windows.Forms.RichTextBox()
        Me.SerialPortDownload = New System.IO.Ports.SerialPort(Me.components)
        Me.gbxSaveToFolder = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.cbxUseSIDAsSubFolder = New System.Windows.Forms.CheckBox()
        Me.btnDownloadFolder = New System.Windows.Forms.Button()
        Me.lblSlash = New System.Windows.Forms.Label()
        Me.tbxSaveToFolder = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanelFilename = New System.Windows.Forms.TableLayoutPanel()
        Me.tbxSaveFilePrefix = New System.Windows.Forms.TextBox()
        Me.cbxSectionID = New System.Windows.Forms.CheckBox()
        Me.cbxDateTime = New System.Windows.Forms.CheckBox()
        Me.cbxUserID = New System.Windows.Forms.CheckBox()
        Me.lblExample = New System.Windows.Forms.Label()
        Me.ckbxLorbeTroID = New System.Windows.Forms.CheckBox()
        Me.btnGetSectionList = New System.Windows.Forms.Button()
        Me.btnDeleteSelected = New System.Windows.Forms.Button()
        Me.cbxDeleteAfterDownload = New System.Windows.Forms.CheckBox()
        Me.cbxSelectAll = New System.Windows.Forms.CheckBox()
        Me.dgvSectionList = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sectionid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.userid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.begintime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.verticalcount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.discharge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.checkselect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colFileName = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.tbcDownloadDialog = New System.Windows.Forms.TabControl()
        Me.TabPageSectionList = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblSerialNumber = New System.Windows.Forms.Label()
        Me.cbxLorbeTroID = New System.Windows.Forms.ComboBox()
        Me.lblAIDLabel = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.TabPageDataView = New System.Windows.Forms.TabPage()
        Me.TabPageControls = New System.Windows.Forms.TabPage()
        Me.SplitContainerDebugTab1 = New System.Windows.Forms.SplitContainer()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.cbxLorbeTroModel = New System.Windows.Forms.ComboBox()
        Me.ToolStripStatusDownloadCOMPortLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripBaudRateStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelMessage = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripComboBoxModel = New System.Windows.Forms.ToolStripComboBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorkerScanPortsForProPlus = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorkerAPPSearch = New System.ComponentModel.BackgroundWorker()
        Me.SectionListGridContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlpManualDownloadSettings = New System.Windows.Forms.TableLayoutPanel()
        Me.btnDownloadSelectedSections = New System.Windows.Forms.Button()
        Me.pbxDownloadDialogWaitAnime = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.cbxAQPCOMPort = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnHelpIcon = New System.Windows.Forms.Button()
        Me.BaudRateContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DownloadHelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.gbxFilename = New System.Windows.Forms.GroupBox()
        Me.StatusStripDownload = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusDownloadCOMPortLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssMySettingsPortName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripBaudRateStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pgbToolStripDownload = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssDownloadDialogStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LorbeTroProOutputDataSet1 = New NordaDex.LorbeTroProOutputDataSet()
        Me.LinkLabelFileLink = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.pbxDownloadDialogDownloadingAnime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSectionNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.gbxDebugSend.SuspendLayout()
        CType(Me.nudDeleteDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudWriteDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxSaveToFolder.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanelFilename.SuspendLayout()
        CType(Me.dgvSectionList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcDownloadDialog.SuspendLayout()
        Me.TabPageSectionList.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TabPageDataView.SuspendLayout()
        Me.TabPageControls.SuspendLayout()
        CType(Me.SplitContainerDebugTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerDebugTab1.Panel1.SuspendLayout()
        Me.SplitContainerDebugTab1.Panel2.SuspendLayout()
        Me.SplitContainerDebugTab1.SuspendLayout()
        Me.SectionListGridContextMenuStrip.SuspendLayout()
        Me.tlpManualDownloadSettings.SuspendLayout()
        CType(Me.pbxDownloadDialogWaitAnime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.gbxFilename.SuspendLayout()
        Me.StatusStripDownload.SuspendLayout()
        CType(Me.LorbeTroProOutputDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Top) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.btnClose, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSettings, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSave, 3, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(492, 4)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(298, 36)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.AutoSize = True
        Me.btnClose.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(163, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(74, 30)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(83, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(74, 30)
        Me.btnCancel.TabIndex = 21
        Me.btnCancel.Text = "Cancel"
        '
        'btnSettings
        '
        Me.btnSettings.AutoSize = True
        Me.btnSettings.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSettings.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSettings.Location = New System.Drawing.Point(3, 3)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(74, 30)
        Me.btnSettings.TabIndex = 21
        Me.btnSettings.Text = "Settings"
        Me.btnSettings.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.AutoSize = True
        Me.btnSave.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.Enabled = False
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(243, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(52, 30)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.Visible = False
        '
        'rtbDownloadDialogDataView
        '
        Me.rtbDownloadDialogDataView.BackColor = System.Drawing.Color.Ivory
        Me.rtbDownloadDialogDataView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbDownloadDialogDataView.Location = New System.Drawing.Point(3, 3)
        Me.rtbDownloadDialogDataView.Name = "rtbDownloadDialogDataView"
        Me.rtbDownloadDialogDataView.ReadOnly = True
        Me.rtbDownloadDialogDataView.Size = New System.Drawing.Size(629, 134)
        Me.rtbDownloadDialogDataView.TabIndex = 2
        Me.rtbDownloadDialogDataView.Text = ""
        Me.rtbDownloadDialogDataView.WordWrap = False
        '
        'btnDownloadDialogMore
        '
        Me.btnDownloadDialogMore.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownloadDialogMore.AutoSize = True
        Me.btnDownloadDialogMore.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnDownloadDialogMore.Image = My.Resources.Resources.Expand_large
        Me.btnDownloadDialogMore.Location = New System.Drawing.Point(46, 3)
        Me.btnDownloadDialogMore.Name = "btnDownloadDialogMore"
        Me.btnDownloadDialogMore.Size = New System.Drawing.Size(19, 19)
        Me.btnDownloadDialogMore.TabIndex = 3
        Me.btnDownloadDialogMore.UseVisualStyleBackColor = False
        '
        'btnDownloadDialogLess
        '
        Me.btnDownloadDialogLess.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownloadDialogLess.AutoSize = True
        Me.btnDownloadDialogLess.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnDownloadDialogLess.Image = My.Resources.Resources.Collapse_large
        Me.btnDownloadDialogLess.Location = New System.Drawing.Point(46, 28)
        Me.btnDownloadDialogLess.Name = "btnDownloadDialogLess"
        Me.btnDownloadDialogLess.Size = New System.Drawing.Size(19, 19)
        Me.btnDownloadDialogLess.TabIndex = 4
        Me.btnDownloadDialogLess.UseVisualStyleBackColor = False
        Me.btnDownloadDialogLess.Visible = False
        '
        'btnManualDownload
        '
        Me.btnManualDownload.AutoSize = True
        Me.btnManualDownload.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnManualDownload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnManualDownload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnManualDownload.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnManualDownload.Location = New System.Drawing.Point(347, 3)
        Me.btnManualDownload.Name = "btnManualDownload"
        Me.btnManualDownload.Size = New System.Drawing.Size(132, 32)
        Me.btnManualDownload.TabIndex = 6
        Me.btnManualDownload.Text = "Manual Download"
        Me.btnManualDownload.UseVisualStyleBackColor = True
        '
        'lblDownLoadDialogStatus
        '
        Me.lblDownLoadDialogStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDownLoadDialogStatus.AutoEllipsis = True
        Me.lblDownLoadDialogStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblDownLoadDialogStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblDownLoadDialogStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDownLoadDialogStatus.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblDownLoadDialogStatus.Location = New System.Drawing.Point(3, 0)
        Me.lblDownLoadDialogStatus.MinimumSize = New System.Drawing.Size(370, 50)
        Me.lblDownLoadDialogStatus.Name = "lblDownLoadDialogStatus"
        Me.lblDownLoadDialogStatus.Size = New System.Drawing.Size(430, 50)
        Me.lblDownLoadDialogStatus.TabIndex = 8
        Me.lblDownLoadDialogStatus.Text = "Starting DataLink Download ..."
        '
        'pbxDownloadDialogDownloadingAnime
        '
        Me.pbxDownloadDialogDownloadingAnime.BackColor = System.Drawing.Color.Transparent
        Me.pbxDownloadDialogDownloadingAnime.Image = My.Resources.Resources.LorbeTroDownloadAnime
        Me.pbxDownloadDialogDownloadingAnime.Location = New System.Drawing.Point(9, 25)
        Me.pbxDownloadDialogDownloadingAnime.Name = "pbxDownloadDialogDownloadingAnime"
        Me.pbxDownloadDialogDownloadingAnime.Size = New System.Drawing.Size(137, 44)
        Me.pbxDownloadDialogDownloadingAnime.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbxDownloadDialogDownloadingAnime.TabIndex = 9
        Me.pbxDownloadDialogDownloadingAnime.TabStop = False
        Me.pbxDownloadDialogDownloadingAnime.Visible = False
        '
        'btnSearchForAPP
        '
        Me.btnSearchForAPP.AutoSize = True
        Me.btnSearchForAPP.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnSearchForAPP.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearchForAPP.Location = New System.Drawing.Point(6, 17)
        Me.btnSearchForAPP.Name = "btnSearchForAPP"
        Me.btnSearchForAPP.Size = New System.Drawing.Size(89, 23)
        Me.btnSearchForAPP.TabIndex = 10
        Me.btnSearchForAPP.Text = "Search for APP"
        Me.btnSearchForAPP.UseVisualStyleBackColor = True
        '
        'btnSendReceiveCSV
        '
        Me.btnSendReceiveCSV.AutoSize = True
        Me.btnSendReceiveCSV.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnSendReceiveCSV.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSendReceiveCSV.Location = New System.Drawing.Point(166, 18)
        Me.btnSendReceiveCSV.Name = "btnSendReceiveCSV"
        Me.btnSendReceiveCSV.Size = New System.Drawing.Size(138, 23)
        Me.btnSendReceiveCSV.TabIndex = 11
        Me.btnSendReceiveCSV.Text = "Send CSV and Download"
        Me.btnSendReceiveCSV.UseVisualStyleBackColor = True
        '
        'nudSectionNumber
        '
        Me.nudSectionNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSectionNumber.Location = New System.Drawing.Point(504, 19)
        Me.nudSectionNumber.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudSectionNumber.Name = "nudSectionNumber"
        Me.nudSectionNumber.Size = New System.Drawing.Size(40, 22)
        Me.nudSectionNumber.TabIndex = 12
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbxBaudRate)
        Me.GroupBox1.Controls.Add(Me.btnCloseCOMPort)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cbxCOMPorts)
        Me.GroupBox1.Controls.Add(Me.gbxDebugSend)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.nudDeleteDelay)
        Me.GroupBox1.Controls.Add(Me.lblDelay)
        Me.GroupBox1.Controls.Add(Me.nudWriteDelay)
        Me.GroupBox1.Controls.Add(Me.btnDelSect)
        Me.GroupBox1.Controls.Add(Me.cbxDebugWriteToLog)
        Me.GroupBox1.Controls.Add(Me.btnSendVR)
        Me.GroupBox1.Controls.Add(Me.lblSectionNumber)
        Me.GroupBox1.Controls.Add(Me.btnSearchForAPP)
        Me.GroupBox1.Controls.Add(Me.nudSectionNumber)
        Me.GroupBox1.Controls.Add(Me.btnSendReceiveCSV)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(635, 95)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Test Controls"
        '
        'cbxBaudRate
        '
        Me.cbxBaudRate.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxBaudRate.FormattingEnabled = True
        Me.cbxBaudRate.Items.AddRange(New Object() {"9600", "14400", "19200", "38400", "57600", "115200"})
        Me.cbxBaudRate.Location = New System.Drawing.Point(556, 23)
        Me.cbxBaudRate.Name = "cbxBaudRate"
        Me.cbxBaudRate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbxBaudRate.Size = New System.Drawing.Size(70, 23)
        Me.cbxBaudRate.TabIndex = 82
        Me.cbxBaudRate.Text = "19200"
        '
        'btnCloseCOMPort
        '
        Me.btnCloseCOMPort.AutoSize = True
        Me.btnCloseCOMPort.Location = New System.Drawing.Point(3, 63)
        Me.btnCloseCOMPort.Name = "btnCloseCOMPort"
        Me.btnCloseCOMPort.Size = New System.Drawing.Size(93, 23)
        Me.btnCloseCOMPort.TabIndex = 81
        Me.btnCloseCOMPort.Text = "Close COM Port"
        Me.btnCloseCOMPort.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(221, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 17)
        Me.Label2.TabIndex = 80
        Me.Label2.Text = "COM Port"
        '
        'cbxCOMPorts
        '
        Me.cbxCOMPorts.FormattingEnabled = True
        Me.cbxCOMPorts.Location = New System.Drawing.Point(296, 99)
        Me.cbxCOMPorts.Name = "cbxCOMPorts"
        Me.cbxCOMPorts.Size = New System.Drawing.Size(93, 21)
        Me.cbxCOMPorts.TabIndex = 79
        Me.cbxCOMPorts.Text = "Select COM"
        '
        'gbxDebugSend
        '
        Me.gbxDebugSend.Controls.Add(Me.cbxDebugStringToSend)
        Me.gbxDebugSend.Controls.Add(Me.btnSendRecv)
        Me.gbxDebugSend.Controls.Add(Me.lblBytes)
        Me.gbxDebugSend.Controls.Add(Me.btnSend)
        Me.gbxDebugSend.Location = New System.Drawing.Point(6, 119)
        Me.gbxDebugSend.Name = "gbxDebugSend"
        Me.gbxDebugSend.Size = New System.Drawing.Size(538, 44)
        Me.gbxDebugSend.TabIndex = 77
        Me.gbxDebugSend.TabStop = False
        Me.gbxDebugSend.Text = "Enter or Select a Command Send Receive String"
        '
        'cbxDebugStringToSend
        '
        Me.cbxDebugStringToSend.AutoCompleteCustomSource.AddRange(New String() {"<svr>", "<listsec>", "<delsect>01<delsect>", "<delsect>02<delsect>", "<delsect>03<delsect>", "<delsect>04<delsect>"})
        Me.cbxDebugStringToSend.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbxDebugStringToSend.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbxDebugStringToSend.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "tbxDebugStringToSend", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbxDebugStringToSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxDebugStringToSend.FormattingEnabled = True
        Me.cbxDebugStringToSend.Items.AddRange(New Object() {"<svr>", "<listsec>", "<delsect>01<delsect>", "<delsect>02<delsect>", "<delsect>03<delsect>", "<delsect>04<delsect>", "<delsect>05<delsect>", "<delsect>06<delsect>", "<delsect>07<delsect>", "<delsect>08<delsect>", "<delsect>09<delsect>", "<delsect>10<delsect>", "<delsect>11<delsect>", "<delsect>12<delsect>", "<delsect>13<delsect>", "<delsect>14<delsect>", "<delsect>15<delsect>", "<delsect>16<delsect>", "<delsect>17<delsect>", "<delsect>18<delsect>", "<delsect>19<delsect>"})
        Me.cbxDebugStringToSend.Location = New System.Drawing.Point(6, 14)
        Me.cbxDebugStringToSend.Name = "cbxDebugStringToSend"
        Me.cbxDebugStringToSend.Size = New System.Drawing.Size(183, 24)
        Me.cbxDebugStringToSend.TabIndex = 76
        Me.cbxDebugStringToSend.Text = My.MySettings.Default.tbxDebugStringToSend
        '
        'btnSendRecv
        '
        Me.btnSendRecv.AutoSize = True
        Me.btnSendRecv.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnSendRecv.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSendRecv.Location = New System.Drawing.Point(415, 12)
        Me.btnSendRecv.Name = "btnSendRecv"
        Me.btnSendRecv.Size = New System.Drawing.Size(114, 27)
        Me.btnSendRecv.TabIndex = 75
        Me.btnSendRecv.Text = "Send / Receive"
        Me.btnSendRecv.UseVisualStyleBackColor = True
        '
        'lblBytes
        '
        Me.lblBytes.AutoSize = True
        Me.lblBytes.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBytes.Location = New System.Drawing.Point(195, 17)
        Me.lblBytes.Name = "lblBytes"
        Me.lblBytes.Size = New System.Drawing.Size(43, 17)
        Me.lblBytes.TabIndex = 74
        Me.lblBytes.Text = "Bytes"
        '
        'btnSend
        '
        Me.btnSend.AutoSize = True
        Me.btnSend.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend.Location = New System.Drawing.Point(346, 12)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(51, 27)
        Me.btnSend.TabIndex = 73
        Me.btnSend.Text = "Send"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(297, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(189, 13)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Delay between Delete Commands (ms)"
        '
        'nudDeleteDelay
        '
        Me.nudDeleteDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudDeleteDelay.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.nudDeleteDelay.Location = New System.Drawing.Point(488, 69)
        Me.nudDeleteDelay.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudDeleteDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDeleteDelay.Name = "nudDeleteDelay"
        Me.nudDeleteDelay.Size = New System.Drawing.Size(56, 22)
        Me.nudDeleteDelay.TabIndex = 30
        Me.nudDeleteDelay.Value = New Decimal(New Integer() {4000, 0, 0, 0})
        '
        'lblDelay
        '
        Me.lblDelay.AutoSize = True
        Me.lblDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDelay.Location = New System.Drawing.Point(287, 50)
        Me.lblDelay.Name = "lblDelay"
        Me.lblDelay.Size = New System.Drawing.Size(199, 13)
        Me.lblDelay.TabIndex = 24
        Me.lblDelay.Text = "Minimum Delay between Commands (ms)"
        '
        'nudWriteDelay
        '
        Me.nudWriteDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudWriteDelay.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.nudWriteDelay.Location = New System.Drawing.Point(488, 46)
        Me.nudWriteDelay.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudWriteDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudWriteDelay.Name = "nudWriteDelay"
        Me.nudWriteDelay.Size = New System.Drawing.Size(56, 22)
        Me.nudWriteDelay.TabIndex = 23
        Me.nudWriteDelay.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'btnDelSect
        '
        Me.btnDelSect.AutoSize = True
        Me.btnDelSect.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnDelSect.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelSect.Location = New System.Drawing.Point(326, 18)
        Me.btnDelSect.Name = "btnDelSect"
        Me.btnDelSect.Size = New System.Drawing.Size(124, 23)
        Me.btnDelSect.TabIndex = 22
        Me.btnDelSect.Text = "Manual Delete Section"
        Me.btnDelSect.UseVisualStyleBackColor = True
        '
        'cbxDebugWriteToLog
        '
        Me.cbxDebugWriteToLog.AutoSize = True
        Me.cbxDebugWriteToLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxDebugWriteToLog.Location = New System.Drawing.Point(101, 65)
        Me.cbxDebugWriteToLog.Name = "cbxDebugWriteToLog"
        Me.cbxDebugWriteToLog.Size = New System.Drawing.Size(133, 21)
        Me.cbxDebugWriteToLog.TabIndex = 21
        Me.cbxDebugWriteToLog.Text = "Write to Log File"
        Me.cbxDebugWriteToLog.UseVisualStyleBackColor = True
        '
        'btnSendVR
        '
        Me.btnSendVR.AutoSize = True
        Me.btnSendVR.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnSendVR.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSendVR.Location = New System.Drawing.Point(101, 18)
        Me.btnSendVR.Name = "btnSendVR"
        Me.btnSendVR.Size = New System.Drawing.Size(59, 23)
        Me.btnSendVR.TabIndex = 16
        Me.btnSendVR.Text = "Send VR"
        Me.btnSendVR.UseVisualStyleBackColor = True
        '
        'lblSectionNumber
        '
        Me.lblSectionNumber.AutoSize = True
        Me.lblSectionNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSectionNumber.Location = New System.Drawing.Point(456, 23)
        Me.lblSectionNumber.Name = "lblSectionNumber"
        Me.lblSectionNumber.Size = New System.Drawing.Size(42, 13)
        Me.lblSectionNumber.TabIndex = 15
        Me.lblSectionNumber.Text = "Section"
        '
        'rtbDownloadDialogMessage
        '
        Me.rtbDownloadDialogMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbDownloadDialogMessage.BackColor = System.Drawing.Color.Ivory
        Me.rtbDownloadDialogMessage.Location = New System.Drawing.Point(0, 0)
        Me.rtbDownloadDialogMessage.Name = "rtbDownloadDialogMessage"
        Me.rtbDownloadDialogMessage.Size = New System.Drawing.Size(633, 138)
        Me.rtbDownloadDialogMessage.TabIndex = 16
        Me.rtbDownloadDialogMessage.Text = ""
        '
        'SerialPortDownload
        '
        Me.SerialPortDownload.WriteBufferSize = 4096
        '
        'gbxSaveToFolder
        '
        Me.gbxSaveToFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxSaveToFolder.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.gbxSaveToFolder.BackColor = System.Drawing.Color.LightYellow
        Me.gbxSaveToFolder.Controls.Add(Me.TableLayoutPanel6)
        Me.gbxSaveToFolder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gbxSaveToFolder.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxSaveToFolder.ForeColor = System.Drawing.Color.Black
        Me.gbxSaveToFolder.Location = New System.Drawing.Point(5, 259)
        Me.gbxSaveToFolder.Name = "gbxSaveToFolder"
        Me.gbxSaveToFolder.Padding = New System.Windows.Forms.Padding(1)
        Me.gbxSaveToFolder.Size = New System.Drawing.Size(643, 62)
        Me.gbxSaveToFolder.TabIndex = 27
        Me.gbxSaveToFolder.TabStop = False
        Me.gbxSaveToFolder.Text = "Choose a download location"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel3, 0, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(1, 15)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(641, 46)
        Me.TableLayoutPanel6.TabIndex = 28
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 57.51073!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 42.48927!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.cbxUseSIDAsSubFolder, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnDownloadFolder, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblSlash, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.tbxSaveToFolder, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(635, 40)
        Me.TableLayoutPanel3.TabIndex = 36
        '
        'cbxUseSIDAsSubFolder
        '
        Me.cbxUseSIDAsSubFolder.AutoSize = True
        Me.cbxUseSIDAsSubFolder.Checked = My.MySettings.Default.cbxUseSectionIDAsFolder
        Me.cbxUseSIDAsSubFolder.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "cbxUseSectionIDAsFolder", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbxUseSIDAsSubFolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxUseSIDAsSubFolder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxUseSIDAsSubFolder.Location = New System.Drawing.Point(427, 3)
        Me.cbxUseSIDAsSubFolder.Name = "cbxUseSIDAsSubFolder"
        Me.cbxUseSIDAsSubFolder.Size = New System.Drawing.Size(205, 34)
        Me.cbxUseSIDAsSubFolder.TabIndex = 37
        Me.cbxUseSIDAsSubFolder.Text = "Use Section ID as sub-folder"
        Me.cbxUseSIDAsSubFolder.UseVisualStyleBackColor = True
        '
        'btnDownloadFolder
        '
        Me.btnDownloadFolder.AutoSize = True
        Me.btnDownloadFolder.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnDownloadFolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDownloadFolder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDownloadFolder.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownloadFolder.Image = My.Resources.Resources.browse
        Me.btnDownloadFolder.Location = New System.Drawing.Point(288, 3)
        Me.btnDownloadFolder.Name = "btnDownloadFolder"
        Me.btnDownloadFolder.Size = New System.Drawing.Size(117, 34)
        Me.btnDownloadFolder.TabIndex = 25
        Me.btnDownloadFolder.Text = "Choose ..."
        Me.btnDownloadFolder.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDownloadFolder.UseVisualStyleBackColor = True
        '
        'lblSlash
        '
        Me.lblSlash.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSlash.AutoSize = True
        Me.lblSlash.Location = New System.Drawing.Point(411, 12)
        Me.lblSlash.Name = "lblSlash"
        Me.lblSlash.Size = New System.Drawing.Size(10, 15)
        Me.lblSlash.TabIndex = 29
        Me.lblSlash.Text = "\"
        '
        'tbxSaveToFolder
        '
        Me.tbxSaveToFolder.BackColor = System.Drawing.Color.LightYellow
        Me.tbxSaveToFolder.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "LastPath", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tbxSaveToFolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxSaveToFolder.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxSaveToFolder.Location = New System.Drawing.Point(3, 3)
        Me.tbxSaveToFolder.Name = "tbxSaveToFolder"
        Me.tbxSaveToFolder.Size = New System.Drawing.Size(279, 22)
        Me.tbxSaveToFolder.TabIndex = 24
        Me.tbxSaveToFolder.Text = My.MySettings.Default.LastPath
        Me.tbxSaveToFolder.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TableLayoutPanelFilename
        '
        Me.TableLayoutPanelFilename.AutoSize = True
        Me.TableLayoutPanelFilename.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanelFilename.ColumnCount = 6
        Me.TableLayoutPanelFilename.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanelFilename.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanelFilename.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanelFilename.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanelFilename.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanelFilename.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanelFilename.Controls.Add(Me.tbxSaveFilePrefix, 0, 0)
        Me.TableLayoutPanelFilename.Controls.Add(Me.cbxSectionID, 1, 0)
        Me.TableLayoutPanelFilename.Controls.Add(Me.cbxDateTime, 4, 0)
        Me.TableLayoutPanelFilename.Controls.Add(Me.cbxUserID, 2, 0)
        Me.TableLayoutPanelFilename.Controls.Add(Me.lblExample, 5, 0)
        Me.TableLayoutPanelFilename.Controls.Add(Me.ckbxLorbeTroID, 3, 0)
        Me.TableLayoutPanelFilename.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanelFilename.Location = New System.Drawing.Point(3, 17)
        Me.TableLayoutPanelFilename.MinimumSize = New System.Drawing.Size(540, 28)
        Me.TableLayoutPanelFilename.Name = "TableLayoutPanelFilename"
        Me.TableLayoutPanelFilename.RowCount = 1
        Me.TableLayoutPanelFilename.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelFilename.Size = New System.Drawing.Size(635, 35)
        Me.TableLayoutPanelFilename.TabIndex = 21
        '
        'tbxSaveFilePrefix
        '
        Me.tbxSaveFilePrefix.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxSaveFilePrefix.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxSaveFilePrefix.Location = New System.Drawing.Point(3, 3)
        Me.tbxSaveFilePrefix.Name = "tbxSaveFilePrefix"
        Me.tbxSaveFilePrefix.Size = New System.Drawing.Size(142, 22)
        Me.tbxSaveFilePrefix.TabIndex = 28
        Me.tbxSaveFilePrefix.WordWrap = False
        '
        'cbxSectionID
        '
        Me.cbxSectionID.AutoSize = True
        Me.cbxSectionID.Checked = My.MySettings.Default.cbxSectionIDChecked
        Me.cbxSectionID.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxSectionID.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "cbxSectionIDChecked", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbxSectionID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxSectionID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxSectionID.Location = New System.Drawing.Point(151, 3)
        Me.cbxSectionID.Name = "cbxSectionID"
        Me.cbxSectionID.Size = New System.Drawing.Size(52, 29)
        Me.cbxSectionID.TabIndex = 32
        Me.cbxSectionID.Text = "+SID"
        Me.cbxSectionID.UseVisualStyleBackColor = True
        '
        'cbxDateTime
        '
        Me.cbxDateTime.AutoSize = True
        Me.cbxDateTime.BackColor = System.Drawing.Color.LightYellow
        Me.cbxDateTime.Checked = My.MySettings.Default.cbxDateTime
        Me.cbxDateTime.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxDateTime.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "cbxDateTime", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbxDateTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxDateTime.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxDateTime.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxDateTime.Location = New System.Drawing.Point(325, 3)
        Me.cbxDateTime.Name = "cbxDateTime"
        Me.cbxDateTime.Size = New System.Drawing.Size(93, 29)
        Me.cbxDateTime.TabIndex = 33
        Me.cbxDateTime.Text = "+Date_Time"
        Me.cbxDateTime.UseVisualStyleBackColor = False
        '
        'cbxUserID
        '
        Me.cbxUserID.AutoSize = True
        Me.cbxUserID.Checked = My.MySettings.Default.cbxUserIDChecked
        Me.cbxUserID.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxUserID.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "cbxUserIDChecked", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbxUserID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxUserID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxUserID.Location = New System.Drawing.Point(209, 3)
        Me.cbxUserID.Name = "cbxUserID"
        Me.cbxUserID.Size = New System.Drawing.Size(53, 29)
        Me.cbxUserID.TabIndex = 34
        Me.cbxUserID.Text = "+UID"
        Me.cbxUserID.UseVisualStyleBackColor = True
        '
        'lblExample
        '
        Me.lblExample.AutoEllipsis = True
        Me.lblExample.AutoSize = True
        Me.lblExample.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblExample.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExample.Location = New System.Drawing.Point(424, 3)
        Me.lblExample.Margin = New System.Windows.Forms.Padding(3)
        Me.lblExample.Name = "lblExample"
        Me.lblExample.Size = New System.Drawing.Size(220, 29)
        Me.lblExample.TabIndex = 30
        Me.lblExample.Text = "SectionID_UserID_010120121200.csv"
        Me.lblExample.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckbxLorbeTroID
        '
        Me.ckbxLorbeTroID.AutoSize = True
        Me.ckbxLorbeTroID.Checked = My.MySettings.Default.ckbxLorbeTroID
        Me.ckbxLorbeTroID.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbxLorbeTroID.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ckbxLorbeTroID", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbxLorbeTroID.Dock = System.Windows.Forms.DockStyle.Left
        Me.ckbxLorbeTroID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ckbxLorbeTroID.Location = New System.Drawing.Point(268, 3)
        Me.ckbxLorbeTroID.Name = "ckbxLorbeTroID"
        Me.ckbxLorbeTroID.Size = New System.Drawing.Size(51, 29)
        Me.ckbxLorbeTroID.TabIndex = 35
        Me.ckbxLorbeTroID.Text = "+AID"
        Me.ckbxLorbeTroID.UseVisualStyleBackColor = True
        '
        'btnGetSectionList
        '
        Me.btnGetSectionList.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnGetSectionList.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnGetSectionList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGetSectionList.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetSectionList.Image = My.Resources.Resources.SearchForAPP32x34
        Me.btnGetSectionList.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnGetSectionList.Location = New System.Drawing.Point(3, 3)
        Me.btnGetSectionList.Name = "btnGetSectionList"
        Me.btnGetSectionList.Size = New System.Drawing.Size(217, 32)
        Me.btnGetSectionList.TabIndex = 19
        Me.btnGetSectionList.Text = "Search for Pro Plus"
        Me.btnGetSectionList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnDeleteSelected
        '
        Me.btnDeleteSelected.AutoSize = True
        Me.btnDeleteSelected.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnDeleteSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeleteSelected.Enabled = False
        Me.btnDeleteSelected.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteSelected.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteSelected.Image = My.Resources.Resources.DeleteAPP
        Me.btnDeleteSelected.Location = New System.Drawing.Point(195, 3)
        Me.btnDeleteSelected.Name = "btnDeleteSelected"
        Me.btnDeleteSelected.Size = New System.Drawing.Size(146, 32)
        Me.btnDeleteSelected.TabIndex = 23
        Me.btnDeleteSelected.Text = "Delete Sections"
        Me.btnDeleteSelected.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDeleteSelected.UseVisualStyleBackColor = True
        '
        'cbxDeleteAfterDownload
        '
        Me.cbxDeleteAfterDownload.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cbxDeleteAfterDownload.AutoSize = True
        Me.cbxDeleteAfterDownload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxDeleteAfterDownload.Location = New System.Drawing.Point(479, 9)
        Me.cbxDeleteAfterDownload.Name = "cbxDeleteAfterDownload"
        Me.cbxDeleteAfterDownload.Size = New System.Drawing.Size(147, 19)
        Me.cbxDeleteAfterDownload.TabIndex = 22
        Me.cbxDeleteAfterDownload.Text = "Delete after Download"
        Me.cbxDeleteAfterDownload.UseVisualStyleBackColor = True
        Me.cbxDeleteAfterDownload.Visible = False
        '
        'cbxSelectAll
        '
        Me.cbxSelectAll.AutoSize = True
        Me.cbxSelectAll.Checked = True
        Me.cbxSelectAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxSelectAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbxSelectAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxSelectAll.Location = New System.Drawing.Point(3, 3)
        Me.cbxSelectAll.Name = "cbxSelectAll"
        Me.cbxSelectAll.Size = New System.Drawing.Size(74, 23)
        Me.cbxSelectAll.TabIndex = 21
        Me.cbxSelectAll.Text = "Select All"
        Me.cbxSelectAll.UseVisualStyleBackColor = True
        '
        'dgvSectionList
        '
        Me.dgvSectionList.AllowUserToAddRows = False
        Me.dgvSectionList.AllowUserToDeleteRows = False
        Me.dgvSectionList.AllowUserToOrderColumns = True
        Me.dgvSectionList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSectionList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvSectionList.BackgroundColor = System.Drawing.Color.Ivory
        Me.dgvSectionList.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvSectionList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSectionList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvSectionList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSectionList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.sectionid, Me.userid, Me.begintime, Me.verticalcount, Me.discharge, Me.checkselect, Me.colFileName})
        Me.dgvSectionList.GridColor = System.Drawing.SystemColors.ControlLight
        Me.dgvSectionList.Location = New System.Drawing.Point(3, 79)
        Me.dgvSectionList.Name = "dgvSectionList"
        Me.dgvSectionList.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvSectionList.RowHeadersVisible = False
        Me.dgvSectionList.RowHeadersWidth = 20
        Me.dgvSectionList.RowTemplate.Height = 24
        Me.dgvSectionList.ShowEditingIcon = False
        Me.dgvSectionList.Size = New System.Drawing.Size(629, 58)
        Me.dgvSectionList.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.Column1.HeaderText = "#"
        Me.Column1.MaxInputLength = 20
        Me.Column1.MinimumWidth = 10
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.ToolTipText = "Section Number"
        Me.Column1.Width = 39
        '
        'sectionid
        '
        Me.sectionid.FillWeight = 150.0!
        Me.sectionid.HeaderText = "Section ID"
        Me.sectionid.Name = "sectionid"
        Me.sectionid.Width = 88
        '
        'userid
        '
        Me.userid.FillWeight = 120.0!
        Me.userid.HeaderText = "User ID"
        Me.userid.Name = "userid"
        Me.userid.Width = 74
        '
        'begintime
        '
        Me.begintime.FillWeight = 131.7617!
        Me.begintime.HeaderText = "Date"
        Me.begintime.Name = "begintime"
        Me.begintime.Width = 58
        '
        'verticalcount
        '
        Me.verticalcount.FillWeight = 52.50946!
        Me.verticalcount.HeaderText = "Vert."
        Me.verticalcount.Name = "verticalcount"
        Me.verticalcount.Width = 55
        '
        'discharge
        '
        Me.discharge.FillWeight = 60.59123!
        Me.discharge.HeaderText = "Q"
        Me.discharge.Name = "discharge"
        Me.discharge.Width = 41
        '
        'checkselect
        '
        Me.checkselect.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.checkselect.FalseValue = "False"
        Me.checkselect.HeaderText = "!"
        Me.checkselect.IndeterminateValue = ""
        Me.checkselect.Name = "checkselect"
        Me.checkselect.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.checkselect.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.checkselect.TrueValue = "True"
        Me.checkselect.Width = 35
        '
        'colFileName
        '
        Me.colFileName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colFileName.HeaderText = "File Link"
        Me.colFileName.Name = "colFileName"
        Me.colFileName.ReadOnly = True
        Me.colFileName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colFileName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'tbcDownloadDialog
        '
        Me.tbcDownloadDialog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbcDownloadDialog.Controls.Add(Me.TabPageSectionList)
        Me.tbcDownloadDialog.Controls.Add(Me.TabPageDataView)
        Me.tbcDownloadDialog.Controls.Add(Me.TabPageControls)
        Me.tbcDownloadDialog.Enabled = False
        Me.tbcDownloadDialog.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DownloadHelpProvider1.SetHelpNavigator(Me.tbcDownloadDialog, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.DownloadHelpProvider1.SetHelpString(Me.tbcDownloadDialog, "SectionList")
        Me.tbcDownloadDialog.Location = New System.Drawing.Point(5, 92)
        Me.tbcDownloadDialog.Name = "tbcDownloadDialog"
        Me.tbcDownloadDialog.SelectedIndex = 0
        Me.DownloadHelpProvider1.SetShowHelp(Me.tbcDownloadDialog, True)
        Me.tbcDownloadDialog.Size = New System.Drawing.Size(643, 168)
        Me.tbcDownloadDialog.TabIndex = 16
        '
        'TabPageSectionList
        '
        Me.TabPageSectionList.BackColor = System.Drawing.Color.LightYellow
        Me.TabPageSectionList.Controls.Add(Me.TableLayoutPanel8)
        Me.TabPageSectionList.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPageSectionList.Controls.Add(Me.dgvSectionList)
        Me.TabPageSectionList.Location = New System.Drawing.Point(4, 24)
        Me.TabPageSectionList.Margin = New System.Windows.Forms.Padding(1)
        Me.TabPageSectionList.Name = "TabPageSectionList"
        Me.TabPageSectionList.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSectionList.Size = New System.Drawing.Size(635, 140)
        Me.TabPageSectionList.TabIndex = 1
        Me.TabPageSectionList.Text = "Section List"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel8.AutoSize = True
        Me.TableLayoutPanel8.ColumnCount = 4
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.Controls.Add(Me.lblSerialNumber, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cbxLorbeTroID, 3, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cbxSelectAll, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.lblAIDLabel, 2, 0)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(3, 45)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(629, 29)
        Me.TableLayoutPanel8.TabIndex = 32
        '
        'lblSerialNumber
        '
        Me.lblSerialNumber.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSerialNumber.AutoSize = True
        Me.lblSerialNumber.ForeColor = System.Drawing.Color.Silver
        Me.lblSerialNumber.Location = New System.Drawing.Point(83, 7)
        Me.lblSerialNumber.Name = "lblSerialNumber"
        Me.lblSerialNumber.Size = New System.Drawing.Size(87, 15)
        Me.lblSerialNumber.TabIndex = 29
        Me.lblSerialNumber.Text = "Serial Number"
        '
        'cbxLorbeTroID
        '
        Me.cbxLorbeTroID.BackColor = System.Drawing.Color.Ivory
        Me.cbxLorbeTroID.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbxLorbeTroID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxLorbeTroID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxLorbeTroID.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxLorbeTroID.FormattingEnabled = True
        Me.DownloadHelpProvider1.SetHelpNavigator(Me.cbxLorbeTroID, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.DownloadHelpProvider1.SetHelpString(Me.cbxLorbeTroID, "LorbeTro Pro Plus ID")
        Me.cbxLorbeTroID.Location = New System.Drawing.Point(436, 3)
        Me.cbxLorbeTroID.Name = "cbxLorbeTroID"
        Me.DownloadHelpProvider1.SetShowHelp(Me.cbxLorbeTroID, True)
        Me.cbxLorbeTroID.Size = New System.Drawing.Size(190, 23)
        Me.cbxLorbeTroID.TabIndex = 31
        '
        'lblAIDLabel
        '
        Me.lblAIDLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAIDLabel.AutoSize = True
        Me.lblAIDLabel.Location = New System.Drawing.Point(176, 7)
        Me.lblAIDLabel.Name = "lblAIDLabel"
        Me.lblAIDLabel.Size = New System.Drawing.Size(254, 15)
        Me.lblAIDLabel.TabIndex = 30
        Me.lblAIDLabel.Text = "LorbeTro Pro Plus ID"
        Me.lblAIDLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.cbxDeleteAfterDownload, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnGetSectionList, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnRefresh, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(629, 38)
        Me.TableLayoutPanel2.TabIndex = 28
        '
        'btnRefresh
        '
        Me.btnRefresh.AutoSize = True
        Me.btnRefresh.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnRefresh.Enabled = False
        Me.btnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefresh.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.Image = My.Resources.Resources._112_RefreshArrow_Green_24x24_72
        Me.btnRefresh.Location = New System.Drawing.Point(226, 3)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(120, 32)
        Me.btnRefresh.TabIndex = 23
        Me.btnRefresh.Text = "Refresh List"
        Me.btnRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'TabPageDataView
        '
        Me.TabPageDataView.BackColor = System.Drawing.Color.LightYellow
        Me.TabPageDataView.Controls.Add(Me.rtbDownloadDialogDataView)
        Me.TabPageDataView.Location = New System.Drawing.Point(4, 24)
        Me.TabPageDataView.Name = "TabPageDataView"
        Me.TabPageDataView.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageDataView.Size = New System.Drawing.Size(635, 140)
        Me.TabPageDataView.TabIndex = 0
        Me.TabPageDataView.Text = "Data View"
        '
        'TabPageControls
        '
        Me.TabPageControls.BackColor = System.Drawing.Color.LightYellow
        Me.TabPageControls.Controls.Add(Me.SplitContainerDebugTab1)
        Me.TabPageControls.Location = New System.Drawing.Point(4, 24)
        Me.TabPageControls.Name = "TabPageControls"
        Me.TabPageControls.Size = New System.Drawing.Size(635, 140)
        Me.TabPageControls.TabIndex = 2
        '
        'SplitContainerDebugTab1
        '
        Me.SplitContainerDebugTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerDebugTab1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerDebugTab1.Name = "SplitContainerDebugTab1"
        Me.SplitContainerDebugTab1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainerDebugTab1.Panel1
        '
        Me.SplitContainerDebugTab1.Panel1.Controls.Add(Me.rtbDownloadDialogMessage)
        '
        'SplitContainerDebugTab1.Panel2
        '
        Me.SplitContainerDebugTab1.Panel2.Controls.Add(Me.GroupBox1)
        Me.SplitContainerDebugTab1.Size = New System.Drawing.Size(635, 140)
        Me.SplitContainerDebugTab1.SplitterDistance = 41
        Me.SplitContainerDebugTab1.TabIndex = 17
        '
        'cbxLorbeTroModel
        '
        Me.cbxLorbeTroModel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxLorbeTroModel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxLorbeTroModel.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxLorbeTroModel.FormattingEnabled = True
        Me.DownloadHelpProvider1.SetHelpNavigator(Me.cbxLorbeTroModel, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.DownloadHelpProvider1.SetHelpString(Me.cbxLorbeTroModel, "LorbeTro Model")
        Me.cbxLorbeTroModel.Items.AddRange(New Object() {"LorbeTro Pro Plus", "LorbeTro Pro Plus Bluetooth", "LorbeTro Pro", "LorbeTro 5000"})
        Me.cbxLorbeTroModel.Location = New System.Drawing.Point(3, 3)
        Me.cbxLorbeTroModel.Name = "cbxLorbeTroModel"
        Me.DownloadHelpProvider1.SetShowHelp(Me.cbxLorbeTroModel, True)
        Me.cbxLorbeTroModel.Size = New System.Drawing.Size(188, 24)
        Me.cbxLorbeTroModel.TabIndex = 18
        '
        'ToolStripStatusDownloadCOMPortLabel1
        '
        Me.ToolStripStatusDownloadCOMPortLabel1.AutoSize = False
        Me.ToolStripStatusDownloadCOMPortLabel1.Name = "ToolStripStatusDownloadCOMPortLabel1"
        Me.ToolStripStatusDownloadCOMPortLabel1.Size = New System.Drawing.Size(80, 21)
        Me.ToolStripStatusDownloadCOMPortLabel1.Text = "COM Port"
        '
        'ToolStripBaudRateStatusLabel1
        '
        Me.ToolStripBaudRateStatusLabel1.Name = "ToolStripBaudRateStatusLabel1"
        Me.ToolStripBaudRateStatusLabel1.Size = New System.Drawing.Size(75, 21)
        Me.ToolStripBaudRateStatusLabel1.Text = "Baud Rate"
        '
        'ToolStripStatusLabelMessage
        '
        Me.ToolStripStatusLabelMessage.Name = "ToolStripStatusLabelMessage"
        Me.ToolStripStatusLabelMessage.Size = New System.Drawing.Size(100, 100)
        Me.ToolStripStatusLabelMessage.Spring = True
        '
        'ToolStripComboBoxModel
        '
        Me.ToolStripComboBoxModel.Items.AddRange(New Object() {"LorbeTro Pro Plus", "LorbeTro Pro", "LorbeTro 5000"})
        Me.ToolStripComboBoxModel.Name = "ToolStripComboBoxModel"
        Me.ToolStripComboBoxModel.Size = New System.Drawing.Size(121, 28)
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'BackgroundWorkerScanPortsForProPlus
        '
        Me.BackgroundWorkerScanPortsForProPlus.WorkerReportsProgress = True
        Me.BackgroundWorkerScanPortsForProPlus.WorkerSupportsCancellation = True
        '
        'BackgroundWorkerAPPSearch
        '
        Me.BackgroundWorkerAPPSearch.WorkerReportsProgress = True
        Me.BackgroundWorkerAPPSearch.WorkerSupportsCancellation = True
        '
        'SectionListGridContextMenuStrip
        '
        Me.SectionListGridContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteToolStripMenuItem})
        Me.SectionListGridContextMenuStrip.Name = "SectionListGridContextMenuStrip"
        Me.SectionListGridContextMenuStrip.Size = New System.Drawing.Size(123, 28)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(122, 24)
        Me.DeleteToolStripMenuItem.Text = "&Delete"
        '
        'tlpManualDownloadSettings
        '
        Me.tlpManualDownloadSettings.AutoSize = True
        Me.tlpManualDownloadSettings.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpManualDownloadSettings.BackColor = System.Drawing.Color.Transparent
        Me.tlpManualDownloadSettings.ColumnCount = 4
        Me.tlpManualDownloadSettings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpManualDownloadSettings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpManualDownloadSettings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpManualDownloadSettings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpManualDownloadSettings.Controls.Add(Me.btnDownloadSelectedSections, 0, 0)
        Me.tlpManualDownloadSettings.Controls.Add(Me.btnDeleteSelected, 1, 0)
        Me.tlpManualDownloadSettings.Controls.Add(Me.btnManualDownload, 3, 0)
        Me.tlpManualDownloadSettings.Dock = System.Windows.Forms.DockStyle.Left
        Me.tlpManualDownloadSettings.Location = New System.Drawing.Point(3, 3)
        Me.tlpManualDownloadSettings.Name = "tlpManualDownloadSettings"
        Me.tlpManualDownloadSettings.RowCount = 1
        Me.tlpManualDownloadSettings.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpManualDownloadSettings.Size = New System.Drawing.Size(482, 38)
        Me.tlpManualDownloadSettings.TabIndex = 22
        '
        'btnDownloadSelectedSections
        '
        Me.btnDownloadSelectedSections.AutoSize = True
        Me.btnDownloadSelectedSections.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnDownloadSelectedSections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDownloadSelectedSections.Enabled = False
        Me.btnDownloadSelectedSections.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDownloadSelectedSections.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownloadSelectedSections.Image = My.Resources.Resources.LorbeTroProDownload1
        Me.btnDownloadSelectedSections.Location = New System.Drawing.Point(3, 3)
        Me.btnDownloadSelectedSections.Name = "btnDownloadSelectedSections"
        Me.btnDownloadSelectedSections.Size = New System.Drawing.Size(186, 32)
        Me.btnDownloadSelectedSections.TabIndex = 22
        Me.btnDownloadSelectedSections.Text = "Download Sections"
        Me.btnDownloadSelectedSections.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDownloadSelectedSections.UseVisualStyleBackColor = True
        '
        'pbxDownloadDialogWaitAnime
        '
        Me.pbxDownloadDialogWaitAnime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbxDownloadDialogWaitAnime.Image = My.Resources.Resources.status_anim
        Me.pbxDownloadDialogWaitAnime.Location = New System.Drawing.Point(79, 51)
        Me.pbxDownloadDialogWaitAnime.Name = "pbxDownloadDialogWaitAnime"
        Me.pbxDownloadDialogWaitAnime.Size = New System.Drawing.Size(48, 16)
        Me.pbxDownloadDialogWaitAnime.TabIndex = 5
        Me.pbxDownloadDialogWaitAnime.TabStop = False
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel5.AutoSize = True
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel9, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.lblDownLoadDialogStatus, 0, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(8, 3)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(636, 82)
        Me.TableLayoutPanel5.TabIndex = 23
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.AutoSize = True
        Me.TableLayoutPanel9.ColumnCount = 1
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.cbxLorbeTroModel, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel7, 0, 1)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(439, 3)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 2
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(194, 76)
        Me.TableLayoutPanel9.TabIndex = 29
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.AutoSize = True
        Me.TableLayoutPanel7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel7.ColumnCount = 4
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel7.Controls.Add(Me.TableLayoutPanel11, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.TableLayoutPanel10, 3, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.btnHelpIcon, 1, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 33)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(188, 40)
        Me.TableLayoutPanel7.TabIndex = 19
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.AutoSize = True
        Me.TableLayoutPanel11.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel11.ColumnCount = 1
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel11.Controls.Add(Me.cbxAQPCOMPort, 0, 0)
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 2
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(86, 30)
        Me.TableLayoutPanel11.TabIndex = 33
        '
        'cbxAQPCOMPort
        '
        Me.cbxAQPCOMPort.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxAQPCOMPort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxAQPCOMPort.Location = New System.Drawing.Point(3, 3)
        Me.cbxAQPCOMPort.Name = "cbxAQPCOMPort"
        Me.cbxAQPCOMPort.Size = New System.Drawing.Size(80, 24)
        Me.cbxAQPCOMPort.TabIndex = 28
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.AutoSize = True
        Me.TableLayoutPanel10.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel10.ColumnCount = 1
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.btnDownloadDialogLess, 0, 1)
        Me.TableLayoutPanel10.Controls.Add(Me.btnDownloadDialogMore, 0, 0)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(120, 0)
        Me.TableLayoutPanel10.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 2
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(68, 40)
        Me.TableLayoutPanel10.TabIndex = 33
        '
        'btnHelpIcon
        '
        Me.btnHelpIcon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHelpIcon.AutoSize = True
        Me.btnHelpIcon.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnHelpIcon.FlatAppearance.BorderSize = 0
        Me.btnHelpIcon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelpIcon.Image = My.Resources.Resources.HelpSmall
        Me.btnHelpIcon.Location = New System.Drawing.Point(95, 3)
        Me.btnHelpIcon.Name = "btnHelpIcon"
        Me.DownloadHelpProvider1.SetShowHelp(Me.btnHelpIcon, True)
        Me.btnHelpIcon.Size = New System.Drawing.Size(22, 22)
        Me.btnHelpIcon.TabIndex = 31
        '
        'BaudRateContextMenuStrip1
        '
        Me.BaudRateContextMenuStrip1.Name = "BaudRateContextMenuStrip1"
        Me.BaudRateContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        Me.BaudRateContextMenuStrip1.Text = "BaudRate"
        '
        'DownloadHelpProvider1
        '
        Me.DownloadHelpProvider1.HelpNamespace = "LorbeTro DataLink Help.chm"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.Controls.Add(Me.tlpManualDownloadSettings, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel1, 1, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 384)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(643, 44)
        Me.TableLayoutPanel4.TabIndex = 30
        '
        'gbxFilename
        '
        Me.gbxFilename.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxFilename.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.gbxFilename.BackColor = System.Drawing.Color.LightYellow
        Me.gbxFilename.Controls.Add(Me.TableLayoutPanelFilename)
        Me.gbxFilename.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxFilename.Location = New System.Drawing.Point(6, 326)
        Me.gbxFilename.Name = "gbxFilename"
        Me.gbxFilename.Size = New System.Drawing.Size(641, 55)
        Me.gbxFilename.TabIndex = 32
        Me.gbxFilename.TabStop = False
        Me.gbxFilename.Text = "Create a filename for the downloaded Section Measurements"
        '
        'StatusStripDownload
        '
        Me.StatusStripDownload.BackColor = System.Drawing.Color.Transparent
        Me.StatusStripDownload.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStripDownload.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusDownloadCOMPortLabel2, Me.tssMySettingsPortName, Me.ToolStripBaudRateStatusLabel2, Me.pgbToolStripDownload, Me.tssDownloadDialogStatus})
        Me.StatusStripDownload.Location = New System.Drawing.Point(0, 429)
        Me.StatusStripDownload.Name = "StatusStripDownload"
        Me.StatusStripDownload.Size = New System.Drawing.Size(652, 26)
        Me.StatusStripDownload.Stretch = False
        Me.StatusStripDownload.TabIndex = 20
        Me.StatusStripDownload.Text = "StatusStrip1"
        '
        'ToolStripStatusDownloadCOMPortLabel2
        '
        Me.ToolStripStatusDownloadCOMPortLabel2.AutoSize = False
        Me.ToolStripStatusDownloadCOMPortLabel2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ToolStripStatusDownloadCOMPortLabel2.Name = "ToolStripStatusDownloadCOMPortLabel2"
        Me.ToolStripStatusDownloadCOMPortLabel2.Size = New System.Drawing.Size(80, 21)
        Me.ToolStripStatusDownloadCOMPortLabel2.Text = "COM Port"
        '
        'tssMySettingsPortName
        '
        Me.tssMySettingsPortName.ForeColor = System.Drawing.SystemColors.GrayText
        Me.tssMySettingsPortName.Name = "tssMySettingsPortName"
        Me.tssMySettingsPortName.Size = New System.Drawing.Size(20, 21)
        Me.tssMySettingsPortName.Text = "..."
        Me.tssMySettingsPortName.Visible = False
        '
        'ToolStripBaudRateStatusLabel2
        '
        Me.ToolStripBaudRateStatusLabel2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ToolStripBaudRateStatusLabel2.Name = "ToolStripBaudRateStatusLabel2"
        Me.ToolStripBaudRateStatusLabel2.Size = New System.Drawing.Size(75, 21)
        Me.ToolStripBaudRateStatusLabel2.Text = "Baud Rate"
        '
        'pgbToolStripDownload
        '
        Me.pgbToolStripDownload.Name = "pgbToolStripDownload"
        Me.pgbToolStripDownload.Size = New System.Drawing.Size(100, 20)
        '
        'tssDownloadDialogStatus
        '
        Me.tssDownloadDialogStatus.BackColor = System.Drawing.Color.Transparent
        Me.tssDownloadDialogStatus.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tssDownloadDialogStatus.Name = "tssDownloadDialogStatus"
        Me.tssDownloadDialogStatus.Size = New System.Drawing.Size(70, 21)
        Me.tssDownloadDialogStatus.Text = "Download"
        Me.tssDownloadDialogStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'LorbeTroProOutputDataSet1
        '
        Me.LorbeTroProOutputDataSet1.DataSetName = "LorbeTroProOutputDataSet"
        Me.LorbeTroProOutputDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LinkLabelFileLink
        '
        Me.LinkLabelFileLink.AutoSize = True
        Me.LinkLabelFileLink.Location = New System.Drawing.Point(11, 65)
        Me.LinkLabelFileLink.Name = "LinkLabelFileLink"
        Me.LinkLabelFileLink.Size = New System.Drawing.Size(60, 17)
        Me.LinkLabelFileLink.TabIndex = 3
        Me.LinkLabelFileLink.TabStop = True
        Me.LinkLabelFileLink.Text = "File Link"
        Me.LinkLabelFileLink.Visible = False
        '
        'frmDownloadDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(652, 455)
        Me.Controls.Add(Me.LinkLabelFileLink)
        Me.Controls.Add(Me.gbxFilename)
        Me.Controls.Add(Me.TableLayoutPanel4)
        Me.Controls.Add(Me.gbxSaveToFolder)
        Me.Controls.Add(Me.pbxDownloadDialogDownloadingAnime)
        Me.Controls.Add(Me.TableLayoutPanel5)
        Me.Controls.Add(Me.tbcDownloadDialog)
        Me.Controls.Add(Me.pbxDownloadDialogWaitAnime)
        Me.Controls.Add(Me.StatusStripDownload)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "frmDownloadDialogLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = My.MySettings.Default.frmDownloadDialogLocation
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(600, 320)
        Me.Name = "frmDownloadDialog"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Download Section Measurements"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.pbxDownloadDialogDownloadingAnime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSectionNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbxDebugSend.ResumeLayout(False)
        Me.gbxDebugSend.PerformLayout()
        CType(Me.nudDeleteDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudWriteDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxSaveToFolder.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanelFilename.ResumeLayout(False)
        Me.TableLayoutPanelFilename.PerformLayout()
        CType(Me.dgvSectionList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcDownloadDialog.ResumeLayout(False)
        Me.TabPageSectionList.ResumeLayout(False)
        Me.TabPageSectionList.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TabPageDataView.ResumeLayout(False)
        Me.TabPageControls.ResumeLayout(False)
        Me.SplitContainerDebugTab1.Panel1.ResumeLayout(False)
        Me.SplitContainerDebugTab1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerDebugTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerDebugTab1.ResumeLayout(False)
        Me.SectionListGridContextMenuStrip.ResumeLayout(False)
        Me.tlpManualDownloadSettings.ResumeLayout(False)
        Me.tlpManualDownloadSettings.PerformLayout()
        CType(Me.pbxDownloadDialogWaitAnime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.gbxFilename.ResumeLayout(False)
        Me.gbxFilename.PerformLayout()
        Me.StatusStripDownload.ResumeLayout(False)
        Me.StatusStripDownload.PerformLayout()
        CType(Me.LorbeTroProOutputDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
