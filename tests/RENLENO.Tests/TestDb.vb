Imports System.Data.SqlClient
Imports System.Reflection

' Points the program's globals at the SQL stand-in that tests/run.sh starts (fresh data each run).
Public Module TestDb
    Public Sub Liga()
        Class_SolretorGlobais.Server = If(Environment.GetEnvironmentVariable("RENLENO_SQL_SERVER"), "127.0.0.1")
        Class_SolretorGlobais.BDados = "RENLENO"
        Class_SolretorGlobais.BDLog = "ScreenSistema"
        Class_SolretorGlobais.usersql = "sa"
        Class_SolretorGlobais.Pass = "sa"
        Class_SolretorGlobais.actualizaConecao()
    End Sub

    ' Runs one statement on the business database, values as @p0, @p1…, and gives back the first value.
    Public Function Sql(texto As String, ParamArray valores As Object()) As Object
        Return NaBase(Class_SolretorGlobais.conecçao, texto, valores)
    End Function

    ' The same on the users, menu rights and logs database.
    Public Function SqlLog(texto As String, ParamArray valores As Object()) As Object
        Return NaBase(Class_SolretorGlobais.conecçaolog, texto, valores)
    End Function

    Private Function NaBase(ligacao As String, texto As String, valores As Object()) As Object
        Using conn As New SqlConnection(ligacao)
            conn.Open()
            Dim cmd As New SqlCommand(texto, conn)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' Calls a method of a form or object by name, private ones too.
    Public Function Corre(alvo As Object, metodo As String, ParamArray args As Object()) As Object
        Return alvo.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(alvo, args)
    End Function

    ' Runs a click handler as its control would.
    Public Sub Clica(alvo As Object, metodo As String, Optional botao As Object = Nothing)
        Corre(alvo, metodo, botao, EventArgs.Empty)
    End Sub

    ' The number of the last job the PDF queue finished.
    Public Function Impressos() As Integer
        Dim p = Process.Start(New ProcessStartInfo("lpstat", "-W completed -o PDF") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Return Text.RegularExpressions.Regex.Matches(p.StandardOutput.ReadToEnd(), "PDF-(\d+)").Cast(Of Text.RegularExpressions.Match).Select(Function(m) CInt(m.Groups(1).Value)).DefaultIfEmpty(0).Max()
    End Function

    Public Sub EsperaImpressos(n As Integer)
        For i = 1 To 100
            If Impressos() >= n Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.True(Impressos() >= n)
    End Sub
End Module
