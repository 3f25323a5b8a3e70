Partial Public Class frmDownloadDialog
    Inherits System.Windows.Forms.Form

    Private Sub LinkLabelFileLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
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
                    mFilePath = CType(LinkLabelFileLink.Text, String)

                    ' Only the last three letters are tested, ignoring case, so "run.csv" and
                    ' "RUN.CSV" both open the section viewer. The status texts never end in CSV.
                    If UCase(Microsoft.VisualBasic.Right(mFilePath, 3)) = "CSV" Then
                        mSectionView.propFilePath = mFilePath
                        mSectionView.Show()

                    ElseIf mFilePath = "Not Saved" Or mFilePath = "Not Downloaded" Then
                        Msg = "This Section measurement was not downloaded or was not saved and cannot be viewed. Try downloading again to a different location and file name."

                        MsgBox(Msg, , "Cannot View Section")
                    Else
                        ' My.Forms keeps one default instance, so later clicks reuse the same
                        ' output window.
                        My.Forms.frmLorbeTroOutput.propFilePath = mFilePath
                        My.Forms.frmLorbeTroOutput.Show()

                    End If

                Catch ex As Exception
                    MainModule.WriteToLog("ListViewDoubleClick:" + ex.Message, False)

                End Try

                ' This comes after the Try so the cursor is reset even when an exception was
                ' caught.
                Me.Cursor = Cursors.Default
        End Select

    End Sub

End Class
