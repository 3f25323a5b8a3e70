' Stand-in for the ClickOnce deployment library (System.Deployment), which Mono ships empty. The
' program is never network deployed, so it takes its manual-update paths; only the members it names
' are here.
Imports System.ComponentModel

Namespace System.Deployment.Application

    Public NotInheritable Class ApplicationDeployment
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property IsNetworkDeployed As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>As in the framework, asking for it when not network deployed throws.</summary>
        Public Shared ReadOnly Property CurrentDeployment As ApplicationDeployment
            Get
                Throw New InvalidDeploymentException("Application identity is not set.")
            End Get
        End Property

        Public ReadOnly Property CurrentVersion As Version
        Public Event UpdateProgressChanged As DeploymentProgressChangedEventHandler
        Public Event UpdateCompleted As AsyncCompletedEventHandler

        Public Function CheckForUpdate() As Boolean
            Return False
        End Function

        Public Function CheckForDetailedUpdate() As UpdateCheckInfo
            Return New UpdateCheckInfo
        End Function

        Public Function Update() As Boolean
            Return False
        End Function

        Public Sub UpdateAsync()
        End Sub
    End Class

    Public Class UpdateCheckInfo
        Public ReadOnly Property UpdateAvailable As Boolean
        Public ReadOnly Property IsUpdateRequired As Boolean
        Public ReadOnly Property MinimumRequiredVersion As Version
    End Class

    Public Class DeploymentProgressChangedEventArgs
        Inherits ProgressChangedEventArgs
        Friend Sub New()
            MyBase.New(0, Nothing)
        End Sub
    End Class

    Public Delegate Sub DeploymentProgressChangedEventHandler(ByVal sender As Object, ByVal e As DeploymentProgressChangedEventArgs)

    Public Class DeploymentDownloadException
        Inherits SystemException
    End Class

    Public Class InvalidDeploymentException
        Inherits SystemException
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace
