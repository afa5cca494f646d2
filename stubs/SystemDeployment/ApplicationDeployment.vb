' Stand-in for the framework's System.Deployment (ClickOnce), which Mono lacks: the program is never
' installed by ClickOnce here, so CurrentDeployment fails as it does for a program not deployed that way.
Namespace System.Deployment.Application
    Public Class InvalidDeploymentException
        Inherits SystemException
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public NotInheritable Class ApplicationDeployment
        Private Sub New()
        End Sub

        Public ReadOnly Property CurrentVersion As Version
            Get
                Return Nothing
            End Get
        End Property

        Public Shared ReadOnly Property CurrentDeployment As ApplicationDeployment
            Get
                Throw New InvalidDeploymentException("Application identity is not set.")
            End Get
        End Property
    End Class
End Namespace
