Imports System.IO.Ports
Imports NordaDex.DeclarePortSelect

''' <summary>
''' The firmware updater wizard (frmMainUpdate) driven through its own buttons. Serial tests put the
''' wizard on /dev/ttyUSB3, where stubs/start-instrument.sh runs the stand-in instrument, or on
''' /dev/ttyUSB4 of a socat pair whose other end /dev/ttyUSB5 the test plays itself.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class UpdaterTests

    Private Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", ".."))
    Private mProcesses As New List(Of Process)

    <TearDown>
    Public Sub CloseAll()
        Dim f = Global.NordaDex.My.MyProject.Forms.m_frmMainUpdate
        If f IsNot Nothing AndAlso Not f.IsDisposed Then f.Close()
        For Each p As Process In mProcesses
            Process.Start("kill", p.Id.ToString).WaitForExit()
            p.WaitForExit(5000)
        Next
        mProcesses.Clear()
    End Sub

    ''' <summary>Shows the wizard as the program does (its default instance) and lets Shown run.</summary>
    Private Shared Function Wizard() As Global.NordaDex.frmMainUpdate
        Dim f = Global.NordaDex.My.MyProject.Forms.frmMainUpdate
        f.Show()
        Dialogs.Pump(500)
        Return f
    End Function

    Private Shared Function WaitFor(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 20) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until done() OrElse Now > until
            Dialogs.Pump(50)
        Loop
        Return done()
    End Function

    ''' <summary>Starts the stand-in instrument on /dev/ttyUSB3; its standard input presses its keys.</summary>
    Private Function Instrument(ByVal folder As String) As Process
        Dim p As Process = Process.Start(New ProcessStartInfo("bash", Path.Combine(Root, "stubs", "start-instrument.sh") & " /dev/ttyUSB3 " & folder) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
        mProcesses.Add(p)
        Assert.IsTrue(WaitFor(Function() p.StandardOutput.ReadLine() IsNot Nothing, 60), "stand-in did not start")
        Return p
    End Function

    ''' <summary>Presses a stand-in key after a delay, while the wizard waits on its port.</summary>
    Private Shared Sub PressLater(ByVal p As Process, ByVal key As String)
        Threading.Tasks.Task.Delay(1500).ContinueWith(Sub(t)
                                                          p.StandardInput.WriteLine(key)
                                                          p.StandardInput.Flush()
                                                      End Sub)
    End Sub

    ''' <summary>A socat pair /dev/ttyUSB4 (wizard) - /dev/ttyUSB5, whose end is returned open.</summary>
    Private Function PortPair() As SerialPort
        mProcesses.Add(Process.Start("socat", "pty,raw,echo=0,link=/dev/ttyUSB4 pty,raw,echo=0,link=/dev/ttyUSB5"))
        Assert.IsTrue(WaitFor(Function() File.Exists("/dev/ttyUSB4") And File.Exists("/dev/ttyUSB5"), 5))
        Dim sp As New SerialPort("/dev/ttyUSB5", 19200) With {.ReadTimeout = 20000}
        sp.Open()
        Return sp
    End Function

    ''' <summary>The next line that is not blank, from the test's end of the pair.</summary>
    Private Shared Function Reply(ByVal sp As SerialPort) As String
        Do
            Reply = sp.ReadLine().Trim()
        Loop While Reply = ""
    End Function

    Private Shared Function Lines(ByVal file As String) As String()
        Return IO.File.ReadAllLines(file).Where(Function(l) l <> "").ToArray()
    End Function

    <Test>
    Public Sub WizardPagesFollowTheModel()
        Using d As New Dialogs()
            Dim f = Wizard()
            Assert.AreEqual("2.0.1", f.optProPlusCurrentVersion.Text)
            StringAssert.EndsWith("APP_201.hex", LoPath)
            f.btnSetupNext.PerformClick()
            Assert.AreSame(f.TabPageDiagnosticsScreen, f.TabControl1.SelectedTab)
            Assert.IsTrue(pbIsProPlus)
            f.btnDiagnosticScreenNext.PerformClick()
            f.btnCOMPortSettingsNext.PerformClick()
            Assert.AreSame(f.TabPageProPlus, f.TabControl1.SelectedTab)
            f.optProPlusBETAVersion.PerformClick()
            StringAssert.EndsWith("APP_202.hex", LoPath)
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
    Public Sub CorruptOrMissingSettingsFileClosesWizard()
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
            File.WriteAllText(ini, good)
        End Try
    End Sub

    <Test>
    Public Sub HelpPageSwitchesLoggingAndTakesSerialNumber()
        Dim f As Global.NordaDex.frmMainUpdate
        Using d As New Dialogs()
            f = Wizard()
        End Using
        f.btnConnectLorbeTroHelp.PerformClick()
        f.cbxHelpLogEvents.Checked = True
        Assert.IsTrue(pbEventLoggingOn)
        StringAssert.Contains("Event Logging turned ON by user.", f.tbxCommLog.Text)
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
        Dim site As String = Path.Combine(Root, "tests", "data", "updater")
        Global.NordaDex.My.Settings.UpdateLocation = New Uri(site).AbsoluteUri & "/"
        Using sp As SerialPort = PortPair(), d As New Dialogs()
            Dim f = Wizard()
            f.lbxCOMPorts.SelectedItem = "/dev/ttyUSB4"
            f.TabControl1.SelectedTab = f.TabPageDebug
            f.cbxDebugLogEvents.Checked = True
            f.btnProPlusRequestVersionReport.PerformClick()
            Assert.AreEqual("<svr>", Reply(sp))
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
            f.btnGetCurrentVersionfromWeb.PerformClick()
            StringAssert.Contains("LorbeTro Pro Plus: 2.0.1 (this Updater: 2.0.1)", f.tbxCommLog.Text)
            StringAssert.Contains("LorbeTro Pro: 1.37 (this Updater: 1.37)", f.tbxCommLog.Text)
            f.btnProPlusExit.PerformClick()
            Assert.IsTrue(f.IsDisposed)
            CollectionAssert.AreEqual({"SUCCESS: OK", "SUCCESS: OK", "SUCCESS: OK", "Current Version: OK"}, d.Seen)
        End Using
    End Sub

    <Test>
    Public Sub EmulatorAnswersAsTheInstrument()
        Using sp As SerialPort = PortPair(), d As New Dialogs()
            Dim f = Wizard()
            f.lbxCOMPorts.SelectedItem = "/dev/ttyUSB4"
            f.TabControl1.SelectedTab = f.TabPageDebug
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
        End Using
    End Sub

    <Test>
    Public Sub MakeHexSortsDataRecordsByAddress()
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
            Assert.AreEqual({"S0", "S1131000", "S1131010", "S1131020", "S1131030", "S9"},
                            Lines(work & "/out/APPHEX.hex").Select(Function(l) l.Substring(0, If(l.StartsWith("S1"), 8, 2))).ToArray())
            StringAssert.Contains(work & "/out", f.tbxDebugTabPaths.Text)
        End Using
    End Sub

End Class
