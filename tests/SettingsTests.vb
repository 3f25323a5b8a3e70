<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class SettingsTests

    ''' <summary>Opens the settings dialog as the Download dialog does, lets edit change its controls, then clicks the button.</summary>
    Private Shared Function ShowSettings(ByVal edit As Action(Of frmDataLinkSettings), ByVal ok As Boolean) As frmDataLinkSettings
        Dim f = Global.NordaDex.My.MyProject.Forms.frmDataLinkSettings
        Using t As New Timer With {.Interval = 300}
            AddHandler t.Tick, Sub()
                                   t.Stop()
                                   edit(f)
                                   If ok Then f.OK_Button.PerformClick() Else f.Cancel_Button.PerformClick()
                               End Sub
            t.Start()
            f.ShowDialog()
        End Using
        Return f
    End Function

    <SetUp>
    Public Sub SaveKnownValues()
        With Global.NordaDex.My.Settings
            .LorbeTroModel = "LorbeTro Pro Plus"
            .BaudRate = 19200
            .WriteToLog = False
            .Save()
        End With
    End Sub

    <Test>
    Public Sub OkSavesTheChangedSettings()
        ShowSettings(Sub(f)
                         f.cbxLorbeTroModel.Text = "LorbeTro 5000"
                         f.cbxBaudRate.Text = "9600"
                         f.cbxWriteToLog.Checked = True
                     End Sub, True)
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

End Class
