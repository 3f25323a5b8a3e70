' Update keys and records of the stand-in LorbeTro, for the firmware Updater wizard (frmMainUpdate).
' Key "su" presses a Pro Plus's Start Update softkey: it sends <su>, then answers each hex record that
' follows with <no> and then <go>, or <us> in place of <go> after the end record (S7, S8 or S9).
' Keys "FW/L" and "FW/H" open a Pro's load menus, whose records are only stored.
' The records received are kept in FOLDER/update.hex (Pro Plus), FW_L.hex or FW_H.hex (Pro).
Imports System.IO

Partial Module Instrument

    ' The file that takes the records; Nothing while no update is open.
    Public UpdateFile As String
    Public ProPlusUpdate As Boolean

    ''' <summary>Presses an update key; False when the line is not one.</summary>
    Function UpdateKey(ByVal key As String) As Boolean
        Select Case key
            Case "su"
                OpenUpdate("update.hex", True)
                Send("<su>")
            Case "FW/L", "FW/H"
                OpenUpdate(key.Replace("/", "_") & ".hex", False)
            Case Else
                Return False
        End Select
        Return True
    End Function

    Sub OpenUpdate(ByVal name As String, ByVal proPlus As Boolean)
        ProPlusUpdate = proPlus
        File.WriteAllText(Path.Combine(Folder, name), "")
        UpdateFile = Path.Combine(Folder, name)
    End Sub

    ''' <summary>Takes one received line that is no command, if an update is open.</summary>
    Sub UpdateRecord(ByVal line As String)
        If UpdateFile Is Nothing OrElse Not line.StartsWith("S") Then Exit Sub
        Dim last As Boolean = line Like "S[789]*"
        File.AppendAllText(UpdateFile, line & vbCrLf)
        If last Then UpdateFile = Nothing
        If ProPlusUpdate Then
            Send("<no>")
            Send(If(last, "<us>", "<go>"))
        End If
    End Sub

End Module
