Imports System.IO
Imports System.IO.Ports

Partial Friend Class frmMainUpdate
    Inherits System.Windows.Forms.Form

    ' The progress bar of the Load Low or Load High page that SendAllBackgroundWorker1 is filling.
    Dim pgbSendAll As System.Windows.Forms.ProgressBar

#Region "Wizard pages"
    ''' <summary>
    ''' Runs on the form's Load, before Shown sets its own texts, so each Tag keeps the designer
    ''' text of its label. lblLoadHighPart1Status is not in the list because it is copied from the
    ''' Load Low status each time the Load High page is shown.
    ''' </summary>
    Private Sub frmMainUpdate_KeepTexts(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The designer texts are kept in Tag so that Start Again and Upload FAILED can put them back.
        For Each lblText As System.Windows.Forms.Label In New System.Windows.Forms.Label() {lblLoadLowPart1Status, lblLoadHighPart2Status, _
                lblLoadHighInstructions, lblConfirmUpdateMessageDate, lblConfirmUpdateInstructions, lblFinishMessage, lblFinishInstructions, _
                lblProPlusStatus, lblProPlusInstructions}
            ' These Tag values are read back by btnStartAgain_Click, ResetLoadLow, ResetLoadHigh,
            ' the Load High page change and the failed Pro Plus wait. Changing a Tag here would
            ' change what those resets show.
            lblText.Tag = lblText.Text
        Next
    End Sub

    ''' <summary>
    ''' One handler serves the Help button of every page. The page change then loads the ReadMe into
    ''' the browser.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnectLorbeTroHelp.Click, _
            btnDiagnosticScreenHelp.Click, btnCOMPortSettingsHelp.Click, btnConfirmUpdateHelp.Click, btnFinishHelp.Click
        TabControl1.SelectedTab = TabPageHelp
    End Sub

    ''' <summary>
    ''' Closing the form raises FormClosing, which closes SerialPortUpdate if it is still open.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnectLorbeTroCancel.Click, _
            btnDiagnosticScreenCancel.Click, btnCOMPortSettingsCancel.Click, btnFinishFinish.Click, btnProPlusExit.Click
        Me.Close()
    End Sub

    Private Sub btnStartAgain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirmUpdateStartAgain.Click, _
            btnFinishStartAgain.Click, btnHelpStartAgain.Click
        ' The order matters. ResetLoadLow clears bLoadLowComplete first, so ResetLoadHigh then
        ' disables btnLoadHigh. In the reverse order, Load High could stay enabled from the
        ' previous run.
        ResetLoadLow()
        ResetLoadHigh()
        ' Clears the outcome of an earlier Pro Plus send, so the Pro Plus Next button stays off
        ' until a new send succeeds.
        pbUpdateSuccess = False
        pstrSendByLineStatus = "Unknown"
        btnProPlusNext.Enabled = False
        pgbProPlusProgressBar.Value = 0
        pgbProPlusProgressBar.Visible = False
        ' Only labels whose designer text was kept in Tag at Load can be restored this way.
        For Each lblText As System.Windows.Forms.Label In New System.Windows.Forms.Label() {lblConfirmUpdateMessageDate, _
                lblConfirmUpdateInstructions, lblFinishMessage, lblFinishInstructions, lblProPlusStatus, lblProPlusInstructions}
            lblText.Text = lblText.Tag
        Next
        WriteToCommLog("Start Again")
        TabControl1.SelectedTab = TabPageConnect
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when the option is unchecked, so the question mark hides again
    ''' when another model is picked.
    ''' </summary>
    Private Sub rbtConnectModelIDontKnow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtConnectModelIDontKnow.CheckedChanged
        ' The model is then left to the Pro Plus search on the COM Settings page.
        lblConnectQuestionMark.Visible = rbtConnectModelIDontKnow.Checked
    End Sub

    Private Sub btnSetupNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetupNext.Click
        ' Only the Pro Plus choice sets the flag. 'I don't know' leaves it False, so COM Settings
        ' Next goes to Load Low unless the Pro Plus search sets it True.
        pbIsProPlus = rbtConnectModelLorbeTroProPlus.Checked
        ' The Pro Plus picture is shown for both Pro Plus and 'I don't know'. Only an explicit Pro
        ' choice shows the Pro picture.
        pbxDiagnosticLorbeTroProPlusScreen.Visible = Not rbtConnectModelLorbeTroPro.Checked
        pbxDiagnosticLorbeTroProScreen.Visible = rbtConnectModelLorbeTroPro.Checked
        ' The Pro Plus steps set at start are kept in Tag while the Pro steps are shown.
        If lblDiagnosticInstructions.Tag Is Nothing Then lblDiagnosticInstructions.Tag = lblDiagnosticInstructions.Text
        If rbtConnectModelLorbeTroPro.Checked Then
            lblDiagnosticInstructions.Text = "1 - Turn On the LorbeTro Pro" & vbCrLf & "2 - Open the Diagnostics Screen of the LorbeTro Pro" & vbCrLf & "The Diagnostics Screen opens:"
        Else
            lblDiagnosticInstructions.Text = lblDiagnosticInstructions.Tag
        End If
        TabControl1.SelectedTab = TabPageDiagnosticsScreen
    End Sub

    Private Sub btnDiagnosticScreenBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiagnosticScreenBack.Click
        TabControl1.SelectedTab = TabPageConnect
    End Sub

    Private Sub btnDiagnosticScreenNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiagnosticScreenNext.Click
        TabControl1.SelectedTab = TabPageCOMPortSettings
    End Sub

    Private Sub btnCOMPortSettingsBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCOMPortSettingsBack.Click
        TabControl1.SelectedTab = TabPageDiagnosticsScreen
    End Sub

    Private Sub btnCOMPortSettingsNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCOMPortSettingsNext.Click
        ' The flag comes from btnSetupNext_Click or from a successful Pro Plus search, whichever
        ' ran last.
        If pbIsProPlus Then
            TabControl1.SelectedTab = TabPageProPlus
        Else
            TabControl1.SelectedTab = TabPageLoadLow
        End If
    End Sub

    Private Sub btnConfirmUpdateNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirmUpdateNext.Click
        TabControl1.SelectedTab = TabPageFinish
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Each page change is logged, so the comm log records the user's path through the wizard.
        WriteToCommLog("Page: " & TabControl1.SelectedTab.Text)
        If TabControl1.SelectedTab Is TabPageLoadHigh Then
            ' Load High can start only after Load Low finished in this session. Entering the page
            ' before that shows its designer instructions, restored from Tag.
            btnLoadHigh.Visible = bLoadLowComplete
            btnLoadHigh.Enabled = bLoadLowComplete
            lblLoadHighPart1Status.Enabled = bLoadLowComplete
            lblLoadHighPart1Status.Text = lblLoadLowPart1Status.Text
            If bLoadLowComplete Then
                lblLoadHighInstructions.Text = "Loading the firmware to the Low memory location is complete." & vbCrLf & vbCrLf & _
                    "Select FW/H on the LorbeTro Pro, then click the 'Load High' button below."
            Else
                lblLoadHighInstructions.Text = lblLoadHighInstructions.Tag
            End If
        ElseIf TabControl1.SelectedTab Is TabPageHelp Then
            ' Navigates only when the chosen settings block named a ReadMe.
            If pReadMeFilePath <> "" Then wbrHelp.Navigate(pReadMeFilePath)
        ElseIf TabControl1.SelectedTab Is TabPageDebug Then
            ' Shows the paths from the most recent SetUpdateFiles call.
            tbxDebugTabPaths.Text = "Lo: " & LoPath & vbCrLf & "Hi: " & HiPath & vbCrLf & "ReadMe: " & pReadMeFilePath
        End If
    End Sub
