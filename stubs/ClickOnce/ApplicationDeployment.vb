' Stands in for System.Deployment.Application (ApplicationDeployment, InvalidDeploymentException): this build is never a ClickOnce deployment.
Namespace Global.System.Deployment.Application

    ''' <summary>
    ''' The program never runs as a ClickOnce deployment here, so CurrentDeployment always throws
    ''' InvalidDeploymentException and callers take their non-ClickOnce path.
    ''' </summary>
    Public Class ApplicationDeployment

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property CurrentDeployment As ApplicationDeployment
            Get
                Throw New InvalidDeploymentException("Application identity is not set.")
            End Get
        End Property

        Public ReadOnly Property DataDirectory As String = ""

        Public ReadOnly Property CurrentVersion As Version = New Version(0, 0, 0, 0)

    End Class

    Public Class InvalidDeploymentException
        Inherits SystemException

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub

    End Class

End Namespace
