''' <summary>
''' Tests the data-link settings dialog against My.Settings. Each test starts from values saved in
''' SetUp, changes the dialog's controls, and after Reload rereads storage, checks what OK, Cancel
''' or Defaults left behind. ShowSettings opens the dialog's default instance modally and uses a UI
''' timer that fires inside ShowDialog's loop to make the edits and click the button. One test
''' instead opens the dialog from the explorer's menu, which shows it without blocking. Tests that
''' bring up the explorer's default instance set it back to Nothing afterwards, so later tests get a
''' fresh one.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class SettingsTests

    ''' <summary>Opens the settings dialog as the Download dialog does (modal), lets edit change its controls, then clicks the button.</summary>
    Private Shared Function ShowSettings(ByVal edit As Action(Of frmDataLinkSettings), ByVal ok As Boolean) As frmDataLinkSettings
        Dim f = Global.NordaDex.My.MyProject.Forms.frmDataLinkSettings
        ' The timer is started before ShowDialog, which blocks. Its tick runs inside the dialog's
        ' message loop and ends it by clicking a button.
        Using t As New Timer With {.Interval = 300}
            AddHandler t.Tick, Sub()
                                   t.Stop()
                                   edit(f)
                                   If ok Then f.OK_Button.PerformClick() Else f.Cancel_Button.PerformClick()
                               End Sub
            t.Start()
            f.ShowDialog()
        End Using
        ' Returns the same default instance, closed but still readable, so its controls can be
        ' checked.
        Return f
    End Function

    <SetUp>
    Public Sub SaveKnownValues()
        With Global.NordaDex.My.Settings
            .LorbeTroModel = "LorbeTro Pro Plus"
            .BaudRate = 19200
            .WriteToLog = False
            ' Saving makes Reload in each test return these values rather than whatever an earlier
            ' run left.
            .Save()
        End With
    End Sub

    <Test>
    Public Sub OkSavesTheChangedSettings()
        Try
            ' Tools > Settings in the Explorer opens the dialog without waiting for it.
            Global.NordaDex.My.MyProject.Forms.frmMainExplorer.SettingsToolStripMenuItem1.PerformClick()
            Dim f = Global.NordaDex.My.MyProject.Forms.frmDataLinkSettings
            Assert.IsTrue(f.Visible)
            f.cbxLorbeTroModel.Text = "LorbeTro 5000"
            f.cbxBaudRate.Text = "9600"
            f.cbxWriteToLog.Checked = True
            f.OK_Button.PerformClick()
        Finally
            ' Dropping the default instance makes later uses of frmMainExplorer create a new form.
            Global.NordaDex.My.MyProject.Forms.frmMainExplorer = Nothing
        End Try
        ' Reload rereads stored values, so passing asserts prove OK saved them rather than only
        ' changing them in memory.
        Global.NordaDex.My.Settings.Reload()
        Assert.AreEqual("LorbeTro 5000", Global.NordaDex.My.Settings.LorbeTroModel)
        Assert.AreEqual(9600, Global.NordaDex.My.Settings.BaudRate)
        Assert.IsTrue(Global.NordaDex.My.Settings.WriteToLog)
    End Sub

    <Test>
    Public Sub CancelDiscardsAndTheNextOpeningShowsTheSavedValues()
        Dim f = ShowSettings(Sub(x)
                                 x.cbxLorbeTroModel.Text = "LorbeTro Pro"
                                 x.cbxWriteToLog.Checked = True
                             End Sub, False)
        Assert.AreEqual("LorbeTro Pro Plus", Global.NordaDex.My.Settings.LorbeTroModel)
        Assert.IsFalse(Global.NordaDex.My.Settings.WriteToLog)
        ' The dialog is only hidden, so its controls must be back to the settings for the next opening.
        Assert.AreEqual("LorbeTro Pro Plus", f.cbxLorbeTroModel.Text)
        Assert.IsFalse(f.cbxWriteToLog.Checked)
    End Sub

    <Test>
    Public Sub DefaultsShowsAndOkSavesTheExplorersDefaults()
        Global.NordaDex.My.Settings.LorbeTroModel = "LorbeTro 5000"
        Global.NordaDex.My.Settings.UpdateInterval = "Every Day"
        Global.NordaDex.My.Settings.FirstTimeStartup = False ' as after the first start, which greets the user
        Global.NordaDex.My.Settings.Save()
        Dim shownModel As String = Nothing
        Try
            ShowSettings(Sub(f)
                             f.btnDefaults.PerformClick()
                             shownModel = f.cbxLorbeTroModel.Text
                         End Sub, True)
        Finally
            Global.NordaDex.My.MyProject.Forms.frmMainExplorer = Nothing
        End Try
        Global.NordaDex.My.Settings.Reload()
        Assert.AreEqual("LorbeTro Pro Plus", shownModel)
        Assert.AreEqual("LorbeTro Pro Plus", Global.NordaDex.My.Settings.LorbeTroModel)
        ' UpdateInterval was never shown or edited here, yet Defaults plus OK stores its default,
        ' so Defaults covers more than the visible controls.
        Assert.AreEqual("Every 6 Months", Global.NordaDex.My.Settings.UpdateInterval)
    End Sub

End Class
