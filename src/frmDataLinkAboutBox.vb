''' <summary>
''' Shows an About dialog that fills its caption and labels from the assembly's information when
''' loaded and picks a version line based on whether the app runs as a ClickOnce deployment. The OK
''' button closes it, and the release-notes button loads an HTML file from the application folder
''' into the embedded browser and resizes the form.
''' </summary>
Public NotInheritable Class frmDataLinkAboutBox

    Private Sub frmDataLinkAboutBox_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Dim applicationTitle As String
        Dim applicationVersion As String = Nothing
        ' An empty Title falls back to the assembly name without its extension, so the caption
        ' never reads just "About ".
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", applicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        ' CurrentDeployment is read only inside this branch because accessing it outside a
        ' ClickOnce deployment throws.
        If System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then
            ' Display version number for ClickOnce deployment.
            applicationVersion = System.Deployment.Application.ApplicationDeployment.CurrentDeployment.CurrentVersion.ToString
            ' Both the deployment version and the assembly version are shown because they can
            ' differ.
            Me.LabelVersion.Text = "DataLink Network Deployed Version: " + applicationVersion _
                         + vbNewLine + "DataLink Application Version: " + My.Application.Info.Version.ToString
        Else
            ' Display version number for non-ClickOnce deployment.
            applicationVersion = My.Application.Info.Version.ToString
                Me.LabelVersion.Text = "DataLink Application Version: " + applicationVersion
        End If
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub OKButton_Click(sender As System.Object, e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub btnReleaseNotes_Click(sender As Object, e As EventArgs) Handles btnReleaseNotes.Click
        ' Display release notes
        Dim relnotes As String = Nothing
        ' The notes file is looked up beside the executable, and its existence is not checked
        ' before navigating.
        relnotes = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "datalinkreleasenotes.htm")
        WebBrowserAboutReleaseNotes.Navigate(relnotes)
        ' Each click sets the form to 600 by 600, whatever size it had before.
        Me.Height = 600
        Me.Width = 600
    End Sub
End Class
