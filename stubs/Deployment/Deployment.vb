' Stand-in for System.Deployment (ClickOnce), which Mono ships empty. The program is never
' network deployed here, so CurrentDeployment refuses, as the real one does outside ClickOnce.
Imports System.ComponentModel

Namespace System.Deployment.Application

    ''' <summary>
    ''' Unlike the library class, which has no public constructor, this one can be made with New.
    ''' Its CurrentVersion then stays Nothing, and every update method throws.
    ''' </summary>
    Public Class ApplicationDeployment
        Public Shared ReadOnly Property IsNetworkDeployed As Boolean
            Get
                Return False
            End Get
        End Property

        Public Shared ReadOnly Property CurrentDeployment As ApplicationDeployment
            Get
                Throw New InvalidDeploymentException("Application identity is not set.")
            End Get
        End Property

        Public ReadOnly Property CurrentVersion As Version

        Public Event UpdateProgressChanged As DeploymentProgressChangedEventHandler
        Public Event UpdateCompleted As AsyncCompletedEventHandler

        Public Function CheckForDetailedUpdate() As UpdateCheckInfo
            Throw New InvalidOperationException("The application is not network deployed.")
        End Function

        Public Function CheckForUpdate() As Boolean
            Throw New InvalidOperationException("The application is not network deployed.")
        End Function

        Public Function Update() As Boolean
            Throw New InvalidOperationException("The application is not network deployed.")
        End Function

        Public Sub UpdateAsync()
            Throw New InvalidOperationException("The application is not network deployed.")
        End Sub
    End Class

    Public Class UpdateCheckInfo
        Public ReadOnly Property UpdateAvailable As Boolean
        Public ReadOnly Property IsUpdateRequired As Boolean
        Public ReadOnly Property MinimumRequiredVersion As Version
    End Class

    Public Delegate Sub DeploymentProgressChangedEventHandler(sender As Object, e As DeploymentProgressChangedEventArgs)

    Public Class DeploymentProgressChangedEventArgs
        Inherits ProgressChangedEventArgs
        Public Sub New(progressPercentage As Integer)
            MyBase.New(progressPercentage, Nothing)
        End Sub
    End Class

    Public Class DeploymentException
        Inherits SystemException
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class DeploymentDownloadException
        Inherits DeploymentException
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class InvalidDeploymentException
        Inherits DeploymentException
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace
