Imports System.IO

Partial Friend Class frmMainUpdate
    Inherits System.Windows.Forms.Form

#Region "Help page"
    Private Sub cbxHelpLogEvents_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxHelpLogEvents.CheckedChanged
        ' Log Events on the Debug page follows this box and turns the screen log on with it.
        If cbxHelpLogEvents.Checked Then
            ' On turn-on the flag is set before logging, so the ON message itself is written to
            ' the log.
            pbEventLoggingOn = True
            cbxDebugLogEvents.Checked = True
            WriteToCommLog("Event Logging turned ON by user.")
        Else
            ' On turn-off the OFF message is logged before the flag is cleared, so it still
            ' reaches the log.
            WriteToCommLog("Event Logging turned OFF by user.")
            cbxDebugLogEvents.Checked = False
            pbEventLoggingOn = False
        End If
    End Sub

    Private Sub frmMainUpdate_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The next wizard starts with its log boxes unchecked, so logging is off again; left on,
        ' WriteToCommLog would reach the default instance while InitializeComponent makes it.
        pbEventLoggingOn = False
    End Sub

    Private Sub btnGoToDebugPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoToDebugPage.Click
        TabControl1.SelectedTab = TabPageDebug
    End Sub

    Private Sub btnHelpSNChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpSNChange.Click
        Dim strSN As String

        ' As lblDebugHelpShortcut says: the code jb$, then a serial number yymm1234.
        If InputBox("Code:", "Change SN") <> "jb$" Then Exit Sub
        strSN = InputBox("New serial number (yymm1234):", "Change SN")
        ' Like "########" accepts exactly eight digit characters. For example, 24051234 passes,
        ' while 2405123 or 2405ab34 fails and is shown back in the warning.
        If strSN Like "########" Then
            WriteToCommLog("Serial number changed to: " & strSN)
        Else
            MsgBox("'" & strSN & "' is not a serial number of the form yymm1234.", MsgBoxStyle.Exclamation, "Change SN")
        End If
    End Sub
#End Region

