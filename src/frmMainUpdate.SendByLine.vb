' Sends a text file to a serial device one line at a time, pacing each line by the device's text
' replies rather than by hardware handshaking. The file is read twice: first to count its lines
' for progress reporting, then again to write each line to the port. After each write the code
' reads one reply line: "<go>" moves on at once, "<no>" starts a wait of up to ten reads for
' "<go>" or the update-success text, and anything else is logged and skipped. The code runs on a
' BackgroundWorker thread, so UI updates go through Invoke. Results go to the shared fields
' pstrSendByLineStatus, pstrMessage, mPercentComplete and pstrTimeRemaining.
Imports System.IO
Imports System.IO.Ports
Imports System.Windows.Forms.DataVisualization.Charting
Partial Friend Class frmMainUpdate
    Inherits System.Windows.Forms.Form


#Region "COM Port Communications"




#Region "Update System Firmware Functions"


    ''' <summary>
    ''' Runs as the DoWork body of a BackgroundWorker. Progress goes out through
    ''' worker.ReportProgress and cancellation through e.Cancel. No value is assigned to the Double
    ''' result, so callers read the outcome from pstrSendByLineStatus and pbUpdateSuccess instead.
    ''' </summary>
    Public Function SendbyLineBackgroundWriteToCOMPort(ByVal strFilePath As String, worker As System.ComponentModel.BackgroundWorker, e As System.ComponentModel.DoWorkEventArgs) As Double
        'SendbyLine will go through a text file sending line by line.  A XOFF will be expected in response to the line.  THen and XON will be expected after processing.
        'Similar to DTR / DSR handshaking in many ways.  But definitely not compatible with DTR capable MCUs
        'This Routine uses a dotnet BAckground worker to allow users to cancel the job while it is running.
        Dim DidReceiveXOFF As Boolean = False
        Dim DidReceiveXON As Boolean = False
        Dim XoffCount As Integer = 0
        Dim fSeconds As Double
        Dim LineCount As Integer = 0
        Dim LineStartTime As Double = 0
        Dim RowStartTime As Double = 0
        Dim RowWriteDuration As Double = 0
        Dim RowElapsedTime As Double = 0
        Dim iMinutesRemaining As Short
        Dim iSecondsRemaining As Short
        Dim WriteDelayMod As Double
        Dim strParseString As String
        Dim intSTimeout As Integer
        Dim intXOnTimeOut As Integer
        Dim SrcLine As String
        Dim CountA As Double
        Dim Percent As Integer
        Dim PercentA As Integer = 0
        Dim txtDataFromCOMPort As String = Nothing
        Dim cmdXOn As String = "<go>"
        Dim cmdXOff As String = "<no>"
        Dim ProgressTimerAnchor As Double = 0
        ' The delay in milliseconds is read from the numeric control once per run, and
        ' Convert.ToInt32 rounds its Decimal value. Each line's pacing below is computed from this
        ' field.
        pintProPlusSendbyLineWriteDelay = Convert.ToInt32(nudProPlusSendbyLineWriteDelay.Value)
        ' Status values written by this function are WORKING here, CANCEL on cancel, a FAILURE
        ' text when the <go> wait gives up or the port fails, and SUCCESS at the end.
        pstrSendByLineStatus = "WORKING"


        ' The reply timeout used after each write comes from the shared pintXOffTimeOut setting.
        intSTimeout = pintXOffTimeOut
        intXOnTimeOut = pintXOnTimeOut

        CountA = 0
        LineCount = 0
        RowStartTime = 0
        RowWriteDuration = 0
        RowElapsedTime = 0
        LineStartTime = 0
        SrcLine = ""
        XoffCount = 0

        ' This anchor is reset again just before the send loop, so the time spent counting lines
        ' is not included in the time-remaining estimate.
        ProgressTimerAnchor = DateAndTime.Timer
        DidReceiveXOFF = False
        DidReceiveXON = False

        ' Wait is shared state holding the earliest Timer value at which the next line may be
        ' written. Starting it at "now" lets the first line go out almost at once.
        Wait = DateAndTime.Timer
        ' Converts milliseconds to seconds because DateAndTime.Timer counts seconds since
        ' midnight. For example, 250 ms becomes 0.25.
        WriteDelayMod = pintProPlusSendbyLineWriteDelay / 1000
        pstrMessage = Nothing
        Msg = "SendbyLine writing to:" & pstrPortName
        ' Each log entry is added to the running pstrMessage text with a date and a slice of the
        ' Timer value as a timestamp.
        pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
        WriteToCommLog(Msg, False, True)

        Msg = "SendbyLine Write Delay set to:" & WriteDelayMod.ToString & " seconds (" & pintProPlusSendbyLineWriteDelay.ToString & "ms)"
        pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
        WriteToCommLog(Msg, False, True)



        ' First pass. It only counts lines into CountA, which later divides LineCount for the
        ' percentage and the time estimate.
        Using MyReader2 As New Microsoft.VisualBasic.FileIO.TextFieldParser(strFilePath)
            MyReader2.TextFieldType = FileIO.FieldType.Delimited

            'Begin calculating the actual number of Lines to write to the COMPort
            Do While Not MyReader2.EndOfData

                Try
                    'read every line until EndofData
                    SrcLine = MyReader2.ReadLine
                    ' CountA grows only after a successful read, so a line whose read throws is
                    ' not counted.
                    CountA += 1

                Catch ex As FileIO.MalformedLineException
                    ' Read errors in the counting pass are logged and the loop goes on, so one bad
                    ' line does not stop the count.
                    Msg = "Line " & CountA.ToString & " " & ex.Message & " is invalid.  Skipping"
                    pstrMessage = pstrMessage & vbNewLine & Msg & vbNewLine
                    WriteToCommLog(Msg, False, True)
                Catch ex As Exception
                    Msg = "There is a problem with Line." & vbNewLine & ex.Message
                    pstrMessage = pstrMessage & vbNewLine & Msg & vbNewLine
                    WriteToCommLog(Msg, False, True)
                End Try
            Loop

        End Using
        'now using the counted lines variable call the destination COMPort

        Try


            ' If the port cannot be opened or set up, the exception goes to the outer catch, which
            ' logs it and sets a FAILURE status.
            Using MyCOMPort As IO.Ports.SerialPort = My.Computer.Ports.OpenSerialPort(pstrPortName)
                ' Handshake is None because flow control is done in software with the "<go>" and
                ' "<no>" text tokens. It does not use the XON/XOFF control bytes or RTS/CTS.
                MyCOMPort.BaudRate = pintBaudRate
                MyCOMPort.Handshake = Handshake.None
                MyCOMPort.DtrEnable = True
                MyCOMPort.RtsEnable = True
                MyCOMPort.WriteTimeout = 1000     'Assumes 4800 baud with 8 data, 1 stop, 1 start, no parity = 960 characters per second; hardware handshakes usually faster than XON / XOFF timeouts 
                ' This value does not last long: each ReadLine below sets ReadTimeout to its own
                ' XOFF or XON timeout first.
                MyCOMPort.ReadTimeout = 50      'not sure what effect this has.  but it seems ok at 50

                Msg = MyCOMPort.BaudRate.ToString & " / Timeout:" & MyCOMPort.WriteTimeout.ToString & " / WriteBuffer:" & MyCOMPort.WriteBufferSize.ToString
                pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                WriteToCommLog(Msg, False, True)

                ' Second pass. A new parser re-reads the same file from the start, so line N here
                ' is line N of the counting pass.
                Using MyCOMPortReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(strFilePath)
                    MyCOMPortReader.TextFieldType = FileIO.FieldType.Delimited
                    'Begin Writing Data to the COMPort
                    ProgressTimerAnchor = DateAndTime.Timer
                    ' Each pass writes one line, reads one reply, and may wait for "<go>", then
                    ' reports progress. Any exception inside a line is caught and logged, so the
                    ' loop goes on to the next line.
                    Do Until MyCOMPortReader.EndOfData

                        'start counting time for the line
                        LineStartTime = DateAndTime.Timer
                        DidReceiveXON = False
                        ' LineCount is raised before the read, so a line whose read throws still
                        ' moves the progress counter.
                        LineCount += 1
                        ' The delay is recomputed on every line from
                        ' pintProPlusSendbyLineWriteDelay, which is set once at the top of the
                        ' function.
                        WriteDelayMod = pintProPlusSendbyLineWriteDelay / 1000

                        Try
                            ' Cancellation is checked once before each line. Setting e.Cancel lets
                            ' the worker's completion handler see a cancelled run, and Exit
                            ' Function disposes the port and file through the Using blocks.
                            If worker.CancellationPending Then
                                'This cancel button code is problematic.  if this job is cancelled and 
                                'the operating system will only let you restart a EXE once.
                                'Therefore the port may be in a unknown condition.

                                e.Cancel = True
                                Msg = "Cancellation Pending, Exiting SendbyLine Background function!"
                                WriteToCommLog(Msg, False, True)
                                pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                                pstrSendByLineStatus = "CANCEL"
                                Exit Function
                            Else


                                ' The attempt counter restarts for every line, so each line gets
                                ' its own limit of ten XON reads.
                                XoffCount = 0
                                SrcLine = MyCOMPortReader.ReadLine
                                ' Busy-waits until Timer passes Wait. The second test ends the
                                ' wait if Timer has dropped more than one delay below Wait, which
                                ' happens when DateAndTime.Timer wraps to zero at midnight;
                                ' without it the loop would spin until the next day.
                                Do Until DateAndTime.Timer > Wait Or DateAndTime.Timer < Wait - WriteDelayMod
                                    'Wait for the length of time set by the WriteDelayMod variable
                                Loop
                                ' Drops any unread bytes, such as extra "<go>" replies left from
                                ' the previous line, so the next ReadLine sees only this line's
                                ' reply.
                                MyCOMPort.DiscardInBuffer()
                                If pbEventLoggingOn And pbDetailedLog Then
                                    Msg = "SendbyLine 1.1: COM Port Buffer Discarded: " & MyCOMPort.PortName
                                    pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                                    WriteToCommLog(Msg, False, True)
                                End If
                                RowStartTime = DateAndTime.Timer
                                ' WriteLine adds the port's NewLine text, so the device receives
                                ' each source line with a line ending.
                                MyCOMPort.WriteLine(SrcLine)
                                ' The pacing gap is counted from the end of this write, not from
                                ' the end of the reply handling. For example, with a 0.25 s delay
                                ' and a write that ends at Timer 100.00, the next write waits
                                ' until past 100.25.
                                Wait = DateAndTime.Timer + WriteDelayMod
                                ' Despite its name, this holds the Timer value right after the
                                ' write. The detailed log subtracts RowStartTime from it to get
                                ' the write time.
                                RowWriteDuration = DateAndTime.Timer
                                If pbEventLoggingOn And pbDetailedLog Then
                                    ' tbxRealTime belongs to the UI thread, so it is updated
                                    ' through Invoke from this worker thread.
                                    tbxRealTime.Invoke(New MethodInvoker(Sub() tbxRealTime.Text = SrcLine))
                                    Msg = "SendbyLine 1.2: Line " & LineCount.ToString & " written. Waiting for Post WriteLine XOFF/" & cmdXOff
                                    pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                                    WriteToCommLog(Msg, False, True)
                                End If
                                strParseString = Nothing
                                Try
                                    ' The first reply after a write is awaited for the XOFF
                                    ' timeout. If nothing arrives, a TimeoutException goes to the
                                    ' handler below and the loop moves on to the next line without
                                    ' waiting for XON.
                                    MyCOMPort.ReadTimeout = intSTimeout
                                    strParseString = MyCOMPort.ReadLine

                                    If pbEventLoggingOn And pbDetailedLog Then
                                        tbxRealTime.Invoke(New MethodInvoker(Sub() tbxRealTime.Text = strParseString))
                                        Msg = "SendbyLine 2: Wait for XOff ReadLine attempt. ReadLine results =" & strParseString
                                        pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                                        WriteToCommLog(Msg, False, True)
                                    End If
                                    'XOFF detection code
                                    If InStr(strParseString, cmdXOn) > 0 Then
                                        If pbWriteToLogFile And pbDetailedLog Then
                                            Msg = "SendbyLine 3: XOn Received while checking for XOff, continuing to next line. Received:'" & strParseString & "'"
                                            pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                                            WriteToCommLog(Msg, False, True)
                                        End If

                                    ElseIf InStr(strParseString, cmdXOff) > 0 Then
                                        If pbWriteToLogFile And pbDetailedLog Then
                                            Msg = "SendbyLine 4: XOff Received!:'" & strParseString & "' Waiting for XOn"
                                            pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                                            WriteToCommLog(Msg, False, True)
                                        End If
                                        ' Once "<no>" is seen, the device is busy and the code
                                        ' polls for "<go>" before it sends another line.
                                        DidReceiveXOFF = True


                                        'Watch for an unlimited number of XON's but only use the first XON to determine the next line write
                                        txtDataFromCOMPort = Nothing
                                        XoffCount = 0
                                        ' InStr on Nothing gives 0, so the loop always runs at
                                        ' least once. It ends on "<go>", on the success text, or
                                        ' after ten reads, and a read that times out still counts
                                        ' as an attempt. For example, with pintXOnTimeOut at 500
                                        ' ms, ten silent reads give up after about five seconds.
                                        Do Until InStr(txtDataFromCOMPort, cmdXOn) > 0 Or XoffCount = 10
                                            XoffCount += 1

                                            ' Cancellation is checked again inside the XON wait so
                                            ' that a long wait can still be cancelled.
                                            If worker.CancellationPending Then
                                                'This cancel button code is problematic.  if this job is cancelled and 
                                                'reset and the same file is selected again the COMPort will not open 
                                                'the operating system will only let you restart a EXE once.
                                                'Therefore the port will be in a unknown condition.
                                                e.Cancel = True
                                                Msg = "User Cancellation Pending, Exiting SendbyLine Background function"
                                                pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                                                WriteToCommLog(Msg, False, True)
                                                pstrSendByLineStatus = "CANCEL"
                                                Exit Function
                                            Else

                                                Try
                                                    ' This read uses the shared pintXOnTimeOut directly.
                                                    MyCOMPort.ReadTimeout = pintXOnTimeOut
                                                    txtDataFromCOMPort = MyCOMPort.ReadLine


                                                    If pbEventLoggingOn And pbDetailedLog Then
                                                        tbxRealTime.Invoke(New MethodInvoker(Sub() tbxRealTime.Text = txtDataFromCOMPort))
                                                        Msg = "SendbyLine 5.1: XOn ReadLine attempt " & XoffCount.ToString & ". Bytes in Read buffer=" & MyCOMPort.BytesToRead.ToString & ". String = '" & txtDataFromCOMPort.TrimStart & "'"
                                                        pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                                                        WriteToCommLog(Msg, False, True)
                                                    End If

                                                    If InStr(txtDataFromCOMPort, cmdXOn) > 0 Then
                                                        DidReceiveXON = True
                                                        If pbEventLoggingOn And pbDetailedLog Then
                                                            Msg = "SendbyLine 5.2: XOn Received!:'" & txtDataFromCOMPort & "' Moving to next line"
                                                            pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                                                            WriteToCommLog(Msg, False, True)
                                                        End If
                                                        ' Exit Do leaves only the XON wait loop. The outer
                                                        ' line loop goes on to report progress and then
                                                        ' writes the next line.
                                                        Exit Do


                                                    ElseIf InStr(txtDataFromCOMPort, cmdUpdateSuccess) > 0 Then
                                                        Msg = "SendbyLine 5.3: Update Success Received: '" & txtDataFromCOMPort & "'"
                                                        If pbEventLoggingOn And pbDetailedLog Then
                                                            ' WriteToCommLog is called once on the UI thread
                                                            ' with True as its second argument, then again on
                                                            ' this thread with False. That gives two log calls
                                                            ' for this event.
                                                            Invoke(New MethodInvoker(Sub() WriteToCommLog(Msg, True, True)))
                                                            pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                                                            WriteToCommLog(Msg, False, True)
                                                        End If
                                                        ' This shared flag makes the code after the wait
                                                        ' loop return at once, so no further lines are sent.
                                                        pbUpdateSuccess = True
                                                        Exit Do

                                                    Else
                                                        ' In VB, comparing a String to Nothing with = is
                                                        ' also true for an empty string. Either way, an
                                                        ' unexpected reply only logs and the loop tries
                                                        ' again.
                                                        If txtDataFromCOMPort = Nothing Then
                                                            DidReceiveXON = False
                                                        Else 'the device sent something OTHER than XON back
                                                            DidReceiveXON = False
                                                        End If
                                                        If pbEventLoggingOn And pbDetailedLog Then
                                                            If DidReceiveXON Then
                                                                Msg = "SendbyLine 6: XOn / '" & cmdXOn & "' received for Line " & LineCount.ToString
                                                                pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                                                                WriteToCommLog(Msg, False, True)
                                                            ElseIf txtDataFromCOMPort = Nothing Then
                                                                Msg = "SendbyLine 7: XOn Nothing Received. Continuing to Wait."
                                                                pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                                                                WriteToCommLog(Msg, False, True)
                                                            Else
                                                                Msg = "SendbyLine 8: XOn Not Received:'" & cmdXOn & "' expected, '" & txtDataFromCOMPort & "' received'"
                                                                WriteToCommLog(Msg, False, True)
                                                                pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                                                                WriteToCommLog(Msg, False, True)
                                                            End If
                                                        End If
                                                    End If
                                                Catch ex As TimeoutException
                                                    ' A timeout is one failed attempt and the loop tries
                                                    ' again. It is only logged when event logging is on.
                                                    Msg = "SendbyLine 9: XOn ReadLine timeout waiting " & MyCOMPort.ReadTimeout.ToString & "ms for XOn: " & ex.Message
                                                    If pbEventLoggingOn Then
                                                        pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                                                        WriteToCommLog(Msg, False, True)
                                                    End If
                                                Catch ex As Exception
                                                    Msg = "SendbyLine 10: XOn ReadLine Problem: " & ex.Message
                                                    If pbEventLoggingOn Then
                                                        pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                                                        WriteToCommLog(Msg, False, True)
                                                    End If

                                                Finally

                                                End Try
                                            End If
                                        Loop
                                        ' Success is checked before the attempt limit, so a
                                        ' success reply on the tenth read is still treated as
                                        ' success. Exit Function leaves pstrSendByLineStatus with
                                        ' the value it already had.
                                        If pbUpdateSuccess Then
                                            'Update success received, no more XONs expected. Skip out of all data loops
                                            Exit Function
                                        ElseIf XoffCount >= 10 And Not DidReceiveXON Then
                                            'failure to send an XON 10 times. exiting
                                            Msg = "SendbyLine 11: XOn Nothing Received after " & Str(XoffCount) & " attempts. Update Cancelled.Line " & LineCount.ToString
                                            WriteToCommLog(Msg, False, True)
                                            pstrSendByLineStatus = "FAILURE: No XOn received for line " & LineCount.ToString
                                            pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                                            Exit Function
                                        End If

                                    Else
                                        'NO XON or XOFF RECEIVED - UNKNOWN STATE!
                                        If strParseString = Nothing Then
                                            Msg = "SendbyLine 12: XOff Nothing Received. Continuing with next line."
                                            DidReceiveXOFF = False
                                            If pbEventLoggingOn Then
                                                pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                                                WriteToCommLog(Msg, False, True)
                                            End If
                                        Else
                                            Msg = "SendbyLine 13: XOff Not Received:'" & cmdXOff & "' expected, '" & strParseString & "' received'. Continuing with next line."
                                            DidReceiveXOFF = False
                                            If pbEventLoggingOn Then
                                                pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                                                WriteToCommLog(Msg, False, True)
                                            End If
                                        End If
                                    End If
                                Catch ex As TimeoutException
                                    ' No reply within the XOFF timeout is not an error. The device
                                    ' is taken to be ready and the next line is sent after the
                                    ' write delay.
                                    Msg = "SendbyLine 14.1: XOff ReadLine timeout waiting " & MyCOMPort.ReadTimeout.ToString & "ms for XOff: " & ex.Message
                                    DidReceiveXOFF = False
                                    If pbEventLoggingOn Then
                                        pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                                        WriteToCommLog(Msg, False, True)
                                    End If
                                Catch ex As Exception
                                    'If this is an unexpected disconect HRESULT: &h8BCA0009 (HRESULT: &h8BCA0009)  
                                    Msg = "SendbyLine 15: XOff ReadLine Problem: " & ex.Message
                                    DidReceiveXOFF = False
                                    If pbEventLoggingOn Then
                                        pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                                        WriteToCommLog(Msg, False, True)
                                    End If
                                Finally

                                End Try

                            End If
                        Catch ex As FileIO.MalformedLineException
                            ' Errors while reading a file line are logged and the line is skipped.
                            ' LineCount has already been raised, so progress still counts it.
                            Msg = "SendbyLine 16: Line " & ex.Message & " is invalid.  Skipping"
                            pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                            WriteToCommLog(Msg, False, True)

                        Catch ex As Exception
                            ' This catch covers any exception in the line's processing that was
                            ' not handled above, including port errors outside the inner read
                            ' blocks, so the send loop keeps running.
                            Msg = "SendbyLine 17: There is a problem with Line." & vbNewLine & ex.Message
                            pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                            WriteToCommLog(Msg, False, True)
                        End Try


                        'reporting progress code
                        ' Report Progress every 50 Rows, 
                        If LineCount Mod 50 = 0 Then
                            ' Progress is worked out every 50 lines. For example, with CountA =
                            ' 1000 at LineCount = 50, Percent is CInt(5.0) = 5.
                            Percent = CInt((LineCount / CountA) * 100)
                            'Determine Number of Seconds remaining
                            fSeconds = (DateAndTime.Timer - ProgressTimerAnchor) / LineCount * (CountA - LineCount)
                            ' Report progress as a percentage of the total task.
                            If Percent > PercentA Then
                                mPercentComplete = Percent
                                If fSeconds > 120 Then
                                    ' Above two minutes the estimate is split into minutes and
                                    ' seconds. For example, 180 s gives 3 minutes 0 seconds, while
                                    ' 90 s is shown as " 90 seconds".
                                    iMinutesRemaining = CShort(Int(fSeconds / 60))
                                    iSecondsRemaining = CShort(Int(fSeconds - iMinutesRemaining * 60))
                                    pstrTimeRemaining = iMinutesRemaining.ToString & " minutes " & iSecondsRemaining.ToString & " seconds"
                                Else
                                    ' Str adds a leading space for positive numbers, so this text
                                    ' starts with a space.
                                    pstrTimeRemaining = Str(Int(fSeconds)) & " seconds"
                                End If
                                worker.ReportProgress(Percent)
                                PercentA = Percent
                            End If
                        End If

                        ' This measures the whole line, including the pacing wait, the write and
                        ' the reply handling.
                        RowElapsedTime = (DateAndTime.Timer - LineStartTime)
                        If pbEventLoggingOn And pbDetailedLog Then
                            ' Mid keeps only part of each Timer string for the detailed per-line
                            ' log.
                            Msg = "Line " & LineCount.ToString & " Row Elapsed:" & Mid(RowElapsedTime.ToString, 5, 10) & " Write Pre:" & Mid((RowStartTime).ToString, 5, 10) & " Write Post:" & Mid((RowWriteDuration).ToString, 5, 10) &
                                " Write Dur:" & Str(RowWriteDuration - RowStartTime) & "/" & SrcLine
                            pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
                            WriteToCommLog(Msg, False, True)
                        End If

                    Loop

                End Using 'disposes the data file when the task is completed

            End Using 'disposes the com port when the task is completed


        Catch ex As Exception
            ' This is reached mainly when the port cannot be opened or set up, or when code
            ' outside the per-line Try throws, such as progress reporting. The message itself
            ' becomes the status, so it begins with "FAILURE".
            Msg = "FAILURE: Cannot write to COM Port: " & pstrPortName & " / " & vbNewLine & ex.Message
            pstrMessage = vbNewLine & pstrMessage & vbNewLine & Date.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ": " & vbNewLine & Msg
            WriteToCommLog(Msg, False, True)
            pstrSendByLineStatus = Msg
            Exit Function
        Finally

        End Try

        ' Reached only after every file line has been processed. Lines that were skipped or got no
        ' XOFF do not stop the run from being marked SUCCESS.
        pstrSendByLineStatus = "SUCCESS"

    End Function


#End Region


#End Region




End Class
