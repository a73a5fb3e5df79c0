' Stand-in for ClickOnce's System.Deployment.Application (ApplicationDeployment, UpdateCheckInfo,
' DeploymentDownloadException), which Mono's System.Deployment does not hold. A program started
' here is never installed by ClickOnce, so it is not network deployed and there is nothing to update.
Namespace System.Deployment.Application

    Public Class ApplicationDeployment

        Public Shared ReadOnly Property IsNetworkDeployed As Boolean
            Get
                Return False
            End Get
        End Property

        Public Shared ReadOnly Property CurrentDeployment As ApplicationDeployment
            Get
                Throw New InvalidOperationException("Application identity is not set.")
            End Get
        End Property

        Public Function CheckForDetailedUpdate() As UpdateCheckInfo
            Throw New InvalidOperationException("Application identity is not set.")
        End Function

        Public Function Update() As Boolean
            Throw New InvalidOperationException("Application identity is not set.")
        End Function

    End Class

    Public Class UpdateCheckInfo
        Public ReadOnly Property UpdateAvailable As Boolean
        Public ReadOnly Property IsUpdateRequired As Boolean
        Public ReadOnly Property MinimumRequiredVersion As Version
    End Class

    Public Class DeploymentDownloadException
        Inherits Exception
    End Class

End Namespace
