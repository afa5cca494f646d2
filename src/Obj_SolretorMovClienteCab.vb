''' <summary>
''' Adds header fields such as a document number, two dates and an urgency flag to the inherited
''' class, with no methods of its own.
''' </summary>
Public Class Obj_SolretorMovClienteCab
    Inherits Class_SolretorCliente

    Public numeroDocumento As Integer
    Public condPag As String
    Public moeda As String
    Public obsDoc As String
    Public urgente As Boolean
    Public dataDocumento As Date
    Public dataEntrega As Date

End Class
