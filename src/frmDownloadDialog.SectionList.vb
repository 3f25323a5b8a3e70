' Connects this download dialog to a LorbeTro Pro Plus over a serial port and fills the Section
' List grid from it. The device is found either on the saved port or by a port scan, chosen by the
' SearchForProPlus setting. Either way AutoGetSectionList continues by calling GetSectionList,
' which sends the list command, strips the reply to its XML and adds one grid row per child
' element. The methods share pstrPortName, the shared Msg field and My.Settings, so a port found
' by one search is the port every later send and receive uses. The remaining handlers are debug
' tools that write raw text and read the reply, plus settings toggles.
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.Timers
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Xml.XPath

Partial Public Class frmDownloadDialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Short status line that the methods below overwrite as each step finishes, so it always shows
    ''' the latest step.
    ''' </summary>
    Public WithEvents tssDownloadDialogStatus As System.Windows.Forms.ToolStripStatusLabel

    ''' <summary>
    ''' Checks only the saved port, with no scan. bWaitVR starts False and is read afterwards as the
    ''' found flag, so the success branch runs only if the lookup sets it True.
    ''' </summary>
    Private Sub btnSendVR_Click(sender As Object, e As EventArgs) Handles btnSendVR.Click

        Dim bWaitVR As Boolean
        Dim strDefaultPortName As String
        Dim strVersionReport As String = Nothing

        Dim strReturn As String

        strDefaultPortName = pstrPortName
        bWaitVR = False

        lblDownLoadDialogStatus.Text = "Looking for LorbeTro Pro Plus on default port " & strDefaultPortName
        strReturn = "Looking on default COM Port: " & strDefaultPortName
        WriteToLog(strReturn, False)

        WaitDoEvents(DateAndTime.Timer, 0.5)

        strVersionReport = LookForProPlusOnCOMPort(strDefaultPortName, pcmdSendVersionReport, bWaitVR)

        If bWaitVR = False Then

            strReturn = "LorbeTro Pro Plus was not found!"
            lblDownLoadDialogStatus.Text = strReturn
            ' The settings checkbox caption is read live from frmDataLinkSettings, so renaming
            ' that control changes this message.
            strReturn = "An LorbeTro Pro Plus was not found." & vbCrLf & "If you have an LorbeTro Pro Plus please make sure you are in the Connections screen. Check your connections and click the " & "Get Section List" & " button to search again." & vbCrLf & vbCrLf & "If you have a regular LorbeTro Pro, go to the Settings dialog, unselect the " & frmDataLinkSettings.cbxSearchForProPlusOnStartup.Text & " and pick a Port from the list."
            MsgBox(strReturn)
            pgbToolStripDownload.Value = 0

        Else

            strReturn = "LorbeTro Pro Plus found on " & strDefaultPortName & "!"
            pgbToolStripDownload.Value = pgbToolStripDownload.Maximum
            lblDownLoadDialogStatus.Text = strReturn
            WaitDoEvents(DateAndTime.Timer, 0.5)

            strReturn = "Version Report:" & strVersionReport

            lblDownLoadDialogStatus.Text = strReturn
            strReturn = "A Version Report was received from the LorbeTro Pro Plus:" & strVersionReport & ":(end of VR)"
            WriteToLog(strReturn, False)

            strReturn = "Search Finished. Pro Plus found on " & strDefaultPortName
            lblDownLoadDialogStatus.Text = strReturn
            WaitDoEvents(DateAndTime.Timer, 0.5)

            WriteToLog(strReturn, False)
            pgbToolStripDownload.Value = pgbToolStripDownload.Maximum

            ' The port is saved to both the shared field and My.Settings, so later sends use it
            ' and the next session starts with it.
            pstrPortName = strDefaultPortName
            My.Settings.PortName = strDefaultPortName

            ToolStripStatusDownloadCOMPortLabel2.Text = strDefaultPortName

            btnManualDownload.Enabled = True
            btnClose.Enabled = True
            WaitDoEvents(DateAndTime.Timer, 0.5)

            ' Marks the download as usable. GetSectionList resets this flag to False when it
            ' starts a new request.
            pbDownloadOK = True

        End If

    End Sub
    Private Sub cbxDebugWriteToLog_CheckedChanged(sender As Object, e As EventArgs) Handles cbxDebugWriteToLog.CheckedChanged

        ' Mirrors the checkbox straight into the WriteToLog setting each time it changes.
        If cbxDebugWriteToLog.Checked = True Then
            My.Settings.WriteToLog = True
        Else
            My.Settings.WriteToLog = False
        End If

    End Sub
    Private Sub cbxBaudRate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxBaudRate.SelectedIndexChanged

        ' Int32, as the other baud rate readers use: every listed rate up to 115200 fits. Text
        ' that is not a number throws FormatException, which is not caught here.
        My.Settings.BaudRate = Convert.ToInt32(cbxBaudRate.Text)

        ' Msg is a shared field, not a local, so this text stays in it until the next method
        ' overwrites it.
        Msg = "Download Dialog Debug Tab: Baud Rate changed to: " & My.Settings.BaudRate.ToString
        ToolStripStatusDownloadCOMPortLabel2.Text = My.Settings.PortName
        ToolStripBaudRateStatusLabel2.Text = My.Settings.BaudRate.ToString

        WriteToLog(Msg, False)

    End Sub
    ''' <summary>
    ''' Sends the combo box text unchanged to the current port and shows only the write flag and
    ''' returned text. It does not wait for a reply.
    ''' </summary>
    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click

        Dim strReturn As String = Nothing
        Dim strString As String
        Dim strPort As String
        Dim bWrote As Boolean

        strString = cbxDebugStringToSend.Text
        strPort = pstrPortName
        bWrote = False

        strReturn = WriteToComPort(strString, strPort, bWrote, False)

        Msg = "Debug Send Result: " & bWrote.ToString & " / " & strReturn
        tssDownloadDialogStatus.Text = Msg

    End Sub
    Private Sub cbxDebugStringToSend_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxDebugStringToSend.SelectedIndexChanged

        ' The count includes two characters for vbCrLf, e.g. "VR" shows 4. It is not the length of
        ' what btnSend passes to WriteToComPort.
        Dim strString As String = cbxDebugStringToSend.Text & vbCrLf
        lblBytes.Text = strString.Length.ToString

    End Sub
    Private Sub btnSendRecv_Click(sender As Object, e As EventArgs) Handles btnSendRecv.Click

        Dim strReturn As String = Nothing
        Dim strString As String
        Dim strPort As String
        Dim bWrote As Boolean

        strString = cbxDebugStringToSend.Text
        strPort = pstrPortName
        bWrote = False

        ' Same write as btnSend, followed by a receive on the same port.
        strReturn = WriteToComPort(strString, strPort, bWrote, False)

        Msg = "Debug Send Result: " & bWrote.ToString & " / " & strReturn
        tssDownloadDialogStatus.Text = Msg

        ' bWrote is reused as the receive flag, so after this line it reports the read and no
        ' longer the write.
        strReturn = ReceiveSerialData(strPort, bWrote, 5, 240)

        Msg = "Debug Receive Result: " & bWrote.ToString

        tssDownloadDialogStatus.Text = Msg

        Msg = "Debug Receive Result: " & bWrote.ToString & " : " & vbCrLf & strReturn
        ' New text is put before the old text, so the newest exchange stays at the top. Str gives
        ' a positive Timer value a leading space, and Mid takes six characters starting at the
        ' sixth, e.g. " 45296.25" gives "6.25".
        rtbDownloadDialogMessage.Text = vbCrLf & DateTime.Now.ToString & " " & Mid(Str(DateAndTime.Timer), 6, 6) & ">" & strPort & "/" & SerialPortDownload.BaudRate.ToString & " Send:" & Msg & rtbDownloadDialogMessage.Text

    End Sub
    Private Sub btnSettings_Click(sender As Object, e As EventArgs) Handles btnSettings.Click

        ' ShowDialog blocks until the settings dialog closes, so the lines below read the values
        ' the user just saved.
        frmDataLinkSettings.ShowDialog()

        cbxLorbeTroModel.Text = My.Settings.LorbeTroModel
        tbxSaveToFolder.Text = My.Settings.ImportToFolderPath
        ' Runs after the model text is set, so the model-dependent setup works on the new
        ' selection.
        Call ModelTypeSetup()

        ToolStripStatusDownloadCOMPortLabel2.Text = My.Settings.PortName
        ToolStripBaudRateStatusLabel2.Text = My.Settings.BaudRate.ToString

    End Sub

    ''' <summary>
    ''' Finds the device and then loads the section list. bGotList first holds the found flag, then
    ''' is passed ByRef to GetSectionList and holds its result. Close and the model list are
    ''' disabled for the whole run and enabled again at the end on every path.
    ''' </summary>
    Public Sub AutoGetSectionList()

        Dim bGotList As Boolean = False

        Dim strVersionReport As String = Nothing
        Dim VersionReportArray As Array = Nothing

        Me.Cursor = Cursors.AppStarting

        btnClose.Enabled = False
        cbxLorbeTroModel.Enabled = False

        Msg = "Getting Section List..."
        tssDownloadDialogStatus.Text = Msg

        ' With SearchForProPlus set, the ports are scanned. Otherwise only the saved port is asked
        ' for a version report.
        If My.Settings.SearchForProPlus = True Then

            bGotList = SearchForAPP()

        Else

            strVersionReport = LookForProPlusOnCOMPort(pstrPortName, pcmdSendVersionReport, bGotList)

            If bGotList Then

                ' Fields are split on commas. Field 4 is shown as the serial number and field 5 as
                ' the ID, so the report needs at least six fields.
                VersionReportArray = ParseVersionReport(strVersionReport)
                lblSerialNumber.Text = VersionReportArray(4).ToString
                ' The list is a DropDownList, so the ID is shown by making it the one item.
                cbxLorbeTroID.Items.Clear()
                ' Only the first 15 characters of field 5 are kept, then trimmed.
                cbxLorbeTroID.SelectedIndex = cbxLorbeTroID.Items.Add(Trim(Strings.Left(VersionReportArray(5).ToString, 15)))

            Else

                Msg = "Unable to get the Section List from your LorbeTro. Please check your LorbeTro Pro Plus connections and settings and try again."
                lblDownLoadDialogStatus.Text = Msg
                Msg = "No version report. Please try again."
                tssDownloadDialogStatus.Text = Msg
                WriteToLog(Msg, False)

            End If

        End If

        Me.Cursor = Cursors.Default

        ' Reached only when the device answered. Switching to the Section List tab first lets the
        ' grid be seen while it fills.
        If bGotList = True Then

            tbcDownloadDialog.Select()
            tbcDownloadDialog.SelectedTab = TabPageSectionList
            Me.Cursor = Cursors.WaitCursor
            WaitDoEvents(DateAndTime.Timer, 1)

            ' The reply text is stored in strVersionReport only as a spare variable. The outcome
            ' is read from bGotList.
            strVersionReport = GetSectionList(bGotList)

            If bGotList Then

                dgvSectionList.Refresh()
                WaitDoEvents(DateAndTime.Timer, 0.5)

            Else

                Msg = "Unable to get the Section List from your LorbeTro. Please check your LorbeTro Pro Plus connections and settings and try again."
                lblDownLoadDialogStatus.Text = Msg
                Msg = "Please try again."
                tssDownloadDialogStatus.Text = Msg
                WriteToLog(Msg, False)

            End If

            Me.Cursor = Cursors.Default

        End If

        Me.Cursor = Cursors.Default

        btnClose.Enabled = True
        cbxLorbeTroModel.Enabled = True

        pgbToolStripDownload.Value = 0

    End Sub

    ''' <summary>
    ''' Requests the section list on pstrPortName and fills dgvSectionList. It returns the received
    ''' text starting at its first "&lt;", or "FAILURE:" plus a log line if the write or the read
    ''' fails. Buttons are disabled while it waits and enabled again on every exit path.
    ''' </summary>
    Public Function GetSectionList(Optional ByRef bSuccess As Boolean = True) As String

        Dim SendString As String = pcmdListSections
        Dim bDidWrite As Boolean = False
        Dim bDidRead As Boolean = False
        Dim strPortName As String = pstrPortName

        Dim ReturnString As String

        Dim stringReceivedData As String = Nothing

        Dim TotalFields As Integer
        Dim SectionNumber As Integer
        Dim TotalSections As Integer

        Dim e As XElement = Nothing

        Dim SectionArray As Array

        Dim ReceivedRowString As String

        Dim ReceiveSection As Object = Nothing

        Dim i As Integer

        ' setup the controls
        btnManualDownload.Enabled = False
        btnDownloadSelectedSections.Enabled = False
        btnDeleteSelected.Enabled = False
        btnGetSectionList.Enabled = False
        btnSave.Enabled = False
        btnSave.Visible = False
        btnClose.Enabled = False

        lblDownLoadDialogStatus.Text = "Waiting for Section List ..."
        ReturnString = "LorbeTro Pro Plus found. Requesting Section List from SN: " & cbxLorbeTroID.Text
        tssDownloadDialogStatus.Text = ReturnString
        pbxDownloadDialogWaitAnime.Visible = True
        pgbToolStripDownload.Value = 0
        ' Cleared here, so a failed request leaves no earlier success flag set.
        pbDownloadOK = False

        ' Select the Section List tab
        tbcDownloadDialog.SelectedTab = TabPageSectionList

        ' Clear the sectionlist data grid
        dgvSectionList.Rows.Clear()

        ' Only bDidWrite is used; the returned string is discarded.
        Call WriteToComPort(SendString, strPortName, bDidWrite, False)

        If bDidWrite = True Then

            ' read the data from the serial port
            stringReceivedData = ReceiveSerialData(strPortName, bDidRead, 10, 35)
            ReturnString = "Write " & SendString & " to " & strPortName & ". Return: " & stringReceivedData
            WriteToLog(ReturnString, False)

            If bDidRead = True Then

                bSuccess = True

            Else

                ReturnString = "DataLink was unable to receive the Section List from your LorbeTro. Please check your connections, turn the LorbeTro On, and go the the Connections screen, and try again."
                MsgBox(ReturnString, , "LorbeTro Not Sending Section List")
                WriteToLog(ReturnString, False)
                btnManualDownload.Enabled = True

                ReturnString = "Write:" & SendString & ": to " & strPortName & ". Return:" & SendString
                WriteToLog(ReturnString, False)
                bDidRead = False
                bSuccess = False
                btnClose.Enabled = True
                btnGetSectionList.Enabled = True
                pbxDownloadDialogWaitAnime.Visible = False
                ' The early return skips the grid and XML steps below, so the grid stays empty
                ' after the earlier clear.
                Return "FAILURE:" & ReturnString

            End If

        Else

            ReturnString = "DataLink was unable to request the Section List from your LorbeTro. Please check your connections, turn the LorbeTro On, and go the the Connections screen, and try again."
            MsgBox(ReturnString, , "LorbeTro Not Responding")
            WriteToLog(ReturnString, False)
            btnManualDownload.Enabled = True

            ReturnString = "Write:" & SendString & ": to " & strPortName & ". Return:" & SendString
            WriteToLog(ReturnString, False)
            bDidRead = False
            bSuccess = False
            btnClose.Enabled = True
            btnGetSectionList.Enabled = True
            pbxDownloadDialogWaitAnime.Visible = False
            Return "FAILURE:" & ReturnString

        End If


        pbxDownloadDialogDownloadingAnime.Visible = False
        pbxDownloadDialogWaitAnime.Visible = False
        btnClose.Enabled = True

        pgbToolStripDownload.Value = pgbToolStripDownload.Maximum

        Try

            ' process the Section List data
            If bDidRead = True Then

                ' Drops leading characters one at a time until the text starts with "<", e.g.
                ' "OK\r\n<sl>…" becomes "<sl>…". Text with no "<" runs to an empty string, where
                ' index 0 throws. The general Catch below then logs it.
                Do Until Asc(stringReceivedData(0)) = Asc("<")

                    stringReceivedData = stringReceivedData.Substring(1)

                Loop

                ' Only the root's child elements are read. Each child's Value is a comma list for
                ' one grid row.
                e = XElement.Parse(stringReceivedData)

                ' Clear the sectionlist data grid
                dgvSectionList.Rows.Clear()

                For Each ReceiveSection In e.Elements()

                    ReceivedRowString = Nothing

                    ' ",True" is added as an extra last field for the check column. E.g. " 3,
                    ' 12.5,A" becomes 3,12.5,A,True after the trim loop below.
                    SectionArray = Split(ReceiveSection.Value.ToString + ",True", ",")

                    TotalFields = SectionArray.Length

                    ' Each field is trimmed and the fields are joined again with commas. The next
                    ' Split then yields clean cell values in the same order.
                    For i = 0 To TotalFields - 1

                        If i = 0 Then
                            ReceivedRowString = Trim(SectionArray(i).ToString)
                        Else
                            ReceivedRowString = ReceivedRowString & "," & Trim(SectionArray(i).ToString)
                        End If

                    Next i

                    ' The value count must not exceed the grid's column count. Otherwise Rows.Add
                    ' throws, and the rows already added stay in the grid. The check cell is then
                    ' made a Boolean: Mono's grid draws a tick only for True, not for the text.
                    dgvSectionList.Rows(dgvSectionList.Rows.Add(Split(ReceivedRowString, ","))).Cells(6).Value = True

                    ReturnString = "Adding Section List Row:" & ReceivedRowString

                    WriteToLog(ReturnString, False)

                    ' Counts the elements added. TotalSections below counts visible grid rows
                    ' instead.
                    SectionNumber = SectionNumber + 1

                Next

                ' change the order so that the columns match the report header.
                With dgvSectionList

                    ' Setting DisplayIndex moves the other columns along. The check column shows
                    ' first and columns 0 to 3 each move one place right, while the data order in
                    ' the cells stays the same.
                    .Columns(6).DisplayIndex = 0
                    .Columns(0).DisplayIndex = 1
                    .Columns(1).DisplayIndex = 2
                    .Columns(2).DisplayIndex = 3
                    .Columns(3).DisplayIndex = 4

                End With

                TotalSections = dgvSectionList.Rows.GetRowCount(DataGridViewElementStates.Visible)
                ' Set after the rows exist, so the whole new list starts checked.
                cbxSelectAll.Checked = True

                If TotalSections > 0 Then

                    ReturnString = "Please check the Section Measurements that you wish to download below, pick a folder and create a filename, and then click the Download Sections button."
                    lblDownLoadDialogStatus.Text = ReturnString
                    ReturnString = SectionNumber.ToString & " Sections"
                    tssDownloadDialogStatus.Text = ReturnString

                    WriteToLog(ReturnString, False)

                    btnDownloadSelectedSections.Enabled = True
                    btnDeleteSelected.Enabled = True

                    ' create the default file name
                    Call CreateSampleFilename()

                Else

                    ReturnString = "There are no Sections to Download. Please check you LorbeTro Pro Plus and try again by clicking the Get Section List button."
                    lblDownLoadDialogStatus.Text = ReturnString
                    ReturnString = "No Sections in Section List"
                    tssDownloadDialogStatus.Text = ReturnString
                    btnDeleteSelected.Enabled = False

                End If

            Else

                lblDownLoadDialogStatus.Text = "Cannot retrieve Section List."

            End If

        Catch ex As XmlException

            ' XML parse errors are logged by name. Anything else, including the empty-index case
            ' above, goes to the general Catch. Neither shows a message box, and the grid keeps
            ' any rows already added.
            ReturnString = "XML Problem: " & strPortName & " / " & ex.Message
            WriteToLog(ReturnString, False)

        Catch ex As Exception

            ReturnString = "Problem: " & strPortName & " / " & ex.Message
            WriteToLog(ReturnString, False)

        End Try

        ' Runs after success and after a caught error alike, so the buttons always come back
        ' enabled.
        dgvSectionList.Refresh()
        btnClose.Enabled = True
        btnManualDownload.Enabled = True
        btnCancel.Enabled = False
        btnGetSectionList.Enabled = True
        pgbToolStripDownload.Value = 0

        Return stringReceivedData

    End Function
    ''' <summary>
    ''' Removes the report's opening command text and the closing "&lt;/vr&gt;" tag, then splits on
    ''' commas. Callers take index 1 as boot version, 2 as firmware, 4 as serial number and 5 as ID.
    ''' If an exception occurs the result is Nothing.
    ''' </summary>
    Public Function ParseVersionReport(strVersionReport As String) As Array

        Dim VersionReportArray As Array = Nothing

        Dim e As XElement = Nothing

        Try

            strVersionReport = Replace(strVersionReport, pcmdVersionReport, "")
            strVersionReport = Replace(strVersionReport, "</vr>", "")

            VersionReportArray = Split(strVersionReport, ",")

        Catch ex As Exception
            Msg = "ParseVersionReport: " & strVersionReport & " / " & ex.Message
            WriteToLog(Msg, False)
        End Try

        Return VersionReportArray

    End Function
    ''' <summary>
    ''' Scans the ports for a device that answers the version-report command and returns True if one
    ''' was found. On success the port is stored and the controls enabled.
    ''' </summary>
    Public Function SearchForAPP() As Boolean

        Dim strStatus As String
        Dim ReturnParameterList As String = Nothing
        Dim strDefaultPortName As String
        Dim bSearch As Boolean

        strDefaultPortName = pstrPortName

        strStatus = Nothing
        bSearch = False

        ' Show the user that we are searching for the APP
        strStatus = "Searching..."
        tssDownloadDialogStatus.Text = strStatus

        lblDownLoadDialogStatus.Text = "Open the Connections screen on your LorbeTro Pro Plus." & vbCrLf & "Searching ..."
        btnGetSectionList.Enabled = False

        ' Look for the LorbeTro
        ReturnParameterList = ScanPortsforProPlus(pcmdSendVersionReport, strDefaultPortName, bSearch)

        ' Check the results
        If bSearch = False Then

            ' Not there, tell user about it
            strStatus = "An LorbeTro Pro Plus was not found. Open the Connections screen on your LorbeTro and check your cables. Click " & btnGetSectionList.Text & " to try again."
            lblDownLoadDialogStatus.Text = strStatus
            strStatus = "Search Finished."
            tssDownloadDialogStatus.Text = strStatus

            strStatus = "An LorbeTro Pro Plus was not found." & vbCrLf & vbCrLf & "If you have an LorbeTro Pro Plus please make sure you are in the Connections screen in the LorbeTro." & vbCrLf & vbCrLf & "Check your connection cables and click the " & btnGetSectionList.Text & " button in DataLink to search again." & vbCrLf & vbCrLf & "Or, select a different model of LorbeTro from the LorbeTro Model list and then pick a COM Port from the COM Port list."
            MsgBox(strStatus)
            pgbToolStripDownload.Value = pgbToolStripDownload.Minimum

        Else

            ' APP found
            strStatus = "LorbeTro Pro Plus found on " & strDefaultPortName & "!"
            pgbToolStripDownload.Value = pgbToolStripDownload.Maximum
            tssDownloadDialogStatus.Text = strStatus
            WaitDoEvents(DateAndTime.Timer, 0.5)

            ' This line is overwritten by the next one before it is shown or logged.
            strStatus = "Version Report: '" & ReturnParameterList & "'"
            strStatus = "SearchforAPP: A Version Report was received from the LorbeTro Pro Plus:" & ReturnParameterList & ":end of Version report."
            WriteToLog(strStatus, False)
            strStatus = "SearchforAPP: Search Finished. Pro Plus found on " & strDefaultPortName
            WriteToLog(strStatus, False)

            strStatus = "LorbeTro Pro Plus found. Getting Section List, please wait ..."
            lblDownLoadDialogStatus.Text = strStatus
            tssDownloadDialogStatus.Text = strStatus

            strStatus = "Search Finished. LorbeTro Pro Plus found."
            tssDownloadDialogStatus.Text = strStatus
            WaitDoEvents(DateAndTime.Timer, 0.5)

            pgbToolStripDownload.Value = pgbToolStripDownload.Maximum

            pstrPortName = strDefaultPortName

            My.Settings.PortName = strDefaultPortName

            strStatus = "Default COM Port set to " & pstrPortName
            WriteToLog(strStatus, False)

            ToolStripBaudRateStatusLabel2.Text = My.Settings.BaudRate.ToString
            ToolStripStatusDownloadCOMPortLabel2.Text = pstrPortName
            btnManualDownload.Enabled = True
            btnRefresh.Enabled = True
            btnClose.Enabled = True

            ' Clears the data view so text from an earlier session is not shown with the new
            ' device.
            rtbDownloadDialogDataView.Clear()
            WaitDoEvents(DateAndTime.Timer, 0.5)

            ' The parsed array is discarded. CompareProPlusVersion parses the same report again
            ' itself.
            ParseVersionReport(ReturnParameterList)
            CompareProPlusVersion(ReturnParameterList)

        End If

        pbxDownloadDialogWaitAnime.Visible = False
        btnGetSectionList.Enabled = True
        pgbToolStripDownload.Value = pgbToolStripDownload.Minimum

        Return bSearch

    End Function
    ''' <summary>
    ''' Warns when the device's boot or firmware version is lower than the latest versions held in
    ''' settings. The check runs only while RemindToUpDateLater is True. The result is always True
    ''' and is not a comparison result. The dialog is disposed on every path, including when an
    ''' exception is caught.
    ''' </summary>
    Public Function CompareProPlusVersion(strAPPVersionReport As String) As Boolean

        Dim VersionReportArray As Array = Nothing
        Dim strBootVersion As String
        Dim strFirmwareVersion As String
        Dim bDoNotShowAgain As Boolean
        Dim iVersionCount As Integer = 0
        Dim strBootMsg As String = Nothing
        Dim strFirmwareMsg As String = Nothing
        Dim dlgVersionWarning As New frmMessageDialog

        bDoNotShowAgain = False

        If My.Settings.RemindToUpDateLater = True Then

            Try

                VersionReportArray = ParseVersionReport(strAPPVersionReport)

                ' The array is late-bound, so a report with fewer than three fields throws here.
                ' The Catch logs it and no warning is shown.
                strBootVersion = VersionReportArray(1)
                strFirmwareVersion = VersionReportArray(2)

                Msg = "Version Report: " & strAPPVersionReport & "Boot/Firmware: " & strBootVersion & "/" & strFirmwareVersion
                WriteToLog(Msg, False)

                Msg = "Latest from Settings: " & My.Settings.APPLatestBootVersion & "/" & My.Settings.APPLatestFirmwareVersion
                WriteToLog(Msg, False)

                ' Versions are compared as strings, character by character, not as numbers, e.g.
                ' "1.4" < "1.5" is True.
                If strBootVersion < My.Settings.APPLatestBootVersion Then

                    strBootMsg = "Your LorbeTro Pro Plus has an old 'Boot' version and should be updated." & vbCrLf & "Please contact the manufacturer. Your Boot Version: " & strBootVersion & " Newest Boot Version: " & My.Settings.APPLatestBootVersion
                    iVersionCount = iVersionCount + 1

                End If

                If strFirmwareVersion < My.Settings.APPLatestFirmwareVersion Then

                    strFirmwareMsg = "Your LorbeTro Pro Plus has an old 'Firmware' version and should be updated using the 'Update LorbeTro Pro Firmware' option in the Tools menu." & vbCrLf & "Your Firmware version: " & strFirmwareVersion & " Newest Firmware version: " & My.Settings.APPLatestFirmwareVersion
                    iVersionCount = iVersionCount + 1

                End If

                ' With one match, the other message is Nothing and joins as empty text, so
                ' concatenation shows just the one. With two, they are joined by "and".
                Select Case iVersionCount

                    Case 1
                        Msg = strBootMsg & strFirmwareMsg
                    Case 2
                        Msg = strBootMsg & vbCrLf & "and" & vbCrLf & strFirmwareMsg

                End Select


                If iVersionCount > 0 Then

                    dlgVersionWarning.propMessageText = Msg
                    dlgVersionWarning.propDialogText = "Your LorbeTro needs to be Updated"
                    dlgVersionWarning.propCheckBoxText = "Do not show this warning again"
                    dlgVersionWarning.propOKButtonText = "OK"
                    dlgVersionWarning.propCancelButtonText = "Cancel"

                    dlgVersionWarning.ShowDialog()

                    bDoNotShowAgain = dlgVersionWarning.propChecked


                    ' Only OK goes on to the checkbox test. Cancel or closing the dialog leaves
                    ' the Try, so a ticked "do not show again" box is then ignored.
                    Select Case dlgVersionWarning.DialogResult

                        Case Windows.Forms.DialogResult.OK

                        Case Windows.Forms.DialogResult.Cancel

                            Exit Try

                        Case Else

                            Exit Try

                    End Select

                    If bDoNotShowAgain = True Then

                        ' Turning this setting off skips the whole comparison on later calls,
                        ' until something sets it back.
                        My.Settings.RemindToUpDateLater = False

                    End If

                End If

            Catch ex As Exception

                Msg = "CompareProPlusVersion:" & ex.Message
                WriteToLog(Msg, False)
                Msg = "There was a problem comparing versions."

            End Try

        End If

        dlgVersionWarning.Dispose()
        Return True

    End Function


End Class
