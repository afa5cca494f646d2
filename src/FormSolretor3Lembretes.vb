' Lists, creates, edits and marks as done reminders kept in a SQL Server table, using the shared
' connection string conecçao and the global user values. CarregaLembretes fills FlowLayoutPanel1
' with one button per row of the pending-reminders view for GlobalIDUtilizador, and each button's
' Tag holds that reminder's id. Clicking one runs respondebotoes, which loads the row into the
' editor and writes its id to LabelSolretorIdLembrete. That label is the form's shared state:
' LimpaValores sets it to 0, and Button2 then inserts a new reminder when it reads 0 and updates
' that id otherwise. Every save ends by clearing the editor and rebuilding the button list.
Imports System.Data.SqlClient
Public Class FormSolretor3Lembretes
    Private Sub FormSolretor3Lembretes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelSolretorUtilizador.Text = GlobalUtilizador
        ' LimpaValores runs first so the id label reads 0 before any save, and Concluido stays
        ' disabled until a reminder has been picked from the list.
        LimpaValores()
        CarregaLembretes()
        ButtonSolretorConcluido.Enabled = False
    End Sub

    Private Sub FormSolretor3Lembretes_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If TextBoxSolretorTituloLembrete.Text = "" Then
            MsgBox("Por Favor Insira o Titulo do seu Lembrete")
        ElseIf TextBoxSolretorLembrete.Text = "" Then
            MsgBox("Por Favor Insira o seu Lembrete")
        Else
            ' The label holds "0" after LimpaValores and a row id after respondebotoes, so after
            ' clicking the button tagged 42 it reads "42" and the row is updated rather than
            ' inserted.
            If CDbl(LabelSolretorIdLembrete.Text) = 0 Then
                GravaLembrete()
            Else
                updateLembrete()
            End If
        End If

    End Sub
    Private Sub GravaLembrete()
        Try
            Dim conn As SqlConnection = New SqlConnection(conecçao)
            Dim comm As SqlCommand = New SqlCommand
            'Comando de atualização na base de dados
            comm.CommandText = "insert into USR_Solretor2_M2007_Lembretes " _
                & "(dtmM2007DataLembrete,strM2007Titulo,strM2007Lembrete,BitM2007Concluido,dtmM2007DataRegisto,strM2007User)" _
                & " values(@DataLembrete,@Titulo,@Lembrete,@Concluido,@DataRegisto,@User)"
            ' The date is sent as month-first text rather than as a Date, so 3 February 2024 at
            ' 14:05 becomes "02-03-2024 14:05:00".
            comm.Parameters.AddWithValue("@DataLembrete", Format(DateTimePickerSolretorDataLembrete.Value, "MM-dd-yyyy HH:mm:ss"))
            comm.Parameters.AddWithValue("@Titulo", TextBoxSolretorTituloLembrete.Text)
            comm.Parameters.AddWithValue("@Lembrete", TextBoxSolretorLembrete.Text)
            ' CheckState converts to 0 when unchecked and 1 when checked.
            comm.Parameters.AddWithValue("@Concluido", CInt(CheckBoxSolretorColcluido.CheckState))
            comm.Parameters.AddWithValue("@DataRegisto", Format(Now(), "MM-dd-yyyy HH:mm:ss"))
            comm.Parameters.AddWithValue("@User", CStr(GlobalUtilizador))
            comm.Connection = conn
            'Executar o comando com devolução do  numero de registros alterados
            conn.Open()
            comm.ExecuteNonQuery()
            conn.Close()
        Catch ex As Exception
            ' Errors are only shown, so the clearing and reloading below still run after a failed
            ' insert.
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
        LimpaValores()
        CarregaLembretes()
    End Sub

    ''' <summary>
    ''' Writes the editor back to the row whose id is in LabelSolretorIdLembrete; the registration
    ''' date and user set at insert are left unchanged.
    ''' </summary>
    Private Sub updateLembrete()
        Try
            Dim conn As SqlConnection = New SqlConnection(conecçao)
            Dim comm As SqlCommand = New SqlCommand
            'Comando de atualização na base de dados
            comm.CommandText = "update USR_Solretor2_M2007_Lembretes " _
                & "set dtmM2007DataLembrete = @DataLembrete" _
                & ", strM2007Titulo = @Titulo" _
                & ",strM2007Lembrete = @Lembrete" _
                & ",BitM2007Concluido = @Concluido" _
                & " where intM2007IdLembrete = @IdLembrete"
            comm.Parameters.AddWithValue("@DataLembrete", Format(DateTimePickerSolretorDataLembrete.Value, "MM-dd-yyyy HH:mm:ss"))
            comm.Parameters.AddWithValue("@Titulo", TextBoxSolretorTituloLembrete.Text)
            comm.Parameters.AddWithValue("@Lembrete", TextBoxSolretorLembrete.Text)
            comm.Parameters.AddWithValue("@Concluido", CInt(CheckBoxSolretorColcluido.CheckState))
            comm.Parameters.AddWithValue("@IdLembrete", LabelSolretorIdLembrete.Text)
            comm.Connection = conn
            'Executar o comando com devolução do  numero de registros alterados
            conn.Open()
            comm.ExecuteNonQuery()
            conn.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
        ' Runs after success or a shown error, so the editor is always reset to id 0 afterwards.
        LimpaValores()
        CarregaLembretes()
    End Sub
    ''' <summary>
    ''' Attached at run time to every button built by CarregaLembretes; sender is that button and
    ''' its Tag carries the reminder id.
    ''' </summary>
    Private Sub respondebotoes(sender As Object, e As EventArgs)
        Try
            Dim Q As Button
            Q = sender
            Dim conn As SqlConnection = New SqlConnection(conecçao)
            Dim comm As SqlCommand = New SqlCommand
            comm.CommandText = "select intM2007IdLembrete,dtmM2007DataLembrete,strM2007Titulo," _
                & "strM2007Lembrete,BitM2007Concluido,strM2007User" _
                & " from USR_Solretor2_View_LembretesPendentes" _
                & " where intM2007IdLembrete = " & CInt(Q.Tag) & ""
            comm.Connection = conn
            conn.Open()
            Dim SDR As SqlDataReader = comm.ExecuteReader()
            ' The query yields a single result set, so this body runs once and Read is called
            ' once; if no row matches, the field reads below throw, are swallowed, and the editor
            ' keeps its previous values.
            Do
                SDR.Read()
                ' Each field has its own Try so one failing cast, such as a DBNull title, does not
                ' stop the others from loading.
                Try
                    TextBoxSolretorTituloLembrete.Text = CType(SDR("strM2007Titulo"), String)
                Catch ex As Exception

                End Try
                Try
                    TextBoxSolretorLembrete.Text = CType(SDR("strM2007Lembrete"), String)
                Catch ex As Exception

                End Try
                Try
                    LabelSolretorIdLembrete.Text = CType(SDR("intM2007IdLembrete"), String)
                Catch ex As Exception

                End Try
                Try
                    DateTimePickerSolretorDataLembrete.Value = CType(SDR("dtmM2007DataLembrete"), Date)
                Catch ex As Exception

                End Try

            Loop While SDR.NextResult()
            SDR.Close()
            conn.Close()
            ' A loaded reminder's texts are locked; only ButtonSolretorNovoLembrete enables them
            ' again.
            TextBoxSolretorTituloLembrete.Enabled = False
            TextBoxSolretorLembrete.Enabled = False
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
        ' Outside the Try, so Concluido becomes usable even when loading failed.
        ButtonSolretorConcluido.Enabled = True
    End Sub

    ''' <summary>
    ''' Puts the form in new-reminder mode: id "0", empty texts, current time and unchecked. It does
    ''' not change whether the text boxes are enabled.
    ''' </summary>
    Private Sub LimpaValores()
        LabelSolretorUtilizador.Text = GlobalUtilizador
        LabelSolretorIdLembrete.Text = CStr(0)
        TextBoxSolretorLembrete.Text = ""
        TextBoxSolretorTituloLembrete.Text = ""
        DateTimePickerSolretorDataLembrete.Value = Now()
        CheckBoxSolretorColcluido.Checked = False

    End Sub

    Private Sub CarregaLembretes()
        ' Old buttons are removed first so a reload does not duplicate them.
        FlowLayoutPanel1.Controls.Clear()
        Dim IdLembrar As Integer
        Try
            Dim connb As SqlConnection = New SqlConnection(conecçao)
            Dim comb = New SqlCommand
            comb.CommandText = "select intM2007IdLembrete,dtmM2007DataLembrete,strM2007Titulo,strM2007User" _
                & " from USR_Solretor2_View_LembretesPendentes" _
                & " where strM2007ToUser = @ToUser" _
                & " ORDER BY dtmM2007DataLembrete "
            ' Filters on the user id, while inserts store GlobalUtilizador in strM2007User.
            comb.Parameters.AddWithValue("@ToUser", CStr(GlobalIDUtilizador))
            comb.Connection = connb
            connb.Open()
            Dim sdrb As SqlDataReader = comb.ExecuteReader()
            ' The outer loop walks result sets and the inner one walks rows, making one button per
            ' row.
            Do
                While sdrb.Read()
                    Dim marquee As String = String.Empty
                    ' Each of the FieldCount passes assigns the same values from the current row,
                    ' so the result equals a single pass.
                    For i As Integer = 0 To sdrb.FieldCount - 1
                        IdLembrar = CType(sdrb("intM2007IdLembrete"), Integer)
                        ' A reminder on 3 February 2024 titled "Reunião" shows as "03-02-2024", a
                        ' line break, then "Reunião".
                        marquee = Format(sdrb("dtmM2007DataLembrete"), "dd-MM-yyyy") & vbCrLf _
                            & CType(sdrb("strM2007Titulo"), String)
                    Next
                    Dim btn As New Button
                    ' respondebotoes reads this Tag back with CInt to fetch the full row.
                    btn.Tag = IdLembrar
                    btn.BackColor = System.Drawing.Color.WhiteSmoke
                    btn.Text = marquee
                    btn.Width = 180
                    btn.Height = 50
                    btn.FlatAppearance.BorderSize = 0
                    btn.FlatStyle = Windows.Forms.FlatStyle.Standard
                    FlowLayoutPanel1.Controls.Add(btn)
                    AddHandler btn.Click, AddressOf respondebotoes
                End While
            Loop While sdrb.NextResult()
            sdrb.Close()
            connb.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Starts a blank reminder and unlocks the text boxes that respondebotoes locked.
    ''' </summary>
    Private Sub ButtonSolretorNovoLembrete_Click(sender As Object, e As EventArgs) Handles ButtonSolretorNovoLembrete.Click
        LimpaValores()
        CarregaLembretes()
        TextBoxSolretorTituloLembrete.Enabled = True
        TextBoxSolretorLembrete.Enabled = True
        ButtonSolretorConcluido.Enabled = False
    End Sub

    ''' <summary>
    ''' Handles clicks on both text boxes; when the global Teclado flag is set, it opens the
    ''' on-screen keyboard form modally.
    ''' </summary>
    Private Sub TextBoxSolretorTituloLembrete_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBoxSolretorTituloLembrete.MouseClick, TextBoxSolretorLembrete.MouseClick
        If Teclado Then
            Dim SolretorSolretor2Keyboard As FormSolretor2Keyboard
            SolretorSolretor2Keyboard = New FormSolretor2Keyboard()
            SolretorSolretor2Keyboard.ShowDialog()
        End If
    End Sub

    Private Sub ButtonSolretorConcluido_Click(sender As Object, e As EventArgs) Handles ButtonSolretorConcluido.Click
        ' The box is checked before updateLembrete because that method reads CheckState into
        ' @Concluido; its LimpaValores call then unchecks it and resets the id to 0.
        CheckBoxSolretorColcluido.Checked = True
        updateLembrete()
        ButtonSolretorConcluido.Enabled = False
    End Sub
End Class
