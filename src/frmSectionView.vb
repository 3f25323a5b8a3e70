''' <summary>
''' Shows one LorbeTro section file as a chart of its verticals and observations, with their
''' values in the tabs below. propFilePath must be set before Show.
''' </summary>
Public Class frmSectionView

    Public Property propFilePath As String

    ''' <summary>
    ''' The Section Explorer's parser reads the file; its result is copied into this form's own
    ''' data set, so several Section Views can stay open.
    ''' </summary>
    Private Sub frmSectionView_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim strStatus As String

        Me.Text = "Section View - " & propFilePath
        strStatus = frmMainExplorer.ParseLorbeTroOutputToXMLFile(propFilePath, Nothing, False)
        LorbeTroProOutputDataSet.Merge(frmMainExplorer.LorbeTroProOutputDataSet1)
        frmMainExplorer.DrawSectionChart(ChartSection, LorbeTroProOutputDataSet)
        ChartSection.Titles("Title1").Text = strStatus
    End Sub

End Class
