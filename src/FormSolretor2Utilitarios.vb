' A utilities menu form whose buttons close it, open the calculator, reminders or message-centre
' forms as children of the main MDI form, or send one fixed e-mail over SMTP.
Imports System.Net.Mail

Public Class FormSolretor2Utilitarios

    Private Sub ButtonSolretorUtil20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorUtil20.Click
        Me.Close()
    End Sub

    Private Sub ButtonSolretorUtil03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorUtil03.Click
        ' Each button uses the form's default instance, so repeated clicks reuse one window;
        ' MdiParent is set before Show so it opens inside the main form, and BringToFront raises
        ' it if already open.
        FormSolretorCalculadora.MdiParent = FormSolretor0Principal
        FormSolretorCalculadora.Show()
        FormSolretorCalculadora.BringToFront()
    End Sub

    Private Sub ButtonSolretorUtil01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorUtil01.Click
        FormSolretor3Lembretes.MdiParent = FormSolretor0Principal
        FormSolretor3Lembretes.Show()
        FormSolretor3Lembretes.BringToFront()
    End Sub

    Private Sub ButtonSolretorUtil02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorUtil02.Click
        FormSolretor3CentralMensagens.MdiParent = FormSolretor0Principal
        FormSolretor3CentralMensagens.Show()
        FormSolretor3CentralMensagens.BringToFront()
    End Sub

    Private Sub FormSolretor2Utilitarios_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        ' Any failure in building or sending the message, such as an unreachable server, ends in
        ' the same generic error box.
        Try
            Dim myMessage As MailMessage
            myMessage = New MailMessage("geral@empresa.example", "destinatario@correio.example", "Assunto", "Mensagem teste")
            Dim mySmptClient As New SmtpClient("smtp.empresa.example")

            mySmptClient.Send(myMessage)
        Catch ex As Exception
            MsgBox("erro")
        End Try
    End Sub
End Class
