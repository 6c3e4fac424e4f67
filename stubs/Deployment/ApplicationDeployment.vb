' Stand-in for System.Deployment's ApplicationDeployment: Mono's System.Deployment has no types,
' and there is no ClickOnce here, so a program is never network deployed.
Namespace System.Deployment.Application

    Public NotInheritable Class ApplicationDeployment

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property IsNetworkDeployed As Boolean
            Get
                Return False
            End Get
        End Property

    End Class

End Namespace
