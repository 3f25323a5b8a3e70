''' <summary>
''' Shows a LorbeTro output file, or any other file, as plain text. The one default instance is
''' reused, so the text is reloaded each time propFilePath is set.
''' </summary>
Public Class frmLorbeTroOutput

    Private mstrFilePath As String

    Public Property propFilePath As String
        Get
            Return mstrFilePath
        End Get
        Set(ByVal value As String)
            mstrFilePath = value
            Me.Text = "LorbeTro Output - " & value
            Try
                rtbLorbeTroOutput.LoadFile(value, RichTextBoxStreamType.PlainText)
            Catch ex As Exception
                rtbLorbeTroOutput.Text = "The file cannot be shown: " & value & vbCrLf & ex.Message
                WriteToLog("frmLorbeTroOutput: " & value & ": " & ex.Message, False)
            End Try
        End Set
    End Property

End Class
