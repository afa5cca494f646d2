''' <summary>
''' The article fields that document lines and pallets share.
''' </summary>
Public Class Class_SolretorArtigo
    Public idArtigo As Integer
    Public codigo As String
    Public Descrição As String
End Class
