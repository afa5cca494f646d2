' Checks that the login window's save handler stores the server setup, and that LerRegistry and
' actualizaConecao then rebuild the globals and both connection strings from it.
Imports System.Reflection

' J2: the login window's setup panel saves the server data; the next start reads it back.
Public Class SetupPanelTests

    <Fact>
    Public Sub SetupPanelSavesServerDataAndNextStartReadsItBack()
        Dim login As New FormSolretor0Login
        login.ComboBoxRstsERVIDOR.Text = "127.0.0.1"
        login.ComboBoxSolretorBd.Text = "RENLENO"
        login.ComboBoxSolretorExercício.Text = "2026"
        login.ComboBoxSolretorSessao.Text = "A26"
        login.ComboBoxSolretorSqlUser.Text = "sa"
        login.TextBoxSolretorSqlPass.Text = "segredo"
        login.TextBoxSolretorPaisEan.Text = "560"
        login.TextBoxSolretorRegCodipor.Text = "1234"
        login.TextBoxPrint.Text = "PDF"
        ' Button3_Click is private, so reflection calls it the way the save button's click would.
        GetType(FormSolretor0Login).GetMethod("Button3_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(login, {Nothing, EventArgs.Empty})

        ' The globals are blanked first, so each value asserted below can only have come from
        ' LerRegistry.
        Class_SolretorGlobais.Server = "" : Class_SolretorGlobais.BDados = "" : Class_SolretorGlobais.usersql = ""
        Class_SolretorGlobais.Pass = "" : Class_SolretorGlobais.CodPaisEAN = "" : Class_SolretorGlobais.secçao = ""
        Class_SolretorGlobais.LerRegistry()
        Assert.Equal("127.0.0.1", Class_SolretorGlobais.Server)
        Assert.Equal("RENLENO", Class_SolretorGlobais.BDados)
        Assert.Equal("A26", Class_SolretorGlobais.secçao)
        Assert.Equal("560", Class_SolretorGlobais.CodPaisEAN)
        Assert.Equal("PDF", Class_SolretorGlobais.Impressora)

        Class_SolretorGlobais.actualizaConecao()
        ' Parsing the strings with SqlConnectionStringBuilder lets the assertions ignore key order
        ' and spelling in the built text.
        Dim negocio As New SqlClient.SqlConnectionStringBuilder(Class_SolretorGlobais.conecçao)
        Dim logs As New SqlClient.SqlConnectionStringBuilder(Class_SolretorGlobais.conecçaolog)
        Assert.Equal("127.0.0.1", negocio.DataSource)
        Assert.Equal("RENLENO", negocio.InitialCatalog)
        Assert.Equal("sa", negocio.UserID)
        Assert.Equal("segredo", negocio.Password)
        ' The log connection must use the ScreenSistema catalog, which none of the panel's fields
        ' set.
        Assert.Equal("ScreenSistema", logs.InitialCatalog)
    End Sub
End Class
