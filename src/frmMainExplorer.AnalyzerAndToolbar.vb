' Handles the explorer form's toolbar and menu commands: sending the previewed section into an
' Excel analyzer workbook, exporting a section file through Excel, printing text page by page,
' switching toolbar icon size and display style, navigating folders, opening folders in Windows
' Explorer and showing help. Folder navigation shares two form fields, pstrCurrentRootPath and
' pstrPreviousPath. Open and Go Up copy the current root into the previous one before changing it,
' and Back restores it and reruns the Refresh button's handler. Both Excel commands call
' iCheck_Excel_Version_Installed first and stop when it returns 0. Printing needs pstringToPrint
' to be filled before PrintDocument1 raises PrintPage, and each page handler uses up part of that
' string.
Imports Microsoft.Office.Interop
Imports System.IO

Imports System.Drawing.Text
Imports System.Drawing.Printing 'added to open files for direct printing
Imports System.Drawing
Imports SCI = System.Collections.Generic
Imports System.Runtime.Serialization.Formatters.Binary
Imports RichTextBoxPrintCtrl 'nonstandard print class, copies *.dll to directory, after adding reference need 'imports' to gain access, Recall that "Option Strict On" allows the most error checking, see the project properties dialog

Partial Public Class frmMainExplorer
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sends the text shown in the preview to the analyzer workbook. The preview is written to a
    ''' temporary AQTemp.csv and its first six lines are checked for the expected header and file
    ''' version. The analyzer workbook and the temporary file are then opened through Excel, cells
    ''' A1:S250 are copied from the file into the 'Import and Edit Here' sheet, and the temporary
    ''' file is deleted. Only a result of 2 from iCheck_Excel_Version_Installed reaches this path; 0
    ''' and 1 only show and log a message.
    ''' </summary>
    Private Sub AnalyzerToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadToolStripButtonAnalyzer.Click, AnalyzerToolStripMenuItemAnalyzer.Click
        Dim LorbeTro_Analyzer_Path As String

        Dim strStatus As String
        ' The detected Excel level is logged before any branch, so runs that stop early also
        ' record it.
        Dim intExcel_Version_Installed As Integer = iCheck_Excel_Version_Installed()
        strStatus = "Excel Version: " & intExcel_Version_Installed.ToString
        WriteToLog(strStatus, False)

        Dim folderExportToPath As String
        Dim ExcelApp As Excel.Application

        Try
            Select Case intExcel_Version_Installed
                Case 0 'no version of Excel found
                    strStatus = "Microsoft Excel was not found on this computer. The LorbeTro Pro Analyzer is an Excel file that requires Microsoft Excel."
                    MsgBox(strStatus, MsgBoxStyle.OkOnly, "Excel Not Found. Cannot Open Analyzer")
                    WriteToLog(strStatus, False)
                Case 1 'early version of Excel found
                    strStatus = "An early version of Microsoft Excel was found (Excel 97 through Excel 2003)." & vbCrLf & _
                                "DataLink cannot automatically open the LorbeTro Pro Analyzer file with these versions of Excel." & vbCrLf & _
                                "Please open the LorbeTro Pro Analyzer file in Excel and use the 'Import LorbeTro Pro Output File' button to import and view the LorbeTro file." & vbCrLf & _
                                "The Analyzer file can be found at this location: " & My.Settings.AnalyzerPath
                    MsgBox(strStatus, MsgBoxStyle.OkOnly, "Early Excel Version Found")
                    WriteToLog(strStatus, False)
                Case 2 'a DataLink compatible version of Excel was found

                    strStatus = "A version of Microsoft Excel 2003 or later was found. Please be sure to 'Enable Macros' in Excel to use the Analyzer."
                    WriteToLog(strStatus, False)

                    Dim objStreamReaderToSaveFile As StreamReader

                    ' Slots 1 to 6 hold the first six lines so each index matches its line number;
                    ' slot 0 stays unused. A file shorter than six lines leaves the later slots as
                    ' Nothing.
                    Dim arrstrChars(6) As String
                    Dim strInputLine As String
                    Dim intLineCount As Integer

                    ' There is nothing to send when the preview is empty or no section is
                    ' selected, and this exit shows no message and writes no log entry.
                    If rtbMainExplorerPreview.TextLength < 1 Or ListViewSections.SelectedItems.Count < 1 Then
                        Exit Sub
                    End If

                    folderExportToPath = My.MySettings.Default.HomeFolderPath 'must be here otherwise settings will not find
                    ' An empty or missing home folder falls back to the executable's folder, so
                    ' the temporary file is written there instead.
                    If folderExportToPath = "" Or Not Directory.Exists(folderExportToPath) Then
                        MsgBox("Export / Save to Folder " & folderExportToPath & _
                               " not found. The default setting will be used." & _
                               " Please set the Home folder path in Settings.", MsgBoxStyle.OkOnly, "Export Path Not Found")
                        folderExportToPath = My.Application.Info.DirectoryPath
                    End If

                    'save the rtbMainExplorerPreview.test to a temporary file for searching for and extracting the wanted section

                    Me.rtbMainExplorerPreview.SaveFile(Path.Combine(folderExportToPath, "AQTemp.csv"), RichTextBoxStreamType.PlainText)

                    ' The preview was saved as plain text without RTF markup, so the lines read
                    ' back here, and later opened by Excel, are the lines the user sees.
                    objStreamReaderToSaveFile = My.Computer.FileSystem.OpenTextFileReader(Path.Combine(folderExportToPath, "AQTemp.csv"))

                    ' Reads at most six lines and stops early at end of file.
                    For intLineCount = 1 To 6 'open each line in file and extract section
                        If objStreamReaderToSaveFile.EndOfStream Or intLineCount > 6 Then
                            Exit For
                        End If

                        strInputLine = objStreamReaderToSaveFile.ReadLine
                        arrstrChars(intLineCount) = strInputLine

                    Next intLineCount

                    ' Closing the reader here releases the file before Excel opens it with
                    ' GetObject and before it is deleted.
                    objStreamReaderToSaveFile.Close()

                    If InStr(1, arrstrChars(1), "<csv>") < 1 _
                        Or InStr(1, arrstrChars(2), "LorbeTro Pro") < 1 Then
                        strStatus = "At this time the LorbeTro Pro Analyzer can only open unaltered LorbeTro Pro files." & Chr(13) & _
                                    "The first line should contain the text '<csv>'." & Chr(13) & _
                                    "The second line should contain 'LorbeTro Pro'" & Chr(13) & _
                                    "Line 1 reads: " & arrstrChars(1) & " and" & Chr(13) & _
                                    "Line 2 reads: " & arrstrChars(2) & Chr(13) & _
                                    "This does not look like an unaltered LorbeTro Pro file and will not be opened."

                        MsgBox(strStatus, MsgBoxStyle.Exclamation, "File Cannot Be Opened")
                        WriteToLog(strStatus, False)
                        Exit Sub
                    End If

                    If (StrComp(arrstrChars(6), "File Version:, V1.4") < 0 And StrComp(arrstrChars(6), "File Version:, V1.5") < 0) Then

                        strStatus = "At this time the LorbeTro Analyzer can only open raw LorbeTro Pro files from newer firmware." & Chr(13) & _
                                    "Please update your firmware from the ALLARIA website at www.instrument-maker.example" & Chr(13) & _
                                    "or call ALLARIA Instruments at (555) 555-0100" & Chr(13) & Chr(13) & _
                                    "An output File Version equal or greater than '1.4' was expected on line 6 of the file." & Chr(13) & _
                                    "Line 6 reads: " & arrstrChars(6) & Chr(13) & _
                                    "This does not look like the correct output file version and will not be opened."

                        MsgBox(strStatus, MsgBoxStyle.Exclamation, "Incorrect Output File Version")
                        WriteToLog(strStatus, False)
                        Exit Sub
                    End If

                    'file is good to go so move on

                    LorbeTro_Analyzer_Path = My.Settings.AnalyzerPath
                    ' An empty or missing setting falls back to LorbeTro_Pro_Analyzer.xls beside
                    ' the executable. If that file is also missing, the user is asked to pick one
                    ' below.
                    If LorbeTro_Analyzer_Path = "" Or Not My.Computer.FileSystem.FileExists(LorbeTro_Analyzer_Path) Then
                        LorbeTro_Analyzer_Path = Path.Combine(My.Application.Info.DirectoryPath, "LorbeTro_Pro_Analyzer.xls")
                    End If

                    ' If the file is still missing after the fallback, the user picks the
                    ' workbook, and a cancelled dialog ends the command.
                    If Not My.Computer.FileSystem.FileExists(LorbeTro_Analyzer_Path) Then
                        strStatus = "The Analyzer Excel file is not located where expected. In the following dialog box, please select the 'LorbeTro Pro Analyzer.xls' file."
                        MsgBox(strStatus, MsgBoxStyle.OkOnly, "Analyzer File Not Found!")
                        WriteToLog(strStatus, False)

                        Me.OpenFileDialog1.Title = "Open File"
                        Me.OpenFileDialog1.FileName = "LorbeTro_Pro_Analyzer.xls"
                        Me.OpenFileDialog1.Filter = "Excel Files (*.xls)|*.xls|All Files (*.*)|*.*"
                        ' The dialog starts with the expected file name filled in and filters to
                        ' .xls files, with All Files as a second choice.
                        If Me.OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                            strStatus = "The LorbeTro Pro Analyzer cannot be started. The 'LorbeTro Pro Analyzer.xls' file was not found. Please set the location of the Analyzer file in the Settings dialog box."
                            MsgBox(strStatus, MsgBoxStyle.OkOnly, "Analyzer Not Found!")
                            WriteToLog(strStatus, False)
                            Exit Sub
                        End If
                        LorbeTro_Analyzer_Path = Me.OpenFileDialog1.FileName
                        LorbeTro_Analyzer_Path = Me.OpenFileDialog1.FileName
                        ' The chosen path is stored in settings so later runs find the workbook
                        ' without asking.
                        My.Settings.AnalyzerPath = LorbeTro_Analyzer_Path
                    End If

                    Dim wbkXLFileFromAnalysis As Excel._Workbook = GetObject(LorbeTro_Analyzer_Path) 'with GetObject([program path and file name]), it causes Excel to open if it is not already open, so this is useful to automatically open Excel. With Me.Application.ActiveWorkbook, it causes the current instance of Excel to be used. VB Express cannot do this if Excel is closed. Much more possible and useful with the Professional version of VB(.NET)
                    ' The sheets 'Import and Edit Here' and 'Summary Chart' must exist in the
                    ' analyzer workbook; otherwise the sheet lookup throws and the general handler
                    ' below reports it.
                    wbkXLFileFromAnalysis.Worksheets("Import and Edit Here").Activate()
                    wbkXLFileFromAnalysis.Application.Visible = True

                    'prepare the Import and Edit Here area in Analyzer to receive deposit of selected segment

                    wbkXLFileFromAnalysis.Sheets("Import and Edit Here").Range("A1:S250").Clear()
                    ' Once the import range is empty, the temporary file is opened as a workbook
                    ' of its own through GetObject, so its lines arrive as worksheet cells.
                    Dim wbkLorbeTroFile As Excel._Workbook = GetObject(Path.Combine(folderExportToPath, "AQTemp.csv")) 'open the LorbeTro file here
                    wbkLorbeTroFile.Application.Visible = True
                    wbkLorbeTroFile.Windows.Item(1).Visible = True
                    wbkLorbeTroFile.Windows.Item(1).Visible = True
                    ' Only A1:S250 is moved, which is 19 columns by 250 rows. Data beyond that
                    ' range in the file is not copied, and the same range was cleared in the
                    ' analyzer so no older rows remain around the new ones.
                    wbkLorbeTroFile.Sheets(1).Range("A1:S250").Copy
                    wbkXLFileFromAnalysis.Sheets("Import and Edit Here").Activate()
                    wbkXLFileFromAnalysis.Windows.Item(1).Visible = True
                    wbkXLFileFromAnalysis.Sheets("Import and Edit Here").Range("A1:S250").Select() 'move the cursor to A1 of the Analyzer
                    ' Paste goes to the active sheet, which is why the import sheet is activated
                    ' and its range selected first.
                    wbkXLFileFromAnalysis.ActiveSheet.Paste
                    wbkLorbeTroFile.Sheets(1).Activate
                    ' Copying one cell replaces the 250-row range on the clipboard before the
                    ' source workbook closes.
                    wbkLorbeTroFile.Sheets(1).Range("A1:A1").Copy
                    ' Closing with False discards any changes to the temporary workbook without a
                    ' save prompt.
                    wbkLorbeTroFile.Close(False)
                    ' The analyzer ends on its 'Summary Chart' sheet and is left open and visible
                    ' for the user.
                    wbkXLFileFromAnalysis.Worksheets("Summary Chart").Activate()
                    wbkXLFileFromAnalysis.Application.Visible = True
                    wbkXLFileFromAnalysis.Windows.Item(1).Visible = True 'show the Analyzer

                    ' The temporary file is deleted only after its workbook has been closed in
                    ' Excel.
                    My.Computer.FileSystem.DeleteFile(Path.Combine(folderExportToPath, "AQTemp.csv"))

                    ' The references are dropped by setting them to Nothing, and the analyzer
                    ' workbook stays open in Excel.
                    wbkXLFileFromAnalysis = Nothing
                    ExcelApp = Nothing
                    wbkLorbeTroFile = Nothing

            End Select

        Catch ex As FileNotFoundException
            ' A missing file reported by Excel or the file system lands here, with a message
            ' pointing to the analyzer path setting.
            strStatus = "There is a problem finding the LorbeTro Analyzer Excel file." & _
                        " Please check the location of the Analyzer file in the Settings dialog box."
            MsgBox(strStatus)
            WriteToLog(strStatus, False)
            Exit Sub
        Catch ex As Exception
            ' Any other failure, such as a missing worksheet or Excel failing to start, shows the
            ' exception message and the method where it was thrown.
            strStatus = "There is a problem using Analyzer. Analyzer needs to be able to open Excel to work." & _
                        " Please check that you have Excel installed and check the Settings to insure that the Analyzer Excel file is properly identified." & _
                        " Analyzer cannot be used. " & Chr(13) & Chr(10) & Chr(13) & Chr(10) & _
                        ex.Message & Chr(13) & Chr(10) & _
                        ex.TargetSite.ToString
            MsgBox(strStatus)
            WriteToLog(strStatus, False)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Exports the focused section file by opening it in a new Excel instance and saving it under
    ''' the name the user picks. The offered name swaps the extension, so 'run01.csv' is offered as
    ''' 'run01.xls'. Only an Excel level of 0 blocks this command, so both 1 and 2 continue.
    ''' </summary>
    Private Sub ExportToExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToExcelToolStripMenuItem.Click, ExportExcelFileToolStripMenuItem.Click
        Dim strStatus As String
        Dim pstrFullFilePathName As String
        Dim ExcelApp As Excel.Application
        Dim wbkExport As Excel._Workbook

        If iCheck_Excel_Version_Installed() = 0 Then
            strStatus = "Microsoft Excel was not found on this computer. Exporting to an Excel file requires Microsoft Excel."
            MsgBox(strStatus, MsgBoxStyle.OkOnly, "Excel Not Found. Cannot Export")
            WriteToLog(strStatus, False)
            Exit Sub
        End If

        Try
            'the currently selected section file from the ListViewSections
            pstrFullFilePathName = Path.Combine(TreeView.SelectedNode.FullPath, ListViewSections.FocusedItem.Text)

            Me.SaveFileDialog1.Title = "Export to Excel File"
            Me.SaveFileDialog1.FileName = Path.ChangeExtension(ListViewSections.FocusedItem.Text, "xls")
            Me.SaveFileDialog1.InitialDirectory = TreeView.SelectedNode.FullPath
            Me.SaveFileDialog1.Filter = "Excel Files (*.xls)|*.xls|All Files (*.*)|*.*"
            ' Cancel ends the command before Excel is started.
            If Me.SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            ' CreateObject starts a separate Excel instance, unlike GetObject in the analyzer
            ' command, so Quit below closes only that instance.
            ExcelApp = CreateObject("Excel.Application")
            wbkExport = ExcelApp.Workbooks.Open(pstrFullFilePathName)
            wbkExport.SaveAs(SaveFileDialog1.FileName)
            ' The workbook has already been written by SaveAs, so closing with False skips a
            ' second save prompt.
            wbkExport.Close(False)
            ExcelApp.Quit()

            ' On success the status strip shows the saved path and the log records it.
            tssStatus.Text = SaveFileDialog1.FileName
            WriteToLog("Exported to Excel file: " & SaveFileDialog1.FileName, False)
        Catch ex As Exception
            strStatus = "There is a problem exporting to an Excel file." & vbCrLf & ex.Message
            MsgBox(strStatus, MsgBoxStyle.Exclamation, "Export to Excel File")
            WriteToLog(strStatus, False)
        End Try

    End Sub

    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Lets the user pick a new root folder. The old root becomes the Back target, and
    ''' PopulateTreeView rebuilds the tree from pstrCurrentRootPath. Cancelling leaves both paths
    ''' unchanged.
    ''' </summary>
    Private Sub ToolStripViewOpenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripViewOpenButton.Click, OpenToolStripMenuItem.Click
        Dim folderImportToPath As String = My.Settings.ImportToFolderPath

        Dim objStreamToSaveFile As System.IO.Stream = Nothing

        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            folderImportToPath = FolderBrowserDialog1.SelectedPath
            pstrPreviousPath = pstrCurrentRootPath
            pstrCurrentRootPath = folderImportToPath 'do this to pick up scope for PopulateTreeView
            PopulateTreeView()
        End If

    End Sub

    ''' <summary>
    ''' Loads the whole of testPage.txt from the root of drive C into pstringToPrint, the text that
    ''' PrintDocument1_PrintPage uses up page by page.
    ''' </summary>
    Private Sub PrintToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim stringToOpen As String = "testPage.txt"
        Dim filePath As String = "c:\"

        PrintDocument1.DocumentName = stringToOpen

        Using stream As New FileStream(filePath & stringToOpen, FileMode.Open)
            Using reader As New StreamReader(stream)
                pstringToPrint = reader.ReadToEnd()
            End Using ' reader
        End Using ' stream

    End Sub

    ''' <summary>
    ''' Prints one page of pstringToPrint inside the margins and keeps the rest for the next
    ''' PrintPage event. MeasureString, given the same font, area and format as DrawString, reports
    ''' how many characters fit. For example, with 5000 characters left and 1800 fitting, 3200
    ''' remain and HasMorePages is True; a page that takes all remaining characters leaves an empty
    ''' string and ends the job.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim charsFitted As Int32 = 0
        Dim linesFilled As Int32 = 0

        ' e is a System.Drawing.Printing.PrintPageEventArgs Object 
        e.Graphics.MeasureString(pstringToPrint, Font, _
                                 e.MarginBounds.Size, _
                                 StringFormat.GenericTypographic, _
                                 charsFitted, linesFilled)

        ' StringFormat.GenericTypographic is used in both calls so the measured count matches what
        ' is drawn, and no characters are skipped or repeated between pages.
        e.Graphics.DrawString(pstringToPrint, Font, Brushes.Black, _
                              e.MarginBounds, StringFormat.GenericTypographic)

        'remove the part of the string that fitted on the page  
        pstringToPrint = pstringToPrint.Substring(charsFitted)

        'check if we have more pages to print 
        e.HasMorePages = pstringToPrint.Length > 0
    End Sub

    Private Sub SettingsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem1.Click, DownloadToolStripButtonSettings.Click
        ' Show opens the settings form without blocking, so the explorer stays usable while it is
        ' open.
        frmDataLinkSettings.Show()
    End Sub

    ''' <summary>
    ''' Whatever the dialog returns, its Font is applied to the preview and stored in settings;
    ''' after Cancel that Font is the one it held before the dialog opened.
    ''' </summary>
    Private Sub ToolStripButtonViewFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonViewFont.Click
        Try
            FontDialog1.ShowDialog()
            Me.rtbMainExplorerPreview.Font = FontDialog1.Font
            My.Settings.frmMainExplorerRichTextBox1Font = FontDialog1.Font 'saves changes in Settings file for Assembly 
        Catch ex As Exception
            Dim strStatus As String = "The selected font cannot be used." & Chr(13) & Chr(10) & ex.Message
            MsgBox(strStatus)
        End Try
    End Sub


    ''' <summary>
    ''' Rebuilds the root and the tree, then selects the top node through both TreeNodeSelect and
    ''' the tree's SelectedNode. Back reuses this handler through PerformClick.
    ''' </summary>
    Private Sub ToolStripViewButtonRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripViewButtonRefresh.Click
        Me.tssStatus.Text = "Refreshing Listing, Please wait..."
        Me.PopulateTreeViewRoot()
        Me.PopulateTreeView()

        Me.TreeNodeSelect(Me.TreeView.TopNode)

        Me.TreeView.SelectedNode = Me.TreeView.TopNode

    End Sub


    ''' <summary>
    ''' Large and Small work as a pair. Whichever is clicked, the handler flips the size between 16
    ''' by 16 and 32 by 32 based on its own check mark and sets the two check marks opposite to each
    ''' other, so one of them stays checked.
    ''' </summary>
    Private Sub LargeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LargeToolStripMenuItem.Click
        If LargeToolStripMenuItem.Checked = True Then 'it is already large and we were clicked, so change to small
            Me.ToolStripDownload.ImageScalingSize = New Size(16, 16) 'set to 16 x 16 (small image) image size from 32 x 32 (large image)
            Me.ToolStripView.ImageScalingSize = New Size(16, 16) 'set to 16 x 16 (small image) image size from 32 x 32 (large image)
            Me.LargeToolStripMenuItem.Checked = False
            Me.SmallToolStripMenuItem.Checked = True
        Else
            Me.ToolStripDownload.ImageScalingSize = New Size(32, 32) 'set back to 32 x 32 (large image) image size from 16 x 16 (small image)
            Me.ToolStripView.ImageScalingSize = New Size(32, 32) 'set back to 32 x 32 (large image) image size from 16 x 16 (small image)
            Me.LargeToolStripMenuItem.Checked = True
            Me.SmallToolStripMenuItem.Checked = False
        End If

    End Sub

    Private Sub SmallToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SmallToolStripMenuItem.Click
        If SmallToolStripMenuItem.Checked = True Then 'it was checked small, now we change to Large
            Me.ToolStripDownload.ImageScalingSize = New Size(32, 32) 'set back to 32 x 32 (large image) image size from 16 x 16 (small image)
            Me.ToolStripView.ImageScalingSize = New Size(32, 32) 'set back to 32 x 32 (large image) image size from 16 x 16 (small image)
            Me.LargeToolStripMenuItem.Checked = True
            Me.SmallToolStripMenuItem.Checked = False

        Else
            Me.ToolStripDownload.ImageScalingSize = New Size(16, 16) 'set to 16 x 16 (small image) image size from 32 x 32 (large image)
            Me.ToolStripView.ImageScalingSize = New Size(16, 16) 'set to 16 x 16 (small image) image size from 32 x 32 (large image)
            Me.LargeToolStripMenuItem.Checked = False
            Me.SmallToolStripMenuItem.Checked = True
        End If
        ' Both strips are redrawn so the new image size appears at once.
        Me.ToolStripDownload.Refresh()
        Me.ToolStripView.Refresh()

    End Sub

    Private Sub ShowTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowTextToolStripMenuItem.Click
        If SmallToolStripMenuItem.Checked = True Then

        End If

    End Sub

    ''' <summary>
    ''' Shows the items of both tool strips as the clicked item's text says: Icon Only, Icon and
    ''' Text, or Text Only.
    ''' </summary>
    Private Sub IconAndTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IconAndTextToolStripMenuItem.Click, TextOnToolStripMenuItem.Click, TextOnlyToolStripMenuItem.Click
        ' pDisplayStyle keeps its default value, None, when the sender's text matches none of the
        ' three cases, so both image and text would be hidden.
        Dim pDisplayStyle As ToolStripItemDisplayStyle
        Select Case CType(sender, ToolStripMenuItem).Text
            Case "Icon Only"
                pDisplayStyle = ToolStripItemDisplayStyle.Image
            Case "Icon and Text"
                pDisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            Case "Text Only"
                pDisplayStyle = ToolStripItemDisplayStyle.Text
        End Select
        ' Concat joins the items of both strips so one loop gives every item the same style.
        For Each pItem As ToolStripItem In Me.ToolStripDownload.Items.Cast(Of ToolStripItem)().Concat(Me.ToolStripView.Items.Cast(Of ToolStripItem)())
            pItem.DisplayStyle = pDisplayStyle
        Next

    End Sub

    ''' <summary>
    ''' Moves the root one folder up and saves the old root as the Back target. At a drive root such
    ''' as C:\ the Parent is Nothing, so reading Parent.Exists throws. The catch then logs it and
    ''' sets blnGood, and PopulateTreeViewDrives shows the drive list instead.
    ''' </summary>
    Private Sub ToolStripViewButtonGoUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripViewButtonGoUp.Click
        Dim directoryPath As DirectoryInfo = New DirectoryInfo(Me.pstrCurrentRootPath)
        Dim strErrInfo As String = vbNullString
        Dim blnGood As Boolean = False

        Me.Cursor = Cursors.WaitCursor

        Try

            If directoryPath.Parent.Exists Then
                Me.pstrPreviousPath = Me.pstrCurrentRootPath
                Me.pstrCurrentRootPath = directoryPath.Parent.FullName
                Me.PopulateTreeView()
            Else
                strErrInfo = "Unable to move up one folder from: " & Me.pstrCurrentRootPath
                WriteToLog(strErrInfo, False)
                MsgBox(strErrInfo, MsgBoxStyle.OkOnly, "Unable Change Folder")
            End If

        Catch ex As Exception
            strErrInfo = "Unable to move up one folder from: " & Me.pstrCurrentRootPath
            WriteToLog(strErrInfo, False)
            blnGood = True

        End Try

        If blnGood Then

            PopulateTreeViewDrives()

        End If

        ' The cursor is restored on every path, since the catch does not rethrow.
        Me.Cursor = Cursors.Default
        Me.tssStatus.Text = "Select a file to view."

    End Sub

    ''' <summary>
    ''' Back swaps in the saved path and refreshes; pstrPreviousPath itself is not changed by this
    ''' handler.
    ''' </summary>
    Private Sub ToolStripViewButtonBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripViewButtonBack.Click
        Me.pstrCurrentRootPath = Me.pstrPreviousPath 'back to where you were each pstrPreviousPath should be reselt to pstrCurrentRootPath when you change folders deeper or nevigate ToolStripViewButtonGoUp_Click
        Me.ToolStripViewButtonRefresh.PerformClick() 'reload Treeview, ListView and RichTextBox in Populate sub, also there is no previous path in PopulateTreeView and it is reset after paint
    End Sub

    ''' <summary>
    ''' Returns to the home folder from settings. The top node's image index is set before and after
    ''' PopulateTreeView, so the top node shows that icon even when the rebuild replaces it.
    ''' </summary>
    Private Sub ToolStripViewHomeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripViewHomeButton.Click
        Me.pstrCurrentRootPath = My.Settings.HomeFolderPath
        Me.TreeView.TopNode.ImageIndex = 5
        Me.TreeView.TopNode.SelectedImageIndex = 5
        Me.PopulateTreeView()
        Me.TreeView.TopNode.ImageIndex = 5
        Me.TreeView.TopNode.SelectedImageIndex = 5

    End Sub

    ''' <summary>
    ''' Selects tvnTreeViewSelectedNode and opens its FullPath in a separate Windows Explorer
    ''' process. A node with empty text gets a prompt instead.
    ''' </summary>
    Private Sub OpenFolderInWindowsExplorerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFolderInWindowsExplorerToolStripMenuItem.Click
        Dim ListingNodeTextValue As String = "Opening Folder in Windows Explorer"
        Dim directoryPopulated As String = vbNullString

        Try
            'Me.tvnTreeViewSelectedNode is set properly on the mouseup (right click)  in the TreeView so just get the value and clean up a bit here
            Me.TreeView.SelectedNode = Me.tvnTreeViewSelectedNode 'was making a vb null, this reset the selected node to the top and it seems to trigger the select value before the open occurs

            If Me.TreeView.SelectedNode.Text = vbNullString Or IsNothing(Me.TreeView.SelectedNode.FullPath) Then
                ListingNodeTextValue = "Please select a folder to Open " & Me.TreeView.SelectedNode.Text
                MsgBox(ListingNodeTextValue)
                Exit Sub
            End If

            Dim startInfo As New System.Diagnostics.ProcessStartInfo
            startInfo.FileName = "explorer.exe"
            startInfo.Arguments = Me.TreeView.SelectedNode.FullPath
            System.Diagnostics.Process.Start(startInfo)

        Catch ex As System.ArgumentException
            ' An invalid path is only logged here, and the user sees no message, unlike the
            ' general catch below.
            ListingNodeTextValue = "The path is not valid for one of the following reasons: it is a zero-length string, it contains only white space, it contains invalid characters, or it is a device path (starts with \\.\)"
            WriteToLog(ListingNodeTextValue, False)
            Exit Sub

        Catch ex As Exception
            ListingNodeTextValue = "The selected folder cannot be opened. Folder Path:" & Me.TreeView.SelectedNode.FullPath & _
                                   "" & Chr(13) & Chr(10) & "Folder name: Error: " & directoryPopulated & ex.Message
            MsgBox(ListingNodeTextValue)
            WriteToLog(ListingNodeTextValue, False)
            Exit Sub
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Works like the command above, but opens the tree's current selection as it stands rather
    ''' than a stored node, and failures other than an invalid path are only logged.
    ''' </summary>
    Private Sub OpenFolderInWindowsExplorerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFolderInWindowsExplorerToolStripMenuItem1.Click
        Dim ListingNodeTextValue As String = "Opening Folder in Windows Explorer"
        Dim directoryPopulated As String = vbNullString

        Try

            If Me.TreeView.SelectedNode.Text = vbNullString Or IsNothing(Me.TreeView.SelectedNode.FullPath) Then
                directoryPopulated = Me.pstrCurrentRootPath 'use the first file in the List's directory
                ListingNodeTextValue = "Please select a folder to Open " & Me.TreeView.SelectedNode.Text
                MsgBox(ListingNodeTextValue)
                Exit Sub
            End If
            directoryPopulated = Me.TreeView.SelectedNode.FullPath
            Dim startInfo As New System.Diagnostics.ProcessStartInfo
            startInfo.FileName = "explorer.exe"
            startInfo.Arguments = directoryPopulated
            System.Diagnostics.Process.Start(startInfo)

        Catch ex As System.ArgumentException
            ListingNodeTextValue = "The path is not valid for one of the following reasons: it is a zero-length string, it contains only white space, it contains invalid characters, or it is a device path (starts with \\.\)"
            WriteToLog(ListingNodeTextValue, False)
            Exit Sub

        Catch ex As Exception
            ListingNodeTextValue = "The selected folder cannot be opened. " & Chr(13) & Chr(10) & _
                "Folder name: Error: " & directoryPopulated & " : " & ex.Message
            WriteToLog(ListingNodeTextValue, False)

            Exit Sub
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Copy and Select All act on the preview text box only.
    ''' </summary>
    Private Sub CopyCtrlCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyCtrlCToolStripMenuItem.Click
        Me.rtbMainExplorerPreview.Copy()
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        Me.rtbMainExplorerPreview.SelectAll()
    End Sub

    ''' <summary>
    ''' Opens the focused section file in the output viewer form by setting its propFilePath before
    ''' Show, using the same path rule as export: tree node FullPath plus list item text.
    ''' Double-clicking the preview does the same. With no focused item nothing happens.
    ''' </summary>
    Private Sub OpenAsTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenAsTextToolStripMenuItem.Click, ViewTextInWindowToolStripMenuItem.Click, rtbMainExplorerPreview.DoubleClick
        If Not IsNothing(Me.ListViewSections.FocusedItem) Then
            frmLorbeTroOutput.propFilePath = Path.Combine(Me.TreeView.SelectedNode.FullPath, Me.ListViewSections.FocusedItem.Text)
            frmLorbeTroOutput.Show()
        End If

    End Sub

    ''' <summary>
    ''' The three help commands share one pattern. The help file named by HelpNamespace is checked
    ''' on disk first, then opened at the table of contents, the index or the search page, and a
    ''' missing file gets a message with its path.
    ''' </summary>
    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        If File.Exists(Me.HelpProviderMainExplorer.HelpNamespace) Then
            Help.ShowHelp(Me, Me.HelpProviderMainExplorer.HelpNamespace, HelpNavigator.TableOfContents)

        Else

            MsgBox("The DataLink Help file is not available. " & Me.HelpProviderMainExplorer.HelpNamespace)

        End If

    End Sub

    ''' <summary>
    ''' Opens the same help file at its index.
    ''' </summary>
    Private Sub IndexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexToolStripMenuItem.Click
        If File.Exists(Me.HelpProviderMainExplorer.HelpNamespace) Then

            Help.ShowHelp(Me, Me.HelpProviderMainExplorer.HelpNamespace, HelpNavigator.Index)

        Else

            MsgBox("The DataLink Help file is not available. " & Me.HelpProviderMainExplorer.HelpNamespace)

        End If

    End Sub

    ''' <summary>
    ''' Opens the same help file on its search page.
    ''' </summary>
    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        If File.Exists(Me.HelpProviderMainExplorer.HelpNamespace) Then

            Help.ShowHelp(Me, Me.HelpProviderMainExplorer.HelpNamespace, HelpNavigator.Find)

        Else

            MsgBox("The Help file is not available. " & Me.HelpProviderMainExplorer.HelpNamespace)

        End If

    End Sub

End Class
