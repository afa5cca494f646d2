''' <summary>
''' Base of the supplier documents; it adds no fields of its own.
''' </summary>
Public Class Class_SolretorFornecedor
End Class
