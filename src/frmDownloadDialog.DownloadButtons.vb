' Drives the download dialog for LorbeTro units over the serial port named by pstrPortName: a
' manual receive of one CSV stream, a per-section batch download for the Pro Plus, a
' single-section delete, and the form's layout and folder settings. Each download path clears the
' Data View, disables the buttons that could start another transfer, blocks in a receive call,
' then shows the text with CR turned into CRLF. The pbIsDownloadSaved flag is shared by the
' manual, save, close and batch handlers so the user is asked at most once about unsaved text. The
' pbCancel flag is set by the Cancel button and polled between rows of the batch loop.
Option Strict Off
Option Explicit On
Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.Windows.Forms

Imports System.IO.IsolatedStorage
Imports System.Xml.XPath
Imports System.Security.AccessControl
Imports NordaDex.modLorbeTroCOMEngine

Partial Public Class frmDownloadDialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Receives whatever the unit sends after the user presses its download key, picks the log tags
    ''' and save mode from the model name found in the text, and then unlocks the dialog again on
    ''' both success and failure.
    ''' </summary>
    Private Sub btnManualDownload_Click(sender As System.Object, e As System.EventArgs) Handles btnManualDownload.Click
        Dim bSuccess As Boolean = False
        Dim intTimeout As Integer = 20
        Dim Parent As TreeNode = Nothing
        Dim strFilePath As String = Nothing
        Dim strDownloadText As String = Nothing

        ' Before the view is cleared, offers to keep text that came from a good download and has
        ' not yet been saved; text from a failed download is dropped without asking.
        If Me.rtbDownloadDialogDataView.TextLength > 0 And pbDownloadOK = True And pbIsDownloadSaved = False Then
            If MessageBox.Show("Do you wish to save text in the Data View area?", "Save File?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                SaveDownloadedFile(False, Nothing, Nothing, Nothing)
                pbIsDownloadSaved = True
            End If
        End If

        Me.tssDownloadDialogStatus.Text = "Manual Download"
        ' These buttons stay off while ReceiveCSVData blocks and are turned back on at the end of
        ' the handler whatever the result.
        Me.btnManualDownload.Enabled = False
        Me.btnSettings.Enabled = False
        Me.btnSave.Enabled = False
        Me.btnClose.Enabled = False
        Me.cbxLorbeTroModel.Enabled = False

        Me.LinkLabelFileLink.Visible = False
        Me.rtbDownloadDialogDataView.Clear()
        Me.lblDownLoadDialogStatus.Text = "Waiting for data (" & pstrPortName & "). Please press the Download key on the LorbeTro ..."
        ' Half-second pause, timed from the current DateAndTime.Timer reading, before the receive
        ' starts.
        WaitDoEvents(DateAndTime.Timer, 0.5)

        Me.pbxDownloadDialogWaitAnime.Visible = True
        Me.pgbToolStripDownload.Value = 1
        Me.Cursor = Cursors.WaitCursor

        ' The model stored by cbxLorbeTroModel_SelectedIndexChanged sets the receive timeout in
        ' seconds: 20 for the Pro Plus, 40 for every other value, including an unknown or empty
        ' one.
        Select Case My.Settings.LorbeTroModel
            Case "LorbeTro Pro"
                intTimeout = 40
                Me.lblDownLoadDialogStatus.Text = "Waiting for data (" & pstrPortName & "). On your LorbeTro Pro, press the Menu key, then press the '3) Download Section' key."
            Case "LorbeTro 5000"
                intTimeout = 40
                Me.lblDownLoadDialogStatus.Text = "Waiting for data (" & pstrPortName & "). On your LorbeTro 5000, press the Menu key, then press the '3=Upload' key, then follow the directions on your Lorbetro."
            Case "LorbeTro Pro Plus"
                intTimeout = 20
                ' Str puts a leading space before a positive number, so Str(20) gives " 20" and
                ' the label reads "Waiting  20 seconds".
                Me.lblDownLoadDialogStatus.Text = "Waiting " & Str(intTimeout) & " seconds for data on (" & pstrPortName & "). Press the Download key on the LorbeTro ..."
            Case Else
                intTimeout = 40
                Me.lblDownLoadDialogStatus.Text = "Please Select an LorbeTro Model from the list. Waiting " & Str(intTimeout) & " seconds for data on (" & pstrPortName & "). Please press the Download key on the LorbeTro."
        End Select

        ' bSuccess and the returned text are the only results used here; on failure the text is
        ' not read.
        strDownloadText = ReceiveCSVData(pstrPortName, bSuccess, intTimeout)
        Me.pbxDownloadDialogDownloadingAnime.Visible = False
        Me.pbxDownloadDialogWaitAnime.Visible = False

        If bSuccess = True Then

            Me.lblDownLoadDialogStatus.Text = "Download Complete. " & pintLineCount.ToString & " lines received."
            Me.tssDownloadDialogStatus.Text = "Finished."
            ' The bar is set to pintMaxLines here and reset to its Minimum at the end of the
            ' handler, so this value only shows while the dialogs below are up.
            Me.pgbToolStripDownload.Value = pintMaxLines
            ' Each received line still ends in its CR; Mono's RichTextBox breaks lines only at LF.
            Me.rtbDownloadDialogDataView.Text = Replace(strDownloadText, vbCr, vbCrLf)

            ' The text must name LorbeTro somewhere to count as a valid download. Otherwise it is
            ' left unsaved and the Save button is offered instead.
            If strDownloadText.Contains("LorbeTro") Then
                ' The Pro Plus test must come before the plain Pro test, because "LorbeTro Pro
                ' Plus" also contains "LorbeTro Pro"; with the order swapped, Pro Plus output
                ' would get the LorbeTroPro tags.
                If strDownloadText.Contains("LorbeTro 5000") = True Then
                    WriteToTXTDownloadLog("<LorbeTro5000>", False)
                    ' Each save is bracketed by a start and end element in both the text log and
                    ' the XML log, so a saved file's log entries sit inside its model's element.
                    WriteToXMLDownloadLog2("LorbeTro5000", "StartElement", True)
                    SaveDownloadedFile(False, Nothing, Nothing, strFilePath)
                    WriteToTXTDownloadLog("</LorbeTro5000>", False)
                    WriteToXMLDownloadLog2("LorbeTro5000", "EndElement", True)

                ElseIf strDownloadText.Contains("LorbeTro Pro Plus") = True Then
                    WriteToTXTDownloadLog("<LorbeTroProPlus>", False)
                    WriteToXMLDownloadLog2("LorbeTroProPlus", "StartElement", True)
                    ' Pro Plus and Pro output is saved with the first argument True and the folder
                    ' in tbxSaveToFolder, while 5000 and unnamed LorbeTro output use False with no
                    ' folder.
                    SaveDownloadedFile(True, tbxSaveToFolder.Text, Nothing, strFilePath)
                    WriteToTXTDownloadLog("</LorbeTroProPlus>", False)
                    WriteToXMLDownloadLog2("LorbeTroProPlus", "EndElement", True)

                ElseIf strDownloadText.Contains("LorbeTro Pro") = True Then
                    WriteToTXTDownloadLog("<LorbeTroPro>", False)
                    WriteToXMLDownloadLog2("LorbeTroPro", "StartElement", True)
                    SaveDownloadedFile(True, tbxSaveToFolder.Text, Nothing, strFilePath)
                    WriteToTXTDownloadLog("</LorbeTroPro>", False)
                    WriteToXMLDownloadLog2("LorbeTroPro", "EndElement", True)

                Else
                    WriteToTXTDownloadLog("<LorbeTro>", False)
                    WriteToXMLDownloadLog2("LorbeTro", "StartElement", True)
                    ' Output that names LorbeTro but none of the three models is saved with no
                    ' path variable, so strFilePath stays Nothing and the link below shows empty
                    ' text.
                    SaveDownloadedFile(False, Nothing, Nothing, Nothing)
                    WriteToTXTDownloadLog("</LorbeTro>", False)
                    WriteToXMLDownloadLog2("LorbeTro", "EndElement", True)
                End If

                ' Marked saved after any of the four branches, so later prompts in this dialog do
                ' not offer the same text again.
                pbIsDownloadSaved = True
            Else
                Msg = "The download file does not appear to be a valid LorbeTro output. Please review your Baud Rate settings in the LorbeTro and in DataLink and try again."
                MessageBox.Show(Msg, "Please Check Settings")
                pbIsDownloadSaved = False
            End If

            ' When saved, the link label shows whatever strFilePath holds after the save call;
            ' otherwise the Save button is brought back for a manual save.
            If pbIsDownloadSaved = True Then
                Me.btnSave.Visible = False
                Me.btnSave.Enabled = False
                Me.lblDownLoadDialogStatus.Text = "Download Complete. Download saved to: "
                Me.LinkLabelFileLink.Visible = True
                Me.LinkLabelFileLink.Text = strFilePath
            Else
                Me.btnSave.Visible = True
                Me.btnSave.Enabled = True
            End If

            ' A dialog shorter than 300 pixels is grown to 500 high; the More click then also sets
            ' the width to 800 if the height is still at or below MinimumSize.Height, and it swaps
            ' the More and Less buttons.
            If Me.Height < 300 Then
                Me.Height = 500
            End If
            btnDownloadDialogMore.PerformClick()
            tbcDownloadDialog.SelectedTab = TabPageDataView
            Me.tbcDownloadDialog.Enabled = True
            ' Refreshes the main explorer so a newly written file shows in its list.
            frmMainExplorer.ToolStripViewButtonRefresh.PerformClick()

        Else
            Me.lblDownLoadDialogStatus.Text = "Download failed. Please check your communication settings and cable connections and try again."
            pgbToolStripDownload.Value = 0
            Me.tssDownloadDialogStatus.Text = "Download failed."

        End If
        Me.btnManualDownload.Enabled = True
        Me.btnSettings.Enabled = True
        Me.btnClose.Enabled = True
        ' Cancel is only meant for the batch loop, so it stays off after a manual download.
        Me.btnCancel.Enabled = False
        Me.tbcDownloadDialog.Enabled = True
        Me.cbxLorbeTroModel.Enabled = True
        Me.pgbToolStripDownload.Value = Me.pgbToolStripDownload.Minimum
        Me.Cursor = Cursors.Default
        WaitDoEvents(DateAndTime.Timer, 0.5)
    End Sub

    ''' <summary>
    ''' Saves only if the shown text is not yet saved, copies the shown text into the main explorer
    ''' preview, and sets DialogResult OK, which closes the dialog when it is shown modally.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        If pbIsDownloadSaved = False Then
            SaveDownloadedFile(False, Nothing, Nothing, Nothing)
            pbIsDownloadSaved = True
        End If
        frmMainExplorer.ToolStripViewButtonRefresh.PerformClick()
        frmMainExplorer.rtbMainExplorerPreview.Text = Me.rtbDownloadDialogDataView.Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Asks about unsaved text once, then closes with DialogResult Cancel whether or not the user
    ''' chose to save.
    ''' </summary>
    Private Sub btnClose_Button_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        If Me.rtbDownloadDialogDataView.TextLength > 0 And pbIsDownloadSaved = False Then
            Msg = "Do you wish to save the downloaded output in the Data View area?"
            If MessageBox.Show(Msg, "Save File?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                SaveDownloadedFile(False, Nothing, Nothing, Nothing)
            End If
            ' The flag keeps FormClosing from asking a second time.
            pbIsDownloadSaved = True
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Expands the collapsed dialog to 800 by 500; a dialog that is already taller than its minimum
    ''' keeps its size, and only the More and Less buttons are swapped.
    ''' </summary>
    Private Sub btnDownloadDialogMore_Click(sender As System.Object, e As System.EventArgs) Handles btnDownloadDialogMore.Click
        Dim intHeight, intWidth As Object
        intWidth = Me.Width
        intHeight = Me.Height

        If Me.Height <= Me.MinimumSize.Height Then
            Me.Height = 500
            Me.Width = 800
        Else
            'do nothing.
        End If
        btnDownloadDialogLess.Visible = True
        btnDownloadDialogMore.Visible = False
    End Sub

    ''' <summary>
    ''' Collapses to MinimumSize in both directions, which is the size btnDownloadDialogMore_Click
    ''' tests for when deciding whether to expand.
    ''' </summary>
    Private Sub btnDownloadDialogLess_Click(sender As System.Object, e As System.EventArgs) Handles btnDownloadDialogLess.Click
        Me.Height = Me.MinimumSize.Height
        Me.Width = Me.MinimumSize.Width
        btnDownloadDialogLess.Visible = False
        btnDownloadDialogMore.Visible = True
    End Sub

    ''' <summary>
    ''' This runs on every attempt to change tabs. Models other than the Pro Plus are held on tab
    ''' index 1.
    ''' </summary>
    Private Sub tbcDownloadDialog_Selecting(sender As Object, e As System.EventArgs) Handles tbcDownloadDialog.Selecting
        If My.Settings.LorbeTroModel <> "LorbeTro Pro Plus" Then
            Me.tbcDownloadDialog.SelectedIndex = 1
        End If
    End Sub

    ''' <summary>
    ''' Stores the chosen model in My.Settings, where the manual download's timeout choice and the
    ''' tab Selecting handler read it, and then calls ModelTypeSetup.
    ''' </summary>
    Private Sub cbxLorbeTroModel_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbxLorbeTroModel.SelectedIndexChanged
        My.Settings.LorbeTroModel = Me.cbxLorbeTroModel.SelectedItem.ToString
        ModelTypeSetup()
    End Sub

    ''' <summary>
    ''' Downloads every checked, non-deleted row of dgvSectionList one section at a time over the
    ''' port in pstrPortName, saves each with SaveDownloadedFile, and marks each row's result in
    ''' colour and in column 7. Problems are collected into one message shown after the loop, and
    ''' the optional delete-after-download runs only when the loop was not cancelled.
    ''' </summary>
    Private Sub btnDownloadSelectedSections_Click(sender As System.Object, e As System.EventArgs) Handles btnDownloadSelectedSections.Click
        Dim strDownloadSelectStatus, strCOM As String
        strCOM = Nothing
        Dim bSuccess, bSaveSuccessful As Boolean
        bSuccess = False
        Dim strDownloadSelectList As String = Nothing
        Dim intSectionNumber As Integer = 0
        Dim bGotPortLock As Boolean = False
        Dim strDownloadText As String = Nothing
        strDownloadSelectStatus = "Download Status: " & vbCrLf
        Dim strFullPath, strSaveStatus As String
        Dim strFilePath, tempString As String
        strFullPath = Nothing
        strSaveStatus = Nothing
        Dim strProblemStatus As String = Nothing
        ' Cleared at the start of each batch run.
        pbSaveAll = False
        pbSkipAll = False
        ' Close stays off for the whole run and is turned back on after the Try block, so it is
        ' restored on normal end, cancel and exception alike.
        btnClose.Enabled = False

        Msg = "btnDownloadSelectedSections/pstrPortName Begin COM: " & pstrPortName
        MainModule.WriteToLog(Msg, False)
        Msg = "btnDownloadSelectedSections/SerialPortDownload.Portname Begin COM: " & SerialPortDownload.PortName
        MainModule.WriteToLog(Msg, False)

        Try


            'One at a time, check to see if the section number is checked to start downloading.
            Msg = "Preparing to Download Selected Sections. Please wait..."
            lblDownLoadDialogStatus.Text = Msg
            MainModule.WriteToLog(Msg, False)


            ' Unlike the manual download, this prompt does not set pbIsDownloadSaved; it only
            ' disables Save when the user saves.
            If rtbDownloadDialogDataView.TextLength > 0 And pbIsDownloadSaved = False Then
                Msg = "Do you wish to save the text in the Data View area?"
                If MessageBox.Show(Msg, "Save File?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    SaveDownloadedFile(False, Nothing, Nothing, Nothing)
                    btnSave.Enabled = False
                End If
            End If


            btnCancel.Enabled = True
            Dim intRowCount As Integer
            ' Rows are indexed from 0 up to the visible row count minus one; the same count drives
            ' the progress maximum.
            intRowCount = Me.dgvSectionList.Rows.GetRowCount(DataGridViewElementStates.Visible)
            Dim iRow As Integer
            Dim cCol As Integer
            Dim intDownloadedCount As Integer = 0
            strCOM = pstrPortName
            Msg = "btnDownloadSelectedSections/pstrPortName Mid COM: " & pstrPortName
            MainModule.WriteToLog(Msg, False)

            ' Math.Max keeps the maximum at 1 or more: with no visible rows it is 1, so the bar
            ' can still be set to its maximum after the empty loop.
            pgbToolStripDownload.Maximum = Math.Max(intRowCount, 1)
            pgbToolStripDownload.Value = 0

            ' Opens one text-log element for the whole unit, tagged with the serial number label;
            ' it is closed after the loop and again in the Catch block.
            WriteToTXTDownloadLog("<LorbeTro Pro Plus SN=""" & Me.lblSerialNumber.Text & """>", False) 'Start the whole unit here.

            For iRow = 0 To intRowCount - 1

                ' Checked before each row, so a Cancel click takes effect only between sections,
                ' never during a transfer.
                If pbCancel Then
                    btnCancel.Enabled = False
                    Exit For
                End If

                Msg = "Row: "
                ' Builds a row trace of columns 1 to 6 that is not logged or shown further on.
                For cCol = 1 To 6
                    Msg = Msg & iRow.ToString & " / " & Me.dgvSectionList.Rows(iRow).Cells(cCol).Value
                Next cCol


                ' Column use: 0 holds the section number ("X" once deleted, passed over here), 1
                ' the name shown in the status, 6 the download check box, and 7 the result text.
                If Me.dgvSectionList.Rows(iRow).Cells(6).Value = True And Me.dgvSectionList.Rows(iRow).Cells(0).Value <> "X" Then


                    ' Column 0 holds the section number as text; Convert.ToInt16 throws on
                    ' non-numeric text, which sends the whole batch to the Catch block.
                    intSectionNumber = Convert.ToInt16(dgvSectionList.Rows(iRow).Cells(0).Value)
                    Msg = "Auto-Download in Progress for Section: " & Me.dgvSectionList.Rows(iRow).Cells(1).Value
                    ' Incremented only for checked rows, while the maximum counts all visible
                    ' rows, so with unchecked rows the bar stops short until it is set to its
                    ' maximum after the loop.
                    pgbToolStripDownload.Increment(1)
                    lblDownLoadDialogStatus.Text = Msg
                    MainModule.WriteToLog(Msg, False)


                    Msg = "Downloading Section: " & intSectionNumber.ToString
                    tssDownloadDialogStatus.Text = Msg
                    strDownloadText = Nothing
                    Me.rtbDownloadDialogDataView.Clear()

                    Msg = "Pre- funcSendReceive Call COM: " & strCOM
                    MainModule.WriteToLog(Msg, False)
                    ' bSuccess is read as left by funcSendReceiveCSV for this section; it decides
                    ' between the download-success and download-failure branches below.
                    strDownloadText = funcSendReceiveCSV(intSectionNumber, strCOM, bSuccess)
                    Msg = "Post- funcSendReceive Call COM: " & strCOM
                    MainModule.WriteToLog(Msg, False)

                    If bSuccess = True Then
                        Msg = "Successfully Downloaded Section Number " & intSectionNumber.ToString
                        strDownloadSelectStatus = strDownloadSelectStatus & Msg & vbCrLf
                        tssDownloadDialogStatus.Text = Msg
                        MainModule.WriteToLog(Msg, False)
                        rtbDownloadDialogDataView.Clear()
                        rtbDownloadDialogDataView.Text = Replace(strDownloadText, vbCr, vbCrLf)
                        Msg = "Saving Section: " & intSectionNumber.ToString
                        tssDownloadDialogStatus.Text = Msg
                        ' Set before saving so the next row's run does not prompt about this
                        ' section's text.
                        pbIsDownloadSaved = True
                        ' strFullPath and strSaveStatus start as Nothing; strSaveStatus is put
                        ' into the status line afterwards and strFilePath is put into column 7.
                        bSaveSuccessful = SaveDownloadedFile(True, strFullPath, strSaveStatus, strFilePath)


                        If bSaveSuccessful = True Then
                            Msg = "Successfully Saved Section Number" & intSectionNumber.ToString & " : " & strSaveStatus
                            strDownloadSelectStatus = strDownloadSelectStatus & Msg & vbCrLf
                            Me.dgvSectionList.Rows(iRow).Cells(0).Style.BackColor = Drawing.Color.LightGreen
                            ' Unchecking the download box means running the batch again skips
                            ' sections that were already saved.
                            dgvSectionList.Rows(iRow).Cells(6).Value = False
                            dgvSectionList.Rows(iRow).Cells(7).Value = strFilePath
                            Me.dgvSectionList.Refresh()
                            intDownloadedCount = intDownloadedCount + 1
                            ' The explorer is refreshed only when the saved path equals the text
                            ' in its status strip.
                            If strFilePath = frmMainExplorer.tssStatus.Text Then
                                frmMainExplorer.ToolStripViewButtonRefresh.PerformClick()
                            End If
                        Else
                            ' Gray marks a download that could not be saved and DarkGray a section
                            ' that could not be downloaded, while LightGreen marks success; column
                            ' 7 repeats the result as text.
                            Me.dgvSectionList.Rows(iRow).Cells(0).Style.BackColor = Color.Gray
                            strDownloadSelectStatus = strDownloadSelectStatus & "Unable to Save Section Number " & intSectionNumber.ToString & " : " & strSaveStatus & vbCrLf
                            Msg = strDownloadSelectStatus
                            ' strProblemStatus takes the whole running status, including earlier
                            ' successes, so the final problem message shows every line up to the
                            ' last failure.
                            strProblemStatus = strDownloadSelectStatus
                            MainModule.WriteToLog(Msg, False)
                            dgvSectionList.Rows(iRow).Cells(7).Value = "Not Saved"
                        End If
                    Else
                        strDownloadSelectStatus = strDownloadSelectStatus & "Unable to Download Section Number " & intSectionNumber.ToString & vbCrLf
                        Me.dgvSectionList.Rows(iRow).Cells(0).Style.BackColor = Color.DarkGray
                        dgvSectionList.Rows(iRow).Cells(7).Value = "Not Downloaded"
                        Msg = strDownloadSelectStatus
                        MainModule.WriteToLog(Msg, False)
                        strProblemStatus = strDownloadSelectStatus
                    End If

                Else
                    'not checked - ignore this item and do nothing.
                End If
                Msg = "Section: " & intSectionNumber.ToString & " download complete"
                tssDownloadDialogStatus.Text = Msg
                ' Half-second pause after each row, checked or not, timed from the current Timer
                ' reading.
                WaitDoEvents(DateAndTime.Timer, 0.5)
            Next iRow

            WriteToTXTDownloadLog("</LorbeTro Pro Plus>", False) 'end of whole unit.

            Msg = "Downloaded Complete: " & intDownloadedCount.ToString & " sections downloaded."
            lblDownLoadDialogStatus.Text = Msg

            Msg = "Finished"
            tssDownloadDialogStatus.Text = Msg
            Me.pgbToolStripDownload.Value = Me.pgbToolStripDownload.Maximum

            ' On cancel the flag is reset for the next run and Exit Try leaves the block, which
            ' skips the problem message and the delete-after-download step.
            If pbCancel = True Then
                pbCancel = False
                btnCancel.Enabled = False
                tssDownloadDialogStatus.Text = "Download cancelled by user."
                frmMainExplorer.ToolStripViewButtonRefresh.PerformClick()
                Exit Try
            End If


            If strProblemStatus <> Nothing Then
                Msg = "There were problems downloading or saving some sections: " & vbCrLf & strProblemStatus
                MsgBox(Msg, MsgBoxStyle.OkOnly, "Download Problems")
            End If

            ' Deletion on the unit runs only after a run that was not cancelled and did not throw;
            ' cbxDeleteAfterDownload_CheckedChanged warns about this when the box is ticked.
            If cbxDeleteAfterDownload.Checked = True Then
                DeleteSelected()
            End If

            pgbToolStripDownload.Value = pgbToolStripDownload.Minimum
            frmMainExplorer.ToolStripViewButtonRefresh.PerformClick()
        Catch ex As Exception
            Msg = "Problem in btnDownloadSelected_Click: " & ex.Message
            MainModule.WriteToLog(Msg, False)
            WriteToTXTDownloadLog("</LorbeTro Pro Plus>", False)
            btnCancel.Enabled = False
            MsgBox(Msg, MsgBoxStyle.OkOnly, "Download Problems")
        End Try

        Msg = "btnDownloadSelectedSections/pstrPortName End COM: " & pstrPortName
        MainModule.WriteToLog(Msg, False)
        btnClose.Enabled = True

    End Sub

    ''' <summary>
    ''' Sets or clears the download check box in column 6 for rows 0 up to the visible row count
    ''' minus one, to match Select All.
    ''' </summary>
    Private Sub cbxSelectAll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbxSelectAll.CheckedChanged
        Dim intRowCount, iRow As Integer
        intRowCount = Me.dgvSectionList.Rows.GetRowCount(DataGridViewElementStates.Visible)

        For iRow = 0 To intRowCount - 1
            If Me.cbxSelectAll.Checked = True Then
                Me.dgvSectionList.Rows(iRow).Cells(6).Value = True
            Else
                Me.dgvSectionList.Rows(iRow).Cells(6).Value = False
            End If
        Next iRow
    End Sub

    ''' <summary>
    ''' Handles both the folder button and a double-click on the folder text box. It opens the
    ''' folder browser at the last used path when that path still exists.
    ''' </summary>
    Private Sub btnDownloadFolder_Click(sender As System.Object, e As System.EventArgs) Handles btnDownloadFolder.Click, tbxSaveToFolder.DoubleClick

        Try
            Msg = "btnDownloadFolder_Click/pstrPortName Begin COM: " & pstrPortName
            MainModule.WriteToLog(Msg, False)

            Dim strOldPath As String = Me.tbxSaveToFolder.Text
            Dim strLastPath As String = My.Settings.LastPath
            Dim strCOM As String = pstrPortName

            If Directory.Exists(strLastPath) Then
                Me.FolderBrowserDialog1.SelectedPath = strLastPath
            End If

            Me.FolderBrowserDialog1.ShowNewFolderButton = True
            Msg = "btnDownloadFolder_Click/pstrPortName Before FolderBrowser COM: " & pstrPortName
            MainModule.WriteToLog(Msg, False)
            If Me.FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then ' User did not cancel.
                ' A chosen folder that no longer exists is reported and not stored; the text box
                ' and settings keep their old values.
                If Directory.Exists(Me.FolderBrowserDialog1.SelectedPath) Then
                    strLastPath = Me.FolderBrowserDialog1.SelectedPath
                    Msg = "btnDownloadFolder_Click/pstrPortName FolderDialog COM: " & pstrPortName
                    MainModule.WriteToLog(Msg, False)

                    ' With SameAsLastTime on, the import folder setting follows the new download
                    ' folder as well.
                    If My.Settings.SameAsLastTime = True Then
                        My.Settings.ImportToFolderPath = strLastPath
                        Msg = "btnDownloadFolder_Click/pstrPortName IfSameAsLastTime COM: " & pstrPortName
                        MainModule.WriteToLog(Msg, False)
                    End If
                    Msg = "btnDownloadFolder_Click/pstrPortName Before My.Settings.LastPath = strLastPath COM: " & pstrPortName
                    MainModule.WriteToLog(Msg, False)
                    My.Settings.LastPath = strLastPath
                    My.Settings.PortName = pstrPortName
                    ' Save persists LastPath, PortName and any ImportToFolderPath change now, not
                    ' only when the application exits.
                    My.Settings.Save()
                    Msg = "btnDownloadFolder_Click/pstrPortName After My.Settings.LastPath = strLastPath COM: " & pstrPortName
                    MainModule.WriteToLog(Msg, False)
                    ' pstrLastPath and the text box are updated only after the settings are saved.
                    pstrLastPath = strLastPath
                    Me.tbxSaveToFolder.Text = strLastPath
                    Msg = "Folder changed from: ' " & strOldPath & vbCrLf & " To : " & strLastPath
                Else
                    Msg = "The folder " & Me.FolderBrowserDialog1.SelectedPath & "does not exist, or there is some problem accessing it. The new location was not saved."
                    Title = "Directory not Found!"
                    MsgBox(Msg, MsgBoxStyle.OkOnly, Title)
                End If
            Else ' User cancelled Choose Folder.
                Msg = "User Cancelled Choose New Folder. Path not changed"
            End If

            ' Msg now holds whichever outcome was reached: the folder change, the cancel note, or
            ' the missing-folder text.
            MainModule.WriteToLog(Msg, False)
            Msg = "btnDownloadFolder_Click/pstrPortName End COM: " & pstrPortName
            MainModule.WriteToLog(Msg, False)
        Catch ex As Exception
            Msg = "Problem in btnDownloadFolder_Click: " & ex.Message
            MainModule.WriteToLog(Msg, False)
        End Try

    End Sub

    Private Sub btnGetSectionList_Click(sender As System.Object, e As System.EventArgs) Handles btnGetSectionList.Click
        AutoGetSectionList()
    End Sub

    Private Sub btnDeleteSelected_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteSelected.Click
        DeleteSelected()
    End Sub

    ''' <summary>
    ''' Only warns when the box is ticked; the deletion itself runs from
    ''' btnDownloadSelectedSections_Click after a batch that is not cancelled.
    ''' </summary>
    Private Sub cbxDeleteAfterDownload_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbxDeleteAfterDownload.CheckedChanged

        If Me.cbxDeleteAfterDownload.Checked = True Then
            Msg = "Warning! All checked Sections will be permanently deleted from the LorbeTro after downloading. This CANNOT be stopped or undone once you click the Download button!"
            MsgBox(Msg, MsgBoxStyle.OkOnly, "Warning!")
        End If

    End Sub

    ''' <summary>
    ''' Deletes the single section number chosen in nudSectionNumber, after a Yes to the
    ''' confirmation; the grid's check boxes are not read here.
    ''' </summary>
    Private Sub btnDelSect_Click(sender As System.Object, e As System.EventArgs) Handles btnDelSect.Click


        Dim strCOM, strDeleteSelectStatus, strStatus As String
        strCOM = Nothing
        Dim bSuccess, bConnected As Boolean
        bSuccess = False
        Dim strDeleteSelectPrompt As String = Nothing
        Dim intSectionNumber As Integer = 0
        bConnected = False
        Dim strResult As String = Nothing
        strDeleteSelectStatus = "Download Status: " & vbCrLf
        Dim strToDelete = pcmdDeleteSection
        Dim bConfirmDeletion = False
        Dim intSection = 0

        Try

            strStatus = "Deleting Section(s)..."
            lblDownLoadDialogStatus.Text = strStatus
            MainModule.WriteToLog(strStatus, False)

            strStatus = "Do you wish to permanently delete the selected sections from the LorbeTro Pro Plus? This CANNOT be undone!"
            Dim myResponse As Object = MessageBox.Show(strStatus, "Delete Selected Sections from the LorbeTro?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If myResponse = Windows.Forms.DialogResult.Yes Then
                bConfirmDeletion = True

                If bConfirmDeletion = True Then

                    Dim intRowCount As Integer
                    intRowCount = Me.dgvSectionList.Rows.GetRowCount(DataGridViewElementStates.Visible)
                    Dim intDeletedCount As Integer = 0

                    strCOM = pstrPortName

                    intSection = Convert.ToInt32(Me.nudSectionNumber.Value)


                    strStatus = "Preparing to Delete Section " & intSection.ToString
                    tssDownloadDialogStatus.Text = strStatus
                    MainModule.WriteToLog(strStatus, False)


                    ' Every "0" in the pcmdDeleteSection template is replaced. With one "0" in the
                    ' template, section 7 becomes "07" and section 12 becomes "12", so the number
                    ' always fills two digits.
                    If intSection < 10 Then
                        strToDelete = Replace(pcmdDeleteSection, "0", "0" & intSection.ToString, Compare:=vbBinaryCompare)
                    Else
                        strToDelete = Replace(pcmdDeleteSection, "0", intSection.ToString, Compare:=vbBinaryCompare)
                    End If

                    ' bConnected, as left by WriteToComPort, decides whether the delete is
                    ' reported as done; strResult is only logged.
                    strResult = WriteToComPort(strToDelete, strCOM, bConnected, False)


                    MainModule.WriteToLog("Wrote:'" & strToDelete & "' to " & strCOM & ". Returned:bSuccess:" & bConnected.ToString & "/" & strResult, False)
                    If bConnected = True Then
                        strStatus = "Deleted Section Number " & intSection.ToString
                        tssDownloadDialogStatus.Text = strStatus
                        MainModule.WriteToLog(strStatus, False)
                        strDeleteSelectStatus = strDeleteSelectStatus & strStatus & vbCrLf
                        intDeletedCount = intDeletedCount + 1
                    Else
                        strDeleteSelectStatus = strDeleteSelectStatus & "Unable to Delete Section Number " & intSection.ToString & vbCrLf
                    End If
                Else
                    strStatus = "Unable to connect to the LorbeTro Pro Plus. Please check your connections and try again." & intSection.ToString
                    lblDownLoadDialogStatus.Text = strStatus
                    MainModule.WriteToLog("btnDeleteSelected:" & strStatus, False)


                End If
            End If
        Catch ex As Exception
            ' Exceptions are logged only, with no message to the user.
            strStatus = "Problem in btnDelSect_Click: " & ex.Message
            MainModule.WriteToLog(strStatus, False)
        End Try

    End Sub

    ''' <summary>
    ''' Only raises the flag that the batch loop reads before its next row; the AppStarting cursor
    ''' shows that the request is pending while the current section finishes.
    ''' </summary>
    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        pbCancel = True
        Me.Cursor = Cursors.AppStarting
    End Sub

    Private Sub dgvSectionList_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSectionList.CellContentClick
        Dim intRowCount, iRow As Integer

        intRowCount = Me.dgvSectionList.Rows.GetRowCount(DataGridViewElementStates.Visible)
        For iRow = 0 To intRowCount - 1
            If dgvSectionList.Rows(iRow).Cells(6).Value = True Then
            Else
                Exit For
            End If
        Next iRow

    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        MsgBox("Please use the Delete button")
    End Sub

    ''' <summary>
    ''' Any change to the filename options or prefix calls CreateSampleFilename again.
    ''' </summary>
    Private Sub cbxSectionID_CheckedChanged(sender As Object, e As EventArgs) Handles cbxSectionID.CheckedChanged
        CreateSampleFilename()
    End Sub
    Private Sub tbxSaveFilePrefix_TextChanged(sender As Object, e As EventArgs) Handles tbxSaveFilePrefix.TextChanged
        CreateSampleFilename()
    End Sub
    Private Sub cbxUserID_CheckedChanged(sender As Object, e As EventArgs) Handles cbxUserID.CheckedChanged
        CreateSampleFilename()
    End Sub
    Private Sub cbxUseSIDAsSubFolder_CheckedChanged(sender As Object, e As EventArgs) Handles cbxUseSIDAsSubFolder.CheckedChanged
        CreateSampleFilename()
    End Sub
    Private Sub ckbxLorbeTroID_CheckedChanged(sender As Object, e As EventArgs) Handles ckbxLorbeTroID.CheckedChanged
        CreateSampleFilename()
    End Sub
    Private Sub cbxDateTime_CheckedChanged(sender As Object, e As EventArgs) Handles cbxDateTime.CheckedChanged
        CreateSampleFilename()
    End Sub

    Private Sub btnSearchForAPP_Click(sender As System.Object, e As System.EventArgs) Handles btnSearchForAPP.Click
        SearchForAPP()
    End Sub

    ''' <summary>
    ''' Requests the section number in nudSectionNumber from the unit with funcSendReceiveCSV and
    ''' shows the reply in the Data View. Close and Manual Download are turned back on afterwards,
    ''' but Save is not.
    ''' </summary>
    Private Sub btnSendReceiveCSV_Click(sender As System.Object, e As System.EventArgs) Handles btnSendReceiveCSV.Click
        Dim strReturn As String = Nothing
        Dim bSuccess As Boolean = False

        If Me.rtbDownloadDialogDataView.TextLength > 0 And pbDownloadOK = True Then
            Dim saveAnswer As Windows.Forms.DialogResult = MessageBox.Show("Do you wish to save the current downloaded section?", "Save File?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            ' Exceptions from this optional save are discarded so the new request still goes
            ' ahead.
            Try
                If saveAnswer = Windows.Forms.DialogResult.Yes Then
                    SaveDownloadedFile(False, Nothing, Nothing, Nothing)
                End If


            Catch ex As Exception
            End Try

        End If

        Me.btnManualDownload.Enabled = False
        Me.btnSave.Enabled = False
        Me.btnClose.Enabled = False
        Me.rtbDownloadDialogDataView.Clear()
        Me.lblDownLoadDialogStatus.Text = "Waiting for data. Please start the download on the LorbeTro ..."
        Me.pbxDownloadDialogWaitAnime.Visible = True
        Me.pgbToolStripDownload.Value = 1
        ' Cleared before the request, so a failed request does not leave the earlier text counted
        ' as a good download for later save prompts.
        pbDownloadOK = False
        MainModule.WriteToLog("Write " & pcmdSendVersionReport & " to  to " & pstrPortName & ". Return: " & strReturn, False)

        strReturn = funcSendReceiveCSV(Convert.ToInt32(nudSectionNumber.Value), pstrPortName, bSuccess)
        Me.pbxDownloadDialogDownloadingAnime.Visible = False
        Me.pbxDownloadDialogWaitAnime.Visible = False
        Me.btnClose.Enabled = True
        If bSuccess = True Then
            ' CR is replaced by CRLF as in the other download paths, so that each received line
            ' shows on its own line in the RichTextBox.
            Me.rtbDownloadDialogDataView.Text = Replace(strReturn, vbCr, vbCrLf)
            Me.lblDownLoadDialogStatus.Text = "Download Complete. " & pintLineCount.ToString & " lines received."
            Me.pgbToolStripDownload.Value = Me.pgbToolStripDownload.Maximum
        Else
            Me.lblDownLoadDialogStatus.Text = "Download failed. Please try again."
            Me.pgbToolStripDownload.Value = 0
        End If
        btnManualDownload.Enabled = True

    End Sub

End Class
