' Builds and maintains the explorer form's folder tree, loading each folder level only when it is
' needed. PopulateTreeViewRoot, PopulateTreeView and PopulateTreeViewDrives rebuild the tree,
' either from the shared root path pstrCurrentRootPath or from the machine's drives.
' GetSubDirectories and EnumerateChildren then add the child folder nodes. A folder that has
' subfolders gets one child with empty text as a placeholder, and BeforeExpand or a node click
' later swaps it for the real children. Icons come from comparing node paths with the home and
' import folder paths in My.Settings, and the window's size and location are stored there on
' closing.
Imports System.IO

Partial Public Class frmMainExplorer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form closes. Forcing the Normal state first makes the saved height, width and
    ''' location the restored bounds, so a maximized or minimized window does not store its
    ''' maximized size or its off-screen minimized position.
    ''' </summary>
    Private Sub frmMainExplorer_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Reset window state
        WindowState = FormWindowState.Normal

        'Retain size and location
        If WindowState = FormWindowState.Normal Then
            My.Settings.frmMainExplorerHeight = Me.Size.Height
            My.Settings.frmMainExplorerWidth = Me.Size.Width
            My.Settings.frmMainExplorerLocation = Me.Location
        End If

        'Save size and location
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Shows only the root path as a single node with a placeholder child. Calling Expand raises
    ''' BeforeExpand, which swaps the placeholder for the real first level through
    ''' EnumerateChildren, so no folders are read here.
    ''' </summary>
    Private Sub PopulateTreeViewRoot()

        'Requires drive volume to be in volume list.
        'Key parameters

        Dim rNode As TreeNode = New TreeNode
        ' DirectoryInfo does not touch the disk when it is built, so a missing root path does not
        ' fail at this point.
        Dim dirInfoRoot As New System.IO.DirectoryInfo(pstrCurrentRootPath)

        Try
            TreeView.Nodes.Clear()
            rNode.ImageIndex = 0

            'Set image for network locations.
            If pstrCurrentRootPath.Contains("\\") Or pstrCurrentRootPath.Contains("//") Then
                rNode.ImageIndex = 8
                rNode.SelectedImageIndex = 8

            End If
            If Trim(pstrCurrentRootPath) = Trim(My.Settings.HomeFolderPath) Then 'Current folder is the Home if.
                rNode.ImageIndex = 5
                rNode.SelectedImageIndex = 5
            End If

            rNode.Text = pstrCurrentRootPath
            rNode.Tag = dirInfoRoot
            TreeView.Nodes.Add(rNode)

            rNode.Nodes.Add("")
            rNode.Expand()

        Catch ex As Exception
            ' Any failure while building the first node shows the exception and then ends the
            ' whole application with End.
            MsgBox("Cannot create initial node:" & ex.ToString)
            End
        End Try
        tssStatus.Text = "Select a file to view."
        SaveAsToolStripMenuItem.Enabled = False
        ExportToExcelToolStripMenuItem.Enabled = False

    End Sub

    ''' <summary>
    ''' Rebuilds the tree from pstrCurrentRootPath, reading its first level at once through
    ''' GetSubDirectories. If that path does not exist, it falls back to the user's Documents
    ''' folder. The list view is cleared as well, so no old folder contents stay on screen.
    ''' </summary>
    Private Sub PopulateTreeView()
        'Requires drive volume to be in volume list.
        'Key parameters

        Dim Root As TreeNode = Nothing

        Dim currentUserDirectory As New System.IO.DirectoryInfo(My.Computer.FileSystem.SpecialDirectories.MyDocuments)

        Dim dirInfoRoot As New System.IO.DirectoryInfo(pstrCurrentRootPath)
        Dim strMsg As String = "No Message"

        Dim blnAuth As Boolean = My.User.IsAuthenticated
        Dim strName As String = My.User.Name


        ''Load  at this location
        tssStatus.Text = "Refreshing Listing, Please wait..."

        Cursor.Current = Cursors.WaitCursor


        Try
            TreeView.Nodes.Clear()
            ListViewSections.Items.Clear()

            ' Exists is false for a missing or unreachable path, which sends control to the
            ' Documents fallback below.
            If dirInfoRoot.Exists Then

                Root = New TreeNode(dirInfoRoot.Name)
                Root.Tag = dirInfoRoot

                ' Node text is the full root path, not just the folder name, so each descendant's
                ' FullPath (texts joined by the tree's path separator) is a usable disk path, for
                ' example C:\Data plus Reports gives C:\Data\Reports.
                Root.Text = pstrCurrentRootPath

                'Set image for network locations.
                If pstrCurrentRootPath.Contains("\\") Or pstrCurrentRootPath.Contains("//") Then
                    Root.ImageIndex = 8
                    Root.SelectedImageIndex = 8

                End If
                'Are you now viewing the home directory path? If yes set icon accordingly.
                If Trim(pstrCurrentRootPath) = Trim(My.Settings.HomeFolderPath) Then
                    Root.ImageIndex = 5
                    Root.SelectedImageIndex = 5
                End If

                strMsg = "Populating Tree with Folder Information. " & Root.Text
                tssStatus.Text = strMsg
                ' Only the top level is listed here; deeper levels arrive as placeholders that are
                ' filled in on expand.
                GetSubDirectories(dirInfoRoot.GetDirectories("*.*", SearchOption.TopDirectoryOnly), Root)

                TreeView.Nodes.Add(Root)
                tssStatus.Text = Root.FullPath

            Else
                'This is the main current user's folder My Documents
                Root = New TreeNode(currentUserDirectory.Name)
                Root.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                strMsg = "Populating Tree with default user path" & Root.Text
                tssStatus.Text = strMsg

                'Assign DirectoryInfo object to Tag property.
                Root.Tag = currentUserDirectory
                'Add to root
                GetSubDirectories(currentUserDirectory.GetDirectories(), Root)

                TreeView.Nodes.Add(Root)

                If Trim(pstrCurrentRootPath) = Trim(My.Settings.HomeFolderPath) Then 'Current folder is the Home if.
                    Root.ImageIndex = 5
                    Root.SelectedImageIndex = 5

                End If
                tssStatus.Text = Root.FullPath
            End If

        Catch ex As TimeoutException
            strMsg = "Timeout Exception: " & ex.Message
            WriteToLog(strMsg, False)
        Catch ex As InvalidOperationException
            strMsg = "Invalid Operation Exception: " & ex.Message
            WriteToLog(strMsg, False)
        Catch ex As UnauthorizedAccessException
            ' Access failures record the user name and whether the user is authenticated, so a
            ' permission problem can be told apart in the log. Every catch only logs, and the
            ' steps after the Try block still run.
            strMsg = strName.ToString & " Is Authenticated? " & blnAuth.ToString & ". Unauthorized Access Exception: " & ex.Message
            WriteToLog(strMsg, False)
        Catch ex As PathTooLongException
            strMsg = "Path Too Long: " & ex.Message
            WriteToLog(strMsg, False)
        Catch ex As Exception
            strMsg = "PopulateTreeView: " & ex.Message
            WriteToLog(strMsg, False)
        Finally

        End Try

        ' Root can be non-null even when an exception came before Nodes.Add. In that case
        ' Root.TreeView is still Nothing, and checking it keeps Sort from being called on a node
        ' that is not in the tree.
        If Root IsNot Nothing Then
            Root.Expand()
            If Root.TreeView IsNot Nothing Then
                Root.TreeView.Sort()
            End If
        End If

        SetAsHomeFolderToolStripMenuItem.Enabled = False
        Cursor.Current = Cursors.Default

        tssStatus.Text = "Select a file to view."
        SaveAsToolStripMenuItem.Enabled = False
        ExportToExcelToolStripMenuItem.Enabled = False

    End Sub

    ''' <summary>
    ''' Lists one top-level node per drive whose root directory exists, such as C:\, and then adds a
    ''' fixed node labelled Network. Drive subfolders are read one level deep straight away.
    ''' </summary>
    Private Sub PopulateTreeViewDrives()

        'Requires drive volume to be in volume list.
        'Key parameters

        Dim Root As TreeNode = Nothing

        Dim currentUserDirectory As New System.IO.DirectoryInfo(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        Dim drives As System.IO.DriveInfo()
        Dim drive As System.IO.DriveInfo
        Dim dirInfoRoot As New System.IO.DirectoryInfo(pstrCurrentRootPath)
        Dim strMsg As String = "No Message"

        Dim blnAuth As Boolean = My.User.IsAuthenticated
        Dim strName As String = My.User.Name


        ''Load  at this location
        tssStatus.Text = "Refreshing Listing, Please wait..."

        Cursor.Current = Cursors.WaitCursor


        Try
            TreeView.Nodes.Clear()
            ListViewSections.Items.Clear()


            Dim drivetree As TreeNode = Nothing

            drives = System.IO.DriveInfo.GetDrives()

            For Each drive In drives

                drivetree = New TreeNode(drive.Name)

                dirInfoRoot = New System.IO.DirectoryInfo(drive.Name)


                ' A drive with no ready volume, such as an empty card reader, reports that its
                ' root does not exist and is skipped.
                If dirInfoRoot.Exists Then

                    Root = New TreeNode(dirInfoRoot.Name)
                    Root.Tag = dirInfoRoot

                    Root.Text = dirInfoRoot.Name
                    strMsg = "Populating Tree with Folder Information. " & Root.Text
                    tssStatus.Text = strMsg
                    GetSubDirectories(dirInfoRoot.GetDirectories("*.*", SearchOption.TopDirectoryOnly), Root)

                    TreeView.Nodes.Add(Root)
                    tssStatus.Text = Root.FullPath

                    ' Image 6 is given only to drive nodes, and it is set after the node has
                    ' already been added to the tree.
                    Root.ImageIndex = 6

                End If

            Next drive

            ''Add "Network Folders to root
            Root = New TreeNode(dirInfoRoot.Name)
            Root.Tag = dirInfoRoot

            ' The Network node gets no placeholder child, so it never expands. A click on it is
            ' caught in TreeView_NodeMouseClick by image 7 and this text.
            Root.Text = "Network"

            strMsg = "Populating Tree with Folder Information. " & Root.Text
            tssStatus.Text = strMsg

            TreeView.Nodes.Add(Root)

            Root.ImageIndex = 7
            Root.SelectedImageIndex = 7

            tssStatus.Text = Root.FullPath

        Catch ex As TimeoutException
            strMsg = "Timeout Exception: " & ex.Message
            WriteToLog(strMsg, False)
        Catch ex As InvalidOperationException
            strMsg = "Invalid Operation Exception: " & ex.Message
            WriteToLog(strMsg, False)
        Catch ex As UnauthorizedAccessException
            strMsg = strName.ToString & " Is Authenticated? " & blnAuth.ToString & ". Unauthorized Access Exception: " & ex.Message
            WriteToLog(strMsg, False)
        Catch ex As PathTooLongException
            strMsg = "Path Too Long: " & ex.Message
            WriteToLog(strMsg, False)
        Catch ex As Exception
            strMsg = "PopulateTreeViewDrives: " & ex.Message
            WriteToLog(strMsg, False)
        Finally

        End Try

        Cursor.Current = Cursors.Default

        tssStatus.Text = "Select a file to view."
        SaveAsToolStripMenuItem.Enabled = False
        ExportToExcelToolStripMenuItem.Enabled = False

    End Sub

    ''' <summary>
    ''' Adds a node for each given directory under nodeToAddTo. A directory that has subdirectories
    ''' also gets an empty-text placeholder child, so the expand arrow shows without reading deeper
    ''' levels.
    ''' </summary>
    Private Sub GetSubDirectories(ByVal subDirs() As System.IO.DirectoryInfo, ByVal nodeToAddTo As TreeNode)

        Dim subTreeNode As TreeNode

        Dim strFunctionCalled As String = "GetSubDirectories"
        Dim strMsg As String = "No Message"
        Dim blnCurrentUserD As Boolean = My.User.IsAuthenticated
        Dim strCurrentUserName As String = My.User.Name
        On Error GoTo NoMore
        For Each subDir As System.IO.DirectoryInfo In subDirs
            subTreeNode = New TreeNode(subDir.Name, 0, 0)
            subTreeNode.Tag = subDir
            subTreeNode.ImageKey = "folder"
            ' The constructor set both image indices to 0; only ImageIndex moves to 1 here, so the
            ' selected image stays 0.
            subTreeNode.ImageIndex = 1


            ' The import-to folder from settings is marked with image 5, using the full path
            ' compared after trimming.
            If Trim(subDir.FullName) = Trim(My.Settings.ImportToFolderPath) Then 'Current folder is the Import To
                subTreeNode.ImageIndex = 5
            End If


            'If the directory has sub directories add the place holder
            If subDir.GetDirectories("*", SearchOption.TopDirectoryOnly).Length <> 0 Then
                subTreeNode.Nodes.Add("")
            End If
            nodeToAddTo.Nodes.Add(subTreeNode)

        Next
        Exit Sub
