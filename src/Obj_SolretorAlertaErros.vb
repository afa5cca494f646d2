Public Class obj_SolretorAlertaErros

    ''' <summary>
    ''' The SMS is sent by making the WebBrowser on FormSolretor3AlertaErros request a URL built from the
    ''' message text.
    ''' </summary>
    Public Function EnviaSMS(ByVal mensagem As String) As Boolean

        Dim url As String = "https://myaccount.voipbuster.com/clx/sendsms.php?username=YOUR_SMS_USERNAME&password=YOUR_SMS_PASSWORD&from=SIR-Mgf&to=+351000000000&text=" + mensagem + ")"

        FormSolretor3AlertaErros.WebBrowser1.Controls.Clear()
        FormSolretor3AlertaErros.WebBrowser1.Navigate("")
        FormSolretor3AlertaErros.WebBrowser1.Navigate(url)


    End Function
    ''' <summary>
    ''' Uses its own fixed server, sender and recipient, not DadosServerEnvioMails; any send failure
    ''' is swallowed.
    ''' </summary>
    Public Function Enviaemail(ByVal subject As String, ByVal messagetext As String) As Boolean

        Try
            'Instance of mail class
            Dim Mymail As New System.Net.Mail.MailMessage("geral@empresa.example", "alertas@empresa.example", subject, messagetext)
            'Smtp Mail server
            Dim MySmtpclient = New System.Net.Mail.SmtpClient("mail.empresa.example")
            'Send mail
            MySmtpclient.Send(Mymail)

        Catch ex As Exception

        Finally

        End Try


    End Function
    Public Sub MsgAlertaSemAcesso()

        MsgBox("Não Possui privilegio para executar esata operação. Chame o responsável de sistema.", MsgBoxStyle.Exclamation)

    End Sub


End Class
