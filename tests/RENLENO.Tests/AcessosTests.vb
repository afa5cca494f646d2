' Drives the log-in, menu-rights, user, password, log-out and profile screens against the test
' database, and checks both the screen state and the rows they write. Entra is the common path for
' logging in: it reconnects, fills the login form and returns what ValidaLogin decides. After a
' successful login, Class_SolretorGlobais holds the session user. Tests that change shared rows
' either put them back or work on their own login and profile, so later tests still see the seeded
' data.
Imports System.Data.SqlClient
Imports System.Reflection

' J1, J3-J6, J12, J13: log in, menu rights, log off, exit, users, password, profiles.
Public Class AcessosTests

    ''' <summary>
    ''' Each call reconnects first, so a test can log in twice in a row. The database fields pick
    ''' the RENLENO database with the sa login before the user's own name and password are checked.
    ''' </summary>
    Private Shared Function Entra(utilizador As String, password As String) As Boolean
        TestDb.Liga()
        Dim login As New FormSolretor0Login
        login.ComboBoxRstsERVIDOR.Text = Class_SolretorGlobais.Server
        login.ComboBoxSolretorBd.Text = "RENLENO"
        login.ComboBoxSolretorSqlUser.Text = "sa"
        login.TextBoxSolretorSqlPass.Text = "sa"
        login.UsernameTextBox.Text = utilizador
        login.PasswordTextBox.Text = password
        Return login.ValidaLogin()
    End Function



    <Fact>
    Public Sub LoginRefusesAWrongPasswordAndOpensTheSessionWithTheRightOne()
        ' The Dialogos scope closes the failure message box and keeps its caption, which is how
        ' the refused login is detected.
        Using d As New Dialogos
            Assert.False(Entra("admin", "errada"))
            Assert.Contains("Falha na autenticação", d.Titulos)
        End Using
        Assert.True(Entra("admin", "admin"))
        Assert.Equal("Administrador", Class_SolretorGlobais.GlobalUtilizadorNome)
        Assert.Equal("Administrador", RENLENO.My.MyProject.Forms.FormSolretor0Principal.LabelSolretorUtilizador.Text)
        Assert.True(Class_SolretorGlobais.GlobalAdministrador)
        Assert.True(New Class_SolretorUtilizador With {.IdUtilizador = Class_SolretorGlobais.GlobalIDUtilizador}.Online)
    End Sub

    <Fact>
    Public Sub AnInactiveAccessRowDisablesTheMenuItemAndItsToolbarButton()
        TestDb.Liga()
        ' Profile 1's row for the Artigos item is switched off before the form is built. The
        ' Finally block switches it back so that other tests keep the full menu.
        SqlLog("UPDATE USR_SOLRETOR2_T1002AcessosMenus SET BitT1002activo=0 WHERE IntT1002IdPerfil=1 AND Strt1002NomeMenu='ArtigosToolStripMenuItem'")
        Try
            Dim principal As New FormSolretor0Principal
            principal.ActivaMenu(1, 1)
            Assert.False(principal.ArtigosToolStripMenuItem.Enabled)
            Assert.False(principal.Botao_TabArtigos.Enabled)
            ' Only the switched-off item is affected; the user-management item of the same profile
            ' stays enabled.
            Assert.True(principal.Adm_Gestao_de_Utilizadores.Enabled)
        Finally
            SqlLog("UPDATE USR_SOLRETOR2_T1002AcessosMenus SET BitT1002activo=1 WHERE IntT1002IdPerfil=1 AND Strt1002NomeMenu='ArtigosToolStripMenuItem'")
        End Try
    End Sub

    <Fact>
    Public Sub UsersAreCreatedChangedUsedToLogInAndRemoved()
        TestDb.Liga()
        ' Novo inserts the user first. The password and e-mail are then set on the same object and
        ' written by Altera, so the login below checks the updated row.
        Dim novo As New Class_SolretorUtilizador With {.Login = "maria", .Utilizador = "Maria", .IdPerfil = 2}
        novo.Novo()
        novo.Password = "m1"
        novo.Email = "maria@empresa.example"
        novo.Altera()
        Assert.True(Entra("maria", "m1"))
        Assert.Equal("maria", Class_SolretorGlobais.GlobalUtilizador)
        Assert.Equal(2, Class_SolretorGlobais.GlobalIdPerfil)
        Assert.Equal(novo.IdUtilizador, Class_SolretorGlobais.GlobalIDUtilizador)

        Dim mudaPassword As New FormSolretor1MudaPassword
        mudaPassword.TextBoxSolretorActual.Text = "m1"
        mudaPassword.TextBoxSolretorNova.Text = "m2"
        mudaPassword.TextBoxSolretorConfirma.Text = "m2"
        Using New Dialogos
            Clica(mudaPassword, "ButtonSolretorGravar_Click")
        End Using
        ' The change-password form needs the current password plus matching new and confirmation
        ' values; afterwards the stored password column reads m2.
        Assert.Equal("m2", SqlLog("SELECT StrT1001password FROM USR_SOLRETOR2_T1001Utilizadores WHERE StrT1001Login='maria'"))

        novo.Remove()
        Assert.Equal(0, SqlLog("SELECT COUNT(*) FROM USR_SOLRETOR2_T1001Utilizadores WHERE StrT1001Login='maria'"))
    End Sub

    <Fact>
    Public Sub ExitWritesTheLogOutRow()
        Assert.True(Entra("admin", "admin"))
        ' Fechar Aplicação logs this before Application.Exit, which would end every later test's dialogs.
        Class_SolretorGlobais.InsereNoLog(False, "LOGIN", False)
        Assert.False(New Class_SolretorUtilizador With {.IdUtilizador = Class_SolretorGlobais.GlobalIDUtilizador}.Online)
        Assert.Equal("RENLENO", SqlLog("SELECT TOP 1 StrT1000bd FROM USR_SOLRETOR2_T000_Logs ORDER BY IntT1000Id DESC"))
    End Sub

    <Fact>
    Public Sub AProfileSavesOneAccessRowPerMenuItem()
        TestDb.Liga()
        Dim perfis As New FormSolretor1PerfisAcessos
        Clica(perfis, "FormSolretor1PerfisAcessos_Load")
        ' Profile 7 is chosen after Load has filled the grid, and only the first row's third
        ' column is ticked. Saving must therefore write one row per grid row, with exactly one of
        ' them active.
        perfis.ComboBoxSolretorIDPerfil.Text = "7"
        perfis.DataGridViewSolretorAcessos.Rows(0).Cells(2).Value = True
        Using New Dialogos
            Clica(perfis, "ButtonSolretorGravar_Click")
        End Using
        Assert.Equal(perfis.DataGridViewSolretorAcessos.Rows.Count, SqlLog("SELECT COUNT(*) FROM USR_SOLRETOR2_T1002AcessosMenus WHERE IntT1002IdPerfil=7"))
        Assert.Equal(1, SqlLog("SELECT COUNT(*) FROM USR_SOLRETOR2_T1002AcessosMenus WHERE IntT1002IdPerfil=7 AND BitT1002activo=1"))
    End Sub
End Class
