''' <summary>
''' Maximised form for managing application users: it lists the users table in a grid and lets the
''' operator create, change or remove a user through Class_SolretorUtilizador objects. Each action
''' builds a fresh Class_SolretorUtilizador keyed by the ID in the grid's current row, calls one of
''' its methods, then calls ListaUtilizadores to rebind the grid from the database. Grid selection
''' changes call editar on an object carrying the selected ID. The detail text boxes and check boxes
''' are the shared state: filling them and reading them back both go by the database column names.
''' </summary>
Public Class FormSolretor1Utilizadores
    Private Sub FrmUtilizadores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ListaUtilizadores()

    End Sub
    Sub ListaUtilizadores()
        ' Reads only the ID, login and name columns; the header and width settings below find
        ' columns by these exact names, so a renamed or dropped column here makes those lines
        ' throw and the catch shows the message.
        Dim CadeiaConexao As String = Class_SolretorGlobais.conecçaolog
        Dim SQL_Select As String = "select IntT1001IdUtilizador,StrT1001Login,StrT1001Utilizador from USR_SOLRETOR2_T1001Utilizadores"

        Dim Ligacao As New SqlClient.SqlConnection(CadeiaConexao)
        Dim Command As New SqlClient.SqlCommand(SQL_Select, Ligacao)
        Dim Adaptador As New SqlClient.SqlDataAdapter(Command)


        Dim Ds As New DataSet


        Try
            Ligacao.Open()
            ' Fill places the rows in a table named "Utilizadores", which DataMember must then
            ' name for the grid to show them.
            Adaptador.Fill(Ds, "Utilizadores")
            Ligacao.Close()

            DataGridViewSolretorUtilizadores.DataSource = Ds
            DataGridViewSolretorUtilizadores.DataMember = "Utilizadores"

            DataGridViewSolretorUtilizadores.Columns("IntT1001IdUtilizador").HeaderText = "ID:"
            DataGridViewSolretorUtilizadores.Columns("StrT1001Utilizador").HeaderText = "Nome:"
            DataGridViewSolretorUtilizadores.Columns("StrT1001Login").HeaderText = "Login:"

            ' Widths are in pixels, so the ID column stays narrow and the name column gets most of
            ' the space.
            DataGridViewSolretorUtilizadores.Columns("IntT1001IdUtilizador").Width = 25
            DataGridViewSolretorUtilizadores.Columns("StrT1001Login").Width = 50
            DataGridViewSolretorUtilizadores.Columns("StrT1001Utilizador").Width = 150

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub
    Sub EditarUtilizador()
        Dim IdUtilizador As Integer

        ' Requires a current row; with none, CurrentRow is Nothing and this line throws before any
        ' database work.
        IdUtilizador = DataGridViewSolretorUtilizadores.CurrentRow.Cells("IntT1001IdUtilizador").Value

        Dim CadeiaConexao As String = Class_SolretorGlobais.conecçaolog
        Dim SQL_Select As String = "select * from USR_SOLRETOR2_T1001Utilizadores WHERE IntT1001IdUtilizador=@IdUtilizador"


        Dim Ligacao As New SqlClient.SqlConnection(CadeiaConexao)
        Dim Command As New SqlClient.SqlCommand(SQL_Select, Ligacao)
        Command.Parameters.AddWithValue("@IdUtilizador", IdUtilizador)
        Ligacao.Open()
        Dim Reader As SqlClient.SqlDataReader
        Reader = Command.ExecuteReader
        ' The result of Read is not checked, so when no user matches the ID, every column access
        ' below throws and its catch handles it.
        Reader.Read()
        Try

            ' Each group of fields has its own Try so a failing column, such as a DBNull that
            ' cannot become text, stops only that group while the fields before it stay filled.
            TextBoxSolretorIDUtilizador.Text = IdUtilizador
            TextBoxSolretorNomeUtilizador.Text = Reader("StrT1001Utilizador")
            TextBoxSolretorLogin.Text = Reader("StrT1001Login")
            TextBoxSolretorPassword.Text = Reader("StrT1001Password")

            If Not IsDBNull(Reader("IntT1001IDPerfil")) Then
                ComboBoxSolretorIDPerfil.Text = Reader("IntT1001IDPerfil")

            End If

            ComboBoxSolretorLingua.Text = Reader("Str1001Lingua")

            If Not IsDBNull(Reader("IntT1001IdEticadata")) Then
                TextBoxSolretorIDEticadata.Text = Reader("IntT1001IdEticadata")
            End If
            If Not IsDBNull(Reader("Str1001email")) Then
                TextBoxSolretorEmail.Text = Reader("Str1001email")

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Try
            TextBoxSolretorTelefone.Text = Reader("Str1001Telefone")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Try

            TextBoxSolretorTelemovel.Text = Reader("Str1001telemovel")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Exceptions from this last group are caught and ignored, so a bad value here shows no
        ' message and leaves the remaining controls as they were.
        Try
            TextBoxSolretorVoipUser.Text = Reader("Str1001voipuser")
            TextBoxSolretorVoipPassword.Text = Reader("Str1001voippassword")
            TextBoxSolretorVoipUser.Text = Reader("Str1001voipuser")
            ComboBoxSolretorLingua.Text = Reader("Str1001lingua")
            CheckBoxBln1001SuperUtilizador.Checked = Reader("Bln1001SuperUtilizador")
            CheckBox2.Checked = Reader("Bln1001Administrador")
            CheckBox1.Checked = Reader("Bln1001UtilizadorFormulas")

        Catch ex As Exception

        End Try
        Reader.Close()
        Ligacao.Close()

    End Sub

    Private Sub ButtonSolretorEditar_Click(sender As Object, e As EventArgs)

        Dim Utilizador As New Class_SolretorUtilizador
        Utilizador.IdUtilizador = DataGridViewSolretorUtilizadores.CurrentRow.Cells("IntT1001IdUtilizador").Value
        Utilizador.editar()


    End Sub

    Private Sub ButtonSolretorNovo_Click(sender As Object, e As EventArgs) Handles ButtonSolretorNovo.Click
        Dim Utilizador As New Class_SolretorUtilizador

        ' Inserts a placeholder user with login and name "<Novo>" and profile 2; the operator then
        ' fills the real values and saves them with the Alterar button.
        Utilizador.Login = "<Novo>"
        Utilizador.Utilizador = "<Novo>"
        Utilizador.IdPerfil = 2
        Utilizador.Novo()

        ListaUtilizadores()
        Dim LastRowIndex As Integer
        ' RowCount after the refresh gives the last index: with 5 rows the code selects index 4,
        ' the last row of the refreshed grid.
        LastRowIndex = DataGridViewSolretorUtilizadores.RowCount

        DataGridViewSolretorUtilizadores.Rows.Item(LastRowIndex - 1).Selected = True
        ' Setting CurrentCell raises SelectionChanged for that row; the detail fields are assigned
        ' after it, so the defaults below are what the fields show afterwards.
        DataGridViewSolretorUtilizadores.CurrentCell = DataGridViewSolretorUtilizadores.Rows.Item(LastRowIndex - 1).Cells(0)

        TextBoxSolretorNomeUtilizador.Text = "<Novo>"
        TextBoxSolretorLogin.Text = "<Novo>"
        ComboBoxSolretorIDPerfil.Text = 2
        TextBoxSolretorIDEticadata.Text = 0
        ComboBoxSolretorLingua.Text = ""
        TextBoxSolretorPassword.Text = ""
        TextBoxSolretorEmail.Text = ""
        TextBoxSolretorTelefone.Text = ""
        TextBoxSolretorTelemovel.Text = ""
        TextBoxSolretorVoipUser.Text = ""
        TextBoxSolretorVoipPassword.Text = ""
        CheckBoxBln1001SuperUtilizador.Checked = False
    End Sub

    Private Sub ButtonSolretorRemover_Click(sender As Object, e As EventArgs) Handles ButtonSolretorRemover.Click

        Dim IdUtilizador As Integer
        IdUtilizador = DataGridViewSolretorUtilizadores.CurrentRow.Cells("IntT1001IdUtilizador").Value

        Dim Utilizador As New Class_SolretorUtilizador

        Dim resposta As String
        resposta = MsgBox("Confirma a remoção do utilizador" & DataGridViewSolretorUtilizadores.CurrentRow.Cells("StrT1001Utilizador").Value, MsgBoxStyle.YesNo, "Remoção de Utilizador!")
        If resposta = MsgBoxResult.Yes Then

            Utilizador.IdUtilizador = IdUtilizador
            Utilizador.Remove()
            ListaUtilizadores()
        End If
    End Sub

    Private Sub ButtonSolretorFechar_Click(sender As Object, e As EventArgs) Handles ButtonSolretorFechar.Click
        Me.Close()

    End Sub

    Private Sub ButtonSolretorAlterar_Click(sender As Object, e As EventArgs) Handles ButtonSolretorAlterar.Click

        ' A save goes ahead only when the password matches its confirmation box; on a mismatch the
        ' confirmation box is cleared and nothing is written.
        If TextBoxSolretorPassword.Text = TextBoxPasswordcheck.Text Then
            Dim Resposta As Integer = MsgBox("Confirma as alterações?", MsgBoxStyle.YesNo, "Validação")
            If Resposta = MsgBoxResult.Yes Then
                Dim Utilizador As New Class_SolretorUtilizador
                Dim IdUtilizador As Integer


                IdUtilizador = DataGridViewSolretorUtilizadores.CurrentRow.Cells("IntT1001IdUtilizador").Value
                If Not IsDBNull(IdUtilizador) Then

                    Utilizador.IdUtilizador = IdUtilizador
                End If

                Dim SelectedRowIndex As Integer
                ' The row index is taken before ListaUtilizadores rebinds the grid, so the same
                ' position can be reselected after the refresh.
                SelectedRowIndex = DataGridViewSolretorUtilizadores.CurrentCell.RowIndex

                Utilizador.Utilizador = Me.TextBoxSolretorNomeUtilizador.Text
                Utilizador.Login = Me.TextBoxSolretorLogin.Text
                ' An empty profile shows a warning but does not stop the method: IdPerfil is left
                ' unassigned and the save still runs.
                If ComboBoxSolretorIDPerfil.Text = "" Then
                    MsgBox("Preencha o Perfil", MsgBoxStyle.Critical, "Validação")
                Else
                    Utilizador.IdPerfil = ComboBoxSolretorIDPerfil.Text
                End If

                ' An empty Eticadata field is stored as 0; any other text is converted implicitly,
                ' so text that is not a number throws an InvalidCastException here.
                If TextBoxSolretorIDEticadata.Text = "" Then
                    Utilizador.IdEticadata = 0
                Else
                    Utilizador.IdEticadata = TextBoxSolretorIDEticadata.Text
                End If

                Utilizador.Lingua = ComboBoxSolretorLingua.Text
                Utilizador.Password = TextBoxSolretorPassword.Text
                Utilizador.Utilizador = TextBoxSolretorNomeUtilizador.Text
                Utilizador.Email = TextBoxSolretorEmail.Text
                Utilizador.Telefone = TextBoxSolretorTelefone.Text
                Utilizador.Telemovel = TextBoxSolretorTelemovel.Text
                Utilizador.VoipUser = TextBoxSolretorVoipUser.Text
                Utilizador.VoipPassword = TextBoxSolretorVoipPassword.Text
                Utilizador.SuperUtilizador = CheckBoxBln1001SuperUtilizador.Checked
                Utilizador.Administrador = CheckBox2.Checked
                Utilizador.UtilizadorFormulas = CheckBox1.Checked

                ' Altera runs before the refresh, so the grid reloads with the saved values before
                ' the same row is selected and editar is called for it.
                Utilizador.Altera()
                ListaUtilizadores()
                DataGridViewSolretorUtilizadores.CurrentCell = DataGridViewSolretorUtilizadores.Rows(SelectedRowIndex).Cells(0)
                DataGridViewSolretorUtilizadores.Rows(SelectedRowIndex).Selected = True
                Utilizador.editar()
            End If
        Else
            MsgBox("Confirme a password!!")
            TextBoxPasswordcheck.Text = ""
        End If

    End Sub

    Private Sub DataGridViewSolretorUtilizadores_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridViewSolretorUtilizadores.SelectionChanged
        ' The grid raises SelectionChanged while it is being rebound or emptied, when there may be
        ' no current row; returning early avoids reading a cell from Nothing.
        If DataGridViewSolretorUtilizadores.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Dim Utilizador As New Class_SolretorUtilizador
        Utilizador.IdUtilizador = DataGridViewSolretorUtilizadores.CurrentRow.Cells("IntT1001IdUtilizador").Value
        Utilizador.editar()

    End Sub

    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click

    End Sub

End Class
