' Handles the download dialog's form events. Clicking the file link opens the linked file in a
' viewer chosen by its extension. Loading restores the saved settings and port lists, and showing
' the dialog can start an automatic section search. Closing offers to save unsaved Data View
' output, closes the serial port and saves the window position.
Partial Public Class frmDownloadDialog
    Inherits System.Windows.Forms.Form

    Private Sub LinkLabelFileLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelFileLink.LinkClicked
        Dim mFilePath As String

        Dim mSectionView As frmSectionView

        Select Case LinkLabelFileLink.Text.GetType()
            Case GetType(DBNull)
                'do nothing
            Case Else
                mSectionView = New frmSectionView()

                mFilePath = Nothing

                Me.Cursor = Cursors.WaitCursor

                Try
                    mFilePath = LinkLabelFileLink.Text

                    ' Only the last three characters are compared, ignoring case, so "run1.csv"
                    ' opens the section viewer; any other text except the two status markers is
                    ' treated as an output file.
                    If UCase(Microsoft.VisualBasic.Right(mFilePath, 3)) = "CSV" Then
                        mSectionView.propFilePath = mFilePath
                        mSectionView.Show()

                    ElseIf mFilePath = "Not Saved" Or mFilePath = "Not Downloaded" Then
                        Msg = "This Section measurement was not downloaded or was not saved and cannot be viewed. Try downloading again to a different location and file name."

                        MsgBox(Msg, , "Cannot View Section")
                    Else
                        ' The My.Forms default instance is reused, so a later click shows the same
                        ' output form with the new path.
                        My.Forms.frmLorbeTroOutput.propFilePath = mFilePath
                        My.Forms.frmLorbeTroOutput.Show()

                    End If

                Catch ex As Exception
                    ' Errors are only logged, and the cursor is still reset after the Try block.
                    MainModule.WriteToLog("ListViewDoubleClick:" + ex.Message, False)

                End Try

                Me.Cursor = Cursors.Default
        End Select

    End Sub

    ''' <summary>
    ''' Fills the port lists first, because ModelTypeSetup picks from them, then restores the
    ''' settings the same way btnSettings_Click does.
    ''' </summary>
    Private Sub frmDownloadDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetSerialPortNames()
        cbxLorbeTroModel.Text = My.Settings.LorbeTroModel
        tbxSaveToFolder.Text = My.Settings.ImportToFolderPath
        Call ModelTypeSetup()

        ToolStripStatusDownloadCOMPortLabel2.Text = My.Settings.PortName
        ToolStripBaudRateStatusLabel2.Text = My.Settings.BaudRate.ToString
        CreateSampleFilename()
    End Sub

    ''' <summary>
    ''' The search blocks on the serial port, so it starts once the dialog is on screen.
    ''' </summary>
    Private Sub frmDownloadDialog_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' This check reads the stored settings rather than the combo box, so the search follows
        ' the last saved model.
        If My.Settings.LorbeTroModel = "LorbeTro Pro Plus" And My.Settings.SearchForProPlus = True Then
            AutoGetSectionList()
        End If
    End Sub

    Private Sub frmDownloadDialog_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The prompt appears only when Data View holds text that has not yet been saved.
        If Me.rtbDownloadDialogDataView.TextLength > 0 And pbIsDownloadSaved = False Then
            Msg = "Do you wish to save the downloaded output in the Data View area?"
            If MessageBox.Show(Msg, "Save File?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                SaveDownloadedFile(False, Nothing, Nothing, Nothing)
            End If
        End If
        ' Close is repeated until IsOpen reports false.
        While SerialPortDownload.IsOpen
            SerialPortDownload.Close()
        End While
        My.Settings.frmDownloadDialogLocation = Me.Location
        My.Settings.Save()
    End Sub

End Class
