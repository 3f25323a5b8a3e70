''' <summary>
''' Layout, grids and data bindings are all set up in InitializeComponent. The caller fills
''' LorbeTroProOutputDataSet with the section before Show.
''' </summary>
Public Class frmFrontSheet

    ''' <summary>
    ''' Each grid is bound straight to its table of the data set: DataGridView1's binding names no
    ''' table, so it gets the FrontSheet table with a column for each field, and Mono does not
    ''' resolve the chained binding sources the designer gives DataGridView2.
    ''' </summary>
    Private Sub frmFrontSheet_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        DataGridView2.DataSource = LorbeTroProOutputDataSet
        DataGridView2.DataMember = "SectionSummary"
        DataGridView1.AutoGenerateColumns = True
        DataGridView1.DataSource = LorbeTroProOutputDataSet
        DataGridView1.DataMember = "FrontSheet"
    End Sub

End Class
