Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmMainExplorer
    Inherits System.Windows.Forms.Form

#Region "SECTION_LIST_AND_PREVIEW"

    ''' <summary>
    ''' Lists the folder's files in ListViewSections, one item per file with the section values
    ''' from GetSectionPropertiesSet. CSV files are always listed; TXT and XML files only when the
    ''' Settings say so.
    ''' </summary>
    Sub TreeNodeSelect(ByVal oNode As TreeNode)
        Dim strSectionName As String
        Dim strMeasureDate As String
        Dim strUser As String
        Dim strSectionVel As String
        Dim strSectionQ As String
        Dim strType As String
        Dim strExtension As String
        Dim oItem As ListViewItem

        ' An empty tree has no node, and the Network node only opens the folder browser.
        If oNode Is Nothing OrElse (oNode.ImageIndex = 7 And oNode.Text = "Network") Then Exit Sub

        TreeView.SelectedNode = oNode
        tvnTreeViewSelectedNode = oNode

        ListViewSections.BeginUpdate()
        ListViewSections.Items.Clear()
        Try
            For Each oFile As FileInfo In New DirectoryInfo(oNode.FullPath).GetFiles()
                strExtension = oFile.Extension.ToUpper
                If strExtension = ".CSV" Or (strExtension = ".TXT" And My.Settings.cbxShowTXTChecked) Or (strExtension = ".XML" And My.Settings.cbxShowXMLChecked) Then

                    ' The ByRef values are only set for a recognised section, so they are cleared
                    ' for each file.
                    strSectionName = "" : strMeasureDate = "" : strUser = "" : strSectionVel = "" : strSectionQ = ""
                    strType = GetSectionPropertiesSet(oFile.FullName, strSectionName, strMeasureDate, strUser, strSectionVel, strSectionQ)

                    oItem = ListViewSections.Items.Add(oFile.Name)
                    If strType.StartsWith("Section:") Then
                        strType = "LorbeTro Section"
                        oItem.Group = ListViewSections.Groups("LorbeTro Files")
                        oItem.ImageIndex = 5
                    ElseIf strExtension = ".TXT" Then
                        oItem.Group = ListViewSections.Groups("Text Files")
                        oItem.ImageIndex = 3
                    ElseIf strExtension = ".XML" Then
                        oItem.Group = ListViewSections.Groups("XML Files")
                        oItem.ImageIndex = 2
                    Else
                        oItem.Group = ListViewSections.Groups("Other Files")
                        oItem.ImageIndex = 1
                    End If
                    oItem.SubItems.AddRange(New String() {strSectionQ, strMeasureDate, strSectionName, strType, strUser, oFile.LastWriteTime.ToString})
                End If
            Next

        Catch ex As Exception
            Msg = "TreeNodeSelect: " & oNode.FullPath & ": " & ex.Message
            WriteToLog(Msg, False)
        End Try
        ListViewSections.EndUpdate()

    End Sub

    Sub ClearPreviewChart()
        For Each oSeries As Series In ChartPreview2.Series
            oSeries.Points.Clear()
        Next
        ChartPreview2.Titles("Title1").Text = "(Select a Section to view in Chart)"
        LorbeTroProOutputDataSet1.Clear()
    End Sub

    ''' <summary>
    ''' Draws the verticals and observations of oData, by distance across the section, into the
    ''' series of oChart that have the names used by ChartPreview2. Series with other names are
    ''' left alone.
    ''' </summary>
    Friend Sub DrawSectionChart(ByVal oChart As Chart, ByVal oData As LorbeTroProOutputDataSet)
        Dim strSeriesName As String
        Dim decLocation As Decimal

        For Each oVertical As DataRow In oData.VerticalData.Rows
            For Each oSeries As Series In oChart.Series
                Select Case oSeries.Name
                    Case "Velocity"
                        oSeries.Points.AddXY(oVertical("DIST"), oVertical("VVEL"))
                    Case "Discharge"
                        oSeries.Points.AddXY(oVertical("DIST"), oVertical("SSPCT"))
                    Case "Target"
                        oSeries.Points.AddXY(oVertical("DIST"), pintMaxVerticalQ)
                    Case "Depth", "Bottom"
                        oSeries.Points.AddXY(oVertical("DIST"), oVertical("TDPTH"))
                    Case "IceDraft"
                        oSeries.Points.AddXY(oVertical("DIST"), oVertical("IDRFT"))
                    Case "Vertical"
                        oSeries.Points.AddXY(oVertical("DIST"), oVertical("TDPTH"), oVertical("IDRFT"), oVertical("EDPTH"))
                    Case "Surface"
                        oSeries.Points.AddXY(oVertical("DIST"), 0)
                End Select
            Next
        Next

        ' Observations at 0.2, 0.6 and 0.8 of the depth have their own series; any other goes to
        ' ObsDepth0.
        For Each oObservation As DataRow In oData.Observation.Rows
            decLocation = If(IsDBNull(oObservation("obslocation")), 0D, oObservation("obslocation"))
            strSeriesName = "ObsDepth0"
            If decLocation = 0.2D Or decLocation = 0.6D Or decLocation = 0.8D Then strSeriesName = "ObsDepth" & CInt(decLocation * 10)
            For Each oSeries As Series In oChart.Series
                If oSeries.Name = strSeriesName Then oSeries.Points.AddXY(oObservation("verticaldistance"), oObservation("obsdepth"))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Shows the file's text in the preview box and, for a LorbeTro section, draws it in
    ''' ChartPreview2.
    ''' </summary>
    Private Sub PreviewFile(ByVal strFilePath As String)
        Try
            rtbMainExplorerPreview.LoadFile(strFilePath, RichTextBoxStreamType.PlainText)
            pbDownloaded = False
            tssStatus.Text = strFilePath
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Title:="Problem Opening File:")
            tssStatus.Text = "File cannot be opened."
        End Try

        ClearPreviewChart()
        ParseLorbeTroOutputToXMLFile(strFilePath, Nothing, False)
        If LorbeTroProOutputDataSet1.SectionSummary.Rows.Count > 0 Then
            DrawSectionChart(ChartPreview2, LorbeTroProOutputDataSet1)
            ChartPreview2.Titles("Title1").Text = GetSectionProperties(strFilePath, 0)
        End If
    End Sub

    Private Sub ListViewSections_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSections.SelectedIndexChanged
        ' A change of selection first clears the old one, which leaves nothing to preview.
        If ListViewSections.SelectedItems.Count < 1 Then Exit Sub

        PreviewFile(Path.Combine(TreeView.SelectedNode.FullPath, ListViewSections.SelectedItems(0).Text))
        SaveAsToolStripMenuItem.Enabled = True
        ExportToExcelToolStripMenuItem.Enabled = True
    End Sub

    Private Sub OpenFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFileToolStripMenuItem.Click
        OpenFileDialog1.Title = "Open File"
        OpenFileDialog1.Filter = pstrFileFilter
        OpenFileDialog1.InitialDirectory = pstrCurrentRootPath
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PreviewFile(OpenFileDialog1.FileName)
        End If
    End Sub

