' Closes the message boxes the program opens while a test runs, keeping their captions.
Public Class Dialogos
    Implements IDisposable
    Public ReadOnly Titulos As New List(Of String)
    Private WithEvents Relogio As New Timer With {.Interval = 100}

    Public Sub New()
        Relogio.Start()
    End Sub

    Private Sub Fecha(sender As Object, e As EventArgs) Handles Relogio.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal Then Titulos.Add(f.Text) : f.Close()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Relogio.Stop()
    End Sub
End Class
