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
End Module