#End Region

#Region "COM Settings"
    ''' <summary>
    ''' Lists the computer's serial ports in lbxCOMPorts; selecting one is left to the caller.
    ''' </summary>
    Public Sub GetSerialPortNames()
        ' Clearing first lets the list be rebuilt without duplicates when this is called again.
        lbxCOMPorts.Items.Clear()
        For Each sp As String In My.Computer.Ports.SerialPortNames
            lbxCOMPorts.Items.Add(sp)
        Next sp
        lblCOMPortSettingsInstructions.Text = "Click on the COM Port of the LorbeTro in the list, or click 'Search for Pro+' to find a LorbeTro Pro Plus."
        ' The warning is shown and logged, but the form stays open. Shown then keeps COM1 as the
        ' port name.
        If lbxCOMPorts.Items.Count < 1 Then
            Msg = "The Updater cannot find any COM ports. The LorbeTro cannot be updated without a COM port. Please check your connections."
            MsgBox(Msg, , "No COM Ports Found")
            WriteToCommLog(Msg)
        End If
    End Sub

    Private Sub lbxCOMPorts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbxCOMPorts.SelectedIndexChanged
        ' With no selected item there is no name to take, so the port settings stay unchanged.
        If lbxCOMPorts.SelectedItem Is Nothing Then Exit Sub
        pstrPortName = CStr(lbxCOMPorts.SelectedItem)
        ' PortName cannot change while the port is open.
        SerialPortUpdate.Close()
        SerialPortUpdate.PortName = pstrPortName
        ComPortLbl.Text = "COM Port selected: " & pstrPortName
        WriteToCommLog("COM Port selected: " & pstrPortName)
    End Sub

    ''' <summary>
    ''' Tries each listed port in turn. It stops at the first port whose version reply contains
    ''' cmdLorbeTroPro2 and leaves that port selected.
    ''' </summary>
    Private Sub btnCOMSettingsSearchForProPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCOMSettingsSearchForProPlus.Click
        Dim strReply As String
        Dim bWriteOK As Boolean

        lblCOMSettingsProgressStatus.Enabled = True
        ' Maximum equals the number of ports, so each port advances the bar by one. With an empty
        ' list the loop is skipped and the status reports that nothing was found.
        pgbCOMSettingsProgressBar.Maximum = lbxCOMPorts.Items.Count
        pgbCOMSettingsProgressBar.Value = 0
        Me.Cursor = Cursors.WaitCursor
        For Each strPort As String In lbxCOMPorts.Items
            lblCOMSettingsProgressStatus.Text = "Searching for LorbeTro Pro Plus on " & strPort
            lblCOMSettingsProgressStatus.Refresh()
            strReply = ""
            ' WriteToComPort sets bWriteOK. The reply is awaited, for up to about 2 seconds per
            ' port, only when the request was written.
            WriteToComPort(cmdSendVersionReport, strPort, bWriteOK)
            If bWriteOK Then strReply = WaitForLine(strPort, cmdVersionReport, 2)
            ' Closing after each try frees the port before the next one is opened.
            SerialPortUpdate.Close()
            pgbCOMSettingsProgressBar.Value += 1
            If InStr(strReply, cmdLorbeTroPro2) > 0 Then
                pbIsProPlus = True
                pstrOldVersionReport = strReply
                ' Setting SelectedItem raises lbxCOMPorts_SelectedIndexChanged, which sets
                ' pstrPortName and SerialPortUpdate.PortName to the port that answered.
                lbxCOMPorts.SelectedItem = strPort
                lblCOMSettingsProgressStatus.Text = "LorbeTro Pro Plus found on " & strPort
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Next
        lblCOMSettingsProgressStatus.Text = "No LorbeTro Pro Plus found"
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnCOMPortReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCOMPortReport.Click
        Dim strReport As String = ""

        ' Closing SerialPortUpdate first keeps this program's own open port from being reported as
        ' in use.
        SerialPortUpdate.Close()
        For Each strPort As String In lbxCOMPorts.Items
            Try
                ' The port is opened and at once disposed. Success counts as available, and on
                ' failure the exception message gives the reason.
                Using spTest As SerialPort = My.Computer.Ports.OpenSerialPort(strPort)
                End Using
                strReport = strReport & strPort & ": available" & vbCrLf
            Catch ex As Exception
                strReport = strReport & strPort & ": in use or not available / " & ex.Message & vbCrLf
            End Try
        Next
        WriteToCommLog("COM Port Report:" & vbCrLf & strReport)
        MsgBox(strReport, , "COM Port Report")
    End Sub

    ''' <summary>
    ''' Reads lines from strCOMPort on SerialPortUpdate, which stays open, until one contains
    ''' strWanted or about intSeconds have passed. Returns that line, or "" when none came.
    ''' </summary>
    Public Function WaitForLine(ByVal strCOMPort As String, ByVal strWanted As String, ByVal intSeconds As Integer) As String
        ' The deadline is fixed when the call starts. For example, intSeconds 2 at 10:00:00 means
        ' no new read starts after 10:00:02.
        Dim dtmUntil As Date = Now.AddSeconds(intSeconds)
        Dim strLine As String

        OpenSerialPortUpdate(strCOMPort, My.Settings.BaudRate)
        ' The one-second read timeout bounds each ReadLine, so the loop can check the deadline. A
        ' read begun just before the deadline can lengthen the wait by up to about a second.
        SerialPortUpdate.ReadTimeout = 1000
        ' If the port is not open after OpenSerialPortUpdate, the loop is skipped, and the miss is
        ' logged and "" returned.
        Do While SerialPortUpdate.IsOpen And Now < dtmUntil
            ' Timeouts are caught so that waiting continues. Any other exception leaves the
            ' function and goes to the caller.
            Try
                ' Every received line is logged, including those that do not match.
                strLine = SerialPortUpdate.ReadLine
                WriteToCommLog("Received from " & strCOMPort & ": " & strLine)
                If InStr(strLine, strWanted) > 0 Then Return strLine
            Catch ex As TimeoutException
            End Try
        Loop
        WriteToCommLog("No '" & strWanted & "' received from " & strCOMPort)
        Return ""
    End Function
#End Region

#Region "Version choice"
    ''' <summary>
    ''' Takes block n (1 Pro current, 2 Pro previous, 3 Pro Plus current, 4 Pro Plus previous,
    ''' 5 Pro Plus BETA) of AQPUpdate.ini: version, date, ReadMe, Lo file, Hi file. The Pro Plus
    ''' file is the Lo file of its block. Names without a folder are beside the program.
    ''' </summary>
    Public Sub SetUpdateFiles(ByVal intBlock As Integer)
        Dim intLine As Integer = 6 * intBlock - 4

        pstrVersionToInstall = paSettingsLines(intLine)
        pReadMeFilePath = UpdateFilePath(paSettingsLines(intLine + 2))
        LoPath = UpdateFilePath(paSettingsLines(intLine + 3))
        HiPath = UpdateFilePath(paSettingsLines(intLine + 4))
        ' The Pro Plus send worker is given ProPlusFile, so a Pro Plus update sends the Lo file of
        ' its block.
        ProPlusFile = LoPath
        WriteToCommLog("Version to install: " & pstrVersionToInstall & " / " & LoPath & " / " & HiPath)
    End Sub

    Private Function UpdateFilePath(ByVal strFile As String) As String
        ' Rooted paths such as "D:\fw\x.hex" are kept as given. A relative name such as
        ' "Pro\lo.hex" is joined to the program folder.
        If strFile = "" OrElse Path.IsPathRooted(strFile) Then Return strFile
        Return Path.Combine(My.Application.Info.DirectoryPath, strFile)
    End Function

    Private Sub optProCurrentVersion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProCurrentVersion.CheckedChanged
        If optProCurrentVersion.Checked Then SetUpdateFiles(1)
        ' Runs on both check and uncheck, because switching between the two Pro options fires both
        ' handlers. The Pro Plus options leave btnLoadLow alone.
        btnLoadLow.Enabled = True
    End Sub

    Private Sub optProPreviousVersion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProPreviousVersion.CheckedChanged
        If optProPreviousVersion.Checked Then SetUpdateFiles(2)
        btnLoadLow.Enabled = True
    End Sub

    Private Sub optProPlusCurrentVersion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProPlusCurrentVersion.CheckedChanged
        If optProPlusCurrentVersion.Checked Then SetUpdateFiles(3)
    End Sub

    Private Sub optProPlusPreviousVersion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProPlusPreviousVersion.CheckedChanged
        If optProPlusPreviousVersion.Checked Then SetUpdateFiles(4)
    End Sub

    Private Sub optProPlusBETAVersion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProPlusBETAVersion.CheckedChanged
        If optProPlusBETAVersion.Checked Then SetUpdateFiles(5)
    End Sub