' Any error, such as access denied on one folder, is logged with its message. Execution then
' resumes at the next statement, so one bad folder does not stop the rest of the listing.
NoMore:

        ' Handle error here.
        Select Case Err.GetException.Message
            Case "None"

                strFunctionCalled = "GetSubDirectories: None"
                WriteToLog(strFunctionCalled, False)
                Resume Next

            Case Else

                strFunctionCalled = "GetSubDirectories: " & Err.GetException.Message
                WriteToLog(strFunctionCalled, False)
                Resume Next
        End Select

        Resume Next
    End Sub

    ''' <summary>
    ''' Renames a folder on disk after its label is edited in place. If the rename is refused or
    ''' fails, CancelEdit puts the old label back on the node.
    ''' </summary>
    Private Sub TreeView_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles TreeView.AfterLabelEdit
        ' The e.Label is NULL if the user did not edit the label
        ' or pressed ESC.

        Dim NewFullPath As String = Nothing
        Dim OriginalFolderName As String = Nothing
        Dim NewFolderName As String = Nothing

        If e.Label Is Nothing Then

            Exit Sub

        Else
            Try

                ' While this event runs the node still holds its old text, so
                ' SelectedNode.FullPath is the existing folder path, which is the source path for
                ' RenameDirectory.
                NewFullPath = TreeView.SelectedNode.FullPath
                OriginalFolderName = TreeView.SelectedNode.Text

                ' The root node of the tree cannot be renamed. The rename is refused before
                ' any folder is touched.
                If TreeView.SelectedNode.FullPath = TreeView.Nodes(0).FullPath Then
                    Msg = "The top most Home Folder may not be renamed." & TreeView.SelectedNode.Text
                    MsgBox(Msg)
                    e.CancelEdit = True
                    Exit Sub
                End If

                If TreeView.SelectedNode.Text = Nothing Or IsNothing(TreeView.SelectedNode.FullPath) Then
                    Msg = "Please select a folder before renaming " & TreeView.SelectedNode.Text
                    MsgBox(Msg)
                    Exit Sub
                End If

                NewFolderName = e.Label

                ' A blank name or one starting with "." is rejected, and CancelEdit puts the old
                ' label back.
                If Microsoft.VisualBasic.Left(NewFolderName, 1) = "." Or NewFolderName = "" Then
                    e.CancelEdit = True
                    MsgBox("The new folder name must not be blank. Folder name change cancelled.", MsgBoxStyle.OkOnly, "Renaming of folder cancelled")
                ElseIf Not NewFolderName = OriginalFolderName And Not NewFolderName = "" Then

                    My.Computer.FileSystem.RenameDirectory(TreeView.SelectedNode.FullPath, NewFolderName)
                    ' The node text is updated only after the rename on disk succeeds. If
                    ' RenameDirectory throws, the catch below cancels the edit instead.
                    TreeView.SelectedNode.Text = NewFolderName

                    rtbMainExplorerPreview.Clear()

                End If
            Catch ex As Exception
                MsgBox("There is a problem renaming the folder." & vbCrLf & ex.Message)
                e.CancelEdit = True
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Loads a node's children the first time it opens. A node whose only child has empty text is
    ''' still holding its placeholder, which is removed before EnumerateChildren reads the real
    ''' subfolders.
    ''' </summary>
    Private Sub TreeView_BeforeExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TreeView.BeforeExpand
        ' Populate this node with its child folders.  

        ' If this node's placeholder child is there, remove
        ' it and populate the node with its child folders.
        Try
            If e.Node.GetNodeCount(False) = 1 And e.Node.Nodes.Item(0).Text = "" Then
                e.Node.Nodes.Item(0).Remove()
                EnumerateChildren(e.Node)
            End If

        Catch ex As Exception
            MsgBox("Unable to expand " & e.Node.FullPath & ":" & ex.ToString)
        End Try
        ' Any node with children gets image 1 here. This also replaces a home image 5, which
        ' TreeView_AfterExpand then puts back because it runs after this handler.
        If e.Node.GetNodeCount(False) > 0 Then
            e.Node.ImageIndex = 1
            e.Node.SelectedImageIndex = 1
        End If

    End Sub

    Private Sub TreeView_AfterExpand(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterExpand
        Dim oNode As TreeNode = e.Node
        ' Selecting the node that was just expanded highlights it.
        TreeView.SelectedNode = e.Node

        Try
            ' When the root is a drive such as C:\, the path separator is added again, so a child
            ' path reads C:\\Data. Collapsing the double backslash lets that path match a home
            ' path stored as C:\Data.
            If Trim(oNode.FullPath) = Trim(My.Settings.HomeFolderPath) Or (Trim(Replace(oNode.FullPath, "\\", "\")) = Trim(My.Settings.HomeFolderPath)) Then
                oNode.ImageIndex = 5
                oNode.SelectedImageIndex = 5
            End If

        Catch ex As Exception
            MsgBox("Unable to expand " & e.Node.FullPath & ":" & ex.ToString)
        End Try


        'Code above highlights the TreeNode you have clicked with the lighter blue to show the node that has been selected.
    End Sub

    ''' <summary>
    ''' Adds one node for each subdirectory of the folder at oParent.FullPath. A child that has
    ''' subfolders gets its own placeholder, so the tree keeps loading one level at a time on each
    ''' expand.
    ''' </summary>
    Private Sub EnumerateChildren(ByVal oParent As TreeNode)

        'This handles the recursive expanding of tree nodes. Need to assure an extra space for folders to expand.
        Dim oChild As System.IO.DirectoryInfo
        ' Adding a backslash and a space and then trimming adds only a trailing backslash. For
        ' example, C:\Data becomes C:\Data\ and is then listed as a directory.
        Dim oDirectoryInfo As New System.IO.DirectoryInfo(String.Concat(oParent.FullPath, Microsoft.VisualBasic.ChrW(92), " ").TrimEnd())

        Dim oCurrentInfo As New System.IO.DirectoryInfo(oParent.FullPath)


        ' A drive root path already ends in :\, and adding another backslash would give C:\\, so
        ' the plain path is used instead.
        If Microsoft.VisualBasic.Right(oParent.FullPath, 2) = ":\" Then
            oDirectoryInfo = oCurrentInfo
        End If

        'Add each child node in this directory

        On Error GoTo NoMore
        For Each oChild In oDirectoryInfo.GetDirectories

            Dim oNewNode As New TreeNode
            oNewNode.Text = oChild.Name
            oNewNode.Tag = oDirectoryInfo
            oNewNode.ImageIndex = 0
            oNewNode.SelectedImageIndex = 0

            oParent.Nodes.Add(oNewNode)

            'If this child has child nodes add the place holder
            Dim oChildDir As New System.IO.DirectoryInfo(String.Concat(oNewNode.FullPath, Microsoft.VisualBasic.ChrW(92), " ").TrimEnd())
            Dim oTestNode As New TreeNode
            Dim intDirCount As Integer

            intDirCount = oChildDir.GetDirectories.Length
            ' Only children that have subfolders get the placeholder and the selected image 1. The
            ' home-folder check is inside this branch as well, so a home folder with no subfolders
            ' keeps image 0.
            If intDirCount > 0 Then
                oNewNode.SelectedImageIndex = 1
                oNewNode.Nodes.Add("")

                If Trim(oNewNode.FullPath) = Trim(My.Settings.HomeFolderPath) Then
                    oNewNode.ImageIndex = 5
                    oNewNode.SelectedImageIndex = 5
                End If
            End If

        Next
        Exit Sub
