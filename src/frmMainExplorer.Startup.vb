' Runs the main explorer form's startup. On Load it applies first-run defaults, points the import
' folder at the home folder when the two are linked, and writes a start banner with the app
' version to the log. It then fills the tree from either the default folder or the drive list and
' selects the top node. On Shown it restores the saved position and size, and uses the update
' interval setting to decide whether to offer an update check. It then deletes the download logs
' and starts a download when the settings ask for it.
Imports System.IO
Imports System.IO.File
Imports System.IO.Ports

Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Security.Cryptography
Imports System.ComponentModel

Imports Microsoft.SqlServer.Server

Partial Public Class frmMainExplorer
    Inherits System.Windows.Forms.Form

    Public Event ErrorReceived As Ports.SerialErrorReceivedEventHandler

    ''' <summary>
    ''' Both the selected tree node and the focused list item must be set, or reading this property
    ''' throws.
    ''' </summary>
    Private ReadOnly Property propFilePath As String
        Get
            Return Path.Combine(TreeView.SelectedNode.FullPath, ListViewSections.FocusedItem.Text)
        End Get
    End Property

    Private Sub frmMainExplorer_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' If ResetToDefaultSettings throws, the flag stays True, so the reset is tried again
            ' on the next start.
            If My.Settings.FirstTimeStartup = True Then

                ResetToDefaultSettings()
                My.Settings.FirstTimeStartup = False
            End If

        Catch ex As Exception
            Msg = "There is a problem setting the default directories. Please set default directories in the Settings screen.: " & ex.Message
            WriteToLog(Msg, False)
            MsgBox(Msg)
        End Try

        Try

            ' This runs before the tree is populated, so the import path already follows the home
            ' folder when the tree is filled.
            If My.Settings.SettingsImportExportPathLinked = True Then
                pstrImportToFolderPath = pstrHomeFolderPath
            End If

            Dim strappVersion As String = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor.ToString & _
                                         "." & My.Application.Info.Version.Build.ToString & "." & My.Application.Info.Version.Revision.ToString
            'Write Start of Datalink to log file
            WriteToLog(vbCrLf & vbCrLf & "--------------------------------------" & vbCrLf _
                        & "Starting DataLink: " & System.DateTime.Now.ToString & "  Version: " & strappVersion, False)
            'get root node info

            tssStatus.Text = "Getting file information for " & pstrCurrentRootPath & _
                ", please wait..."
            'set font

            rtbMainExplorerPreview.Font = My.Settings.frmMainExplorerRichTextBox1Font

            If My.Settings.OpenDefaultFolderOnStartup = True Then
                PopulateTreeViewRoot()
            Else
                PopulateTreeViewDrives()
            End If

            ' TopNode exists only after one of the populate calls has run; a failure here is only
            ' logged, with no message box unlike the first block.
            TreeNodeSelect(TreeView.TopNode)
            TreeView.TopNode.SelectedImageIndex = 5
            TreeView.TopNode.ImageIndex = 5
            tssStatus.Text = "Select File > Download from the menu to begin..."
        Catch ex As Exception
            Dim LoadMsg As String = "There is a problem loading frmMainExplorer: " & ex.Message
            WriteToLog(LoadMsg, False)
        End Try
    End Sub

    Private Sub frmMainExplorer_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown


        'end of startup
        Dim DefaultLocation As New Point
        Dim UpdateFrequency As Integer = 0
        DefaultLocation.X = 0
        DefaultLocation.Y = 0

        'reset location if 32000 error message
        Location = My.Settings.frmMainExplorerLocation
        ' Windows stores -32000 coordinates for a minimised window, so such a saved location is
        ' reset to 0,0.
        If (Me.Location.X = -32000) Or (Me.Location.Y = -32000) Then Me.Location = DefaultLocation
        Me.Height = My.Settings.frmMainExplorerHeight
        Me.Width = My.Settings.frmMainExplorerWidth

        'Check for update is frequency sent
        Select Case My.Settings.UpdateInterval
            Case "At Startup"
                UpdateFrequency = -1
            Case "Every Day"
                UpdateFrequency = 1
            Case "Every Week"
                UpdateFrequency = 7
            Case "Every Month"
                UpdateFrequency = 30
            Case "Every 6 Months"
                UpdateFrequency = 180
            ' Unrecognised interval text falls back to the six-month check.
            Case Else
                UpdateFrequency = 180
        End Select

        Dim DaysfromUpdate As Integer = 1
        'calculate days from last update
        DaysfromUpdate = CInt(DateDiff(DateInterval.Day, My.Settings.UpdateLastDate, Today))

        ' The check fires when today is strictly past last date plus the interval: with "Every
        ' Week" and a last check 7 days ago, the sum is today and there is no prompt; 8 days ago,
        ' it prompts. "At Startup" uses -1, so a check done today still prompts.
        If Today > DateAdd(DateInterval.Day, UpdateFrequency, My.Settings.UpdateLastDate) Then

            ' A zero-day gap can only get here with "At Startup".
            If DaysfromUpdate = 0 Then


                Msg = "DataLink is set to check for updates today. Do you wish to check for an update now?" & vbCrLf & _
                    "(Click the No button to check again later. You can use the Check for Updates menu item in the Help menu to manually check for updates later.)"
            Else

                Msg = "It has been more than " & DaysfromUpdate.ToString & " days since you checked for an update to DataLink. Do you wish to check for an update now?" & vbCrLf & _
            "(Click the No button to check again later. You can use the Check for Updates menu item in the Help menu to manually check for updates later.)"

            End If

            Select Case MsgBox(Msg, MsgBoxStyle.YesNo, "Check for Update?")
                Case MsgBoxResult.Yes
                    'look for update
                    frmCheckforUpdate.Show()
                ' Choosing No leaves UpdateLastDate unchanged, so the prompt returns on the next
                ' start.
                Case MsgBoxResult.No

            End Select


        End If

        'delete download log if set to by user
        If My.Settings.DeleteDownloadLogOnStartUp And File.Exists(pTXTDataLinkDownloadLogPath) Then

            File.Delete(pTXTDataLinkDownloadLogPath)

        End If

        If My.Settings.DeleteDownloadLogOnStartUp And File.Exists(pXMLDataLinkDownloadLogPath2) Then

            File.Delete(pXMLDataLinkDownloadLogPath2)

        End If

        If My.Settings.StartDownloadOnOpen = True Then
            ' PerformClick runs the download button's click handler as if the user had pressed it,
            ' after the form is already visible.
            DownloadToolStripButtonDownload.PerformClick()
        End If

    End Sub

End Class
