''' <summary>
''' Declares a public class whose body defines no fields, methods or other members.
''' </summary>
Public Class FormListaLinhasProd

End Class
