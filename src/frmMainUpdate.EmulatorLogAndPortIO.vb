' Emulates the instrument side of a hex update over a serial port, and adds buttons for single
' reads and writes, logging switches, and the shared log and port helpers. The receive button
' works in order: it sends the update command, counts the lines of the file at LoPath to learn how
' many lines to expect, and opens the port. It then reads lines with a delay after each one and
' optional prompt strings, and ends by sending the success and version report commands. The
' handlers share module state: Msg, the _continue stop flag, Wait, pstrPortName, pintBaudRate and
' the pb logging flags that gate every call to WriteToCommLog.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.IO.Ports
Partial Friend Class frmMainUpdate
    Inherits System.Windows.Forms.Form

#Region "Declarations"
#Region "Global Communication Variables"
#End Region

#End Region

    ''' <summary>
    ''' Receive Update off the Intrumento Package
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnEmulatorReceiveUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmulatorReceiveUpdate.Click

        Dim intBOFStart As String = "BOF:"
        Dim strDataWrite As String = ""
        ' Holds the delay in seconds. It is compared with the live control value so that a change
        ' made during the run can be logged.
        Dim dblDelay As Double
        ' Counts read attempts, successful or not, and is the loop index for the receive loop;
        ' each pass adds one before it reads.
        Dim intBOFFound As Integer = 0
        ' Starts at 1 and gains one per line counted, so it ends at the file's line count plus
        ' one. Example: a 3 line file gives 4, and the loop runs while intBOFFound is 0, 1, 2 and
        ' 3, which is four read attempts.
        Dim intNumLines As Integer = 1

        'Set Delay in Seconds from Milliseconds
        dblDelay = nudEmulatorDelay.Value / 1000

        Dim strDataRead As String = ""
        ' These strings are sent after each line when the XOff or XOn boxes are ticked. With both
        ' ticked, "<no>" goes first and "<go>" second.
        Dim strPromptProceed As String = "<no>"
        Dim strSendLine As String = "<go>"

        ' Msg is a shared field that many handlers overwrite, so each one sets it just before
        ' logging.
        Msg = vbCrLf & vbCrLf & "--------------------------" & vbCrLf & "Start Emulator Receive Update"
        WriteToCommLog(Msg)


        'Send UpDate Signal to Instrumento.
        WriteToCommLog(WriteToComPort(cmdSendUpdate & vbCrLf, pstrPortName, True))
        ' The update command has already gone out through WriteToComPort on SerialPortUpdate; the
        ' emulator port opened below sends it again.
        Msg = "Emulator: Send Update command sent."
        WriteToCommLog(Msg)

        '---Get Count of Lines in the File as a Load Check---
        'Set up streamReader for the LoResource file
        'Count Lines to be used for Delay measurement
        Using myReader2 As New Microsoft.VisualBasic.FileIO.TextFieldParser(LoPath)
            'Define delimiters
            myReader2.TextFieldType = FileIO.FieldType.Delimited
            'Read each line in the text file
            While Not myReader2.EndOfData
                ' Each line read is wrapped in its own Try, so a failing line is logged and
                ' skipped without being counted, and the count goes on.
                Try
                    Dim strReaderLine As String = myReader2.ReadLine()
                    intNumLines = intNumLines + 1    'increment the line counter
                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    Msg = "Line " & ex.Message & " is invalid. Skipping"
                    WriteToCommLog(Msg)
                Catch ex As Exception
                    Msg = "There is a problem with the line. " & ex.Message
                    WriteToCommLog(Msg)
                End Try
            End While
        End Using

        ' Logs the expected line count taken from the file above.
        Msg = "Ready to Receive Hex " & intNumLines.ToString & " lines with " & dblDelay.ToString & "ms Delay on " & pstrPortName
        WriteToCommLog(Msg)

        ' OpenSerialPort returns a port that is already open, so the settings below are applied to
        ' a live port. The Using block closes it when the method ends, even after an exception.
        ' The baud rate is fixed at 9600 here and does not follow pintBaudRate.
        Using SerialPortEmulator = My.Computer.Ports.OpenSerialPort(pstrPortName)
            SerialPortEmulator.BaudRate = 9600
            SerialPortEmulator.Handshake = Handshake.None
            SerialPortEmulator.DtrEnable = True
            SerialPortEmulator.RtsEnable = True
            SerialPortEmulator.WriteTimeout = 1000
            ' Nothing in the loop lowers this timeout, so every read can block for up to 5
            ' seconds.
            SerialPortEmulator.ReadTimeout = 5000 'Longer time for reading first line because of instrument delay
            Msg = "Begin Receive of Update."
            WriteToCommLog(Msg)
            ' Resets the stop flag so an earlier Stop click does not end this run.
            ' btnEmulatorStop_Click sets it False, and the click can only be handled because
            ' Application.DoEvents runs on each pass.
            _continue = True
            ' WriteLine ends the text with the port's NewLine, which is a line feed by default,
            ' and not the CrLf that WriteToComPort appends.
            SerialPortEmulator.WriteLine(cmdSendUpdate)

            'Read Hex Lines Until EOF is sent back from the Data Port 
            Dim intReadTimeouts As Integer = 0 'Break after 3 read timeouts
            While intNumLines > intBOFFound And _continue And intReadTimeouts < 3
                Try
                    ' Preset so that a failed read logs this text and not the line from the
                    ' previous pass.
                    strDataRead = "Nothing Read!"
                    ' Incremented before the read, so log messages number lines from 1 and failed
                    ' reads still use up one of the expected lines.
                    intBOFFound = intBOFFound + 1
                    'Read Incoming Line 
                    Try
                        ' Blocks until a full line arrives or ReadTimeout expires; a timeout
                        ' leaves the placeholder text in strDataRead.
                        strDataRead = SerialPortEmulator.ReadLine
                    Catch ex As TimeoutException
                        Msg = "ReadLine Timeout at Line " & intBOFFound.ToString & " on " & pstrPortName & " / " & vbCrLf & ex.Message
                        intReadTimeouts = intReadTimeouts + 1
                        WriteToCommLog(Msg)
                    Catch ex As UnauthorizedAccessException
                        Msg = "Readline UnauthorizedAccess at Line " & intBOFFound.ToString & " on " & pstrPortName & " / " & vbCrLf & ex.Message
                        WriteToCommLog(Msg)
                    Catch ex As Exception
                        Msg = "Readline Other Fail at Line " & intBOFFound.ToString & " on " & pstrPortName & " / " & vbCrLf & ex.Message
                        WriteToCommLog(Msg)
                    End Try

                    ' Busy-waits for the delay. Timer is the seconds since midnight, so a 250 ms
                    ' setting gives Wait = Timer + 0.25. The lower bound ends the wait early if
                    ' Timer wraps to zero at midnight, or if the delay is lowered enough that Wait
                    ' minus the new delay passes Timer. The loop pumps no messages, so the form
                    ' does not respond while it spins.
                    Wait = Microsoft.VisualBasic.DateAndTime.Timer + (nudEmulatorDelay.Value / 1000)
                    While Microsoft.VisualBasic.DateAndTime.Timer <= Wait And Microsoft.VisualBasic.DateAndTime.Timer >= Wait - nudEmulatorDelay.Value / 1000
                        ' Reads the control on every spin and logs a change once, updating
                        ' dblDelay so the message is not repeated.
                        If Not dblDelay = nudEmulatorDelay.Value / 1000 Then
                            dblDelay = nudEmulatorDelay.Value / 1000
                            WriteToCommLog("Delay changed to " & dblDelay.ToString)
                        End If
                    End While
                    ' Lets queued UI events run, including a Stop click, before the next prompt is
                    ' sent.
                    Application.DoEvents()

                    'Send XOff if selected
                    If cbxEmulatorXOff.Checked = True Then
                        ' A failed prompt write is only logged; the loop goes on to the next line
                        ' regardless.
                        Try
                            SerialPortEmulator.WriteLine(strPromptProceed)
                            Msg = "Emulator: XOff Sent for Line " & intBOFFound.ToString
                            WriteToCommLog(Msg)
                        Catch ex As TimeoutException
                            Msg = "Write XOff Timeout at Line " & intBOFFound.ToString & " on " & pstrPortName & " / " & vbCrLf & ex.Message
                            WriteToCommLog(Msg)
                        Catch ex As UnauthorizedAccessException
                            Msg = "Write XOff UnauthorizedAccess at Line " & intBOFFound.ToString & " on " & pstrPortName & " / " & vbCrLf & ex.Message
                            WriteToCommLog(Msg)
                        Catch ex As Exception
                            Msg = "Write XOff Other Fail at Line: " & intBOFFound.ToString & " on " & pstrPortName & " / " & vbCrLf & ex.Message
                            WriteToCommLog(Msg)
                        End Try
                    End If


                    ' Checked on its own, not as an else of the XOff branch, so both prompts can
                    ' go out for the same line.
                    If cbxEmulatorXOn.Checked = True Then
                        'Data was received, send XON
                        Try
                            SerialPortEmulator.WriteLine(strSendLine)
                            Msg = "Emulator: XOn Sent for Line " & intBOFFound.ToString
                            WriteToCommLog(Msg)
                        Catch ex As TimeoutException
                            Msg = "Write XOn Timeout at Line " & intBOFFound.ToString & " on " & pstrPortName & " / " & vbCrLf & ex.Message
                            WriteToCommLog(Msg)
                        Catch ex As UnauthorizedAccessException
                            Msg = "Write XOn UnauthorizedAccess at Line " & intBOFFound.ToString & " on " & pstrPortName & " / " & vbCrLf & ex.Message
                            WriteToCommLog(Msg)
                        Catch ex As Exception
                            Msg = "Write XOn Other Fail at Line " & intBOFFound.ToString & " on " & pstrPortName & " / " & vbCrLf & ex.Message
                            WriteToCommLog(Msg)
                        End Try
                    End If
                    ' Logs the received line after the prompts, so in the log each line's data
                    ' follows its XOff/XOn entries.
                    Msg = "Emulator: Line " & intBOFFound.ToString & ":" & strDataRead
                    WriteToCommLog(Msg)

                Catch ex As TimeoutException
                    ' These outer handlers catch anything the inner Try blocks let through; the
                    ' loop then carries on with the next line.
                    Msg = "Read or Write Timeout at Line " & intBOFFound.ToString & " on " & pstrPortName & " / " & vbCrLf & ex.Message
                    WriteToCommLog(Msg)
                Catch ex As UnauthorizedAccessException
                    Msg = "Read or Write UnauthorizedAccess at Line " & intBOFFound.ToString & " on " & pstrPortName & " / " & vbCrLf & ex.Message
                    WriteToCommLog(Msg)
                Catch ex As Exception
                    Msg = "Read or Write Fail at Line " & intBOFFound.ToString & " on " & pstrPortName & " / " & vbCrLf & ex.Message
                    WriteToCommLog(Msg)
                End Try
            End While

            ' Reached after any of the three loop exits, so the closing commands are sent even
            ' after a Stop or three timeouts.
            Msg = "Emulator: End of Update Receive"
            WriteToCommLog(Msg)

            'Pause to let the devices regroup
            Wait = Microsoft.VisualBasic.DateAndTime.Timer + (nudEmulatorDelay.Value / 1000)
            ' Same busy-wait as inside the loop, used to space the success command away from the
            ' last line.
            While Microsoft.VisualBasic.DateAndTime.Timer <= Wait And Microsoft.VisualBasic.DateAndTime.Timer >= Wait - nudEmulatorDelay.Value / 1000
                If Not dblDelay = nudEmulatorDelay.Value / 1000 Then
                    dblDelay = nudEmulatorDelay.Value / 1000
                    WriteToCommLog("Delay changed to " & dblDelay.ToString)
                End If
            End While
            ' The success command is sent first and the version report only after a second delay,
            ' so the two commands never go out back to back.
            SerialPortEmulator.WriteLine(cmdUpdateSuccess)

            'Pause to let the devices regroup
            Wait = Microsoft.VisualBasic.DateAndTime.Timer + (nudEmulatorDelay.Value / 1000)
            While Microsoft.VisualBasic.DateAndTime.Timer <= Wait And Microsoft.VisualBasic.DateAndTime.Timer >= Wait - nudEmulatorDelay.Value / 1000
                If Not dblDelay = nudEmulatorDelay.Value / 1000 Then
                    dblDelay = nudEmulatorDelay.Value / 1000
                    WriteToCommLog("Delay changed to " & dblDelay.ToString)
                End If
            End While
            SerialPortEmulator.WriteLine(cmdVersionReport)


        End Using

    End Sub

    ''' <summary>
    ''' Stop the Update process
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnEmulatorStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmulatorStop.Click
        ' Only checked at the top of the receive loop, so a line read or wait already running
        ' finishes first. A read can still block for up to 5 seconds.
        _continue = False
    End Sub


    Private Sub btnEmulatorSendXOnByte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Byte 17 is the ASCII DC1 code that XOn/XOff handshaking treats as XON, which is why
        ' WriteByteToComPort turns handshaking off before writing it.
        Dim XOnByte() As Byte = {17} '17 = SendBIN command to Motor in Hex
        Dim strWriteMsg As String = Nothing

        'Send BIN Variable
        strWriteMsg = WriteByteToComPort(XOnByte)
        ' The helpers begin their result with either "SUCCESS" or "FAILURE", so the first seven
        ' characters tell the outcome; failures show no box here because WriteByteToComPort has
        ' already logged them.
        If Strings.Left(strWriteMsg, 7) = "SUCCESS" Then
            MsgBox("Byte Returned:" & strWriteMsg)
        End If
    End Sub


    Private Sub btnEmulatorReadline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblProPlusStatus.Text = "Reading a single line from COM Port ..."
        Dim strDataRead As String = "(None/ ReadLine Failed)"

        ' strDataRead is passed ByRef and replaced with the line read, or with "FAILURE" if the
        ' read throws.
        ReadLineFromComm(strDataRead)
        lblProPlusStatus.Text = "Finished Reading a single line from COM Port."
        MsgBox("Read Line: '" & strDataRead)
    End Sub

    Private Sub btnEmulatorReadByte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim intDataRead As Integer = 0
        Dim strDataMsg As String = Nothing

        lblProPlusStatus.Text = "Reading a single byte from COM Port ..."
        ' The byte value comes back through intDataRead; the return value is the log text, and it
        ' is tested for the SUCCESS prefix below.
        strDataMsg = ReadByteFromComm(intDataRead)
        lblProPlusStatus.Text = "Finished Reading a single byte from COM Port."
        If Strings.Left(strDataMsg, 7) = "SUCCESS" Then
            Msg = "Byte Read:" & strDataMsg
        Else
            Msg = "No Byte Read:" & strDataMsg
        End If
        MsgBox(Msg)
        WriteToCommLog(Msg)
    End Sub

    Private Sub btnEmulatorSendUpdateSuccessCommand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmulatorSendUpdateSuccessCommand.Click
        ' The result text and the success flag are not used; the write is logged only through the
        ' caller-free default of bSuccess.
        WriteToComPort(cmdUpdateSuccess, pstrPortName, True)
    End Sub

