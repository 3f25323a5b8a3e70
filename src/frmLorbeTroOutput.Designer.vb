<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLorbeTroOutput
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rtbLorbeTroOutput = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'rtbLorbeTroOutput
        '
        Me.rtbLorbeTroOutput.BackColor = System.Drawing.SystemColors.Window
        Me.rtbLorbeTroOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbLorbeTroOutput.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbLorbeTroOutput.Location = New System.Drawing.Point(0, 0)
        Me.rtbLorbeTroOutput.Name = "rtbLorbeTroOutput"
        Me.rtbLorbeTroOutput.ReadOnly = True
        Me.rtbLorbeTroOutput.Size = New System.Drawing.Size(584, 462)
        Me.rtbLorbeTroOutput.TabIndex = 0
        Me.rtbLorbeTroOutput.Text = ""
        Me.rtbLorbeTroOutput.WordWrap = False
        '
        'frmLorbeTroOutput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 462)
        Me.Controls.Add(Me.rtbLorbeTroOutput)
        Me.Name = "frmLorbeTroOutput"
        Me.Text = "LorbeTro Output"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rtbLorbeTroOutput As System.Windows.Forms.RichTextBox
End Class
