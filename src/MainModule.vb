Imports System.IO

Module MainModule

    ''' <summary>
    ''' Appends a timestamped line to the DataLink log when logging is on (or bOverride is set).
    ''' It is called inside Catch blocks, so it never throws.
    ''' </summary>
    Public Sub WriteToLog(ByVal strMessage As String, ByVal bOverride As Boolean)
        Try
            If My.Settings.WriteToLog Or bOverride Then
                File.AppendAllText(Path.Combine(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "DataLinkLog.txt"), _
                                   Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & strMessage & vbCrLf)
            End If
        Catch
        End Try
    End Sub

End Module