#End Region

#Region "LORBETRO_OUTPUT_PARSER"

    ''' <summary>
    ''' Reads a LorbeTro section file into LorbeTroProOutputDataSet1 and, when bWriteFile is True,
    ''' writes the data set with its schema to strDestinationPath. Returns a status text; errors are
    ''' returned, not thrown.
    ''' Lines 3 to 53 hold one "Label:, value" pair each, in the order of the SectionSummary
    ''' columns, except the headings on lines 6 and 42. The vertical table follows its header line,
    ''' whose names are the VerticalData and Observation column names. A row with a VERT value
    ''' starts a vertical; a row with an OBS value is an observation of the current vertical.
    ''' </summary>
    Function ParseLorbeTroOutputToXMLFile(ByVal strSourcePath As String, ByVal strDestinationPath As String, ByVal bWriteFile As Boolean) As String
        Dim strLines() As String
        Dim strFields() As String
        Dim strHeader() As String = Nothing
        Dim intColumn As Integer = 0
        Dim intVerticalNumber As Integer = 0
        Dim oSummary As DataRow
        Dim oVertical As DataRow = Nothing
        Dim oObservation As DataRow
        Dim oFrontSheet As DataRow
        Dim strFrontSheetFrom() As String = {"Date", "BegTime", "Party", "UserID", "StationNumber", "SectID", "Width", "SectionWidth", "Area", "SectionArea", _
                                             "Velocity", "SectionVelocity", "Discharge", "SectionQ", "NumberSeconds", "Measuretime", "MeterType", "Metertype", "MeterNumber", "Meterid"}

        Try
            LorbeTroProOutputDataSet1.Clear()
            If Not GetSectionProperties(strSourcePath, 0).StartsWith("Section:") Then
                Return "Not a LorbeTro section file: " & strSourcePath
            End If
            strLines = Split(My.Computer.FileSystem.ReadAllText(strSourcePath), vbCrLf)

            oSummary = LorbeTroProOutputDataSet1.SectionSummary.NewRow()
            For intLine As Integer = 3 To 53
                If intLine <> 6 And intLine <> 42 Then
                    SetField(oSummary, intColumn, Split(strLines(intLine), ",")(1))
                    intColumn += 1
                End If
            Next
            oSummary("uniqueid") = oSummary("SN") & "_" & oSummary("SectID") & "_" & oSummary("BegTime")
            LorbeTroProOutputDataSet1.SectionSummary.Rows.Add(oSummary)

            For intLine As Integer = 54 To strLines.Length - 1
                strFields = Split(strLines(intLine), ",")
                If strHeader Is Nothing Then
                    If Trim(strFields(0)) = "VERT" Then strHeader = strFields
                ElseIf strFields.Length = strHeader.Length Then
                    If Trim(strFields(0)) <> "" Then
                        intVerticalNumber += 1
                        oVertical = LorbeTroProOutputDataSet1.VerticalData.NewRow()
                        oVertical("verticalnumber") = intVerticalNumber
                        oVertical("sectid") = oSummary("SectID")
                        oVertical("begintime") = oSummary("BegTime")
                        oVertical("uniqueid") = oSummary("uniqueid")
                        SetFields(oVertical, strHeader, strFields)
                        LorbeTroProOutputDataSet1.VerticalData.Rows.Add(oVertical)
                    End If
                    If Trim(strFields(Array.IndexOf(strHeader, "OBS"))) <> "" Then
                        oObservation = LorbeTroProOutputDataSet1.Observation.NewRow()
                        oObservation("verticalnumber") = intVerticalNumber
                        oObservation("verticaldistance") = oVertical("DIST")
                        oObservation("verticaldepth") = oVertical("TDPTH")
                        oObservation("icedraft") = oVertical("IDRFT")
                        oObservation("effectiveverticaldepth") = oVertical("EDPTH")
                        SetFields(oObservation, strHeader, strFields)
                        ' METH is the fraction of the effective depth, measured below the ice.
                        oObservation("obslocation") = oObservation("METH")
                        If Not IsDBNull(oObservation("METH")) And Not IsDBNull(oVertical("EDPTH")) Then
                            oObservation("obsdepth") = Val(oVertical("IDRFT").ToString) + oObservation("METH") * oVertical("EDPTH")
                        End If
                        LorbeTroProOutputDataSet1.Observation.Rows.Add(oObservation)
                    End If
                End If
            Next

            ' The front sheet starts with what the summary already holds.
            oFrontSheet = LorbeTroProOutputDataSet1.FrontSheet.NewRow()
            For intField As Integer = 0 To strFrontSheetFrom.Length - 1 Step 2
                oFrontSheet(strFrontSheetFrom(intField)) = oSummary(strFrontSheetFrom(intField + 1))
            Next
            If Not IsDBNull(oSummary("BegGageheight")) And Not IsDBNull(oSummary("EndGageheight")) Then
                oFrontSheet("GageHeight") = (oSummary("BegGageheight") + oSummary("EndGageheight")) / 2
                oFrontSheet("GageHeightChange") = oSummary("EndGageheight") - oSummary("BegGageheight")
            End If
            oFrontSheet("uniqueid") = oSummary("uniqueid")
            LorbeTroProOutputDataSet1.FrontSheet.Rows.Add(oFrontSheet)

            If bWriteFile Then
                LorbeTroProOutputDataSet1.WriteXml(strDestinationPath, XmlWriteMode.WriteSchema)
                Return "Saved: " & strDestinationPath
            End If
            Return "Section " & oSummary("SectID") & ": " & intVerticalNumber & " verticals"

        Catch ex As Exception
            Msg = "ParseLorbeTroOutputToXMLFile: " & strSourcePath & ": " & ex.Message
            WriteToLog(Msg, False)
            Return Msg
        End Try

    End Function

    ''' <summary>
    ''' Stores a text value in a column of its type, read with the invariant culture; a blank
    ''' value is stored as DBNull.
    ''' </summary>
    Private Sub SetField(ByVal oRow As DataRow, ByVal oColumn As Object, ByVal strValue As String)
        If Trim(strValue) = "" Then
            oRow(oColumn) = DBNull.Value
        Else
            oRow(oColumn) = Convert.ChangeType(Trim(strValue), oRow.Table.Columns(oColumn).DataType, Globalization.CultureInfo.InvariantCulture)
        End If
    End Sub

    ''' <summary>
    ''' Stores each field whose header name is a column of the row's table.
    ''' </summary>
    Private Sub SetFields(ByVal oRow As DataRow, ByVal strNames() As String, ByVal strValues() As String)
        For intField As Integer = 0 To strNames.Length - 1
            If oRow.Table.Columns.Contains(Trim(strNames(intField))) Then SetField(oRow, Trim(strNames(intField)), strValues(intField))
        Next
    End Sub

