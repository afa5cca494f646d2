' Builds a tree of internal lots from the entry-movement lines table when the button is clicked.
' Each distinct lot becomes a root node keyed by its value. A second query, on its own connection,
' then adds one child per distinct order number and SSCC pair in that lot. Any failure is reported
' in a message box.
Imports System.Data.SqlClient
Public Class FormRstxTree

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim sql_con, sql_con2 As SqlClient.SqlConnection
        Dim sql_cmd, sql_cmd2 As SqlClient.SqlCommand
        Dim Reader, Reader2 As SqlClient.SqlDataReader
        Dim counter As Integer
        Try
            sql_con = New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            ' A second connection is needed because the outer reader keeps the first connection
            ' busy until it closes.
            sql_con2 = New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            sql_cmd = New SqlClient.SqlCommand
            sql_cmd2 = New SqlClient.SqlCommand

            sql_cmd.CommandText = "select distinct strM2002LoteInterno from USR_Solretor2_M2002_MovimentosEntrada_Lin"
            sql_cmd.Connection = sql_con
            sql_cmd2.Connection = sql_con2
            sql_con.Open()
            sql_con2.Open()

            Reader = sql_cmd.ExecuteReader()
            counter = 0

            Do
                While Reader.Read
                    sql_cmd2.CommandText = "select distinct intM2002NumEncomenda, strM2002SSCC from USR_Solretor2_M2002_MovimentosEntrada_Lin where strM2002LoteInterno=@lote"
                    ' The parameter is cleared on each lot, since adding @lote again to the reused
                    ' command would duplicate it.
                    sql_cmd2.Parameters.Clear()
                    sql_cmd2.Parameters.AddWithValue("@lote", Reader("strM2002LoteInterno"))

                    Reader2 = sql_cmd2.ExecuteReader
                    TreeView1.Nodes.Add(Reader("strM2002LoteInterno"), Reader("strM2002LoteInterno"))
                    ' The new node's index is found through its key, here the lot text.
                    counter = TreeView1.Nodes.IndexOfKey(Reader("strM2002LoteInterno"))

                    Do
                        While Reader2.Read
                            TreeView1.Nodes(counter).Nodes.Add("Enc. n. " & Reader2("intM2002NumEncomenda") & " SSCC:" & Reader2("strM2002SSCC"))

                        End While
                    Loop While Reader2.NextResult

                    Reader2.Close()
                End While
            Loop While Reader.NextResult

            Reader.Close()

            sql_con2.Close()
            sql_con.Close()

        Catch ex As Exception
            ' Shows the message, source and stack trace.
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try

    End Sub


End Class
