''' <summary>
''' Starts the whole program through its Main. A UI timer, after one second, records whether the
''' explorer's default instance is visible and the full path of its top tree node, then closes the
''' form so Main returns. The test checks that the tree opens at the home folder, compared without
''' trailing slashes, and that the first-start flag ends up cleared.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class StartTests

    <Test>
    Public Sub ProgramStartShowsExplorerWithHomeFolder()
        Dim topNode As String = Nothing
        Dim shown As Boolean = False
        Using d As New Dialogs(), t As New Timer With {.Interval = 1000}
            AddHandler t.Tick, Sub()
                                   t.Stop()
                                   Dim f = Global.NordaDex.My.MyProject.Forms.frmMainExplorer
                                   shown = f.Visible
                                   topNode = f.TreeView.TopNode?.FullPath
                                   f.Close()
                               End Sub
            t.Start()
            Global.NordaDex.My.MyApplication.Main(New String() {})
        End Using
        Assert.IsTrue(shown)
        Assert.AreEqual(Global.NordaDex.My.Settings.HomeFolderPath.TrimEnd("/"c), topNode.TrimEnd("/"c))
        Assert.IsFalse(Global.NordaDex.My.Settings.FirstTimeStartup)
    End Sub

End Class
