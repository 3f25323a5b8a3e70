''' <summary>
''' Layout, grids and data bindings are all set up in InitializeComponent. The caller fills
''' LorbeTroProOutputDataSet with the section before Show.
''' </summary>
Public Class frmFrontSheet

    ''' <summary>
    ''' DataGridView1 is bound to the data set with no table named, so it is given the FrontSheet
    ''' table here, with a column for each field.
    ''' </summary>
    Private Sub frmFrontSheet_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        DataGridView1.AutoGenerateColumns = True
        DataTableFrontSheetBindingSource.DataMember = "FrontSheet"
    End Sub

End Class
