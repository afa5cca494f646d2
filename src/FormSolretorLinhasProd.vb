''' <summary>
''' Declares a public class that has no members, fields or behaviour.
''' </summary>
Public Class FormSolretorLinhasProd

End Class
