' Reads measurement report text files to pull header values from fixed lines, checks a version
' file on the update site against the running build, and detects a spreadsheet application version
' from the registry. Both report readers load the whole file, split it on CRLF, confirm a "<csv>"
' marker on the first line, then take the second comma field of set lines. CheckForUpdates fetches
' the version text through ReadWebPage, compares it with the running version and, on the user's OK
' for a network-deployed copy, hands off to InstallUpdateSync, which downloads the update through
' ClickOnce and restarts the application.
Imports System.Math
Imports System.IO
Imports System.Net
Imports System.Deployment.Application
Imports System.Xml.Serialization


Partial Public Class frmMainExplorer
    Inherits System.Windows.Forms.Form

#Region "FILE_INFO_VARIABLE_ROUTINES"

    ''' <summary>
    ''' Returns a one-line summary of the report header and also fills the ByRef outputs, which
    ''' change only on a successful parse. A read failure shows a message and gives "Other". A file
    ''' of 200 characters or fewer, once read, gives "-". A file that is not a marked report gives
    ''' "Other".
    ''' </summary>
    Private Function GetSectionPropertiesSet(strFilePath As String, Optional ByRef strSectionName As String = Nothing, Optional ByRef strMeasureDate As String = Nothing, Optional ByRef strUser As String = Nothing, Optional ByRef strSectionVel As String = Nothing, Optional ByRef strSectionQ As String = Nothing) As String

        Dim strFileContents As String = Nothing
        Dim strDirectorySource As String = Nothing

        '// Output to return is a string indicating the file type
        Dim strFileType As String = "-"

        '// Read the Report Header
        '    Open the file and read the textto be imported and 
        Try
            Dim oFile As New System.IO.StreamReader(strFilePath)
            Dim intLine As Integer = 1
            strFileContents = oFile.ReadToEnd
            oFile.Close()

        Catch oException As Exception
            MsgBox(oException.Message, MsgBoxStyle.Exclamation, "Problem Viewing File")
            strFileType = "Other"
        End Try

        ' A failed read leaves the contents Nothing, so parsing is skipped and the "Other" set in
        ' the Catch is returned.
        If strFileContents IsNot Nothing AndAlso strFileContents.Length > 200 Then

            Try
                ' Splitting on CRLF means a file with bare LF line ends becomes one element, so
                ' index 7 throws and the outer Catch returns "Other".
                Dim strSectionFields As Array = Split(strFileContents, vbCrLf)

                '// Test for Desktop Measurements
                If strSectionFields(0) = Nothing Or strSectionFields(7) = Nothing Or strSectionFields(22) = Nothing Then
                    strFileType = "Other"

                Else

                    '// Test for DataLink Desktop Measurement csv file
                    Dim strHeaderFields As Array = Split(strSectionFields(0), ",")
                    Dim strHeaderField As String = strHeaderFields(0)
                    ' Only the first comma field of the first line is checked, so "<csv>" anywhere
                    ' inside that field is accepted.
                    If strHeaderField.Contains("<csv>") Then

                        '// This is a DataLink Desktop Measurement csv formatted file
                        '// Get Sections fields
                        Dim strSectionNameFields As Array = Split(strSectionFields(7), ",")
                        Dim strMeasureDateFields As Array = Split(strSectionFields(22), ",")
                        Dim strUserFields As Array = Split(strSectionFields(8), ",")
                        Dim strSectionVelFields As Array = Split(strSectionFields(43), ",")
                        Dim strSectionQFields As Array = Split(strSectionFields(46), ",")

                        strFileType = "Section: " & Trim(strSectionNameFields(1)) & "    Date: " & Trim(strMeasureDateFields(1)) & "    User: " & Trim(strUserFields(1)) & _
                                      "    Section Vel: " & Trim(strSectionVelFields(1)) & "    Section Q: " & Trim(strSectionQFields(1))

                        strSectionName = Trim(strSectionNameFields(1))
                        strMeasureDate = Trim(strMeasureDateFields(1))
                        strUser = Trim(strUserFields(1))
                        strSectionVel = Trim(strSectionVelFields(1))
                        strSectionQ = Trim(strSectionQFields(1))

                    Else
                        strFileType = "Other"

                    End If

                End If

            Catch oException As Exception
                strFileType = "Other"
            End Try

        End If

        Return strFileType

    End Function

    ''' <summary>
    ''' Uses the same reading and validation as GetSectionPropertiesSet but returns one value picked
    ''' by intDetailItem. 0 gives the full summary, 1 to 5 give single fields and any other number
    ''' gives "-". Failures give the same "-" or "Other" results.
    ''' </summary>
    Private Function GetSectionProperties(strFilePath As String, Optional intDetailItem As Integer = 0) As String

        Dim strFileContents As String = Nothing
        Dim strDirectorySource As String = Nothing

        '// Output to return is a string indicating the file type
        Dim strFileType As String = "-"

        '// Read the Report Header
        '    Open the file and read the textto be imported and 
        Try
            Dim oFile As New System.IO.StreamReader(strFilePath)
            Dim intLine As Integer = 1
            strFileContents = oFile.ReadToEnd
            oFile.Close()

        Catch oException As Exception
            MsgBox(oException.Message, MsgBoxStyle.Exclamation, "Problem Viewing File")
            strFileType = "Other"
        End Try

        If strFileContents IsNot Nothing AndAlso strFileContents.Length > 200 Then

            Try
                Dim strSectionFields As Array = Split(strFileContents, vbCrLf)

                '// Test for Desktop Measurements
                If strSectionFields(0) = Nothing Or strSectionFields(7) = Nothing Or strSectionFields(22) = Nothing Then
                    strFileType = "Other"

                Else

                    '// Test for DataLink Desktop Measurement csv file
                    Dim strHeaderFields As Array = Split(strSectionFields(0), ",")
                    Dim strHeaderField As String = strHeaderFields(0)
                    If strHeaderField.Contains("<csv>") Then

                        '// This is a DataLink Desktop Measurement csv formatted file
                        '// Get Sections fields
                        Dim strSectionNameFields As Array = Split(strSectionFields(7), ",")
                        Dim strMeasureDateFields As Array = Split(strSectionFields(22), ",")
                        Dim strUserFields As Array = Split(strSectionFields(8), ",")
                        Dim strSectionVelFields As Array = Split(strSectionFields(43), ",")
                        Dim strSectionQFields As Array = Split(strSectionFields(46), ",")

                        Select Case intDetailItem

                            Case 0  '// Get All report-specific parameters (Section, Date, User, Vel, Q)
                                strFileType = "Section: " & Trim(strSectionNameFields(1)) & "    Date: " & Trim(strMeasureDateFields(1)) & "    User: " & Trim(strUserFields(1)) & _
                                              "    Section Vel: " & Trim(strSectionVelFields(1)) & "    Section Q: " & Trim(strSectionQFields(1))

                            Case 1  '// Report Section
                                strFileType = Trim(strSectionNameFields(1))

                            Case 2  '// Report measure date
                                strFileType = Trim(strMeasureDateFields(1))

                            Case 3  '// Section Meauser user
                                strFileType = Trim(strUserFields(1))

                            Case 4  '// Section Velocity
                                strFileType = Trim(strSectionVelFields(1))

                            Case 5  '// Section Q
                                strFileType = Trim(strSectionQFields(1))

                            Case Else
                                strFileType = "-"

                        End Select

                    Else
                        strFileType = "Other"

                    End If

                End If

            Catch oException As Exception
                strFileType = "Other"
            End Try

        End If

        Return strFileType

    End Function

    ''' <summary>
    ''' Runs the ClickOnce check and install synchronously on the calling thread, so the form is
    ''' blocked until the download finishes.
    ''' </summary>
    Private Sub InstallUpdateSync()
        Dim strMsg As String
        If System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then
            Dim ad As ApplicationDeployment
            Dim blnNewVersion As Boolean = False

            ad = ApplicationDeployment.CurrentDeployment

            '// Check to see if there is a newer version of DataLink on the Web Site
            Try
                ' CheckForUpdate contacts the deployment's update location. Each of the three
                ' caught failures shows its own message and ends the sub without trying to
                ' install.
                blnNewVersion = ad.CheckForUpdate()

            Catch oDeployment As DeploymentDownloadException
                MessageBox.Show("The application cannot check for the existence of a new version at this time. " & vbLf & vbLf & _
                                "Please check your network connection, or try again later. Message: " & oDeployment.Message)
                Return

            Catch oInvalidDeloyment As InvalidDeploymentException
                MessageBox.Show("The application cannot check for an update. The ClickOnce deployment is corrupt. Please redeploy the application and try again. Message: " & oInvalidDeloyment.Message)
                Return

            Catch oInvalidOpEx As InvalidOperationException
                MessageBox.Show("The application cannot check for an update. This most likely happened because the application is already updating. Message: " & oInvalidOpEx.Message)
                Return

            End Try

            '// Getting here means a Web Site check was made
            If blnNewVersion Then

                Try
                    '// There is a newer version as indicated by CheckForUpdate returning True
                    ad.Update()

                    MessageBox.Show("The application has been upgraded, and will now restart.")

                    ' Restart closes the application and starts it again, so the new version runs
                    ' without further user steps.
                    Application.Restart()

                Catch ex As DeploymentDownloadException
                    MessageBox.Show("Cannot install the latest version of the application. " & vbLf & vbLf & _
                                    "Please check your network connection, or try again later.")

                End Try
            End If

        Else
            ' UpdateLocation is added to the message as written, so the user sees the configured
            ' update address.
            strMsg = "This application was not Network Deployed and cannot be automatically updated. " & _
                     "You will need to download the latest version from the wabsite at: " & My.Settings.UpdateLocation
            MsgBox(strMsg, MsgBoxStyle.OkOnly)

        End If


    End Sub
    ''' <summary>
    ''' Opens the update-check form through its default instance. Calling Show again reuses that
    ''' same instance.
    ''' </summary>
    Private Sub CheckForUpdatesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click

        frmCheckforUpdate.Show()

    End Sub
    ''' <summary>
    ''' Expects version.txt to hold at least four CRLF-separated lines, each with a value in its
    ''' second comma field. Only the fourth line's value drives the decision.
    ''' </summary>
    Public Sub CheckForUpdates()

        Dim strFinalVersion As Array
        Dim strMsiVersion As Array
        Dim strDllVersion As Array
        Dim strVersion As Array
        Dim strHeader As Array
        Dim intAns As MsgBoxResult
        Dim strMsg As String
        Dim strAppVer As String
        Dim strUpdateVer As String

        ' Plain concatenation, so UpdateLocation must end with a separator for the file name to
        ' land in the right folder.
        Dim strWebAddress As String = My.Settings.UpdateLocation & "version.txt"

        '// Read the current DataLink version file from the update site
        strUpdateVer = "Nothing"
        strAppVer = Nothing
        ' This runs outside the Try below. A request failure, or a response with fewer than four
        ' lines, raises an exception to the caller and nothing is logged.
        strUpdateVer = ReadWebPage(strWebAddress)
        strMsg = strUpdateVer

        ' Shows the raw text received from the update site before any comparison.
        MsgBox(strMsg)

        strHeader = Split(strUpdateVer, vbCrLf)

        strVersion = Split(strHeader(0), ",")
        strFinalVersion = Split(strHeader(1), ",")
        strMsiVersion = Split(strHeader(2), ",")
        strDllVersion = Split(strHeader(3), ",")

        '// Check to see if the current DataLink is the same as the Final Package version on the DataLink or is it a 
        '// special update version?
        strAppVer = String.Format("Version {0}", My.Application.Info.Version.ToString)
        strAppVer = My.Application.Info.Version.ToString

        Try
            ' Only the value on the fourth line is compared with the running application's version,
            ' part by part as numbers.
            If New Version(strAppVer) < New Version(strDllVersion(1)) Then
                strMsg = "An update is available. The current version of DataLink is: " & strDllVersion(1) & vbCrLf & _
                     "Your DataLink version is: " & strAppVer & vbCrLf & vbCrLf & _
                         "Do you wish to Update?"

                intAns = MsgBox(strMsg, MsgBoxStyle.OkCancel, "Update Avalable")

                ' Cancel only matters for a network-deployed copy. Otherwise the manual-download
                ' message is shown whatever the user answered.
                If System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then
                    '// Update is available and we are network deployed so, go get the new version.
                    '   This is a sub that this sub will call that will go get the update and set the UpdateAvailabe variable
                    If intAns = MsgBoxResult.Ok Then
                        Call InstallUpdateSync()
                    Else
                        Exit Sub

                    End If

                Else
                    strMsg = "This application was not Network Deployed and cannot be automatically updated. " & _
                             "You will need to download the latest version from the wabsite at: " & My.Settings.UpdateLocation
                    MsgBox(strMsg, MsgBoxStyle.OkOnly)

                End If

            Else
                strMsg = "Your DataLink is up-to-date. The current version of DataLink is: " & strDllVersion(1) & vbCrLf & _
                         "Your DataLink version is: " & strAppVer
                MsgBox(strMsg, MsgBoxStyle.OkOnly)

            End If

        Catch ex As Exception
            ' The user sees only the exception text, while the log receives it with the
            ' explanatory prefix.
            strMsg = "There was a problem while checking for updates. " & vbCrLf & ex.Message
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Call WriteToLog(strMsg, False)

        End Try

    End Sub
    ''' <summary>
    ''' Sends a default GET request for the URL and returns the whole response body as a string.
    ''' Network and HTTP errors surface as exceptions to the caller.
    ''' </summary>
    Public Function ReadWebPage(ByVal url As String) As String
        Dim oRequest As HttpWebRequest = HttpWebRequest.Create(url)
        Dim oResponse As WebResponse = oRequest.GetResponse
        Dim strLine As String = ""

        ' Disposing the reader closes the response stream, which ends the use of this response.
        Using s As New StreamReader(oResponse.GetResponseStream)
            strLine = s.ReadToEnd
        End Using

        Return strLine

    End Function

    ''' <summary>
    ''' Returns 0 when the CurVer key under HKEY_CLASSES_ROOT is missing or reading it fails, 1 when
    ''' its value ends in 8, 9 or 10, and 2 for any other value.
    ''' </summary>
    Private Function iCheck_Excel_Version_Installed() As Integer

        Dim key As Microsoft.Win32.RegistryKey = Nothing
        Dim sName As String = String.Empty
        Dim sVer As String = String.Empty
        ' The pattern is anchored at the end, so "App.10" matches and gives 1, while "App.14"
        ' matches neither alternative and gives 2.
        Dim strPattern As String = "[8-9]$|[1]0$"
        Dim iVerCheck As Integer = 0

        Try
            key = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("Excel.Application\CurVer", False)

            If key Is Nothing Then
                iVerCheck = 0
                Return iVerCheck

            End If

            ' Reading with an empty name returns the key's default value.
            sVer = CStr(key.GetValue(sName))

            If System.Text.RegularExpressions.Regex.IsMatch(sVer, strPattern) Then

                iVerCheck = 1
                Return iVerCheck

            Else

                iVerCheck = 2
                Return iVerCheck

            End If

        Catch ex As Exception
            MsgBox(ex.ToString)

            Return 0

        Finally
            ' Finally runs after each of the early Returns as well, so the opened key is closed on
            ' every path.
            If Not (key Is Nothing) Then
                key.Close()
            End If

        End Try

    End Function


#End Region

End Class
