' Runs an update check when the form is first shown. It displays the running version, asks
' ClickOnce whether a newer deployment exists, then reads a comma-separated version file from the
' update location and stores the latest version numbers in user settings. The Shown handler runs
' these two checks in order and advances the progress bar between steps. The check enables the
' update button only when ClickOnce reports an update. That button starts an asynchronous
' ClickOnce update, and its progress and completion events then drive the status text, the
' progress bar and the restart prompt.
Imports System.IO
Imports System.Net
Imports System.Deployment.Application

Public Class frmCheckforUpdate
    Private sizeOfUpdate As Long = 0
    Public Msg As String
    ''' <summary>
    ''' WithEvents lets the UpdateProgressChanged and UpdateCompleted handlers below receive this
    ''' object's events. It stays Nothing until BeginUpdate assigns it.
    ''' </summary>
    Private WithEvents ADUpdateAsync As System.Deployment.Application.ApplicationDeployment
    Private pbDoUpdate As Boolean = False

    Private Sub frmCheckforUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub


    ''' <summary>
    ''' Work starts in Shown rather than Load, so the window is already painted before the blocking
    ''' network calls. The Refresh calls repaint it because those calls hold the UI thread.
    ''' </summary>
    Private Sub frmCheckforUpdate_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Dim vDeployedCurrentVersion As String = Nothing

        Me.ProgressBarUpdate.PerformStep() 'Progress 2 of 10
        Me.Refresh()

        Me.WebBrowserCheckForUpdate.Navigate(My.Settings.UpdateLocation & "datalinkpublish.htm")
        Me.LinkLabelPublish.Text = My.Settings.UpdateLocation & "datalinkpublish.htm"
        Me.Refresh()

        ' A ClickOnce install carries a deployment version separate from the assembly version, so
        ' both are shown. Otherwise only the assembly version is available.
        If ApplicationDeployment.IsNetworkDeployed Then
            vDeployedCurrentVersion = ApplicationDeployment.CurrentDeployment.CurrentVersion.ToString
            ' publishversion.
            Me.lblPublishVersion.Text = "Current DataLink Version: Network Deployed (Click Once): " _
                & vDeployedCurrentVersion & vbCrLf _
                & "DataLink Application Version: " & My.Application.Info.Version.ToString
            Me.lblPublishVersion.Refresh()
        Else
            vDeployedCurrentVersion = My.Application.Info.Version.ToString
            ' publishversion.
            Me.lblPublishVersion.Text = "Current DataLink Version: Assembly (CD): " & vDeployedCurrentVersion
            Me.lblPublishVersion.Refresh()
        End If

        ' Both calls block until their network requests finish. The ClickOnce check ends by
        ' filling the progress bar when it returns normally, so the steps that follow it leave the
        ' bar full.
        InstallUpdateSyncWithInfo()
        CheckForCurrentVersion()

        Me.ProgressBarUpdate.PerformStep()
        Me.ProgressBarUpdate.Refresh()

        'Save this date when program is looking for updates - set next time from this date.
        My.Settings.UpdateLastDate = Today() 'this updates it.

        Me.ProgressBarUpdate.PerformStep()
        Me.ProgressBarUpdate.Refresh()

        ' This is set after every check, whatever either check found, because neither method
        ' reports a result back to this handler.
        My.Settings.RemindToUpDateLater = True

        Me.ProgressBarUpdate.PerformStep()
        Me.Refresh()
        Exit Sub
    End Sub



    Private Sub btnUpdateNow_Click(sender As Object, e As EventArgs) Handles btnUpdateNow.Click
        ' UpdateAsync returns at once, so the cursor is reset before the download finishes.
        ' Progress then arrives through the ADUpdateAsync events.
        Me.Cursor = Cursors.WaitCursor 'cancel happens before the check of the update is done.
        pbDoUpdate = True
        BeginUpdate()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' This is a synchronous ClickOnce check. The inner catches handle download failures and
    ''' non-ClickOnce failures with their own messages and return early, which skips the final
    ''' progress fill. The outer catch logs any other error. A non-ClickOnce install instead
    ''' enlarges the form, shows the publish page and hides the progress area.
    ''' </summary>
    Private Sub InstallUpdateSyncWithInfo()
        '  http://msdn.microsoft.com/en-us/library/ms228241.aspx
        Dim info As System.Deployment.Application.UpdateCheckInfo = Nothing

        Msg = "Preparing to check for Update. Please wait ... "
        Me.tbxDownloadStatus.Text = Msg
        Me.Cursor = Cursors.WaitCursor 'can't cancel.
        Me.ProgressBarUpdate.PerformStep() 'Progress 3 of 10

        Try
            If ApplicationDeployment.IsNetworkDeployed Then
                Dim ad As ApplicationDeployment =
                    ApplicationDeployment.CurrentDeployment
                Me.ProgressBarUpdate.PerformStep() '4
                Try
                    Msg = "Checking online for a new version of DataLink Update, please wait ..."
                    Me.tbxDownloadStatus.Text = Msg
                    ' This blocks the UI thread until the deployment server answers or the call
                    ' throws.
                    info = ad.CheckForDetailedUpdate() 'use this method to check for available update - https://msdn.microsoft.com/en-us/library/ms404265(v=vs.110).aspx

                Catch dde As DeploymentDownloadException
                    Msg = "The new version of DataLink cannot be downloaded at this time. " & vbLf _
                        & vbLf & "Please check your network connection, or try again later. Error: " & dde.Message
                    Me.tbxDownloadStatus.Text = Msg
                    MessageBox.Show(Msg)
                    Me.Cursor = Cursors.Default
                    Return
                Catch ioe As InvalidOperationException
                    Msg = "This application cannot be updated. It is likely not a ClickOnce application. Error: " _
                        & ioe.Message
                    Me.tbxDownloadStatus.Text = Msg
                    MessageBox.Show(Msg)
                    Me.Cursor = Cursors.Default
                    Return
                End Try

                Me.ProgressBarUpdate.PerformStep()
                ' Both failure paths above return, so info has been assigned whenever this line
                ' runs.
                If info.UpdateAvailable Then
                    Msg = "An Update is available, please wait ..."
                    Me.tbxDownloadStatus.Text = Msg
                    Me.btnUpdateNow.Enabled = True 'how you know update is available
                    ' The update button stays enabled whether or not the update is required. The
                    ' required case only adds a modal message naming the minimum required version.
                    If Not info.IsUpdateRequired Then
                        Msg = "An update is available! Click the Update button to continue."
                        Me.tbxDownloadStatus.Text = Msg

                    Else
                        Msg = "DataLink has detected a mandatory update from your current " & _
                            "version to version " & info.MinimumRequiredVersion.ToString() & _
                            ". DataLink will now install the update and restart."
                        Me.tbxDownloadStatus.Text = Msg
                        MessageBox.Show(Msg, "Update Available", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    Me.ProgressBarUpdate.PerformStep() '5
                Else
                    Dim answerexit As Boolean = True
                    Msg = "DataLink is up-to-date or an Update is not available at this time. Check back again later, or set how often to look for updates."
                    Me.tbxDownloadStatus.Text = Msg
                End If

            Else 'Not ClickOnce Install--- Overwrite files in Base Location.
                ' The browser is pointed at the same publish page the Shown handler loaded, so the
                ' user sees the manual setup directions alongside the message.
                Me.WebBrowserCheckForUpdate.Navigate(My.Settings.UpdateLocation & "datalinkpublish.htm")

                Msg = "Your DataLink cannot be automatically updated. You must manually update it." & vbCrLf _
                    & " Please view the our website below, look for the 'LorbeTro DataLink CD Setup' information, " _
                    & "and follow the directions on the webpage."
                Me.tbxDownloadStatus.Text = Msg
                Me.Height = 500
                Me.Width = 700
                Me.btnDetails.Text = "Hide Details"
                Me.btnUpdateNow.Enabled = False
                Me.TableLayoutPanel2.Visible = False 'hide progress bar; not going to check for future updates.

                Me.LinkLabelPublish.Text = System.IO.Path.Combine(My.Settings.UpdateLocation, "datalinkreleasenotes.htm")
            End If
        Catch ex As Exception
            ' This catches anything the inner handlers did not, including failures before the
            ' detailed check such as reading CurrentDeployment. It both shows and logs the
            ' message.
            Msg = "There is a problem updating: " & ex.Message
            MessageBox.Show(Msg)
            WriteToLog(Msg, False)
            Me.Cursor = Cursors.Default
            Return
        End Try

        Me.Cursor = Cursors.Default
        ' This is reached only when no early Return fired. The bar is filled to Maximum whatever
        ' number of steps ran before it.
        Me.ProgressBarUpdate.Value = Me.ProgressBarUpdate.Maximum

    End Sub

    ''' <summary>
    ''' Downloads the whole response body and returns it as one string. Errors from creating the
    ''' request or getting the response are not caught here; they reach the caller's Try block.
    ''' </summary>
    Function ReadWebPage(url As String) As String
        Dim httpRequest As HttpWebRequest = HttpWebRequest.Create(url)
        Dim httpResponse As WebResponse = httpRequest.GetResponse()
        Dim page As String = ""

        'Using statement will auto dispose the stream objects when it exits.
        Using reader As StreamReader = New StreamReader(httpResponse.GetResponseStream())
            page = reader.ReadToEnd()
        End Using

        Return page
    End Function


    ''' <summary>
    ''' Expects version.txt to have at least five CRLF-separated lines, each comma-separated, with
    ''' the version numbers from field 1 onward. For example, a second line of a,3,7 stores 3 as the
    ''' boot version and 7 as the firmware version. A missing line or field throws
    ''' IndexOutOfRangeException, which the catch below reports and logs. Settings assigned before
    ''' the failure keep their new values.
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1703")> _
    Public Sub CheckForCurrentVersion()
        'Compare to official URL.
        Dim html As String
        Dim dbpath As String = My.Settings.UpdateLocation & "version.txt"
        Dim results As String = "Nothing"
        Dim version As String = Nothing

        Try
            results = ReadWebPage(dbpath)
            html = results 'Will no longer reads code of the web page, raw text file.
            ' Splitting is on CRLF exactly. A file with LF-only line endings yields a single line,
            ' so lines(1) throws and the catch handles it.
            Dim lines As String() = Split(results, vbCrLf) 'separating each new line into an array
            Dim sizes As String() = Split(lines(0), ",") 'further seperating each value into its own array by pulling out the commas.
            Dim remoteapp As String() = Split(lines(1), ",")
            Dim remoteaqp As String() = Split(lines(2), ",")
            Dim remotea5k As String() = Split(lines(3), ",")
            Dim newdatalink As String() = Split(lines(4), ",")

            version = String.Format("Version {0}", My.Application.Info.Version.ToString)

            version = My.Application.Info.Version.ToString

            ' Field 0 of each line is skipped. Only the second line uses field 2.
            My.Settings.APPLatestBootVersion = remoteapp(1)
            My.Settings.APPLatestFirmwareVersion = remoteapp(2)
            My.Settings.AQPLatestFirmwareVersion = remoteaqp(1)
            My.Settings.A5KLatestFirmwareVersion = remotea5k(1)
            My.Settings.DataLinkLatestVersion = newdatalink(1)

            html = "APPBoot:" & My.Settings.APPLatestBootVersion _
                & " APPFW:" & My.Settings.APPLatestFirmwareVersion _
                & " AQP:" & My.Settings.AQPLatestFirmwareVersion _
                & " AQ5:" & My.Settings.A5KLatestFirmwareVersion _
                & " DataLink:" & My.Settings.DataLinkLatestVersion
        Catch ex As Exception
            ' The log receives the prefixed text, while the message box shows only the exception
            ' message.
            html = "There was a problem while checking for updates. " & vbCrLf & ex.Message
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            WriteToLog(html, False)
        End Try

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Shows the linked page in the embedded browser and enlarges the form so the page has room.
    ''' </summary>
    Private Sub LinkLabelPublish_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        'This is the web page, not the files on the drive.
        Me.WebBrowserCheckForUpdate.Navigate(LinkLabelPublish.Text)
        Me.Height = 500
        Me.Width = 700
    End Sub

    ''' <summary>
    ''' The release notes are read from the same update location as version.txt and the publish
    ''' page.
    ''' </summary>
    Private Sub LinkLabelReleaseNotes_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelReleaseNotes.LinkClicked
        Me.WebBrowserCheckForUpdate.Navigate(My.Settings.UpdateLocation & "datalinkreleasenotes.htm")
        Me.Height = 500
        Me.Width = 700
    End Sub

    Private Sub btnInstall_Click(sender As Object, e As EventArgs)
        ' The setup address is passed to the embedded browser, which handles the download. The
        ' status text tells the user how to answer the dialog the browser shows.
        Dim downloadPACKAGE As String = My.Settings.UpdateLocation & "setup.exe"
        Msg = "Downloading the Setup file. Please select the Run button in the following dialog box."
        tbxDownloadStatus.Text = Msg
        WebBrowserCheckForUpdate.Navigate(downloadPACKAGE)
    End Sub

    'Toggle Size of Form- Show and Hide Details button.
    Private Sub btnDetails_Click(sender As Object, e As EventArgs) Handles btnDetails.Click
        ' Any height above the minimum counts as expanded, including the 500 by 700 size set
        ' elsewhere. Expanding always sets the form to 700 by 700.
        If Me.Height > Me.MinimumSize.Height Then
            Me.Height = Me.MinimumSize.Height
            Me.Width = Me.MinimumSize.Width
            Me.btnDetails.Text = "Show Details"
        Else
            Me.Height = 700
            Me.Width = 700
            Me.btnDetails.Text = "Hide Details"
        End If

    End Sub

    Private Sub cbxUpdateInterval_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxUpdateInterval.SelectedIndexChanged
        ' Stores the combo box text rather than its index, so the saved value is the label shown
        ' in the list.
        My.Settings.UpdateInterval = Me.cbxUpdateInterval.Text
    End Sub


    '  https://msdn.microsoft.com/en-us/library/system.deployment.application.applicationdeployment(v=vs.110).aspx#Examples
    Private Sub BeginUpdate()
        ' CurrentDeployment is valid only for a network-deployed app, which is the path on which
        ' the check enables the update button. Assigning the WithEvents field hooks up the
        ' handlers before UpdateAsync starts.
        ADUpdateAsync = System.Deployment.Application.ApplicationDeployment.CurrentDeployment
        Msg = "DataLink will finish updating the next time it is started. Please Exit and Restart DataLink to finish the update."
        Me.tbxDownloadStatus.Text = Msg
        ' Disabling the button stops a second UpdateAsync call while one is still running.
        Me.btnUpdateNow.Enabled = False
        ADUpdateAsync.UpdateAsync()

    End Sub

    Private Sub ADUpdateAsync_UpdateProgressChanged(ByVal sender As Object, ByVal e As System.Deployment.Application.DeploymentProgressChangedEventArgs) Handles ADUpdateAsync.UpdateProgressChanged
        'https://msdn.microsoft.com/en-us/library/system.deployment.application.applicationdeployment.updateprogresschanged(v=vs.110).aspx
        Me.tbxDownloadStatus.Text = "Downloading update, please wait ... " + e.ProgressPercentage.ToString() + "% complete"
        ' Value is set straight from the percentage, so the bar's range must cover 0 to 100. A
        ' value outside that range makes the assignment throw.
        Me.ProgressBarUpdate.Value = e.ProgressPercentage
        Me.Refresh()
    End Sub

    Private Sub ADUpdateAsync_UpdateCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles ADUpdateAsync.UpdateCompleted
        ' A cancelled or failed update only shows a message and returns. The update button stays
        ' disabled, so retrying means opening the form again so the check can enable it.
        If e.Cancelled Then
            MessageBox.Show("The update of DataLink's latest version was cancelled.")
            Return
        ElseIf e.Error IsNot Nothing Then
            MessageBox.Show("ERROR: Could not install the latest version of DataLink. Reason: " & vbLf _
                & e.Error.Message & vbLf & _
                "Please report this error to the system administrator.")
            Return
        Else 'Successful update.
            ' Exit is offered only now: exiting while UpdateAsync still downloads would abort the update.
            Me.btnRestart.Visible = True
            Dim Ans1 As DialogResult
            Ans1 = MessageBox.Show("DataLink has been updated. Would you like to restart DataLink? " & _
                                   "(If you do not restart now, the new version will not take effect until after you quit and launch DataLink again.)", "Restart DataLink", MessageBoxButtons.OKCancel)
            ' OK relaunches at once through Application.Restart. Cancel leaves the Restart button
            ' visible, and that button only exits.
            If Ans1 = DialogResult.OK Then
                Me.tbxDownloadStatus.Text = "Update Complete. You need to restart DataLink."
                Application.Restart()
            End If
        End If
    End Sub

    Private Sub LinkLabelPublish_LinkClicked_1(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelPublish.LinkClicked
        Me.WebBrowserCheckForUpdate.Navigate(LinkLabelPublish.Text)
    End Sub

    ''' <summary>
    ''' This exits without relaunching. The updated version takes effect the next time the user
    ''' starts the app.
    ''' </summary>
    Private Sub btnRestart_Click(sender As Object, e As EventArgs) Handles btnRestart.Click
        Application.Exit()
    End Sub
End Class
