''' <summary>
''' Windows Forms form handling its own Load and Paint events, both with empty handlers.
''' </summary>
Public Class FormSolretor9Etiqueta4

    Private Sub FormSolretor9Etiqueta4_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub FormSolretor9Etiqueta4_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    End Sub
End Class
