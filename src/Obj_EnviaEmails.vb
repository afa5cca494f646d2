' Holds SMTP settings and scheduler data in module-level structures, and sends plain-text
' notification mails. CarregaDadosEnvioMails fills DadosServerEnvioMails with fixed values.
' EnviarMail calls it before every send, so each send uses those fixed values.
' CarregaDestinatariosMail reads the administrators' addresses from the log database into Mail_To
' as one comma-separated string. EnviarMail can take that string as its destination, because
' MailAddressCollection.Add accepts such a list. Failures in EnviarMail come back to the caller as
' text and are not thrown.
Imports System.Net.Mail

Module Obj_EnviaEmails
    '*****************************************
    '*************  Dados do scheduler  **************
    '*****************************************
    Public DadosScheduler As Scheduler
    Structure Scheduler
        Dim TipoScheduler As Char

        Dim Activo As Boolean
        Dim Segundos As Boolean
        Dim Minutos As Boolean
        Dim Horas As Boolean
        Dim NrIntervalos As Integer
        Dim Data As Date
        Dim Hora As Date
    End Structure

    '*****************************************
    '*************  Dados do Servidor de Email **************
    '*****************************************
    Public DadosServerEnvioMails As ConfMail
    ''' <summary>
    ''' SMTP connection data read by EnviarMail. EmailRemetente becomes the From address, with the
    ''' caller's descriptive name shown beside it.
    ''' </summary>
    Structure ConfMail
        Dim SMTPServer As String
        Dim Porta As Integer
        Dim UserName As String
        Dim Password As String
        Dim EmailRemetente As String
    End Structure

    ''' <summary>
    ''' Overwrites every field of DadosServerEnvioMails with the fixed settings. EnviarMail runs
    ''' this first, so changes made elsewhere do not reach the send.
    ''' </summary>
    Sub CarregaDadosEnvioMails()

        With DadosServerEnvioMails
            .SMTPServer = "smtp.empresa.example"
            .Porta = 25
            .EmailRemetente = "geral@empresa.example"
            .UserName = "YOUR_SMTP_USERNAME"
            .Password = "YOUR_SMTP_PASSWORD"
        End With
    End Sub
    Sub CarregaDadosScheduler()
        Dim TipoScheduler As Char

        ' Somente para a versão 1 a 3 de dos programas de schediling.
        Select Case TipoScheduler
            Case "I"c 'Importação de Gssp

            Case "E"c 'Exportação de Gssp

            Case "D"c 'Eliminação de Ficheiros

            Case "S"c 'Sincronização de BD Dst V3

            Case "M"c 'Envio automático de emails de Encomendas

        End Select



    End Sub

    ''' <summary>
    ''' Replaces server, port and credentials but keeps the sender address. EnviarMail reloads the
    ''' fixed settings before sending, so these values are replaced at the next send.
    ''' </summary>
    Public Sub ActualizaDadosServidor(ByVal SMTPServer As String, ByVal Porta As Integer, ByVal UserName As String, ByVal Password As String)
        With DadosServerEnvioMails
            .SMTPServer = SMTPServer
            .Porta = Porta
            .UserName = UserName
            .Password = Password
        End With
    End Sub


    ''' <summary>
    ''' Builds Mail_To from the administrators that have an e-mail, joined by commas, and empties
    ''' Mail_CC. Example: rows with a, b and c give "a,b,c". With no rows, Mail_To becomes an empty
    ''' string.
    ''' </summary>
    Public Sub CarregaDestinatariosMail()
        Dim MyConn As SqlClient.SqlConnection
        Dim rsDste As SqlClient.SqlDataReader
        Dim CmdDste As SqlClient.SqlCommand
        MyConn = New SqlClient.SqlConnection(conecçaolog)
        MyConn.Open()

        'Selecciona os utilizadores administradores, com endereço de mail preenchidos.
        CmdDste = New SqlClient.SqlCommand("SELECT StrT1001Login, Str1001Email FROM USR_Solretor2_T1001Utilizadores  WHERE     (Bln1001Administrador = 1) AND (Str1001Email IS NOT NULL) ", MyConn)
        rsDste = CmdDste.ExecuteReader
        Dim StrEmail As String = String.Empty
        Dim intEmail As Integer = 0
        ' The outer loop walks every result set the reader returns. intEmail and StrEmail carry
        ' over between sets, so all sets feed one list.
        Do
            Do While rsDste.Read()
                Dim strEmailMomento As String = String.Empty

                Try
                    strEmailMomento = rsDste.Item("Str1001Email")
                    ' intEmail counts only addresses read without error. The first one starts the
                    ' list and later ones are appended after a comma.
                    intEmail = intEmail + 1
                Catch ex As Exception
                    ' A value that cannot be read as text is replaced by the general address and
                    ' is not counted.
                    strEmailMomento = "geral@empresa.example"
                End Try

                ' While nothing has been counted, because every read so far failed, the list is
                ' just the general address.
                If intEmail = 1 Then
                    StrEmail = strEmailMomento
                ElseIf intEmail = 0 Then
                    StrEmail = "geral@empresa.example"
                Else
                    StrEmail = StrEmail + "," + strEmailMomento
                End If

            Loop
        Loop Until rsDste.NextResult() = False
        rsDste.Close()
        MyConn.Close()

        Mail_To = StrEmail
        Mail_CC = ""

    End Sub
    ''' <summary>
    ''' Sends one mail to EnderecoDestino, which may hold several comma-separated addresses.
    ''' CorpoMail is preceded by a header block with the time, BeTrace user, machine, domain
    ''' account, SQL server and database. StrErro is written only on failure, with the full
    ''' exception text, so the caller must empty it beforehand to tell success from failure.
    ''' </summary>
    Public Sub EnviarMail(ByVal EnderecoDestino As String, ByVal CC As String, BCC As String, ByVal Assunto As String, ByVal CorpoMail As String, ByVal DescritivoRemetente As String, ByRef StrErro As String)
        'Rotina que envia o mail

        Dim NomeComputador As String = System.Environment.MachineName
        Dim ContaDominio As String = System.Environment.UserName
        Dim BaseDados As String = BDados
        Dim Servidor As String = Server

        Call CarregaDadosEnvioMails()
        Try
            Dim SmtpMail As Net.Mail.SmtpClient = New Net.Mail.SmtpClient()
            Dim MensageMail As Net.Mail.MailMessage = New Net.Mail.MailMessage()

            ' Credentials, port and host come from the settings CarregaDadosEnvioMails has just
            ' reloaded.
            SmtpMail.Credentials = New System.Net.NetworkCredential(DadosServerEnvioMails.UserName, DadosServerEnvioMails.Password)
            SmtpMail.Port = DadosServerEnvioMails.Porta ' Porta Standart 25.
            SmtpMail.Host = DadosServerEnvioMails.SMTPServer
            MensageMail = New Net.Mail.MailMessage
            MensageMail.From = New Net.Mail.MailAddress(DadosServerEnvioMails.EmailRemetente, DescritivoRemetente)
            MensageMail.To.Add(EnderecoDestino)
            MensageMail.Subject = Assunto

            ' Bcc.Add throws on an empty string, and nothing fills Mail_BCC, so it is added only
            ' when given.
            If BCC <> "" Then MensageMail.Bcc.Add(BCC)

            Dim LinhaTitulo As String = "                      * B E  T R A C E     V 3 *"
            Dim LinhaTracos As String = "------------------------------------------------------------------------"

            MensageMail.Body = LinhaTitulo & vbCrLf & _
                                vbCrLf & LinhaTracos & vbCrLf & _
                               " Data: " & Now & vbCrLf & LinhaTracos & vbCrLf & _
                               " Utilizador BeTrace: " & Class_SolretorGlobais.GlobalUtilizador & " - " & Class_SolretorGlobais.GlobalUtilizadorNome & vbCrLf & _
                               " Computador: " & NomeComputador & vbCrLf & _
                               " Conta Dominio: " & ContaDominio & vbCrLf & _
                               " Servidor SQL: " & Servidor & vbCrLf & _
                               " Base de Dados: " & BaseDados & vbCrLf & LinhaTracos & vbCrLf & vbCrLf & CorpoMail
            SmtpMail.Send(MensageMail)

        Catch ex As Exception
            StrErro = ex.ToString
        End Try

    End Sub

End Module
