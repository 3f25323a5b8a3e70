Option Strict Off
Option Explicit On

Public Class DataSet1
    Inherits Global.System.Data.DataSet
    Public Sub New()
        MyBase.New
        ' DataSetName also becomes the root element name when the set is written as XML.
        Me.DataSetName = "DataSet1"
    End Sub
End Class
