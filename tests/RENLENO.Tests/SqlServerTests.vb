' Checks the T-SQL date, bit, identity, collation and error behaviour that the program's queries
' depend on, all on the log database.
Imports System.Data.SqlClient

' The T-SQL rules the jobs rest on, as the SQL stand-in answers them.
Public Class SqlServerTests

    <Fact>
    Public Sub DatesBitsIdentityTopParametersAndErrorsAnswerAsSqlServerDoes()
        TestDb.Liga()
        Using conn As New SqlConnection(Class_SolretorGlobais.conecçaolog)
            conn.Open()
            ' The date text is read month first, so 03/04 becomes day 4 of month 3. The string
            ' True converts to bit 1.
            Dim insere As New SqlCommand("INSERT INTO [dbo].[USR_SOLRETOR2_T000_Logs] (StrT1000bd, DtmT1000Data, BitT1000Entrada, StrT1000Descricao) VALUES ('x', '03/04/2026 10:05:00', 'True', @texto); SELECT SCOPE_IDENTITY()", conn)
            insere.Parameters.AddWithValue("@texto", "regras")
            Dim id As Integer = CInt(insere.ExecuteScalar())
            Dim leitura As New SqlCommand("SELECT TOP 1 IntT1000Id, DtmT1000Data, BitT1000Entrada FROM USR_SOLRETOR2_T000_Logs WHERE strt1000descricao = @texto ORDER BY IntT1000Id DESC", conn)
            ' Upper-case REGRAS still finds the row written as regras, so string comparison must
            ' ignore case.
            leitura.Parameters.AddWithValue("@texto", "REGRAS")
            Using r As SqlDataReader = leitura.ExecuteReader()
                Assert.True(r.Read())
                Assert.Equal(id, CInt(r(0)))
                Assert.Equal(New DateTime(2026, 3, 4, 10, 5, 0), r.GetDateTime(1))
                Assert.True(r.GetBoolean(2))
            End Using
            ' A query on a missing table must raise SqlException with the table's name in its
            ' message.
            Dim erro = Assert.Throws(Of SqlException)(Function() New SqlCommand("SELECT * FROM TabelaQueNaoExiste", conn).ExecuteScalar())
            Assert.Contains("TabelaQueNaoExiste", erro.Message)
        End Using
    End Sub
End Class
