Imports System.IO
Imports System.Reflection

' J36 and the alert e-mails: what the program sends reaches the SMTP sink tests/run.sh starts.
Public Class MensagensTests

    Friend Shared Sub Chama(ByVal alvo As Object, ByVal nome As String, Optional ByVal sender As Object = Nothing)
        alvo.GetType().GetMethod(nome, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(alvo, {sender, EventArgs.Empty})
    End Sub

    ' The messages in the sink's Maildir that contain texto.
    Friend Shared Function Correio(ByVal texto As String) As List(Of String)
        Dim pasta As String = Path.Combine(If(Environment.GetEnvironmentVariable("RENLENO_MAILDIR"), "/tmp/renleno-mail"), "new")
        If Not Directory.Exists(pasta) Then Return New List(Of String)
        Return Directory.GetFiles(pasta).Select(Function(f) File.ReadAllText(f)).Where(Function(m) m.Contains(texto)).ToList()
    End Function

    <Fact>
    Public Sub UtilitariosTestEmailReachesTheSmtpServer()
        Dim antes As Integer = Correio("destinatario@correio.example").Count
        Chama(New FormSolretor2Utilitarios, "Button17_Click")
        Assert.Equal(antes + 1, Correio("destinatario@correio.example").Count)
    End Sub

    <Fact>
    Public Sub AlertEmailsReachTheSmtpServer()
        Dim marca As String = Guid.NewGuid().ToString("N")
        Call New obj_SolretorAlertaErros().Enviaemail("Alerta " & marca, "erro de teste")
        Dim erro As String = ""
        Obj_EnviaEmails.EnviarMail("admin@empresa.example", "", "", "Alerta2 " & marca, "corpo", "BE TRACE - ALERTA", erro)
        Assert.Equal("", erro)
        Assert.Contains("alertas@empresa.example", Correio("Alerta " & marca).Single())
        Assert.Contains("admin@empresa.example", Correio("Alerta2 " & marca).Single())
    End Sub
End Class
