<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheckforUpdate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCheckforUpdate))
        Me.btnClose = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.tbxDownloadStatus = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.cbxUpdateInterval = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ProgressBarUpdate = New System.Windows.Forms.ProgressBar()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.LinkLabelReleaseNotes = New System.Windows.Forms.LinkLabel()
        Me.btnRestart = New System.Windows.Forms.Button()
        Me.btnUpdateNow = New System.Windows.Forms.Button()
        Me.WebBrowserCheckForUpdate = New System.Windows.Forms.WebBrowser()
        Me.lblPublishVersion = New System.Windows.Forms.Label()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnDetails = New System.Windows.Forms.Button()
        Me.LinkLabelPublish = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.AutoSize = True
        Me.btnClose.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(578, 2)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(50, 23)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Cancel"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.WebBrowserCheckForUpdate, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPublishVersion, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel5, 0, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 128.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(634, 215)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.Controls.Add(Me.tbxDownloadStatus, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.PictureBox1, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(2, 2)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(630, 66)
        Me.TableLayoutPanel3.TabIndex = 6
        '
        'tbxDownloadStatus
        '
        Me.tbxDownloadStatus.AcceptsReturn = True
        Me.tbxDownloadStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbxDownloadStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxDownloadStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxDownloadStatus.Location = New System.Drawing.Point(60, 8)
        Me.tbxDownloadStatus.Margin = New System.Windows.Forms.Padding(8)
        Me.tbxDownloadStatus.Multiline = True
        Me.tbxDownloadStatus.Name = "tbxDownloadStatus"
        Me.tbxDownloadStatus.ReadOnly = True
        Me.tbxDownloadStatus.Size = New System.Drawing.Size(562, 50)
        Me.tbxDownloadStatus.TabIndex = 6
        Me.tbxDownloadStatus.Text = "Accessing the Internet and checking for a DataLink update. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please wait ..." & _
    ""
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 62)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.Controls.Add(Me.cbxUpdateInterval, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ProgressBarUpdate, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(2, 72)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(630, 27)
        Me.TableLayoutPanel2.TabIndex = 6
        '
        'cbxUpdateInterval
        '
        Me.cbxUpdateInterval.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cbxUpdateInterval.FormattingEnabled = True
        Me.cbxUpdateInterval.Items.AddRange(New Object() {"At Startup", "Every Day", "Every Week", "Every Month", "Every 6 Months"})
        Me.cbxUpdateInterval.Location = New System.Drawing.Point(524, 3)
        Me.cbxUpdateInterval.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxUpdateInterval.MinimumSize = New System.Drawing.Size(91, 0)
        Me.cbxUpdateInterval.Name = "cbxUpdateInterval"
        Me.cbxUpdateInterval.Size = New System.Drawing.Size(104, 21)
        Me.cbxUpdateInterval.TabIndex = 4
        Me.cbxUpdateInterval.Text = My.MySettings.Default.UpdateInterval
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(428, 7)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Look for Updates:"
        '
        'ProgressBarUpdate
        '
        Me.ProgressBarUpdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProgressBarUpdate.Location = New System.Drawing.Point(2, 2)
        Me.ProgressBarUpdate.Margin = New System.Windows.Forms.Padding(2)
        Me.ProgressBarUpdate.Name = "ProgressBarUpdate"
        Me.ProgressBarUpdate.Size = New System.Drawing.Size(422, 23)
        Me.ProgressBarUpdate.TabIndex = 6
        Me.ProgressBarUpdate.Value = 1
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 5
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.LinkLabelReleaseNotes, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.btnRestart, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.btnClose, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.btnUpdateNow, 3, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(2, 150)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(630, 28)
        Me.TableLayoutPanel4.TabIndex = 7
        '
        'LinkLabelReleaseNotes
        '
        Me.LinkLabelReleaseNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkLabelReleaseNotes.Location = New System.Drawing.Point(2, 5)
        Me.LinkLabelReleaseNotes.Margin = New System.Windows.Forms.Padding(2, 5, 2, 0)
        Me.LinkLabelReleaseNotes.Name = "LinkLabelReleaseNotes"
        Me.LinkLabelReleaseNotes.Size = New System.Drawing.Size(240, 23)
        Me.LinkLabelReleaseNotes.TabIndex = 9
        Me.LinkLabelReleaseNotes.TabStop = True
        Me.LinkLabelReleaseNotes.Text = "Click here to view the DataLink Release Notes"
        '
        'btnRestart
        '
        Me.btnRestart.AutoSize = True
        Me.btnRestart.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnRestart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRestart.Location = New System.Drawing.Point(246, 2)
        Me.btnRestart.Margin = New System.Windows.Forms.Padding(2)
        Me.btnRestart.Name = "btnRestart"
        Me.btnRestart.Size = New System.Drawing.Size(105, 24)
        Me.btnRestart.TabIndex = 10
        Me.btnRestart.Text = "Exit DataLink Now"
        Me.btnRestart.UseVisualStyleBackColor = True
        Me.btnRestart.Visible = False
        '
        'btnUpdateNow
        '
        Me.btnUpdateNow.AutoSize = True
        Me.btnUpdateNow.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnUpdateNow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUpdateNow.Enabled = False
        Me.btnUpdateNow.Location = New System.Drawing.Point(355, 2)
        Me.btnUpdateNow.Margin = New System.Windows.Forms.Padding(2)
        Me.btnUpdateNow.Name = "btnUpdateNow"
        Me.btnUpdateNow.Size = New System.Drawing.Size(219, 24)
        Me.btnUpdateNow.TabIndex = 3
        Me.btnUpdateNow.Text = "Install Update the next time DataLink starts"
        Me.btnUpdateNow.UseVisualStyleBackColor = True
        '
        'WebBrowserCheckForUpdate
        '
        Me.WebBrowserCheckForUpdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowserCheckForUpdate.Location = New System.Drawing.Point(2, 219)
        Me.WebBrowserCheckForUpdate.Margin = New System.Windows.Forms.Padding(2, 8, 2, 2)
        Me.WebBrowserCheckForUpdate.MinimumSize = New System.Drawing.Size(15, 16)
        Me.WebBrowserCheckForUpdate.Name = "WebBrowserCheckForUpdate"
        Me.WebBrowserCheckForUpdate.Size = New System.Drawing.Size(630, 118)
        Me.WebBrowserCheckForUpdate.TabIndex = 4
        '
        'lblPublishVersion
        '
        Me.lblPublishVersion.AutoSize = True
        Me.lblPublishVersion.Location = New System.Drawing.Point(2, 101)
        Me.lblPublishVersion.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPublishVersion.Name = "lblPublishVersion"
        Me.lblPublishVersion.Size = New System.Drawing.Size(109, 13)
        Me.lblPublishVersion.TabIndex = 10
        Me.lblPublishVersion.Text = "DataLink Version: NA"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.AutoSize = True
        Me.TableLayoutPanel5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.Controls.Add(Me.btnDetails, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.LinkLabelPublish, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(2, 182)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(630, 27)
        Me.TableLayoutPanel5.TabIndex = 11
        '
        'btnDetails
        '
        Me.btnDetails.AutoSize = True
        Me.btnDetails.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDetails.Location = New System.Drawing.Point(537, 2)
        Me.btnDetails.Margin = New System.Windows.Forms.Padding(2)
        Me.btnDetails.Name = "btnDetails"
        Me.btnDetails.Size = New System.Drawing.Size(91, 23)
        Me.btnDetails.TabIndex = 5
        Me.btnDetails.Text = "Show Details ..."
        Me.btnDetails.UseVisualStyleBackColor = True
        '
        'LinkLabelPublish
        '
        Me.LinkLabelPublish.AutoSize = True
        Me.LinkLabelPublish.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkLabelPublish.Location = New System.Drawing.Point(2, 5)
        Me.LinkLabelPublish.Margin = New System.Windows.Forms.Padding(2, 5, 2, 0)
        Me.LinkLabelPublish.Name = "LinkLabelPublish"
        Me.LinkLabelPublish.Size = New System.Drawing.Size(531, 22)
        Me.LinkLabelPublish.TabIndex = 9
        Me.LinkLabelPublish.TabStop = True
        Me.LinkLabelPublish.Text = "http://www.updates.example/downloads/datalink/datalinkpublish.htm"
        '
        'frmCheckforUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(634, 215)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(577, 254)
        Me.Name = "frmCheckforUpdate"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Check for Updates"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnUpdateNow As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cbxUpdateInterval As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnDetails As System.Windows.Forms.Button
    Friend WithEvents ProgressBarUpdate As System.Windows.Forms.ProgressBar
    Friend WithEvents LinkLabelReleaseNotes As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelPublish As System.Windows.Forms.LinkLabel
    Friend WithEvents tbxDownloadStatus As System.Windows.Forms.TextBox
    Friend WithEvents WebBrowserCheckForUpdate As System.Windows.Forms.WebBrowser
    Friend WithEvents lblPublishVersion As System.Windows.Forms.Label
    Friend WithEvents btnRestart As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
End Class