#Region "Debugging"
    ''' <summary>
    ''' Setting other checkboxes raises their own CheckedChanged handlers, so turning this off also
    ''' clears the screen and detailed flags through those handlers. Setting Checked to its current
    ''' value raises no event.
    ''' </summary>
    Private Sub cbxDebugLogEvents_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxDebugLogEvents.CheckedChanged
        If cbxDebugLogEvents.Checked Then
            cbxWriteToScreenLog.Checked = True
        Else
            cbxHelpLogEvents.Checked = False
            cbxWriteToScreenLog.Checked = False
            cbxDebugDetailedLogging.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Turning detailed logging on also sets pbEventLoggingOn, the master switch in WriteToCommLog.
    ''' Turning it off leaves that switch on.
    ''' </summary>
    Private Sub cbxDebugDetailedLogging_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxDebugDetailedLogging.CheckedChanged
        If cbxDebugDetailedLogging.Checked Then
            pbEventLoggingOn = True
            pbDetailedLog = True
            cbxHelpLogEvents.Checked = True
            Msg = "Detailed Logging turned ON by user."
            WriteToCommLog(Msg)
        Else
            pbDetailedLog = False
            Msg = "Detailed Logging turned OFF by user."
            WriteToCommLog(Msg)
        End If
    End Sub

    ''' <summary>
    ''' The flag is set before logging. On turn-off the message is passed bWriteToScreen False, so
    ''' it can only reach the file.
    ''' </summary>
    Private Sub cbxWriteToScreenLog_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxWriteToScreenLog.CheckedChanged
        If cbxWriteToScreenLog.Checked Then
            pbWriteToScreen = True
            cbxHelpLogEvents.Checked = True
            Msg = "Write Log to Screen turned ON by user."
            WriteToCommLog(Msg, True, pbWriteToLogFile)
        Else
            pbWriteToScreen = False
            Msg = "Write Log to Screen turned OFF by user."
            WriteToCommLog(Msg, False, pbWriteToLogFile)
        End If
    End Sub

    ''' <summary>
    ''' When the box is cleared, pbWriteToLogFile is False before the call, so the turn-off message
    ''' is not written to the file.
    ''' </summary>
    Private Sub cbxWriteToFile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxWriteToFile.CheckedChanged
        If cbxWriteToFile.Checked Then
            pbWriteToLogFile = True
            cbxHelpLogEvents.Checked = True
            Msg = "Write Log to File turned ON by user."
            WriteToCommLog(Msg, pbWriteToScreen, True)
        Else
            pbWriteToLogFile = False
            Msg = "Write Log to File turned OFF by user."
            WriteToCommLog(Msg, pbWriteToScreen, False)
        End If
    End Sub

    Private Sub cbxBaudRate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxBaudRate.SelectedIndexChanged
        ' CInt throws if the text is not numeric. The new rate is used by WriteToComPortOld,
        ' WriteByteToComPort, ReadLineFromComm and ReadByteFromComm. It is not used by the
        ' emulator receive, which is fixed at 9600, or by WriteToComPort, which uses
        ' My.Settings.BaudRate.
        pintBaudRate = CInt(cbxBaudRate.Text)

        Msg = "Baud Rate changed to: " & pintBaudRate.ToString
        WriteToCommLog(Msg)
    End Sub

    ''' <summary>
    ''' Shared so that shared helpers can call it; it reaches the text box through the form's
    ''' default instance. Nothing is written unless pbEventLoggingOn is set, and each destination
    ''' needs both its argument and its global flag to be True.
    ''' </summary>
    Public Shared Sub WriteToCommLog(ByVal strWriteLine As String, _
                                     Optional ByVal bWriteToScreen As Boolean = True, _
                                     Optional ByVal bWriteToLogFile As Boolean = True)
        If pbEventLoggingOn Then
            Dim strDebugLogTxtLine As String
            Dim strLogFilePath As String

            If bWriteToLogFile And pbWriteToLogFile Then
                ' The log is appended to DataLinkLog.txt in the configured home folder.
                strLogFilePath = System.IO.Path.Combine(My.Settings.HomeFolderPath, "DataLinkLog.txt")
                ' Adds a fragment of Timer to the timestamp. Str puts a leading space before a
                ' positive number, so Timer 45296.789 gives " 45296.789" and Mid(…, 6, 6) gives
                ' "6.789", the last whole second digit plus the fraction.
                strDebugLogTxtLine = DateTime.Now.ToString & " " & Mid(Str(Microsoft.VisualBasic.DateAndTime.Timer), 6, 6) & ": " & strWriteLine & vbCrLf

                Try
                    ' Write to the log file
                    My.Computer.FileSystem.WriteAllText(strLogFilePath, strDebugLogTxtLine, True)
                Catch ex As Exception
                    ' A file error is shown in the text box directly, even when screen logging is
                    ' off.
                    frmMainUpdate.tbxCommLog.Text = frmMainUpdate.tbxCommLog.Text & vbCrLf & "Problem writing to DataLink Log File: " & strLogFilePath & " / " & ex.Message
                End Try
            End If

            If pbWriteToScreen And bWriteToScreen Then
                strDebugLogTxtLine = DateTime.Now.ToString & " " & Mid(Str(Microsoft.VisualBasic.DateAndTime.Timer), 6, 6) & ": " & strWriteLine & vbCrLf
                ' Appends the line to the whole text box contents on each call.
                frmMainUpdate.tbxCommLog.Text = frmMainUpdate.tbxCommLog.Text & strDebugLogTxtLine
            End If
        End If
    End Sub
