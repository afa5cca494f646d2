''' <summary>
''' Holds the WebBrowser that obj_SolretorAlertaErros.EnviaSMS uses to call the SMS gateway URL.
''' </summary>
Public Class FormSolretor3AlertaErros
End Class
