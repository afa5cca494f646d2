''' <summary>
''' Closes this form when its cancel button is clicked, returning no result.
''' </summary>
Public Class FormSolretor2ListaBotoes2

    Private Sub ButtonSolretorCancel_Click(sender As Object, e As EventArgs) Handles ButtonSolretorCancel.Click

        Me.Close()
    End Sub
End Class
