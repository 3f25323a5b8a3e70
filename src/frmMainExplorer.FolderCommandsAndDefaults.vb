' Handles the explorer window's commands for moving, renaming and deleting folders, renaming and
' re-saving files, choosing the home folder, the split orientation and help, plus shared routines
' for default settings, saving downloaded text, serial receive and timed waiting. Each folder
' command first restores the tree selection from tvnTreeViewSelectedNode and uses the node's
' FullPath directly as the disk path. It then reports the outcome, logs it through WriteToLog and
' refreshes the view by clicking ToolStripViewButtonRefresh. The preview box
' rtbMainExplorerPreview is shared state: Save As loads a file into it and clears pbDownloaded,
' ReceiveSerialData fills it line by line, and SaveDownloadedFile offers to save it only while
' pbDownloaded is True.
Imports System.ComponentModel
Imports System.Deployment.Application
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Timers
Imports System.IO.MemoryStream
Imports System.IO.Ports
Imports System.Xml
Imports System.Threading
Imports System.Windows
Imports Microsoft.VisualBasic
Imports System.Drawing.Text
Imports System.Windows.Forms

Partial Public Class frmMainExplorer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the selected folder, with its own name, under a folder the user picks. Every exit,
    ''' including the early Returns and a cancelled dialog, passes through Finally, so pstrMsg is
    ''' always shown and logged.
    ''' </summary>
    Private Sub MoveFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveFolderToolStripMenuItem.Click
        Dim pstrMsg As String = "Moving Folder"
        Dim pstrSelectedFolderName As String = Nothing
        Dim pstrSelectedFolderPath As String
        Dim pstrDestinationPath As String = Nothing
        Dim pstrDestinationFolder As String = Nothing

        ' Restores the selection from the stored node, so the command acts on that folder even if
        ' the tree's own selection changed when the menu opened.
        TreeView.SelectedNode = tvnTreeViewSelectedNode

        Try
            ' The root node and the import folder are both refused here, so neither can be moved
            ' out from under the tree. Finally shows and logs the refusal.
            If TreeView.SelectedNode.FullPath = TreeView.Nodes(0).FullPath Or TreeView.SelectedNode.FullPath = My.Settings.ImportToFolderPath Then

                pstrMsg = "The Home Folder and the top-most folder may not be moved." & TreeView.SelectedNode.Text
                Return
            ElseIf TreeView.SelectedNode.Text = Nothing Or IsNothing(TreeView.SelectedNode.FullPath) Then
                pstrMsg = "Please select a folder before renaming " & TreeView.SelectedNode.Text
                Return
            Else
                pstrSelectedFolderPath = TreeView.SelectedNode.FullPath
                pstrSelectedFolderName = TreeView.SelectedNode.Text

                FolderBrowserDialog1.Description = "Select the destination folder where you wish to move the folder: " & pstrSelectedFolderName
                ' If the user cancels the browser dialog, this text is the message that Finally
                ' shows and logs.
                pstrMsg = "Move the folder: " & pstrSelectedFolderName & vbCrLf & "to:" & "Enter the New Folder Name"

                Dim Result As DialogResult = FolderBrowserDialog1.ShowDialog()
                If Result = Windows.Forms.DialogResult.OK Then
                    ' The folder keeps its name under the chosen parent; for example, picking
                    ' C:\Data for the folder Logs gives C:\Data\Logs.
                    pstrDestinationPath = IO.Path.Combine(FolderBrowserDialog1.SelectedPath, pstrSelectedFolderName)
                    If pstrDestinationPath.Length = 0 Then
                        pstrMsg = "Move Folder was cancelled"
                        Return
                    Else
                        ' MoveDirectory throws an IOException if the destination already exists,
                        ' and the general catch reports it.
                        My.Computer.FileSystem.MoveDirectory(TreeView.SelectedNode.FullPath, pstrDestinationPath)
                        pstrMsg = "Folder: " & pstrSelectedFolderName & " has been moved to: " & pstrDestinationPath
                        ' The move changes the disk but not the tree, so the refresh rebuilds the
                        ' view.
                        ToolStripViewButtonRefresh.PerformClick()
                    End If
                End If
            End If

        Catch ex As ArgumentException
            ' The more specific ArgumentException must be caught before the general Exception
            ' handler below.
            pstrMsg = "The path is not valid for one of the following reasons: it is a zero-length string, it contains only white space, it contains invalid characters, or it is a device path (starts with \\.\)"
        Catch ex As Exception
            pstrMsg = "The selected folder cannot be moved. Folder Path:" & TreeView.SelectedNode.FullPath & vbCrLf & "Folder name: Error: " & pstrSelectedFolderName & "/" & ex.Message
        Finally
            MsgBox(pstrMsg)
            WriteToLog(pstrMsg, False)
        End Try

    End Sub

    ''' <summary>
    ''' Changes how the list view's split container divides its panes and stores the choice in the
    ''' user setting.
    ''' </summary>
    Private Sub VerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerticalToolStripMenuItem.Click
        SplitContainerListView.Orientation = System.Windows.Forms.Orientation.Vertical
        My.Settings.frmMainExplorerSplitContaier1Orientation = SplitContainerListView.Orientation
    End Sub

    ''' <summary>
    ''' Same as the vertical handler, with a horizontal split.
    ''' </summary>
    Private Sub HorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HorizontalToolStripMenuItem.Click
        SplitContainerListView.Orientation = System.Windows.Forms.Orientation.Horizontal
        My.Settings.frmMainExplorerSplitContaier1Orientation = SplitContainerListView.Orientation
    End Sub

    ''' <summary>
    ''' Serves two menu items. It loads the focused file from the selected folder into the preview
    ''' as plain text, then writes it back out in the format given by the extension chosen in the
    ''' Save dialog.
    ''' </summary>
    Private Sub SaveAsLorbeTroXMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsLorbeTroXMLToolStripMenuItem.Click, SaveAsToolStripMenuItem.Click
        Dim pstrMsg As String
        Dim pstrFullFilePathName As String = Nothing
        Dim pstrNewFilePathName As String = Nothing
        Dim pstrNewFullFilePathName As String = Nothing
        Dim pstrOldFileName As String = Nothing
        Dim pstrNewFileName As String = Nothing
        Dim pstrExtension As String
        Dim pstrMessage As String = Nothing

        Try
            'Open the currently selected csv file from the ListViewSections
            pstrFullFilePathName = IO.Path.Combine(TreeView.SelectedNode.FullPath, ListViewSections.FocusedItem.Text)
            ' A failure to load ends the command here, so no Save dialog opens for a file that
            ' could not be read.
            rtbMainExplorerPreview.LoadFile(pstrFullFilePathName, RichTextBoxStreamType.PlainText)

            ' The text now comes from a file on disk, so it is marked as not downloaded and
            ' SaveDownloadedFile will not offer to save it.
            pbDownloaded = False
            tssStatus.Text = pstrFullFilePathName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Title:="Problem Opening File:")
            tssStatus.Text = "File cannot be opened."
            Exit Sub
        End Try

        pstrOldFileName = ListViewSections.FocusedItem.Text
        pstrNewFileName = Replace(pstrOldFileName, "csv", "xml")

        'Display the SaveFileDialog dialog
        Me.SaveFileDialog1.CheckFileExists = False
        Me.SaveFileDialog1.Title = "Save As "
        Me.SaveFileDialog1.FileName = ListViewSections.FocusedItem.Text
        Me.SaveFileDialog1.InitialDirectory = TreeView.SelectedNode.FullPath
        ' The filter index is not read; only the extension of the chosen name decides the format
        ' below.
        Me.SaveFileDialog1.Filter = ("LorbeTro CSV Files (*.csv)|*.csv|XML Files (*.xml)|*.xml|Text Files (*.txt)|*.txt|All Files (*.*)|*.*")
        Me.SaveFileDialog1.AddExtension = True
        ' With AddExtension set, a name typed without an extension is saved as .csv.
        Me.SaveFileDialog1.DefaultExt = "csv"

        'Show the Save dialog box.
        Dim pdlgResult As DialogResult = Me.SaveFileDialog1.ShowDialog

        'If the user clicks the Save button, save the contents of the RichEditBox control.
        If pdlgResult = DialogResult.OK Then
            pstrExtension = System.IO.Path.GetExtension(SaveFileDialog1.FileName)

            ' The extension is compared in upper case, so .Csv and .CSV take the same branch. A
            ' name with no extension falls to Case Else.
            Select Case pstrExtension.ToUpper
                Case = ".CSV"
                    ' The preview's lines are joined with CRLF, so any edits made in the preview
                    ' box are written out.
                    File.WriteAllText(SaveFileDialog1.FileName, String.Join(vbCrLf, Me.rtbMainExplorerPreview.Lines))
                Case = ".TXT"
                    File.WriteAllText(SaveFileDialog1.FileName, String.Join(vbCrLf, Me.rtbMainExplorerPreview.Lines))
                Case = ".XML" ' Convert to XML and Save as a XML file
                    ' XML conversion reads the source file at pstrFullFilePathName, not the
                    ' preview text, so edits in the preview do not reach the XML file.
                    pstrMessage = ParseLorbeTroOutputToXMLFile(pstrFullFilePathName, SaveFileDialog1.FileName, True)
                Case = ".XLS" ' Excel files are not saved here.
                Case Else
                    File.WriteAllText(SaveFileDialog1.FileName, String.Join(vbCrLf, Me.rtbMainExplorerPreview.Lines))

            End Select

        End If

        ' Runs whether the dialog was accepted or cancelled.
        ToolStripViewButtonRefresh.PerformClick()

    End Sub

    ''' <summary>
    ''' Renames the focused file in the selected folder through an input box that is prefilled with
    ''' the current name.
    ''' </summary>
    Private Sub RenameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameToolStripMenuItem.Click
        Dim pstrFileToRename As String = IO.Path.Combine(TreeView.SelectedNode.FullPath, ListViewSections.FocusedItem.Text)
        Dim pstrMessage As String
        Dim pstrTitle As String
        Dim pstrDefaultText As String = ListViewSections.FocusedItem.Text
        Dim pstrReturnedValue As String = ListViewSections.FocusedItem.Text

        pstrMessage = "Renaming: " & pstrReturnedValue & vbCrLf & "Enter a new file name:"
        pstrTitle = "Rename File"

        Try
            pstrReturnedValue = InputBox(pstrMessage, pstrTitle, pstrDefaultText)

            ' Cancelling the InputBox returns an empty string and keeping the same name changes
            ' nothing, so both cases skip the rename.
            If Not pstrReturnedValue = pstrDefaultText And Not pstrReturnedValue = "" Then
                ' RenameFile takes only a new file name, not a path; a name containing a path
                ' raises ArgumentException, which is reported below.
                My.Computer.FileSystem.RenameFile(pstrFileToRename, pstrReturnedValue)
                ' The list item is renamed in place instead of refreshing the view. The preview is
                ' cleared because it may still show the file under its old name.
                ListViewSections.FocusedItem.Text = pstrReturnedValue
                rtbMainExplorerPreview.Clear()
            End If

        Catch ex As Exception
            MsgBox("There is a problem renaming the file." & vbCrLf & ex.Message)
        End Try

    End Sub

    Private Sub ExpandToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandToolStripMenuItem.Click
        TreeView.SelectedNode.Expand()
    End Sub

    Private Sub CollapseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseToolStripMenuItem.Click
        TreeView.SelectedNode.Collapse()
    End Sub

    ''' <summary>
    ''' Makes the selected tree folder the root of the explorer and stores it as the home folder
    ''' setting.
    ''' </summary>
    Private Sub SetAsHomeFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetAsHomeFolderToolStripMenuItem.Click
        Dim pstrMsg As String
        Dim pstrHomeFolder As String = Nothing

        Try
            If IsNothing(TreeView.SelectedNode.FullPath) Then
                ' Falls back to the current root when the node has no path; if no node is selected
                ' at all, the exception path below explains what to do.
                pstrHomeFolder = pstrCurrentRootPath
            Else
                pstrHomeFolder = TreeView.SelectedNode.FullPath
            End If

            If IO.Directory.Exists(pstrHomeFolder) Then
                pstrCurrentRootPath = pstrHomeFolder
                My.Settings.HomeFolderPath = pstrHomeFolder
                ' When import and export paths are linked, the import target follows the new home
                ' folder.
                If My.Settings.SettingsImportExportPathLinked Then pstrImportToFolderPath = pstrHomeFolder
                ' The tree is rebuilt from pstrCurrentRootPath, so the root must be assigned
                ' first.
                PopulateTreeView()

                ' The icon is set after PopulateTreeView, because the rebuild replaces the nodes.
                TreeView.TopNode.SelectedImageIndex = 5
                TreeView.TopNode.ImageIndex = 5

            Else
                pstrMsg = "The indicated folder " & pstrHomeFolder & "does not exist, or there is some problem accessing it. The new location will not be used."
                Dim pstrTitle As String = "Directory not Found!"
                MsgBox(pstrMsg, MsgBoxStyle.OkOnly, pstrTitle)
            End If
        Catch ex As Exception
            pstrMsg = "The Home folder was not changed. Left-click a folder before trying set it as the Home folder."
            MsgBox(pstrMsg)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the help file's table of contents when the HelpProvider namespace points to an
    ''' existing file; otherwise it shows the missing path.
    ''' </summary>
    Private Sub ToolStripButtonViewHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonViewHelp.Click
        Dim pstrMsg As String = Nothing

        If System.IO.File.Exists(Me.HelpProviderMainExplorer.HelpNamespace) Then
            Help.ShowHelp(Me, Me.HelpProviderMainExplorer.HelpNamespace, HelpNavigator.TableOfContents)
        Else
            MsgBox("The DataLink Help file is not available. " & Me.HelpProviderMainExplorer.HelpNamespace, MsgBoxStyle.OkOnly, "Help File Missing")
        End If

    End Sub

    ''' <summary>
    ''' Handles the same Click as ToolStripButtonViewHelp_Click, so one click both opens help and
    ''' toggles the title-bar Help button.
    ''' </summary>
    Private Sub HelpButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonViewHelp.Click
        Dim pstrMsg As String = Nothing
        ' Windows Forms shows the title-bar Help button only when both Maximize and Minimize boxes
        ' are off, so all three are switched together.
        If HelpButton = False Then

            MaximizeBox = False
            MinimizeBox = False
            HelpButton = True
            pstrMsg = "Click the Help button in the title bar, then click a control to see a Help tooltip for the control. " & _
                                    " Click on a control and press F1 to invoke the Help system. " & _
                                    "Click this Help button again to restore th Minimize and Maximize buttons in the Title Bar."
            MsgBox(pstrMsg)
        Else
            HelpButton = False
            MaximizeBox = True
            MinimizeBox = True

        End If

    End Sub

    ''' <summary>
    ''' Renames the selected folder in place. Only the root node is refused here, and Finally shows
    ''' and logs pstrMsg on every path.
    ''' </summary>
    Private Sub RenameToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameToolStripMenuItem1.Click
        Dim pstrMsg As String = "Renaming Folder"
        Dim pstrSelectedFolderName As String = Nothing
        Dim pstrSelectedFolderPath As String
        Dim pstrNewFolderName As String = Nothing

        TreeView.SelectedNode = tvnTreeViewSelectedNode

        Try
            If TreeView.SelectedNode.FullPath = TreeView.Nodes(0).FullPath Then
                pstrMsg = "The top most Home Folder may not be renamed." & TreeView.SelectedNode.Text
                Return
            ElseIf TreeView.SelectedNode.Text = Nothing Or IsNothing(TreeView.SelectedNode.FullPath) Then
                pstrMsg = "Please select a folder before renaming " & TreeView.SelectedNode.Text
                Return
            Else
                pstrSelectedFolderPath = TreeView.SelectedNode.FullPath
                pstrSelectedFolderName = TreeView.SelectedNode.Text

                ' Cancelling the InputBox returns an empty string, which the length check below
                ' treats as a cancel.
                pstrNewFolderName = InputBox("Rename the folder: " & pstrSelectedFolderName & vbCrLf & "to:", "Enter the New Folder Name")
                If pstrNewFolderName.Length = 0 Then
                    pstrMsg = "Rename Folder was cancelled"
                    Return
                Else
                    ' RenameDirectory takes only the new name, not a path, so the folder stays in
                    ' its parent.
                    My.Computer.FileSystem.RenameDirectory(TreeView.SelectedNode.FullPath, pstrNewFolderName)
                    pstrMsg = "Folder: " & pstrSelectedFolderName & " has been renamed to: " & pstrNewFolderName
                    ToolStripViewButtonRefresh.PerformClick()
                End If
            End If

        Catch ex As ArgumentException
            pstrMsg = "The path is not valid for one of the following reasons: it is a zero-length string, it contains only white space, it contains invalid characters, or it is a device path (starts with \\.\)"
        Catch ex As Exception
            pstrMsg = "The selected folder cannot be renamed. Folder Path:" & TreeView.SelectedNode.FullPath & vbCrLf & "Folder name: Error: " & pstrSelectedFolderName & ex.Message
        Finally
            MsgBox(pstrMsg)
            WriteToLog(pstrMsg, False)
        End Try

    End Sub

    ''' <summary>
    ''' Sends the selected folder and its contents to the Recycle Bin after a Yes/No question. Each
    ''' branch shows its own message, and Finally only logs it.
    ''' </summary>
    Private Sub DeleteFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteFolderToolStripMenuItem.Click
        Dim pstrMsg As String = "Deleting Folder"
        Dim pstrSelectedFolderName As String = Nothing

        TreeView.SelectedNode = tvnTreeViewSelectedNode

        Try
            If TreeView.SelectedNode.FullPath = TreeView.Nodes(0).FullPath Then
                pstrMsg = "The top most Home Folder may not be deleted." & TreeView.SelectedNode.Text
                MsgBox(pstrMsg)
                Return
            ElseIf TreeView.SelectedNode.Text = Nothing Or IsNothing(TreeView.SelectedNode.FullPath) Then
                pstrMsg = "Please select a folder before deleting " & TreeView.SelectedNode.Text
                MsgBox(pstrMsg)
                Return
            Else
                Dim pstrSelectedFolderPath As String = TreeView.SelectedNode.FullPath
                pstrSelectedFolderName = TreeView.SelectedNode.Text
                pstrMsg = "Are you sure that you want to move the folder: " & pstrSelectedFolderName & " and all of it's contents to the Recycle Bin?"

                ' The question is asked here, since Mono's runtime shows no shell confirmation for
                ' AllDialogs. As with ThrowException, answering No raises OperationCanceledException,
                ' which reaches the general catch and is logged as "not deleted". Deleted folders go
                ' to the Recycle Bin, so they can be restored.
                If MsgBox(pstrMsg, MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Throw New OperationCanceledException()
                My.Computer.FileSystem.DeleteDirectory(pstrSelectedFolderPath, FileIO.UIOption.AllDialogs, FileIO.RecycleOption.SendToRecycleBin, FileIO.UICancelOption.ThrowException)
                pstrMsg = "Folder: " & pstrSelectedFolderName & " has been deleted."

                ToolStripViewButtonRefresh.PerformClick()

            End If

        Catch ex As ArgumentException
            pstrMsg = "The path is not valid for one of the following reasons: it is a zero-length string, it contains only white space, it contains invalid characters, or it is a device path (starts with \\.\)"
            MsgBox(pstrMsg)
        Catch ex As IOException
            pstrMsg = "The folder cannot be deleted. " & _
                "Either the user does not have permission to delete this folder, " & _
                "or a file in the folder is in use." & vbCrLf & ex.Message

            MsgBox(pstrMsg)
        Catch ex As Exception
            ' Also reached by OperationCanceledException when the user answers No, so the log
            ' records a declined deletion as not deleted.
            pstrMsg = "The folder was not deleted." & vbCrLf & TreeView.SelectedNode.FullPath & vbCrLf & vbCrLf & ex.Message
            MsgBox(pstrMsg)
        Finally

            WriteToLog(pstrMsg, False)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the update form through its default instance.
    ''' </summary>
    Private Sub UpdateLorbeTroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateLorbeTroToolStripMenuItem.Click

        frmMainUpdate.Show()

    End Sub

    ''' <summary>
    ''' Writes the factory defaults into My.Settings and the matching form fields. It shows the
    ''' welcome text only when FirstTimeStartup is set, and clears that flag at the end so later
    ''' calls skip the greeting.
    ''' </summary>
    Public Sub ResetToDefaultSettings()

        Dim pstrWelcomeMsg As String

        Dim intHeight As Integer
        Dim intWidth As Integer
        Dim intLocationX As Integer
        Dim intLocationY As Integer
        Dim pLocationPoint As Point

        If My.Settings.FirstTimeStartup = True Then
            pstrWelcomeMsg = "Welcome to the LorbeTro DataLink program. " & _
                    "Please go to the Settings dialog and select your type of LorbeTro and select where you would like to look " & _
                    "for and save LorbeTro files."
            MsgBox(pstrWelcomeMsg)
        End If

        'Set default application settings
        pstrAnalyzerPath = My.Application.Info.DirectoryPath & "\LorbeTro_Pro_Analyzer.xls"
        pstrHomeFolderPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        pstrImportToFolderPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        pstrPreviousPath = pstrHomeFolderPath
        pstrLorbeTroModel = "LorbeTro Pro Plus"
        My.Settings.LorbeTroModel = pstrLorbeTroModel

        My.Settings.SearchForProPlus = True
        My.Settings.PromptforConnectionsScreen = True

        My.Settings.APPManualDownload = False
        My.Settings.SearchForMultipleAPP = False

        My.Settings.OpenDefaultFolderOnStartup = True
        My.Settings.SameAsHomeFolder = True
        My.Settings.SameAsLastTime = False

        My.Settings.SettingsImportExportPathLinked = True

        My.Settings.AnalyzerPath = pstrAnalyzerPath
        ' Both paths hold the My Documents folder, so the home and import settings end up equal.
        My.Settings.ImportToFolderPath = pstrHomeFolderPath
        My.Settings.HomeFolderPath = pstrImportToFolderPath

        My.Settings.StartDownloadOnOpen = False
        My.Settings.cbxShowXMLChecked = False
        My.Settings.cbxShowTXTChecked = False

        My.Settings.WriteToLog = False
        My.Settings.UpdateInterval = "Every 6 Months"
        ' Records today as the last update date, so the update interval is counted from the reset.
        My.Settings.UpdateLastDate = Today
        My.Settings.CompanyName = "ALLARIA Instruments"
        pstrCurrentRootPath = pstrHomeFolderPath
        ' The same rate is kept in the field and the setting, because ReceiveSerialData reads the
        ' setting when it opens the port.
        pintBaudRate = 19200
        My.Settings.BaudRate = pintBaudRate
        My.Settings.PortName = "COM1"

        My.Settings.frmMainExplorerRichTextBox1Font = New Font("Courier New", 8)

        intHeight = 540
        intWidth = 700
        intLocationX = 10
        intLocationY = 10
        ' A single point is used for the main window and the download dialog, so both open at (10,
        ' 10).
        pLocationPoint = New Point(intLocationX, intLocationY)

        'Set the default screen and dialog locations and sizes.

        My.Settings.frmMainExplorerHeight = intHeight
        My.Settings.frmMainExplorerWidth = intWidth
        My.Settings.frmMainExplorerLocationX = intLocationX
        My.Settings.frmMainExplorerLocationY = intLocationY

        My.Settings.frmMainExplorerLocation = pLocationPoint
        My.Settings.frmDownloadDialogLocation = pLocationPoint

        ' The font is applied to the preview at once; the other settings take effect where they
        ' are read.
        rtbMainExplorerPreview.Font = My.Settings.frmMainExplorerRichTextBox1Font
        My.Settings.FirstTimeStartup = False

    End Sub

    ''' <summary>
    ''' Offers to save the preview text as a file only when there is text and it came from a
    ''' download. Returns True only when a file was written; every other path ends at End Function
    ''' and returns False.
    ''' </summary>
    Public Function SaveDownloadedFile() As Boolean

        Try
            If rtbMainExplorerPreview.TextLength > 0 And pbDownloaded = True Then
                If MessageBox.Show("Do you wish to save the current downloaded section?", "Save File?", _
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' Each accepted prompt moves the section counter forward by one, for example
                    ' from Section3 to Section4, even if the dialog is then cancelled.
                    pintDocumentNumber = pintDocumentNumber + 1
                    pstrTempFileName = "Section" + pintDocumentNumber.ToString

                    SaveFileDialog1.Title = "Enter a file name"
                    SaveFileDialog1.InitialDirectory = My.Settings.HomeFolderPath
                    SaveFileDialog1.Filter = "Comma Separated Values File (*.csv)|*.csv|All Files (*.*)|*.*"

                    If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        ' Saved as plain text, so no rich-text formatting is written.
                        rtbMainExplorerPreview.SaveFile(SaveFileDialog1.FileName, RichTextBoxStreamType.PlainText)
                        Return True
                    Else
                        Return False
                    End If
                End If
            End If

        Catch ex As Exception
            ' An error in the first attempt is only logged; the prompt below then runs again.
            Msg = "SaveDownloadedFile: " & ex.Message
            WriteToLog(Msg, False)

        End Try

        ' Reached when the first block did not return: after an exception, or when the user
        ' answered No, in which case the question is asked again.
        If rtbMainExplorerPreview.TextLength > 0 And pbDownloaded = True Then
            If MessageBox.Show("Do you wish to save the current downloaded section?", "Save File?", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                pintDocumentNumber = pintDocumentNumber + 1
                pstrTempFileName = "Section" + pintDocumentNumber.ToString

                SaveFileDialog1.Title = "Enter a file name"
                SaveFileDialog1.InitialDirectory = My.Settings.HomeFolderPath
                SaveFileDialog1.Filter = "Comma Separated Values File (*.csv)|*.csv|All Files (*.*)|*.*"

                If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Return False

                rtbMainExplorerPreview.SaveFile(SaveFileDialog1.FileName, RichTextBoxStreamType.PlainText)
                Return True
            End If
        End If

    End Function

    ''' <summary>
    ''' Reads lines from the configured serial port into the preview and returns everything
    ''' received. It waits up to 20 seconds for the first line and 500 ms for each line after it.
    ''' </summary>
    Public Function ReceiveSerialData() As String
        Dim pstrDataReceivedIn As String = "" ''Original Data Received from the Serial Port

        Dim pstrDataToDisplay As String = ""
        Dim pstrFirstBuffer As String
        ' Seeded with a value that differs from the empty receive buffer, so the loop test cannot
        ' stop the loop before the first read.
        Dim pstrSecondBuffer As String = "Nobody"

        'Possible outcomes variables
        Dim pstrFailCode As String = "No data received from LorbeTro in 20 seconds. Try again.)"
        ' Stays True only while no line has arrived, so the timeout handler can tell "nothing
        ' sent" from the normal end of a transfer.
        Dim pbFirstPass As Boolean = True

        Dim pintProgressCounter As Integer = 1
        Dim pintProgressBarSteps As Integer = 500
        Dim pintPercentCompleted As Integer = 1
        Dim pstrStatusMessage As String = Nothing

        ' A line equal to this marker ends the loop; it has already been appended, so the returned
        ' text includes it.
        Const LorbeTroEndOfData As String = "</csv>"

        Dim x As Integer
        Dim pintBytesAvailable As Integer

        Try
            'Set up the serial port and select the appropriate port.
            Using ThePort As SerialPort = My.Computer.Ports.OpenSerialPort(My.Settings.PortName) ' Single stop bit and 8 data bits is implied.
                ThePort.BaudRate = My.Settings.BaudRate
                ThePort.ReadTimeout = 20000

                ThePort.DiscardNull = True

                ''''''The following code receives the data sent from the LorbeTro

                Do Until pstrFirstBuffer = LorbeTroEndOfData Or pstrDataReceivedIn = pstrSecondBuffer
                    pintProgressCounter += 1
                    pstrSecondBuffer = pstrDataReceivedIn

                    'Reads the buffers until the port times out.
                    pstrFirstBuffer = ThePort.ReadLine

                    ' After the first line arrives, a 500 ms gap counts as the end of the transfer
                    ' and raises TimeoutException.
                    ThePort.ReadTimeout = 500

                    pbFirstPass = False

                    ' Integer steps of 500 lines: after 250 lines this gives 0, and after 1000
                    ' lines it gives 2.
                    pintPercentCompleted = Int(pintProgressCounter / pintProgressBarSteps)

                    If pstrFirstBuffer Is Nothing Then
                        Exit Do
                    End If

                    ' ReadLine removes the line ending, so the port's NewLine is put back to keep
                    ' the lines apart.
                    pstrDataReceivedIn = pstrDataReceivedIn & pstrFirstBuffer & ThePort.NewLine
                    ' The preview is rewritten with the whole buffer after every line, so the user
                    ' sees data as it arrives.
                    rtbMainExplorerPreview.Text = pstrDataReceivedIn

                Loop

            End Using 'End the Using ThePort As Serial Port 


        Catch ex As TimeoutException
            ' Only a timeout before any line arrived counts as a failure to the user; a later
            ' timeout is the normal end of the data.
            If pbFirstPass = True Then
                MessageBox.Show(pstrFailCode)
            End If
            pstrDataToDisplay = ex.Message

        Catch ex As InvalidOperationException
            pstrDataToDisplay = ex.Message

        Catch ex As UnauthorizedAccessException
            pstrDataToDisplay = ex.Message

        Catch ex As Exception
            pstrDataToDisplay = ex.Message

        Finally
            ' Logs the exception text, or an empty string when the loop ended on the marker.
            WriteToLog(pstrDataToDisplay, False)
        End Try

        ' Assigned after Try, so whatever arrived before a timeout or other error is still
        ' returned.
        ReceiveSerialData = pstrDataReceivedIn
    End Function


    ''' <summary>
    ''' Keeps the UI responsive while waiting. dblTime is a DateAndTime.Timer reading in seconds
    ''' since midnight, and the loop runs until dblWait plus a fixed half second has passed after
    ''' it.
    ''' </summary>
    Public Sub WaitDoEvents(ByVal dblTime As Double, Optional ByVal dblWait As Double = 0.5)

        ' this loop executes until the stop time comes
        Do While DateAndTime.Timer <= dblTime + dblWait + 0.5
            Application.DoEvents()
        Loop

    End Sub

End Class
