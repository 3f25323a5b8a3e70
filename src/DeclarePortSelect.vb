' Holds program-wide public state in a single module: the chosen serial port and its handle, boot
' and firmware version strings, logging switches, timing values, command tags and file paths.
' Being module members, every part of the program shares one copy of each.
Option Explicit On
Option Strict On
Imports System
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO.Ports
Imports System.Data.OleDb

Module DeclarePortSelect
    Public pshtPortSelect As Short
    Public pstrPortName As String
    Public _continue As Boolean
    Public _serialPort As SerialPort
    Public pbIsProPlus As Boolean = False
    ''' <summary>
    ''' Upper bound 31 gives 32 slots, indexes 0 through 31.
    ''' </summary>
    Public paSettingsLines(31) As String
    Public pstrAPPBootVersion As String = "0.0.0"
    Public pstrAPPFirmwareVersion As String = "0.0.0"
    Public pstrUpdateMinimumBootVersion As String = "0.0.0"
    Public pstrUpdaterFirmwareVersion As String = "0.0.0"
    Public pbEventLoggingOn As Boolean = False
    Public pbWriteToLogFile As Boolean = False
    Public pbDetailedLog As Boolean = False
    Public pbWriteToScreen As Boolean = False
    Public pstrSendByLineStatus As String = "Unknown"
    Public pbUpdateSuccess As Boolean = False
    Public pintWaitUSSeconds As Integer = 5
    Public pintFirstLineDelay As Integer = 0
    Public pintProPlusSendbyLineWriteDelay As Integer = 50
    Public pintXOffTimeOut As Integer = 1000
    Public pintXOnTimeOut As Integer = 1000
    Public pintBaudRate As Integer = 19200
    Public pstrOldVersionReport As String
    Public pstrNewVersionReport As String
    Public cmdSendVersionReport As String = "<svr>"
    Public cmdSendUpdate As String = "<su>"
    Public cmdVersionReport As String = "<vr>"
    ''' <summary>
    ''' Now() is evaluated once when the module is initialized, so the timestamp stays fixed for the
    ''' run. The date text follows the current culture's format, and the string ends with CR LF.
    ''' </summary>
    Public strVersionReportSample As String = "<vr>LorbeTroPro2 2.0.1 2.0.0 " & Now() & "</vr>" & vbCrLf
    Public cmdLorbeTroPro2 As String = "LorbeTroPro2"
    Public cmdUpdateSuccess As String = "<us>"
    Public pstrAPP1File1 As String
    Public pstrAPP1File2 As String
    Public pstrAPP2File1 As String
    Public pstrAPP2File2 As String
    Public pstrAPP1Path As String
    Public pstrAPP2Path As String
    Public pbStop As Boolean
    Public pstrCommLog As String
    Public pstrEmulatorCommLog As String
    Public pstrMessage As String
    ''' <summary>
    ''' The single As clause types both LoPath and HiPath as String.
    ''' </summary>
    Public LoPath, HiPath As String
    Public pReadMeFilePath As String
    Public pstrVersionToInstall As String
    Public pstrTimeRemaining As String
End Module
