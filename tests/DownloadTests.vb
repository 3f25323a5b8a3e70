Imports System.Drawing

''' <summary>
''' The Download dialog's jobs against the LorbeTro stand-in (stubs/Instrument), which each test
''' starts with stubs/start-instrument.sh on its own serial link and a fresh copy of
''' tests/data/sections. The test process needs MONO_CONFIG=stubs/mono-serial.config (tests/run.sh).
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class DownloadTests

    ''' <summary>
    ''' The same device path goes to the instrument process as its PORT argument and to both port
    ''' settings in StartInstrument, so every dialog in these tests opens the port the instrument
    ''' answers on.
    ''' </summary>
    Private Const Link As String = "/dev/ttyUSB0"
    ''' <summary>
    ''' The bash process running the start script; its redirected standard input works as the
    ''' instrument's Download key, where each line written sends the section with that number, and
    ''' its standard output carries the start line that StartInstrument waits for.
    ''' </summary>
    Private mInstrument As Process
    ''' <summary>
    ''' A new temporary folder per test holds the instrument's section files; the dialog's saved
    ''' files go in a subfolder of it, so one recursive delete in StopInstrument clears both.
    ''' </summary>
    Private mSections As String
    Private mSaved As String
    ''' <summary>
    ''' Kept so StopInstrument can close a dialog that a test left open.
    ''' </summary>
    Private mDialog As frmDownloadDialog

    <SetUp>
    Public Sub StartInstrument()
        ' Three levels above the test output folder is the repository root, where the start script
        ' lives.
        Dim root As String = Path.GetFullPath(Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", ".."))
        mSections = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "lorbetro-" & Guid.NewGuid.ToString("N"))).FullName
        ' The instrument only takes files directly in its folder whose names end in .csv, so files
        ' saved into this subfolder never become sections.
        mSaved = Directory.CreateDirectory(Path.Combine(mSections, "saved")).FullName
        Dim ready As New Threading.ManualResetEvent(False)
        ' No serial or ID argument is passed, so the instrument keeps its defaults P3000001 and
        ' LORBETRO-1, which the tests check; both paths are quoted for bash in case they hold
        ' spaces.
        mInstrument = Process.Start(New ProcessStartInfo("bash", """" & root & "/stubs/start-instrument.sh"" " & Link & " """ & mSections & """") With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
        ' The instrument prints its start line only after opening its port and numbering its
        ' sections, so this event marks the moment the dialog can talk to it; e.Data is Nothing
        ' when the output stream ends.
        AddHandler mInstrument.OutputDataReceived, Sub(s, e) If e.Data IsNot Nothing AndAlso e.Data.StartsWith("LorbeTro") Then ready.Set()
        ' The handler is attached before reading begins, so the start line cannot arrive unseen.
        mInstrument.BeginOutputReadLine()
        ' The wait is bounded, so an instrument that never starts fails the test instead of
        ' hanging it.
        Assert.IsTrue(ready.WaitOne(90000), "the instrument stand-in did not start")

        ' Both port settings point at the link and every automatic search is off, so opening the
        ' dialog searches nothing unless a test turns SearchForProPlus on first; the XML log is
        ' switched on for the manual download test to read.
        With Global.NordaDex.My.Settings
            .PortName = Link
            .AQPPortName = Link
            .LorbeTroModel = "LorbeTro Pro Plus"
            .SearchForProPlus = False
            .SearchForMultipleAPP = False
            .APPManualDownload = False
            .RemindToUpDateLater = False
            .ImportToFolderPath = mSaved
            .HomeFolderPath = mSaved
            .WriteXMLDownloadLog = True
        End With
    End Sub

    <TearDown>
    Public Sub StopInstrument()
        ' Closing can ask whether to save the data view; the helper answers No so teardown never
        ' blocks on it.
        If mDialog IsNot Nothing AndAlso Not mDialog.IsDisposed Then
            Using d As New Dialogs(DialogResult.No)
                mDialog.Close()
            End Using
        End If
        ' Section views opened from the file link would outlive the test; the list is copied
        ' because closing a form changes Application.OpenForms.
        For Each f As Form In Application.OpenForms.OfType(Of frmSectionView).ToList()
            f.Close()
        Next
        ' The downloads refresh the Explorer through its default instance; the next test starts without it.
        Global.NordaDex.My.MyProject.Forms.frmMainExplorer = Nothing
        ' kill sends its default termination signal to the script's process; the wait afterwards
        ' is capped at 10 seconds.
        Process.Start("kill", mInstrument.Id.ToString).WaitForExit()
        mInstrument.WaitForExit(10000)
        ' Recursive, so the saved subfolder and everything downloaded go too.
        Directory.Delete(mSections, True)
        ' Restores the default setting values, undoing the ports, folders, model and window place
        ' that the tests set.
        Global.NordaDex.My.Settings.Reset()
    End Sub

    ''' <summary>Shows a new dialog (its Load and Shown run) with short delays between commands.</summary>
    Private Function Open() As frmDownloadDialog
        mDialog = New frmDownloadDialog()
        mDialog.nudWriteDelay.Value = 1
        mDialog.nudDeleteDelay.Value = 1
        mDialog.Show()
        ' Half a second of message pumping lets Load, Shown and any port traffic they start finish
        ' before the test acts on the form.
        Dialogs.Pump(500)
        Return mDialog
    End Function

    ''' <summary>
    ''' The name is built as SECT0 plus the number, so Section(2) reads SECT02.CSV; it only fits
    ''' one-digit numbers, and it reads the instrument's own copy for comparing with what the dialog
    ''' saved.
    ''' </summary>
    Private Function Section(ByVal n As Integer) As String
        Return File.ReadAllText(Path.Combine(mSections, "SECT0" & n & ".CSV"))
    End Function

    ''' <summary>
    ''' Polls the condition with the message loop running, for up to 10 seconds, and returns its
    ''' last value, so a caller's assert fails rather than hangs when time runs out; it is needed
    ''' where the instrument process acts on a command after the click has returned, such as
    ''' deleting a file.
    ''' </summary>
    Private Function Waited(ByVal condition As Func(Of Boolean)) As Boolean
        Dim until As Date = Now.AddSeconds(10)
        Do Until condition() OrElse Now > until
            Dialogs.Pump(100)
        Loop
        Return condition()
    End Function

    <Test>
    Public Sub OpeningSearchesForTheProPlusAndListsItsSections()
        Using d As New Dialogs()
            ' Turned on before Open, so the search and the section list happen while the dialog
            ' opens rather than on a button.
            Global.NordaDex.My.Settings.SearchForProPlus = True
            Dim f As frmDownloadDialog = Open()

            Assert.Contains(Link, f.cbxAQPCOMPort.Items)
            ' 19200 is the speed the instrument opens its port at.
            Assert.AreEqual("19200", f.ToolStripBaudRateStatusLabel2.Text)
            Assert.AreEqual("P3000001", f.lblSerialNumber.Text)
            Assert.AreEqual("LORBETRO-1", f.cbxLorbeTroID.Text)
            Assert.AreEqual(2, f.dgvSectionList.RowCount)
            ' Cells 0 to 5 follow the instrument's section list entry in order: number, Section
            ' ID, User ID, begin time, vertical count and Q; row 1 is section 2.
            Assert.AreEqual({"2", "BEARCRK02", "KL", "1/18/2012 13:05", "6", "10.43"},
                            f.dgvSectionList.Rows(1).Cells.Cast(Of DataGridViewCell).Take(6).Select(Function(c) c.Value).ToArray())
            ' Cell 6 is the row's tick box, ticked once the row is listed.
            Assert.AreEqual(True, f.dgvSectionList.Rows(1).Cells(6).Value)
        End Using
    End Sub

    <Test>
    Public Sub ClosingOffersToSaveOnceAndKeepsThePlace()
        ' No answers the save question; one window seen proves it is asked exactly once.
        Using d As New Dialogs(DialogResult.No)
            Dim f As frmDownloadDialog = Open()
            f.rtbDownloadDialogDataView.Text = "unsaved"
            f.Location = New Point(123, 45)
            f.btnClose.PerformClick()
            Assert.AreEqual(1, d.Seen.Count)
        End Using
        ' Reload reads the stored settings back, so the assert passes only if closing saved the
        ' location rather than only changing it in memory.
        Global.NordaDex.My.Settings.Reload()
        Assert.AreEqual(New Point(123, 45), Global.NordaDex.My.Settings.frmDownloadDialogLocation)
    End Sub

    <Test>
    Public Sub SearchForProPlusAndRefreshFillTheList()
        Using d As New Dialogs()
            Dim f As frmDownloadDialog = Open()
            ' Turned on after Open, so it is the Get Section List click, not opening, that
            ' searches and then shows the found port.
            Global.NordaDex.My.Settings.SearchForProPlus = True
            f.btnGetSectionList.PerformClick()
            Assert.AreEqual(2, f.dgvSectionList.RowCount)
            Assert.AreEqual(Link, f.ToolStripStatusDownloadCOMPortLabel2.Text)

            ' Clearing the rows first proves Refresh fills the list itself.
            f.dgvSectionList.Rows.Clear()
            f.btnRefresh.PerformClick()
            Assert.AreEqual(2, f.dgvSectionList.RowCount)
        End Using
    End Sub

    <Test>
    Public Sub DownloadSectionsSavesTheCheckedRowsUnderTheChosenName()
        Using d As New Dialogs()
            Dim f As frmDownloadDialog = Open()
            f.btnGetSectionList.PerformClick()
            Assert.AreEqual("LORBETRO-1", f.cbxLorbeTroID.Text)
            ' Row 1 is unticked, so only section 1 is downloaded.
            f.dgvSectionList.Rows(1).Cells(6).Value = False
            f.cbxSectionID.Checked = True
            f.cbxUserID.Checked = True
            f.ckbxLorbeTroID.Checked = True
            f.cbxDateTime.Checked = False
            f.cbxUseSIDAsSubFolder.Checked = False
            ' The example name joins Section ID, User ID and instrument ID with underscores, and
            ' the hyphen in LORBETRO-1 comes out as an underscore; with the date off and no
            ' subfolder, the file lands directly in the saved folder.
            Assert.AreEqual("MILLCRK01_JS_LORBETRO_1.csv", f.lblExample.Text)
            ' Row 0's Q cell is emptied; the download below still saves the section.
            f.dgvSectionList.Rows(0).Cells(5).Value = Nothing

            f.btnDownloadSelectedSections.PerformClick()

            Dim saved As String = Path.Combine(mSaved, "MILLCRK01_JS_LORBETRO_1.csv")
            ' The saved file must equal the instrument's own file, so the section arrives
            ' unchanged.
            Assert.AreEqual(Section(1), File.ReadAllText(saved))
            Assert.AreEqual(saved, f.dgvSectionList.Rows(0).Cells(7).Value)
            ' A saved row gets its path in cell 7 and a light green first cell; the unticked row
            ' gets no path.
            Assert.AreEqual(Color.LightGreen, f.dgvSectionList.Rows(0).Cells(0).Style.BackColor)
            Assert.IsNull(f.dgvSectionList.Rows(1).Cells(7).Value)
            Assert.AreEqual(1, Directory.GetFiles(mSaved, "*.csv").Length)
        End Using
    End Sub

    <Test>
    Public Sub ASectionTheInstrumentNoLongerHasIsMarkedNotDownloaded()
        ' Any window that opens is answered Yes.
        Using d As New Dialogs(DialogResult.Yes)
            Dim f As frmDownloadDialog = Open()
            f.btnGetSectionList.PerformClick()
            f.tbcDownloadDialog.SelectedTab = f.TabPageControls
            f.nudSectionNumber.Value = 2
            ' The instrument drops section 2 from its list and deletes its file, while the
            ' dialog's grid still lists it.
            f.btnDelSect.PerformClick()

            ' The dialog asks for section 2, the instrument's SendSection sends nothing for a
            ' number it no longer has, and the row is marked Not Downloaded in dark gray with no
            ' file saved.
            f.btnDownloadSelectedSections.PerformClick()

            Assert.AreEqual("Not Downloaded", f.dgvSectionList.Rows(1).Cells(7).Value)
            Assert.AreEqual(Color.DarkGray, f.dgvSectionList.Rows(1).Cells(0).Style.BackColor)
            Assert.AreEqual(1, Directory.GetFiles(mSaved, "*.csv").Length)
        End Using
    End Sub

    <Test>
    Public Sub DeleteSectionsAndManualDeleteRemoveThemFromTheInstrument()
        Using d As New Dialogs(DialogResult.Yes)
            Dim f As frmDownloadDialog = Open()
            f.btnGetSectionList.PerformClick()
            Assert.IsTrue(Waited(Function() f.dgvSectionList.RowCount = 2))
            f.dgvSectionList.Rows(0).Cells(6).Value = False
            ' With row 0 unticked only section 2 is deleted; its file vanishes once the instrument
            ' handles the command, which is why the check waits.
            f.btnDeleteSelected.PerformClick()
            Assert.IsTrue(Waited(Function() Not File.Exists(Path.Combine(mSections, "SECT02.CSV"))))
            ' A deleted row shows X in its first cell, and section 1's file is untouched.
            Assert.AreEqual("X", f.dgvSectionList.Rows(1).Cells(0).Value)
            Assert.IsTrue(File.Exists(Path.Combine(mSections, "SECT01.CSV")))
            f.btnDownloadSelectedSections.PerformClick()
            ' Row 0 is unticked and row 1 is deleted, so nothing is downloaded.
            Assert.AreEqual("Downloaded Complete: 0 sections downloaded.", f.lblDownLoadDialogStatus.Text)
            ' Select All ticks the deleted row again: Download Sections passes over it.
            f.cbxSelectAll.Checked = False
            ' Unticking then ticking Select All ticks every row; the deleted row is among them,
            ' yet only section 1 comes down.
            f.cbxSelectAll.Checked = True
            f.btnDownloadSelectedSections.PerformClick()
            Assert.AreEqual("Downloaded Complete: 1 sections downloaded.", f.lblDownLoadDialogStatus.Text)

            f.tbcDownloadDialog.SelectedTab = f.TabPageControls
            f.nudSectionNumber.Value = 1
            ' The manual delete on the Controls tab removes section 1, leaving the instrument with
            ' no sections.
            f.btnDelSect.PerformClick()
            Assert.IsTrue(Waited(Function() Not File.Exists(Path.Combine(mSections, "SECT01.CSV"))))

            ' So does Delete Sections, with the deleted row sorted first.
            f.cbxSelectAll.Checked = False
            f.cbxSelectAll.Checked = True
            f.dgvSectionList.Sort(f.dgvSectionList.Columns(0), ComponentModel.ListSortDirection.Descending)
            f.btnDeleteSelected.PerformClick()
            Assert.AreEqual("X", f.dgvSectionList.Rows(1).Cells(0).Value)
        End Using
    End Sub

    <Test>
    Public Sub ManualDownloadSavesThePushedSectionAndLogsIt()
        ' First a Download Sections on the grid that a model change cleared, then a LorbeTro 5000
        ' section saved through the Save dialog.
        File.WriteAllText(Path.Combine(mSections, "SECT01.CSV"), Section(1).Replace("LorbeTro Pro Plus", "LorbeTro 5000"))
        ' Declared outside the first Using so the second block keeps working on the same dialog.
        Dim f As frmDownloadDialog
        Using ExplorerTests.AnswerFileDialog(Nothing, Nothing)
            f = Open()
            f.btnGetSectionList.PerformClick()
            Assert.IsTrue(Waited(Function() f.dgvSectionList.RowCount = 2))
            ' Switching the model away and back clears the section list, and Download Sections on
            ' the empty grid reports 0 sections.
            f.cbxLorbeTroModel.SelectedItem = "LorbeTro Pro"
            f.cbxLorbeTroModel.SelectedItem = "LorbeTro Pro Plus"
            Assert.AreEqual(0, f.dgvSectionList.RowCount)
            f.btnDownloadSelectedSections.PerformClick()
            Assert.AreEqual("Downloaded Complete: 0 sections downloaded.", f.lblDownLoadDialogStatus.Text)
            f.cbxLorbeTroModel.SelectedItem = "LorbeTro Pro"
            ' The Download key for section 1 is pressed before the Manual Download click, so the
            ' pushed section is already underway when the dialog starts listening.
            mInstrument.StandardInput.WriteLine("1")
            f.btnManualDownload.PerformClick()
        End Using
        ' After the manual download, the Save To box shows the saved folder.
        Assert.AreEqual(mSaved, f.tbxSaveToFolder.Text)

        Using d As New Dialogs()
            f.cbxSectionID.Checked = True
            f.cbxUserID.Checked = False
            f.ckbxLorbeTroID.Checked = False
            f.cbxDateTime.Checked = True
            ' Section 2 is pushed this time; with Section ID and date on, its name is the Section
            ' ID plus the begin time with its slashes and colon dropped, as the expected name
            ' below shows.
            mInstrument.StandardInput.WriteLine("2")

            f.btnManualDownload.PerformClick()

            Dim saved As String = Path.Combine(mSaved, "BEARCRK02_1182012_1305.csv")
            Assert.AreEqual(Section(2), File.ReadAllText(saved))
            Assert.AreEqual(saved, f.LinkLabelFileLink.Text)
            ' The XML log in the saved folder gains an element holding the saved file's path.
            StringAssert.Contains("<LorbeTroProPlus>" & vbCrLf & "<filepath>" & saved & "</filepath>", File.ReadAllText(Path.Combine(mSaved, "DataLinkDownloadLog.xml")))

            ' OnLinkClicked is protected, so it is called by reflection to raise LinkClicked as a
            ' real click would; exactly one section view must open, showing the saved file.
            GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(
                f.LinkLabelFileLink, {New LinkLabelLinkClickedEventArgs(f.LinkLabelFileLink.Links(0))})
            Assert.AreEqual(saved, Application.OpenForms.OfType(Of frmSectionView).Single().propFilePath)

            ' A section shorter than 23 lines is saved under the fallback name.
            File.WriteAllText(Path.Combine(mSections, "SECT02.CSV"), "<csv>" & vbCrLf & "LorbeTro Pro Plus, Section Measurement Report" & vbCrLf & "</csv>" & vbCrLf)
            ' The section file was just rewritten shorter than 23 lines, and the dialog saves it
            ' as Section3 with no extension; Section(2) now reads that short file.
            mInstrument.StandardInput.WriteLine("2")
            f.btnManualDownload.PerformClick()
            Assert.AreEqual(Section(2), File.ReadAllText(Path.Combine(mSaved, "Section3")))
        End Using
    End Sub

    <Test>
    Public Sub ControlsTabButtonsTalkToTheInstrument()
        Using d As New Dialogs()
            Dim f As frmDownloadDialog = Open()
            f.tbcDownloadDialog.SelectedTab = f.TabPageControls
            ' Search for the Pro Plus and Send VR each report, in their own status label, where
            ' the instrument was found.
            f.btnSearchForAPP.PerformClick()
            Assert.AreEqual("Search Finished. LorbeTro Pro Plus found.", f.tssDownloadDialogStatus.Text)
            f.btnSendVR.PerformClick()
            Assert.AreEqual("Search Finished. Pro Plus found on " & Link, f.lblDownLoadDialogStatus.Text)

            f.nudSectionNumber.Value = 2
            f.btnSendReceiveCSV.PerformClick()
            Assert.AreEqual("Section ID:, BEARCRK02", f.rtbDownloadDialogDataView.Lines(7))

            f.btnCloseCOMPort.PerformClick()
            Assert.IsFalse(f.SerialPortDownload.IsOpen)
            ' None of these buttons may open a window.
            Assert.IsEmpty(d.Seen)
        End Using
    End Sub

    <Test>
    Public Sub DebugSendReceivePortAndBaudBoxesWork()
        Using d As New Dialogs()
            Dim f As frmDownloadDialog = Open()
            f.tbcDownloadDialog.SelectedTab = f.TabPageControls
            f.cbxCOMPorts.SelectedItem = Link
            ' Picking a port relabels the close button with that port's name.
            Assert.AreEqual("Close " & Link, f.btnCloseCOMPort.Text)
            f.cbxBaudRate.SelectedItem = "38400"
            ' The baud box writes straight into the settings.
            Assert.AreEqual(38400, Global.NordaDex.My.Settings.BaudRate)

            f.cbxDebugStringToSend.SelectedIndex = 1
            ' Choosing the second preset updates the byte count label.
            Assert.AreEqual("11", f.lblBytes.Text)
            f.btnSendRecv.PerformClick()
            ' The reply holds the section list entry for section 1, so the chosen preset asks for
            ' the list.
            StringAssert.Contains("<section>1,MILLCRK01,JS,", f.rtbDownloadDialogMessage.Text)

            ' Typed text is sent as is; the instrument reads the number after the first > with
            ' Val, so 02</delsect> gives 2 and SECT02.CSV is deleted after the click returns,
            ' hence the wait.
            f.cbxDebugStringToSend.Text = "<delsect>02</delsect>"
            f.btnSend.PerformClick()
            Assert.IsTrue(Waited(Function() Not File.Exists(Path.Combine(mSections, "SECT02.CSV"))))
        End Using
    End Sub

    <Test>
    Public Sub SettingsButtonRereadsTheSettings()
        Using d As New Dialogs()
            Dim f As frmDownloadDialog = Open()
            ' The model is changed in the settings, not on the form, so only the Settings button
            ' can bring it in; its window is answered and counted.
            Global.NordaDex.My.Settings.LorbeTroModel = "LorbeTro 5000"
            f.btnSettings.PerformClick()
            Assert.AreEqual(1, d.Seen.Count)
            Assert.AreEqual("LorbeTro 5000", f.cbxLorbeTroModel.Text)
            ' The 5000 model shows 9600 baud and makes the Manual Download button visible.
            Assert.AreEqual("9600", f.ToolStripBaudRateStatusLabel2.Text)
            Assert.AreEqual(Link, f.ToolStripStatusDownloadCOMPortLabel2.Text)
            Assert.IsTrue(f.btnManualDownload.Visible)

            ' With the saved port gone, the Pro takes the first port listed.
            Global.NordaDex.My.Settings.AQPPortName = "/dev/none"
            f.cbxLorbeTroModel.SelectedItem = "LorbeTro Pro"
            ' The saved Pro port matches no listed port, so the first list entry is selected.
            Assert.AreEqual(0, f.cbxAQPCOMPort.SelectedIndex)
        End Using
    End Sub

End Class
