' Temporary placeholders until the Section Explorer's forms and methods are written.
Public Class frmLorbeTroOutput
    Inherits Form
    Public Property propFilePath As String
End Class
Public Class frmSectionView
    Inherits Form
    Public Property propFilePath As String
End Class
Partial Public Class frmMainExplorer
    Sub TreeNodeSelect(n As TreeNode)
    End Sub
    Sub ClearPreviewChart()
    End Sub
    Function ParseLorbeTroOutputToXMLFile(a As String, b As String, c As Boolean) As String
        Return ""
    End Function
End Class
