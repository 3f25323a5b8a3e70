' Temporary placeholders until the Section Explorer's forms and methods are written.
Public Class frmDataLinkSettings
    Inherits Form
    Friend WithEvents cbxSearchForProPlusOnStartup As New CheckBox
End Class
