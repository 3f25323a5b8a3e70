' Declares the main explorer form: a folder tree beside a sections list view, a text and chart
' preview, menus, toolbars and a status strip. It also holds public state that the rest of the
' program reads and writes, most of it copied from My.Settings when the form is created, plus
' tag-delimited command strings, including a version-report sample. Private fields keep
' column-sort and drag-and-drop state between mouse events. The constructor runs
' InitializeComponent before anything else, so the controls exist by the time any handler or
' caller touches them, and Dispose releases the component container before the base form.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.IO
Imports System.IO.Ports
Imports System.Xml
Imports Microsoft.Reporting.WinForms
Imports Microsoft.VisualBasic.FileIO
Imports RichTextBoxPrintCtrl
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.Deployment.Application

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class frmMainExplorer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls through Handles clauses, and the
    ''' binding follows each new object assigned to the field.
    ''' </summary>
    Friend WithEvents ToolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents TreeNodeImageList As ImageList
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents ToolStripView As ToolStrip
    Friend WithEvents FoldersToolStripButton As ToolStripButton
    Friend WithEvents ListViewToolStripButton As ToolStripDropDownButton
    Friend WithEvents ListToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DetailsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LargeIconsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SmallIconsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents PrintToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrintPreviewToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolBarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StatusBarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FoldersToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ContentsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SplitContainerMain As SplitContainer
    Friend WithEvents TreeView As System.Windows.Forms.TreeView
    Friend WithEvents ListViewSections As ListView
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ListViewLargeImageList As ImageList
    Friend WithEvents ListViewSmallImageList As ImageList
    Private components As System.ComponentModel.IContainer
    Friend WithEvents DownloadToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UpdateLorbeTroToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CheckForUpdatesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RenameToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents DeleteFolderToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As ToolStripSeparator
    Friend WithEvents MoveFolderToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As ToolStripSeparator
    Friend WithEvents OpenFileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExportExcelFileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As ToolStripSeparator
    Friend WithEvents ExportToExcelToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SectionPreviewContextMenuStrip As ContextMenuStrip
    Friend WithEvents CopyCtrlCToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents OpenAsTextToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As ToolStripSeparator
    Friend WithEvents ViewTextInWindowToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenFolderInWindowsExplorerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator16 As ToolStripSeparator
    Friend WithEvents OpenFolderInWindowsExplorerToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ColumnHeaderMeasureDate As ColumnHeader
    Friend WithEvents ColumnHeaderUser As ColumnHeader
    Friend WithEvents ColumnHeaderSectionName As ColumnHeader
    Friend WithEvents ColumnHeaderName As ColumnHeader
    Friend WithEvents ColumnHeaderSectionQ As ColumnHeader
    ''' <summary>
    ''' Typed DataSet instance held by the form, so data bound to it lives as long as the form does.
    ''' </summary>
    Friend WithEvents LorbeTroProOutputDataSet1 As LorbeTroProOutputDataSet
    Friend WithEvents SplitContainerPreview As SplitContainer
    Friend WithEvents tssToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents ChartPreview2 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ContextMenuStripSectionChart As ContextMenuStrip
    Friend WithEvents ToolStripMenuItemCopyChart As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSaveImage As ToolStripMenuItem
    Friend WithEvents DropLocationLabel As ToolStripStatusLabel

    ''' <summary>
    ''' These initializers run once, when the form instance is created, so each field holds a
    ''' snapshot of its setting and does not follow later changes to My.Settings unless it is
    ''' reassigned.
    ''' </summary>
    Public pbWriteToLogFile As Boolean = My.Settings.WriteToLog
    Public pintBaudRate As Integer = My.Settings.BaudRate
    Public pstrPortName As String = My.Settings.PortName
    ''' <summary>
    ''' Uses the description|pattern pairs format of the file dialog Filter property, giving two
    ''' choices: CSV files first, then all files.
    ''' </summary>
    Public pstrFileFilter As String = "LorbeTro CSV Files (*.csv)|*.csv|All Files (*.*)|*.*"
    Public pstrAnalyzerPath As String = My.Settings.AnalyzerPath
    Public pstrLorbeTroModel As String = My.Settings.LorbeTroModel
    Public pintDocumentNumber As Integer = 0
    Public pstrTempFileName As String = "Section"
    Public pbDownloaded As Boolean = False
    Public pstringToPrint As String
    Public pstrHomeFolderPath As String = My.Settings.HomeFolderPath
    Public pstrImportToFolderPath As String = My.Settings.ImportToFolderPath
    ''' <summary>
    ''' Field initializers run in textual order, so pstrHomeFolderPath is already set here and both
    ''' the current root and the previous path start at the home folder; moving these lines above it
    ''' would leave them Nothing.
    ''' </summary>
    Public pstrCurrentRootPath As String = pstrHomeFolderPath
    Public pstrPreviousPath As String = pstrHomeFolderPath
    ''' <summary>
    ''' Both tree nodes start as Nothing and stay so until assigned, so readers must check for
    ''' Nothing first.
    ''' </summary>
    Public tvnTreeViewSelectedNode As TreeNode
    Public ptvnTreeViewDragDropOriginNode As TreeNode
    Public Msg As String 'Message text for the log and message boxes
    Public pbDownloadThisSession As Boolean = False

    Public pintMaxVerticalQ As Integer = 5

    ''' <summary>
    ''' Tag-delimited command text; only cmdSendCSV carries a body, the literal 0 between its
    ''' opening and closing tags.
    ''' </summary>
    Public cmdSendVersionReport As String = "<sendver>"
    Public cmdSendUpdate As String = "<su>"
    Public cmdVersionReport As String = "<vr>"

    ''' <summary>
    ''' Now is evaluated once, at construction, and formatted with the current culture, so the
    ''' timestamp is fixed from then on and its text varies by locale. The result is the vr tag, the
    ''' model name, two version numbers, the timestamp, the closing tag and a CRLF.
    ''' </summary>
    Public strVersionReportSample As String = "<vr>" & "LorbeTroPro2" & " " & "2.0.1 2.0.0 " & Now & "</vr>" & vbCrLf

    Public cmdLorbeTroPro2 As String = "LorbeTroPro2"
    Public cmdUpdateSuccess As String = "<us>"
    Public cmdSendCSV As String = "<sendcsv>0</sendcsv>"

    ''' <summary>
    ''' Friend copies holding the same text as the Public command fields above, but visible only
    ''' inside this assembly.
    ''' </summary>
    Friend pcmdSendVersionReport As String = "<sendver>"
    Friend pcmdSendUpdate As String = "<su>"
    Friend pcmdVersionReport As String = "<vr>"

    Friend pcmdLorbeTroPro2 As String = "LorbeTroPro2"
    Friend pcmdUpdateSuccess As String = "<us>"
    Friend pcmdSendCSV As String = "<sendcsv>0</sendcsv>"

    ''' <summary>
    ''' -1 lies outside any valid column index, so it means no column has been sorted yet.
    ''' </summary>
    Private sortColumn As Integer = -1

    Friend WithEvents ListDragSource As ListBox
    Friend WithEvents ListDragTarget As ListBox
    Friend WithEvents UseCustomCursorsCheck As System.Windows.Forms.CheckBox

    ' The index of the item currently under the mouse pointer.
    Private indexOfItemUnderMouseToDrag As Integer
    ''' <summary>
    ''' Companion to the drag index above, for the item under the pointer at the drop position.
    ''' </summary>
    Private indexOfItemUnderMouseToDrop As Integer

    ' The rectangle bounding the area where the mouse must stay within,
    ' otherwise it cancels the drag and drop.
    Private dragBoxFromMouseDown As Rectangle

    ' Stores the offset of the mouse pointer from the
    ' upper left coordinate of the item being dragged.
    Private screenOffset As Point

    ''' <summary>
    ''' Both cursors start as Nothing; they have to be created and assigned before they can be
    ''' shown.
    ''' </summary>
    Private MyNoDropCursor As Cursor
    Private MyNormalCursor As Cursor

    Public pstrFileToDrag As String

    ''' <summary>
    ''' Reads My.Settings.ImportToFolderPath directly rather than pstrImportToFolderPath; both come
    ''' from the same setting at creation, so they match. Path.Combine throws if the setting is
    ''' Nothing or holds invalid path characters, and as a field initializer that would fail the
    ''' form's construction.
    ''' </summary>
    Public pTXTDataLinkDownloadLogPath As String = Path.Combine(My.Settings.ImportToFolderPath, "DataLinkDownloadLog.xml")
    Public pXMLDataLinkDownloadLogPath2 As String = Path.Combine(My.Settings.ImportToFolderPath, "DataLinkDownloadLog2.xml")

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' disposing is False when the runtime finalizer calls this, and managed objects must
            ' not be touched then; components stays Nothing when no components were ever added to
            ' the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Lets the Form base class release the window handle and its child controls after the
            ' component container is gone.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