#End Region

#Region "FILE_COMMANDS"

    ''' <summary>
    ''' Section View for a CSV file; any other file is shown as text, as in the Download dialog.
    ''' </summary>
    Private Sub ViewToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewToolStripMenuItem1.Click, GraphToolStripButton.Click, ChartPreview2.Click, ListViewSections.DoubleClick
        Dim frmSection As frmSectionView

        ' A right click on the chart opens its menu, not the view.
        If TypeOf e Is MouseEventArgs AndAlso CType(e, MouseEventArgs).Button = Windows.Forms.MouseButtons.Right Then Exit Sub
        If ListViewSections.FocusedItem Is Nothing Then Exit Sub

        If UCase(Strings.Right(propFilePath, 3)) = "CSV" Then
            frmSection = New frmSectionView
            frmSection.propFilePath = propFilePath
            frmSection.Show()
        Else
            frmLorbeTroOutput.propFilePath = propFilePath
            frmLorbeTroOutput.Show()
        End If
    End Sub

    Private Sub ReportExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportExportToolStripMenuItem.Click
        If ListViewSections.FocusedItem Is Nothing Then Exit Sub

        tssStatus.Text = ParseLorbeTroOutputToXMLFile(propFilePath, Nothing, False)
        frmFrontSheet.LorbeTroProOutputDataSet.Clear()
        frmFrontSheet.LorbeTroProOutputDataSet.Merge(LorbeTroProOutputDataSet1)
        frmFrontSheet.Show()
    End Sub

    Private Sub MoveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveToolStripMenuItem.Click
        Dim pstrMsg As String = "Moving File"
        Dim pstrFileName As String = Nothing
        Dim pstrDestinationPath As String

        Try
            pstrFileName = ListViewSections.FocusedItem.Text
            FolderBrowserDialog1.Description = "Select the destination folder where you wish to move the file: " & pstrFileName
            If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' MoveFile does not overwrite, so a file of that name at the destination raises
                ' an exception, reported below.
                pstrDestinationPath = Path.Combine(FolderBrowserDialog1.SelectedPath, pstrFileName)
                My.Computer.FileSystem.MoveFile(propFilePath, pstrDestinationPath)
                pstrMsg = "File: " & pstrFileName & " has been moved to: " & pstrDestinationPath
                rtbMainExplorerPreview.Clear()
                ClearPreviewChart()
                TreeNodeSelect(TreeView.SelectedNode)
            Else
                pstrMsg = "Move File was cancelled"
            End If

        Catch ex As Exception
            pstrMsg = "The file was not moved. File name: " & pstrFileName & vbCrLf & ex.Message
            MsgBox(pstrMsg)
        Finally
            tssStatus.Text = pstrMsg
            WriteToLog(pstrMsg, False)
        End Try

    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Dim pstrMsg As String = "Deleting File"
        Dim pstrFileName As String = Nothing

        Try
            pstrFileName = ListViewSections.FocusedItem.Text
            ' Mono's runtime shows no shell confirmation for AllDialogs, so the question is asked
            ' here; answering No throws, as ThrowException does, and the file stays.
            If MsgBox("Are you sure that you want to move the file: " & pstrFileName & " to the Recycle Bin?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Throw New OperationCanceledException()
            My.Computer.FileSystem.DeleteFile(propFilePath, FileIO.UIOption.AllDialogs, FileIO.RecycleOption.SendToRecycleBin, FileIO.UICancelOption.ThrowException)
            pstrMsg = "File: " & pstrFileName & " has been deleted."
            rtbMainExplorerPreview.Clear()
            ClearPreviewChart()
            TreeNodeSelect(TreeView.SelectedNode)

        Catch ex As Exception
            pstrMsg = "The file was not deleted. File name: " & pstrFileName & vbCrLf & ex.Message
            MsgBox(pstrMsg)
        Finally
            tssStatus.Text = pstrMsg
            WriteToLog(pstrMsg, False)
        End Try

    End Sub

    Private Sub ToolStripMenuItemCopyChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemCopyChart.Click
        Dim oStream As New MemoryStream

        ChartPreview2.SaveImage(oStream, ChartImageFormat.Bmp)
        Clipboard.SetImage(Image.FromStream(oStream))
    End Sub

    Private Sub ToolStripMenuItemSaveImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSaveImage.Click
        SaveFileDialog1.Title = "Save Chart As Image File"
        SaveFileDialog1.Filter = "PNG Image (*.png)|*.png|Bitmap Image (*.bmp)|*.bmp|JPEG Image (*.jpg)|*.jpg"
        SaveFileDialog1.DefaultExt = "png"
        SaveFileDialog1.FileName = "SectionChart.png"
        SaveFileDialog1.InitialDirectory = pstrCurrentRootPath

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Select Case Path.GetExtension(SaveFileDialog1.FileName).ToUpper
                Case ".BMP"
                    ChartPreview2.SaveImage(SaveFileDialog1.FileName, ChartImageFormat.Bmp)
                Case ".JPG"
                    ChartPreview2.SaveImage(SaveFileDialog1.FileName, ChartImageFormat.Jpeg)
                Case Else
                    ChartPreview2.SaveImage(SaveFileDialog1.FileName, ChartImageFormat.Png)
            End Select
        End If
    End Sub

#End Region

#Region "WINDOW_COMMANDS"

    Private Sub DownloadToolStripButtonDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadToolStripButtonDownload.Click, DownloadToolStripMenuItem.Click
        frmDownloadDialog.ShowDialog()
        pbDownloadThisSession = True
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmDataLinkAboutBox.ShowDialog()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    ''' <summary>
    ''' The Views drop-down: the clicked item sets the list's view, which is kept in the settings.
    ''' </summary>
    Private Sub ListViewViewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListToolStripMenuItem.Click, DetailsToolStripMenuItem.Click, LargeIconsToolStripMenuItem.Click, SmallIconsToolStripMenuItem.Click, TileToolStripMenuItem.Click
        Dim oItems() As ToolStripMenuItem = {ListToolStripMenuItem, DetailsToolStripMenuItem, LargeIconsToolStripMenuItem, SmallIconsToolStripMenuItem, TileToolStripMenuItem}
        Dim oViews() As View = {View.List, View.Details, View.LargeIcon, View.SmallIcon, View.Tile}

        For intItem As Integer = 0 To oItems.Length - 1
            oItems(intItem).Checked = oItems(intItem) Is sender
            If oItems(intItem) Is sender Then
                ListViewSections.View = oViews(intItem)
                My.Settings.frmMainExplorerListViewView = oViews(intItem)
            End If
        Next
    End Sub

    Private Sub FoldersToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FoldersToolStripButton.Click, FoldersToolStripMenuItem.Click
        SplitContainerMain.Panel1Collapsed = Not SplitContainerMain.Panel1Collapsed
        FoldersToolStripButton.Checked = Not SplitContainerMain.Panel1Collapsed
        FoldersToolStripMenuItem.Checked = Not SplitContainerMain.Panel1Collapsed
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        StatusStrip.Visible = Not StatusStrip.Visible
        StatusBarToolStripMenuItem.Checked = StatusStrip.Visible
    End Sub

    ''' <summary>
    ''' The folder commands work on tvnTreeViewSelectedNode, so it is set to the node under the
    ''' mouse, or the selected node when the menu is opened from the keyboard.
    ''' </summary>
    Private Sub TreeViewContextMenuStrip_Opening(ByVal sender As Object, ByVal e As CancelEventArgs) Handles TreeViewContextMenuStrip.Opening
        Dim oNode As TreeNode = TreeView.GetNodeAt(TreeView.PointToClient(Cursor.Position))

        If oNode Is Nothing Then oNode = TreeView.SelectedNode
        If oNode Is Nothing Then
            e.Cancel = True
            Exit Sub
        End If
        TreeView.SelectedNode = oNode
        tvnTreeViewSelectedNode = oNode
        SetAsHomeFolderToolStripMenuItem.Enabled = True
    End Sub

#End Region

End Class
