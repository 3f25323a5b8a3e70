Imports Microsoft.Office.Interop

''' <summary>
''' Open in Analyzer, Export to Excel File and Check for DataLink Updates, run through the Excel
''' stand-in (installed by its setup step) and the update site stand-in (served here on a free port).
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class ExcelTests

    ''' <summary>
    ''' Three levels above the test output folder is the repository root, from which the scripts and
    ''' test data are found.
    ''' </summary>
    Private ReadOnly mRepo As String = Path.GetFullPath(Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", ".."))
    ''' <summary>
    ''' The update site process, started once for the whole fixture.
    ''' </summary>
    Private mSite As Process
    Private mSiteUrl As String
    Private mDir As String

    <OneTimeSetUp>
    Public Sub StartStandIns()
        ' The Excel setup script runs once per fixture; AnalyzerRefusesAlteredFileAndNeedsExcel
        ' runs it again after removing its registry keys.
        RunScript("stubs/Excel/install.sh")
        ' FreePort lets the system pick an unused port for the site.
        Dim port As Integer = FreePort()
        mSiteUrl = "http://127.0.0.1:" & port & "/"
        mSite = Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(mRepo, "stubs/start-updatesite.sh") & """ " & port) With {
                              .UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True})
        ' Polls version.txt every 200 ms until the site answers; the When filter stops catching
        ' WebException after 15 seconds, so a site that never comes up fails the fixture's setup.
        Dim until As Date = Now.AddSeconds(15)
        Do
            Try
                Using c As New Net.WebClient
                    c.DownloadString(mSiteUrl & "version.txt")
                End Using
                Exit Do
            Catch ex As Net.WebException When Now < until
                Threading.Thread.Sleep(200)
            End Try
        Loop
    End Sub

    <OneTimeTearDown>
    Public Sub StopStandIns()
        ' Waiting for exit lets the site's port be released before anything else runs; Reload then
        ' drops setting values the tests changed in memory without saving.
        mSite.Kill()
        mSite.WaitForExit()
        Global.NordaDex.My.Settings.Reload()
    End Sub

    <SetUp>
    Public Sub FreshFolder()
        mDir = Path.Combine(Path.GetTempPath(), "excel-tests-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(mDir)
        ' Each test gets its own copy of the Excel test data, so files written by one test never
        ' reach another.
        For Each f As String In Directory.GetFiles(Path.Combine(mRepo, "tests/data/excel"))
            File.Copy(f, Path.Combine(mDir, Path.GetFileName(f)))
        Next
        With Global.NordaDex.My.Settings
            .FirstTimeStartup = False
            .ImportToFolderPath = mDir
            .HomeFolderPath = mDir
            .AnalyzerPath = ""
            .UpdateLocation = mSiteUrl
            ' The last check is set to today, so opening the explorer offers no update check;
            ' StartupPromptOpensCheckWhenIntervalHasPassed moves the date back to get the prompt.
            .UpdateLastDate = Today
        End With
    End Sub

    <TearDown>
    Public Sub CloseWindows()
        ' Every open form is disposed, the explorer's default instance included; the list is
        ' copied first because disposing changes Application.OpenForms.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Directory.Delete(mDir, True)
    End Sub

    <Test>
    Public Sub AnalyzerPutsSectionOnImportSheetAndShowsIt()
        Using d As New Dialogs()
            ' For a valid section the Analyzer button must open no window.
            Previewed("section.csv").DownloadToolStripButtonAnalyzer.PerformClick()
            Assert.IsEmpty(d.Seen)
        End Using
        ' GetObject with a file path binds to that workbook in the running Excel, where the
        ' Analyzer workbook from the test output folder was loaded.
        Dim wbk As Excel._Workbook = GetObject(Path.Combine(TestContext.CurrentContext.TestDirectory, "LorbeTro_Pro_Analyzer.xls"))
        Try
            ' The section's first line lands in A1 of the import sheet and its data further down,
            ' as F56 shows.
            Assert.AreEqual("<csv>", wbk.Sheets("Import and Edit Here").Range("A1").Value)
            Assert.AreEqual("0.412", wbk.Sheets("Import and Edit Here").Range("F56").Value)
            Assert.IsTrue(wbk.Application.Visible And wbk.Windows(1).Visible)
            ' No AQTemp.csv may be left in the section's folder.
            Assert.IsFalse(File.Exists(Path.Combine(mDir, "AQTemp.csv")))
        Finally
            ' Closed without saving, so the Analyzer workbook stays unchanged for the next test.
            wbk.Close(False)
        End Try
    End Sub

    <Test>
    Public Sub AnalyzerRefusesAlteredFileAndNeedsExcel()
        Using d As New Dialogs()
            Previewed("altered.csv").DownloadToolStripButtonAnalyzer.PerformClick()
            StringAssert.StartsWith("File Cannot Be Opened", d.Seen.Single)
        End Using
        Try
            ' Pointing the current version key at version 9 makes the Analyzer report an early
            ' Excel; removing the whole key tree makes it report Excel missing.
            Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("Excel.Application\CurVer").SetValue("", "Excel.Application.9")
            Using d As New Dialogs()
                Previewed("section.csv").DownloadToolStripButtonAnalyzer.PerformClick()
                StringAssert.StartsWith("Early Excel Version Found", d.Seen.Single)
            End Using
            Microsoft.Win32.Registry.ClassesRoot.DeleteSubKeyTree("Excel.Application")
            Using d As New Dialogs()
                Previewed("section.csv").DownloadToolStripButtonAnalyzer.PerformClick()
                StringAssert.StartsWith("Excel Not Found", d.Seen.Single)
            End Using
        Finally
            ' Finally reinstalls the keys even when an assert fails, so later tests find Excel
            ' again.
            RunScript("stubs/Excel/install.sh")
        End Try
    End Sub

    <Test>
    Public Sub ExportWritesSectionToChosenExcelFile()
        Dim seen As New List(Of String)
        ' A timer of its own replaces Dialogs here, because the file dialog needs its Save button
        ' pressed rather than a DialogResult set.
        Using t As New Timer With {.Interval = 300}
            ' The file dialog is answered with its Save button (it keeps the offered name and
            ' folder); any other window is closed and its text kept.
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(w) w.Modal).ToList()
                                       ' AllControls searches nested controls too, and & is
                                       ' removed because it only marks the button's access key.
                                       Dim save As Button = AllControls(f).OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Save")
                                       If save IsNot Nothing Then
                                           save.PerformClick()
                                       Else
                                           seen.Add(f.Text)
                                           f.DialogResult = DialogResult.OK
                                       End If
                                   Next
                               End Sub
            t.Start()
            Previewed("section.csv").ExportExcelFileToolStripMenuItem.PerformClick()
        End Using
        ' Any window other than the file dialog fails the test.
        Assert.IsEmpty(seen)
        ' The offered name is the section's own with .xls, saved in the home folder.
        Dim wbk As Excel._Workbook = GetObject(Path.Combine(mDir, "section.xls"))
        Try
            Assert.AreEqual("LorbeTro Pro Plus", wbk.Sheets(1).Range("A2").Value)
            Assert.AreEqual("0.412", wbk.Sheets(1).Range("F56").Value)
        Finally
            wbk.Close(False)
        End Try
    End Sub

    <Test>
    Public Sub CheckForUpdatesStoresLatestVersionsAndDate()
        Dim f = Explorer()
        With Global.NordaDex.My.Settings
            ' The last check date is set far back, so the check finishing shows as the date
            ' becoming today.
            .UpdateLastDate = #1/1/2000#
            .DataLinkLatestVersion = ""
            Using d As New Dialogs()
                f.CheckForUpdatesToolStripMenuItem.PerformClick()
                ' WaitFor only waits; the asserts after it decide the result.
                WaitFor(Function() .UpdateLastDate = Today)
                Assert.IsEmpty(d.Seen)
            End Using
            Assert.IsTrue(Global.NordaDex.My.MyProject.Forms.frmCheckforUpdate.Visible)
            ' The latest boot and firmware versions for each model and the program's latest
            ' version are all stored from the update site.
            Assert.AreEqual({"2.0.1", "2.0.0", "1.37", "1.21", "3.0.0.0"},
                            {.APPLatestBootVersion, .APPLatestFirmwareVersion, .AQPLatestFirmwareVersion, .A5KLatestFirmwareVersion, .DataLinkLatestVersion})
        End With
    End Sub

    <Test>
    Public Sub StartupPromptOpensCheckWhenIntervalHasPassed()
        Global.NordaDex.My.Settings.UpdateInterval = "Every Week"
        ' Eight days since the last check is past a weekly interval, so opening the explorer asks
        ' whether to check, and Yes opens the check window.
        Global.NordaDex.My.Settings.UpdateLastDate = Today.AddDays(-8)
        Using d As New Dialogs(DialogResult.Yes)
            Explorer()
            WaitFor(Function() Global.NordaDex.My.Settings.UpdateLastDate = Today)
            StringAssert.StartsWith("Check for Update?", d.Seen.Single)
            Assert.IsTrue(Global.NordaDex.My.MyProject.Forms.frmCheckforUpdate.Visible)
            Assert.AreEqual("Every Week", Global.NordaDex.My.Settings.UpdateInterval)
        End Using
    End Sub

    <Test>
    Public Sub UnreachableUpdateSiteIsReported()
        ' A port just found free has nothing listening on it, so the check cannot connect.
        Global.NordaDex.My.Settings.UpdateLocation = "http://127.0.0.1:" & FreePort() & "/"
        Global.NordaDex.My.Settings.DataLinkLatestVersion = "old"
        Using d As New Dialogs()
            Explorer().CheckForUpdatesToolStripMenuItem.PerformClick()
            WaitFor(Function() d.Seen.Count > 0)
            Assert.IsNotEmpty(d.Seen)
            Assert.IsTrue(Global.NordaDex.My.MyProject.Forms.frmCheckforUpdate.Visible)
        End Using
        ' A failed check leaves the stored latest version as it was.
        Assert.AreEqual("old", Global.NordaDex.My.Settings.DataLinkLatestVersion)
    End Sub

    Private Function Explorer() As Global.NordaDex.frmMainExplorer
        ' The default form instance, so the tests and the program share one explorer, which
        ' CloseWindows disposes.
        Dim f = Global.NordaDex.My.MyProject.Forms.frmMainExplorer
        f.Show()
        ' A short pump lets Load run before the caller uses the form.
        Dialogs.Pump(300)
        Return f
    End Function

    ''' <summary>The explorer with the home folder opened and the file in it selected, so it is previewed.</summary>
    Private Function Previewed(ByVal name As String) As Global.NordaDex.frmMainExplorer
        Dim f = Explorer()
        ExplorerTests.SelectFile(f, name, f.TreeView.TopNode)
        Return f
    End Function

    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        Dim until As Date = Now.AddSeconds(20)
        ' Gives up after 20 seconds without failing; callers assert afterwards.
        Do Until done() Or Now > until
            Dialogs.Pump(100)
        Loop
    End Sub

    Private Shared Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        ' Depth-first: each child comes before its own descendants.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    Friend Shared Function FreePort() As Integer
        ' Binding to port 0 makes the system choose a free port, which is read back before the
        ' listener is stopped.
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
    End Function

    Private Sub RunScript(ByVal script As String)
        ' Waits for the script to finish, so its work is done before the test goes on.
        Process.Start("bash", """" & Path.Combine(mRepo, script) & """").WaitForExit()
    End Sub

End Class
