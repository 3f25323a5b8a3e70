' Searches the PC's serial ports for the device by sending it a version-report command and reading
' the reply, and saves the downloaded text shown in the dialog to a file. ScanPortsforProPlus
' first tries the port stored in My.Settings.PortName. When that fails, or the
' SearchForMultipleAPP setting is on, it tries every port the system lists, handing each one to
' LookForProPlusOnCOMPort. Each hit is appended to pcolAPPCOMPort and pcolAPPVersionReportString
' in the same order, so their items line up with the entries of the ID combo box, and the first
' hit is written back to pstrPortName and My.Settings.PortName. SaveDownloadedFile builds a file
' name from fields on fixed lines of the data view, picks a folder, resolves clashes with existing
' files, and records each saved path in the text and XML download logs.
Imports System.IO

Partial Public Class frmDownloadDialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The return value is the version report of the first device in the list, or "FAILURE" when
    ''' none was found; if an exception is caught, it is whatever strVersionReport held at that
    ''' moment. Each probe sends pcmdSendVersionReport, and the chosen port comes back through
    ''' strAPPFoundCOMPort.
    ''' </summary>
    Public Function ScanPortsforProPlus(strCmdSVR As String, ByRef strAPPFoundCOMPort As String, ByRef bAPPFound As Boolean) As String
        '****************************************************************
        ' Purpose:   Indentifies LorbeTro Pro Plus connected to PC
        '
        ' Inputs:    strCmdSVR as String, version report command to send to LorbeTro Pro Plus, ideally "AQC?VER"
        '
        ' Outputs:   bAPPFound as Boolean, strAPPFoundCOMPort as String, ComboBoxArray()
        '
        ' Process:   Scans all COM ports on PC, sends command to each port to test (ideally version report command)
        '            if reply is in the form "APP SUCCESS:..." then an LorbeTro Pro Plus is assumed to be found
        '           
        ' Assumptions:
        '
        ' Dependencies: LookForProPlusOnCOMPort(strCmdSVR, bAPPFound)
        '
        '****************************************************************
        Dim strSplitSVR As System.Array
        Dim bFound, bFound2 As Boolean
        Dim strMsg As String
        Dim strSVR, strSVR2 As String
        Dim strVersionReport As String = "FAILURE"
        Dim strCOMport As String
        '
        ' Initialize status flags to either FAILURE OR
        strSVR = Me.pcmdVersionReport & Me.pcmdLorbeTroPro2
        ' The scan starts from the port saved by the previous successful scan, because the end of
        ' this method writes the chosen port back to My.Settings.PortName.
        strCOMport = My.Settings.PortName
        bFound = False
        ' pbIsProPlus decides whether the listing and selection step below runs; it turns True on
        ' the first hit from either the default-port probe or the loop.
        pbIsProPlus = False
        bAPPFound = False
        bFound2 = False
        strSVR2 = Nothing
        '
        Try
            ' Clearing the combo here and both collections below keeps a new scan from mixing its
            ' results with those of an earlier one.
            cbxLorbeTroID.Items.Clear()

            btnCancel.Enabled = True
            strMsg = "ScanPortsforProPlus: Begin Scan for LorbeTro Pro Plus on all Ports ... "
            MainModule.WriteToLog(strMsg, False)

            ' The progress bar gets one step per listed port plus one for the default-port probe:
            ' with three ports, Maximum is 4, Value starts at 1, and the loop's three increments
            ' bring it to 4. A cancelled loop stops short of the maximum.
            Dim iPortNameCount As Integer = My.Computer.Ports.SerialPortNames.Count
            '
            Me.pgbToolStripDownload.Maximum = iPortNameCount + 1
            Me.pgbToolStripDownload.Value = 1
            strMsg = "Looking for LorbeTro Pro Plus on the default port. Please wait ..."
            tssDownloadDialogStatus.Text = strMsg
            Me.pbxDownloadDialogWaitAnime.Visible = True
            strMsg = "Looking on default COM Port: " & strCOMport
            MainModule.WriteToLog(strMsg, False)
            WaitDoEvents(DateAndTime.Timer, 0.5)
            If pcolAPPCOMPort IsNot Nothing Then
                pcolAPPCOMPort.Clear()
            End If
            If pcolAPPVersionReportString IsNot Nothing Then
                pcolAPPVersionReportString.Clear()
            End If
            ' Set the COM Port name
            '


            ToolStripStatusDownloadCOMPortLabel2.Text = strCOMport
            ToolStripStatusDownloadCOMPortLabel2.ForeColor = Color.Black
            ' The result goes into the local bFound rather than bAPPFound, so the loop below can
            ' tell whether the default port already held a device.
            strVersionReport = LookForProPlusOnCOMPort(strCOMport, Me.pcmdSendVersionReport, bFound)
            If bFound = True Then
                pbIsProPlus = True
                ToolStripStatusDownloadCOMPortLabel2.ForeColor = Color.Green
                strMsg = "LorbeTro Pro Plus found on default port " & strCOMport
                strSVR2 = "An LorbeTro Pro Plus has been found, looking for more. "
                tssDownloadDialogStatus.Text = strMsg
                MainModule.WriteToLog(strMsg, False)
                ' A hit on the default port is stored before the loop runs, so it becomes item 1
                ' of both collections and therefore the device selected at the end.
                Me.pstrPortName = strCOMport
                My.Settings.PortName = Me.pstrPortName
                Me.pcolAPPVersionReportString.Add(strVersionReport)
                Me.pcolAPPCOMPort.Add(strCOMport)
            Else
                strMsg = "NOT found on default port " & strCOMport & ". Looking on more ports ..."
                tssDownloadDialogStatus.Text = strMsg
                MainModule.WriteToLog(strMsg, False)
                ToolStripStatusDownloadCOMPortLabel2.ForeColor = Color.Red
            End If
            ' The port loop runs only when the default port gave nothing or when several devices
            ' are wanted. If the default port gave nothing and is among SerialPortNames, it is
            ' probed a second time inside the loop.
            WaitDoEvents(DateAndTime.Timer, 0.5)
            ' Search through Serial Ports
            If (bFound = False) Or (My.Settings.SearchForMultipleAPP = True) Then
                ' loop though ports here
                For Each port As String In My.Computer.Ports.SerialPortNames
                    strMsg = "Open the Connections screen on your LorbeTro Pro Plus." & ControlChars.CrLf & "Searching ..."
                    lblDownLoadDialogStatus.Text = strMsg
                    WaitDoEvents(DateAndTime.Timer, 0.5)
                    ' pbCancel is checked once per port, before that port is probed, and resetting
                    ' it lets the next scan start uncancelled. Devices found before the cancel
                    ' stay in the collections, so the listing below still runs for them when
                    ' pbIsProPlus is True.
                    If Me.pbCancel Then
                        pbCancel = False
                        strMsg = "The search for an LorbeTro Pro Plus cancelled by the user."
                        MsgBox(strMsg)
                        lblDownLoadDialogStatus.Text = strMsg
                        bAPPFound = False
                        MainModule.WriteToLog(strMsg, False)
                        Exit For
                    End If
                    ' Both conditions are needed. Without the bFound test, the default port would
                    ' be skipped even after it failed. Without the port comparison, every port
                    ' would be skipped once the default one succeeded.
                    If bFound = True And (strCOMport = port) Then
                        ' we already know that an AQUA APP is on one of the ports
                        ' In this case, checking that one again should be skipped.
                    Else
                        ' strSVR2 stays Nothing until the default port gives a device, so only
                        ' then does the status text say that more are being looked for.
                        strMsg = strSVR2 & "Looking for LorbeTro Pro Plus on " & port
                        ToolStripStatusDownloadCOMPortLabel2.ForeColor = Color.Black
                        MainModule.WriteToLog(strMsg, False)
                        tssDownloadDialogStatus.Text = strMsg
                        ' bAPPFound is reused as the per-port result, so after the loop it only
                        ' reflects the last probed port; the final outcome is set again below from
                        ' pbIsProPlus.
                        strVersionReport = LookForProPlusOnCOMPort(port, Me.pcmdSendVersionReport, bAPPFound)
                        If bAPPFound = False Then
                            ToolStripStatusDownloadCOMPortLabel2.ForeColor = Color.Red
                            strMsg = "LorbeTro Pro Plus NOT found on " & port & " / Version Report: " & strVersionReport
                            MainModule.WriteToLog(strMsg, False)
                            WaitDoEvents(DateAndTime.Timer, 0.5)
                        Else
                            ToolStripStatusDownloadCOMPortLabel2.ForeColor = Color.Green
                            pbIsProPlus = True
                            ' strAPPFoundCOMPort is set for each hit in the loop and then
                            ' overwritten below with the first entry of the collection.
                            strAPPFoundCOMPort = port
                            strMsg = "LorbeTro Pro Plus WAS found on " & port
                            MainModule.WriteToLog(strMsg, False)
                            Me.pcolAPPVersionReportString.Add(strVersionReport)
                            Me.pcolAPPCOMPort.Add(strAPPFoundCOMPort)
                        End If
                    End If
                    Me.pgbToolStripDownload.Increment(1)
                Next
                '
            End If
            '
            ' Parse Found LorbeTro Pro Plug SerialNumbers
            ' 
            If Me.pbIsProPlus = True Then
                ' Combo items are added in collection order, so combo index 0 corresponds to
                ' collection item 1, the device selected below.
                For Each APPVersionReport As String In Me.pcolAPPVersionReportString
                    strSplitSVR = ParseVersionReport(APPVersionReport)
                    ' Element 5 of the parsed report is the ID. The combo box lists at most its
                    ' first 15 characters, trimmed.
                    Me.cbxLorbeTroID.Items.Add(Trim(Strings.Left(strSplitSVR(5).ToString, 15)))
                Next
                ' Setup Labels and enable/desable selection
                If pcolAPPCOMPort IsNot Nothing Then
                    ' With more than one device, the combo is enabled so the user can pick another
                    ' ID; with exactly one, it stays disabled and the label drops the count.
                    If pcolAPPCOMPort.Count > 1 Then
                        cbxLorbeTroID.Enabled = True
                        strMsg = "More than one LorbeTro Pro Plus was found."
                        lblAIDLabel.Text = "Choose an LorbeTro Pro Plus ID (" & pcolAPPCOMPort.Count.ToString & " found):"
                        tssDownloadDialogStatus.Text = strMsg
                    Else
                        cbxLorbeTroID.Enabled = False
                        strMsg = "One LorbeTro Pro Plus was found."
                        lblAIDLabel.Text = "LorbeTro ID:"
                        tssDownloadDialogStatus.Text = strMsg
                    End If
                Else
                    cbxLorbeTroID.Enabled = False
                End If
                'Choose the first LorbeTro Pro Plus of the list, i.e. index = 1
                strVersionReport = pcolAPPVersionReportString.Item(1).ToString
                ' The port, the saved setting and the returned report all come from this same
                ' first entry, which matches combo index 0 set below.
                strAPPFoundCOMPort = pcolAPPCOMPort.Item(1).ToString
                Me.pstrPortName = pcolAPPCOMPort.Item(1).ToString
                My.Settings.PortName = pcolAPPCOMPort.Item(1).ToString
                ' The first report is parsed again so that element 4 can fill the serial-number
                ' label and element 5 the combo text.
                strSplitSVR = ParseVersionReport(strVersionReport)
                My.Settings.PortName = pcolAPPCOMPort.Item(1).ToString
                ToolStripStatusDownloadCOMPortLabel2.ForeColor = Color.Green
                strMsg = "My.Settings.PortName and pstrPortname set to " & strAPPFoundCOMPort & " / Version Report: " & strVersionReport
                MainModule.WriteToLog(strMsg, False)
                ' bAPPFound is forced True here whenever any device was recorded, whatever the
                ' last probed port returned.
                bAPPFound = True
                Me.lblSerialNumber.Text = strSplitSVR(4).ToString
                cbxLorbeTroID.Text = Trim(Strings.Left(strSplitSVR(5).ToString, 15))
                cbxLorbeTroID.SelectedIndex = 0
            Else
                ' When no device was found at all, the function returns "FAILURE" and bAPPFound is
                ' False.
                strVersionReport = "FAILURE"
                ToolStripStatusDownloadCOMPortLabel2.ForeColor = Color.Red
                bAPPFound = False
            End If
            '
            btnCancel.Enabled = False
            ' Setting Value to Maximum and then to Minimum leaves the bar empty once the scan is
            ' over.
            Me.pgbToolStripDownload.Value = Me.pgbToolStripDownload.Maximum
            Me.pgbToolStripDownload.Value = Me.pgbToolStripDownload.Minimum
            ' Every LookForProPlusOnCOMPort call also changes pstrPortName, so when nothing was
            ' found this label shows the last port probed, not the saved setting.
            Me.ToolStripStatusDownloadCOMPortLabel2.Text = Me.pstrPortName
        Catch ex As Exception
            ' Errors are only logged here; the caller receives strVersionReport and bAPPFound as
            ' they stood when the exception was raised.
            strMsg = "ScanPortsForProPlus:" & ex.Message
            MainModule.WriteToLog(strMsg, False)
            strMsg = "There was a problem searching for an LorbeTro Pro Plus"
        End Try
        ScanPortsforProPlus = strVersionReport
    End Function

    ''' <summary>
    ''' The returned text is the reply without its "SUCCESS:" prefix when the device is recognised,
    ''' and "FAILURE" otherwise; bAPPFound carries the same verdict. Any exception, including one
    ''' caused by a reply too short to index, is caught and counts as not found.
    ''' </summary>
    Public Function LookForProPlusOnCOMPort(strCOMPort As String, strSVRCommand As String, ByRef bAPPFound As Boolean) As String
        '****************************************************************
        ' Purpose:   Indentifies LorbeTro Pro Plus connected to a COM port
        '
        ' Inputs:    strCOMPort, COM Port to look for LorbeTro Pro Plus
        '            strSVRCommand to send to LorbeTro Pro Plus e.g. "AQC?VER"
        ' Outputs:   bAPPFound as Boolean, version report as String
        '
        ' Process:   Writes version report strSVRCommand to COM Port
        '            Waits for reply from LorbeTro Pro Plus
        '            Parses reply for below values and assign
        '
        ' Assumptions:
        '
        ' Dependencies:   frmMain function Writetocomport(ByRef str As String, ByVal strPortname As String,ByRef ResultSuccess As Boolean, ByVal boolEnableIOLoggingToFile As Boolean)
        '                      FindandClosePort()
        '
        '****************************************************************
        Dim strCOMsg As String = strCOMPort
        Dim strReply As String = ""
        Dim strCmd As String = Me.pcmdLorbeTroPro2
        Dim strSVR = Me.pcmdVersionReport & Me.pcmdLorbeTroPro2
        Dim strMsg As String = Nothing
        Dim strSN As String = Nothing
        Dim strVariableData As String = Nothing
        Dim bSuccess As Boolean
        Dim bFound As Boolean
        '
        bSuccess = False
        bAPPFound = False
        '
        Try
            ' Every probe leaves its port in pstrPortName, and ScanPortsforProPlus later
            ' overwrites it with the chosen port when a device was found.
            Me.pstrPortName = strCOMPort
            '
            strMsg = "LookforProPlusOnCOMPort: Writing " & Me.pcmdSendVersionReport & " to " & strCOMPort & ". "
            MainModule.WriteToLog(strMsg, False)
            ' bSuccess reports whether the write reached the port; when it is False, no reply is
            ' awaited and the port counts as not found.
            WriteToComPort(Me.pcmdSendVersionReport, strCOMPort, bSuccess, False)
            If bSuccess = False Then

                strMsg = "LookForProPlusOnCOMPort: Cannot write to " & strCOMPort
                MainModule.WriteToLog(strMsg, False)
                bAPPFound = False
            Else
                ' The reply is classified by its first seven characters: "FAILURE", "SUCCESS", or
                ' anything else, which is logged as a problem and counts as not found.
                strReply = WaitForString(strCmd, strCOMPort, 5)
                strMsg = "LookForProPlusOnCOMPort: String Returned: " & strReply
                MainModule.WriteToLog(strMsg, False)
                'Test String to see if AAP is present
                If Strings.Left(strReply, 7) = "FAILURE" Then
                    strMsg = "LorbeTro Pro+ not found on Communication Port " & strCOMPort
                    MainModule.WriteToLog(strMsg, False)
                    bFound = False
                    bAPPFound = False
                    ' Leaving here returns at once and skips the port-closing loop at the end of
                    ' the function.
                    LookForProPlusOnCOMPort = "FAILURE"
                    Exit Function
                End If
                If Strings.Left(strReply, 7) = "SUCCESS" Then
                    ' Parse String
                    strMsg = "Possible LorbeTro on Communication Port " & strCOMPort & ":" & strReply
                    MainModule.WriteToLog(strMsg, False)
                    bFound = True
                    ' Len minus 8 drops the seven letters of "SUCCESS" and the separator after
                    ' them: "SUCCESS:A,B,C" has 13 characters, so Right keeps 5, giving "A,B,C". A
                    ' reply of just "SUCCESS" gives a negative length, Strings.Right throws, and
                    ' the catch-all treats the port as not found.
                    strVariableData = Strings.Right(strReply, Len(strReply) - 8)
                    Call WriteToLog("Removed leading characters (SUCCESS:) from reply:'" & strReply & "'", False)
                    ' Split returns at least one element even for an empty string, so strArray(0)
                    ' can always be read on the next line.
                    Dim strArray() As String = Split(strVariableData, ",")
                    strMsg = "Reply parsed, first item:" & strArray(0)
                    MainModule.WriteToLog(strMsg, False)
                    ' Field 0 must contain pcmdVersionReport joined to pcmdLorbeTroPro2. Field 2
                    ' is read next, so the reply needs at least three comma-separated fields. With
                    ' fewer, the index error is caught below and the port counts as not found.
                    If InStr(strArray(0), strSVR) > 0 Then
                        strMsg = "LorbeTro Pro+ found on " & strCOMPort & "!"
                        MainModule.WriteToLog(strMsg, False)
                        strSN = strArray(2)
                        bAPPFound = True
                    Else
                        strMsg = "There is a problem with parsing and comparing:'" & strSVR & "' with '" & strArray(0) & "'"
                        MainModule.WriteToLog(strMsg, False)
                        bAPPFound = False
                    End If

                Else
                    strMsg = "ProPlusScan Problem with If statement"
                    MainModule.WriteToLog(strMsg, False)
                    bAPPFound = False
                End If


            End If
        Catch ex As System.TimeoutException
            ' Time out reading value
            MainModule.WriteToLog("LookForProPlusOnCOMPort: " & ex.Message, False)
            ' All four catches do the same thing: they log the message and mark the port as not
            ' found, which sends control to the closing loop below.
            bAPPFound = False
        Catch ex As System.InvalidOperationException
            MainModule.WriteToLog("LookForProPlusOnCOMPort: " & ex.Message, False)
            bAPPFound = False
        Catch ex As System.UnauthorizedAccessException
            MainModule.WriteToLog("LookForProPlusOnCOMPort: " & ex.Message, False)
            bAPPFound = False
        Catch ex As Exception
            MainModule.WriteToLog("LookForProPlusOnCOMPort: " & ex.Message, False)
            bAPPFound = False
        Finally
        End Try

        If bAPPFound = True Then
            LookForProPlusOnCOMPort = strVariableData
        Else
            ' For a not-found outcome that reaches this point, SerialPortDownload is closed and
            ' disposed, repeating while IsOpen still reports True, so the next probe starts from a
            ' released port.
            While Me.SerialPortDownload.IsOpen = True
                strMsg = "LookForProPlusOnCOMPort: Serial Port " & SerialPortDownload.PortName & " was Open. Closing Port..."
                MainModule.WriteToLog(strMsg, False)
                tssDownloadDialogStatus.Text = strMsg
                Me.SerialPortDownload.Close()
                WaitDoEvents(DateAndTime.Timer, 0.5)
                Me.SerialPortDownload.Dispose()
            End While
            LookForProPlusOnCOMPort = "FAILURE"
        End If

    End Function


    ''' <summary>
    ''' Returns True only when a file was actually written; skips, cancels, an empty data view and
    ''' caught errors all end at the final False. The optional ByRef arguments hand the folder, a
    ''' status message and the file path back to the caller.
    ''' </summary>
    Public Function SaveDownloadedFile(bAutoSaveFile As Boolean, Optional ByRef strSaveFolderPath As String = Nothing,
                                      Optional ByRef strSaveStatusMessage As String = Nothing, Optional ByRef strSaveFilePath As String = Nothing) As Boolean

        Dim strArray() As String
        Dim strVariableData, strParameterData, strSettingData As System.Array
        Dim strParameterHeader As System.Array
        Dim strDefaultLogfileFilename As String = Nothing
        Dim strVariableValue As String
        Dim strSettingValue As String
        Dim strMsg As String = Nothing
        Dim strSampleID As String = "Section"
        ' Generate If file already exists dialog box
        Dim dlgFileAlreadyExists As frmMessageDialog
        Dim strMsgDlgBoxText, strMsgChkBoxText As String
        Dim strMsgTitleText, strOKText, strCancelText As String
        Dim strSubFolder As String = Nothing
        Dim strSubFolderName As String = "Section"
        ' In Visual Basic, a string compared with Nothing is also equal to an empty string, so
        ' both a missing and an empty folder argument fall back to the folder text box.
        If strSaveFolderPath = Nothing Then
            strSaveFolderPath = tbxSaveToFolder.Text
        End If
        ' if text is not present in the Richtext box, there is no data to save, so exit sub
        If Me.rtbDownloadDialogDataView.TextLength > 0 Then


            Try
                ' The counter advances on every call that has data, even when nothing ends up
                ' saved, and it numbers the fallback names: if the counter reaches 3 on a call
                ' with short data, the name is "Section3".
                Me.pintDocumentNumber += 1
                strArray = rtbDownloadDialogDataView.Lines

                ' Name fields are read from fixed lines, so data with fewer than 23 lines, or an
                ' empty line at index 7 or 22, cannot supply them; OrElse stops before a short
                ' array is indexed. In that case strSampleID keeps its default "Section", which
                ' also becomes the subfolder name below.
                If strArray.Length < 23 OrElse strArray(7) = Nothing OrElse strArray(22) = Nothing Then
                    pstrTempFileName = "Section" & Me.pintDocumentNumber.ToString

                Else
                    ' Generate a filename
                    If rtbDownloadDialogDataView.Text.Contains("LorbeTro 5000") Then
                        If rtbDownloadDialogDataView.Text.Contains(",") Then
                            strParameterData = Split(strArray(4), ",")
                            strSettingData = Split(strArray(7), ",")
                            strVariableData = Split(strArray(5), ",")
                            strParameterHeader = Split(strArray(15), ",")
                            strSampleID = strParameterData(1).ToString
                            strSettingValue = strSettingData(1).ToString
                            strVariableValue = strVariableData(1).ToString
                            strDefaultLogfileFilename = strParameterHeader(1).ToString
                            Me.pstrTempFileName = MakeFilename(strSampleID, strSettingValue, strDefaultLogfileFilename, strVariableValue, True)
                        Else
                            Me.pstrTempFileName = "Section" & Me.pintDocumentNumber.ToString
                        End If
                    Else
                        ' The other layout reads the second field of the lines at indexes 7, 8 and
                        ' 22 and uses the ID chosen in the combo box as the log-file part of the
                        ' name. Each of these lines needs a comma, or the (1) index fails and the
                        ' catch below reports the error.
                        strParameterData = Split(strArray(7), ",")
                        strSettingData = Split(strArray(8), ",")
                        strVariableData = Split(strArray(22), ",")
                        strParameterHeader = Split(strArray(3), ",")
                        strSampleID = strParameterData(1).ToString
                        strSettingValue = strSettingData(1).ToString
                        strVariableValue = strVariableData(1).ToString
                        strDefaultLogfileFilename = Me.cbxLorbeTroID.Text
                        Me.pstrTempFileName = MakeFilename(strSampleID, strSettingValue, strDefaultLogfileFilename, strVariableValue, True)
                    End If

                End If
                '
                ' Save File to correct directory
                '
                If bAutoSaveFile Then
                    ' Automatically save file to the SaveFolderPath
                    '
                    If Me.cbxUseSIDAsSubFolder.Checked = True Then
                        ' The sample ID becomes a folder name by trimming it, deleting "/" and
                        ' ":", and turning spaces, commas and hyphens into underscores: " A/B:
                        ' 1-2,3" becomes "AB_1_2_3".
                        strSubFolderName = Trim(strSampleID)
                        strSubFolderName = Replace(strSubFolderName, "/", "")
                        strSubFolderName = Replace(strSubFolderName, ":", "")
                        strSubFolderName = Replace(strSubFolderName, " ", "_")
                        strSubFolderName = Replace(strSubFolderName, ",", "_")
                        strSubFolderName = Replace(strSubFolderName, "-", "_")

                        strSubFolder = Path.Combine(strSaveFolderPath, strSubFolderName)
                        strMsg = strSubFolder
                        If System.IO.Directory.Exists(strSubFolder) = True Then
                            strSaveFilePath = System.IO.Path.Combine(strSubFolder, Me.pstrTempFileName)
                        Else
                            strMsg = "No folder exists: " & strSubFolder & ControlChars.CrLf & "Do You wish to create this folder?"
                            ' Declining to create the subfolder saves into the base folder instead
                            ' of abandoning the save.
                            Select Case MsgBox(strMsg, MsgBoxStyle.YesNo, "Create Folder?")
                                Case MsgBoxResult.Yes
                                    System.IO.Directory.CreateDirectory((strSubFolder))
                                    strSaveFilePath = System.IO.Path.Combine(strSubFolder, Me.pstrTempFileName)
                                    strMsg = "Create Folder: " & strSubFolder
                                    MainModule.WriteToLog(strMsg, False)
                                Case MsgBoxResult.No
                                    strSaveFilePath = System.IO.Path.Combine(strSaveFolderPath, Me.pstrTempFileName)
                                    strMsg = "Folder not created. Default folder used: " & strSaveFolderPath
                                    MainModule.WriteToLog(strMsg, False)
                            End Select
                        End If
                    Else
                        ' Without the subfolder option, the file goes straight into the base
                        ' folder.
                        strSaveFilePath = System.IO.Path.Combine(strSaveFolderPath, Me.pstrTempFileName)
                    End If
                    ' When pbSaveAll or pbSkipAll is set, an existing file is handled without
                    ' asking; otherwise the user decides. Both flags are form fields, so a "same
                    ' for all" choice carries over to later calls.
                    If File.Exists(strSaveFilePath) Then
                        dlgFileAlreadyExists = New frmMessageDialog
                        Dim bMsgChecked As Boolean = False
                        If Me.pbSaveAll = True Or Me.pbSkipAll = True Then
                            If Me.pbSaveAll = True Then
                                ' The file is overwritten without asking and the path is logged:
                                ' one text-log line, then start element, value and end element to
                                ' the XML log, in that order.
                                File.WriteAllText(strSaveFilePath, String.Join(vbCrLf, Me.rtbDownloadDialogDataView.Lines))
                                strMsg = "Section saved with filename: " & strSaveFilePath
                                Me.pbIsDownloadSaved = True
                                MainModule.WriteToLog(strMsg, False)
                                strSaveStatusMessage = strMsg
                                Dim strXML As String = "<filepath>" & strSaveFilePath & "</filepath>"
                                WriteToTXTDownloadLog(strXML, False)
                                WriteToXMLDownloadLog2("filepath", "StartElement", True)
                                WriteToXMLDownloadLog2(strSaveFilePath, "Value", True)
                                WriteToXMLDownloadLog2("filepath", "EndElement", True)
                                SaveDownloadedFile = True
                                dlgFileAlreadyExists.Dispose()
                                Exit Function
                            Else
                                ' Skip-all saves nothing and falls through to return False.
                                strMsg = "Section not saved. File already exists, not overwritten: " & strSaveFilePath
                                strSaveStatusMessage = strMsg
                                MainModule.WriteToLog(strMsg, False)
                            End If
                        Else
                            ' Convert strArray to a structure so it can be sent as a byRef parameters
                            '
                            strMsgDlgBoxText = "A file with the name: " & Me.pstrTempFileName & ControlChars.CrLf &
                                            "already exists in the folder: " & Me.tbxSaveToFolder.Text & _
                                            ControlChars.CrLf & ControlChars.CrLf & "Do you wish to replace it?"
                            strMsgTitleText = "File Already Exists"
                            strMsgChkBoxText = "Do the same for all existing files"
                            strOKText = "Replace"
                            strCancelText = "Skip"
                            dlgFileAlreadyExists.propMessageText = strMsgDlgBoxText
                            dlgFileAlreadyExists.propDialogText = strMsgTitleText
                            dlgFileAlreadyExists.propCheckBoxText = strMsgChkBoxText
                            dlgFileAlreadyExists.propOKButtonText = strOKText
                            dlgFileAlreadyExists.propCancelButtonText = strCancelText
                            ' The dialog's check box decides whether this answer is remembered
                            ' through pbSaveAll or pbSkipAll.
                            dlgFileAlreadyExists.ShowDialog()
                            bMsgChecked = dlgFileAlreadyExists.propChecked
                            Select Case dlgFileAlreadyExists.DialogResult
                                Case Windows.Forms.DialogResult.OK
                                    ' Replace the File
                                    File.WriteAllText(strSaveFilePath, String.Join(vbCrLf, Me.rtbDownloadDialogDataView.Lines))
                                    strMsg = "Section saved with filename: " & strSaveFilePath
                                    Me.pbIsDownloadSaved = True
                                    Dim strXML As String = "<filepath>" & strSaveFilePath & "</filepath>"
                                    WriteToTXTDownloadLog(strXML, False)
                                    WriteToXMLDownloadLog2("filepath", "StartElement", True)
                                    WriteToXMLDownloadLog2(strSaveFilePath, "Value", True)
                                    WriteToXMLDownloadLog2("filepath", "EndElement", True)
                                    MainModule.WriteToLog(strMsg, False)
                                    strSaveStatusMessage = strMsg
                                    If bMsgChecked = True Then
                                        ' Copy same action for all
                                        Me.pbSaveAll = True
                                    End If
                                    SaveDownloadedFile = True
                                    dlgFileAlreadyExists.Dispose()
                                    Exit Function
                                ' Skip logs the refusal and falls through to the Dispose below and
                                ' the final False; any result other than OK or Cancel also saves
                                ' nothing.
                                Case Windows.Forms.DialogResult.Cancel
                                    strMsg = "Section not saved. File already exists, not overwritten: " & strSaveFilePath
                                    strSaveStatusMessage = strMsg
                                    MainModule.WriteToLog(strMsg, False)
                                    If bMsgChecked = True Then
                                        ' Copy same action for all
                                        Me.pbSkipAll = True
                                    End If
                            End Select
                        End If
                        ' The overwrite branches above call Dispose before they return, so the
                        ' dialog is released on every path that created it.
                        dlgFileAlreadyExists.Dispose()

                    Else
                        ' The lines are written with CR LF, as Windows' RichTextBox.SaveFile does; Mono's writes LF.
                        File.WriteAllText(strSaveFilePath, String.Join(vbCrLf, Me.rtbDownloadDialogDataView.Lines))
                        Dim strXML As String = "<filepath>" & strSaveFilePath & "</filepath>"
                        WriteToTXTDownloadLog(strXML, False)
                        WriteToXMLDownloadLog2("filepath", "StartElement", True)
                        WriteToXMLDownloadLog2(strSaveFilePath, "Value", True)
                        WriteToXMLDownloadLog2("filepath", "EndElement", True)
                        strMsg = "Section saved with filename: " & strSaveFilePath
                        Me.pbIsDownloadSaved = True
                        MainModule.WriteToLog(strMsg, False)
                        strSaveStatusMessage = strMsg
                        ' A fresh save returns here without any prompt, because no file of that
                        ' name existed.
                        Return True
                    End If

                Else
                    ' Ask for filename and to save - now obsolete option but may be used again in the future
                    If Me.cbxUseSIDAsSubFolder.Checked = True Then
                        ' The same folder-name cleaning as above; here strSaveFolderPath also
                        ' moves to the subfolder so the save dialog opens inside it.
                        strSubFolderName = Trim(strSampleID)
                        strSubFolderName = Replace(strSubFolderName, "/", "")
                        strSubFolderName = Replace(strSubFolderName, ":", "")
                        strSubFolderName = Replace(strSubFolderName, " ", "_")
                        strSubFolderName = Replace(strSubFolderName, ",", "_")
                        strSubFolderName = Replace(strSubFolderName, "-", "_")

                        strSubFolder = Path.Combine(strSaveFolderPath, strSubFolderName)
                        strMsg = strSubFolder
                        MsgBox(strMsg)
                        If System.IO.Directory.Exists(strSubFolder) = True Then
                            strSaveFilePath = System.IO.Path.Combine(strSubFolder, Me.pstrTempFileName)
                            strSaveFolderPath = strSubFolder
                        Else
                            strMsg = "No folder exists: " & strSubFolder & ControlChars.CrLf & "Do You wish to create this folder?"
                            Select Case MsgBox(strMsg, MsgBoxStyle.YesNo, "Create Folder?")
                                Case MsgBoxResult.Yes
                                    System.IO.Directory.CreateDirectory((strSubFolder))
                                    strSaveFilePath = System.IO.Path.Combine(strSubFolder, Me.pstrTempFileName)
                                    strSaveFolderPath = strSubFolder
                                    strMsg = "Create Folder: " & strSubFolder
                                    MainModule.WriteToLog(strMsg, False)
                                Case MsgBoxResult.No
                                    strSaveFilePath = System.IO.Path.Combine(strSaveFolderPath, Me.pstrTempFileName)
                                    strMsg = "Folder not created. Default folder used: " & strSaveFolderPath
                                    MainModule.WriteToLog(strMsg, False)
                            End Select
                        End If
                    Else
                        strSaveFilePath = System.IO.Path.Combine(strSaveFolderPath, Me.pstrTempFileName)
                    End If
                    ' The dialog proposes the generated name in the chosen folder, filtered to CSV
                    ' files, and the user may change both.
                    SaveFileDialog1.Title = "Enter a file name"
                    SaveFileDialog1.InitialDirectory = strSaveFolderPath
                    SaveFileDialog1.FileName = Me.pstrTempFileName
                    SaveFileDialog1.Filter = "Comma Separated Values File (*.csv)|*.csv|All Files (*.*)|*.*"
                    If (SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK And SaveFileDialog1.FileName.Length > 0) Then
                        ' On this path strSaveFolderPath takes the full chosen file path, so the
                        ' callers pass Nothing, not the folder box. strSaveFilePath keeps the
                        ' proposed path.
                        strSaveFolderPath = SaveFileDialog1.FileName
                        File.WriteAllText(strSaveFolderPath, String.Join(vbCrLf, Me.rtbDownloadDialogDataView.Lines))
                        strMsg = "Section saved with filename: " & strSaveFolderPath
                        strSaveStatusMessage = strMsg
                        Dim strXML As String = "<filepath>" & strSaveFolderPath & "</filepath>"
                        WriteToTXTDownloadLog(strXML, False)
                        WriteToXMLDownloadLog2("filepath", "StartElement", True)
                        WriteToXMLDownloadLog2(strSaveFolderPath, "Value", True)
                        WriteToXMLDownloadLog2("filepath", "EndElement", True)
                        SaveDownloadedFile = True
                        Exit Function
                    Else
                        ' Cancelling the dialog, or confirming an empty name, returns False with
                        ' the proposed path in the status message.
                        strMsg = "Section not saved. User cancelled save to: " & strSaveFilePath
                        strSaveStatusMessage = strMsg
                        MainModule.WriteToLog(strMsg, False)
                        SaveDownloadedFile = False
                        Exit Function
                    End If
                End If
            Catch ex As Exception
                ' Any exception is logged, shown in a message box and returned through
                ' strSaveStatusMessage; the function then ends with False.
                strMsg = "There is a problem saving the doenloaded file to: " & strSaveFilePath & ControlChars.CrLf & _
                    "Error Message: " & ex.Message
                strSaveStatusMessage = strMsg
                MainModule.WriteToLog(strMsg, False)
                MsgBox(strMsg)
            End Try
        End If
        ' Reached after a skip, an unhandled dialog result or a caught error, or when the data
        ' view is empty.
        SaveDownloadedFile = False
    End Function

End Class
