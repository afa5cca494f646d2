' Holds one user of the log database and moves it between that table, its own fields and the user
' management window. editar reads the row of IdUtilizador into the fields and then copies them
' into FormSolretor1Utilizadores. Novo, Altera and Remove all go through Executa, which binds
' every field as a parameter, so callers set the fields first (at least IdUtilizador for Remove).
' After Novo, IdUtilizador holds the new row's identity.
Imports System.Data.SqlClient

''' <summary>
''' One row of USR_SOLRETOR2_T1001Utilizadores (log database, conecçaolog).
''' </summary>
Public Class Class_SolretorUtilizador
    ''' <summary>
    ''' Key of the row; editar, Altera and Remove select by it, and Novo overwrites it with the
    ''' generated identity.
    ''' </summary>
    Public IdUtilizador As Integer
    Public Login As String = String.Empty
    Public Utilizador As String = String.Empty
    Public Password As String = String.Empty
    Public Email As String = String.Empty
    Public Telefone As String = String.Empty
    Public Telemovel As String = String.Empty
    Public VoipUser As String = String.Empty
    Public VoipPassword As String = String.Empty
    Public Lingua As String = String.Empty
    Public IdPerfil As Integer
    Public IdEticadata As Integer
    Public SuperUtilizador As Boolean
    Public Administrador As Boolean
    Public UtilizadorFormulas As Boolean

    Private Const Campos As String = "StrT1001Login=@login, StrT1001Utilizador=@nome, StrT1001password=@password, IntT1001IDPerfil=@perfil, IntT1001IdEticadata=@eticadata, Str1001Lingua=@lingua, Str1001email=@email, Str1001Telefone=@telefone, Str1001telemovel=@telemovel, Str1001voipuser=@voipuser, Str1001voippassword=@voippassword, Bln1001SuperUtilizador=@super, Bln1001Administrador=@admin, Bln1001UtilizadorFormulas=@formulas, Bln1001Formulas=@formulas"

    ''' <summary>
    ''' True while the user's last LOGIN log row is an entry (a log-in not yet followed by a log-out).
    ''' </summary>
    Public ReadOnly Property Online As Boolean
        Get
            ' Opens a new connection and runs a query on every read of the property.
            Using conn As New SqlConnection(conecçaolog)
                conn.Open()
                ' Only rows described 'LOGIN' count and the highest IntT1000Id is the newest;
                ' InsereNoLog writes BitT1000Entrada False for a log-out, so the newest row
                ' decides.
                Dim cmd As New SqlCommand("SELECT TOP 1 BitT1000Entrada FROM USR_SOLRETOR2_T000_Logs WHERE IntT1000IdUtilizador=@id AND StrT1000Descricao='LOGIN' ORDER BY IntT1000Id DESC", conn)
                cmd.Parameters.AddWithValue("@id", IdUtilizador)
                Dim r As Object = cmd.ExecuteScalar()
                ' No LOGIN row at all, or a null flag, reads as offline.
                Return r IsNot Nothing AndAlso Not IsDBNull(r) AndAlso CBool(r)
            End Using
        End Get
    End Property

    ''' <summary>
    ''' Loads the row of IdUtilizador into the fields and shows it in the user management window.
    ''' </summary>
    Public Sub editar()
        Using conn As New SqlConnection(conecçaolog)
            conn.Open()
            Dim cmd As New SqlCommand("select * from USR_SOLRETOR2_T1001Utilizadores WHERE IntT1001IdUtilizador=@IdUtilizador", conn)
            cmd.Parameters.AddWithValue("@IdUtilizador", IdUtilizador)
            Using r As SqlDataReader = cmd.ExecuteReader
                ' When no row has this id the method returns before touching the window, and the
                ' fields keep their earlier values.
                If Not r.Read() Then Exit Sub
                Login = Texto(r("StrT1001Login"))
                Utilizador = Texto(r("StrT1001Utilizador"))
                Password = Texto(r("StrT1001password"))
                Email = Texto(r("Str1001email"))
                Telefone = Texto(r("Str1001Telefone"))
                Telemovel = Texto(r("Str1001telemovel"))
                VoipUser = Texto(r("Str1001voipuser"))
                VoipPassword = Texto(r("Str1001voippassword"))
                Lingua = Texto(r("Str1001Lingua"))
                ' Null integer columns become 0; otherwise the reader's Object is converted
                ' implicitly.
                IdPerfil = If(IsDBNull(r("IntT1001IDPerfil")), 0, r("IntT1001IDPerfil"))
                IdEticadata = If(IsDBNull(r("IntT1001IdEticadata")), 0, r("IntT1001IdEticadata"))
                ' AndAlso stops before the conversion when the column is null, so a null bit reads
                ' as False.
                SuperUtilizador = Not IsDBNull(r("Bln1001SuperUtilizador")) AndAlso r("Bln1001SuperUtilizador")
                Administrador = Not IsDBNull(r("Bln1001Administrador")) AndAlso r("Bln1001Administrador")
                UtilizadorFormulas = Not IsDBNull(r("Bln1001UtilizadorFormulas")) AndAlso r("Bln1001UtilizadorFormulas")
            End Using
        End Using
        ' Fills the default instance of FormSolretor1Utilizadores; another instance of that form
        ' would not receive these values.
        With FormSolretor1Utilizadores
            .TextBoxSolretorIDUtilizador.Text = IdUtilizador
            .TextBoxSolretorNomeUtilizador.Text = Utilizador
            .TextBoxSolretorLogin.Text = Login
            .TextBoxSolretorPassword.Text = Password
            .TextBoxPasswordcheck.Text = ""
            .ComboBoxSolretorIDPerfil.Text = IdPerfil
            .ComboBoxSolretorLingua.Text = Lingua
            .TextBoxSolretorIDEticadata.Text = IdEticadata
            .TextBoxSolretorEmail.Text = Email
            .TextBoxSolretorTelefone.Text = Telefone
            .TextBoxSolretorTelemovel.Text = Telemovel
            .TextBoxSolretorVoipUser.Text = VoipUser
            .TextBoxSolretorVoipPassword.Text = VoipPassword
            .CheckBoxBln1001SuperUtilizador.Checked = SuperUtilizador
            .CheckBox2.Checked = Administrador
            .CheckBox1.Checked = UtilizadorFormulas
        End With
    End Sub

    Public Sub Novo()
        ' The trailing SELECT SCOPE_IDENTITY() is what gives Executa the new key.
        Executa("INSERT INTO USR_SOLRETOR2_T1001Utilizadores (StrT1001Login, StrT1001Utilizador, StrT1001password, IntT1001IDPerfil, IntT1001IdEticadata, Str1001Lingua, Str1001email, Str1001Telefone, Str1001telemovel, Str1001voipuser, Str1001voippassword, Bln1001SuperUtilizador, Bln1001Administrador, Bln1001UtilizadorFormulas, Bln1001Formulas) VALUES (@login, @nome, @password, @perfil, @eticadata, @lingua, @email, @telefone, @telemovel, @voipuser, @voippassword, @super, @admin, @formulas, @formulas); SELECT SCOPE_IDENTITY()")
    End Sub

    Public Sub Altera()
        ' Overwrites every editable column with the current fields, so they must be loaded by
        ' editar or fully set before the call.
        Executa("UPDATE USR_SOLRETOR2_T1001Utilizadores SET " & Campos & " WHERE IntT1001IdUtilizador=@IdUtilizador")
    End Sub

    Public Sub Remove()
        ' Only @IdUtilizador is used here; the other parameters Executa binds are ignored by this
        ' statement.
        Executa("DELETE FROM USR_SOLRETOR2_T1001Utilizadores WHERE IntT1001IdUtilizador=@IdUtilizador")
    End Sub

    ''' <summary>
    ''' Binds the same full parameter list for all three statements; SQL Server accepts parameters
    ''' the text does not mention.
    ''' </summary>
    Private Sub Executa(ByVal sql As String)
        Using conn As New SqlConnection(conecçaolog)
            conn.Open()
            Dim cmd As New SqlCommand(sql, conn)
            With cmd.Parameters
                .AddWithValue("@IdUtilizador", IdUtilizador)
                .AddWithValue("@login", Login)
                .AddWithValue("@nome", Utilizador)
                .AddWithValue("@password", Password)
                .AddWithValue("@perfil", IdPerfil)
                .AddWithValue("@eticadata", IdEticadata)
                .AddWithValue("@lingua", Lingua)
                .AddWithValue("@email", Email)
                .AddWithValue("@telefone", Telefone)
                .AddWithValue("@telemovel", Telemovel)
                .AddWithValue("@voipuser", VoipUser)
                .AddWithValue("@voippassword", VoipPassword)
                .AddWithValue("@super", SuperUtilizador)
                .AddWithValue("@admin", Administrador)
                .AddWithValue("@formulas", UtilizadorFormulas)
            End With
            Dim id As Object = cmd.ExecuteScalar()
            ' Only an INSERT's result is taken as the id; the UPDATE and DELETE texts return no
            ' result set, so ExecuteScalar gives Nothing. CInt converts the decimal SCOPE_IDENTITY
            ' returns.
            If sql.StartsWith("INSERT") AndAlso id IsNot Nothing Then IdUtilizador = CInt(id)
        End Using
    End Sub

    ''' <summary>
    ''' Maps DBNull to an empty string so the string fields never hold a database null.
    ''' </summary>
    Private Shared Function Texto(ByVal valor As Object) As String
        If IsDBNull(valor) Then Return String.Empty
        Return CStr(valor)
    End Function
End Class
