' Lets the current user pick delivery channels for their pending reminder rows (type '*'), then
' send them or throw them away. Each channel button writes its on/off flag to the reminders table
' and reloads the grid from the matching view. Concluding reads the pending rows from the view and
' sends email and SMS for each row. It then marks those rows 'ENVIADO' and closes the form. The
' close button deletes the pending rows instead. Every query uses the shared connection string and
' filters on Class_SolretorGlobais.GlobalUtilizador, with Nothing treated as an empty user name.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Net.Mail

Public Class FormSolretor3CentralMensagemMsg
    ''' <summary>
    ''' One handler serves all three buttons and tells them apart by their Text. Any button whose
    ''' text is neither "Lembrete" nor "Email" is treated as SMS. Because sender is typed Object,
    ''' BackColor and Text are resolved by late binding at run time.
    ''' </summary>
    Private Sub ButtonSolretorLembrete_Click(sender As Object, e As EventArgs) Handles ButtonSolretorSMS.Click, ButtonSolretorLembrete.Click, ButtonSolretorEmail.Click

        ' The button's back colour is the only state for a channel: WhiteSmoke means off and
        ' LightCyan means on. Every click flips it and saves the new value, and
        ' ButtonSolretorConcluido_Click reads these colours to decide whether anything can be
        ' sent.
        If sender.BackColor = Color.WhiteSmoke Then
            sender.BackColor = Color.LightCyan
            ' For example, clicking Email while it is WhiteSmoke turns it LightCyan and calls
            ' ActivaEnvio("email", True).
            If sender.text = "Lembrete" Then
                ActivaEnvio("lembrete", True)
            Else
                If sender.text = "Email" Then
                    ActivaEnvio("email", True)
                Else
                    ActivaEnvio("sms", True)
                End If

            End If

        Else
            sender.BackColor = Color.WhiteSmoke
            If sender.text = "Lembrete" Then
                ActivaEnvio("lembrete", False)
            Else
                If sender.text = "Email" Then
                    ActivaEnvio("email", False)
                Else
                    ActivaEnvio("sms", False)
                End If

            End If

        End If
    End Sub


    Private Sub FormSolretor3CentralMensagemMsg_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The grid is filled once when the form opens, and again after every channel toggle.
        ListaUtilizadores()
    End Sub

    ''' <summary>
    ''' Closing through this button deletes the user's pending '*' rows before the form closes, so
    ''' nothing chosen here is kept.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles ButtonSolretorClose.Click
        ApagaMensagensPendentes()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Shows the title and the three channel flags of each pending row for the current user.
    ''' </summary>
    Sub ListaUtilizadores()

        Dim stConecçao As String
        stConecçao = Class_SolretorGlobais.conecçao
        Dim stSqlQuery As String
        stSqlQuery = "select Titulo,Lembrete,email,sms from USR_Solretor2_View_LembreteToUser where strM2007Tipo='*' and strM2007User=@utilizador"

        Dim cnLocal As SqlConnection = New SqlConnection(stConecçao)
        Dim dtComando As SqlCommand = New SqlCommand(stSqlQuery, cnLocal)
        ' When GlobalUtilizador is Nothing, the If operator passes an empty string, so the query
        ' matches rows whose user is ''.
        dtComando.Parameters.AddWithValue("@utilizador", If(Class_SolretorGlobais.GlobalUtilizador, ""))
        Dim daCategoria As SqlDataAdapter = New SqlDataAdapter(dtComando)
        Dim dsCategoria As DataSet = New DataSet

        Try
            cnLocal.Open()
            ' The table name given to Fill must match the DataMember set below, or the grid shows
            ' nothing.
            daCategoria.Fill(dsCategoria, "Utilizadores")
            cnLocal.Close()

            Me.DataGridViewSolretorUtilizadores.DataSource = dsCategoria
            Me.DataGridViewSolretorUtilizadores.DataMember = "Utilizadores"

        Catch eg As Exception
            ' On failure the error is only shown, and the grid keeps whatever source it had
            ' before.
            MsgBox(eg.Message)
        End Try
    End Sub


    ''' <summary>
    ''' tipo selects which bit column to update for the user's pending rows. Only "lembrete",
    ''' "email" and "sms" set a command text. The Boolean is concatenated as the text True or False,
    ''' which SQL Server converts to a bit.
    ''' </summary>
    Sub ActivaEnvio(tipo As String, flag As Boolean)

        Try
            Dim cnLocal As SqlConnection
            cnLocal = New SqlConnection(Class_SolretorGlobais.conecçao)
            Dim dtComando As SqlCommand = New SqlCommand
            Select Case tipo
                Case "lembrete"
                    dtComando.CommandText = "update USR_Solretor2_M2007_Lembretes set bitM2007Lembrete='" & flag & "' WHERE strM2007Tipo='*' AND strM2007User=@utilizador"
                Case "email"
                    dtComando.CommandText = "update USR_Solretor2_M2007_Lembretes set bitM2007email='" & flag & "' WHERE strM2007Tipo='*' AND strM2007User=@utilizador"
                Case "sms"
                    dtComando.CommandText = "update USR_Solretor2_M2007_Lembretes set bitM2007sms='" & flag & "' WHERE strM2007Tipo='*' AND strM2007User=@utilizador"

            End Select
            dtComando.Parameters.AddWithValue("@utilizador", If(Class_SolretorGlobais.GlobalUtilizador, ""))

            dtComando.Connection = cnLocal
            cnLocal.Open()
            dtComando.ExecuteNonQuery()
            cnLocal.Close()
            ' The grid is reloaded so it reflects the flag just written.
            ListaUtilizadores()
        Catch eg As Exception
            MsgBox("Erro: " & eg.Message & vbLf & "Fonte:" & eg.Source & vbLf & "Detalhe:" & eg.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' This method has no Try, so a database error propagates to the close button handler and the
    ''' form stays open.
    ''' </summary>
    Sub ApagaMensagensPendentes()

        Dim cnLocal As SqlConnection
        cnLocal = New SqlConnection(Class_SolretorGlobais.conecçao)
        Dim dtComando As SqlCommand = New SqlCommand

        dtComando.CommandText = "delete USR_Solretor2_M2007_Lembretes WHERE strM2007Tipo='*' AND strM2007User=@utilizador"
        dtComando.Parameters.AddWithValue("@utilizador", If(Class_SolretorGlobais.GlobalUtilizador, ""))

        dtComando.Connection = cnLocal
        cnLocal.Open()
        dtComando.ExecuteNonQuery()
        cnLocal.Close()

    End Sub

    ''' <summary>
    ''' Renaming the type from '*' to 'ENVIADO' takes these rows out of the pending filter used by
    ''' every query on this form.
    ''' </summary>
    Sub ProcessaMensagensPendentes()

        Dim cnLocal As SqlConnection
        cnLocal = New SqlConnection(Class_SolretorGlobais.conecçao)
        Dim dtComando As SqlCommand = New SqlCommand

        dtComando.CommandText = "UPDATE USR_Solretor2_M2007_Lembretes SET strM2007Tipo='ENVIADO' WHERE strM2007Tipo='*' AND strM2007User=@utilizador"
        dtComando.Parameters.AddWithValue("@utilizador", If(Class_SolretorGlobais.GlobalUtilizador, ""))

        dtComando.Connection = cnLocal
        cnLocal.Open()
        dtComando.ExecuteNonQuery()
        cnLocal.Close()
    End Sub


    Function EnviaSMS(user As String, pass As String, from As String, para As String, mensagem As String) As Boolean
        Dim URL As String

        URL = "https://myaccount.voipbuster.com/clx/sendsms.php?username=" & user & "&password=" & pass & "&from=" & from & "&to=" & para & "&text=" & mensagem & ")"

        ' Navigate only starts loading the page and returns at once. The response text is checked
        ' in WebBrowser1_DocumentCompleted.
        WebBrowser1.Navigate(URL)

    End Function

    Function Enviaemail(senderaddress As String, fromaddress As String, subject As String, messagetext As String, smtpserver As String) As Boolean

        ' The caller passes the recipient's address as senderaddress and the sender's (de_email) as
        ' fromaddress; MailMessage takes From first, then To.
        Dim msg As New MailMessage(fromaddress, senderaddress, subject, messagetext)
        ' The SmtpClient is built with the host only, so the default SMTP port is used. Send is
        ' synchronous, and its exceptions reach the caller's Try.
        Dim sc As New SmtpClient(smtpserver)

        sc.Send(msg)

    End Function

    Sub CriaMensagensTodas()

        'seleciona mensagens pedentes de envio
        Try
            Dim cnLocal As SqlConnection
            cnLocal = New SqlConnection(Class_SolretorGlobais.conecçao)
            Dim dtComando As SqlCommand = New SqlCommand

            'seleciona mensagens pedentes de envio
            dtComando.CommandText = "select * from USR_Solretor2_View_LembreteToUser where strM2007Tipo='*' and strM2007User=@utilizador"
            dtComando.Parameters.AddWithValue("@utilizador", If(Class_SolretorGlobais.GlobalUtilizador, ""))
            dtComando.Connection = cnLocal
            cnLocal.Open()
            Dim dr As SqlDataReader
            dr = dtComando.ExecuteReader

            ' The email and SMS branches below run for a row only when that row's flag column is
            ' true.
            While dr.Read

                'envia lembrete
                If dr.Item("Lembrete") Then
                End If

                'envia email
                If dr.Item("email") Then
                    ' If no SMTP server is configured, a message is shown for that row and only
                    ' its email is skipped.
                    If dr.Item("smtpserver") Is DBNull.Value Then
                        MsgBox("O server SMTP para envio de email não está configurado!", vbCritical, "Impossível enviar email")
                    Else
                        Try
                            ' Each send has its own Try, so one failing row does not stop the loop
                            ' over the remaining rows.
                            Enviaemail(dr.Item("str1001email"), dr.Item("de_email"), dr.Item("Titulo"), dr.Item("strM2007Lembrete"), dr.Item("smtpserver"))
                        Catch eg As Exception
                            MsgBox("Erro: " & eg.Message & vbLf & "Fonte:" & eg.Source & vbLf & "Detalhe:" & eg.StackTrace)
                        End Try

                    End If
                End If

                'envia sms
                If dr.Item("SMS") Then
                    Try
                        ' The SMS arguments are the sender's account, the sender's phone number,
                        ' the recipient's phone number and the reminder text.
                        EnviaSMS(dr.Item("de_voipuser"), dr.Item("de_voippassword"), dr.Item("de_telemovel"), dr.Item("Str1001Telemovel"), dr.Item("strM2007Lembrete"))

                    Catch eg As Exception
                        MsgBox("Erro: " & eg.Message & vbLf & "Fonte:" & eg.Source & vbLf & "Detalhe:" & eg.StackTrace)
                    End Try

                End If

            End While

            ' The reader is closed before the connection it holds open.
            dr.Close()

            cnLocal.Close()
        Catch eg As Exception
            MsgBox("Erro: " & eg.Message & vbLf & "Fonte:" & eg.Source & vbLf & "Detalhe:" & eg.StackTrace)
        End Try
    End Sub


    Private Sub ButtonSolretorConcluido_Click(sender As Object, e As EventArgs) Handles ButtonSolretorConcluido.Click

        ' The channel is off only when its button is WhiteSmoke, so sending needs at least one
        ' LightCyan button.
        If ButtonSolretorLembrete.BackColor = Color.WhiteSmoke And ButtonSolretorEmail.BackColor = Color.WhiteSmoke And ButtonSolretorSMS.BackColor = Color.WhiteSmoke Then
            'nenhum método de envio selecionado
            MsgBox("Seleccione um método de envio!", vbCritical, "")
        Else
            ' Sending must come before marking, because once the rows become 'ENVIADO' the view no
            ' longer returns them to CriaMensagensTodas.
            CriaMensagensTodas()
            ProcessaMensagensPendentes()
            Me.Close()
        End If

    End Sub

    'browser para envio de sms

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Shows the text of whatever page the browser last loaded, such as the SMS service's
        ' reply.
        Dim html As String
        html = WebBrowser1.Document.Body.InnerText
        MsgBox(html)

    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Dim html As String
        Dim pos As Integer

        html = WebBrowser1.Document.Body.InnerText


        ' IndexOf returns -1 when the word is absent and 0 when the text starts with it.
        pos = html.IndexOf("success")

        ' The message appears only when the match starts after the first character.
        If pos > 0 Then
            MsgBox("Mensagem enviada com sucesso" & html)

        End If

    End Sub
End Class
