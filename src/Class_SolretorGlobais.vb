Imports System.Data.SqlClient
Imports System.Management

''' <summary>
''' Settings and state shared by the whole program: the values read from the registry, the logged
''' user, both connection strings and the log writer.
''' </summary>
Public Class Class_SolretorGlobais

    Public Shared conecçao As String = String.Empty
    Public Shared conecçaolog As String = String.Empty
    Public Shared TipoSQL As String = String.Empty

    ' Registry values (obj_SolretorRegistry writes them, LerRegistry reads them back)
    Public Shared Server As String = String.Empty
    Public Shared BDados As String = String.Empty
    Public Shared BdSolretor As String = String.Empty
    ' The log database; the setup panel always writes "ScreenSistema".
    Public Shared BDLog As String = "ScreenSistema"
    Public Shared secçao As String = String.Empty
    Public Shared Serie As String = String.Empty
    Public Shared Sistema As String = String.Empty
    Public Shared usersql As String = String.Empty
    Public Shared Pass As String = String.Empty
    Public Shared CodPaisEAN As String = String.Empty
    Public Shared CodRegCodipor As String = String.Empty
    Public Shared Impressora As String = String.Empty
    Public Shared Teclado As Boolean = False
    Public Shared NomeEmpresa As String = String.Empty
    Public Shared GlobalUtilizadoreticadata As String = String.Empty
    Public Shared GlobalPassEticadata As String = String.Empty

    ' The logged user
    Public Shared GlobalUtilizador As String = String.Empty
    Public Shared GlobalUtilizadorNome As String = String.Empty
    Public Shared GlobalIDUtilizador As Integer
    Public Shared GlobalIdPerfil As Integer
    Public Shared GlobalSuperUtilizador As Boolean
    Public Shared GlobalAdministrador As Boolean
    Public Shared GlobalUtilizadorFormulas As Boolean

    Public Shared SapActivo As Boolean = False
    Public Shared numCasasDecimais As Integer = 2
    Public Shared tituloMensagem As String = "RENLENO"

    ' E-mail recipients (Obj_EnviaEmails.CarregaDestinatariosMail fills them)
    Public Shared Mail_To As String = String.Empty
    Public Shared Mail_CC As String = String.Empty
    Public Shared Mail_BCC As String = String.Empty

    ''' <summary>
    ''' The licensee's name shown in the main window's status bar.
    ''' </summary>
    Public Shared ReadOnly Property Empresa As String
        Get
            Return NomeEmpresa
        End Get
    End Property

    ''' <summary>
    ''' Fills the shared fields from the values under HKCU\Software\CybeZo\RenleNo\v3.0.
    ''' </summary>
    Public Shared Sub LerRegistry()
        Dim reg As New Obj_SolretorRegistry
        Server = LerValor(reg, "ServidorSQL", Server)
        BDados = LerValor(reg, "EtiBdados", BDados)
        BdSolretor = LerValor(reg, "BdSolretor", BdSolretor)
        secçao = LerValor(reg, "EtiAnoSerie", secçao)
        Sistema = LerValor(reg, "EtiSistema", Sistema)
        usersql = LerValor(reg, "SqlUser", usersql)
        Pass = LerValor(reg, "SqlPass", Pass)
        CodRegCodipor = LerValor(reg, "CodigoRegistoCodipor", CodRegCodipor)
        CodPaisEAN = LerValor(reg, "CodigoPaisEAN", CodPaisEAN)
        BDLog = LerValor(reg, "CybeZoSistema", BDLog)
        GlobalUtilizadoreticadata = LerValor(reg, "EtiUser", GlobalUtilizadoreticadata)
        GlobalPassEticadata = LerValor(reg, "EtiPass", GlobalPassEticadata)
        Impressora = LerValor(reg, "PrintDefault", Impressora)
        Dim toque As String = LerValor(reg, "ToutchScreen", CStr(Teclado))
        Teclado = (toque = CStr(True))
    End Sub

    Private Shared Function LerValor(ByVal reg As Obj_SolretorRegistry, ByVal chave As String, ByVal omissao As String) As String
        Dim valor As String = omissao
        reg.Consulta(chave, valor)
        If valor Is Nothing Then valor = omissao
        Return valor
    End Function

    ''' <summary>
    ''' Builds conecçao (business database BDados) and conecçaolog (users, menu rights and logs in
    ''' BDLog), both on Server with the SQL user and password.
    ''' </summary>
    Public Shared Sub actualizaConecao()
        conecçao = CadeiaConexao(BDados)
        conecçaolog = CadeiaConexao(BDLog)
    End Sub

    Public Shared Sub acturalizaconecçao()
        actualizaConecao()
    End Sub

    Private Shared Function CadeiaConexao(ByVal baseDados As String) As String
        Dim cs As New SqlConnectionStringBuilder
        cs.DataSource = Server
        cs.InitialCatalog = baseDados
        cs.UserID = usersql
        cs.Password = Pass
        Return cs.ConnectionString
    End Function

    ''' <summary>
    ''' Writes one row to USR_SOLRETOR2_T000_Logs and returns its id (0 when it could not be
    ''' written). Entrada is False for a log-out; Erro marks the row as an error report.
    ''' </summary>
    Public Shared Function InsereNoLog(ByVal Entrada As Boolean, ByVal Texto As String, ByVal Erro As Boolean) As Integer
        Try
            Using conn As New SqlConnection(conecçaolog)
                conn.Open()
                Dim cmd As New SqlCommand("INSERT INTO USR_SOLRETOR2_T000_Logs (StrT1000bd, IntT1000IdUtilizador, StrT1000Utilizador, DtmT1000Data, BitT1000Entrada, StrT1000Descricao, BitT1000Erro, StrT1000Computador) VALUES (@bd, @id, @user, @data, @entrada, @texto, @erro, @pc); SELECT SCOPE_IDENTITY()", conn)
                cmd.Parameters.AddWithValue("@bd", BDados)
                cmd.Parameters.AddWithValue("@id", GlobalIDUtilizador)
                cmd.Parameters.AddWithValue("@user", GlobalUtilizador)
                cmd.Parameters.AddWithValue("@data", Now)
                cmd.Parameters.AddWithValue("@entrada", Entrada)
                cmd.Parameters.AddWithValue("@texto", Texto)
                cmd.Parameters.AddWithValue("@erro", Erro)
                cmd.Parameters.AddWithValue("@pc", Environment.MachineName)
                Return CInt(cmd.ExecuteScalar())
            End Using
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Makes the named printer the machine's default (the same WMI call as the printer picker).
    ''' </summary>
    Public Shared Sub SetDefaultPrinter(ByVal nome As String)
        If String.IsNullOrEmpty(nome) Then Exit Sub
        Try
            Dim printerQuery As New ManagementObjectSearcher("Select * from Win32_Printer")
            For Each printer As ManagementObject In printerQuery.Get()
                If printer.Properties("name").Value.ToString = nome Then
                    printer.InvokeMethod("SetDefaultPrinter", Nothing)
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Turns a decimal comma into a point for SQL text, e.g. "1,5" gives "1.5". Because Value is
    ''' ByRef, the caller's string is changed too.
    ''' </summary>
    Public Shared Function DoubleToQuery(ByRef Value As String) As String
        Try
            Value = Value.Replace(",", ".")
        Catch ex As Exception
            MsgBox("Erro: " + ex.Message + vbLf + "Fonte:" + ex.Source + vbLf + "Detalhe:" + ex.StackTrace, vbExclamation, tituloMensagem)
        End Try


        Return Value

    End Function
End Class