#Region "Debug page"
    ''' <summary>
    ''' Double-clicking the log reveals and enables the emulator controls and also enables
    ''' GroupBox13.
    ''' </summary>
    Private Sub tbxCommLog_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxCommLog.DoubleClick
        gbxEmulatorControls.Visible = True
        gbxEmulatorControls.Enabled = True
        GroupBox13.Enabled = True
    End Sub

    Private Sub btnProPlusRequestVersionReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProPlusRequestVersionReport.Click
        ' WriteToComPort's returned text is what gets logged.
        WriteToCommLog(WriteToComPort(cmdSendVersionReport, pstrPortName))
    End Sub

    Private Sub btnWaitForVersionReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWaitForVersionReport.Click
        Dim bWriteOK As Boolean

        ' A reply to an earlier request may still wait unread in the open port.
        If SerialPortUpdate.IsOpen Then SerialPortUpdate.DiscardInBuffer()
        ' The version report is awaited only when bWriteOK reports the request was written.
        ' Otherwise pstrOldVersionReport is cleared, so a stale report cannot show as success.
        WriteToCommLog(WriteToComPort(cmdSendVersionReport, pstrPortName, bWriteOK))
        If bWriteOK Then pstrOldVersionReport = WaitForLine(pstrPortName, cmdVersionReport, 5) Else pstrOldVersionReport = ""
        If pstrOldVersionReport = "" Then
            MsgBox("No Version Report received on " & pstrPortName, MsgBoxStyle.Exclamation, "FAILURE")
        Else
            MsgBox("Version Report: " & pstrOldVersionReport, , "SUCCESS")
        End If
    End Sub

    Private Sub btnProPlusWaitForSendUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProPlusWaitForSendUpdate.Click
        ' WaitForLine returns an empty string when the line does not arrive in time, which is how
        ' every wait on this page detects failure.
        If WaitForLine(pstrPortName, cmdSendUpdate, 10) = "" Then
            MsgBox("No '" & cmdSendUpdate & "' received in 10 seconds.", MsgBoxStyle.Exclamation, "FAILURE")
        Else
            MsgBox("'" & cmdSendUpdate & "' received.", , "SUCCESS")
        End If
    End Sub

    Private Sub btnProPlusWaitForUpdateSuccess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProPlusWaitForUpdateSuccess.Click
        ' The wait length comes from the numeric box. pbUpdateSuccess is the same flag that
        ' RunWorkerCompleted reads to choose the confirmed-success path, so this test overwrites
        ' it.
        pintWaitUSSeconds = nudWaitUSSeconds.Value
        pbUpdateSuccess = WaitForLine(pstrPortName, cmdUpdateSuccess, pintWaitUSSeconds) <> ""
        If pbUpdateSuccess Then
            MsgBox("'" & cmdUpdateSuccess & "' received.", , "SUCCESS")
        Else
            MsgBox("No '" & cmdUpdateSuccess & "' received in " & pintWaitUSSeconds & " seconds.", MsgBoxStyle.Exclamation, "FAILURE")
        End If
    End Sub

    Private Sub btnGetCurrentVersionfromWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetCurrentVersionfromWeb.Click
        ' The file name is appended directly, so UpdateLocation must already end with a separator.
        Dim strVersionTxt As String = My.Settings.UpdateLocation & "version.txt"
        Dim lines As String()

        Try
            ' Line 2 holds the Pro Plus boot and firmware versions, line 3 the Pro firmware (as frmCheckforUpdate reads it).
            lines = Split(New Net.WebClient().DownloadString(strVersionTxt), vbCrLf)
            ' The text takes the third comma field of the second line and the second field of the
            ' third line. For a line "x,y,z", Split(…, ",")(2) gives "z".
            Msg = "Latest firmware at " & strVersionTxt & ":" & vbCrLf & _
                "LorbeTro Pro Plus: " & Split(lines(1), ",")(2) & " (this Updater: " & optProPlusCurrentVersion.Text & ")" & vbCrLf & _
                "LorbeTro Pro: " & Split(lines(2), ",")(1) & " (this Updater: " & optProCurrentVersion.Text & ")"
        Catch ex As Exception
            ' Download errors, missing lines and missing fields all end here with the exception
            ' text.
            Msg = "Cannot read " & strVersionTxt & vbCrLf & ex.Message
        End Try
        WriteToCommLog(Msg)
        MsgBox(Msg, , "Current Version")
    End Sub

    Private Sub btnMakeHex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMakeHex.Click
        ' Input and output share the name APPHEX.hex, so when both path boxes are equal the sorted
        ' file replaces the original.
        Dim strHexFile As String = Path.Combine(tbxRootPath.Text, "APPHEX.hex")
        Dim strOutFile As String = Path.Combine(tbxOutputPath.Text, "APPHEX.hex")
        Dim alDataRecords As New ArrayList
        Dim lstHexLines As New List(Of String)
        Dim lstEndRecords As New List(Of String)

        Try
            ' The batch file builds the firmware in the root folder and leaves APPHEX.hex there.
            Dim psiMakeHex As New ProcessStartInfo(tbxAPPHEXBATPath.Text, """" & tbxRootPath.Text & """")
            psiMakeHex.WorkingDirectory = tbxCompilerPath.Text
            psiMakeHex.UseShellExecute = False
            ' WaitForExit blocks the form until the batch file ends, so the hex file is complete
            ' before it is read. The batch file's exit code is not checked.
            Process.Start(psiMakeHex).WaitForExit()

            ' S1 data records are put in address order; the header comes first, the end records last.
            For Each strLine As String In File.ReadAllLines(strHexFile)
                ' Lines are grouped by record type. S0 is the header and S1 is data, and every
                ' other non-blank line keeps its file order among the end records. Blank lines are
                ' dropped.
                If strLine.StartsWith("S1") Then
                    alDataRecords.Add(strLine)
                ElseIf strLine.StartsWith("S0") Then
                    lstHexLines.Add(strLine)
                ElseIf strLine <> "" Then
                    lstEndRecords.Add(strLine)
                End If
            Next
            ' Only the S1 records are reordered, using HexAddressComparer.
            alDataRecords.Sort(New HexAddressComparer())
            lstHexLines.AddRange(alDataRecords.Cast(Of String))
            lstHexLines.AddRange(lstEndRecords)
            File.WriteAllLines(strOutFile, lstHexLines)
            Msg = "Sorted " & alDataRecords.Count & " data records."
        Catch ex As Exception
            Msg = "Make Hex failed: " & ex.Message
            MsgBox(Msg, MsgBoxStyle.Exclamation)
        End Try
        ' This runs after both success and failure, so the paths are shown alongside the result or
        ' error text.
        tbxDebugTabPaths.Text = "APPHEX.bat: " & tbxAPPHEXBATPath.Text & vbCrLf & "Compiler: " & tbxCompilerPath.Text & vbCrLf & _
            "Hex: " & strHexFile & vbCrLf & "Output: " & strOutFile & vbCrLf & Msg
        WriteToCommLog(tbxDebugTabPaths.Text)
    End Sub
#End Region

#Region "Emulator"
    Private Sub btnEmulatorSendVR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmulatorSendVR.Click
        ' The sample version report is sent so the port acts like a device.
        WriteToCommLog(WriteToComPort(strVersionReportSample, pstrPortName))
    End Sub

    Private Sub btnEmulatorSendStartUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmulatorSendStartUpdate.Click
        WriteToCommLog(WriteToComPort(cmdSendUpdate, pstrPortName))
    End Sub

    Private Sub btnEmulatorWaitForSVR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmulatorWaitForSVR.Click
        ' The emulator answers only if a version-report request arrives within 15 seconds.
        ' Otherwise it sends nothing.
        If WaitForLine(pstrPortName, cmdSendVersionReport, 15) <> "" Then WriteToCommLog(WriteToComPort(strVersionReportSample, pstrPortName))
    End Sub
#End Region

End Class
