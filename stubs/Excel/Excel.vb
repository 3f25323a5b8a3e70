' Stand-in for Microsoft Excel and its interop types (a host program that cannot be had here).
Namespace Microsoft.Office.Interop.Excel

    Public Class Application
    End Class

    Public Class _Workbook
        Public Property Application As Object
        Public Property Worksheets As Object
        Public Property Sheets As Object
        Public Property Windows As Object
        Public Property ActiveSheet As Object
        Public Sub Close(ByVal SaveChanges As Object)
        End Sub
    End Class

End Namespace
