Option Explicit On
Option Infer Off
Option Strict On
#Region "Imports statements"
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Deployment.Application
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports NordaDex.modRunAppAndEnumAppWinWindows
Imports System.Xml
#End Region
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDownloadDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the component container
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, and managed components
            ' must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents nudDeleteDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents TableLayoutPanelFilename As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents lblBytes As System.Windows.Forms.Label
    Friend WithEvents btnSendRecv As System.Windows.Forms.Button
    Friend WithEvents cbxDebugStringToSend As System.Windows.Forms.ComboBox
    Friend WithEvents gbxDebugSend As System.Windows.Forms.GroupBox
    Friend WithEvents cbxCOMPorts As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnSettings As System.Windows.Forms.Button
    Friend WithEvents tlpManualDownloadSettings As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pbxDownloadDialogWaitAnime As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCloseCOMPort As System.Windows.Forms.Button
    Friend WithEvents ckbxLorbeTroID As System.Windows.Forms.CheckBox
    Friend WithEvents lblAIDLabel As System.Windows.Forms.Label
    Friend WithEvents cbxLorbeTroID As System.Windows.Forms.ComboBox
    Friend WithEvents BaudRateContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cbxAQPCOMPort As System.Windows.Forms.ComboBox
    Friend WithEvents lblSerialNumber As System.Windows.Forms.Label
    Friend WithEvents SplitContainerDebugTab1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DownloadHelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnHelpIcon As System.Windows.Forms.Button
    Friend WithEvents gbxFilename As System.Windows.Forms.GroupBox
    Friend WithEvents btnDownloadSelectedSections As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cbxDateTime As System.Windows.Forms.CheckBox
    Friend WithEvents StatusStripDownload As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripBaudRateStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusDownloadCOMPortLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pgbToolStripDownload As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents tssMySettingsPortName As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' A Windows Forms Timer ticks on the UI thread, so a slow Tick handler blocks the form.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sectionid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents userid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents begintime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents verticalcount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents discharge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents checkselect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colFileName As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents LinkLabelFileLink As System.Windows.Forms.LinkLabel
    Friend WithEvents cbxBaudRate As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Nothing until downloaded XML is loaded, so readers must check before use.
    ''' </summary>
    Private document As XmlDocument = Nothing 'A Private XmlDocument object to hold the Downloaded Dataset XML
#Region "Public Variables"
    ''' <summary>
    ''' Starts empty, so an empty value cannot tell a missing reply apart from one not yet read.
    ''' </summary>
    Public pReturnStr As String = "" 'A string variable to capture the return value from the LorbeTroPro command mode
    Public pbDownloadOK As Boolean = False 'A flag to indicate if the last download is successful
    Public pintLineCount As Integer = 0 'A counter to check if the next line still matched a regular expression
    Public pintMaxLines As Integer = 300 'Maximum number of lines of data will be read to find a pattern
    Public pstrTempFileName As String = "Section" 'An Temp file name to hold the downloaded XML data
    Public pintDocumentNumber As Integer = 0 'An index to indicate the current downloaded XMl document number
    ''' <summary>
    ''' The My.Settings values are copied when the form instance is created. Settings saved later do
    ''' not reach these fields until a new instance of the form exists.
    ''' </summary>
    Public pstrPortName As String = My.Settings.PortName 'COM Port number
    Public pstrExportPath As String = My.Settings.HomeFolderPath 'The default path to save the downloaded files
    Public pstrImportPath As String = My.Settings.ImportToFolderPath 'The default path to save the downloaded files
    Public pstrLastPath As String = My.Settings.LastPath 'The default path to save the downloaded files

    '2013-08-21 Version 3.0 Commands are added next

    Public pcmdSendVersionReport As String = "<sendver>"
    Public pcmdSendUpdate As String = "<su>"
    Public pcmdVersionReport As String = "<vr>"
    ''' <summary>
    ''' Now is read and converted with CStr once, at construction, in the current culture's date
    ''' format. The sample's time therefore stays fixed for the life of the form. The closing tag is
    ''' followed by vbCrLf.
    ''' </summary>
    Public strVersionReportSample As String = "<vr>LorbeTroPro2,2.0.1,2.0.0," & CStr(Now) & ",P3000001</vr>" & vbCrLf
    Public pcmdLorbeTroPro2 As String = "LorbeTroPro2"
    Public pcmdUpdateSuccess As String = "<us>"
    Public pcmdSendCSV As String = "<sendcsv>0</sendcsv>"
    Public pcmdListSections As String = "<listsec>"
    Public pcmdDeleteSection As String = "<delsect>0</delsect>"
    Public pcmdDeleteObservations As String = "<delobs>0</delobs>"
#End Region
#Region "Private variables"
    Private pbIsProPlus As Boolean = False
    ''' <summary>
    ''' The DataSet name becomes the root element name when the set is written to or read from XML.
    ''' </summary>
    Private dsSectionList As New DataSet("sectionlist")
#End Region
#Region "Public Variables"
    Public Msg As String 'LorbeTro DataLink
    Public Title As String 'LorbeTro DataLink Log
    Public pbTempBoolean As Boolean = False
    Public pstrTempString As String = Nothing
    Public pbCancel As Boolean = False
    Public pbIsDownloadSaved As Boolean = False
    ''' <summary>
    ''' DateAndTime.Timer is seconds since midnight as a Double, read once when the form is
    ''' constructed. It goes back to zero at midnight, so an elapsed time taken across midnight
    ''' comes out negative. For example, a write at 23:59:59 stores 86399, and a reading one second
    ''' later gives 0, so the difference is -86399 rather than 1.
    ''' </summary>
    Public pdblLastWriteTime As Double = DateAndTime.Timer

    ''' <summary>
    ''' These are Microsoft.VisualBasic.Collection objects, so Item and Remove indices start at 1,
    ''' not 0.
    ''' </summary>
    Public pcolAPPVersionReportString As New Collection
    Public pcolAPPCOMPort As New Collection
    Public pbSaveAll As Boolean = False 'Make this Boolean so it is only set once.
    Public pbSkipAll As Boolean = False 'Make this Boolean so it is only set once.
    ''' <summary>
    ''' Starts as Nothing. Any code that writes to the download log must first check that a writer
    ''' exists.
    ''' </summary>
    Public pXMLWriterDownloadLog As XmlWriter
    Public pXMLSettings As New XmlWriterSettings
    ''' <summary>
    ''' Both log paths are built once from ImportToFolderPath at construction, so a later change to
    ''' that setting does not move the logs. Path.Combine throws if the setting is Nothing.
    ''' </summary>
    Public pTXTDataLinkDownloadLogPath As String = Path.Combine(My.Settings.ImportToFolderPath, "DataLinkDownloadLog.xml")
    Public pXMLDataLinkDownloadLogPath2 As String = Path.Combine(My.Settings.ImportToFolderPath, "DataLinkDownloadLog2.xml")



#End Region

End Class