#End Region

#Region "Pro Plus"
    Private Sub btnProPlusSendUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProPlusSendUpdate.Click
        ' A click while a send is running is ignored.
        If SendbyLineBackgroundWorker2.IsBusy Then Exit Sub
        ' Current gives block 3, Previous gives 4, and any other state gives block 5, the BETA
        ' block. Reading it again here uses the choice made at the moment of the click.
        SetUpdateFiles(If(optProPlusCurrentVersion.Checked, 3, If(optProPlusPreviousVersion.Checked, 4, 5)))
        ' The timeouts and delays are taken from the page's numeric fields when the send starts.
        pintXOffTimeOut = nudProPlusXOffTimeout.Value
        pintXOnTimeOut = nudProPlusXonTimeout.Value
        pintFirstLineDelay = nudFirstLineDelay.Value
        pintWaitUSSeconds = nudWaitUSSeconds.Value
        pbUpdateSuccess = False
        btnProPlusNext.Enabled = False
        pgbProPlusProgressBar.Value = 0
        pgbProPlusProgressBar.Enabled = True
        pgbProPlusProgressBar.Visible = True
        Me.Cursor = Cursors.WaitCursor
        lblProPlusStatus.Text = "Waiting for the LorbeTro: press its 'Start Update' key."
        lblProPlusStatus.Refresh()

        ' Waits up to 10 seconds for the device to send a line containing cmdSendUpdate. "" means
        ' none came, and the page goes back to its waiting state.
        If WaitForLine(pstrPortName, cmdSendUpdate, 10) = "" Then
            SerialPortUpdate.Close()
            ' Puts back the designer status text kept at Load.
            lblProPlusStatus.Text = lblProPlusStatus.Tag
            lblProPlusInstructions.Text = "The LorbeTro did not ask for the update ('" & cmdSendUpdate & "' not received on " & pstrPortName & _
                "). Please check the connection and the COM port, press the 'Update Now' button below, then the 'Start Update' key on the LorbeTro."
            pgbProPlusProgressBar.Visible = False
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' The send worker opens the port itself.
        SerialPortUpdate.Close()
        ' Blocks the UI thread for the first-line delay, in seconds. The form does not respond
        ' during this pause.
        Threading.Thread.Sleep(pintFirstLineDelay * 1000)

        lblProPlusStatus.Text = "Update in Progress..."
        btnProPlusCancel.Enabled = True
        ' The controls that could change the file or start another send stay locked until the
        ' worker's completion handler runs.
        btnProPlusSendUpdate.Enabled = False
        btnProPlusBack.Enabled = False
        gbxProPlusFirmwareVersion.Enabled = False
        ' ProPlusFile was set by the SetUpdateFiles call at the top of this handler.
        SendbyLineBackgroundWorker2.RunWorkerAsync(ProPlusFile)
    End Sub

    Private Sub SendbyLineBackgroundWorker2_Done(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles SendbyLineBackgroundWorker2.RunWorkerCompleted
        ' Runs after success, failure or cancel alike, unlocking the controls locked when the send
        ' started.
        btnProPlusCancel.Enabled = False
        btnProPlusSendUpdate.Enabled = True
        btnProPlusBack.Enabled = True
        gbxProPlusFirmwareVersion.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnProPlusCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProPlusCancel.Click
        ' Only requests cancellation. The worker must notice the request, and the completion
        ' handler then unlocks the page.
        If SendbyLineBackgroundWorker2.IsBusy Then SendbyLineBackgroundWorker2.CancelAsync()
    End Sub

    Private Sub btnProPlusBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProPlusBack.Click
        TabControl1.SelectedTab = TabPageCOMPortSettings
    End Sub

    Private Sub btnProPlusNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProPlusNext.Click
        TabControl1.SelectedTab = TabPageConfirmUpdate
    End Sub
#End Region

#Region "Pro: Load Low and Load High"
    Private Sub btnLoadLow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadLow.Click
        ' Reading the block again makes LoPath match the Pro option checked now, even if a Pro
        ' Plus option set the paths last. With neither Pro option checked, block 2 is used.
        SetUpdateFiles(If(optProCurrentVersion.Checked, 1, 2))
        SendAll(pgbLoadLowProgressBar, LoPath)
        ' Disabled so the load cannot start twice. ResetLoadLow enables it again after a failure,
        ' a cancel or Start Again.
        btnLoadLow.Enabled = False
    End Sub

    Private Sub btnLoadHigh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadHigh.Click
        SetUpdateFiles(If(optProCurrentVersion.Checked, 1, 2))
        ' Uses the same block as Load Low, so the Hi file comes from the same version as the Lo
        ' file already sent.
        SendAll(pgbLoadHighProgressBar, HiPath)
        btnLoadHigh.Enabled = False
    End Sub

    ''' <summary>
    ''' Sends strFile to the port on SendAllBackgroundWorker1, showing its progress on pgbBar.
    ''' </summary>
    Private Sub SendAll(ByVal pgbBar As System.Windows.Forms.ProgressBar, ByVal strFile As String)
        ' Only one load runs at a time. A second request while the worker is busy does nothing
        ' here, though the caller still disables its button.
        If SendAllBackgroundWorker1.IsBusy Then Exit Sub
        ' The worker opens the port itself.
        SerialPortUpdate.Close()
        ' pgbSendAll records which page started the send. ProgressChanged fills that bar, and
        ' RunWorkerCompleted uses it to tell a Low completion from a High one.
        pgbSendAll = pgbBar
        pgbBar.Value = 0
        pgbBar.Visible = True
        Me.Cursor = Cursors.WaitCursor
        WriteToCommLog("Loading " & strFile & " to " & pstrPortName)
        SendAllBackgroundWorker1.RunWorkerAsync(strFile)
    End Sub

    Private Sub SendAllBackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles SendAllBackgroundWorker1.DoWork
        ' The whole file is read before the port is opened. A missing file throws here and reaches
        ' RunWorkerCompleted as e.Error, where that page is reset.
        Dim strLines() As String = File.ReadAllLines(e.Argument)

        ' Using closes the port on finish, on cancel and on an exception.
        Using MyCOMPort As SerialPort = My.Computer.Ports.OpenSerialPort(pstrPortName)
            MyCOMPort.BaudRate = pintBaudRate
            ' XOnXOff lets the device pause the sender. A write held up longer than 5000 ms throws
            ' a TimeoutException, which ends the load with an error.
            MyCOMPort.Handshake = Handshake.XOnXOff
            MyCOMPort.WriteTimeout = 5000
            For intLine As Integer = 0 To strLines.Length - 1
                ' Cancellation is checked before each line, so a cancel takes effect once the line
                ' in progress has been written.
                If SendAllBackgroundWorker1.CancellationPending Then
                    e.Cancel = True
                    Exit Sub
                End If
                MyCOMPort.WriteLine(strLines(intLine))
                ' For example, 3 lines report 33, 67 and 100. An empty file sends nothing and
                ' reports no progress, yet still completes as a success.
                SendAllBackgroundWorker1.ReportProgress(CInt((intLine + 1) / strLines.Length * 100))
            Next
        End Using
    End Sub

    Private Sub SendAllBackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles SendAllBackgroundWorker1.ProgressChanged
        ' Runs on the UI thread, so the bar can be set directly.
        pgbSendAll.Value = e.ProgressPercentage
    End Sub

    Private Sub SendAllBackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles SendAllBackgroundWorker1.RunWorkerCompleted
        Me.Cursor = Cursors.Default
        ' An error or a cancel resets only the page that ran the send, chosen by pgbSendAll, and
        ' the message is both logged and shown.
        If e.Error IsNot Nothing Or e.Cancelled Then
            If e.Cancelled Then Msg = "Loading cancelled by the user." Else Msg = e.Error.Message
            WriteToCommLog(Msg)
            If pgbSendAll Is pgbLoadLowProgressBar Then ResetLoadLow() Else ResetLoadHigh()
            MsgBox(Msg)
        ElseIf pgbSendAll Is pgbLoadLowProgressBar Then
            ' bLoadLowComplete makes the Load High button visible and enabled the next time that
            ' page is shown.
            bLoadLowComplete = True
            lblLoadLowPart1Status.Enabled = True
            lblLoadLowPart1Status.Text = "Part 1: Load to Low Memory FW/L - Completed"
            btnLoadLowNext.Enabled = True
            btnLoadLowUploadFailed.Visible = True
            btnLoadLowUploadFailed.Enabled = True
            WriteToCommLog(lblLoadLowPart1Status.Text)
        Else
            ' bLoadHighComplete decides whether Load High Next fills in the confirm and finish
            ' texts.
            bLoadHighComplete = True
            lblLoadHighPart2Status.Enabled = True
            lblLoadHighPart2Status.Text = "Part 2: Load to High Memory FW/H - Completed"
            btnLoadHighUploadFailed.Visible = True
            btnLoadHighUploadFailed.Enabled = True
            WriteToCommLog(lblLoadHighPart2Status.Text)
        End If
    End Sub

    Private Sub ResetLoadLow()
        bLoadLowComplete = False
        lblLoadLowPart1Status.Text = lblLoadLowPart1Status.Tag
        lblLoadLowPart1Status.Enabled = False
        pgbLoadLowProgressBar.Visible = False
        btnLoadLowNext.Enabled = False
        btnLoadLowUploadFailed.Visible = False
        btnLoadLowUploadFailed.Enabled = False
        ' Load Low can be started again only while a Pro version is chosen.
        btnLoadLow.Enabled = optProCurrentVersion.Checked Or optProPreviousVersion.Checked
    End Sub

    Private Sub ResetLoadHigh()
        bLoadHighComplete = False
        lblLoadHighPart2Status.Text = lblLoadHighPart2Status.Tag
        lblLoadHighPart2Status.Enabled = False
        pgbLoadHighProgressBar.Visible = False
        btnLoadHighUploadFailed.Visible = False
        btnLoadHighUploadFailed.Enabled = False
        ' Enabled only when Load Low has completed. Right after ResetLoadLow this is False.
        btnLoadHigh.Enabled = bLoadLowComplete
    End Sub

    Private Sub btnLoadLowUploadFailed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadLowUploadFailed.Click
        WriteToCommLog("Load Low reported FAILED by user.")
        ResetLoadLow()
    End Sub

    Private Sub btnLoadHighUploadFailed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadHighUploadFailed.Click
        WriteToCommLog("Load High reported FAILED by user.")
        ResetLoadHigh()
    End Sub

    Private Sub btnLoadCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadLowCancel.Click, btnLoadHighCancel.Click
        ' Cancel stops a running send. With no send running, it closes the updater.
        If SendAllBackgroundWorker1.IsBusy Then
            SendAllBackgroundWorker1.CancelAsync()
        Else
            Me.Close()
        End If
    End Sub

    Private Sub btnLoadLowBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadLowBack.Click
        TabControl1.SelectedTab = TabPageCOMPortSettings
    End Sub

    Private Sub btnLoadLowNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadLowNext.Click
        TabControl1.SelectedTab = TabPageLoadHigh
    End Sub

    Private Sub btnLoadHighBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadHighBack.Click
        TabControl1.SelectedTab = TabPageLoadLow
    End Sub

    Private Sub btnLoadHighNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadHighNext.Click
        ' Without a completed High load, Next still opens the Confirm page, but its labels keep
        ' the texts restored from Tag or set earlier.
        If bLoadHighComplete Then
            lblConfirmUpdateMessageDate.Text = "    FIRMWARE VERSION" & vbCr & " F/W: " & pstrVersionToInstall
            lblConfirmUpdateInstructions.Text = "Please confirm that your updated version is correct." & vbCr & vbCr & _
                "Turn the LorbeTro Pro off and on again and look for the Firmware version, it should end with: " & pstrVersionToInstall & _
                vbCrLf & "If the version is incorrect click the Start Again button below, or go to the Help tab for more information."
            lblFinishInstructions.Text = "Congratulations, the Update is complete." & vbCrLf & "Please confirm that your update was completed correctly before using your LorbeTro in the field."
            lblFinishMessage.Text = "Updating of firmware is complete."
        End If
        TabControl1.SelectedTab = TabPageConfirmUpdate
    End Sub
#End Region

End Class
