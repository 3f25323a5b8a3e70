Partial Class frmMainUpdate
    Inherits System.Windows.Forms.Form

    Public WithEvents optProPreviousVersion As System.Windows.Forms.RadioButton
    Public WithEvents optProCurrentVersion As System.Windows.Forms.RadioButton
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents btnConnectLorbeTroHelp As System.Windows.Forms.Button
    Public WithEvents ComPortLbl As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents pgbLoadLowProgressBar As System.Windows.Forms.ProgressBar
    Public WithEvents btnConnectLorbeTroCancel As System.Windows.Forms.Button
End Class
