''' <summary>
''' List of matches the caller fills with one button each (articles for a scanned EAN, warehouses);
''' the caller's button handler reads the choice and closes it.
''' </summary>
Public Class FormSolretor2ArtigosEAN

    Private Sub ButtonSolretorCancel_Click(sender As Object, e As EventArgs) Handles ButtonSolretorCancel.Click
        Me.Close()
    End Sub
End Class