NoMore:
        ' Errors are logged with the full exception text, and then the loop resumes with the next
        ' statement.
        Dim ex As Exception = Err.GetException
        Msg = "EnumerateChilderen: " & ex.ToString

        WriteToLog(Msg, False)

        Resume Next
    End Sub

    ''' <summary>
    ''' Handles a click on a folder node. It clears the previews, fills in any placeholder children,
    ''' applies the home icon, and passes the node to TreeNodeSelect. The Network node instead
    ''' triggers the view-open toolbar button.
    ''' </summary>
    Private Sub TreeView_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView.NodeMouseClick

        'Once a treenode is selected check for children nodes and populate listview with folders.

        Dim intCounter As Integer

        Dim oNode As TreeNode = e.Node
        ' The clicked node is stored in the form-level tvnTreeViewSelectedNode, where other
        ' handlers of the form can read it.
        tvnTreeViewSelectedNode = e.Node

        If tvnTreeViewSelectedNode.IsExpanded Then

        End If


        rtbMainExplorerPreview.Clear()
        ClearPreviewChart()

        ' This DirectoryInfo is never read; creating one does not touch the disk.
        Dim oDirectoryInfo As New System.IO.DirectoryInfo(e.Node.FullPath)

        Dim oList As ListViewItem = Nothing

        Me.Cursor = Cursors.WaitCursor

        ListViewSections.Items.Clear()

        On Error GoTo NoMore

        Dim numberNodes As Integer = e.Node.GetNodeCount(False)
        Dim intCurrentNode As Integer = 0
        If oNode.ImageIndex = 7 And oNode.Text = "Network" Then

            ' PerformClick raises the toolbar button's Click event as if it had been clicked, and
            ' then the handler returns early.
            ToolStripViewOpenButton.PerformClick()

            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The same placeholder check as in BeforeExpand lets a click load children without the
        ' node being expanded.
        If numberNodes = 1 Then
            If e.Node.Nodes.Item(0).Text = "" Then
                e.Node.Nodes.Item(0).Remove()
                EnumerateChildren(e.Node)
            End If

        End If
        'Are you now viewing the home path? If yes set icon accordingly.
        If Trim(oNode.FullPath) = Trim(My.Settings.HomeFolderPath) Or (Trim(Replace(oNode.FullPath, "\\", "\")) = Trim(My.Settings.HomeFolderPath)) Then
            oNode.ImageIndex = 5
            oNode.SelectedImageIndex = 5
        End If


        intCurrentNode = 0


        TreeNodeSelect(oNode)
        SetAsHomeFolderToolStripMenuItem.Enabled = True
        tssStatus.Text = oNode.FullPath
        ListViewSections.Visible = True
' Normal flow also falls through to this label. In that case Err.GetException returns Nothing, so
' only a real error is logged, and the cursor and menu resets below run on both paths.
NoMore:
        Dim exd As Exception = Err.GetException
        If exd IsNot Nothing Then WriteToLog("TreeView_NodeMouseClick: " & exd.Message, False)

        Me.Cursor = Cursors.Default


        ' The save and export menu items are turned off after every click, and the same happens
        ' after every tree rebuild.
        SaveAsToolStripMenuItem.Enabled = False
        ExportToExcelToolStripMenuItem.Enabled = False

    End Sub

End Class
