' Holds the designer-managed half of the main update form: its control fields, its disposal logic
' and its constructor. Controls are declared WithEvents so that handlers using Handles clauses can
' bind to them. Class-level working state sits beside the controls. The serial port, continue flag
' and message are Shared, so every instance of the form uses one copy, while the other strings,
' counters and flags belong to each instance.
Imports System.Threading
Imports System.IO.Ports
Imports System.IO
Imports System
Imports RichTextBoxPrintCtrl
Imports System.Deployment.Application 'For ApplicationDeployment
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmMainUpdate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only for an explicit Dispose call, not for finalization, so only then
        ' are managed components released. components stays Nothing when no component was ever
        ' added to it, and the check avoids a null reference.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths so the form's own window resources are always released.
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Unlike the other controls, this one is Public and not WithEvents, so Handles clauses cannot
    ''' attach to its events.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblCOMSettingsProgressStatus As System.Windows.Forms.Label
    Friend WithEvents btnCOMSettingsSearchForProPlus As System.Windows.Forms.Button
    Friend WithEvents cbxHelpLogEvents As System.Windows.Forms.CheckBox
    Friend WithEvents btnProPlusNext As System.Windows.Forms.Button
    Friend WithEvents btnProPlusBack As System.Windows.Forms.Button
    Friend WithEvents btnEmulatorSendUpdateSuccessCommand As System.Windows.Forms.Button
    Friend WithEvents cbxDebugDetailedLogging As System.Windows.Forms.CheckBox
    Friend WithEvents gbxConnectSelectModel As System.Windows.Forms.GroupBox
    Friend WithEvents rbtConnectModelIDontKnow As System.Windows.Forms.RadioButton
    Friend WithEvents rbtConnectModelLorbeTroPro As System.Windows.Forms.RadioButton
    Friend WithEvents rbtConnectModelLorbeTroProPlus As System.Windows.Forms.RadioButton
    Friend WithEvents cbxBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnHelpSNChange As System.Windows.Forms.Button
    Friend WithEvents pbxConnectConnectionsPicture1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblConnectQuestionMark As System.Windows.Forms.Label
    Friend WithEvents pbxDiagnosticLorbeTroProScreen As System.Windows.Forms.PictureBox
    Friend WithEvents lblConnectPictureDescription As System.Windows.Forms.Label
    Friend WithEvents lblHelpVersion As System.Windows.Forms.Label
    Friend WithEvents lblDebugHelpShortcut As System.Windows.Forms.Label
    Friend WithEvents lblDebugWaitUS As System.Windows.Forms.Label
    Friend WithEvents nudWaitUSSeconds As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFirstLineSendDelay As System.Windows.Forms.Label
    Friend WithEvents nudFirstLineDelay As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' This is a component rather than a visual control, yet it is declared WithEvents in the same
    ''' way.
    ''' </summary>
    Friend WithEvents EventLog1 As System.Diagnostics.EventLog
    Friend WithEvents btnGoToDebugPage As System.Windows.Forms.Button
    Friend WithEvents btnGetCurrentVersionfromWeb As System.Windows.Forms.Button
    Friend WithEvents cbxWriteToScreenLog As System.Windows.Forms.CheckBox
    Friend WithEvents cbxWriteToFile As System.Windows.Forms.CheckBox
    Friend WithEvents cbxDebugLogEvents As System.Windows.Forms.CheckBox
    Friend WithEvents tbxRealTime As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbxCompilerPath As System.Windows.Forms.TextBox
    Friend WithEvents tbxOutputPath As System.Windows.Forms.TextBox
    Friend WithEvents tbxRootPath As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tbxAPPHEXBATPath As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnMakeHex As System.Windows.Forms.Button
    Friend WithEvents tbxDebugTabPaths As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel

    ''' <summary>
    ''' Shared members keep one value across all form instances, so a second instance would see and
    ''' change this port and flag.
    ''' </summary>
    Private Shared _continue As Boolean
    Private Shared _serialPort As SerialPort
    Private Shared strMessage As String
    ''' <summary>
    ''' Dim at class level makes these fields Private to each instance.
    ''' </summary>
    Dim Wait As Double
    ''' <summary>
    ''' Typed as Object, so any member access on this buffer is late-bound.
    ''' </summary>
    Dim OutBuff As Object
    Dim ans As Integer
    ''' <summary>
    ''' In VB.NET a single As clause types every name in the list, so LoFile and HiFile are both
    ''' Integer and start at 0.
    ''' </summary>
    Dim LoFile, HiFile As Integer
    Dim mPercentComplete As Integer ' Percent of the update sent, for the progress report
    Dim intCount As Integer

    ''' <summary>
    ''' All four names here are String and start as Nothing, not as empty strings.
    ''' </summary>
    Dim VHi, VLo, VHiFile, VLoFile As String
    Dim ProPlusFile As String       'File string for LorbeTro Pro Plus
    Dim Style As String
    Dim Msg As String
    Dim TempFile As String
    Dim Title As String
    Dim UpdateDB As String
    Dim FilePath As String
    Dim Redate As String
    Dim VersionKey As String
    Dim VersionTxt As String
    Dim ReadmeFile As String
    ''' <summary>
    ''' Both load flags start False for each new instance.
    ''' </summary>
    Dim bLoadLowComplete As Boolean
    Dim bLoadHighComplete As Boolean

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor. Control fields stay
    ''' Nothing until InitializeComponent assigns them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
