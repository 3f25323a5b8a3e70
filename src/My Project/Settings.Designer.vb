Option Strict On
Option Explicit On


Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property FirstTimeStartup() As Boolean
            Get
                Return CType(Me("FirstTimeStartup"), Boolean)
            End Get
            Set
                Me("FirstTimeStartup") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property AnalyzerPath() As String
            Get
                Return CType(Me("AnalyzerPath"), String)
            End Get
            Set
                Me("AnalyzerPath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property HomeFolderPath() As String
            Get
                Return CType(Me("HomeFolderPath"), String)
            End Get
            Set
                Me("HomeFolderPath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ImportToFolderPath() As String
            Get
                Return CType(Me("ImportToFolderPath"), String)
            End Get
            Set
                Me("ImportToFolderPath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("LorbeTro Pro Plus")> _
        Public Property LorbeTroModel() As String
            Get
                Return CType(Me("LorbeTroModel"), String)
            End Get
            Set
                Me("LorbeTroModel") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property SearchForProPlus() As Boolean
            Get
                Return CType(Me("SearchForProPlus"), Boolean)
            End Get
            Set
                Me("SearchForProPlus") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property PromptforConnectionsScreen() As Boolean
            Get
                Return CType(Me("PromptforConnectionsScreen"), Boolean)
            End Get
            Set
                Me("PromptforConnectionsScreen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property OpenDefaultFolderOnStartup() As Boolean
            Get
                Return CType(Me("OpenDefaultFolderOnStartup"), Boolean)
            End Get
            Set
                Me("OpenDefaultFolderOnStartup") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property SameAsHomeFolder() As Boolean
            Get
                Return CType(Me("SameAsHomeFolder"), Boolean)
            End Get
            Set
                Me("SameAsHomeFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property SettingsImportExportPathLinked() As Boolean
            Get
                Return CType(Me("SettingsImportExportPathLinked"), Boolean)
            End Get
            Set
                Me("SettingsImportExportPathLinked") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property APPManualDownload() As Boolean
            Get
                Return CType(Me("APPManualDownload"), Boolean)
            End Get
            Set
                Me("APPManualDownload") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SearchForMultipleAPP() As Boolean
            Get
                Return CType(Me("SearchForMultipleAPP"), Boolean)
            End Get
            Set
                Me("SearchForMultipleAPP") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SameAsLastTime() As Boolean
            Get
                Return CType(Me("SameAsLastTime"), Boolean)
            End Get
            Set
                Me("SameAsLastTime") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property StartDownloadOnOpen() As Boolean
            Get
                Return CType(Me("StartDownloadOnOpen"), Boolean)
            End Get
            Set
                Me("StartDownloadOnOpen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property cbxShowXMLChecked() As Boolean
            Get
                Return CType(Me("cbxShowXMLChecked"), Boolean)
            End Get
            Set
                Me("cbxShowXMLChecked") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property cbxShowTXTChecked() As Boolean
            Get
                Return CType(Me("cbxShowTXTChecked"), Boolean)
            End Get
            Set
                Me("cbxShowTXTChecked") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property WriteToLog() As Boolean
            Get
                Return CType(Me("WriteToLog"), Boolean)
            End Get
            Set
                Me("WriteToLog") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Every 6 Months")> _
        Public Property UpdateInterval() As String
            Get
                Return CType(Me("UpdateInterval"), String)
            End Get
            Set
                Me("UpdateInterval") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("2000-01-01")> _
        Public Property UpdateLastDate() As Date
            Get
                Return CType(Me("UpdateLastDate"), Date)
            End Get
            Set
                Me("UpdateLastDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ALLARIA Instruments")> _
        Public Property CompanyName() As String
            Get
                Return CType(Me("CompanyName"), String)
            End Get
            Set
                Me("CompanyName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("19200")> _
        Public Property BaudRate() As Integer
            Get
                Return CType(Me("BaudRate"), Integer)
            End Get
            Set
                Me("BaudRate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("COM1")> _
        Public Property PortName() As String
            Get
                Return CType(Me("PortName"), String)
            End Get
            Set
                Me("PortName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Courier New, 8pt")> _
        Public Property Font() As Global.System.Drawing.Font
            Get
                Return CType(Me("Font"), Global.System.Drawing.Font)
            End Get
            Set
                Me("Font") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("540")> _
        Public Property frmMainExplorerHeight() As Integer
            Get
                Return CType(Me("frmMainExplorerHeight"), Integer)
            End Get
            Set
                Me("frmMainExplorerHeight") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("700")> _
        Public Property frmMainExplorerWidth() As Integer
            Get
                Return CType(Me("frmMainExplorerWidth"), Integer)
            End Get
            Set
                Me("frmMainExplorerWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property frmMainExplorerLocationX() As Integer
            Get
                Return CType(Me("frmMainExplorerLocationX"), Integer)
            End Get
            Set
                Me("frmMainExplorerLocationX") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property frmMainExplorerLocationY() As Integer
            Get
                Return CType(Me("frmMainExplorerLocationY"), Integer)
            End Get
            Set
                Me("frmMainExplorerLocationY") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("10, 10")> _
        Public Property frmMainExplorerLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("frmMainExplorerLocation"), Global.System.Drawing.Point)
            End Get
            Set
                Me("frmMainExplorerLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("10, 10")> _
        Public Property frmDownloadDialogLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("frmDownloadDialogLocation"), Global.System.Drawing.Point)
            End Get
            Set
                Me("frmDownloadDialogLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Courier New, 8pt")> _
        Public Property frmMainExplorerRichTextBox1Font() As Global.System.Drawing.Font
            Get
                Return CType(Me("frmMainExplorerRichTextBox1Font"), Global.System.Drawing.Font)
            End Get
            Set
                Me("frmMainExplorerRichTextBox1Font") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Details")> _
        Public Property frmMainExplorerListViewView() As Global.System.Windows.Forms.View
            Get
                Return CType(Me("frmMainExplorerListViewView"), Global.System.Windows.Forms.View)
            End Get
            Set
                Me("frmMainExplorerListViewView") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Horizontal")> _
        Public Property frmMainExplorerSplitContaier1Orientation() As Global.System.Windows.Forms.Orientation
            Get
                Return CType(Me("frmMainExplorerSplitContaier1Orientation"), Global.System.Windows.Forms.Orientation)
            End Get
            Set
                Me("frmMainExplorerSplitContaier1Orientation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("212")> _
        Public Property SplitContainerListView() As Integer
            Get
                Return CType(Me("SplitContainerListView"), Integer)
            End Get
            Set
                Me("SplitContainerListView") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("159")> _
        Public Property SplitterPreview() As Integer
            Get
                Return CType(Me("SplitterPreview"), Integer)
            End Get
            Set
                Me("SplitterPreview") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("32, 32")> _
        Public Property ToolStripDownloadImageScaling() As Global.System.Drawing.Size
            Get
                Return CType(Me("ToolStripDownloadImageScaling"), Global.System.Drawing.Size)
            End Get
            Set
                Me("ToolStripDownloadImageScaling") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
        Public Property frmExplorerMenuStripLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("frmExplorerMenuStripLocation"), Global.System.Drawing.Point)
            End Get
            Set
                Me("frmExplorerMenuStripLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("3, 24")> _
        Public Property frmExplorerToolStripDownloadLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("frmExplorerToolStripDownloadLocation"), Global.System.Drawing.Point)
            End Get
            Set
                Me("frmExplorerToolStripDownloadLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("235, 24")> _
        Public Property frmMainExplorerToolStripViewLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("frmMainExplorerToolStripViewLocation"), Global.System.Drawing.Point)
            End Get
            Set
                Me("frmMainExplorerToolStripViewLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ImageBeforeText")> _
        Public Property frmMainExplorerShowTextToopStripMenu() As Global.System.Windows.Forms.TextImageRelation
            Get
                Return CType(Me("frmMainExplorerShowTextToopStripMenu"), Global.System.Windows.Forms.TextImageRelation)
            End Get
            Set
                Me("frmMainExplorerShowTextToopStripMenu") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ColumnHeaderNameIndex() As Integer
            Get
                Return CType(Me("ColumnHeaderNameIndex"), Integer)
            End Get
            Set
                Me("ColumnHeaderNameIndex") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property ColumnHeaderSectionQIndex() As Integer
            Get
                Return CType(Me("ColumnHeaderSectionQIndex"), Integer)
            End Get
            Set
                Me("ColumnHeaderSectionQIndex") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property ColumnHeaderMeasureDateIndex() As Integer
            Get
                Return CType(Me("ColumnHeaderMeasureDateIndex"), Integer)
            End Get
            Set
                Me("ColumnHeaderMeasureDateIndex") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("3")> _
        Public Property ColumnHeaderSectionNameIndex() As Integer
            Get
                Return CType(Me("ColumnHeaderSectionNameIndex"), Integer)
            End Get
            Set
                Me("ColumnHeaderSectionNameIndex") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("4")> _
        Public Property ColumnHeaderTypeIndex() As Integer
            Get
                Return CType(Me("ColumnHeaderTypeIndex"), Integer)
            End Get
            Set
                Me("ColumnHeaderTypeIndex") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property ColumnHeaderUserIndex() As Integer
            Get
                Return CType(Me("ColumnHeaderUserIndex"), Integer)
            End Get
            Set
                Me("ColumnHeaderUserIndex") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("6")> _
        Public Property ColumnHeaderModeDateIndex() As Integer
            Get
                Return CType(Me("ColumnHeaderModeDateIndex"), Integer)
            End Get
            Set
                Me("ColumnHeaderModeDateIndex") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("180")> _
        Public Property ColumnHeaderNameWidth() As Integer
            Get
                Return CType(Me("ColumnHeaderNameWidth"), Integer)
            End Get
            Set
                Me("ColumnHeaderNameWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("50")> _
        Public Property ColumnHeaderSectionQWidth() As Integer
            Get
                Return CType(Me("ColumnHeaderSectionQWidth"), Integer)
            End Get
            Set
                Me("ColumnHeaderSectionQWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("110")> _
        Public Property ColumnHeaderWidthMeasureDate() As Integer
            Get
                Return CType(Me("ColumnHeaderWidthMeasureDate"), Integer)
            End Get
            Set
                Me("ColumnHeaderWidthMeasureDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("110")> _
        Public Property ColumnHeaderSectionNameWidth() As Integer
            Get
                Return CType(Me("ColumnHeaderSectionNameWidth"), Integer)
            End Get
            Set
                Me("ColumnHeaderSectionNameWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("80")> _
        Public Property ColumnHeaderTypeWidth() As Integer
            Get
                Return CType(Me("ColumnHeaderTypeWidth"), Integer)
            End Get
            Set
                Me("ColumnHeaderTypeWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("70")> _
        Public Property ColumnHeaderWidthUser() As Integer
            Get
                Return CType(Me("ColumnHeaderWidthUser"), Integer)
            End Get
            Set
                Me("ColumnHeaderWidthUser") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("120")> _
        Public Property ColumnHeaderModDateWith() As Integer
            Get
                Return CType(Me("ColumnHeaderModDateWith"), Integer)
            End Get
            Set
                Me("ColumnHeaderModDateWith") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.updates.example/downloads/datalink/")> _
        Public Property UpdateLocation() As String
            Get
                Return CType(Me("UpdateLocation"), String)
            End Get
            Set
                Me("UpdateLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property RemindToUpDateLater() As Boolean
            Get
                Return CType(Me("RemindToUpDateLater"), Boolean)
            End Get
            Set
                Me("RemindToUpDateLater") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property APPLatestBootVersion() As String
            Get
                Return CType(Me("APPLatestBootVersion"), String)
            End Get
            Set
                Me("APPLatestBootVersion") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property APPLatestFirmwareVersion() As String
            Get
                Return CType(Me("APPLatestFirmwareVersion"), String)
            End Get
            Set
                Me("APPLatestFirmwareVersion") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property AQPLatestFirmwareVersion() As String
            Get
                Return CType(Me("AQPLatestFirmwareVersion"), String)
            End Get
            Set
                Me("AQPLatestFirmwareVersion") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property A5KLatestFirmwareVersion() As String
            Get
                Return CType(Me("A5KLatestFirmwareVersion"), String)
            End Get
            Set
                Me("A5KLatestFirmwareVersion") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property DataLinkLatestVersion() As String
            Get
                Return CType(Me("DataLinkLatestVersion"), String)
            End Get
            Set
                Me("DataLinkLatestVersion") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DeleteDownloadLogOnStartUp() As Boolean
            Get
                Return CType(Me("DeleteDownloadLogOnStartUp"), Boolean)
            End Get
            Set
                Me("DeleteDownloadLogOnStartUp") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property WriteXMLDownloadLog() As Boolean
            Get
                Return CType(Me("WriteXMLDownloadLog"), Boolean)
            End Get
            Set
                Me("WriteXMLDownloadLog") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("COM1")> _
        Public Property AQPPortName() As String
            Get
                Return CType(Me("AQPPortName"), String)
            End Get
            Set
                Me("AQPPortName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property LastPath() As String
            Get
                Return CType(Me("LastPath"), String)
            End Get
            Set
                Me("LastPath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("<svr>")> _
        Public Property tbxDebugStringToSend() As String
            Get
                Return CType(Me("tbxDebugStringToSend"), String)
            End Get
            Set
                Me("tbxDebugStringToSend") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property cbxUseSectionIDAsFolder() As Boolean
            Get
                Return CType(Me("cbxUseSectionIDAsFolder"), Boolean)
            End Get
            Set
                Me("cbxUseSectionIDAsFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property cbxSectionIDChecked() As Boolean
            Get
                Return CType(Me("cbxSectionIDChecked"), Boolean)
            End Get
            Set
                Me("cbxSectionIDChecked") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property cbxUserIDChecked() As Boolean
            Get
                Return CType(Me("cbxUserIDChecked"), Boolean)
            End Get
            Set
                Me("cbxUserIDChecked") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ckbxLorbeTroID() As Boolean
            Get
                Return CType(Me("ckbxLorbeTroID"), Boolean)
            End Get
            Set
                Me("ckbxLorbeTroID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property cbxDateTime() As Boolean
            Get
                Return CType(Me("cbxDateTime"), Boolean)
            End Get
            Set
                Me("cbxDateTime") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property frmUpdatertbxOutputPath() As String
            Get
                Return CType(Me("frmUpdatertbxOutputPath"), String)
            End Get
            Set
                Me("frmUpdatertbxOutputPath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property frmUpdatertbxRootPath() As String
            Get
                Return CType(Me("frmUpdatertbxRootPath"), String)
            End Get
            Set
                Me("frmUpdatertbxRootPath") = value
            End Set
        End Property

    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.NordaDex.My.MySettings
            Get
                Return Global.NordaDex.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
