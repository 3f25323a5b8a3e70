Imports System.IO.Ports
Imports NordaDex.DeclarePortSelect

''' <summary>
''' The firmware updater wizard (frmMainUpdate) driven through its own buttons. Serial tests put the
''' wizard on /dev/ttyUSB3, where stubs/start-instrument.sh runs the stand-in instrument, or on
''' /dev/ttyUSB4 of a socat pair whose other end /dev/ttyUSB5 the test plays itself.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class UpdaterTests

    ''' <summary>
    ''' The folder three levels above the test output folder, where the stubs scripts are found.
    ''' </summary>
    Private Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", ".."))
    ''' <summary>
    ''' Every helper process a test starts goes here, so TearDown can end them all.
    ''' </summary>
    Private mProcesses As New List(Of Process)

    ''' <summary>
    ''' Runs after each test, pass or fail: closes the wizard, ends the helper processes and turns
    ''' the cross-thread check back off.
    ''' </summary>
    <TearDown>
    Public Sub CloseAll()
        ' Reads the default instance's backing field, so checking for a wizard does not create a
        ' new one the way the Forms property would.
        Dim f = Global.NordaDex.My.MyProject.Forms.m_frmMainUpdate
        If f IsNot Nothing AndAlso Not f.IsDisposed Then f.Close()
        For Each p As Process In mProcesses
            ' kill sends the process its termination signal; the wait gives it up to 5 seconds to
            ' exit.
            Process.Start("kill", p.Id.ToString).WaitForExit()
            p.WaitForExit(5000)
        Next
        mProcesses.Clear()
        ' UpdateProPlusThroughTheInstrument turns the check on, so later tests start without it.
        Control.CheckForIllegalCrossThreadCalls = False
    End Sub

    ''' <summary>Shows the wizard as the program does (its default instance) and lets Shown run.</summary>
    Private Shared Function Wizard() As Global.NordaDex.frmMainUpdate
        Dim f = Global.NordaDex.My.MyProject.Forms.frmMainUpdate
        f.Show()
        ' Shown has finished once the help label carries " ver. ". A wizard that closes itself, as
        ' with a bad settings file, ends the wait early instead.
        WaitFor(Function() f.IsDisposed OrElse f.lblHelpVersion.Text.Contains(" ver. "), 10)
        Return f
    End Function

    Private Shared Function WaitFor(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 20) As Boolean
        ' Pumping messages while polling lets UI timers, Shown handlers and worker callbacks run
        ' on this thread.
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until done() OrElse Now > until
            Dialogs.Pump(50)
        Loop
        ' Returns a fresh check, so a condition met right at the deadline still counts.
        Return done()
    End Function

    ''' <summary>Starts the stand-in instrument on /dev/ttyUSB3; its standard input presses its keys.</summary>
    Private Function Instrument(ByVal folder As String, Optional ByVal link As String = "/dev/ttyUSB3") As Process
        ' Signalled from the output-reading thread when the script prints a line starting
        ' "LorbeTro", which marks it as ready. Start-up may take up to 90 seconds.
        Dim ready As New Threading.ManualResetEvent(False)
        Directory.CreateDirectory(folder)
        Dim p As Process = Process.Start(New ProcessStartInfo("bash", Path.Combine(Root, "stubs", "start-instrument.sh") & " " & link & " " & folder) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
        mProcesses.Add(p)
        ' The handler is attached before BeginOutputReadLine, so the ready line cannot be missed.
        AddHandler p.OutputDataReceived, Sub(o, e) If e.Data IsNot Nothing AndAlso e.Data.StartsWith("LorbeTro") Then ready.Set()
        p.BeginOutputReadLine()
        Assert.IsTrue(ready.WaitOne(90000), "the instrument stand-in did not start")
        Return p
    End Function

    ''' <summary>Presses a stand-in key: at once, or after a delay while the wizard waits on its port.</summary>
    Private Shared Sub Press(ByVal p As Process, ByVal key As String, Optional ByVal later As Boolean = False)
        If later Then
            ' The delayed press runs on the thread pool, so the key arrives while the UI thread is
            ' still inside the wizard's click handler waiting on the port.
            Threading.Tasks.Task.Delay(1500).ContinueWith(Sub(t) Press(p, key))
        Else
            p.StandardInput.WriteLine(key)
            p.StandardInput.Flush()
            ' The pause gives the instrument time to act on the key before the test's next step.
            Threading.Thread.Sleep(300)
        End If
    End Sub

    ''' <summary>A socat pair from link (the wizard's end) to /dev/ttyUSB5, whose end is returned open.</summary>
    Private Function PortPair(Optional ByVal link As String = "/dev/ttyUSB4") As SerialPort
        ' socat joins two pseudo-terminals under these link names. raw and echo=0 pass bytes
        ' through unchanged and send nothing back.
        mProcesses.Add(Process.Start("socat", "pty,raw,echo=0,link=" & link & " pty,raw,echo=0,link=/dev/ttyUSB5"))
        ' The links appear only after socat starts; And checks both names each time.
        Assert.IsTrue(WaitFor(Function() File.Exists(link) And File.Exists("/dev/ttyUSB5"), 5))
        ' The 20-second read timeout makes Reply throw rather than hang when the wizard sends
        ' nothing.
        Dim sp As New SerialPort("/dev/ttyUSB5", 19200) With {.ReadTimeout = 20000}
        sp.Open()
        Return sp
    End Function

    ''' <summary>The next line that is not blank, from the test's end of the pair.</summary>
    Private Shared Function Reply(ByVal sp As SerialPort) As String
        Do
            ' The function's own name serves as its result variable. Trim removes the carriage
            ' return that ReadLine leaves before a line feed.
            Reply = sp.ReadLine().Trim()
        Loop While Reply = ""
    End Function

    Private Shared Function Lines(ByVal file As String) As String()
        ' Dropping blank lines lets hex files be compared whatever blank lines they carry.
        Return IO.File.ReadAllLines(file).Where(Function(l) l <> "").ToArray()
    End Function

    <Test>
    Public Sub WizardPagesFollowTheModel()
        Using d As New Dialogs()
            Dim f = Wizard()
            ' The Pro Plus page starts on the current version. Its file path, LoPath from
            ' DeclarePortSelect, follows the chosen option, for example APP_201.hex for the beta.
            Assert.AreEqual("2.0.0", f.optProPlusCurrentVersion.Text)
            StringAssert.EndsWith("APP_200.hex", LoPath)
            f.btnSetupNext.PerformClick()
            Assert.AreSame(f.TabPageDiagnosticsScreen, f.TabControl1.SelectedTab)
            Assert.IsTrue(pbIsProPlus)
            f.btnDiagnosticScreenNext.PerformClick()
            f.btnCOMPortSettingsNext.PerformClick()
            Assert.AreSame(f.TabPageProPlus, f.TabControl1.SelectedTab)
            f.optProPlusBETAVersion.PerformClick()
            StringAssert.EndsWith("APP_201.hex", LoPath)
            f.btnProPlusBack.PerformClick()
            f.btnCOMPortSettingsBack.PerformClick()
            f.btnDiagnosticScreenBack.PerformClick()

            f.rbtConnectModelIDontKnow.PerformClick()
            Assert.IsTrue(f.lblConnectQuestionMark.Visible)
            f.btnSetupNext.PerformClick()
            Assert.IsFalse(pbIsProPlus)
            f.btnDiagnosticScreenNext.PerformClick()
            f.btnCOMPortSettingsNext.PerformClick()
            Assert.AreSame(f.TabPageLoadLow, f.TabControl1.SelectedTab)
            Assert.IsFalse(f.btnLoadLow.Enabled)
            f.optProPreviousVersion.PerformClick()
            Assert.IsTrue(f.btnLoadLow.Enabled)
            StringAssert.EndsWith("AQP_121_Hi.hex", HiPath)
            f.btnLoadLowBack.PerformClick()
            f.btnCOMPortSettingsHelp.PerformClick()
            Assert.AreSame(f.TabPageHelp, f.TabControl1.SelectedTab)
            f.btnHelpStartAgain.PerformClick()
            Assert.AreSame(f.TabPageConnect, f.TabControl1.SelectedTab)

            f.rbtConnectModelLorbeTroPro.PerformClick()
            f.btnSetupNext.PerformClick()
            Assert.IsTrue(f.pbxDiagnosticLorbeTroProScreen.Visible)
            Assert.IsFalse(f.pbxDiagnosticLorbeTroProPlusScreen.Visible)
            f.btnDiagnosticScreenCancel.PerformClick()
            Assert.IsTrue(f.IsDisposed)
        End Using
    End Sub

    <Test>
    Public Sub SearchFindsProPlusAndReportTriesEachPort()
        ' Here the instrument sits on ttyUSB4, and ttyUSB3 is the socat end whose other side the
        ' test holds but never answers. The search tries the listed ports in turn, and only
        ' ttyUSB4 replies.
        Instrument(Path.Combine(Path.GetTempPath(), "updater-search"), "/dev/ttyUSB4")
        Using sp As SerialPort = PortPair("/dev/ttyUSB3"), d As New Dialogs()
            Dim f = Wizard()
            f.rbtConnectModelIDontKnow.PerformClick()
            f.btnSetupNext.PerformClick()
            f.btnDiagnosticScreenNext.PerformClick()
            f.lbxCOMPorts.Items.Clear()
            f.lbxCOMPorts.Items.AddRange({"/dev/ttyUSB3", "/dev/ttyUSB4", "/dev/ttyUSB9"})
            f.btnCOMSettingsSearchForProPlus.PerformClick()
            Assert.AreEqual("/dev/ttyUSB4", pstrPortName)
            Assert.AreEqual("/dev/ttyUSB4", f.lbxCOMPorts.SelectedItem)
            ' Reads the request the search sent to the silent ttyUSB3, proving that port was asked
            ' before ttyUSB4 was chosen.
            Assert.AreEqual("<svr>", Reply(sp))
            f.btnCOMPortSettingsNext.PerformClick()
            Assert.AreSame(f.TabPageProPlus, f.TabControl1.SelectedTab)
            f.btnProPlusBack.PerformClick()
            f.cbxHelpLogEvents.Checked = True
            f.btnCOMPortReport.PerformClick()
            ' The report lists the ports in order, one per CRLF line. ttyUSB9 does not exist.
            StringAssert.Contains("/dev/ttyUSB3: available" & vbCrLf & "/dev/ttyUSB4: available" & vbCrLf & "/dev/ttyUSB9: in use or not available", f.tbxCommLog.Text)
        End Using
    End Sub

    <Test>
    Public Sub UpdateProPlusThroughTheInstrument()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "updater-proplus")
        Dim p As Process = Instrument(folder)
        Using d As New Dialogs()
            Dim f = Wizard()
            f.lbxCOMPorts.SelectedItem = "/dev/ttyUSB3"
            ' Detailed logging shows each reply in the Debug page's real-time box while the worker sends.
            f.TabControl1.SelectedTab = f.TabPageDebug
            f.cbxDebugDetailedLogging.Checked = True
            ' From here, any control touched from the worker thread throws, so the update must
            ' report back through the UI thread.
            Control.CheckForIllegalCrossThreadCalls = True
            ' A Pro version chosen on the Load Low page before leaves the Pro Plus page's own choice to be sent.
            f.TabControl1.SelectedTab = f.TabPageLoadLow
            f.optProPreviousVersion.PerformClick()
            f.TabControl1.SelectedTab = f.TabPageConnect
            f.btnSetupNext.PerformClick()
            f.btnDiagnosticScreenNext.PerformClick()
            f.btnCOMPortSettingsNext.PerformClick()
            ' The "su" key is pressed 1.5 seconds later, while the send below is waiting on the
            ' port.
            Press(p, "su", True)
            f.btnProPlusSendUpdate.PerformClick()
            Assert.IsTrue(WaitFor(Function() f.TabControl1.SelectedTab Is f.TabPageConfirmUpdate))
            StringAssert.Contains(cmdUpdateSuccess, f.tbxRealTime.Text)
            StringAssert.StartsWith("Please confirm", f.lblConfirmUpdateInstructions.Text)
            StringAssert.Contains("F/W: 2.0.0", f.lblConfirmUpdateMessageDate.Text)
            ' The instrument writes what it received to update.hex, which must match the current
            ' Pro Plus file line for line.
            CollectionAssert.AreEqual(Lines(Path.Combine(TestContext.CurrentContext.TestDirectory, "APP_200.hex")), Lines(Path.Combine(folder, "update.hex")))
            f.btnConfirmUpdateNext.PerformClick()
            Assert.AreSame(f.TabPageFinish, f.TabControl1.SelectedTab)

            ' Next stays off after a second update is cancelled, so it cannot lead to the first one's success.
            f.TabControl1.SelectedTab = f.TabPageProPlus
            f.optProPlusPreviousVersion.PerformClick()
            Press(p, "su", True)
            f.btnProPlusSendUpdate.PerformClick()
            Assert.IsTrue(f.btnProPlusCancel.Enabled)
            f.btnProPlusCancel.PerformClick()
            Assert.IsTrue(WaitFor(Function() f.btnProPlusSendUpdate.Enabled))
            StringAssert.StartsWith("Update cancelled", f.lblProPlusInstructions.Text)
            ' The cancelled send leaves Next disabled even though the first update succeeded.
            Assert.IsFalse(f.btnProPlusNext.Enabled)

            ' On /dev/ttyUSB4 the test is the LorbeTro: its <go> on the tenth read after a record still sends the next one.
            Using sp As SerialPort = PortPair()
                f.lbxCOMPorts.Items.Add("/dev/ttyUSB4")
                f.lbxCOMPorts.SelectedItem = "/dev/ttyUSB4"
                ' The test answers as the instrument. It sends <su>, then for each record reads a
                ' line and answers <no>; the first record also gets nine <wait> lines, then <go>,
                ' and the last gets <us>.
                Dim records As Integer = Lines(LoPath).Length
                Threading.Tasks.Task.Delay(1500).ContinueWith(Sub(t)
                                                                  sp.WriteLine("<su>")
                                                                  For i As Integer = 1 To records
                                                                      Reply(sp)
                                                                      sp.WriteLine("<no>")
                                                                      If i = 1 Then sp.Write(String.Concat(Enumerable.Repeat("<wait>" & vbLf, 9)))
                                                                      sp.WriteLine(If(i < records, "<go>", "<us>"))
                                                                  Next
                                                              End Sub)
                f.btnProPlusSendUpdate.PerformClick()
                Assert.IsTrue(WaitFor(Function() f.TabControl1.SelectedTab Is f.TabPageConfirmUpdate))
                StringAssert.StartsWith("Please confirm", f.lblConfirmUpdateInstructions.Text)

                ' Unplugged after it asks for the update, the LorbeTro is not updated, and the wizard says so.
                f.TabControl1.SelectedTab = f.TabPageProPlus
                ' The socat process is the last one added, so killing it removes both ttyUSB4 and
                ' ttyUSB5 just after the <su> is written.
                f.nudFirstLineDelay.Value = 2
                Threading.Tasks.Task.Delay(1500).ContinueWith(Sub(t)
                                                                  sp.WriteLine("<su>")
                                                                  Threading.Thread.Sleep(300)
                                                                  Process.Start("kill", mProcesses.Last().Id.ToString).WaitForExit()
                                                              End Sub)
                f.btnProPlusSendUpdate.PerformClick()
                Assert.IsTrue(WaitFor(Function() f.btnProPlusSendUpdate.Enabled))
                Assert.AreEqual("Update Not Complete!", f.lblProPlusStatus.Text)
            End Using
        End Using
    End Sub

    <Test>
    Public Sub UpdateProLowThenHighThroughTheInstrument()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "updater-pro")
        Dim p As Process = Instrument(folder)
        Using d As New Dialogs()
            Dim f = Wizard()
            f.lbxCOMPorts.SelectedItem = "/dev/ttyUSB3"
            f.rbtConnectModelLorbeTroPro.PerformClick()
            f.btnSetupNext.PerformClick()
            f.btnDiagnosticScreenNext.PerformClick()
            f.btnCOMPortSettingsNext.PerformClick()
            f.optProCurrentVersion.PerformClick()
            ' The first attempt is marked failed, which enables Load Low again. The second is left
            ' alone, which keeps the button disabled.
            For Each attempt As Integer In {1, 2}
                Press(p, "FW/L")
                f.btnLoadLow.PerformClick()
                Assert.IsTrue(WaitFor(Function() f.btnLoadLowNext.Enabled))
                If attempt = 1 Then f.btnLoadLowUploadFailed.PerformClick()
                Assert.AreEqual(attempt = 1, f.btnLoadLow.Enabled)
            Next
            f.btnLoadLowNext.PerformClick()
            Assert.IsTrue(f.btnLoadHigh.Visible)
            Press(p, "FW/H")
            f.btnLoadHigh.PerformClick()
            Assert.IsTrue(WaitFor(Function() f.btnLoadHighUploadFailed.Visible))
            Assert.AreEqual(100, f.pgbLoadHighProgressBar.Value)
            ' The instrument may still be writing FW_H.hex when the wizard shows its result, so
            ' this waits for its line count before comparing.
            Assert.IsTrue(WaitFor(Function() Lines(Path.Combine(folder, "FW_H.hex")).Length = Lines(HiPath).Length))
            CollectionAssert.AreEqual(Lines(LoPath), Lines(Path.Combine(folder, "FW_L.hex")))
            CollectionAssert.AreEqual(Lines(HiPath), Lines(Path.Combine(folder, "FW_H.hex")))
            f.btnLoadHighNext.PerformClick()
            ' The confirm page shows the Pro version, 1.37.
            StringAssert.Contains("F/W: 1.37", f.lblConfirmUpdateMessageDate.Text)
        End Using
    End Sub

    <Test>
    Public Sub CorruptOrMissingSettingsFileClosesWizard()
        ' The wizard reads AQPUpdate.ini from the test output folder at start. One changed file
        ' name brings the "Incorrect Settings file" message; a deleted file brings the "not found"
        ' one.
        Dim ini As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "AQPUpdate.ini")
        Dim good As String = File.ReadAllText(ini)
        Try
            File.WriteAllText(ini, good.Replace("AQP_137_Lo", "AQP_137_L0"))
            Using d As New Dialogs()
                Dim f = Wizard()
                Assert.IsTrue(WaitFor(Function() f.IsDisposed, 5))
                StringAssert.StartsWith("Incorrect Settings file", d.Seen.Single())
            End Using
            File.Delete(ini)
            Using d As New Dialogs()
                Dim f = Wizard()
                Assert.IsTrue(WaitFor(Function() f.IsDisposed, 5))
                StringAssert.StartsWith("Critical Startup File Not Found!", d.Seen.Single())
            End Using
        Finally
            ' Finally restores the original text, so other tests find a valid settings file.
            File.WriteAllText(ini, good)
        End Try
    End Sub

    <Test>
    Public Sub HelpPageSwitchesLoggingAndTakesSerialNumber()
        Dim f As Global.NordaDex.frmMainUpdate
        Using d As New Dialogs()
            ' The wizard stays open after this Dialogs scope. The serial number prompt below is
            ' answered by this test's own timer.
            f = Wizard()
        End Using
        f.btnConnectLorbeTroHelp.PerformClick()
        f.cbxHelpLogEvents.Checked = True
        Assert.IsTrue(pbEventLoggingOn)
        StringAssert.Contains("Event Logging turned ON by user.", f.tbxCommLog.Text)
        ' Each tick fills the single TextBox of the modal prompt and clicks its accept button. The
        ' prompt gets two answers, and the log names only the second value.
        Dim answers As New Queue(Of String)({"jb$", "13051234"})
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Modal)
                                   If box Is Nothing OrElse answers.Count = 0 Then Return
                                   box.Controls.OfType(Of TextBox).Single().Text = answers.Dequeue()
                                   box.AcceptButton.PerformClick()
                               End Sub
            t.Start()
            f.btnHelpSNChange.PerformClick()
        End Using
        StringAssert.Contains("Serial number changed to: 13051234", f.tbxCommLog.Text)
        f.btnGoToDebugPage.PerformClick()
        Assert.AreSame(f.TabPageDebug, f.TabControl1.SelectedTab)
        f.cbxHelpLogEvents.Checked = False
        Assert.IsFalse(pbEventLoggingOn)
    End Sub

    <Test>
    Public Sub DebugPageCommandsTalkToTheInstrument()
        ' The port comes from a helper in another fixture, and the update-site script listens on
        ' it.
        Dim port As Integer = ExcelTests.FreePort()
        mProcesses.Add(Process.Start("bash", Path.Combine(Root, "stubs", "start-updatesite.sh") & " " & port))
        ' Points the web version check at the local site.
        Global.NordaDex.My.Settings.UpdateLocation = "http://127.0.0.1:" & port & "/"
        Using sp As SerialPort = PortPair(), d As New Dialogs()
            Dim f = Wizard()
            f.lbxCOMPorts.SelectedItem = "/dev/ttyUSB4"
            f.TabControl1.SelectedTab = f.TabPageDebug
            f.cbxDebugLogEvents.Checked = True
            f.btnProPlusRequestVersionReport.PerformClick()
            Assert.AreEqual("<svr>", Reply(sp))
            ' The reply to that request is left unread; Wait for <vr> asks anew.
            sp.WriteLine("<vr>LorbeTroPro2 1.9.9 1.9.9 then</vr>")
            Dialogs.Pump(500)
            Threading.Tasks.Task.Run(Sub()
                                         sp.ReadLine()
                                         sp.WriteLine("<vr>LorbeTroPro2 2.0.1 2.0.0 now</vr>")
                                     End Sub)
            f.btnWaitForVersionReport.PerformClick()
            StringAssert.StartsWith("<vr>LorbeTroPro2 2.0.1", pstrOldVersionReport)
            sp.WriteLine("<su>")
            f.btnProPlusWaitForSendUpdate.PerformClick()
            sp.WriteLine("<us>")
            f.btnProPlusWaitForUpdateSuccess.PerformClick()
            Assert.IsTrue(pbUpdateSuccess)
            ' Polls until the local site accepts TCP connections, for up to 10 seconds.
            Assert.IsTrue(WaitFor(Function()
                                      Try
                                          Using c As New Net.Sockets.TcpClient("127.0.0.1", port)
                                          End Using
                                          Return True
                                      Catch ex As Exception
                                          Return False
                                      End Try
                                  End Function, 10))
            f.btnGetCurrentVersionfromWeb.PerformClick()
            StringAssert.Contains("LorbeTro Pro Plus: 2.0.0 (this Updater: 2.0.0)", f.tbxCommLog.Text)
            StringAssert.Contains("LorbeTro Pro: 1.37 (this Updater: 1.37)", f.tbxCommLog.Text)
            f.btnProPlusExit.PerformClick()
            Assert.IsTrue(f.IsDisposed)
            ' The Dialogs scope recorded every message box in order, from the three wait commands
            ' and the web check.
            CollectionAssert.AreEqual({"SUCCESS: OK", "SUCCESS: OK", "SUCCESS: OK", "Current Version: OK"}, d.Seen)
        End Using
    End Sub

    <Test>
    Public Sub EmulatorAnswersAsTheInstrument()
        Using sp As SerialPort = PortPair(), d As New Dialogs()
            Dim f = Wizard()
            f.lbxCOMPorts.SelectedItem = "/dev/ttyUSB4"
            f.TabControl1.SelectedTab = f.TabPageDebug
            ' OnDoubleClick is declared on Control, so it is looked up there. Double-clicking the
            ' comm log brings up the emulator controls.
            GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.tbxCommLog, {EventArgs.Empty})
            f.btnEmulatorSendVR.PerformClick()
            StringAssert.StartsWith("<vr>LorbeTroPro2", Reply(sp))
            f.btnEmulatorSendStartUpdate.PerformClick()
            Assert.AreEqual("<su>", Reply(sp))
            sp.WriteLine("<svr>")
            f.btnEmulatorWaitForSVR.PerformClick()
            StringAssert.StartsWith("<vr>LorbeTroPro2", Reply(sp))
            f.btnEmulatorSendUpdateSuccessCommand.PerformClick()
            Assert.AreEqual("<us>", Reply(sp))
            ' Stop, clicked while the receive runs, ends it after its first line.
            Threading.Tasks.Task.Run(Sub()
                                         Reply(sp)
                                         Reply(sp)
                                         sp.WriteLine("S0")
                                     End Sub)
            Using t As New Timer With {.Interval = 1}
                ' With a 1 ms interval, Stop is clicked on every tick while the receive loop pumps
                ' messages, until the Using disposes the timer.
                AddHandler t.Tick, Sub() f.btnEmulatorStop.PerformClick()
                t.Start()
                f.btnEmulatorReceiveUpdate.PerformClick()
            End Using
            Assert.AreEqual({"<no>", "<go>", "<us>", "<vr>"}, {Reply(sp), Reply(sp), Reply(sp), Reply(sp)})
        End Using
    End Sub

    <Test>
    Public Sub MakeHexSortsDataRecordsByAddress()
        ' Shared working folder. The script, compiler and root paths all point here, and the
        ' output goes to its out subfolder, created before the click.
        Dim work As String = Path.Combine(Path.GetTempPath(), "updater-makehex")
        Directory.CreateDirectory(work)
        Using d As New Dialogs()
            Dim f = Wizard()
            f.TabControl1.SelectedTab = f.TabPageDebug
            GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.tbxCommLog, {EventArgs.Empty})
            Assert.IsTrue(f.GroupBox13.Enabled And f.gbxEmulatorControls.Visible)
            f.tbxAPPHEXBATPath.Text = Path.Combine(Root, "stubs", "MakeHex", "APPHEX.sh")
            f.tbxCompilerPath.Text = work
            f.tbxRootPath.Text = work
            f.tbxOutputPath.Text = work & "/out"
            Directory.CreateDirectory(work & "/out")
            f.btnMakeHex.PerformClick()
            ' Keeps eight characters of each S1 line and two of the others. The expected list
            ' fixes the order of the data records between the S0 and S9 lines.
            Assert.AreEqual({"S0", "S1131000", "S1131010", "S1131020", "S1131030", "S9"},
                            Lines(work & "/out/APPHEX.hex").Select(Function(l) l.Substring(0, If(l.StartsWith("S1"), 8, 2))).ToArray())
            ' The debug tab lists the paths it used, including the output folder.
            StringAssert.Contains(work & "/out", f.tbxDebugTabPaths.Text)
        End Using
    End Sub

End Class
