' Stand-in for System.Deployment.Application.ApplicationDeployment (ClickOnce deployment), which
' can't be had here: this program is never deployed over the network.
Namespace System.Deployment.Application

    Public Class ApplicationDeployment

        Public Shared ReadOnly Property IsNetworkDeployed() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Only a network deployment has a current deployment, and this one never is.
        ''' </summary>
        Public Shared ReadOnly Property CurrentDeployment() As ApplicationDeployment
            Get
                Throw New InvalidOperationException("The application is not network deployed.")
            End Get
        End Property

    End Class

End Namespace
