Imports System.IO.Ports

''' <summary>
''' Edits the program's settings. The controls are bound to My.Settings but write nothing back
''' until OK, so Cancel (or closing the window) leaves the settings as they were.
''' </summary>
Public Class frmDataLinkSettings

    Private Sub frmDataLinkSettings_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        cbxPortName.Items.AddRange(SerialPort.GetPortNames())
    End Sub

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        ReadOrWriteSettings(Me, True)
        My.Settings.Save()
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ' A dialog is only hidden when it closes, so the next ShowDialog would show the unsaved
    ' edits unless the controls are read back from the settings here.
    Private Sub frmDataLinkSettings_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If DialogResult <> DialogResult.OK Then ReadOrWriteSettings(Me, False)
    End Sub

    ''' <summary>
    ''' The reset writes My.Settings at once (the Explorer's own first-start reset); the controls
    ''' then show the defaults.
    ''' </summary>
    Private Sub btnDefaults_Click(sender As System.Object, e As System.EventArgs) Handles btnDefaults.Click
        frmMainExplorer.ResetToDefaultSettings()
        ReadOrWriteSettings(Me, False)
    End Sub

    Private Sub btnBrowseFolder_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowseHomeFolder.Click, btnBrowseImportToFolder.Click
        Dim tbx As TextBox = If(sender Is btnBrowseHomeFolder, tbxHomeFolderPath, tbxImportToFolderPath)
        FolderBrowserDialog1.SelectedPath = tbx.Text
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then tbx.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub btnBrowseAnalyzer_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowseAnalyzer.Click
        OpenFileDialog1.FileName = tbxAnalyzerPath.Text
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then tbxAnalyzerPath.Text = OpenFileDialog1.FileName
    End Sub

    ''' <summary>Writes every bound control's value to My.Settings, or reads it back.</summary>
    Private Sub ReadOrWriteSettings(ByVal ctl As Control, ByVal bWrite As Boolean)
        For Each b As Binding In ctl.DataBindings
            If bWrite Then b.WriteValue() Else b.ReadValue()
        Next
        For Each c As Control In ctl.Controls
            ReadOrWriteSettings(c, bWrite)
        Next
    End Sub

End Class
