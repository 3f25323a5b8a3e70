' Provides a reusable OK/Cancel dialog. Callers set its caption, message, checkbox and button
' labels through write-only properties, show it, then read the dialog result and the checkbox
' state.
Option Explicit On
Option Strict On
Public Class frmMessageDialog


    ''' <summary>
    ''' Sets the form's title bar caption.
    ''' </summary>
    Friend WriteOnly Property propDialogText() As String
        Set(ByVal value As String)
            Me.Text = value
        End Set

    End Property

    Friend WriteOnly Property propMessageText() As String
        Set(ByVal value As String)
            Me.lblMessage.Text = value
        End Set
    End Property

    Friend WriteOnly Property propCheckBoxText() As String
        Set(ByVal value As String)
            Me.CheckBox1.Text = value
        End Set
    End Property

    Friend WriteOnly Property propOKButtonText() As String
        Set(ByVal value As String)
            Me.OK_Button.Text = value
        End Set
    End Property

    Friend WriteOnly Property propCancelButtonText() As String
        Set(ByVal value As String)
            Me.Cancel_Button.Text = value
        End Set
    End Property
    ''' <summary>
    ''' CStr on the Boolean yields "True" or "False", so callers get the checkbox state as text
    ''' rather than as a Boolean.
    ''' </summary>
    Friend ReadOnly Property propChecked() As String
        Get
            Return CStr(Me.CheckBox1.Checked())
        End Get
    End Property

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        ' Assigning DialogResult makes ShowDialog return OK to the caller; Cancel_Button_Click
        ' mirrors this with Cancel.
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
        End If
    End Sub

End Class
