' Sends text commands to the device over the shared SerialPortDownload port and reads its
' line-based replies, then builds file names for the saved data and sets the dialog up for the
' chosen model. WriteToComPort writes one command line and keeps a minimum gap between writes.
' ReceiveCSVData and ReceiveSerialData read lines until an end condition, update the progress
' controls, and report the outcome through a ByRef flag and the form's pbDownloadOK.
' funcSendReceiveCSV chains a write and a receive, and WaitForString reads until a line contains a
' target text. The read and write paths open the port with My.Settings.BaudRate, which
' ModelTypeSetup sets, and they share pintLineCount, pbCancel, pdblLastWriteTime and Msg with the
' rest of the form. Option Compare Binary makes the = and InStr comparisons here case-sensitive.
Option Compare Binary
Option Explicit On
Option Infer Off
Option Strict On
Partial Public Class frmDownloadDialog
    Inherits System.Windows.Forms.Form

    'Receive CSV Data dialog.
    'Gather CSV data sent directly by the LorbeTro, possibly after a WaveX command.
    '/get?format=csv&number=xx
    Function ReceiveCSVData(ByVal strCOMPort As String, ByRef bSuccess As Boolean, Optional ByVal intInitialWaitSeconds As Integer = 20) As String
        '******************************************************************************************* 
        'Function returns a string from the serial port strCOMPort
        Dim strReturn As String = ""
        ' strError collects an exception message for the single WriteToLog call in Finally; it
        ' stays empty when no exception occurs and is passed to WriteToLog anyway.
        Dim strError As String = ""
        Dim strData As String = Nothing
        ' Seeded with a value that differs from the empty strReturn, so the first loop test cannot
        ' see "no growth" before anything is read. After that, strReturn equal to strPreviousData
        ' means the last ReadLine returned an empty line.
        Dim strPreviousData As String = "Nobody"
        Dim bFirstLine As Boolean = True
        'Timeout settings for the first line and for subsequent lines after the first.
        'The initial timeout is the one used when the user selects the WaveX command and needs some time to react. They also have time to select a CSV range.
        Dim intInitialTimeout As Integer = intInitialWaitSeconds * 1000 'Convert seconds to milliseconds
        Dim intDelayTime As Integer = 1
        ' Start Status message and last line counter.
        tssDownloadDialogStatus.Text = "Waiting to receive data ... "
        ' pintLineCount is shared form state, reset here so the status text counts only the lines
        ' of this transfer.
        pintLineCount = 0
        'Display spinning updating icon in Status Bar.
        pbxDownloadDialogWaitAnime.Visible = True
        ' Initialize progress bar. Long CSV data can potentially be 350 lines long.
        pgbToolStripDownload.Maximum = pintMaxLines
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Using on the existing SerialPortDownload object disposes it when the block ends,
            ' including when a read throws, so the port is closed once this function leaves the
            ' block.
            Using SerialPortDownload 'Dispose the serial port after use.
                ' A port that is still open cannot have PortName changed or be opened again, so an
                ' earlier open state is closed first.
                If SerialPortDownload.IsOpen Then
                    SerialPortDownload.Close()
                    WriteToLog(SerialPortDownload.PortName & " was already open. Port has been closed.", False)
                End If
                SerialPortDownload.PortName = strCOMPort
                SerialPortDownload.BaudRate = My.Settings.BaudRate ' Change the Baudrate in the ApplicationSettings file.
                ' The first read gets the long wait, e.g. the default 20 seconds becomes 20000 ms,
                ' so the user has time to start the send on the device.
                SerialPortDownload.ReadTimeout = intInitialTimeout
                SerialPortDownload.Open()
                WriteToLog("ReceiveCSVData: " & SerialPortDownload.PortName & " / " & SerialPortDownload.BaudRate.ToString & " opened", False)
                '******************************************************************************************
                'Do a WaveX command and trap a readline 
                Do Until Strings.Left(strData, 6) = "</csv>" Or strReturn = strPreviousData
                    ' pbCancel is never set True in this function; the DoEvents call below lets a
                    ' click be handled between reads, and the flag is checked before the next
                    ' ReadLine. It is cleared here so the next transfer does not start cancelled.
                    If pbCancel = True Then
                        strReturn = "Download Cancelled by User."
                        MsgBox(strReturn)
                        WriteToLog(strReturn, False)
                        pbDownloadOK = False
                        bSuccess = False
                        Me.Cursor = Cursors.Default
                        pbCancel = False
                        Exit Do
                    End If
                    pintLineCount += 1
                    'Read COM port
                    strPreviousData = strReturn
                    ' ReadLine blocks for up to ReadTimeout and returns the line without its
                    ' NewLine terminator, so the lines are joined in strReturn with no separator.
                    ' A timeout throws TimeoutException and leaves the loop.
                    strData = SerialPortDownload.ReadLine 'Read a line of data from the LorbeTro
                    ' After the first line, a 2-second silence ends the transfer through the
                    ' TimeoutException handler. There bFirstLine is False, so the data already
                    ' gathered is returned and bSuccess keeps the True set by the last good line.
                    SerialPortDownload.ReadTimeout = 2000 ' First line is in. Reduce timout to 2 seconds
                    bFirstLine = False
                    'Update Progress bar by an increment of 1
                    pgbToolStripDownload.Increment(1)
                    tssDownloadDialogStatus.Text = "Receiving " & pintLineCount.ToString & " lines ..."
                    pbxDownloadDialogWaitAnime.Visible = False
                    pbxDownloadDialogDownloadingAnime.Visible = True
                    lblDownLoadDialogStatus.Text = "Receiving Data, please wait ..."
                    ' DoEvents repaints the status controls and handles user input, such as a
                    ' cancel, while this loop runs on the UI thread.
                    Application.DoEvents()
                    If strData Is Nothing Then
                        strReturn = "No data received (Incoming is Nothing)"
                        WriteToLog(strReturn, False)
                        pbDownloadOK = False
                        bSuccess = False
                        Me.Cursor = Cursors.Default
                        Exit Do
                    End If
                    strReturn = strReturn & strData
                    pbDownloadOK = True
                    bSuccess = True
                Loop
            End Using
        Catch TEx As TimeoutException
            'This is the first line timeout.
            If bFirstLine = True Then
                ' Only a timeout before any line arrived counts as a failure; a timeout after that
                ' is how a normal transfer ends.
                Msg = "DataLink waited " & Str(intInitialWaitSeconds) & " seconds for the LorbeTro to send. Please try again."
                WriteToLog(Msg, False)
                lblDownLoadDialogStatus.Text = Msg
                pbDownloadOK = False
                bSuccess = False
            End If
            strError = TEx.Message
        Catch IOEx As InvalidOperationException
            ' This handler leaves bSuccess as it was: the caller's value, or True if lines were
            ' already read.
            strError = IOEx.Message
            pbDownloadOK = False
        Catch ex As UnauthorizedAccessException
            strError = ex.Message
            pbDownloadOK = False
            bSuccess = False
        Catch e As Exception
            ' Any other exception only records its message, and pbDownloadOK and bSuccess keep
            ' their last values.
            strError = e.Message
        Finally
            WriteToLog(strError, False)
        End Try
        ' This cleanup runs after every exit path, including cancel and the catches. The function
        ' returns the gathered text or the status message set inside the loop.
        pbxDownloadDialogWaitAnime.Visible = False
        pbxDownloadDialogDownloadingAnime.Visible = False
        Me.Cursor = Cursors.Default
        Return strReturn
    End Function

    ''' <summary>
    ''' Reads lines from strCOMPort after opening it through OpenSerialPortDownload, and stops on an
    ''' empty line, the line cap or a read timeout. Unlike ReceiveCSVData, it looks for no end tag
    ''' and does not close the port itself. Reaching the cap replaces the result with a FAILURE
    ''' message. funcSendReceiveCSV calls it with a 2-second first-line wait.
    ''' </summary>
    Function ReceiveSerialData(ByVal strCOMPort As String, ByRef bSuccess As Boolean, Optional ByVal intTimeoutSeconds As Integer = 5, Optional ByVal intMaximumLines As Integer = 240) As String
        'Function returns a string from the serial port strCOMPort
        Dim strReturn As String = Nothing, strNoDataERR As String, strError As String = ""
        Dim strData As String = Nothing
        Dim strPreviousData As String = "Nobody"
        Dim bFirstLine As Boolean = True
        Dim intTimeout As Integer = intTimeoutSeconds * 1000 'Convert to milliseconds
        ' Built in advance from the argument, e.g. the default 5 gives "after waiting 5 seconds".
        strNoDataERR = "No data received from LorbeTro after waiting " & intTimeoutSeconds.ToString & " seconds. Please try again."
        Dim intDelayTime As Integer = 1
        pintLineCount = 0
        pbxDownloadDialogWaitAnime.Visible = True
        ' The bar's Maximum equals the line cap, so the bar fills as the cap is approached.
        pgbToolStripDownload.Maximum = intMaximumLines
        Try
            'Do a WaveX command and trap a readline 
            Msg = "ReceiveSerialData / OpenSerialPortDownload: " & strCOMPort
            OpenSerialPortDownload(strCOMPort, My.Settings.BaudRate)
            SerialPortDownload.ReadTimeout = intTimeout
            ' strReturn starts as Nothing, which VB treats as an empty string, so it never equals
            ' "Nobody" and the first pass always reads. The loop then ends when an empty line adds
            ' nothing, or through the cap check inside the loop.
            Do Until strReturn = strPreviousData Or pintLineCount >= intMaximumLines
                pintLineCount += 1
                'Read COM port
                strPreviousData = strReturn
                ' The NewLine terminator is dropped here as well, so the returned lines are joined
                ' with no separator.
                strData = SerialPortDownload.ReadLine '<csv> is the first line of data (Normally).
                SerialPortDownload.ReadTimeout = 2000 ' First line is in. Reduce timout to 2 seconds
                bFirstLine = False

                'Update Progress bar by an increment of 1
                pgbToolStripDownload.Increment(1)
                tssDownloadDialogStatus.Text = "Receiving data lines: " & pintLineCount.ToString
                pbxDownloadDialogWaitAnime.Visible = False
                pbxDownloadDialogDownloadingAnime.Visible = True
                Application.DoEvents()
                If strData Is Nothing Then
                    strReturn = "No data received (Incoming is Nothing)"
                    WriteToLog(strReturn, False)
                    pbDownloadOK = False
                    bSuccess = False
                    Exit Do
                End If
                strReturn = strReturn & strData
                pbDownloadOK = True
                bSuccess = True
                strData = Nothing
                ' Any read that brings the count to the cap fails, even an empty one. With the
                ' default 240, the 240th read replaces strReturn with the FAILURE text, so the
                ' ending empty line must come by read 239.
                If pintLineCount >= intMaximumLines Then
                    'AQP has sent too many lines. Problem has occured.
                    Msg = "ReceiveSerialData: Linecount exceeded maximum of " & intMaximumLines.ToString & ". Returned: " & vbCrLf & strReturn
                    WriteToLog(Msg & ". Returned: " & vbCrLf & strReturn, False)
                    strReturn = "FAILURE: There is a problem receiving data from " & _
                        "the LorbeTro . DataLink more lines of data from the LorbeTro " & _
                        "than it was expecting. Please restart the LorbeTro: " & intMaximumLines
                    bSuccess = False
                    MsgBox(Msg)
                    Exit Do
                End If

            Loop
        Catch TEx As TimeoutException
            'This is the first line timeout. 
            If bFirstLine = True Then
                ' A first-line timeout means nothing arrived within intTimeoutSeconds. A later
                ' timeout only records the message and keeps the data and bSuccess from the lines
                ' already read.
                lblDownLoadDialogStatus.Text = strNoDataERR
                WriteToLog(strNoDataERR, False)
                pbDownloadOK = False
                bSuccess = False
                strError = "ReceiveSerialData/First Line Timeout:" & strCOMPort & vbCrLf & TEx.Message
            Else
                strError = "ReceiveSerialData / Read Timeout:" & strCOMPort & My.Settings.PortName & vbCrLf & TEx.Message
            End If
        Catch IOEx As InvalidOperationException
            strError = "ReceiveSerialData:" & IOEx.Message
            pbDownloadOK = False
            bSuccess = False
        Catch ex As UnauthorizedAccessException
            strError = "ReceiveSerialData:" & ex.Message
            pbDownloadOK = False
            bSuccess = False
        Catch e As Exception
            strError = "ReceiveSerialData:" & e.Message
            bSuccess = False
        Finally
            WriteToLog(strError, False)
        End Try
        pbxDownloadDialogWaitAnime.Visible = False
        pbxDownloadDialogDownloadingAnime.Visible = False
        ' Progress is shown as complete whatever the outcome.
        pgbToolStripDownload.Value = pgbToolStripDownload.Maximum
        Me.Cursor = Cursors.Default
        Msg = "Output returnStr:" & vbCrLf & strReturn
        WriteToLog(strReturn, False)
        Return strReturn
    End Function

    ''' <summary>
    ''' Writes strData followed by CrLf to the port opened through OpenSerialPortDownload.
    ''' Consecutive writes made here are kept at least nudWriteDelay milliseconds apart. On success
    ''' it returns a SUCCESS text with bSuccess True. After any exception, control reaches the end
    ''' of the function, which sets bSuccess False and returns the literal "FAILURE".
    ''' </summary>
    Function WriteToComPort(ByRef strData As String, ByVal strCOMPort As String, Optional ByRef bSuccess As Boolean = True, Optional ByVal bDiscardOutBuffer As Boolean = False) As String
        Dim intTimeout As Integer = 2000
        Dim strReturn As String = Nothing
        Try
            OpenSerialPortDownload(strCOMPort, My.Settings.BaudRate)
            ' DiscardOutBuffer drops bytes still queued for sending, and a 1-second pause that
            ' keeps pumping events follows before the new write.
            If bDiscardOutBuffer = True Then
                SerialPortDownload.DiscardOutBuffer()
                WaitDoEvents(DateAndTime.Timer, 1)
            End If
            'Do Loop to provide a minimum write delay.
            Do Until DateAndTime.Timer >= pdblLastWriteTime + CDbl(nudWriteDelay.Value / 1000)
                Application.DoEvents()
            Loop
            SerialPortDownload.Write(strData & vbCrLf)
            ' Recorded after the write, so the next call measures its delay from this point.
            pdblLastWriteTime = DateAndTime.Timer
            strReturn = "SUCCESS: Write to " & strCOMPort & ":'" & strData & "'"
            bSuccess = True
            Return strReturn
        Catch TEx As TimeoutException
            strReturn = "Timeout writing'" & strData & "' to " & strCOMPort & vbCrLf & TEx.Message
            bSuccess = False
        Catch ex As Exception
            strReturn = "FAILURE: Cannot write '" & strData & "' to " & strCOMPort & vbCrLf & ex.Message
            bSuccess = False
        Finally
        End Try
        bSuccess = False
        Return "FAILURE"
    End Function

    ''' <summary>
    ''' Reads lines until one contains strStringToWaitFor anywhere, then returns "SUCCESS:" plus
    ''' that line; once the deadline passes it returns "FAILURE". Non-matching lines and read
    ''' errors, timeouts included, are logged and the loop keeps going.
    ''' </summary>
    Function WaitForString(ByVal strStringToWaitFor As String, ByVal strCOMPort As String, Optional ByVal intWaitSeconds As Integer = 5) As String
        'Version 3.0 / 2103-07-07
        'Decided to rewrite this function to remove the external function dependencies.
        'Prev. external dependencies: GetSerial
        '***************************************************
        'Continue to read serial port data while SerialInBuffer is empty. Times out after intWaitSeconds seconds.
        'The function will parse the serial data it receives until strStringToWaitFor is found, then return a string starting with "SUCCESS:".
        Dim strSerialIn As String = Nothing 'Output String from Get Serial
        Dim intTimeout As Integer = intWaitSeconds * 1000 'Convert to milliseconds
        Dim strError As String = Nothing
        Dim strReturn As String = Nothing
        Dim intReadTimeoutOriginal As Integer = 0
        Dim intCount As Integer = 0
        Dim bDiscardNull As Boolean
        ' The deadline is in Timer seconds. Each ReadLine may block for up to intTimeout, which
        ' has the same length, so a read started just before the deadline can stretch the total
        ' wait to nearly twice intWaitSeconds.
        Dim dblWaitTime As Decimal = CDec(DateAndTime.Timer + intWaitSeconds)
        Dim bWaitForString As Boolean = True
        OpenSerialPortDownload(strCOMPort, My.Settings.BaudRate)
        ' The original ReadTimeout and DiscardNull values are saved here and restored on the
        ' FAILURE path at the end of the function.
        intReadTimeoutOriginal = SerialPortDownload.ReadTimeout
        ' Mono's SerialPort does not implement DiscardNull; there the nulls are left in.
        Try
            bDiscardNull = SerialPortDownload.DiscardNull
        Catch ex As NotImplementedException
        End Try
        SerialPortDownload.ReadTimeout = intTimeout
        Try
            ' With DiscardNull True, null bytes received are dropped instead of appearing in the
            ' text that is read.
            SerialPortDownload.DiscardNull = True
        Catch ex As NotImplementedException
        End Try
        While bWaitForString = True And DateAndTime.Timer < dblWaitTime
            Try
                intCount += 1
                strSerialIn = Nothing
                strSerialIn = SerialPortDownload.ReadLine
                strError = "WaitForString: ReadLine success from " & strCOMPort & ":" & strSerialIn & vbCrLf
                WriteToLog(strError, False)
                ' InStr returns a 1-based position or 0, so a match anywhere in the line counts;
                ' e.g. waiting for "OK" matches the line "RESULT OK".
                If InStr(strSerialIn, strStringToWaitFor) > 0 Then
                    strReturn = "SUCCESS:" & strSerialIn
                    WriteToLog("Function WaitForString returned: " & strStringToWaitFor, False)
                    Return strReturn
                Else
                    strError = "FAILURE: Function WaitForString waiting for:'" & strStringToWaitFor & "'" & _
                        "Received:'" & strSerialIn & "'" & _
                        "Loop " & intCount.ToString & " . Trying again."
                    WriteToLog(strError, False)

                End If
            Catch ex As Exception
                ' A read error does not end the loop; it retries until the deadline passes.
                strError = "FAILURE: Function WaitForString cannot ReadLine from COM Port: " & strCOMPort & " /WaitLoop: " & intCount.ToString & " / Error: " & ex.Message
                strReturn = strError
            Finally
                WriteToLog(strError, False)
            End Try
        End While
        WriteToLog("Timer: " & Str(Int(CDbl(dblWaitTime) - DateAndTime.Timer)), False)
        If strSerialIn = Nothing Then
            strError = "FAILURE: WaitForString waited " & intWaitSeconds.ToString & " seconds for '" & strStringToWaitFor & "'. Nothing received."
        Else
            strError = "FAILURE: WaitForString waited " & intWaitSeconds.ToString & " seconds for '" & strStringToWaitFor & "'. String not received. Received:" & strSerialIn
        End If
        strError = "FAILURE: WaitForString waited " & intWaitSeconds.ToString & " seconds for '" & strStringToWaitFor & "'. String not received."
        WriteToLog(strError, False)

        ' Puts back the read settings changed at the start.
        SerialPortDownload.ReadTimeout = intReadTimeoutOriginal
        Try
            SerialPortDownload.DiscardNull = bDiscardNull
        Catch ex As NotImplementedException
        End Try
        Return "FAILURE"
    End Function

    ''' <summary>
    ''' Busy-waits while pumping window messages until Timer passes dblTime plus dblWait seconds.
    ''' Callers pass the current Timer, e.g. WaitDoEvents(Timer, 1) pauses for about one second; a
    ''' dblTime further in the past shortens the wait.
    ''' </summary>
    Sub WaitDoEvents(ByVal dblTime As Double, Optional ByVal dblWait As Double = 0.5)
        Do Until DateAndTime.Timer > dblTime + dblWait
            System.Windows.Forms.Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Joins the parts chosen by the form's checkboxes, each cleaned by CleanString, with
    ''' underscores and appends ".csv". Example: prefix "Run 1" with only SectionID "S-12" checked
    ''' and date/time unchecked builds "Run_1_S_12_", trims the trailing "_", and returns
    ''' "Run_1_S_12.csv". Any exception yields "LorbeTroOutput.csv".
    ''' </summary>
    Function MakeFilename(ByVal strSectionID As String, ByVal strUserID As String, ByVal strLorbeTroID As String, ByVal strSectionDate As String, ByVal bUseSIDAsSubFolder As Boolean) As String
        Dim strReturn As String = Nothing
        Try
            'Selected SectionID for the subfolder.
            If tbxSaveFilePrefix.Text = Nothing And cbxSectionID.Checked = False And cbxUserID.Checked = False And
                ckbxLorbeTroID.Checked = False Then
                ' With no prefix and no ID part selected, the date/time part is forced on and
                ' locked so the name has at least that part. An empty Text compares equal to
                ' Nothing in VB.
                cbxDateTime.Checked = True
                cbxDateTime.Enabled = False
            Else
                cbxDateTime.Enabled = True
            End If
            If tbxSaveFilePrefix.Text <> Nothing Then strReturn = CleanString(tbxSaveFilePrefix.Text) & "_"
            If cbxSectionID.Checked = True Then
                'The top level folder will have the current section ID as the folder name.
                strReturn = strReturn & CleanString(strSectionID) & "_"
            End If
            If cbxUserID.Checked = True Then
                strReturn = strReturn & CleanString(strUserID) & "_"
            End If
            If ckbxLorbeTroID.Checked = True Then
                strReturn = strReturn & CleanString(strLorbeTroID) & "_"
            End If
            If cbxDateTime.Checked = True Then
                strReturn = strReturn & CleanString(strSectionDate)
            End If
            ' Every part except the date adds a trailing separator, which is cut here; the Length
            ' > 1 test leaves a lone "_" as it is.
            If strReturn.EndsWith("_") And strReturn.Length > 1 Then
                strReturn = Strings.Left(strReturn, strReturn.Length - 1)
            End If
            strReturn = strReturn & ".csv"
            Return strReturn
        Catch ex As Exception
            Msg = "MAKEFILENAME: There is a problem creating a custom filename. A default filename of 'LorbeTroOutput.csv' will be used."
            WriteToLog(Msg, False)
        End Try
        Return "LorbeTroOutput.csv"
    End Function

    ''' <summary>
    ''' Trims both ends, removes "/" and ":", and turns space, "-", "," and "." into "_". For
    ''' example, " A-1, B.2 " becomes "A_1__B_2".
    ''' </summary>
    Function CleanString(ByVal strStringToClean As String) As String
        Dim strReturn As String = strStringToClean
        strReturn = Trim(strReturn)
        strReturn = Replace(strReturn, "/", "")
        strReturn = Replace(strReturn, ":", "")
        strReturn = Replace(strReturn, " ", "_")
        strReturn = Replace(strReturn, "-", "_")
        strReturn = Replace(strReturn, ",", "_")
        strReturn = Replace(strReturn, ".", "_")
        Return strReturn
    End Function

    ''' <summary>
    ''' Shows a preview file name in lblExample. It uses placeholder values first; when the section
    ''' grid has visible rows, it uses the current row's cells 1 to 3 and the first 15 characters of
    ''' the LorbeTroID combo text with spaces removed.
    ''' </summary>
    Sub CreateSampleFilename()
        Dim intCurrentRow As Integer, intRowCount As Integer
        Dim strReturn As String
        Dim strSectionID As String = "SectionID"
        Dim strUserID As String = "UserID"
        Dim strSectionDateTime As String = "01-01-2011-1200"
        Dim strLorbeTroID As String = "LorbeTroID"
        intRowCount = dgvSectionList.Rows.GetRowCount(DataGridViewElementStates.Visible)
        strReturn = "LorbeTroOutput.csv"

        Try
            strReturn = MakeFilename(strSectionID, strUserID, strLorbeTroID, strSectionDateTime, True)
            lblExample.Text = strReturn
            'Have a live section to work with.
            If intRowCount > 0 Then
                ' A cell whose Value is Nothing throws on ToString, and the catch then shows the
                ' placeholder preview.
                intCurrentRow = dgvSectionList.CurrentRow.Index
                strSectionID = dgvSectionList.Rows(intCurrentRow).Cells(1).Value.ToString
                strUserID = dgvSectionList.Rows(intCurrentRow).Cells(2).Value.ToString
                strSectionDateTime = dgvSectionList.Rows(intCurrentRow).Cells(3).Value.ToString
                strLorbeTroID = Trim(Strings.Left(cbxLorbeTroID.Text, 15).ToString)
                strLorbeTroID = Replace(strLorbeTroID, " ", "").ToString
            End If
            ' When checked, the preview starts with "... \" and the cleaned SectionID as a folder
            ' part.
            If cbxUseSIDAsSubFolder.Checked = True Then
                strSectionID = CleanString(strSectionID)
                lblExample.Text = "... \" & strSectionID & "\" & MakeFilename(strSectionID, strUserID, strLorbeTroID, strSectionDateTime, True)
            Else
                lblExample.Text = MakeFilename(strSectionID, strUserID, strLorbeTroID, strSectionDateTime, True)
            End If
            Exit Sub
        Catch ex As Exception
            Msg = "FAILURE: Function CreateSample FileName / Error: " & ex.Message
            WriteToLog(Msg, False)
            ' On error, the label shows the placeholder-based name, or "LorbeTroOutput.csv" if
            ' that was never built.
            lblExample.Text = strReturn
        End Try
    End Sub

    ''' <summary>
    ''' Sends the CSV request for one section, then reads the reply with ReceiveSerialData, using a
    ''' 2-second first-line wait and the default line cap. bSuccess follows the receive result. If
    ''' the write fails, it shows a message, sets bSuccess and pbDownloadOK to False, and returns
    ''' WriteToComPort's result.
    ''' </summary>
    Function funcSendReceiveCSV(ByVal intSectionNumber As Integer, ByVal strCOMPort As String, ByRef bSuccess As Boolean) As String
        Dim strText As String
        Dim strSendString As String = pcmdSendCSV
        Dim strReturnData As String = Nothing
        Dim strMessage As String = "FAILURE: funcSendReceiveCSV"
        Dim bSendSuccess As Boolean = False
        Dim bReceiveSuccess As Boolean = False
        ' Every "0" in pcmdSendCSV is replaced by the section number padded to two digits: 7 gives
        ' "07" and 12 gives "12"; numbers of 100 or more are inserted with all their digits.
        If intSectionNumber < 10 Then
            strSendString = Replace(pcmdSendCSV, "0", "0" & intSectionNumber.ToString)
        Else
            strSendString = Replace(pcmdSendCSV, "0", intSectionNumber.ToString)
        End If
        strText = "Sending: '" & strSendString & "' + CrLf to " & strCOMPort
        WriteToLog(strText, False)
        strMessage = WriteToComPort(strSendString, strCOMPort, bSendSuccess)
        If bSendSuccess = True Then
            strReturnData = ReceiveSerialData(strCOMPort, bReceiveSuccess, 2)
            If bReceiveSuccess = True Then
                bSuccess = True
            Else
                bSuccess = False
            End If
        Else
            strText = "Unable to " & "Send command to LorbeTro Pro Plus on " & strCOMPort & ". Download not performed."
            WriteToLog(strText, False)
            MsgBox(strText)
            pbDownloadOK = False
            bSuccess = False
            Return strMessage
        End If
        Return strReturnData
    End Function

    ''' <summary>
    ''' Sets up the dialog for the model in My.Settings.LorbeTroModel and sets My.Settings.BaudRate,
    ''' which the functions here read when they open the port, so it must run before a transfer. Pro
    ''' Plus models get the section list tab; Pro and 5000 get manual download on the data view. A
    ''' model name that matches no case changes only the baud label.
    ''' </summary>
    Sub ModelTypeSetup()
        Select Case My.Settings.LorbeTroModel
            Case "LorbeTro Pro Plus Bluetooth"
                Me.Height = 500
                ' PerformClick raises btnDownloadDialogMore's Click event as if the user had
                ' pressed it.
                btnDownloadDialogMore.PerformClick()
                ' APPManualDownload chooses which of the two buttons is shown and enabled; the
                ' other is hidden and disabled.
                If My.Settings.APPManualDownload = True Then
                    btnManualDownload.Visible = True
                    btnManualDownload.Enabled = True
                    btnDeleteSelected.Visible = False
                    btnDeleteSelected.Enabled = False
                Else
                    btnManualDownload.Visible = False
                    btnManualDownload.Enabled = False
                    btnDeleteSelected.Visible = True
                    btnDeleteSelected.Enabled = True


                End If
                If My.Settings.SearchForProPlus = True Then
                    cbxAQPCOMPort.Visible = False
                    btnGetSectionList.Text = "Search for Pro Plus"
                    lblDownLoadDialogStatus.Text = "Open the Connections screen on your LorbeTro Pro Plus, Set the Connection to 'Blue', then click the 'Search for Pro Plus' button below."
                Else
                    cbxAQPCOMPort.Visible = True
                    btnGetSectionList.Text = "Get Section List"
                    lblDownLoadDialogStatus.Text = "Open the Connections screen on your LorbeTro Pro Plus, then click the 'Get Section List' button below."
                End If
                tbcDownloadDialog.Enabled = True
                tbcDownloadDialog.SelectedTab = TabPageSectionList
                cbxLorbeTroModel.Text = My.Settings.LorbeTroModel
                ' The Bluetooth variant uses 9600 baud, and the wired Pro Plus below uses 19200.
                My.Settings.BaudRate = 9600
                btnSave.Visible = False
                btnDownloadSelectedSections.Visible = True
                cbxAQPCOMPort.Visible = False
                TabPageSectionList.Enabled = True
            Case "LorbeTro Pro Plus"
                Me.Height = 500
                btnDownloadDialogMore.PerformClick()
                If My.Settings.APPManualDownload = True Then
                    btnManualDownload.Visible = True
                    btnManualDownload.Enabled = True
                    btnDeleteSelected.Visible = False
                    btnDeleteSelected.Enabled = False
                Else
                    btnManualDownload.Visible = False
                    btnManualDownload.Enabled = False
                    btnDeleteSelected.Visible = True
                    btnDeleteSelected.Enabled = True
                End If
                If My.Settings.SearchForProPlus = True Then
                    cbxAQPCOMPort.Visible = False
                    btnGetSectionList.Text = "Search for Pro Plus"
                    lblDownLoadDialogStatus.Text = "Open the Connections screen on your LorbeTro Pro Plus, then click the 'Search for Pro Plus' button below."
                Else
                    cbxAQPCOMPort.Visible = True
                    btnGetSectionList.Text = "Get Section List"
                    lblDownLoadDialogStatus.Text = "Open the Connections screen on your LorbeTro Pro Plus, select a COM port at the right, then click the 'Get Section List' button below."
                End If
                tbcDownloadDialog.Enabled = True
                tbcDownloadDialog.SelectedTab = TabPageSectionList
                cbxLorbeTroModel.Text = My.Settings.LorbeTroModel
                My.Settings.BaudRate = 19200
                btnSave.Visible = False
                btnDownloadSelectedSections.Visible = True
                cbxAQPCOMPort.Visible = False
                TabPageSectionList.Enabled = True
            Case "LorbeTro Pro"
                tbcDownloadDialog.Enabled = False
                btnManualDownload.Visible = True
                btnManualDownload.Enabled = True
                btnDeleteSelected.Visible = False
                btnDeleteSelected.Enabled = False
                btnDownloadSelectedSections.Visible = False
                tbcDownloadDialog.SelectedTab = TabPageDataView
                lblDownLoadDialogStatus.Text = "Select a COM port, then click the Manual Download button to continue ..."
                cbxLorbeTroModel.Text = My.Settings.LorbeTroModel
                My.Settings.BaudRate = 9600
                ' The saved port is reused only if the system still lists it; otherwise the
                ' combo's first item is selected.
                If My.Computer.Ports.SerialPortNames.Contains(My.Settings.AQPPortName) Then
                    My.Settings.PortName = My.Settings.AQPPortName
                    cbxAQPCOMPort.Text = My.Settings.AQPPortName
                    ToolStripStatusDownloadCOMPortLabel2.Text = My.Settings.AQPPortName
                Else
                    ' Picks the first entry; with no ports, none.
                    cbxAQPCOMPort.SelectedIndex = Math.Min(0, cbxAQPCOMPort.Items.Count - 1)
                End If
                cbxAQPCOMPort.Visible = True
                TabPageSectionList.Enabled = False
                ' Rows from an earlier section listing are removed while the section tab is
                ' disabled.
                dgvSectionList.Rows.Clear()
            Case "LorbeTro 5000"
                tbcDownloadDialog.Enabled = False
                btnDownloadSelectedSections.Visible = False
                btnManualDownload.Visible = True
                btnManualDownload.Enabled = True
                btnDeleteSelected.Visible = False
                btnDeleteSelected.Enabled = False
                tbcDownloadDialog.SelectedTab = TabPageDataView
                lblDownLoadDialogStatus.Text = "Select the correct COM port from the dropdown list, then click the Manual Download buttton below to continue ..."
                cbxLorbeTroModel.Text = My.Settings.LorbeTroModel
                My.Settings.BaudRate = 9600
                ' PortName is copied from AQPPortName before the check, so it changes even when
                ' that port is not listed.
                My.Settings.PortName = My.Settings.AQPPortName
                cbxAQPCOMPort.Visible = True
                If My.Computer.Ports.SerialPortNames.Contains(My.Settings.AQPPortName) Then
                    My.Settings.PortName = My.Settings.AQPPortName
                    cbxAQPCOMPort.SelectedText = My.Settings.AQPPortName
                    cbxAQPCOMPort.SelectedValue = My.Settings.AQPPortName
                    cbxAQPCOMPort.Text = My.Settings.AQPPortName
                    ToolStripStatusDownloadCOMPortLabel2.Text = My.Settings.AQPPortName
                Else
                    ' Selects the first item, or none when the list is empty.
                    cbxAQPCOMPort.SelectedIndex = Math.Min(0, cbxAQPCOMPort.Items.Count - 1)
                End If
                TabPageSectionList.Enabled = False
                dgvSectionList.Rows.Clear()
        End Select
        ' Shows the baud rate chosen above, or the unchanged setting for an unknown model.
        ToolStripBaudRateStatusLabel2.Text = My.Settings.BaudRate.ToString
    End Sub
End Class
