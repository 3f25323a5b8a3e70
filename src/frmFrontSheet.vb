''' <summary>
''' Layout, grids and data bindings are all set up in InitializeComponent.
''' </summary>
Public Class frmFrontSheet

End Class
