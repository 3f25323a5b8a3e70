' Handles the download dialog's side jobs: deleting ticked sections from the device over a serial
' port, listing, opening and closing COM ports, scanning ports for the device on a background
' worker, opening linked section files from the grid, cleaning strings, and appending to a text
' download log. The parts share state through My.Settings.PortName and BaudRate, the pstrPortName
' field and the SerialPortDownload port. In dgvSectionList, column 0 holds the section number (or
' "X" once deleted) and column 6 holds the tick state. The combo boxes and ChooseAPPID set
' pstrPortName, which DeleteSelected then reads when it sends its commands.
Imports System.ComponentModel
Imports System.Threading
Imports System.Threading.Thread
Imports System.IO
Imports System.Security.AccessControl
Imports System.IO.Ports
Imports System.Xml.XPath
Imports System.Math
Imports System.Text
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

Partial Public Class frmDownloadDialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks once for confirmation, then walks the visible grid rows in order and sends one delete
    ''' command per ticked, not yet deleted section. Writes are spaced at least nudDeleteDelay
    ''' milliseconds apart. Each outcome is logged, added to strReport and, on success, marked in
    ''' the grid. A user cancel stops the loop before the next row. Any exception ends the whole run
    ''' and is only written to the log.
    ''' </summary>
    Public Sub DeleteSelected()
        Dim blnSuccess As Boolean = False
        Dim blnWriteSuccess As Boolean = False
        Dim bDeleted As Boolean = False
        Dim startTime As Double
        Dim dblElapsedTime As Double
        Dim strMsg As String
        Dim intI As Integer
        Dim intJ As Integer
        Dim intSectionNumber As Integer = 0
        Dim strStatus As String = Nothing
        Dim strPortName As String = Nothing
        Dim strResultString As String = Nothing
        Dim strReport As String = "Download Status: " & vbNewLine
        ' Holds the command template; each section's own command is built from it by text
        ' replacement.
        Dim strCommand As String = pcmdDeleteSection
        Dim blnConfirmAllDeletes As Boolean = False
        Dim intRowCounter As Integer = 0
        Dim intDeletedCounter As Integer = 0
        ' Timer counts seconds since midnight. Starting the clock here means the first command
        ' also waits out the full delay after the dialog is confirmed.
        Dim timeStart As Double = Microsoft.VisualBasic.Timer
        Dim strDebugDeleteSelected As String = Nothing

        Try
            btnCancel.Enabled = True

            pgbToolStripDownload.Value = pgbToolStripDownload.Minimum

            strMsg = "Preparing to Delete Selected Sections"
            lblDownLoadDialogStatus.Text = strMsg
            MainModule.WriteToLog(strMsg, False)

            strMsg = "Do you wish to permanently delete the selected sections from the LorbeTro Pro Plus? This CANNOT be undone!"
            If MessageBox.Show(strMsg, "Delete Selected Sections from the LorbeTro?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                blnConfirmAllDeletes = True
            End If
            If blnConfirmAllDeletes Then
                blnSuccess = True
                If blnSuccess Then
                    Dim dgvRowCount As Integer
                    dgvRowCount = Me.dgvSectionList.Rows.GetRowCount(DataGridViewElementStates.Visible)
                    Dim i As Int32 = 0

                    ' Math.Max keeps the maximum at 1 or more when the grid is empty. The bar
                    ' advances only for ticked rows, so it may not reach the maximum during the
                    ' loop.
                    pgbToolStripDownload.Maximum = Math.Max(dgvRowCount, 1)

                    strPortName = pstrPortName

                    ' The bound is the count of visible rows, while the rows themselves are read
                    ' by plain index from 0.
                    For intRowCounter = 0 To dgvRowCount - 1
                        ' The cancel flag is checked and cleared before each row, so a cancel
                        ' stops the run before the next command and leaves later rows untouched.
                        If pbCancel Then
                            pbCancel = False
                            btnCancel.Enabled = False
                            Me.tssDownloadDialogStatus.Text = "Delete Sections cancelled by user."
                            Me.Cursor = Cursors.Default
                            Exit For
                        End If
                        ' Column 6 holds the tick state, compared as the text "True". Unticked
                        ' rows and rows already deleted ("X") are skipped, but the status line is
                        ' still refreshed for them.
                        If Me.dgvSectionList.Rows(intRowCounter).Cells(6).Value = "True" And Me.dgvSectionList.Rows(intRowCounter).Cells(0).Value <> "X" Then
                            pgbToolStripDownload.Increment(1)
                            ' The column 0 value is converted implicitly to an Integer. A
                            ' non-numeric value throws, and the outer Catch ends the whole run.
                            intSectionNumber = Me.dgvSectionList.Rows(intRowCounter).Cells(0).Value
                            Me.dgvSectionList.Rows(intRowCounter).Cells(0).Style.BackColor = Color.Red
                            strMsg = "Preparing to Delete Section " & intSectionNumber.ToString
                            lblDownLoadDialogStatus.Text = strMsg
                            MainModule.WriteToLog(strMsg, False)

                            ' Every "0" in the template is replaced. With one "0" in the template,
                            ' section 7 gives "07" in its place, keeping two digits, and section
                            ' 12 gives "12".
                            If intSectionNumber < 10 Then
                                strCommand = Replace(pcmdDeleteSection, "0", "0" & intSectionNumber.ToString)
                            Else
                                strCommand = Replace(pcmdDeleteSection, "0", intSectionNumber.ToString)
                            End If

                            ' Busy-waits until the delay has passed since the previous write. For
                            ' example, a value of 500 gives 0.5 seconds. DoEvents keeps the form
                            ' handling events while it waits.
                            While Microsoft.VisualBasic.Timer < timeStart + System.Convert.ToDouble(nudDeleteDelay.Value / 1000)
                                Application.DoEvents()
                            End While

                            ' bDeleted is passed so WriteToComPort can report success through it.
                            ' strStatus holds the returned text, which is used only for logging.
                            strStatus = WriteToComPort(strCommand, strPortName, bDeleted, False)
                            ' The delay clock restarts after every write, so the next row's wait
                            ' is measured from this command.
                            timeStart = Microsoft.VisualBasic.Timer

                            strDebugDeleteSelected = strDebugDeleteSelected & vbNewLine & "Delete Time. Previous: " & timeStart.ToString & " Delay:" & Str(nudWriteDelay.Value / 1000)
                            ' Newer entries are placed above the existing text. Because
                            ' strDebugDeleteSelected keeps growing, each update shows the whole
                            ' history of the run.
                            rtbDownloadDialogMessage.Text = vbNewLine & System.DateTime.Now.ToString & " " & Mid(Str(Microsoft.VisualBasic.Timer), 6, 6) & ": " & strDebugDeleteSelected & rtbDownloadDialogMessage.Text

                            MainModule.WriteToLog("Wrote:'" & strCommand & "' to " & strPortName _
                                & ". Returned:bSuccess:" & bDeleted.ToString & "/" & strStatus, False)

                            If bDeleted Then
                                strMsg = "Deleted Section Number " & intSectionNumber.ToString
                                lblDownLoadDialogStatus.Text = strMsg
                                MainModule.WriteToLog(strMsg, False)
                                strReport = strReport & strMsg & vbNewLine
                                Me.dgvSectionList.Rows(intRowCounter).Cells(0).Style.BackColor = Color.Red
                                ' The "X" replaces the section number so the row visibly reads as
                                ' gone, and the row is unticked so the next download skips it.
                                Me.dgvSectionList.Rows(intRowCounter).Cells(0).Value = "X"
                                Me.dgvSectionList.Rows(intRowCounter).Cells(6).Value = False
                                intDeletedCounter = intDeletedCounter + 1
                            Else
                                strReport = strReport & "Unable to Delete Section Number " & intSectionNumber.ToString & vbNewLine
                            End If
                        End If
                        Me.tssDownloadDialogStatus.Text = "Deleted " & intDeletedCounter & " Sections."
                    Next
                    ' One last wait after the loop, so a command sent right after this method
                    ' still keeps the spacing from the final delete.
                    While Microsoft.VisualBasic.Timer < timeStart + System.Convert.ToDouble(nudDeleteDelay.Value / 1000)
                        Application.DoEvents()
                    End While
                    ' Jumping to the maximum and then back to the minimum leaves the bar empty,
                    ' ready for the next operation.
                    pgbToolStripDownload.Value = pgbToolStripDownload.Maximum
                    pgbToolStripDownload.Value = pgbToolStripDownload.Minimum
                Else
                    strMsg = "Unable to connect to LorbeTro Pro Plus. Please check your connections and try again." & intSectionNumber.ToString
                    lblDownLoadDialogStatus.Text = strMsg
                    MainModule.WriteToLog("btnDeleteSelected:" & strMsg, False)
                End If
            End If
        Catch ex As Exception
            strMsg = "Problem in btnDeleteSelected_Click: " & ex.Message
            WriteToLog(strMsg, False)
        End Try
        Return
    End Sub

    ''' <summary>
    ''' Fills both port combo boxes from the same system list, so their items stay in step. A
    ''' failure while adding one port is logged and the rest are still tried. When no ports exist,
    ''' the user is told, and both lists are cleared again.
    ''' </summary>
    Public Sub GetSerialPortNames()
        Dim intPortCount As Integer = 0
        'Gets Com Ports
        cbxAQPCOMPort.Items.Clear()
        cbxCOMPorts.Items.Clear()
        Dim sp As String
        For Each sp In My.Computer.Ports.SerialPortNames
            Try
                cbxAQPCOMPort.Items.Add(sp)
                cbxCOMPorts.Items.Add(sp)
                intPortCount = intPortCount + 1
            Catch ex As Exception
                Msg = "Problem in GetSerialPortNames with COM " & intPortCount.ToString & " / " & ex.Message
                MainModule.WriteToLog(Msg, False)
            End Try
        Next sp

        Try
            ' The port list is read a second time here. A separate Try means a failure in this
            ' check is logged apart from the per-port errors above.
            If My.Computer.Ports.SerialPortNames.Count < 1 Then
                cbxAQPCOMPort.Items.Clear()
                cbxCOMPorts.Items.Clear()
                Msg = "DataLink cannot find any COM ports. LorbeTro Downloads cannot be done without a COM port. Please check your settings."
                MsgBox(Msg, , "No COM Ports Found")
                MainModule.WriteToLog(Msg, False)
            End If

        Catch ex As Exception
            Msg = "Problem in GetSerialPortNames: No Serial Ports Found " & intPortCount.ToString & " / " & ex.Message
            MainModule.WriteToLog(Msg, False)
        End Try
    End Sub

    ' Opens COM Port using one standard string
    Public Sub OpenSerialPortDownload(ByVal strCOMPortToOpen As String, ByVal intBaudRate As Integer)
        ' Write timeout in milliseconds, applied each time the port is (re)opened.
        Dim intTimeOut As Integer = 2000

        Msg = "OpenSerialPortDownload: pstrPortName: " & pstrPortName
        MainModule.WriteToLog(Msg, False)

        Msg = "OpenSerialPortDownload: strRequestedCOMPort Begin: " & strCOMPortToOpen
        MainModule.WriteToLog(Msg, False)

        ' If the port is already open with the requested name and baud rate, it is left alone. If
        ' either differs, it is closed and reopened with the new values; if it is closed, it is
        ' opened. Every failure is logged and swallowed, so callers learn of a failed open only
        ' through SerialPortDownload.IsOpen.
        Try
            Try
                If SerialPortDownload.IsOpen = True Then
                    Msg = "OpenSerialPortDownload: SerialPortDownload.IsOpen = True: " & SerialPortDownload.PortName & " / " & SerialPortDownload.BaudRate
                    MainModule.WriteToLog(Msg, False)
                    If (SerialPortDownload.PortName <> strCOMPortToOpen) Or (SerialPortDownload.BaudRate <> intBaudRate) Then

                        Msg = "Serial Port or Baud Rate does not match, closing COM Port: " & SerialPortDownload.PortName
                        MainModule.WriteToLog(Msg, False)

                        SerialPortDownload.Close()
                        ' This message is built after Close but before the new values are
                        ' assigned, so it still records the old port name and baud rate.
                        Msg = "SerialPortDownload was open but COMPort Name or BaudRate didn't match, Closed: " & SerialPortDownload.PortName & " / " & SerialPortDownload.BaudRate & _
                        "and reopened with: " & strCOMPortToOpen & " / " & intBaudRate
                        SerialPortDownload.WriteTimeout = intTimeOut
                        SerialPortDownload.BaudRate = intBaudRate
                        ' PortName and BaudRate are set only while the port is closed, then Open
                        ' is called.
                        SerialPortDownload.PortName = strCOMPortToOpen
                        SerialPortDownload.Open()
                        MainModule.WriteToLog(Msg, False)
                    End If
                Else
                    SerialPortDownload.WriteTimeout = intTimeOut
                    SerialPortDownload.BaudRate = intBaudRate
                    SerialPortDownload.PortName = strCOMPortToOpen
                    SerialPortDownload.Open()
                    Msg = "SerialPortDownload was closed. Opened with: " & SerialPortDownload.PortName & " / " & SerialPortDownload.BaudRate
                    MainModule.WriteToLog(Msg, False)
                End If
                ' The status labels are updated only after a successful open or a no-change check;
                ' an exception skips them.
                ToolStripStatusDownloadCOMPortLabel2.Text = SerialPortDownload.PortName
                ToolStripBaudRateStatusLabel2.Text = SerialPortDownload.BaudRate.ToString
            Catch ex As TimeoutException
                Msg = "Timeout Exception'' to SerialPortDownload.PortName = " & SerialPortDownload.PortName & vbNewLine & ex.Message
                MainModule.WriteToLog(Msg, False)
            Catch ex As InvalidCastException
                Msg = "InvalidCastException'' to SerialPortDownload.PortName = " & SerialPortDownload.PortName & vbNewLine & ex.Message
                MainModule.WriteToLog(Msg, False)
            Catch ex As IO.IOException
                Msg = "IOException'' to SerialPortDownload.PortName = " & SerialPortDownload.PortName & vbNewLine & ex.Message
                MainModule.WriteToLog(Msg, False)
            Catch ex As Exception
                Msg = "FAILURE: Exception '' to SerialPortDownload.PortName = " & SerialPortDownload.PortName & vbNewLine & ex.Message
                MainModule.WriteToLog(Msg, False)
            End Try
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every character that the negated class does not allow and returns the result. The
    ''' input string itself is not changed. A message box showing the text before and after appears
    ''' on every call.
    ''' </summary>
    Public Function RemoveInvalidXMLCharacters(ByRef text As String) As String
        Dim sPattern As String = "[^\x09\x0A\x0D\x20-\uD7FF\uE000-\uFFFD\uD800-\uDFFF]"
        Dim strReturnString As String
        ' Tab, New line, Cr, Space up to D7FF, E000 to FFFD and x10000-x10FFFF (as surrogate pairs)

        Dim test As String = Regex.Replace(text, sPattern, "")
        MsgBox("Text:" & text & " Return:" & test)
        strReturnString = test
        Return strReturnString
    End Function

    ''' <summary>
    ''' Removes every character whose UTF-16 code unit is 128 or above, keeping plain ASCII. For
    ''' example, "Aé" encodes as 41 00 E9 00. The E9 00 pair is over 127, so it becomes the marker
    ''' and is dropped, giving "A". A message box shows the text before and after.
    ''' </summary>
    Public Function StripExtendedASCII(ByVal source As String) As String
        Dim swTextFile As New StringWriter
        Dim strStripped As String
        ' convert the string to a byte array, two bytes per character, low byte first
        Dim sourceByteArray As Byte() = System.Text.Encoding.Unicode.GetBytes(source)

        ' check each byte position 
        For lowbyte As Integer = 0 To UBound(sourceByteArray) Step 2

            ' if the character has a value above 127 it is  
            ' extended ascii.
            If sourceByteArray(lowbyte) > 127 Or sourceByteArray(lowbyte + 1) <> 0 Then

                ' replace the extended character with a blank character 
                sourceByteArray(lowbyte) = 255
                ' The pair 255,0 decodes to U+00FF, which serves as the marker to remove. A source
                ' U+00FF already produces this same pair and is removed as well.
                sourceByteArray(lowbyte + 1) = 0

            End If

        Next

        ' debug output under the same values of lowbyte and highbyte combined 
        For Each asciiCode As Byte In sourceByteArray
            swTextFile.WriteLine("{0} = {1}", asciiCode, ChrW(asciiCode))
        Next
        ' Decoding with the same Unicode encoding turns each byte pair back into one character,
        ' marker pairs included, before the marker is stripped by the Replace below.
        strStripped = System.Text.Encoding.Unicode.GetString(sourceByteArray)
        strStripped = Replace(strStripped, Chr(255), "")
        MsgBox("Original:" & source & " Return:" & strStripped)
        StripExtendedASCII = strStripped


    End Function



    ''' <summary>
    ''' The IsBusy guard is needed because RunWorkerAsync throws InvalidOperationException when the
    ''' worker is already running.
    ''' </summary>
    Private Sub startSearchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not (Me.BackgroundWorkerScanPortsForProPlus.IsBusy = True) Then
            Me.BackgroundWorkerScanPortsForProPlus.RunWorkerAsync()
        End If
    End Sub


    ''' <summary>
    ''' CancelAsync throws when the worker does not support cancellation, hence the check. It only
    ''' sets CancellationPending, which the scan loop reads between ports.
    ''' </summary>
    Private Sub cancelSearchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (Me.BackgroundWorkerScanPortsForProPlus.WorkerSupportsCancellation = True) Then
            Me.BackgroundWorkerScanPortsForProPlus.CancelAsync()
        End If
    End Sub


    ''' <summary>
    ''' Looks for the device first on the saved default port, then, if not found there, on each
    ''' system port in turn, stopping at the first match. Results are left in pbIsProPlus,
    ''' pbTempBoolean and pstrTempString rather than in e.Result.
    ''' </summary>
    Private Sub BackgroundWorkerScanPortsForProPlus_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' Do some time-consuming work on this thread.
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        Dim strResult As String = Nothing
        Dim strPortName As String = My.Settings.PortName
        Dim Msg As String = Nothing
        Dim pbProFound As Boolean = False
        Dim pastrSaveCOMPortArray(20) As String
        Dim pintPortCount As Integer = My.Computer.Ports.SerialPortNames.Count
        Dim strAPP2Command As String = pcmdLorbeTroPro2
        Dim strBaudCommand As String = pcmdVersionReport & pcmdLorbeTroPro2
        Dim strStatusMsg As String = Nothing

        Dim strDebugString As String = Nothing
        Msg = "Begin Scan for LorbeTro Pro Plus on all Ports: "
        WriteToLog(Msg, False)
        pbIsProPlus = False
        pbProFound = False

        ' The extra step beyond the port count accounts for the default-port attempt made before
        ' the loop.
        pgbToolStripDownload.Maximum = pintPortCount + 1
        pgbToolStripDownload.Value = 1

        Msg = "Looking on default COM Port: " & strPortName
        WriteToLog(Msg, False)

        ' On the default port, success is judged by the pbProFound flag that the call sets. In the
        ' loop below, it is judged by the returned string instead.
        strResult = LookForProPlusOnCOMPort(strPortName, pcmdSendVersionReport, pbProFound)
        If pbProFound Then
            pbTempBoolean = True
            pbIsProPlus = True
            pstrTempString = strPortName
            Msg = "LorbeTro Pro+ WAS found on " & strPortName
            WriteToLog(Msg, False)
        Else
            Msg = "Not found on Default COM Port starting ScanPortsforProPlus"
            WriteToLog(Msg, False)
            ' search all ports 
            Dim PortNameCounter As String

            For Each PortNameCounter In My.Computer.Ports.SerialPortNames
                ' Cancellation is checked before each port is probed, so a probe already in
                ' progress always finishes.
                If worker.CancellationPending = True Then
                    e.Cancel = True
                    Exit For
                Else
                    Msg = "Looking for LorbeTro Pro Plus on " & PortNameCounter
                    WriteToLog(Msg, False)
                    lblDownLoadDialogStatus.Text = Msg

                    strResult = LookForProPlusOnCOMPort(PortNameCounter, pcmdSendVersionReport, pbProFound)

                    ' Any result other than "FAILURE" or "ERROR__" counts as a match, and the loop
                    ' exits, leaving pstrTempString holding that port.
                    If strResult = "FAILURE" Or strResult = "ERROR__" Then
                        pbIsProPlus = False
                        Msg = "LorbeTro Pro+ NOT found on " & PortNameCounter
                        WriteToLog(Msg, False)

                    Else
                        pbIsProPlus = True
                        pbProFound = True
                        pbTempBoolean = True
                        pstrTempString = PortNameCounter
                        Msg = "LorbeTro Pro+ WAS found on " & PortNameCounter
                        WriteToLog(Msg, False)

                        Exit For
                    End If
                End If
            Next
        End If

        Return
    End Sub 'BackgroundWorkerScanPortsForProPlus_DoWork

    ''' <summary>
    ''' Each progress report adds one step to the bar and stamps the label with the current time.
    ''' The reported percentage is not used.
    ''' </summary>
    Private Sub BackgroundWorkerScanPortsForProPlus_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerScanPortsForProPlus.ProgressChanged
        ' Update the user interface.
        lblDownLoadDialogStatus.Text = "Progress " & Now

        pgbToolStripDownload.Increment(1)
        Return
    End Sub 'BackgroundWorkerScanPortsForProPlus_ProgressChanged

    ''' <summary>
    ''' Serves as the completion handler for both scan workers. Neither the cancelled branch nor the
    ''' error branch changes any state.
    ''' </summary>
    Private Sub BackgroundWorkerAPPSearch_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerScanPortsForProPlus.RunWorkerCompleted, BackgroundWorkerAPPSearch.RunWorkerCompleted
        ' Runs when the thread has completed, 
        ' has been cancelled, or raised an exception.
        If e.Cancelled = True Then
        ElseIf e.Error IsNot Nothing Then
        End If
        Return
    End Sub 'BackgroundWorkerAPPSearch_RunWorkerCompleted


    Private Sub startAsyncButton_Click(sender As Object, e As EventArgs)
        If Not (Me.BackgroundWorker1.IsBusy = True) Then
            ' Start the asynchronous operation.
            Me.BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ' This event handler requests cancellation of the
    ' asynchronous operation running on the worker thread.
    ' The DoWork event handler periodically tests if 
    ' cancellation is pending, and terminates when it 
    ' cancellation is pending.
    Private Sub cancelAsyncButton_Click(sender As Object, e As EventArgs)
        ' Guarded because CancelAsync throws when WorkerSupportsCancellation is False.
        If Me.BackgroundWorker1.WorkerSupportsCancellation = True Then
            ' Cancel the asynchronous operation.
            Me.BackgroundWorker1.CancelAsync()
        End If
    End Sub

    ' This event handler is where the actual work is done.
    Private Sub backgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Do some time-consuming work on this thread.
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)

        ' Runs ten steps of 500 ms, about five seconds in all, reporting 10, 20 … 100 percent.
        ' Cancellation is checked before each step, so a cancel takes effect within one sleep.
        For i As Integer = 1 To 10 Step 1
            If worker.CancellationPending = True Then
                e.Cancel = True
                Exit For
            Else
                ' Perform a time consuming operation And report progress.
                System.Threading.Thread.Sleep(500)
                worker.ReportProgress(i * 10)
            End If
        Next
    End Sub

    ' This event handler updates the progress.
    Private Sub backgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
    End Sub

    Private Sub cbxCOMPorts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxCOMPorts.SelectedIndexChanged
        ' Saving the choice into settings makes it the default port that the scan tries first. The
        ' close button text and the status labels are updated to match.
        My.Settings.PortName = cbxCOMPorts.SelectedItem.ToString
        btnCloseCOMPort.Text = "Close " & My.Settings.PortName
        ToolStripStatusDownloadCOMPortLabel2.Text = My.Settings.PortName
        ToolStripBaudRateStatusLabel2.Text = My.Settings.BaudRate.ToString

    End Sub
    Private Sub backgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Runs when the thread has completed, 
        ' has been cancelled, or raised an exception.
        If e.Cancelled = True Then
        ElseIf e.Error IsNot Nothing Then
        End If
        Return
    End Sub

    Private Sub BackgroundWorkerAPPSearch_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerScanPortsForProPlus.DoWork, BackgroundWorkerAPPSearch.DoWork

    End Sub


    Private Sub btnCloseCOMPort_Click(sender As Object, e As EventArgs) Handles btnCloseCOMPort.Click
        ' Close sets IsOpen to False, so the body normally runs once. Dispose then releases the
        ' port object that the other methods reuse.
        While SerialPortDownload.IsOpen
            Msg = "Serial Port " & SerialPortDownload.PortName & " was Open. Closing Port..."
            MainModule.WriteToLog(Msg, False)
            tssDownloadDialogStatus.Text = Msg
            SerialPortDownload.Close()
            SerialPortDownload.Dispose()
        End While
    End Sub


    Private Sub ToolStripDropDownButtonCOMPort_Click(sender As Object, e As EventArgs)
        Dim btn As ToolStripDropDownButton = DirectCast(sender, ToolStripDropDownButton)
        Dim strCOMPort As String = My.Settings.PortName
        ' The port name is taken from the clicked button's text. The value read from settings on
        ' the line above is overwritten.
        strCOMPort = btn.Text
        My.Settings.PortName = strCOMPort
        MsgBox(strCOMPort)
        ToolStripStatusDownloadCOMPortLabel2.Text = My.Settings.PortName
        ToolStripBaudRateStatusLabel2.Text = My.Settings.BaudRate.ToString
    End Sub

    Private Sub ToolStripDropDownButtonBaudRate_Click(sender As Object, e As EventArgs)
        Dim btn As ToolStripDropDownButton = DirectCast(sender, ToolStripDropDownButton)
        Dim menu As ToolStripItem = btn
        Dim strBaudRate As String = My.Settings.BaudRate.ToString
        Dim bintBaud As Int32 = My.Settings.BaudRate
        strBaudRate = menu.Text
        ' Convert.ToInt32 throws FormatException if the button text is not a whole number; there
        ' is no Catch here.
        My.Settings.BaudRate = Convert.ToInt32(strBaudRate)
        MsgBox(strBaudRate)
        ToolStripStatusDownloadCOMPortLabel2.Text = My.Settings.PortName
        ToolStripBaudRateStatusLabel2.Text = My.Settings.BaudRate.ToString
    End Sub


    Private Sub cbxLorbeTroID_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbxLorbeTroID.SelectionChangeCommitted
        ' The order matters: the port and ID are switched first, then the section list is
        ' reloaded, and then the file name is rebuilt from the new selection.
        ChooseAPPID()
        GetSectionList(True)
        CreateSampleFilename()
    End Sub

    Public Sub ChooseAPPID()
        ' Combo index 0 reads item 1, so pcolAPPCOMPort and pcolAPPVersionReportString must hold
        ' one entry per combo item, in the same order.
        My.Settings.PortName = pcolAPPCOMPort(cbxLorbeTroID.SelectedIndex + 1).ToString

        pstrPortName = My.Settings.PortName
        ToolStripStatusDownloadCOMPortLabel2.Text = My.Settings.PortName

        Dim pstrVersionInfo As String = pcolAPPVersionReportString(cbxLorbeTroID.SelectedIndex + 1).ToString
        Dim pastrVersionReportArray As Array = ParseVersionReport(pstrVersionInfo)
        ' Field 4 of the parsed version report, trimmed and cut to 8 characters, gives the serial
        ' number label. Field 5, cut to 15 characters and trimmed, becomes the ID text.
        lblSerialNumber.Text = Strings.Left(pastrVersionReportArray(4).ToString.Trim, 8)
        cbxLorbeTroID.Text = Trim(Strings.Left(pastrVersionReportArray(5).ToString, 15))
    End Sub

    Private Sub cbxAQPCOMPort_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxAQPCOMPort.SelectedIndexChanged
        ' One selection updates the AQP port setting, the general port setting and pstrPortName
        ' together, so later downloads and deletes use this port.
        My.Settings.AQPPortName = cbxAQPCOMPort.SelectedItem.ToString()
        My.Settings.PortName = cbxAQPCOMPort.SelectedItem.ToString()
        pstrPortName = cbxAQPCOMPort.SelectedItem.ToString()
    End Sub

    ''' <summary>
    ''' Link cells open the file they name, and button cells do nothing. The default save file name
    ''' is rebuilt after every content click, whichever cell it was.
    ''' </summary>
    Private Sub dgvSectionList_CellContentClickOpenLink(sender As Object, e As DataGridViewCellEventArgs) Handles dgvSectionList.CellContentClick
        ' If this is the cell to click
        If IsANonHeaderLinkCell(e) Then
            MoveToLinked(e)
        ElseIf IsANonHeaderButtonCell(e) Then
        End If
        ' create default saved filename.
        CreateSampleFilename()
    End Sub


    ''' <summary>
    ''' Opens the file named in the clicked cell. A ".csv" ending, matched in any letter case, opens
    ''' a new section viewer. The two placeholder texts show an explanation instead. Any other value
    ''' is opened in the shared output form.
    ''' </summary>
    Private Sub MoveToLinked(ByVal e As DataGridViewCellEventArgs)
        Dim strCSVFilePath As Object
        strCSVFilePath = dgvSectionList.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        ' An empty database cell means there is nothing to open, so the method returns before the
        ' wait cursor is set.
        If strCSVFilePath.GetType Is GetType(DBNull) Then
            Exit Sub
        Else
            Dim frmSection As New frmSectionView
            Dim strSectionPath As String = Nothing
            Cursor = Cursors.WaitCursor
            Try
                strSectionPath = CStr(strCSVFilePath)
                ' Display .CSV File
                If UCase(Strings.Right(strSectionPath, 3)) = "CSV" Then
                    frmSection.propFilePath = strSectionPath
                    frmSection.Show()

                ElseIf strSectionPath = "Not Saved" Or strSectionPath = "Not Downloaded" Then
                    Msg = "This Section measurement was not downloaded or was not saved and cannot be viewed. Try downloading again to a different location and file name."
                    MsgBox(Msg, , "Cannot View Section")
                Else
                    ' it's probably a section download failure
                    ' Display HTML File
                    frmLorbeTroOutput.propFilePath = strSectionPath
                    frmLorbeTroOutput.Show()
                End If
            Catch ex As Exception
                MainModule.WriteToLog("ListViewDoubleClick:" & ex.Message, False)
            End Try
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' A row index of -1 means the click was on the column header, which is not treated as a link.
    ''' </summary>
    Private Function IsANonHeaderLinkCell(cellEvent As DataGridViewCellEventArgs) As Boolean
        If TypeOf dgvSectionList.Columns(cellEvent.ColumnIndex) Is DataGridViewLinkColumn _
            AndAlso cellEvent.RowIndex <> -1 Then
            Return True
        End If
        Return False
    End Function

    Private Function IsANonHeaderButtonCell(cellEvent As DataGridViewCellEventArgs) As Boolean
        If TypeOf dgvSectionList.Columns(cellEvent.ColumnIndex) Is DataGridViewButtonColumn _
            AndAlso cellEvent.RowIndex <> -1 Then
            Return True
        End If
        Return False
    End Function

    Private Function RetrieveSuperiorsLastNameCell(ByVal employeeId As String) As DataGridViewCell
        For Each row As DataGridViewRow In dgvSectionList.Rows
            If row.IsNewRow Then Return Nothing
        Next
        Return Nothing
    End Function

    Private Sub btnHelpIcon_Click(sender As Object, e As EventArgs) Handles btnHelpIcon.Click
        ' The file is checked before ShowHelp so a missing file produces a message naming the
        ' expected path instead of a help error.
        If System.IO.File.Exists(DownloadHelpProvider1.HelpNamespace) Then
            Help.ShowHelp(Me, DownloadHelpProvider1.HelpNamespace, HelpNavigator.Topic, "Downloading Section Measurements")
        Else
            MsgBox("The DataLink Help file is not available. " & DownloadHelpProvider1.HelpNamespace, vbExclamation, "Help File Missing")
        End If
    End Sub


    ''' <summary>
    ''' Appends one line, plus a newline, to the text download log. It writes only when the
    ''' WriteXMLDownloadLog setting is on, so that setting controls this text log too. A write
    ''' failure goes to the main log instead of being raised.
    ''' </summary>
    Public Sub WriteToTXTDownloadLog(ByVal strWriteLine As String, Optional ByVal bWriteToLogFileOveride As Boolean = False)
        If My.Settings.WriteXMLDownloadLog Then
            Try
                My.Computer.FileSystem.WriteAllText(Me.pTXTDataLinkDownloadLogPath, strWriteLine & vbNewLine, True)
            Catch ex As Exception
                WriteToLog("WriteToXMLDownloadLog:" & ex.Message, False)
            End Try
        End If
    End Sub

    Public Sub WriteToXMLDownloadLog2(ByVal strWriteLine As String, ByVal strWriteType As String,
                             Optional ByVal bCreateFile As Boolean = True)

        Try
            If My.Settings.WriteXMLDownloadLog Then
            End If

        Catch ex As Exception
            WriteToLog("WriteToXMLDownloadLog:" & ex.Message, False)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the section list with the same argument that a change of device ID uses.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        GetSectionList(True)

    End Sub

End Class
