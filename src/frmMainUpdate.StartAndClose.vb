' Handles the update form's startup and shutdown. When the form is shown, it logs a start banner
' and loads up to 31 lines of the settings file from the application folder into paSettingsLines.
' It then checks the first six lines for marker text and labels the version options from every
' sixth line. Finally it picks a serial port and calls SetUpdateFiles(3). A missing or invalid
' settings file shows an error and closes the form. Closing the form also closes SerialPortUpdate
' if it is open.
Imports System.IO
Imports System.IO.Ports


Partial Friend Class frmMainUpdate
    Inherits System.Windows.Forms.Form

    Public WithEvents pgbCOMSettingsProgressBar As System.Windows.Forms.ProgressBar
    Public WithEvents optProPlusBETAVersion As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Startup work is done in the Shown handler instead, after the form is displayed.
    ''' </summary>
    Private Sub frmMainUpdate_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frmMainUpdate_Shown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Shown
        Dim strFrmMessage As String
        Dim intReturn As Short
        ' The settings file must sit in the same folder as the running executable.
        Dim strIniFileName As String = My.Application.Info.DirectoryPath & "\AQPUpdate.ini"
        Dim ffile As Integer
        Dim intSettingsLine As Short


        lblConnectInstructions.Text = "Using the LorbeTro's Pro Plus's USB cable, connect the LorbeTro to your PC's USB port."
        lblDiagnosticInstructions.Text = "1 - Turn Off the LorbeTro Pro Plus" & vbCrLf & "2 - PRESS and HOLD down the 'Enter' key on the LorbeTro" & vbCrLf & _
    "3 - Press then release the 'On/Off' key while holding the 'Enter' key" & vbCrLf & "4 - When the LorbeTro turns on, release the 'Enter' key. " & vbCrLf & "The Diagnostics Screen opens:"
        WriteToCommLog(vbCrLf & vbCrLf & "--------------------------------------" & vbCrLf & "Starting Updater: " _
            & System.DateTime.Now.ToString, True, True)

        lblHelpVersion.Text = My.Application.Info.ProductName & " ver. " & My.Application.Info.Version.ToString

        If My.Computer.FileSystem.FileExists(strIniFileName) = True Then

            ' paSettingsLines is filled from index 1, so line numbers in the checks below match
            ' file line numbers.
            intSettingsLine = 1
            ffile = FreeFile()
            FileOpen(ffile, strIniFileName, OpenMode.Input)


            While (Not EOF(ffile) And intSettingsLine <= 31)
                paSettingsLines(intSettingsLine) = LineInput(ffile)
                strFrmMessage = paSettingsLines(intSettingsLine)
                intSettingsLine += 1S
            End While
            FileClose(ffile)
            If InStr(1, paSettingsLines(1), "LorbeTro Pro Updater Settings") < 1 _
                    Or InStr(1, paSettingsLines(2), ".") < 1 Or InStr(1, paSettingsLines(3), "/") < 1 _
                    Or InStr(1, paSettingsLines(4), "ReadMe") < 1 Or InStr(1, paSettingsLines(5), "Lo") < 1 _
                    Or InStr(1, paSettingsLines(6), "Hi") < 1 Then

                strFrmMessage = "The LorbeTro Pro Updater Settings file is corrupt." & vbCr _
                   & "Line 1 reads: " & paSettingsLines(1) & vbCr _
                   & "This does not look like an LorbeTro Pro Update Settings file." & vbCr _
                   & "Your LorbeTro has NOT been updated. The Updater will close."

                intReturn = MsgBox(strFrmMessage, MsgBoxStyle.Critical, "Incorrect Settings file")
                ' Exit Sub after Close stops the rest of the setup, including SetUpdateFiles, from
                ' running.
                Me.Close()
                Exit Sub
            End If
            optProCurrentVersion.Text = paSettingsLines(2)
            optProPreviousVersion.Text = paSettingsLines(8)
            optProPlusCurrentVersion.Text = paSettingsLines(14)
            optProPlusPreviousVersion.Text = paSettingsLines(20)
            optProPlusBETAVersion.Text = paSettingsLines(26)
            optProPlusCurrentVersion.Checked = True

            '--- begin comPort selection here
            pstrPortName = "COM1"
            GetSerialPortNames()

            '----------------------------PORT SELECT iTEM START ------------------------------------

            ComPortLbl.Text = "Please select a COM Port to use from the list above."
            ' With no ports listed, the COM1 default set above is kept.
            If lbxCOMPorts.Items.Count > 0 Then
                pstrPortName = lbxCOMPorts.Items(0)
                lbxCOMPorts.SelectedItem = pstrPortName

            End If

            '----------------------------PORT SELECT iTEM END ------------------------------------

            SerialPortUpdate.PortName = pstrPortName
        Else
            strFrmMessage = "The Updater settings file is not located where expected." & vbCr & "Looking for file: " _
                & strIniFileName & vbCr & "Please contact ALLARIA Instruments for help." & vbCr & _
                "tel. (555) 010-0134 or allaria@evvetix.example" & vbCr & vbCr & _
                "The Updater will exit. Your LorbeTro has not been Updated."
            intReturn = MsgBox(strFrmMessage, MsgBoxStyle.Critical, "Critical Startup File Not Found!")
            Me.Close()
            Exit Sub
        End If
        ' This point is reached only when the settings file exists and passes the checks.
        SetUpdateFiles(3)

    End Sub

    '------------------------------------------------

    Private Sub frmMainUpdate_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Loops until IsOpen reports False, writing a log line before each Close call.
        While SerialPortUpdate.IsOpen = True
            Msg = "Serial Port " & SerialPortUpdate.PortName & " was Open. Closing Port..."
            WriteToCommLog(Msg, True, True)
            SerialPortUpdate.Close()
        End While
    End Sub

End Class
