' Opens the update serial port and drives a background line-by-line send, reporting progress and
' the final outcome on the form. OpenSerialPortUpdate reuses an open port only when its name and
' baud rate both match the request, and otherwise closes and reopens it. The worker's DoWork
' passes its argument, the worker and the event args to SendbyLineBackgroundWriteToCOMPort and
' stores the return value as the result. Progress and completion run on the UI thread and read
' shared fields rather than the event args: mPercentComplete, pstrTimeRemaining,
' DeclarePortSelect.pstrMessage, pstrSendByLineStatus and pbUpdateSuccess.
#Region " Libraries "
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports Microsoft.VisualBasic.FileIO
#End Region

Partial Class frmMainUpdate
    Inherits System.Windows.Forms.Form

#Region "Variable Declarations"

#End Region

#Region "Controls"
#End Region

#Region "Open Serial Port Update"
    ''' <summary>
    ''' Every exception is caught and logged but never rethrown, so a caller can only tell that
    ''' opening failed by checking SerialPortUpdate.IsOpen afterwards.
    ''' </summary>
    Public Sub OpenSerialPortUpdate(ByRef strCOMPort As String, ByRef intBaudRate As Integer)
        'Open a serial port for Lab Reg downloads; first closes serial port if open

        Dim WaitForwrite As Integer = 2000

        Try
            ' If the port is already open with matching settings, it is left untouched and
            ' WriteTimeout is not reapplied.
            If SerialPortUpdate.IsOpen Then
                Msg = "OpenSerialPortDownload: SerialPortDownload.IsOpen = True: " & SerialPortUpdate.PortName & " / " & SerialPortUpdate.BaudRate
                WriteToCommLog(Msg, True, True)
                ' Any single mismatch forces a reopen; for example, a port open on COM3 at 9600
                ' with a request for COM3 at 115200 is closed and reopened at 115200.
                If SerialPortUpdate.PortName <> strCOMPort Or SerialPortUpdate.BaudRate <> intBaudRate Then
                    'Not correct COM port is open, close and re-open with correct parameters
                    Msg = "Serial Port or Baud Rate does not match, closing COM Port: " & SerialPortUpdate.PortName
                    WriteToCommLog(Msg, True, True)
                    ' The port must be closed before PortName is set, because SerialPort does not
                    ' allow PortName to change while the port is open.
                    SerialPortUpdate.Close()
                    SerialPortUpdate.WriteTimeout = WaitForwrite
                    SerialPortUpdate.BaudRate = intBaudRate
                    SerialPortUpdate.PortName = strCOMPort
                    SerialPortUpdate.Open()
                    Msg = "SerialPortDownload was open but COMPort Name or BaudRate didn't match, Closed and reopened with: " & SerialPortUpdate.PortName & " / " & SerialPortUpdate.BaudRate
                    WriteToCommLog(Msg, True, True)
                End If
            Else
                ' SerialPort Closed; set a time-out of 2 seconds using .WriteTimeout property
                SerialPortUpdate.WriteTimeout = WaitForwrite
                SerialPortUpdate.BaudRate = intBaudRate
                SerialPortUpdate.PortName = strCOMPort
                ' Open can fail if the port is missing or in use; those failures land in the Catch
                ' blocks below.
                SerialPortUpdate.Open()
                Msg = "SerialPortUpdate was closed. Opened with: " & SerialPortUpdate.PortName & " / " & SerialPortUpdate.BaudRate
                WriteToCommLog(Msg, True, True)
            End If

        Catch TE As TimeoutException
            'log timeout message
            Msg = "Timeout Exception'' to " & strCOMPort & vbCrLf & TE.Message
            ' The specific Catch blocks come before the generic one, so each failure is logged
            ' under its own heading, and execution continues after End Try.
            WriteToCommLog(Msg, True, True)

        Catch ICE As InvalidCastException
            'log cast error message
            Msg = "InvalidCastException'' to " & strCOMPort & vbCrLf & ICE.Message
            WriteToCommLog(Msg, True, True)

        Catch IOE As System.IO.IOException
            'log IO error message
            Msg = "IOException'' to " & strCOMPort & vbCrLf & IOE.Message
            WriteToCommLog(Msg, True, True)

        Catch E As Exception
            'log generic error message
            Msg = "FAILURE: Exception '' to " & strCOMPort & vbCrLf & E.Message
            WriteToCommLog(Msg, True, True)
        End Try
    End Sub