#End Region

#Region "New Emulator Write and Read Subs"

    ''' <summary>
    ''' Open COM Port and Write
    ''' </summary>
    ''' <param name="strData">String to Write</param>
    ''' <returns></returns>
    ''' <remarks>Repeat Command on Instrumento</remarks>
    Public Function WriteToComPortOld(ByRef strData As String) As String

        ' Configures the form's SerialPortUpdate component and then opens it, so the settings are
        ' in place before Open. The port is left open afterwards; a second call while it is open
        ' makes Open throw, and that is reported as FAILURE.
        Dim strWriteMsg As String

        Try
            SerialPortUpdate.PortName = pstrPortName
            SerialPortUpdate.BaudRate = pintBaudRate
            SerialPortUpdate.Handshake = Handshake.None
            SerialPortUpdate.DtrEnable = True
            SerialPortUpdate.RtsEnable = True
            SerialPortUpdate.WriteTimeout = 500
            SerialPortUpdate.Open()
            SerialPortUpdate.Write(strData & vbCrLf)
            strWriteMsg = "SUCCESS: Write to " & pstrPortName & ":'" & strData & "'"
        Catch ex As Exception
            strWriteMsg = "FAILURE: Cannot write '" & strData & "' to COM Port: " & vbCrLf & ex.Message
        Finally
        End Try
        WriteToCommLog(strWriteMsg)
        Return strWriteMsg
    End Function

    ''' <summary>
    ''' Open COM Port and Write
    ''' </summary>
    ''' <param name="strData">String to Write</param>
    ''' <returns></returns>
    ''' <remarks>Repeat Command on Warehouse</remarks>
    Public Function WriteToComPort(ByRef strData As String, strCOMPort As String, Optional ByRef bSuccess As Boolean = True, Optional bDiscardOutBuffer As Boolean = False) As String

        ' bSuccess is ByRef and reports the outcome to the caller. Sending True or False from a
        ' caller only sets its starting value.
        Dim strWriteMsg As String
        Dim strDetailedLog As String = Nothing
        Dim intRWTimeout As Integer = 2000


        Try
            OpenSerialPortUpdate(strCOMPort, My.Settings.BaudRate)

            ' Drops any bytes still waiting to go out, so the new command is not queued behind
            ' them.
            If bDiscardOutBuffer Then SerialPortUpdate.DiscardOutBuffer()

            ' Records the outgoing buffer count before and after the write, for the detailed log.
            strDetailedLog = vbCrLf & "Pre Write Bytes:" & SerialPortUpdate.BytesToWrite

            SerialPortUpdate.Write(strData & vbCrLf)

            strDetailedLog = strDetailedLog & vbCrLf & "Post Write Bytes:" & SerialPortUpdate.BytesToWrite

            strWriteMsg = "SUCCESS: Write to " & strCOMPort & ":'" & strData & "'"
            bSuccess = True
            ' The success path returns here, so the code after the Try runs only when a Catch has
            ' set the message.
            Return strWriteMsg

        Catch exto As TimeoutException
            strWriteMsg = "Timeout writing'" & strData & "' to " & strCOMPort & vbCrLf & exto.Message
            bSuccess = False
        Catch ex As Exception
            strWriteMsg = "FAILURE: Cannot write '" & strData & "' to " & strCOMPort & vbCrLf & ex.Message
            bSuccess = False
        Finally
        End Try

        bSuccess = False

        ' Every failure path ends here and returns the message built in its Catch block with
        ' bSuccess False.
        Return strWriteMsg
    End Function


    ''' <summary>
    ''' Open Port and Write ReadLine
    ''' </summary>
    ''' <param name="byteData">Byte to Write</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function WriteByteToComPort(ByRef byteData() As Byte) As String
        ' The default array is replaced by byteData below. Only the first byte is ever written
        ' because the count is 1. Example: {17, 5} writes 17 only; the success text shows 17, and
        ' a failure text would show "17 5".
        Dim XOnByte() As Byte = {17} '17 = SendBIN command to Motor in Hex
        Dim bytDataWrite() As Byte = XOnByte
        Dim intOffset As Integer = 0
        Dim intCount As Integer = 1

        Dim strWriteMsg As String

        bytDataWrite = byteData

        Try
            ' The port is opened per call and closed by the Using block right after the write. The
            ' method is Shared and uses pstrPortName and pintBaudRate only.
            Using SerialPortInstrumento = My.Computer.Ports.OpenSerialPort(pstrPortName)
                SerialPortInstrumento.BaudRate = pintBaudRate
                SerialPortInstrumento.Handshake = Handshake.None 'System default is Xon/Off which messes up the read of a Hex value = 17 because it recognizes it as a command to send data when the 17 is only part of the data stream!
                SerialPortInstrumento.DtrEnable = True
                SerialPortInstrumento.RtsEnable = True
                SerialPortInstrumento.WriteTimeout = 500
                SerialPortInstrumento.Write(bytDataWrite, intOffset, intCount)
            End Using
            strWriteMsg = "SUCCESS: Write to " & pstrPortName & ":'" & byteData(0).ToString & "'"
        Catch ex As Exception
            ' String.Join lists every byte passed in, including any that were not written.
            strWriteMsg = "FAILURE: Cannot write '" & String.Join(" ", byteData) & "' to COM Port: " & vbCrLf & ex.Message
        Finally
        End Try
        WriteToCommLog(strWriteMsg)
        Return strWriteMsg
    End Function

    ''' <summary>
    ''' Open COM Port and ReadLine
    ''' </summary>
    ''' <param name="strData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ReadLineFromComm(ByRef strData As String) As String
        ' Returns strData and not the status message; the status goes only to the log, from the
        ' Finally block.
        Dim strMsg As String = Nothing

        Try
            Using SerialPortInstrumento = My.Computer.Ports.OpenSerialPort(pstrPortName)
                SerialPortInstrumento.BaudRate = pintBaudRate
                ' This is the only helper here that turns on XOn/XOff handshaking, so incoming
                ' bytes 17 and 19 are taken as flow control and not as data.
                SerialPortInstrumento.Handshake = Handshake.XOnXOff
                SerialPortInstrumento.ReadTimeout = 5000
                strData = SerialPortInstrumento.ReadLine()
            End Using

            strMsg = "SUCCESS:" & strData

        Catch ex As Exception
            strMsg = "Function ReadLineFromComm()cannot ReadLine from COM Port: " & pstrPortName & " / " & ex.Message
            ' On any failure the caller receives the text "FAILURE" in place of a line.
            strData = "FAILURE"
        Finally
            WriteToCommLog(strMsg)
        End Try

        Return strData
    End Function

    ''' <summary>
    ''' CAUTION: Possible Cause of Frozen Program
    ''' </summary>
    ''' <param name="intData"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' This function will not write the last line the motor records without a subsequent prompt at the start of the next Read or a ReadByte function from the system.
    ''' The data will eventually show up if the Timeout is great enough for the incoming write, or there is an exception caught, but the data will NOT be echoed back during the original
    ''' ReadByte time period. In fact, it will not be echoed back until a next Read or ReadByte command that brings up an error because the data typed is not what the system expected, causing
    ''' the program to freeze. 
    ''' </remarks>
    Public Function ReadByteFromComm(ByRef intData As Integer) As String
        ' Returns the status message; intData changes only when a byte is read, and keeps the
        ' caller's value on failure.
        Dim strMsg As String = Nothing

        Try
            Using SerialPortInstrumento = My.Computer.Ports.OpenSerialPort(pstrPortName)
                SerialPortInstrumento.BaudRate = pintBaudRate
                ' Handshaking is off so that a byte value of 17 is returned as data.
                SerialPortInstrumento.Handshake = Handshake.None
                SerialPortInstrumento.ReadTimeout = 5000
                ' Blocks for up to 5 seconds waiting for one byte.
                intData = SerialPortInstrumento.ReadByte
            End Using
            strMsg = "SUCCESS: ReadByte from " & pstrPortName & ":" & intData.ToString
        Catch ex As Exception
            strMsg = "FAILURE: ReadByteFromComm()cannot ReadLine from COM Port: " & pstrPortName & " / " & ex.Message
        Finally
            ' Logged in Finally, so both success and failure messages are recorded before the
            ' return.
            WriteToCommLog(strMsg)
        End Try

        Return strMsg
    End Function
#End Region


End Class
