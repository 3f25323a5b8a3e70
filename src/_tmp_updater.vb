' Temporary placeholders until the updater's methods are written.
Partial Class frmMainUpdate
    Sub GetSerialPortNames()
    End Sub
    Sub SetUpdateFiles(n As Integer)
    End Sub
End Class
