''' <summary>
''' Base of the customer documents; it adds no fields of its own.
''' </summary>
Public Class Class_SolretorCliente
End Class
