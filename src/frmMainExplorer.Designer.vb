Partial Class frmMainExplorer
     Inherits System.Windows.Forms.Form

     'NOTE: The following procedure is required by the Windows Form Designer
     'It can be modified using the Windows Form Designer.  
     'Do not modify it using the code editor.
     <System.Diagnostics.DebuggerStepThrough()> _
     Private Sub InitializeComponent()
          Me.components = New System.ComponentModel.Container()
          Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainExplorer))
          Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("ListViewGroup", System.Windows.Forms.HorizontalAlignment.Left)
          Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("ListViewGroup", System.Windows.Forms.HorizontalAlignment.Left)
          Dim ListViewGroup3 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("ListViewGroup", System.Windows.Forms.HorizontalAlignment.Left)
          Dim ListViewGroup4 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("ListViewGroup", System.Windows.Forms.HorizontalAlignment.Left)
          Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
          Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
          Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
          Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
          Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
          Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
          Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
          Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
          Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
          Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
          Dim Series12 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
          Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
          Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
          Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
          Dim Series13 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
          Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
          Dim Series14 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
          Dim Series15 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
          Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
          Me.StatusStrip = New System.Windows.Forms.StatusStrip()
          Me.tssStatus = New System.Windows.Forms.ToolStripStatusLabel()
          Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
          Me.tssToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
          Me.DropLocationLabel = New System.Windows.Forms.ToolStripStatusLabel()
          Me.TreeNodeImageList = New System.Windows.Forms.ImageList(Me.components)
          Me.ToolStripView = New System.Windows.Forms.ToolStrip()
          Me.ToolStripViewHomeButton = New System.Windows.Forms.ToolStripButton()
          Me.ToolStripViewOpenButton = New System.Windows.Forms.ToolStripButton()
          Me.ToolStripViewButtonGoUp = New System.Windows.Forms.ToolStripButton()
          Me.ToolStripViewButtonRefresh = New System.Windows.Forms.ToolStripButton()
          Me.ToolStripViewButtonBack = New System.Windows.Forms.ToolStripButton()
          Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
          Me.ListViewToolStripButton = New System.Windows.Forms.ToolStripDropDownButton()
          Me.ListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.DetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.LargeIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.SmallIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.TileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.FoldersToolStripButton = New System.Windows.Forms.ToolStripButton()
          Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
          Me.ToolStripButtonViewFont = New System.Windows.Forms.ToolStripButton()
          Me.ToolStripButtonViewHelp = New System.Windows.Forms.ToolStripButton()
          Me.MenuStrip = New System.Windows.Forms.MenuStrip()
          Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.DownloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.OpenFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
          Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.ExportToExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
          Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
          Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
          Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
          Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.LargeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.SmallToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.ShowTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.IconAndTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.TextOnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.TextOnlyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.FoldersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.ToolStripMenuItemViewSplit = New System.Windows.Forms.ToolStripMenuItem()
          Me.VerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.HorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.SettingsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
          Me.UpdateLorbeTroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
          Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
          Me.ToolStripContainer = New System.Windows.Forms.ToolStripContainer()
          Me.tssListView = New System.Windows.Forms.StatusStrip()
          Me.SplitContainerMain = New System.Windows.Forms.SplitContainer()
          Me.TreeView = New System.Windows.Forms.TreeView()
          Me.TreeViewContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
          Me.ExpandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.CollapseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
          Me.RenameToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
          Me.DeleteFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.MoveFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
          Me.SetAsHomeFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
          Me.OpenFolderInWindowsExplorerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.SplitContainerListView = New System.Windows.Forms.SplitContainer()
          Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
          Me.ListViewSections = New System.Windows.Forms.ListView()
          Me.ColumnHeaderName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
          Me.ColumnHeaderSectionQ = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
          Me.ColumnHeaderMeasureDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
          Me.ColumnHeaderSectionName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
          Me.ColumnHeaderType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
          Me.ColumnHeaderUser = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
          Me.ColumnHeaderModDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
          Me.ListViewContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
          Me.ViewToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
          Me.OpenAsTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.AnalyzerToolStripMenuItemAnalyzer = New System.Windows.Forms.ToolStripMenuItem()
          Me.ReportExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
          Me.ExportExcelFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
          Me.OpenFolderInWindowsExplorerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
          Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
          Me.SaveAsLorbeTroXMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.RenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.MoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.ListViewLargeImageList = New System.Windows.Forms.ImageList(Me.components)
          Me.ListViewSmallImageList = New System.Windows.Forms.ImageList(Me.components)
          Me.SplitContainerPreview = New System.Windows.Forms.SplitContainer()
          Me.rtbMainExplorerPreview = New System.Windows.Forms.RichTextBox()
          Me.SectionPreviewContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
          Me.CopyCtrlCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.SelectAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
          Me.ViewTextInWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
          Me.ChartPreview2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
          Me.ContextMenuStripSectionChart = New System.Windows.Forms.ContextMenuStrip(Me.components)
          Me.ToolStripMenuItemCopyChart = New System.Windows.Forms.ToolStripMenuItem()
          Me.ToolStripMenuItemSaveImage = New System.Windows.Forms.ToolStripMenuItem()
          Me.ToolStripDownload = New System.Windows.Forms.ToolStrip()
          Me.DownloadToolStripButtonDownload = New System.Windows.Forms.ToolStripButton()
          Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
          Me.GraphToolStripButton = New System.Windows.Forms.ToolStripButton()
          Me.DownloadToolStripButtonAnalyzer = New System.Windows.Forms.ToolStripButton()
          Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
          Me.DownloadToolStripButtonSettings = New System.Windows.Forms.ToolStripButton()
          Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
          Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
          Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
          Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
          Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
          Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
          Me.FontDialog1 = New System.Windows.Forms.FontDialog()
          Me.HelpProviderMainExplorer = New System.Windows.Forms.HelpProvider()
          Me.LorbeTroProOutputDataSet1 = New LorbeTroProOutputDataSet()
          Me.StatusStrip.SuspendLayout
          Me.ToolStripView.SuspendLayout
          Me.MenuStrip.SuspendLayout
          Me.ToolStripContainer.BottomToolStripPanel.SuspendLayout
          Me.ToolStripContainer.ContentPanel.SuspendLayout
          Me.ToolStripContainer.TopToolStripPanel.SuspendLayout
          Me.ToolStripContainer.SuspendLayout
          CType(Me.SplitContainerMain,System.ComponentModel.ISupportInitialize).BeginInit
          Me.SplitContainerMain.Panel1.SuspendLayout
          Me.SplitContainerMain.Panel2.SuspendLayout
          Me.SplitContainerMain.SuspendLayout
          Me.TreeViewContextMenuStrip.SuspendLayout
          CType(Me.SplitContainerListView,System.ComponentModel.ISupportInitialize).BeginInit
          Me.SplitContainerListView.Panel1.SuspendLayout
          Me.SplitContainerListView.Panel2.SuspendLayout
          Me.SplitContainerListView.SuspendLayout
          Me.TableLayoutPanel1.SuspendLayout
          Me.ListViewContextMenu.SuspendLayout
          CType(Me.SplitContainerPreview,System.ComponentModel.ISupportInitialize).BeginInit
          Me.SplitContainerPreview.Panel1.SuspendLayout
          Me.SplitContainerPreview.Panel2.SuspendLayout
          Me.SplitContainerPreview.SuspendLayout
          Me.SectionPreviewContextMenuStrip.SuspendLayout
          CType(Me.ChartPreview2,System.ComponentModel.ISupportInitialize).BeginInit
          Me.ContextMenuStripSectionChart.SuspendLayout
          Me.ToolStripDownload.SuspendLayout
          CType(Me.LorbeTroProOutputDataSet1,System.ComponentModel.ISupportInitialize).BeginInit
          Me.SuspendLayout
          '
          'StatusStrip
          '
          Me.StatusStrip.BackColor = System.Drawing.Color.Transparent
          Me.StatusStrip.Dock = System.Windows.Forms.DockStyle.None
          Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssStatus, Me.ToolStripStatusLabel1, Me.tssToolStripStatusLabel1, Me.DropLocationLabel})
          Me.StatusStrip.Location = New System.Drawing.Point(0, 0)
          Me.StatusStrip.Name = "StatusStrip"
          Me.StatusStrip.Size = New System.Drawing.Size(662, 22)
          Me.StatusStrip.TabIndex = 6
          Me.StatusStrip.Text = "StatusStrip"
          '
          'tssStatus
          '
          Me.tssStatus.AutoToolTip = true
          Me.tssStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
          Me.tssStatus.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
          Me.tssStatus.ForeColor = System.Drawing.Color.Black
          Me.tssStatus.Name = "tssStatus"
          Me.tssStatus.Size = New System.Drawing.Size(50, 17)
          Me.tssStatus.Text = "Status ..."
          Me.tssStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
          '
          'ToolStripStatusLabel1
          '
          Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
          Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(23, 17)
          Me.ToolStripStatusLabel1.Text = " -- "
          '
          'tssToolStripStatusLabel1
          '
          Me.tssToolStripStatusLabel1.AutoToolTip = true
          Me.tssToolStripStatusLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
          Me.tssToolStripStatusLabel1.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
          Me.tssToolStripStatusLabel1.ForeColor = System.Drawing.Color.Black
          Me.tssToolStripStatusLabel1.Name = "tssToolStripStatusLabel1"
          Me.tssToolStripStatusLabel1.Size = New System.Drawing.Size(139, 17)
          Me.tssToolStripStatusLabel1.Text = "Select a section to preview"
          Me.tssToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
          '
          'DropLocationLabel
          '
          Me.DropLocationLabel.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
          Me.DropLocationLabel.Name = "DropLocationLabel"
          Me.DropLocationLabel.Size = New System.Drawing.Size(15, 17)
          Me.DropLocationLabel.Text = "--"
          Me.DropLocationLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
          '
          'TreeNodeImageList
          '
          Me.TreeNodeImageList.ImageStream = CType(resources.GetObject("TreeNodeImageList.ImageStream"),System.Windows.Forms.ImageListStreamer)
          Me.TreeNodeImageList.TransparentColor = System.Drawing.Color.Transparent
          Me.TreeNodeImageList.Images.SetKeyName(0, "Folder_Back.ico")
          Me.TreeNodeImageList.Images.SetKeyName(1, "folder_open.ico")
          Me.TreeNodeImageList.Images.SetKeyName(2, "ClosedFolder")
          Me.TreeNodeImageList.Images.SetKeyName(3, "OpenFolder")
          Me.TreeNodeImageList.Images.SetKeyName(4, "Close.ico")
          Me.TreeNodeImageList.Images.SetKeyName(5, "Journal.ico")
          Me.TreeNodeImageList.Images.SetKeyName(6, "3.5_Disk_Drive.ico")
          Me.TreeNodeImageList.Images.SetKeyName(7, "Network.ico")
          Me.TreeNodeImageList.Images.SetKeyName(8, "Network_Folder.ico")
          '
          'ToolStripView
          '
          Me.ToolStripView.Anchor = System.Windows.Forms.AnchorStyles.None
          Me.ToolStripView.BackColor = System.Drawing.SystemColors.Control
          Me.ToolStripView.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "frmMainExplorerToolStripViewLocation", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
          Me.ToolStripView.DataBindings.Add(New System.Windows.Forms.Binding("ImageScalingSize", My.MySettings.Default, "ToolStripDownloadImageScaling", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
          Me.ToolStripView.Dock = System.Windows.Forms.DockStyle.None
          Me.ToolStripView.ImageScalingSize = My.MySettings.Default.ToolStripDownloadImageScaling
          Me.ToolStripView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripViewHomeButton, Me.ToolStripViewOpenButton, Me.ToolStripViewButtonGoUp, Me.ToolStripViewButtonRefresh, Me.ToolStripViewButtonBack, Me.ToolStripSeparator7, Me.ListViewToolStripButton, Me.FoldersToolStripButton, Me.ToolStripSeparator8, Me.ToolStripButtonViewFont, Me.ToolStripButtonViewHelp})
          Me.ToolStripView.Location = My.MySettings.Default.frmMainExplorerToolStripViewLocation
          Me.ToolStripView.Name = "ToolStripView"
          Me.ToolStripView.Size = New System.Drawing.Size(426, 52)
          Me.ToolStripView.TabIndex = 3
          Me.ToolStripView.Text = "View"
          '
          'ToolStripViewHomeButton
          '
          Me.ToolStripViewHomeButton.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
          Me.ToolStripViewHomeButton.Image = CType(resources.GetObject("ToolStripViewHomeButton.Image"),System.Drawing.Image)
          Me.ToolStripViewHomeButton.ImageTransparentColor = System.Drawing.Color.Magenta
          Me.ToolStripViewHomeButton.Name = "ToolStripViewHomeButton"
          Me.ToolStripViewHomeButton.Size = New System.Drawing.Size(41, 49)
          Me.ToolStripViewHomeButton.Text = "Home"
          Me.ToolStripViewHomeButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
          '
          'ToolStripViewOpenButton
          '
          Me.ToolStripViewOpenButton.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
          Me.ToolStripViewOpenButton.Image = CType(resources.GetObject("ToolStripViewOpenButton.Image"),System.Drawing.Image)
          Me.ToolStripViewOpenButton.ImageTransparentColor = System.Drawing.Color.Magenta
          Me.ToolStripViewOpenButton.Name = "ToolStripViewOpenButton"
          Me.ToolStripViewOpenButton.Size = New System.Drawing.Size(40, 49)
          Me.ToolStripViewOpenButton.Text = "Open"
          Me.ToolStripViewOpenButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
          '
          'ToolStripViewButtonGoUp
          '
          Me.ToolStripViewButtonGoUp.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
          Me.ToolStripViewButtonGoUp.Image = CType(resources.GetObject("ToolStripViewButtonGoUp.Image"),System.Drawing.Image)
          Me.ToolStripViewButtonGoUp.ImageTransparentColor = System.Drawing.Color.Magenta
          Me.ToolStripViewButtonGoUp.Name = "ToolStripViewButtonGoUp"
          Me.ToolStripViewButtonGoUp.Size = New System.Drawing.Size(36, 49)
          Me.ToolStripViewButtonGoUp.Text = "Up"
          Me.ToolStripViewButtonGoUp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
          '
          'ToolStripViewButtonRefresh
          '
          Me.ToolStripViewButtonRefresh.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
          Me.ToolStripViewButtonRefresh.Image = CType(resources.GetObject("ToolStripViewButtonRefresh.Image"),System.Drawing.Image)
          Me.ToolStripViewButtonRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
          Me.ToolStripViewButtonRefresh.Name = "ToolStripViewButtonRefresh"
          Me.ToolStripViewButtonRefresh.Size = New System.Drawing.Size(50, 49)
          Me.ToolStripViewButtonRefresh.Text = "Refresh"
          Me.ToolStripViewButtonRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
          '
          'ToolStripViewButtonBack
          '
          Me.ToolStripViewButtonBack.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
          Me.ToolStripViewButtonBack.Image = CType(resources.GetObject("ToolStripViewButtonBack.Image"),System.Drawing.Image)
          Me.ToolStripViewButtonBack.ImageTransparentColor = System.Drawing.Color.Magenta
          Me.ToolStripViewButtonBack.Name = "ToolStripViewButtonBack"
          Me.ToolStripViewButtonBack.Size = New System.Drawing.Size(36, 49)
          Me.ToolStripViewButtonBack.Text = "Back"
          Me.ToolStripViewButtonBack.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
          '
          'ToolStripSeparator7
          '
          Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
          Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 52)
          '
          'ListViewToolStripButton
          '
          Me.ListViewToolStripButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListToolStripMenuItem, Me.DetailsToolStripMenuItem, Me.LargeIconsToolStripMenuItem, Me.SmallIconsToolStripMenuItem, Me.TileToolStripMenuItem})
          Me.ListViewToolStripButton.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
          Me.ListViewToolStripButton.Image = CType(resources.GetObject("ListViewToolStripButton.Image"),System.Drawing.Image)
          Me.ListViewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
          Me.ListViewToolStripButton.Name = "ListViewToolStripButton"
          Me.ListViewToolStripButton.Size = New System.Drawing.Size(50, 49)
          Me.ListViewToolStripButton.Text = "Views"
          Me.ListViewToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
          '
          'ListToolStripMenuItem
          '
          Me.ListToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
          Me.ListToolStripMenuItem.Name = "ListToolStripMenuItem"
          Me.ListToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
          Me.ListToolStripMenuItem.Text = "List"
          '
          'DetailsToolStripMenuItem
          '
          Me.DetailsToolStripMenuItem.Checked = true
          Me.DetailsToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
          Me.DetailsToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
          Me.DetailsToolStripMenuItem.Name = "DetailsToolStripMenuItem"
          Me.DetailsToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
          Me.DetailsToolStripMenuItem.Text = "Details"
          '
          'LargeIconsToolStripMenuItem
          '
          Me.LargeIconsToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
          Me.LargeIconsToolStripMenuItem.Name = "LargeIconsToolStripMenuItem"
          Me.LargeIconsToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
          Me.LargeIconsToolStripMenuItem.Text = "Large Icons"
          '
          'SmallIconsToolStripMenuItem
          '
          Me.SmallIconsToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
          Me.SmallIconsToolStripMenuItem.Name = "SmallIconsToolStripMenuItem"
          Me.SmallIconsToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
          Me.SmallIconsToolStripMenuItem.Text = "Small Icons"
          '
          'TileToolStripMenuItem
          '
          Me.TileToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
          Me.TileToolStripMenuItem.Name = "TileToolStripMenuItem"
          Me.TileToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
          Me.TileToolStripMenuItem.Text = "Tile"
          '
          'FoldersToolStripButton
          '
          Me.FoldersToolStripButton.Checked = true
          Me.FoldersToolStripButton.CheckState = System.Windows.Forms.CheckState.Checked
          Me.FoldersToolStripButton.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
          Me.FoldersToolStripButton.Image = CType(resources.GetObject("FoldersToolStripButton.Image"),System.Drawing.Image)
          Me.FoldersToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
          Me.FoldersToolStripButton.Name = "FoldersToolStripButton"
          Me.FoldersToolStripButton.Size = New System.Drawing.Size(77, 49)
          Me.FoldersToolStripButton.Text = "View Folders"
          Me.FoldersToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
          Me.FoldersToolStripButton.ToolTipText = "Toggle Folders View"
          '
          'ToolStripSeparator8
          '
          Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
          Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 52)
          '
          'ToolStripButtonViewFont
          '
          Me.ToolStripButtonViewFont.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
          Me.ToolStripButtonViewFont.Image = CType(resources.GetObject("ToolStripButtonViewFont.Image"),System.Drawing.Image)
          Me.ToolStripButtonViewFont.ImageTransparentColor = System.Drawing.Color.Magenta
          Me.ToolStripButtonViewFont.Name = "ToolStripButtonViewFont"
          Me.ToolStripButtonViewFont.Size = New System.Drawing.Size(36, 49)
          Me.ToolStripButtonViewFont.Text = "Font"
          Me.ToolStripButtonViewFont.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
          '
          'ToolStripButtonViewHelp
          '
          Me.ToolStripButtonViewHelp.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
          Me.ToolStripButtonViewHelp.Image = CType(resources.GetObject("ToolStripButtonViewHelp.Image"),System.Drawing.Image)
          Me.ToolStripButtonViewHelp.ImageTransparentColor = System.Drawing.Color.Magenta
          Me.ToolStripButtonViewHelp.Name = "ToolStripButtonViewHelp"
          Me.ToolStripButtonViewHelp.Size = New System.Drawing.Size(36, 49)
          Me.ToolStripButtonViewHelp.Text = "Help"
          Me.ToolStripButtonViewHelp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
          '
          'MenuStrip
          '
          Me.MenuStrip.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "frmExplorerMenuStripLocation", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
          Me.MenuStrip.Dock = System.Windows.Forms.DockStyle.None
          Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ViewToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
          Me.MenuStrip.Location = My.MySettings.Default.frmExplorerMenuStripLocation
          Me.MenuStrip.Name = "MenuStrip"
          Me.MenuStrip.Size = New System.Drawing.Size(662, 24)
          Me.MenuStrip.TabIndex = 1
          Me.MenuStrip.Text = "Main Explorer Menu Strip"
          '
          'FileToolStripMenuItem
          '
          Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DownloadToolStripMenuItem, Me.OpenFileToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripSeparator1, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ExportToExcelToolStripMenuItem, Me.ToolStripSeparator2, Me.PrintToolStripMenuItem, Me.PrintPreviewToolStripMenuItem, Me.ToolStripSeparator3, Me.ExitToolStripMenuItem})
          Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
          Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
          Me.FileToolStripMenuItem.Text = "&File"
          '
          'DownloadToolStripMenuItem
          '
          Me.DownloadToolStripMenuItem.Image = CType(resources.GetObject("DownloadToolStripMenuItem.Image"),System.Drawing.Image)
          Me.DownloadToolStripMenuItem.Name = "DownloadToolStripMenuItem"
          Me.DownloadToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D),System.Windows.Forms.Keys)
          Me.DownloadToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
          Me.DownloadToolStripMenuItem.Text = "&Download"
          '
          'OpenFileToolStripMenuItem
          '
          Me.OpenFileToolStripMenuItem.Name = "OpenFileToolStripMenuItem"
          Me.OpenFileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O),System.Windows.Forms.Keys)
          Me.OpenFileToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
          Me.OpenFileToolStripMenuItem.Text = "&Open File"
          '
          'OpenToolStripMenuItem
          '
          Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"),System.Drawing.Image)
          Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
          Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
          Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F),System.Windows.Forms.Keys)
          Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
          Me.OpenToolStripMenuItem.Text = "Open &Folder"
          '
          'ToolStripSeparator1
          '
          Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
          Me.ToolStripSeparator1.Size = New System.Drawing.Size(208, 6)
          '
          'SaveToolStripMenuItem
          '
          Me.SaveToolStripMenuItem.Enabled = false
          Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"),System.Drawing.Image)
          Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
          Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
          Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S),System.Windows.Forms.Keys)
          Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
          Me.SaveToolStripMenuItem.Text = "&Save"
          Me.SaveToolStripMenuItem.Visible = false
          '
          'SaveAsToolStripMenuItem
          '
          Me.SaveAsToolStripMenuItem.Enabled = false
          Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
          Me.SaveAsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A),System.Windows.Forms.Keys)
          Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
          Me.SaveAsToolStripMenuItem.Text = "Save &As"
          '
          'ExportToExcelToolStripMenuItem
          '
          Me.ExportToExcelToolStripMenuItem.Enabled = false
          Me.ExportToExcelToolStripMenuItem.Image = CType(resources.GetObject("ExportToExcelToolStripMenuItem.Image"),System.Drawing.Image)
          Me.ExportToExcelToolStripMenuItem.Name = "ExportToExcelToolStripMenuItem"
          Me.ExportToExcelToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E),System.Windows.Forms.Keys)
          Me.ExportToExcelToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
          Me.ExportToExcelToolStripMenuItem.Text = "&Export to Excel File"
          '
          'ToolStripSeparator2
          '
          Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
          Me.ToolStripSeparator2.Size = New System.Drawing.Size(208, 6)
          Me.ToolStripSeparator2.Visible = false
          '
          'PrintToolStripMenuItem
          '
          Me.PrintToolStripMenuItem.Image = CType(resources.GetObject("PrintToolStripMenuItem.Image"),System.Drawing.Image)
          Me.PrintToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
          Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
          Me.PrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P),System.Windows.Forms.Keys)
          Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
          Me.PrintToolStripMenuItem.Text = "&Print"
          Me.PrintToolStripMenuItem.Visible = false
          '
          'PrintPreviewToolStripMenuItem
          '
          Me.PrintPreviewToolStripMenuItem.Enabled = false
          Me.PrintPreviewToolStripMenuItem.Image = CType(resources.GetObject("PrintPreviewToolStripMenuItem.Image"),System.Drawing.Image)
          Me.PrintPreviewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
          Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
          Me.PrintPreviewToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
          Me.PrintPreviewToolStripMenuItem.Text = "Print Pre&view"
          Me.PrintPreviewToolStripMenuItem.Visible = false
          '
          'ToolStripSeparator3
          '
          Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
          Me.ToolStripSeparator3.Size = New System.Drawing.Size(208, 6)
          '
          'ExitToolStripMenuItem
          '
          Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
          Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
          Me.ExitToolStripMenuItem.Text = "E&xit"
          '
          'EditToolStripMenuItem
          '
          Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.ToolStripSeparator4, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator5, Me.SelectAllToolStripMenuItem})
          Me.EditToolStripMenuItem.Enabled = false
          Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
          Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
          Me.EditToolStripMenuItem.Text = "&Edit"
          Me.EditToolStripMenuItem.Visible = false
          '
          'UndoToolStripMenuItem
          '
          Me.UndoToolStripMenuItem.Image = CType(resources.GetObject("UndoToolStripMenuItem.Image"),System.Drawing.Image)
          Me.UndoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
          Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
          Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z),System.Windows.Forms.Keys)
          Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
          Me.UndoToolStripMenuItem.Text = "&Undo"
          '
          'RedoToolStripMenuItem
          '
          Me.RedoToolStripMenuItem.Image = CType(resources.GetObject("RedoToolStripMenuItem.Image"),System.Drawing.Image)
          Me.RedoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
          Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
          Me.RedoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y),System.Windows.Forms.Keys)
          Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
          Me.RedoToolStripMenuItem.Text = "&Redo"
          '
          'ToolStripSeparator4
          '
          Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
          Me.ToolStripSeparator4.Size = New System.Drawing.Size(161, 6)
          '
          'CutToolStripMenuItem
          '
          Me.CutToolStripMenuItem.Image = CType(resources.GetObject("CutToolStripMenuItem.Image"),System.Drawing.Image)
          Me.CutToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
          Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
          Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X),System.Windows.Forms.Keys)
          Me.CutToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
          Me.CutToolStripMenuItem.Text = "Cu&t"
          '
          'CopyToolStripMenuItem
          '
          Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"),System.Drawing.Image)
          Me.CopyToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
          Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
          Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C),System.Windows.Forms.Keys)
          Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
          Me.CopyToolStripMenuItem.Text = "&Copy"
          '
          'PasteToolStripMenuItem
          '
          Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"),System.Drawing.Image)
          Me.PasteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
          Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
          Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V),System.Windows.Forms.Keys)
          Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
          Me.PasteToolStripMenuItem.Text = "&Paste"
          '
          'ToolStripSeparator5
          '
          Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
          Me.ToolStripSeparator5.Size = New System.Drawing.Size(161, 6)
          '
          'SelectAllToolStripMenuItem
          '
          Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
          Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A),System.Windows.Forms.Keys)
          Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
          Me.SelectAllToolStripMenuItem.Text = "Select &All"
          '
          'ViewToolStripMenuItem
          '
          Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.StatusBarToolStripMenuItem, Me.FoldersToolStripMenuItem, Me.ToolStripMenuItemViewSplit})
          Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
          Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
          Me.ViewToolStripMenuItem.Text = "&View"
          '
          'ToolBarToolStripMenuItem
          '
          Me.ToolBarToolStripMenuItem.Checked = true
          Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
          Me.ToolBarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LargeToolStripMenuItem, Me.SmallToolStripMenuItem, Me.ShowTextToolStripMenuItem})
          Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
          Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
          Me.ToolBarToolStripMenuItem.Text = "&Toolbars"
          '
          'LargeToolStripMenuItem
          '
          Me.LargeToolStripMenuItem.Checked = true
          Me.LargeToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
          Me.LargeToolStripMenuItem.Name = "LargeToolStripMenuItem"
          Me.LargeToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
          Me.LargeToolStripMenuItem.Text = "Large Icons"
          '
          'SmallToolStripMenuItem
          '
          Me.SmallToolStripMenuItem.Name = "SmallToolStripMenuItem"
          Me.SmallToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
          Me.SmallToolStripMenuItem.Text = "Small Icons"
          '
          'ShowTextToolStripMenuItem
          '
          Me.ShowTextToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IconAndTextToolStripMenuItem, Me.TextOnToolStripMenuItem, Me.TextOnlyToolStripMenuItem})
          Me.ShowTextToolStripMenuItem.Name = "ShowTextToolStripMenuItem"
          Me.ShowTextToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
          Me.ShowTextToolStripMenuItem.Text = "Show Text"
          Me.ShowTextToolStripMenuItem.TextImageRelation = My.MySettings.Default.frmMainExplorerShowTextToopStripMenu
          '
          'IconAndTextToolStripMenuItem
          '
          Me.IconAndTextToolStripMenuItem.Name = "IconAndTextToolStripMenuItem"
          Me.IconAndTextToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
          Me.IconAndTextToolStripMenuItem.Text = "Icon Only"
          '
          'TextOnToolStripMenuItem
          '
          Me.TextOnToolStripMenuItem.Name = "TextOnToolStripMenuItem"
          Me.TextOnToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
          Me.TextOnToolStripMenuItem.Text = "Icon and Text"
          '
          'TextOnlyToolStripMenuItem
          '
          Me.TextOnlyToolStripMenuItem.Name = "TextOnlyToolStripMenuItem"
          Me.TextOnlyToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
          Me.TextOnlyToolStripMenuItem.Text = "Text Only"
          '
          'StatusBarToolStripMenuItem
          '
          Me.StatusBarToolStripMenuItem.Checked = true
          Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
          Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
          Me.StatusBarToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
          Me.StatusBarToolStripMenuItem.Text = "&Status Bar"
          '
          'FoldersToolStripMenuItem
          '
          Me.FoldersToolStripMenuItem.Checked = true
          Me.FoldersToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
          Me.FoldersToolStripMenuItem.Name = "FoldersToolStripMenuItem"
          Me.FoldersToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
          Me.FoldersToolStripMenuItem.Text = "&Folders"
          '
          'ToolStripMenuItemViewSplit
          '
          Me.ToolStripMenuItemViewSplit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VerticalToolStripMenuItem, Me.HorizontalToolStripMenuItem})
          Me.ToolStripMenuItemViewSplit.Name = "ToolStripMenuItemViewSplit"
          Me.ToolStripMenuItemViewSplit.Size = New System.Drawing.Size(126, 22)
          Me.ToolStripMenuItemViewSplit.Text = "&List Split"
          '
          'VerticalToolStripMenuItem
          '
          Me.VerticalToolStripMenuItem.Name = "VerticalToolStripMenuItem"
          Me.VerticalToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
          Me.VerticalToolStripMenuItem.Text = "&Vertical"
          '
          'HorizontalToolStripMenuItem
          '
          Me.HorizontalToolStripMenuItem.Name = "HorizontalToolStripMenuItem"
          Me.HorizontalToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
          Me.HorizontalToolStripMenuItem.Text = "&Horizontal"
          '
          'ToolsToolStripMenuItem
          '
          Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem1, Me.UpdateLorbeTroToolStripMenuItem})
          Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
          Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
          Me.ToolsToolStripMenuItem.Text = "&Tools"
          '
          'SettingsToolStripMenuItem1
          '
          Me.SettingsToolStripMenuItem1.Image = CType(resources.GetObject("SettingsToolStripMenuItem1.Image"),System.Drawing.Image)
          Me.SettingsToolStripMenuItem1.Name = "SettingsToolStripMenuItem1"
          Me.SettingsToolStripMenuItem1.Size = New System.Drawing.Size(251, 22)
          Me.SettingsToolStripMenuItem1.Text = "&Settings"
          '
          'UpdateLorbeTroToolStripMenuItem
          '
          Me.UpdateLorbeTroToolStripMenuItem.Image = CType(resources.GetObject("UpdateLorbeTroToolStripMenuItem.Image"),System.Drawing.Image)
          Me.UpdateLorbeTroToolStripMenuItem.Name = "UpdateLorbeTroToolStripMenuItem"
          Me.UpdateLorbeTroToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
          Me.UpdateLorbeTroToolStripMenuItem.Text = "&Update LorbeTro Pro Firmware ..."
          '
          'HelpToolStripMenuItem
          '
          Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.IndexToolStripMenuItem, Me.SearchToolStripMenuItem, Me.ToolStripSeparator6, Me.CheckForUpdatesToolStripMenuItem, Me.AboutToolStripMenuItem})
          Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
          Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
          Me.HelpToolStripMenuItem.Text = "&Help"
          '
          'ContentsToolStripMenuItem
          '
          Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
          Me.ContentsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1),System.Windows.Forms.Keys)
          Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
          Me.ContentsToolStripMenuItem.Text = "&Contents"
          '
          'IndexToolStripMenuItem
          '
          Me.IndexToolStripMenuItem.Image = CType(resources.GetObject("IndexToolStripMenuItem.Image"),System.Drawing.Image)
          Me.IndexToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
          Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
          Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
          Me.IndexToolStripMenuItem.Text = "&Index"
          '
          'SearchToolStripMenuItem
          '
          Me.SearchToolStripMenuItem.Image = CType(resources.GetObject("SearchToolStripMenuItem.Image"),System.Drawing.Image)
          Me.SearchToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
          Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
          Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
          Me.SearchToolStripMenuItem.Text = "&Search"
          '
          'ToolStripSeparator6
          '
          Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
          Me.ToolStripSeparator6.Size = New System.Drawing.Size(229, 6)
          '
          'CheckForUpdatesToolStripMenuItem
          '
          Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
          Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
          Me.CheckForUpdatesToolStripMenuItem.Text = "Check for DataLink Updates ..."
          '
          'AboutToolStripMenuItem
          '
          Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
          Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
          Me.AboutToolStripMenuItem.Text = "&About ..."
          '
          'ToolStripContainer
          '
          '
          'ToolStripContainer.BottomToolStripPanel
          '
          Me.ToolStripContainer.BottomToolStripPanel.Controls.Add(Me.tssListView)
          Me.ToolStripContainer.BottomToolStripPanel.Controls.Add(Me.StatusStrip)
          '
          'ToolStripContainer.ContentPanel
          '
          Me.ToolStripContainer.ContentPanel.Controls.Add(Me.SplitContainerMain)
          Me.ToolStripContainer.ContentPanel.Size = New System.Drawing.Size(662, 301)
          Me.ToolStripContainer.Dock = System.Windows.Forms.DockStyle.Fill
          Me.ToolStripContainer.Location = New System.Drawing.Point(0, 0)
          Me.ToolStripContainer.Name = "ToolStripContainer"
          Me.ToolStripContainer.Size = New System.Drawing.Size(662, 451)
          Me.ToolStripContainer.TabIndex = 7
          Me.ToolStripContainer.Text = "ToolStripContainer1"
          '
          'ToolStripContainer.TopToolStripPanel
          '
          Me.ToolStripContainer.TopToolStripPanel.BackColor = System.Drawing.SystemColors.Control
          Me.ToolStripContainer.TopToolStripPanel.Controls.Add(Me.MenuStrip)
          Me.ToolStripContainer.TopToolStripPanel.Controls.Add(Me.ToolStripDownload)
          Me.ToolStripContainer.TopToolStripPanel.Controls.Add(Me.ToolStripView)
          '
          'tssListView
          '
          Me.tssListView.BackColor = System.Drawing.Color.Transparent
          Me.tssListView.Dock = System.Windows.Forms.DockStyle.None
          Me.tssListView.Location = New System.Drawing.Point(0, 0)
          Me.tssListView.Name = "tssListView"
          Me.tssListView.Size = New System.Drawing.Size(202, 22)
          Me.tssListView.TabIndex = 1
          Me.tssListView.Text = "StatusStrip1"
          Me.tssListView.Visible = false
          '
          'SplitContainerMain
          '
          Me.SplitContainerMain.Dock = System.Windows.Forms.DockStyle.Fill
          Me.SplitContainerMain.Location = New System.Drawing.Point(0, 0)
          Me.SplitContainerMain.Name = "SplitContainerMain"
          '
          'SplitContainerMain.Panel1
          '
          Me.SplitContainerMain.Panel1.Controls.Add(Me.TreeView)
          '
          'SplitContainerMain.Panel2
          '
          Me.SplitContainerMain.Panel2.Controls.Add(Me.SplitContainerListView)
          Me.SplitContainerMain.Size = New System.Drawing.Size(662, 301)
          Me.SplitContainerMain.SplitterDistance = 180
          Me.SplitContainerMain.TabIndex = 0
          Me.SplitContainerMain.Text = "SplitContainer1"
          '
          'TreeView
          '
          Me.TreeView.AllowDrop = true
          Me.TreeView.BorderStyle = System.Windows.Forms.BorderStyle.None
          Me.TreeView.ContextMenuStrip = Me.TreeViewContextMenuStrip
          Me.TreeView.Dock = System.Windows.Forms.DockStyle.Fill
          Me.TreeView.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
          Me.HelpProviderMainExplorer.SetHelpString(Me.TreeView, "Select a folder to show LorbeTro files in the list to the right.")
          Me.TreeView.ImageIndex = 0
          Me.TreeView.ImageList = Me.TreeNodeImageList
          Me.TreeView.LabelEdit = true
          Me.TreeView.Location = New System.Drawing.Point(0, 0)
          Me.TreeView.Name = "TreeView"
          Me.TreeView.SelectedImageIndex = 1
          Me.HelpProviderMainExplorer.SetShowHelp(Me.TreeView, true)
          Me.TreeView.ShowLines = false
          Me.TreeView.Size = New System.Drawing.Size(180, 301)
          Me.TreeView.TabIndex = 0
          '
          'TreeViewContextMenuStrip
          '
          Me.TreeViewContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExpandToolStripMenuItem, Me.CollapseToolStripMenuItem, Me.ToolStripSeparator12, Me.RenameToolStripMenuItem1, Me.DeleteFolderToolStripMenuItem, Me.MoveFolderToolStripMenuItem, Me.ToolStripSeparator13, Me.SetAsHomeFolderToolStripMenuItem, Me.ToolStripSeparator15, Me.OpenFolderInWindowsExplorerToolStripMenuItem})
          Me.TreeViewContextMenuStrip.Name = "TreeViewContextMenuStrip"
          Me.TreeViewContextMenuStrip.Size = New System.Drawing.Size(250, 176)
          '
          'ExpandToolStripMenuItem
          '
          Me.ExpandToolStripMenuItem.Name = "ExpandToolStripMenuItem"
          Me.ExpandToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
          Me.ExpandToolStripMenuItem.Text = "&Expand"
          '
          'CollapseToolStripMenuItem
          '
          Me.CollapseToolStripMenuItem.Name = "CollapseToolStripMenuItem"
          Me.CollapseToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
          Me.CollapseToolStripMenuItem.Text = "&Collapse"
          '
          'ToolStripSeparator12
          '
          Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
          Me.ToolStripSeparator12.Size = New System.Drawing.Size(246, 6)
          '
          'RenameToolStripMenuItem1
          '
          Me.RenameToolStripMenuItem1.Name = "RenameToolStripMenuItem1"
          Me.RenameToolStripMenuItem1.Size = New System.Drawing.Size(249, 22)
          Me.RenameToolStripMenuItem1.Text = "Rename Folder"
          '
          'DeleteFolderToolStripMenuItem
          '
          Me.DeleteFolderToolStripMenuItem.Name = "DeleteFolderToolStripMenuItem"
          Me.DeleteFolderToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
          Me.DeleteFolderToolStripMenuItem.Text = "Delete Folder"
          '
          'MoveFolderToolStripMenuItem
          '
          Me.MoveFolderToolStripMenuItem.Name = "MoveFolderToolStripMenuItem"
          Me.MoveFolderToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
          Me.MoveFolderToolStripMenuItem.Text = "Move Folder"
          '
          'ToolStripSeparator13
          '
          Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
          Me.ToolStripSeparator13.Size = New System.Drawing.Size(246, 6)
          '
          'SetAsHomeFolderToolStripMenuItem
          '
          Me.SetAsHomeFolderToolStripMenuItem.Image = CType(resources.GetObject("SetAsHomeFolderToolStripMenuItem.Image"),System.Drawing.Image)
          Me.SetAsHomeFolderToolStripMenuItem.Name = "SetAsHomeFolderToolStripMenuItem"
          Me.SetAsHomeFolderToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
          Me.SetAsHomeFolderToolStripMenuItem.Text = "&Set as Home Folder"
          '
          'ToolStripSeparator15
          '
          Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
          Me.ToolStripSeparator15.Size = New System.Drawing.Size(246, 6)
          '
          'OpenFolderInWindowsExplorerToolStripMenuItem
          '
          Me.OpenFolderInWindowsExplorerToolStripMenuItem.Name = "OpenFolderInWindowsExplorerToolStripMenuItem"
          Me.OpenFolderInWindowsExplorerToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
          Me.OpenFolderInWindowsExplorerToolStripMenuItem.Text = "Open Folder in Windows Explorer"
          '
          'SplitContainerListView
          '
          Me.SplitContainerListView.DataBindings.Add(New System.Windows.Forms.Binding("Orientation", My.MySettings.Default, "frmMainExplorerSplitContaier1Orientation", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
          Me.SplitContainerListView.DataBindings.Add(New System.Windows.Forms.Binding("SplitterDistance", My.MySettings.Default, "SplitContainerListView", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
          Me.SplitContainerListView.Dock = System.Windows.Forms.DockStyle.Fill
          Me.SplitContainerListView.Location = New System.Drawing.Point(0, 0)
          Me.SplitContainerListView.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
          Me.SplitContainerListView.Name = "SplitContainerListView"
          Me.SplitContainerListView.Orientation = My.MySettings.Default.frmMainExplorerSplitContaier1Orientation
          '
          'SplitContainerListView.Panel1
          '
          Me.SplitContainerListView.Panel1.Controls.Add(Me.TableLayoutPanel1)
          '
          'SplitContainerListView.Panel2
          '
          Me.SplitContainerListView.Panel2.Controls.Add(Me.SplitContainerPreview)
          Me.SplitContainerListView.Size = New System.Drawing.Size(478, 301)
          Me.SplitContainerListView.SplitterDistance = My.MySettings.Default.SplitContainerListView
          Me.SplitContainerListView.SplitterWidth = 3
          Me.SplitContainerListView.TabIndex = 0
          '
          'TableLayoutPanel1
          '
          Me.TableLayoutPanel1.ColumnCount = 1
          Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
          Me.TableLayoutPanel1.Controls.Add(Me.ListViewSections, 0, 0)
          Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
          Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
          Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
          Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
          Me.TableLayoutPanel1.RowCount = 2
          Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
          Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
          Me.TableLayoutPanel1.Size = New System.Drawing.Size(478, 212)
          Me.TableLayoutPanel1.TabIndex = 2
          '
          'ListViewSections
          '
          Me.ListViewSections.AllowColumnReorder = true
          Me.ListViewSections.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                      Or System.Windows.Forms.AnchorStyles.Left) _
                      Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
          Me.ListViewSections.BorderStyle = System.Windows.Forms.BorderStyle.None
          Me.ListViewSections.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderName, Me.ColumnHeaderSectionQ, Me.ColumnHeaderMeasureDate, Me.ColumnHeaderSectionName, Me.ColumnHeaderType, Me.ColumnHeaderUser, Me.ColumnHeaderModDate})
          Me.ListViewSections.ContextMenuStrip = Me.ListViewContextMenu
          Me.ListViewSections.DataBindings.Add(New System.Windows.Forms.Binding("View", My.MySettings.Default, "frmMainExplorerListViewView", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
          Me.ListViewSections.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
          ListViewGroup1.Header = "ListViewGroup"
          ListViewGroup1.Name = "LorbeTro Files"
          ListViewGroup2.Header = "ListViewGroup"
          ListViewGroup2.Name = "Text Files"
          ListViewGroup3.Header = "ListViewGroup"
          ListViewGroup3.Name = "XML Files"
          ListViewGroup4.Header = "ListViewGroup"
          ListViewGroup4.Name = "Other Files"
          Me.ListViewSections.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2, ListViewGroup3, ListViewGroup4})
          Me.HelpProviderMainExplorer.SetHelpString(Me.ListViewSections, "Click on a file to preview below, double-click to graph and review.")
          Me.ListViewSections.LabelEdit = true
          Me.ListViewSections.LargeImageList = Me.ListViewLargeImageList
          Me.ListViewSections.Location = New System.Drawing.Point(0, 0)
          Me.ListViewSections.Margin = New System.Windows.Forms.Padding(0)
          Me.ListViewSections.Name = "ListViewSections"
          Me.HelpProviderMainExplorer.SetShowHelp(Me.ListViewSections, true)
          Me.ListViewSections.Size = New System.Drawing.Size(478, 212)
          Me.ListViewSections.SmallImageList = Me.ListViewSmallImageList
          Me.ListViewSections.TabIndex = 0
          Me.ListViewSections.UseCompatibleStateImageBehavior = false
          Me.ListViewSections.View = My.MySettings.Default.frmMainExplorerListViewView
          '
          'ColumnHeaderName
          '
          Me.ColumnHeaderName.DisplayIndex = My.MySettings.Default.ColumnHeaderNameIndex
          Me.ColumnHeaderName.Text = "Name"
          Me.ColumnHeaderName.Width = My.MySettings.Default.ColumnHeaderNameWidth
          '
          'ColumnHeaderSectionQ
          '
          Me.ColumnHeaderSectionQ.DisplayIndex = My.MySettings.Default.ColumnHeaderSectionQIndex
          Me.ColumnHeaderSectionQ.Text = "Q"
          Me.ColumnHeaderSectionQ.Width = My.MySettings.Default.ColumnHeaderSectionQWidth
          '
          'ColumnHeaderMeasureDate
          '
          Me.ColumnHeaderMeasureDate.DisplayIndex = My.MySettings.Default.ColumnHeaderMeasureDateIndex
          Me.ColumnHeaderMeasureDate.Text = "Measure Date"
          Me.ColumnHeaderMeasureDate.Width = My.MySettings.Default.ColumnHeaderWidthMeasureDate
          '
          'ColumnHeaderSectionName
          '
          Me.ColumnHeaderSectionName.DisplayIndex = My.MySettings.Default.ColumnHeaderSectionNameIndex
          Me.ColumnHeaderSectionName.Text = "Section Name"
          Me.ColumnHeaderSectionName.Width = My.MySettings.Default.ColumnHeaderSectionNameWidth
          '
          'ColumnHeaderType
          '
          Me.ColumnHeaderType.DisplayIndex = My.MySettings.Default.ColumnHeaderTypeIndex
          Me.ColumnHeaderType.Text = "Type"
          Me.ColumnHeaderType.Width = My.MySettings.Default.ColumnHeaderTypeWidth
          '
          'ColumnHeaderUser
          '
          Me.ColumnHeaderUser.DisplayIndex = My.MySettings.Default.ColumnHeaderUserIndex
          Me.ColumnHeaderUser.Text = "User"
          Me.ColumnHeaderUser.Width = My.MySettings.Default.ColumnHeaderWidthUser
          '
          'ColumnHeaderModDate
          '
          Me.ColumnHeaderModDate.DisplayIndex = My.MySettings.Default.ColumnHeaderModeDateIndex
          Me.ColumnHeaderModDate.Text = "File Modified"
          Me.ColumnHeaderModDate.Width = My.MySettings.Default.ColumnHeaderModDateWith
          '
          'ListViewContextMenu
          '
          Me.ListViewContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewToolStripMenuItem1, Me.OpenAsTextToolStripMenuItem, Me.AnalyzerToolStripMenuItemAnalyzer, Me.ReportExportToolStripMenuItem, Me.ToolStripSeparator14, Me.ExportExcelFileToolStripMenuItem, Me.ToolStripSeparator16, Me.OpenFolderInWindowsExplorerToolStripMenuItem1, Me.ToolStripSeparator11, Me.SaveAsLorbeTroXMLToolStripMenuItem, Me.RenameToolStripMenuItem, Me.MoveToolStripMenuItem, Me.DeleteToolStripMenuItem})
          Me.ListViewContextMenu.Name = "cmenuListView"
          Me.ListViewContextMenu.Size = New System.Drawing.Size(279, 242)
          Me.ListViewContextMenu.Text = "&Open in Analyzer"
          '
          'ViewToolStripMenuItem1
          '
          Me.ViewToolStripMenuItem1.Image = CType(resources.GetObject("ViewToolStripMenuItem1.Image"),System.Drawing.Image)
          Me.ViewToolStripMenuItem1.Name = "ViewToolStripMenuItem1"
          Me.ViewToolStripMenuItem1.Size = New System.Drawing.Size(278, 22)
          Me.ViewToolStripMenuItem1.Text = "Section &View"
          '
          'OpenAsTextToolStripMenuItem
          '
          Me.OpenAsTextToolStripMenuItem.Image = CType(resources.GetObject("OpenAsTextToolStripMenuItem.Image"),System.Drawing.Image)
          Me.OpenAsTextToolStripMenuItem.Name = "OpenAsTextToolStripMenuItem"
          Me.OpenAsTextToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
          Me.OpenAsTextToolStripMenuItem.Text = "View as &Text"
          '
          'AnalyzerToolStripMenuItemAnalyzer
          '
          Me.AnalyzerToolStripMenuItemAnalyzer.Image = CType(resources.GetObject("AnalyzerToolStripMenuItemAnalyzer.Image"),System.Drawing.Image)
          Me.AnalyzerToolStripMenuItemAnalyzer.Name = "AnalyzerToolStripMenuItemAnalyzer"
          Me.AnalyzerToolStripMenuItemAnalyzer.Size = New System.Drawing.Size(278, 22)
          Me.AnalyzerToolStripMenuItemAnalyzer.Text = "&Open in Analyzer"
          '
          'ReportExportToolStripMenuItem
          '
          Me.ReportExportToolStripMenuItem.Image = CType(resources.GetObject("ReportExportToolStripMenuItem.Image"),System.Drawing.Image)
          Me.ReportExportToolStripMenuItem.Name = "ReportExportToolStripMenuItem"
          Me.ReportExportToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
          Me.ReportExportToolStripMenuItem.Text = "&Print / Export Report"
          '
          'ToolStripSeparator14
          '
          Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
          Me.ToolStripSeparator14.Size = New System.Drawing.Size(275, 6)
          '
          'ExportExcelFileToolStripMenuItem
          '
          Me.ExportExcelFileToolStripMenuItem.Image = CType(resources.GetObject("ExportExcelFileToolStripMenuItem.Image"),System.Drawing.Image)
          Me.ExportExcelFileToolStripMenuItem.Name = "ExportExcelFileToolStripMenuItem"
          Me.ExportExcelFileToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
          Me.ExportExcelFileToolStripMenuItem.Text = "&Export to Excel File"
          '
          'ToolStripSeparator16
          '
          Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
          Me.ToolStripSeparator16.Size = New System.Drawing.Size(275, 6)
          '
          'OpenFolderInWindowsExplorerToolStripMenuItem1
          '
          Me.OpenFolderInWindowsExplorerToolStripMenuItem1.Name = "OpenFolderInWindowsExplorerToolStripMenuItem1"
          Me.OpenFolderInWindowsExplorerToolStripMenuItem1.Size = New System.Drawing.Size(278, 22)
          Me.OpenFolderInWindowsExplorerToolStripMenuItem1.Text = "Open file &location in Windows Explorer"
          '
          'ToolStripSeparator11
          '
          Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
          Me.ToolStripSeparator11.Size = New System.Drawing.Size(275, 6)
          '
          'SaveAsLorbeTroXMLToolStripMenuItem
          '
          Me.SaveAsLorbeTroXMLToolStripMenuItem.Image = CType(resources.GetObject("SaveAsLorbeTroXMLToolStripMenuItem.Image"),System.Drawing.Image)
          Me.SaveAsLorbeTroXMLToolStripMenuItem.Name = "SaveAsLorbeTroXMLToolStripMenuItem"
          Me.SaveAsLorbeTroXMLToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
          Me.SaveAsLorbeTroXMLToolStripMenuItem.Text = "&Save As ... "
          '
          'RenameToolStripMenuItem
          '
          Me.RenameToolStripMenuItem.Image = CType(resources.GetObject("RenameToolStripMenuItem.Image"),System.Drawing.Image)
          Me.RenameToolStripMenuItem.Name = "RenameToolStripMenuItem"
          Me.RenameToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
          Me.RenameToolStripMenuItem.Text = "&Rename"
          '
          'MoveToolStripMenuItem
          '
          Me.MoveToolStripMenuItem.Image = CType(resources.GetObject("MoveToolStripMenuItem.Image"),System.Drawing.Image)
          Me.MoveToolStripMenuItem.Name = "MoveToolStripMenuItem"
          Me.MoveToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
          Me.MoveToolStripMenuItem.Text = "&Move"
          '
          'DeleteToolStripMenuItem
          '
          Me.DeleteToolStripMenuItem.Image = CType(resources.GetObject("DeleteToolStripMenuItem.Image"),System.Drawing.Image)
          Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
          Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
          Me.DeleteToolStripMenuItem.Text = "&Delete"
          '
          'ListViewLargeImageList
          '
          Me.ListViewLargeImageList.ImageStream = CType(resources.GetObject("ListViewLargeImageList.ImageStream"),System.Windows.Forms.ImageListStreamer)
          Me.ListViewLargeImageList.TransparentColor = System.Drawing.Color.Transparent
          Me.ListViewLargeImageList.Images.SetKeyName(0, "Folder_Back.ico")
          Me.ListViewLargeImageList.Images.SetKeyName(1, "document.ico")
          Me.ListViewLargeImageList.Images.SetKeyName(2, "UtilityText.ico")
          Me.ListViewLargeImageList.Images.SetKeyName(3, "textdoc.ico")
          Me.ListViewLargeImageList.Images.SetKeyName(4, "activityreports.ico")
          Me.ListViewLargeImageList.Images.SetKeyName(5, "Graph3")
          '
          'ListViewSmallImageList
          '
          Me.ListViewSmallImageList.ImageStream = CType(resources.GetObject("ListViewSmallImageList.ImageStream"),System.Windows.Forms.ImageListStreamer)
          Me.ListViewSmallImageList.TransparentColor = System.Drawing.Color.Transparent
          Me.ListViewSmallImageList.Images.SetKeyName(0, "Folder_Back.ico")
          Me.ListViewSmallImageList.Images.SetKeyName(1, "document.ico")
          Me.ListViewSmallImageList.Images.SetKeyName(2, "UtilityText.ico")
          Me.ListViewSmallImageList.Images.SetKeyName(3, "textdoc.ico")
          Me.ListViewSmallImageList.Images.SetKeyName(4, "activityreports.ico")
          Me.ListViewSmallImageList.Images.SetKeyName(5, "Graph3")
          '
          'SplitContainerPreview
          '
          Me.SplitContainerPreview.DataBindings.Add(New System.Windows.Forms.Binding("SplitterDistance", My.MySettings.Default, "SplitterPreview", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
          Me.SplitContainerPreview.Dock = System.Windows.Forms.DockStyle.Fill
          Me.SplitContainerPreview.Location = New System.Drawing.Point(0, 0)
          Me.SplitContainerPreview.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
          Me.SplitContainerPreview.Name = "SplitContainerPreview"
          '
          'SplitContainerPreview.Panel1
          '
          Me.SplitContainerPreview.Panel1.Controls.Add(Me.rtbMainExplorerPreview)
          '
          'SplitContainerPreview.Panel2
          '
          Me.SplitContainerPreview.Panel2.Controls.Add(Me.ChartPreview2)
          Me.SplitContainerPreview.Size = New System.Drawing.Size(478, 86)
          Me.SplitContainerPreview.SplitterDistance = My.MySettings.Default.SplitterPreview
          Me.SplitContainerPreview.SplitterWidth = 3
          Me.SplitContainerPreview.TabIndex = 6
          '
          'rtbMainExplorerPreview
          '
          Me.rtbMainExplorerPreview.BackColor = System.Drawing.SystemColors.Window
          Me.rtbMainExplorerPreview.BorderStyle = System.Windows.Forms.BorderStyle.None
          Me.rtbMainExplorerPreview.ContextMenuStrip = Me.SectionPreviewContextMenuStrip
          Me.rtbMainExplorerPreview.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "frmMainExplorerRichTextBox1Font", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
          Me.rtbMainExplorerPreview.Dock = System.Windows.Forms.DockStyle.Fill
          Me.rtbMainExplorerPreview.Font = My.MySettings.Default.frmMainExplorerRichTextBox1Font
          Me.rtbMainExplorerPreview.Location = New System.Drawing.Point(0, 0)
          Me.rtbMainExplorerPreview.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
          Me.rtbMainExplorerPreview.Name = "rtbMainExplorerPreview"
          Me.rtbMainExplorerPreview.ReadOnly = true
          Me.rtbMainExplorerPreview.Size = New System.Drawing.Size(159, 86)
          Me.rtbMainExplorerPreview.TabIndex = 1
          Me.rtbMainExplorerPreview.Text = ""
          Me.rtbMainExplorerPreview.WordWrap = false
          '
          'SectionPreviewContextMenuStrip
          '
          Me.SectionPreviewContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyCtrlCToolStripMenuItem, Me.SelectAllToolStripMenuItem1, Me.ViewTextInWindowToolStripMenuItem})
          Me.SectionPreviewContextMenuStrip.Name = "ContextMenuStripLorbeTroOutput"
          Me.SectionPreviewContextMenuStrip.Size = New System.Drawing.Size(184, 70)
          '
          'CopyCtrlCToolStripMenuItem
          '
          Me.CopyCtrlCToolStripMenuItem.Name = "CopyCtrlCToolStripMenuItem"
          Me.CopyCtrlCToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C),System.Windows.Forms.Keys)
          Me.CopyCtrlCToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
          Me.CopyCtrlCToolStripMenuItem.Text = "Copy"
          '
          'SelectAllToolStripMenuItem1
          '
          Me.SelectAllToolStripMenuItem1.Name = "SelectAllToolStripMenuItem1"
          Me.SelectAllToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A),System.Windows.Forms.Keys)
          Me.SelectAllToolStripMenuItem1.Size = New System.Drawing.Size(183, 22)
          Me.SelectAllToolStripMenuItem1.Text = "Select All"
          '
          'ViewTextInWindowToolStripMenuItem
          '
          Me.ViewTextInWindowToolStripMenuItem.Name = "ViewTextInWindowToolStripMenuItem"
          Me.ViewTextInWindowToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
          Me.ViewTextInWindowToolStripMenuItem.Text = "&View Text in Window"
          '
          'ChartPreview2
          '
          Me.ChartPreview2.BorderlineColor = System.Drawing.Color.Black
          Me.ChartPreview2.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
          Me.ChartPreview2.BorderlineWidth = 0
          ChartArea1.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
          ChartArea1.AxisX.IsMarginVisible = false
          ChartArea1.AxisX.LabelStyle.Enabled = false
          ChartArea1.AxisX.LineColor = System.Drawing.Color.Transparent
          ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
          ChartArea1.AxisX2.Crossing = 1.7976931348623157E+308R
          ChartArea1.AxisX2.IsMarginVisible = false
          ChartArea1.AxisX2.LineColor = System.Drawing.Color.Transparent
          ChartArea1.AxisX2.MajorGrid.Enabled = false
          ChartArea1.AxisX2.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
          ChartArea1.AxisY.LineColor = System.Drawing.Color.Gainsboro
          ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
          ChartArea1.AxisY.Title = "Velocity"
          ChartArea1.AxisY2.LineColor = System.Drawing.Color.Gainsboro
          ChartArea1.AxisY2.MajorGrid.Enabled = false
          ChartArea1.AxisY2.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
          ChartArea1.AxisY2.Title = "Discharge %"
          ChartArea1.Name = "ChartArea1"
          ChartArea2.AlignWithChartArea = "ChartArea1"
          ChartArea2.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
          ChartArea2.AxisX.IsMarginVisible = false
          ChartArea2.AxisX.LineColor = System.Drawing.Color.Transparent
          ChartArea2.AxisX.MajorGrid.LineColor = System.Drawing.Color.LightGray
          ChartArea2.AxisX.MinorTickMark.Enabled = true
          ChartArea2.AxisX.MinorTickMark.LineColor = System.Drawing.Color.Gainsboro
          ChartArea2.AxisX2.IsMarginVisible = false
          ChartArea2.AxisX2.LineColor = System.Drawing.Color.Transparent
          ChartArea2.AxisY.IsReversed = true
          ChartArea2.AxisY.LineColor = System.Drawing.Color.Transparent
          ChartArea2.AxisY.MajorGrid.LineColor = System.Drawing.Color.LightGray
          ChartArea2.AxisY.Title = "Depth"
          ChartArea2.AxisY2.IsReversed = true
          ChartArea2.AxisY2.LabelStyle.ForeColor = System.Drawing.Color.Transparent
          ChartArea2.AxisY2.LineColor = System.Drawing.Color.Transparent
          ChartArea2.AxisY2.MajorGrid.Enabled = false
          ChartArea2.Name = "ChartArea2"
          Me.ChartPreview2.ChartAreas.Add(ChartArea1)
          Me.ChartPreview2.ChartAreas.Add(ChartArea2)
          Me.ChartPreview2.ContextMenuStrip = Me.ContextMenuStripSectionChart
          Me.ChartPreview2.Dock = System.Windows.Forms.DockStyle.Fill
          Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
          Legend1.Name = "Legend1"
          Me.ChartPreview2.Legends.Add(Legend1)
          Me.ChartPreview2.Location = New System.Drawing.Point(0, 0)
          Me.ChartPreview2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
          Me.ChartPreview2.MinimumSize = New System.Drawing.Size(15, 16)
          Me.ChartPreview2.Name = "ChartPreview2"
          Series3.ChartArea = "ChartArea1"
          Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
          Series3.Color = System.Drawing.Color.Red
          Series3.IsValueShownAsLabel = true
          Series3.IsVisibleInLegend = false
          Series3.Legend = "Legend1"
          Series3.MarkerColor = System.Drawing.Color.Red
          Series3.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Circle
          Series3.Name = "SelectedDischarge"
          Series3.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Series3.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
          Series3.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Series11.ChartArea = "ChartArea1"
          Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
          Series11.IsValueShownAsLabel = true
          Series11.IsVisibleInLegend = false
          Series11.Legend = "Legend1"
          Series11.MarkerColor = System.Drawing.Color.Green
          Series11.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Circle
          Series11.Name = "SelectedVelocity"
          Series11.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Series11.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Series1.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
          Series1.BorderWidth = 2
          Series1.ChartArea = "ChartArea1"
          Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
          Series1.Color = System.Drawing.Color.Green
          Series1.Legend = "Legend1"
          Series1.Name = "Velocity"
          Series1.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Series1.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Series2.BorderWidth = 2
          Series2.ChartArea = "ChartArea1"
          Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
          Series2.Color = System.Drawing.Color.Red
          Series2.Legend = "Legend1"
          Series2.Name = "Discharge"
          Series2.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Series2.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
          Series2.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Series4.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
          Series4.BorderWidth = 2
          Series4.ChartArea = "ChartArea1"
          Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
          Series4.Color = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer))
          Series4.Legend = "Legend1"
          Series4.Name = "Target"
          Series4.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
          Series5.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
          Series5.BackSecondaryColor = System.Drawing.Color.CornflowerBlue
          Series5.ChartArea = "ChartArea2"
          Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
          Series5.Color = System.Drawing.Color.White
          Series5.Legend = "Legend1"
          Series5.Name = "Depth"
          Series5.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Series5.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Series9.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
          Series9.BackSecondaryColor = System.Drawing.Color.Silver
          Series9.ChartArea = "ChartArea2"
          Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
          Series9.Color = System.Drawing.Color.White
          Series9.Legend = "Legend1"
          Series9.LegendText = "Ice Draft"
          Series9.Name = "IceDraft"
          Series12.ChartArea = "ChartArea2"
          Series12.Color = System.Drawing.Color.Red
          Series12.CustomProperties = "PixelPointWidth=4, MaxPixelPointWidth=4"
          Series12.IsValueShownAsLabel = true
          Series12.IsVisibleInLegend = false
          Series12.Legend = "Legend1"
          Series12.Name = "SelectedVertical"
          Series12.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Series12.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Series6.ChartArea = "ChartArea2"
          Series6.Color = System.Drawing.Color.Blue
          Series6.CustomProperties = "PixelPointWidth=2, MaxPixelPointWidth=3"
          Series6.IsVisibleInLegend = false
          Series6.Legend = "Legend1"
          Series6.Name = "Vertical"
          Series6.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Series6.YValuesPerPoint = 3
          Series6.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Series7.ChartArea = "ChartArea2"
          Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
          Series7.Color = System.Drawing.Color.Navy
          Series7.IsVisibleInLegend = false
          Series7.Legend = "Legend1"
          Series7.Name = "Surface"
          Series7.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
          Series10.ChartArea = "ChartArea2"
          Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
          Series10.Color = System.Drawing.Color.SaddleBrown
          Series10.IsVisibleInLegend = false
          Series10.Legend = "Legend1"
          Series10.Name = "Bottom"
          Series10.YValuesPerPoint = 2
          Series13.ChartArea = "ChartArea2"
          Series13.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
          Series13.IsVisibleInLegend = false
          Series13.Legend = "Legend1"
          Series13.LegendText = "Obs Depth 0"
          Series13.MarkerBorderColor = System.Drawing.Color.RoyalBlue
          Series13.MarkerColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
          Series13.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Circle
          Series13.Name = "ObsDepth0"
          Series13.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Series13.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Series8.ChartArea = "ChartArea2"
          Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
          Series8.IsVisibleInLegend = false
          Series8.Legend = "Legend1"
          Series8.LegendText = "Obs Depth 0.2"
          Series8.MarkerColor = System.Drawing.Color.CornflowerBlue
          Series8.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Circle
          Series8.Name = "ObsDepth2"
          Series8.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Series8.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Series14.ChartArea = "ChartArea2"
          Series14.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
          Series14.CustomProperties = "EmptyPointValue=Zero"
          Series14.IsVisibleInLegend = false
          Series14.Legend = "Legend1"
          Series14.LegendText = "Obs Depth 0.6"
          Series14.MarkerColor = System.Drawing.Color.RoyalBlue
          Series14.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Circle
          Series14.Name = "ObsDepth6"
          Series14.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Series14.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Series15.ChartArea = "ChartArea2"
          Series15.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
          Series15.Legend = "Legend1"
          Series15.LegendText = "Obs Depth"
          Series15.MarkerColor = System.Drawing.Color.MidnightBlue
          Series15.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Circle
          Series15.Name = "ObsDepth8"
          Series15.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Series15.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
          Me.ChartPreview2.Series.Add(Series3)
          Me.ChartPreview2.Series.Add(Series11)
          Me.ChartPreview2.Series.Add(Series1)
          Me.ChartPreview2.Series.Add(Series2)
          Me.ChartPreview2.Series.Add(Series4)
          Me.ChartPreview2.Series.Add(Series5)
          Me.ChartPreview2.Series.Add(Series9)
          Me.ChartPreview2.Series.Add(Series12)
          Me.ChartPreview2.Series.Add(Series6)
          Me.ChartPreview2.Series.Add(Series7)
          Me.ChartPreview2.Series.Add(Series10)
          Me.ChartPreview2.Series.Add(Series13)
          Me.ChartPreview2.Series.Add(Series8)
          Me.ChartPreview2.Series.Add(Series14)
          Me.ChartPreview2.Series.Add(Series15)
          Me.ChartPreview2.Size = New System.Drawing.Size(316, 86)
          Me.ChartPreview2.SuppressExceptions = true
          Me.ChartPreview2.TabIndex = 7
          Me.ChartPreview2.Text = "Section View Chart"
          Title1.Name = "Title1"
          Title1.Text = "(Select a Section to view in Chart)"
          Me.ChartPreview2.Titles.Add(Title1)
          '
          'ContextMenuStripSectionChart
          '
          Me.ContextMenuStripSectionChart.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemCopyChart, Me.ToolStripMenuItemSaveImage})
          Me.ContextMenuStripSectionChart.Name = "ContextMenuStripSectionChart"
          Me.ContextMenuStripSectionChart.Size = New System.Drawing.Size(244, 48)
          '
          'ToolStripMenuItemCopyChart
          '
          Me.ToolStripMenuItemCopyChart.Image = CType(resources.GetObject("ToolStripMenuItemCopyChart.Image"),System.Drawing.Image)
          Me.ToolStripMenuItemCopyChart.Name = "ToolStripMenuItemCopyChart"
          Me.ToolStripMenuItemCopyChart.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C),System.Windows.Forms.Keys)
          Me.ToolStripMenuItemCopyChart.Size = New System.Drawing.Size(243, 22)
          Me.ToolStripMenuItemCopyChart.Text = "&Copy Chart"
          '
          'ToolStripMenuItemSaveImage
          '
          Me.ToolStripMenuItemSaveImage.Image = CType(resources.GetObject("ToolStripMenuItemSaveImage.Image"),System.Drawing.Image)
          Me.ToolStripMenuItemSaveImage.Name = "ToolStripMenuItemSaveImage"
          Me.ToolStripMenuItemSaveImage.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S),System.Windows.Forms.Keys)
          Me.ToolStripMenuItemSaveImage.Size = New System.Drawing.Size(243, 22)
          Me.ToolStripMenuItemSaveImage.Text = "&Save Chart As Image File"
          Me.ToolStripMenuItemSaveImage.ToolTipText = "Save Chart to a bitmap file"
          '
          'ToolStripDownload
          '
          Me.ToolStripDownload.Anchor = System.Windows.Forms.AnchorStyles.None
          Me.ToolStripDownload.BackColor = System.Drawing.SystemColors.Control
          Me.ToolStripDownload.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "frmExplorerToolStripDownloadLocation", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
          Me.ToolStripDownload.DataBindings.Add(New System.Windows.Forms.Binding("ImageScalingSize", My.MySettings.Default, "ToolStripDownloadImageScaling", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
          Me.ToolStripDownload.Dock = System.Windows.Forms.DockStyle.None
          Me.ToolStripDownload.ImageScalingSize = My.MySettings.Default.ToolStripDownloadImageScaling
          Me.ToolStripDownload.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DownloadToolStripButtonDownload, Me.ToolStripSeparator9, Me.GraphToolStripButton, Me.DownloadToolStripButtonAnalyzer, Me.ToolStripSeparator10, Me.DownloadToolStripButtonSettings})
          Me.ToolStripDownload.Location = My.MySettings.Default.frmExplorerToolStripDownloadLocation
          Me.ToolStripDownload.Name = "ToolStripDownload"
          Me.ToolStripDownload.Size = New System.Drawing.Size(232, 52)
          Me.ToolStripDownload.TabIndex = 2
          Me.ToolStripDownload.Text = "Download Toolbar"
          '
          'DownloadToolStripButtonDownload
          '
          Me.DownloadToolStripButtonDownload.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
          Me.DownloadToolStripButtonDownload.Image = CType(resources.GetObject("DownloadToolStripButtonDownload.Image"),System.Drawing.Image)
          Me.DownloadToolStripButtonDownload.ImageTransparentColor = System.Drawing.Color.Magenta
          Me.DownloadToolStripButtonDownload.Name = "DownloadToolStripButtonDownload"
          Me.DownloadToolStripButtonDownload.Size = New System.Drawing.Size(65, 49)
          Me.DownloadToolStripButtonDownload.Text = "Download"
          Me.DownloadToolStripButtonDownload.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
          '
          'ToolStripSeparator9
          '
          Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
          Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 52)
          '
          'GraphToolStripButton
          '
          Me.GraphToolStripButton.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
          Me.GraphToolStripButton.Image = CType(resources.GetObject("GraphToolStripButton.Image"),System.Drawing.Image)
          Me.GraphToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
          Me.GraphToolStripButton.Name = "GraphToolStripButton"
          Me.GraphToolStripButton.Size = New System.Drawing.Size(36, 49)
          Me.GraphToolStripButton.Text = "View"
          Me.GraphToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
          '
          'DownloadToolStripButtonAnalyzer
          '
          Me.DownloadToolStripButtonAnalyzer.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
          Me.DownloadToolStripButtonAnalyzer.Image = CType(resources.GetObject("DownloadToolStripButtonAnalyzer.Image"),System.Drawing.Image)
          Me.DownloadToolStripButtonAnalyzer.ImageTransparentColor = System.Drawing.Color.Magenta
          Me.DownloadToolStripButtonAnalyzer.Name = "DownloadToolStripButtonAnalyzer"
          Me.DownloadToolStripButtonAnalyzer.Size = New System.Drawing.Size(54, 49)
          Me.DownloadToolStripButtonAnalyzer.Text = "Analyzer"
          Me.DownloadToolStripButtonAnalyzer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
          '
          'ToolStripSeparator10
          '
          Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
          Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 52)
          '
          'DownloadToolStripButtonSettings
          '
          Me.DownloadToolStripButtonSettings.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
          Me.DownloadToolStripButtonSettings.Image = CType(resources.GetObject("DownloadToolStripButtonSettings.Image"),System.Drawing.Image)
          Me.DownloadToolStripButtonSettings.ImageTransparentColor = System.Drawing.Color.Magenta
          Me.DownloadToolStripButtonSettings.Name = "DownloadToolStripButtonSettings"
          Me.DownloadToolStripButtonSettings.Size = New System.Drawing.Size(53, 49)
          Me.DownloadToolStripButtonSettings.Text = "Settings"
          Me.DownloadToolStripButtonSettings.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
          '
          'OpenFileDialog1
          '
          Me.OpenFileDialog1.FileName = "OpenFileDialog1"
          '
          'PrintDialog1
          '
          Me.PrintDialog1.UseEXDialog = true
          '
          'PrintDocument1
          '
          Me.PrintDocument1.DocumentName = "LorbeTro Output"
          '
          'PrintPreviewDialog1
          '
          Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
          Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
          Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
          Me.PrintPreviewDialog1.Enabled = true
          Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"),System.Drawing.Icon)
          Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
          Me.PrintPreviewDialog1.Visible = false
          '
          'HelpProviderMainExplorer
          '
          Me.HelpProviderMainExplorer.HelpNamespace = "LorbeTro DataLink Help.chm"
          '
          'LorbeTroProOutputDataSet1
          '
          Me.LorbeTroProOutputDataSet1.DataSetName = "LorbeTroProOutputDataSet"
          Me.LorbeTroProOutputDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
          '
          'frmMainExplorer
          '
          Me.AllowDrop = true
          Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
          Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
          Me.BackColor = System.Drawing.SystemColors.Control
          Me.ClientSize = New System.Drawing.Size(662, 451)
          Me.Controls.Add(Me.ToolStripContainer)
          Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "frmMainExplorerLocation", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
          Me.HelpButton = true
          Me.HelpProviderMainExplorer.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
          Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
          Me.IsMdiContainer = true
          Me.Location = My.MySettings.Default.frmMainExplorerLocation
          Me.MainMenuStrip = Me.MenuStrip
          Me.MinimumSize = New System.Drawing.Size(454, 332)
          Me.Name = "frmMainExplorer"
          Me.HelpProviderMainExplorer.SetShowHelp(Me, true)
          Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
          Me.Text = "LorbeTro DataLink BETA - Section Explorer"
          Me.StatusStrip.ResumeLayout(false)
          Me.StatusStrip.PerformLayout
          Me.ToolStripView.ResumeLayout(false)
          Me.ToolStripView.PerformLayout
          Me.MenuStrip.ResumeLayout(false)
          Me.MenuStrip.PerformLayout
          Me.ToolStripContainer.BottomToolStripPanel.ResumeLayout(false)
          Me.ToolStripContainer.BottomToolStripPanel.PerformLayout
          Me.ToolStripContainer.ContentPanel.ResumeLayout(false)
          Me.ToolStripContainer.TopToolStripPanel.ResumeLayout(false)
          Me.ToolStripContainer.TopToolStripPanel.PerformLayout
          Me.ToolStripContainer.ResumeLayout(false)
          Me.ToolStripContainer.PerformLayout
          Me.SplitContainerMain.Panel1.ResumeLayout(false)
          Me.SplitContainerMain.Panel2.ResumeLayout(false)
          CType(Me.SplitContainerMain,System.ComponentModel.ISupportInitialize).EndInit
          Me.SplitContainerMain.ResumeLayout(false)
          Me.TreeViewContextMenuStrip.ResumeLayout(false)
          Me.SplitContainerListView.Panel1.ResumeLayout(false)
          Me.SplitContainerListView.Panel2.ResumeLayout(false)
          CType(Me.SplitContainerListView,System.ComponentModel.ISupportInitialize).EndInit
          Me.SplitContainerListView.ResumeLayout(false)
          Me.TableLayoutPanel1.ResumeLayout(false)
          Me.ListViewContextMenu.ResumeLayout(false)
          Me.SplitContainerPreview.Panel1.ResumeLayout(false)
          Me.SplitContainerPreview.Panel2.ResumeLayout(false)
          CType(Me.SplitContainerPreview,System.ComponentModel.ISupportInitialize).EndInit
          Me.SplitContainerPreview.ResumeLayout(false)
          Me.SectionPreviewContextMenuStrip.ResumeLayout(false)
          CType(Me.ChartPreview2,System.ComponentModel.ISupportInitialize).EndInit
          Me.ContextMenuStripSectionChart.ResumeLayout(false)
          Me.ToolStripDownload.ResumeLayout(false)
          Me.ToolStripDownload.PerformLayout
          CType(Me.LorbeTroProOutputDataSet1,System.ComponentModel.ISupportInitialize).EndInit
          Me.ResumeLayout(false)

     End Sub

End Class
