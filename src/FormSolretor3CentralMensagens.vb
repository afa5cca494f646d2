' Runs a reminder and message screen. On load it fills one panel with a button for each user and
' another with a button for each pending reminder addressed to the current user. Clicking a
' reminder loads its title, text and date into the editor. Pressing the send button then inserts
' one reminder row for each selected user and opens FormSolretor3CentralMensagemMsg. The only
' record of which users are selected is each button's BackColor, which User_click, ClearUsers and
' SendUsers all read or write. Each button's Tag holds the database id that later handlers use.
Imports System.Data.SqlClient
Public Class FormSolretor3CentralMensagens

    ''' <summary>
    ''' The window is maximized, then the user panel is filled before the reminder panel. Both
    ''' loaders clear their panel first, so calling them again rebuilds the buttons instead of
    ''' adding duplicates.
    ''' </summary>
    Private Sub FormSolretor3CentralMensagens_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        LoadUsers()
        CarregaLembretes()


    End Sub
    ''' <summary>
    ''' This toggles a user button between LightCyan and WhiteSmoke, and that colour is the
    ''' selection flag. SendUsers counts any colour other than WhiteSmoke as selected, so clicking
    ''' once selects a user and clicking again deselects them. A sender that is not a Button makes
    ''' the cast throw, and the exception is swallowed.
    ''' </summary>
    Private Sub User_click(sender As Object, e As EventArgs)
        Try
            Dim temp As Button = sender
            If temp.BackColor = Color.LightCyan Then
                temp.BackColor = Color.WhiteSmoke
            Else
                temp.BackColor = Color.LightCyan
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The query asks only for reminders whose recipient equals GlobalIDUtilizador. Each reminder's
    ''' id goes into the button Tag so that respondebotoes can fetch the full record.
    ''' </summary>
    Private Sub CarregaLembretes()
        FlowLayoutPanel1.Controls.Clear()
        Try
            Dim connection2 As New SqlConnection(conecçao)
            Dim sqlcommand2 As New SqlCommand
            Dim reader2 As SqlDataReader
            sqlcommand2.CommandText = "select intM2007IdLembrete,dtmM2007DataLembrete,strM2007Titulo,strM2007User from USR_Solretor2_View_LembretesPendentes where strM2007toUser = @toUser"
            sqlcommand2.Parameters.AddWithValue("@toUser", CStr(GlobalIDUtilizador))
            sqlcommand2.Connection = connection2
            connection2.Open()
            reader2 = sqlcommand2.ExecuteReader

            Dim IdMensagem As Integer
            ' The outer loop moves through each result set the command returns, and the inner
            ' While visits each row of that set.
            Do
                While reader2.Read
                    Dim Titulo As String = String.Empty
                    ' Every pass of this loop reads the same columns, so afterwards IdMensagem and
                    ' Titulo hold the current row's values. The caption is the date as
                    ' day-month-year, a line break, then the title.
                    For i As Integer = 0 To reader2.FieldCount - 1
                        IdMensagem = reader2("intM2007IdLembrete")
                        Titulo = Format(reader2("dtmM2007DataLembrete"), "dd-MM-yyyy") & vbNewLine & CStr(reader2("strM2007Titulo"))
                    Next i
                    Dim botao As New Button
                    botao.Tag = IdMensagem
                    botao.BackColor = Color.WhiteSmoke
                    botao.Text = Titulo
                    botao.Width = 180
                    botao.Height = 50
                    botao.FlatAppearance.BorderSize = 0
                    botao.FlatStyle = FlatStyle.Standard

                    FlowLayoutPanel1.Controls.Add(botao)
                    AddHandler botao.Click, AddressOf respondebotoes

                End While
            Loop While reader2.NextResult
            reader2.Close()
            connection2.Close()
        Catch ex As Exception
            ' Any failure while opening, querying or building the buttons is shown in a message
            ' box. Buttons already added stay in the panel.
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' This handler loads the reminder whose id is in the clicked button's Tag. It locks the title
    ''' and text boxes so the shown reminder is read-only, and it enables the send button whether or
    ''' not the query succeeded.
    ''' </summary>
    Private Sub respondebotoes(ByVal sender As Object, e As EventArgs)
        Try
            Dim botao As Button = sender
            Dim connection2 As New SqlConnection(conecçao)
            Dim sqlcommand2 As New SqlCommand
            Dim reader2 As SqlDataReader
            sqlcommand2.CommandText = "select intM2007IdLembrete,dtmM2007DataLembrete,strM2007Titulo,strM2007Lembrete,BitM2007Concluido,strM2007User from USR_Solretor2_View_LembretesPendentes where intM2007IdLembrete = @idLembrete"
            sqlcommand2.Parameters.AddWithValue("@idLembrete", CInt(botao.Tag))
            sqlcommand2.Connection = connection2
            connection2.Open()
            reader2 = sqlcommand2.ExecuteReader
            Do
                ' The return value of Read is not checked. If no row matches, each field read
                ' below throws inside its own Try, and the controls keep whatever they showed
                ' before.
                reader2.Read()
                Try
                    ' A separate Try for each field means a null or unreadable column leaves only
                    ' that control unchanged.
                    TextBoxSolretorTituloLembrete.Text = reader2("strM2007Titulo")
                Catch ex As Exception
                End Try
                Try
                    TextBoxSolretorLembrete.Text = reader2("strM2007Lembrete")
                Catch ex As Exception
                End Try
                Try
                    DateTimePickerSolretorDataLembrete.Value = reader2("dtmM2007DataLembrete")
                Catch ex As Exception

                End Try
            Loop While reader2.NextResult
            reader2.Close()
            connection2.Close()

            TextBoxSolretorTituloLembrete.Enabled = False
            TextBoxSolretorLembrete.Enabled = False
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
        ButtonSolretorConcluido.Enabled = True
    End Sub
    ''' <summary>
    ''' This returns every user button to the unselected colour, which empties the selection that
    ''' SendUsers reads.
    ''' </summary>
    Public Sub ClearUsers()
        For c = 0 To FlowLayoutPanel3.Controls.Count - 1
            FlowLayoutPanel3.Controls(c).BackColor = Color.WhiteSmoke
        Next
    End Sub
    ''' <summary>
    ''' The user list comes through conecçaolog, a different connection string from the one the
    ''' reminder queries use. Each button stores the user id in Tag. Its icon depends on
    ''' Class_SolretorUtilizador.Online for that id, and an exception during that check falls back
    ''' to the offline icon.
    ''' </summary>
    Public Sub LoadUsers()
        FlowLayoutPanel3.Controls.Clear()
        Try
            Dim connection2 As New SqlConnection(conecçaolog)
            Dim sqlcommand2 As New SqlCommand
            Dim reader2 As SqlDataReader

            sqlcommand2.CommandText = "select IntT1001IdUtilizador,StrT1001Utilizador from USR_Solretor2_T1001Utilizadores"
            sqlcommand2.Connection = connection2
            connection2.Open()
            reader2 = sqlcommand2.ExecuteReader
            ' Errors while reading rows are swallowed here without a message. Only failures to
            ' open the connection or execute the query reach the outer handler.
            Try


                Dim IdCliente As Integer
                Do
                    While reader2.Read
                        Dim UtizadorNome As String = String.Empty
                        For i As Integer = 0 To reader2.FieldCount - 1
                            IdCliente = reader2("IntT1001IdUtilizador")
                            UtizadorNome = reader2("StrT1001Utilizador")
                        Next i
                        Dim botao As New Button
                        botao.Tag = IdCliente

                        botao.BackColor = Color.WhiteSmoke

                        Dim temp As New Class_SolretorUtilizador

                        temp.IdUtilizador = IdCliente
                        Try
                            If temp.Online = True Then
                                botao.Image = My.Resources.user
                            Else
                                botao.Image = My.Resources.offline_user
                            End If
                        Catch ex As Exception
                            botao.Image = My.Resources.offline_user
                        End Try

                        botao.Text = UtizadorNome
                        botao.TextAlign = ContentAlignment.TopCenter
                        botao.TextImageRelation = TextImageRelation.Overlay
                        botao.Width = 100
                        botao.Height = 50
                        botao.ImageAlign = ContentAlignment.BottomCenter
                        FlowLayoutPanel3.Controls.Add(botao)
                        AddHandler botao.Click, AddressOf User_click
                    End While
                Loop While reader2.NextResult
                reader2.Close()
                connection2.Close()
            Catch ex As Exception

            End Try
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try


    End Sub
    ''' <summary>
    ''' This returns True when at least one user button is selected, and it calls InsereLembrete
    ''' once for each selected user with the current date, title and text. For example, three
    ''' selected users give three inserts. It still returns True if an insert fails, because
    ''' InsereLembrete reports its own errors.
    ''' </summary>
    Public Function SendUsers() As Boolean
        Dim messagetemp As String = "Enviar mensagem " & vbLf & TextBoxSolretorLembrete.Text & vbLf & "para:" & vbLf
        SendUsers = False
        For c = 0 To FlowLayoutPanel3.Controls.Count - 1
            If FlowLayoutPanel3.Controls(c).BackColor <> Color.WhiteSmoke Then
                SendUsers = True
                Dim uname As Integer = FlowLayoutPanel3.Controls(c).Tag
                InsereLembrete(DateTimePickerSolretorDataLembrete.Value, TextBoxSolretorTituloLembrete.Text, TextBoxSolretorLembrete.Text, uname)
            End If
        Next
    End Function
    ''' <summary>
    ''' Clears the selection and the text boxes and turns editing back on after respondebotoes
    ''' locked it. The date picker keeps its current value.
    ''' </summary>
    Private Sub ButtonSolretorNovoLembrete_Click(sender As Object, e As EventArgs) Handles ButtonSolretorNovoLembrete.Click
        ClearUsers()
        TextBoxSolretorLembrete.Clear()
        TextBoxSolretorTituloLembrete.Clear()
        TextBoxSolretorLembrete.Enabled = True
        TextBoxSolretorTituloLembrete.Enabled = True
    End Sub

    ''' <summary>
    ''' The follow-up form opens only when SendUsers found a selected user. Because SendUsers reads
    ''' the editor fields, a reminder that was only being viewed is re-sent unchanged to whoever is
    ''' selected.
    ''' </summary>
    Private Sub ButtonSolretorConcluido_Click(sender As Object, e As EventArgs) Handles ButtonSolretorConcluido.Click
        If SendUsers() = True Then
            Dim temp As New FormSolretor3CentralMensagemMsg
            temp.Show()
        Else
            MsgBox("Seleccione um ou mais utilizadores!", MsgBoxStyle.Exclamation, "Não seleccionou nenhum utilizador")
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The parameters are untyped. Each call inserts one row flagged as not concluded and with its
    ''' lembrete, email and sms bits set to false. The sender is taken from GlobalIDUtilizador and
    ''' GlobalUtilizador, the recipient is para, and the type is always "*".
    ''' </summary>
    Private Sub InsereLembrete(data, titulo, lembrete, para)
        Try
            Dim connection2 As New SqlConnection(conecçao)
            Dim sqlcommand2 As New SqlCommand
            Dim strM2007Tipo As String = "*"
            sqlcommand2.CommandText = "insert into USR_Solretor2_M2007_Lembretes (bitM2007Lembrete,bitM2007EMAIL,bitM2007SMS,IntM2007UserId,bitM2007Concluido,dtmM2007DataLembrete,strM2007Titulo,strM2007Lembrete,dtmM2007DataRegisto,strM2007User,strM2007ToUser,strM2007Tipo) values('FALSE','FALSE','FALSE',@userId,'false',@dataLembrete,@titulo,@lembrete,@dataRegisto,@utilizador,@para,@tipo)"
            sqlcommand2.Parameters.AddWithValue("@userId", GlobalIDUtilizador)
            ' Both dates are sent as text with the month before the day, so how they are stored
            ' depends on how the server parses that string.
            sqlcommand2.Parameters.AddWithValue("@dataLembrete", Format(data, "MM-dd-yyyy HH:mm:ss"))
            sqlcommand2.Parameters.AddWithValue("@titulo", titulo)
            sqlcommand2.Parameters.AddWithValue("@lembrete", lembrete)
            sqlcommand2.Parameters.AddWithValue("@dataRegisto", Format(Now, "MM-dd-yyyy HH:mm:ss"))
            sqlcommand2.Parameters.AddWithValue("@utilizador", If(CStr(GlobalUtilizador), String.Empty))
            sqlcommand2.Parameters.AddWithValue("@para", para)
            sqlcommand2.Parameters.AddWithValue("@tipo", strM2007Tipo)
            sqlcommand2.Connection = connection2
            connection2.Open()
            sqlcommand2.ExecuteNonQuery()
            connection2.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try

    End Sub
End Class
