' Exercises messages, reminders and alert e-mails through the program's own forms and objects,
' then checks database rows and the files the SMTP sink writes. Utilizador inserts a user and
' makes it the logged-in one through the shared globals, so whatever a test does afterwards is
' attributed to the user created last. Correio reads the sink's mail folder and filters the
' messages by a marker string. Each test puts a fresh Guid fragment into its titles or logins, so
' its rows and mails stay apart from those left by earlier runs.
Imports System.Windows.Forms
Imports RENLENO.Class_SolretorGlobais
Imports System.IO
Imports System.Reflection

' J3 reminders, J34-J36 and the alert e-mails; e-mails land in the SMTP sink tests/run.sh starts.
Public Class MensagensTests

    ' A new user logged in (globals only); gives its id.
    Private Shared Function Utilizador(ByVal login As String) As Integer
        TestDb.Liga()
        Dim id As Integer = CInt(SqlLog("INSERT INTO USR_SOLRETOR2_T1001Utilizadores (StrT1001Login, StrT1001Utilizador, Str1001email, IntT1001IDPerfil) VALUES (@p0, @p0, @p1, 1); SELECT SCOPE_IDENTITY()", login, login & "@empresa.example"))
        ' The globals are overwritten on every call, so the user created last becomes the sender.
        Class_SolretorGlobais.GlobalUtilizador = login
        Class_SolretorGlobais.GlobalIDUtilizador = id
        Return id
    End Function

    ' The messages in the sink's Maildir that contain texto.
    Friend Shared Function Correio(ByVal texto As String) As List(Of String)
        ' RENLENO_MAILDIR overrides the default /tmp/renleno-mail, and only its "new" subfolder is
        ' read.
        Dim pasta As String = Path.Combine(If(Environment.GetEnvironmentVariable("RENLENO_MAILDIR"), "/tmp/renleno-mail"), "new")
        ' Before anything has been delivered the folder may not exist, so an empty list is
        ' returned instead of an exception.
        If Not Directory.Exists(pasta) Then Return New List(Of String)
        ' Each file is read whole and matched as plain text, so the marker may sit in the headers
        ' or the body.
        Return Directory.GetFiles(pasta).Select(Function(f) File.ReadAllText(f)).Where(Function(m) m.Contains(texto)).ToList()
    End Function

    <Fact>
    Public Sub UtilitariosTestEmailReachesTheSmtpServer()
        ' The address is fixed and mails pile up across runs, so the test expects one more than it
        ' counted before.
        Dim antes As Integer = Correio("destinatario@correio.example").Count
        Clica(New FormSolretor2Utilitarios, "Button17_Click")
        Assert.Equal(antes + 1, Correio("destinatario@correio.example").Count)
    End Sub

    <Fact>
    Public Sub AlertEmailsReachTheSmtpServer()
        Dim marca As String = Guid.NewGuid().ToString("N")
        Call New obj_SolretorAlertaErros().Enviaemail("Alerta " & marca, "erro de teste")
        Dim erro As String = ""
        Obj_EnviaEmails.EnviarMail("admin@empresa.example", "", "", "Alerta2 " & marca, "corpo", "BE TRACE - ALERTA", erro)
        Assert.Equal("", erro)
        ' "Alerta2 " & marca does not contain "Alerta " & marca, so each Single matches only its
        ' own mail, even though both share the marker.
        Assert.Contains("alertas@empresa.example", Correio("Alerta " & marca).Single())
        Assert.Contains("admin@empresa.example", Correio("Alerta2 " & marca).Single())
    End Sub

    <Fact>
    Public Sub ReminderIsSavedCountedAsPendingAndShownByTheMainWindowTimer()
        ' A login that is new on every run, so the pending count below sees only this user's
        ' reminders.
        Dim marca As String = "u" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Utilizador(marca)
        Dim f As New FormSolretor3Lembretes
        f.Show()
        f.TextBoxSolretorTituloLembrete.Text = "Ligar ao fornecedor"
        f.TextBoxSolretorLembrete.Text = "Confirmar a entrega"
        Clica(f, "Button2_Click")
        Assert.Equal(1, f.FlowLayoutPanel1.Controls.Count)
        Dim p As New FormSolretor0Principal
        ' Fires the timer handler directly; a pending reminder for the logged-in user should open
        ' the reminder screen as an MDI child.
        Clica(p, "TimerSolretorLembretes_Tick")
        Assert.Single(p.MdiChildren.OfType(Of FormSolretor3Lembretes))
        ' Marked as done, it is no longer pending.
        Clica(f, "respondebotoes", f.FlowLayoutPanel1.Controls(0))
        Clica(f, "ButtonSolretorConcluido_Click")
        Assert.Equal(0, f.FlowLayoutPanel1.Controls.Count)
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM USR_Solretor2_View_NumeroLembretesPendentes WHERE utilizador = @p0", CStr(GlobalIDUtilizador))))
        p.Close() : f.Close()
    End Sub

    <Fact>
    Public Sub MessageToTwoUsersLeavesTwoRowsAndTwoEmails()
        Dim marca As String = Guid.NewGuid().ToString("N").Substring(0, 8)
        ' Eva is created last, so she stays the logged-in sender; ana and rui become the
        ' recipients.
        Utilizador("ana" & marca) : Utilizador("rui" & marca) : Utilizador("eva" & marca)
        Dim c As New FormSolretor3CentralMensagens
        c.Show()
        For Each b As Control In c.FlowLayoutPanel3.Controls
            If b.Text = "ana" & marca OrElse b.Text = "rui" & marca Then Clica(c, "User_click", b)
        Next
        c.TextBoxSolretorTituloLembrete.Text = "Aviso " & marca
        c.TextBoxSolretorLembrete.Text = "Reunião amanhã"
        Clica(c, "ButtonSolretorConcluido_Click")
        ' Last picks the most recently opened message form, in case older ones are still open.
        Dim m As FormSolretor3CentralMensagemMsg = Application.OpenForms.OfType(Of FormSolretor3CentralMensagemMsg).Last()
        Clica(m, "ButtonSolretorLembrete_Click", m.ButtonSolretorEmail)
        Clica(m, "ButtonSolretorConcluido_Click")
        ' There is one ENVIADO row per recipient, two in total.
        Assert.Equal(2, CInt(Sql("SELECT COUNT(*) FROM USR_Solretor2_M2007_Lembretes WHERE strM2007Titulo = @p0 AND strM2007Tipo = 'ENVIADO'", "Aviso " & marca)))
        Dim mails As List(Of String) = Correio("Aviso " & marca)
        Assert.Equal(2, mails.Count)
        ' Exactly one mail is addressed to ana, so each recipient gets a separate mail rather than
        ' one mail to both.
        Assert.Single(mails, Function(x) x.Contains("To: ana" & marca & "@empresa.example"))
        Assert.All(mails, Sub(x) Assert.Contains("From: eva" & marca & "@empresa.example", x))
        ' Sent by e-mail only, it is not a reminder for the recipients.
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM USR_Solretor2_View_LembretesPendentes WHERE strM2007Titulo = @p0", "Aviso " & marca)))
        c.Close()
    End Sub
End Class