#End Region

#Region "Send file to COM Port via line by line protocal"
    Private Sub SendbyLineBackgroundWorker2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles SendbyLineBackgroundWorker2.DoWork

        ' Exceptions raised by the sending routine are not caught here, so BackgroundWorker
        ' delivers them to RunWorkerCompleted as e.Error.
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)

        'Send file to COM Port using the Line by line protocol.
        e.Result = SendbyLineBackgroundWriteToCOMPort(e.Argument, worker, e)

    End Sub

    Private Sub SendbyLineBackgroundWorker2_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles SendbyLineBackgroundWorker2.ProgressChanged

        'progress bar
        If pgbProPlusProgressBar.Value >= pgbProPlusProgressBar.Maximum Then
            ' Raises the ceiling in steps of 10 once the bar is full; for example, at Value 100
            ' with Maximum 100, Maximum becomes 110 before the new value is assigned.
            pgbProPlusProgressBar.Maximum = pgbProPlusProgressBar.Maximum + 10
            WriteToCommLog("Progress Bar over maximum. Expanded to " & pgbProPlusProgressBar.Maximum.ToString, False, True)
        End If
        ' mPercentComplete is read as it stands at the moment of the report. This handler runs on the
        ' UI thread, so the controls are updated here rather than in DoWork.
        pgbProPlusProgressBar.Value = mPercentComplete

        ' With mPercentComplete at 40 and pstrTimeRemaining at "2 min", the label reads "Updating,
        ' 40% complete. 2 min remaining. ".
        Msg = "Updating, " & mPercentComplete.ToString & "% complete. " & pstrTimeRemaining & " remaining. "
        lblProPlusStatus.Text = Msg

        ' Any pending message is placed ahead of the progress line; VB's & treats a Nothing string
        ' as empty, so only the line break remains when nothing is pending.
        Msg = DeclarePortSelect.pstrMessage & vbCrLf & Msg
        WriteToCommLog(Msg, True, False)
        ' Clearing the message after logging it means each pending message is written to the log
        ' only once.
        DeclarePortSelect.pstrMessage = Nothing

    End Sub


    Private Sub SendbyLineBackgroundWorker2_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles SendbyLineBackgroundWorker2.RunWorkerCompleted

        Dim bLoadHighSuccess As Boolean = False

        'Check to see if error recieved - if so display message.
        If e.Error IsNot Nothing Then
            ' On an error, only the message box appears; the labels, buttons and tab are left as
            ' they were.
            MsgBox(e.Error.Message)
        ElseIf e.Cancelled Then
            Msg = "Update cancelled by the user. The Updating of firmware is incomplete and your LorbeTro may not work properly. Please turn off your LorbeTro and restart the Updater."
            lblProPlusInstructions.Text = Msg
            MsgBox(Msg)
            WriteToCommLog(Msg, True, True)

        Else
            'SendFileByLinePortable CLASS RUNWORKER COMPLETE: show results of sending file sent back in the message string named p_strMessage.
            'Careful, string may be long with many "\r\n" as it comes from the laboratory logger.
            If Strings.Left(pstrSendByLineStatus$, 7) = "FAILURE" Then
                lblProPlusInstructions.Text = "The Updater encountered a problem sending the update to your LorbeTro Pro Plus. The Updater did not communicate properly and stoped receiving information from the LorbeTro. Please check your connections and start again or contact ALLARIA Instruments.: " & vbCrLf & pstrSendByLineStatus
                lblProPlusStatus.Text = "Update Not Complete!"
                btnProPlusCancel.Enabled = False
                Me.Cursor = Cursors.Default

                ' Resets the bar so a later attempt starts from zero.
                pgbProPlusProgressBar.Value = 0

            Else
                WriteToCommLog("Send by Line Update Completed", True, True)
                lblProPlusInstructions.Text = "Finishing Updating. Please Wait..."
                lblProPlusStatus.Text = "Update in Progress - Finishing..."

                ' The send did not fail, so pbUpdateSuccess alone decides whether the device
                ' confirmed the update.
                If pbUpdateSuccess = True Then
                    Msg = "Congratulations! The LorbeTro Pro Plus reports that the update was a success." & vbCrLf & vbCrLf & "Please click the 'Next' button below to confirm and finish the update."

                    lblProPlusInstructions.Text = Msg
                    lblConfirmUpdateInstructions.Text = Msg

                    Msg = "Update Completed ..."
                    lblProPlusStatus.Text = Msg
                    lblConfirmUpdateMessageDate.Text = Msg

                    WriteToCommLog(Msg, True, True)

                    bLoadHighSuccess = True
                    ' Fills the bar regardless of the last reported percentage.
                    pgbProPlusProgressBar.Value = pgbProPlusProgressBar.Maximum
                    pgbProPlusProgressBar.Enabled = False
                    btnProPlusNext.Enabled = True
                    ' bLoadHighComplete is set only in this branch.
                    bLoadHighComplete = True


                    Dim strFirmwareVersion$
                    strFirmwareVersion$ = "    FIRMWARE VERSION" & vbCr & _
                            " F/W: " & pstrVersionToInstall
                    Msg = "Please confirm that your updated version is correct." & vbCr & vbCr & _
                            "The LorbeTro Pro Plus should now be at the Main Menu." & vbCr & _
                            "1) Press 5) Preferences:" & vbCr & _
                            "2) Press the right 'About' soft-key on the LorbeTro," & vbCr & _
                            "3) Look for the Firmware version, it should end with: " & pstrVersionToInstall & _
                            vbCrLf & "If the version is incorrect click the Start Again button below, or go to the Help tab for more information."

                    Title = "Firmware Updated! Please Confirm."

                    ' This replaces the "Update Completed ..." text set just above with the
                    ' firmware version line built from pstrVersionToInstall.
                    lblConfirmUpdateMessageDate.Text = strFirmwareVersion$
                    ' This replaces the success text set earlier on this label with the
                    ' step-by-step version check.
                    lblConfirmUpdateInstructions.Text = Msg

                    lblFinishInstructions.Text = "Congratulations, the Update is complete." & vbCrLf & "Please confirm that your update was completed correctly before using your LorbeTro in the field."
                    lblFinishMessage.Text = "Updating of firmware is complete."

                    ' Moves the user to the confirmation tab, where the texts prepared above are
                    ' shown.
                    TabControl1.SelectedTab = TabPageConfirmUpdate

                Else
                    Msg = "The Update Success response was not received from the LorbeTro Pro Plus!" & vbCrLf & vbCrLf & "The LorbeTro has not reported a successfull update as expected. There may be a problem." & vbCrLf & vbCrLf & "Please turn off you LorbeTro and restart the Updater.Contact ALLARIA Instruments if you have questions, or need additional help."

                    lblProPlusInstructions.Text = Msg
                    lblConfirmUpdateInstructions.Text = Msg

                    Msg = "Update Success Not Confirmed!"
                    lblConfirmUpdateMessageDate.Text = Msg
                    ' On this path only the confirm tab's Next button is enabled; the Pro Plus
                    ' tab's Next stays disabled.
                    btnConfirmUpdateNext.Enabled = True

                    WriteToCommLog(Msg, True, True)
                    bLoadHighSuccess = False
                    pgbProPlusProgressBar.Enabled = False
                    btnProPlusNext.Enabled = False
                    Msg = "There is a problem with the Update."
                    lblProPlusStatus.Text = Msg

                    ' Both outcomes of a non-failed send end on the confirmation tab, each showing
                    ' different text.
                    TabControl1.SelectedTab = TabPageConfirmUpdate
                End If

            End If

        End If

    End Sub
#End Region

End Class
