Option Explicit On
Option Strict On

Imports System.Math
Imports system.text
Imports System.IO
Imports System.Collections

' Summary:
'     A class to compare two addresses in a hex file.
Public Class HexAddressComparer
    Implements IComparer

    ''' <summary>
    ''' Orders records by characters 4 to 7 of their text, case-insensitively. For example,
    ''' "00A0" sorts before "0100".
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
    
        'Return the result of the CaseInsensitiveComparer class.
        Dim comparer As New CaseInsensitiveComparer()
        ' A Nothing item or text shorter than eight characters throws here.
        Return comparer.Compare(x.ToString().Substring(4, 4), y.ToString().Substring(4, 4))
    End Function

End Class
