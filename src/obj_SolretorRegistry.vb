''' <summary>
''' Keeps the program's connection and device settings under
''' HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0 and mirrors most of them into the shared
''' Class_SolretorGlobais fields. Verifica reports whether the RenleNo key exists, so a caller can
''' pick NovaBase for a first setup or ActualizaBase for later changes. Both bulk methods write the
''' registry first and the globals second, so code that reads Class_SolretorGlobais sees the new
''' values straight away. Actualiza and Consulta write or read one named value in the same v3.0 key.
''' The instance holds no state of its own, and every call works directly on the registry.
''' </summary>
Public Class Obj_SolretorRegistry


    Public Sub New()
        
    End Sub

    ''' <summary>
    ''' Exists starts False, so it stays False when the key is missing. It turns True on the RenleNo
    ''' key alone, even if no v3.0 values were ever written.
    ''' </summary>
    Public Sub Verifica(ByRef Exists As Boolean)
        Exists = False
        Try
            ' VB parses this as (OpenSubKey(...) Is Nothing) = False, so it is true only when the
            ' subkey opens; only the key's presence is tested.
            If My.Computer.Registry.CurrentUser.OpenSubKey("Software\CybeZo\RenleNo") Is Nothing = False Then
                Exists = True
            End If

        Finally
            ' There is no Catch, so an exception from OpenSubKey, such as denied access, still
            ' reaches the caller after this block runs.
            My.Computer.Registry.CurrentUser.Close()
        End Try

    End Sub
    ''' <summary>
    ''' First-time setup: writes every setting under RenleNo\v3.0 and copies them into
    ''' Class_SolretorGlobais, so this session uses them without reading the registry again.
    ''' </summary>
    Public Sub NovaBase(ByVal KeyServidorSQL As String, ByVal KeyEtiBD As String, ByVal KeyBdSolretor As String, ByVal KeyEtiAnoSerie As String, ByVal KeyEtiSis As String, ByVal KeySqlUser As String, ByVal KeySqlPass As String, ByVal KeyCodRegCodipor As String, ByVal KeyCodPaisEan As String, ByVal KeyCybeZoSis As String, ByVal keyEtiUser As String, ByVal keyEtiPass As String, ByVal KeyPrint As String, ByVal keyToutchScreen As Boolean)

        Dim chave As Microsoft.Win32.RegistryKey
        ' CreateSubKey opens the key if it already exists and creates it otherwise, so calling
        ' NovaBase twice does not fail here.
        chave = My.Computer.Registry.CurrentUser.CreateSubKey("Software\CybeZo\RenleNo")

        ' Each SetValue call opens the full path, creates v3.0 if it is missing, writes one value
        ' and closes the key again.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "ServidorSQL", KeyServidorSQL)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "EtiBdados", KeyEtiBD)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "BdSolretor", KeyBdSolretor)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "EtiAnoSerie", KeyEtiAnoSerie)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "EtiSistema", KeyEtiSis)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "SqlUser", KeySqlUser)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "SqlPass", KeySqlPass)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "CodigoRegistoCodipor", KeyCodRegCodipor)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "CodigoPaisEAN", KeyCodPaisEan)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "CybeZoSistema", KeyCybeZoSis)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "EtiUser", keyEtiUser)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "EtiPass", keyEtiPass)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "Empresa", "")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "PrintDefault", KeyPrint)
        ' A Boolean is not one of the types SetValue maps directly, so it is stored as the text
        ' "True" or "False", and Consulta returns that text.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "ToutchScreen", keyToutchScreen)
        ' Names differ between registry and globals: KeyEtiBD goes to BDados, KeyCybeZoSis to
        ' BDLog and KeyEtiAnoSerie to secçao; EtiUser and EtiPass are written only to the
        ' registry.
        RENLENO.Class_SolretorGlobais.Server = KeyServidorSQL
        RENLENO.Class_SolretorGlobais.BdSolretor = KeyBdSolretor
        RENLENO.Class_SolretorGlobais.secçao = KeyEtiAnoSerie
        RENLENO.Class_SolretorGlobais.Sistema = KeyEtiSis
        RENLENO.Class_SolretorGlobais.usersql = KeySqlUser
        RENLENO.Class_SolretorGlobais.Pass = KeySqlPass
        RENLENO.Class_SolretorGlobais.CodRegCodipor = KeyCodRegCodipor
        RENLENO.Class_SolretorGlobais.CodPaisEAN = KeyCodPaisEan
        RENLENO.Class_SolretorGlobais.BDados = KeyEtiBD
        RENLENO.Class_SolretorGlobais.BDLog = KeyCybeZoSis
        RENLENO.Class_SolretorGlobais.Impressora = KeyPrint
        RENLENO.Class_SolretorGlobais.Teclado = keyToutchScreen

    End Sub

    ''' <summary>
    ''' Same values as NovaBase for an existing setup. Empresa keeps its stored value, and
    ''' Class_SolretorGlobais.Impressora is not set here.
    ''' </summary>
    Public Sub ActualizaBase(ByVal KeyServidorSQL As String, ByVal KeyEtiBD As String, ByVal KeyBdSolretor As String, ByVal KeyEtiAnoSerie As String, ByVal KeyEtiSis As String, ByVal KeySqlUser As String, ByVal KeySqlPass As String, ByVal KeyCodRegCodipor As String, ByVal KeyCodPaisEan As String, ByVal KeyCybeZoSis As String, ByVal keyEtiUser As String, ByVal keyEtiPass As String, ByVal KeyPrint As String, ByVal keyToutchScreen As Boolean)

      
            ' The value names match NovaBase, and each write replaces the stored value. No
            ' CreateSubKey step is needed because SetValue creates the path itself.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "ServidorSQL", KeyServidorSQL)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "EtiBdados", KeyEtiBD)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "BdSolretor", KeyBdSolretor)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "EtiAnoSerie", KeyEtiAnoSerie)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "EtiSistema", KeyEtiSis)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "SqlUser", KeySqlUser)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "SqlPass", KeySqlPass)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "CodigoRegistoCodipor", KeyCodRegCodipor)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "CodigoPaisEAN", KeyCodPaisEan)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "CybeZoSistema", KeyCybeZoSis)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "EtiUser", keyEtiUser)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "EtiPass", keyEtiPass)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "ToutchScreen", keyToutchScreen)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", "PrintDefault", KeyPrint)

            ' The globals change at once, so connections opened after this call use the new
            ' server, database and credentials.
            RENLENO.Class_SolretorGlobais.Server = KeyServidorSQL
            RENLENO.Class_SolretorGlobais.BdSolretor = KeyBdSolretor
            RENLENO.Class_SolretorGlobais.secçao = KeyEtiAnoSerie
            RENLENO.Class_SolretorGlobais.Sistema = KeyEtiSis
            RENLENO.Class_SolretorGlobais.usersql = KeySqlUser
            RENLENO.Class_SolretorGlobais.Pass = KeySqlPass
            RENLENO.Class_SolretorGlobais.CodRegCodipor = KeyCodRegCodipor
            RENLENO.Class_SolretorGlobais.CodPaisEAN = KeyCodPaisEan
            RENLENO.Class_SolretorGlobais.BDados = KeyEtiBD
            RENLENO.Class_SolretorGlobais.BDLog = KeyCybeZoSis
            RENLENO.Class_SolretorGlobais.Teclado = keyToutchScreen
      

    End Sub


    ''' <summary>
    ''' Writes or replaces one value in v3.0, always as a string. A Nothing or empty Chave targets
    ''' the key's default value.
    ''' </summary>
    Public Sub Actualiza(ByVal Chave As String, ByVal valor As String)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", Chave, valor)
    End Sub

    Public Sub Consulta(ByRef Chave As String, ByRef valor As String)
        ' GetValue returns the incoming valor when the name is absent, so callers preset valor as
        ' a fallback. If the v3.0 key itself is missing it returns Nothing, and valor becomes
        ' Nothing.
        Dim Key As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CybeZo\RenleNo\v3.0", Chave, valor)
        valor = Key
    End Sub
End Class
