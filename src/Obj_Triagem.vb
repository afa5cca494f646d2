' Supplies the forms of this program with SQL Server data: each public method builds a query with
' values embedded as literals, runs it and writes the results straight into the grid, ComboBox or
' TextBox it receives, or into ByRef arguments. Grid loaders pair a public query builder with a
' private helper that rebuilds the columns and adds one read-only row per record. The fields con,
' cmd and dr are shared by most methods, so calls on one instance must run one after another.
' Collection headers are inserted empty, filled, given lines under the caller's transaction and
' finished by setting DataHoraFim.
Imports System.Data.SqlClient

Public Class Obj_Triagem
    ''' <summary>
    ''' One connection, built from the global connection string conecçao, is shared by most methods;
    ''' each opens it, reads and closes it again. A few methods create their own SqlConnection
    ''' instead, and EncomendaHoje has to, because its per-row lookup runs while dr still holds an
    ''' open reader on con.
    ''' </summary>
    Dim con As New SqlConnection(conecçao)
    ''' <summary>
    ''' cmd and dr are replaced on every call. A reader left open on con blocks the next
    ''' ExecuteReader on it, unless the connection string enables multiple active result sets, which
    ''' is why most methods close con before opening it again.
    ''' </summary>
    Dim cmd As New SqlCommand
    Dim dr As SqlDataReader

    ''' <summary>
    ''' Doubles every single quote so the value can sit between the quote marks of a SQL literal:
    ''' a'b becomes a''b, which the server reads back as a'b. Integer parameters elsewhere are
    ''' concatenated as plain numbers and do not pass through here.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' data is embedded as a quoted literal and compared with &lt;=, so it must be in a format SQL
    ''' Server can convert for that comparison. Load errors are reported inside the helper; this
    ''' catch only sees failures while building the query.
    ''' </summary>
    Public Sub TotalByArtigo(ByVal dgv As DataGridView, ByVal data As String)
        Try
            Dim query As String = "select * from View_USR_Solretor2PRI_TotalPorArtigoEncomendas where DataEntrega <='" & SqlTexto(data) & "'"

            Exc_QueryListaEncomendasByArtigo(dgv, query)
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the 15 grid columns, then streams the view rows into them. TipoDoc, Artigo,
    ''' Descricao, Qtd.Dz and Qtd.Unid are read bare: a NULL or missing one throws on conversion and
    ''' ends the whole load through the outer catch, keeping the rows added so far. The five
    ''' remaining fields each have their own Try.
    ''' </summary>
    Private Sub Exc_QueryListaEncomendasByArtigo(ByVal dgv As DataGridView, ByVal query As String)
        Try
            Dim qtdUnidProd As String
            Dim qT_nem_Prod As String
            Dim qtdDzProd As Double
            Dim qtjUnid_Prod As Double
            Dim stkPrevisto As Double
            Dim TipoDoc, NumDoc, CodArtigo, DescArtigo, CodBarras,
                STKActual, cat, cl, b, categoria, cx, Nome, tipoDoc_ As String

            ' The columns must exist before Rows.Add, because Rows.Add places each value by
            ' position into the current columns.
            Carr_Nome_Col_1Dgv(dgv)

            cmd = New SqlCommand(query, con)
            ' Closing first lets Open succeed even when an earlier call left the connection open,
            ' since Open on an already open SqlConnection throws InvalidOperationException.
            If Not con.State = ConnectionState.Closed Then con.Close()
            con.Open()
            dr = cmd.ExecuteReader
            While dr.Read
                tipoDoc_ = dr("TipoDoc")
                CodArtigo = dr("Artigo")
                DescArtigo = dr("Descricao")
                qtdDzProd = dr("Qtd.Dz")
                qtjUnid_Prod = dr("Qtd.Unid")
                ' cat, cl, b, cx and Nome are declared outside the loop. When a row's value is
                ' NULL, the String conversion throws, the empty catch swallows it, and the grid
                ' shows the previous row's value for that column.
                Try
                    cat = dr("Cat")
                Catch ex As Exception
                End Try
                Try
                    cl = dr("cl")
                Catch ex As Exception
                End Try
                Try
                    b = dr("b")
                Catch ex As Exception

                End Try

                Try
                    cx = dr("cx")
                Catch ex As Exception

                End Try
                Try
                    Nome = dr("Nome")
                Catch ex As Exception

                End Try

                dgv.Rows.Add(tipoDoc_, NumDoc, CodArtigo, DescArtigo, CodBarras, STKActual, qtdDzProd, qtjUnid_Prod, qT_nem_Prod, qtdUnidProd, stkPrevisto, cat, cl, b, cx, Nome)
                ' Count - 2 is the row just added only while the grid keeps its trailing new-row
                ' line (AllowUserToAddRows). Setting ReadOnly makes the loaded cells uneditable.
                dgv.Rows(dgv.Rows.Count - 2).ReadOnly = True

            End While
            ' The reader is closed before the connection so that con is free for the next method
            ' that calls ExecuteReader.
            dr.Close()
            con.Close()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the columns also drops every existing row, so each load starts from an empty grid.
    ''' The first argument of each Add is the key the width settings use; the second is the header
    ''' text the user sees.
    ''' </summary>
    Private Sub Carr_Nome_Col_1Dgv(ByVal dgv As DataGridView)
        Try
            dgv.Columns.Clear()
            dgv.Columns.Add("TipoDoc", "Tipo Doc.")
            dgv.Columns.Add("NumDoc", "Num.Doc.")
            dgv.Columns.Add("Artigo", "Cod.Artigo")
            dgv.Columns.Add("Descricao", "Desc.Artigo")
            dgv.Columns.Add("CodBarras", "Cod.Barras")
            dgv.Columns.Add("STKActual", "Stk.Atual")
            dgv.Columns.Add("Qtd.Dz", "Qtd.Dz.Enc.")
            dgv.Columns.Add("Qtd.Unid", "Qtd.Unid.Enc.")
            dgv.Columns.Add("PrazoEntrega", "PrazoEntrega")
            dgv.Columns.Add("DataEntrega", "DataEntrega")
            dgv.Columns.Add("Cat", "Cat")
            dgv.Columns.Add("cl", "Classe")
            dgv.Columns.Add("b", "Base.")
            dgv.Columns.Add("cx", "Cx")
            dgv.Columns.Add("Nome", "Nome Cliente")

            dgv.Columns("TipoDoc").Width = 100
            dgv.Columns("NumDoc").Width = 100
            dgv.Columns("Artigo").Width = 100
            dgv.Columns("Descricao").Width = 300
            dgv.Columns("CodBarras").Width = 100
            dgv.Columns("STKActual").Width = 100
            dgv.Columns("Qtd.Dz").Width = 100
            dgv.Columns("Qtd.Unid").Width = 100
            dgv.Columns("PrazoEntrega").Width = 100
            dgv.Columns("DataEntrega").Width = 100
            dgv.Columns("Cat").Width = 40
            dgv.Columns("cl").Width = 40
            dgv.Columns("b").Width = 80
            dgv.Columns("cx").Width = 40
            dgv.Columns("Nome").Width = 100


        Catch ex As Exception
            MsgBox("Erro Carregar HeadName das Colunas da DGVListaTotaisProducaoArtigo: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Narrows the same view to one article on exactly one delivery date, using equality where
    ''' TotalByArtigo uses on-or-before. Any exception here is discarded without a message; load
    ''' errors are reported inside the helper.
    ''' </summary>
    Public Sub Enc_Originou_Totais_ArtigoData(ByVal dgv As DataGridView, ByVal data As String, ByVal codArtigo As String)
        Try
            Dim query As String = "select * from View_USR_Solretor2PRI_TotalPorArtigoEncomendas where DataEntrega = '" & SqlTexto(data) & "' and Artigo='" & SqlTexto(codArtigo) & "'"
            Exc_ListaEnc_Originar_TArtigo(dgv, query)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills the seven columns set up by Carr_Nome_Col_2Dgv. Every field is read in its own Try, so
    ''' a NULL does not stop the load. Instead, that variable keeps the previous row's value, or
    ''' Nothing on the first row.
    ''' </summary>
    Private Sub Exc_ListaEnc_Originar_TArtigo(ByVal dgv As DataGridView, ByVal query As String)
        Dim numDoc, codArtigo, descArtigo, dataEntrega, nomeCli As String
        Dim unidProd, uniProd As Double

        Carr_Nome_Col_2Dgv(dgv)
        Try
            cmd = New SqlCommand(query, con)
            If Not con.State = ConnectionState.Closed Then con.Close()
            con.Open()
            dr = cmd.ExecuteReader
            While dr.Read
                Try
                    numDoc = dr("NumDoc")
                Catch ex As Exception
                End Try

                Try
                    codArtigo = dr("Artigo")
                Catch ex As Exception
                End Try

                Try
                    descArtigo = dr("Descricao")
                Catch ex As Exception
                End Try

                Try
                    dataEntrega = dr("DataEntrega")
                Catch ex As Exception
                End Try

                Try
                    unidProd = dr("Qtd.Dz")
                Catch ex As Exception
                End Try
                ' CInt rounds the value before the multiplication by 12, using round-half-to-even:
                ' 2.5 becomes 2 and gives 24, 3.5 becomes 4 and gives 48, and 4 also gives 48. The
                ' unrounded value stays in unidProd for the preceding column.
                Try
                    uniProd = CInt(dr("Qtd.Dz")) * 12
                Catch ex As Exception

                End Try

                Try
                    nomeCli = dr("Nome")
                Catch ex As Exception

                End Try


                dgv.Rows.Add(numDoc, codArtigo, descArtigo, dataEntrega, unidProd, uniProd, nomeCli)
                dgv.Rows(dgv.Rows.Count - 2).ReadOnly = True
            End While
            dr.Close()
            con.Close()

        Catch ex As Exception
            MsgBox("Erro 1: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' The first column key is "Num Doc" with a space. Code that addresses this grid's columns by
    ''' name must use that spelling, not the NumDoc key of the other order grid.
    ''' </summary>
    Private Sub Carr_Nome_Col_2Dgv(ByVal dgv As DataGridView)
        dgv.Columns.Clear()
        Try
            dgv.Columns.Add("Num Doc", "Num Doc.")
            dgv.Columns.Add("CodArtigo", "Cod.Artigo")
            dgv.Columns.Add("Descricao", "Desc.Artigo")
            dgv.Columns.Add("DataEntrega", "DataEntrega")
            dgv.Columns.Add("Qtd.Dz", "Qtd.Dz")
            dgv.Columns.Add("Qtd.Unid", "Qtd.Unid")
            dgv.Columns.Add("Nome", "Cliente")

            dgv.Columns("Num Doc").Width = 70

            dgv.Columns("CodArtigo").Width = 80
            dgv.Columns("Descricao").Width = 320
            dgv.Columns("DataEntrega").Width = 80
            dgv.Columns("Qtd.Dz").Width = 80
            dgv.Columns("Qtd.Unid").Width = 80
            dgv.Columns("Nome").Width = 200
        Catch ex As Exception
            MsgBox("Erro 2: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Reads only the first row for the article. When there is none, Read returns False and the
    ''' indexer throws, so both catches fall back to empty strings. The warehouse code goes into Tag
    ''' and its description into Text, the same split DevolveIdArtigo uses.
    ''' </summary>
    Public Sub GetArmazemSugestao(ByVal artigo As String, ByVal cb As ComboBox)

        Dim codArmazem As String = String.Empty
        Dim descricaoArmazem As String = String.Empty
        Dim query As String = "select * from View_USR_Solretor2PRI_ConsultaArtigo_Armazem where Artigo='" & SqlTexto(artigo) & "'"

        ' Opens only when closed; otherwise the connection is reused as it is, and ExecuteReader
        ' then fails if another reader on con is still open.
        If Not con.State = ConnectionState.Closed Then Else con.Open()
        cmd = New SqlCommand(query, con)

        dr = cmd.ExecuteReader
        dr.Read()
        Try
            codArmazem = dr("Armazem")
        Catch ex As Exception
            codArmazem = ""
        End Try
        Try
            descricaoArmazem = dr("Descricao")
        Catch ex As Exception
            descricaoArmazem = ""
        End Try

        dr.Close()
        con.Close()
        cb.Tag = codArmazem
        cb.Text = descricaoArmazem
    End Sub

    ''' <summary>
    ''' Builds a per-article summary for one delivery date. The grouped query sums quantities per
    ''' article, and for each group a second lookup fetches the article's production figure. That
    ''' figure decides the Qtd Falta value and whether the row is painted red. CodBarras and
    ''' DataEntrega are loaded but hidden.
    ''' </summary>
    Public Sub EncomendaHoje(ByVal dgv As DataGridView, ByVal data As String)
        Dim queryTotaisByArtigo As String = ("select Artigo,CodBarras, Descricao, DataEntrega, SUM([Qtd.Unid])as TotalUnid, " & _
                                        "SUM([Qtd.Dz]) as TotalDz, cat, cl, b, cx from View_USR_Solretor2PRI_TotalPorArtigoEncomendas " & _
                                        "where  DataEntrega ='" & SqlTexto(data) & "' group by Artigo,CodBarras, Descricao, DataEntrega, cat, " & _
                                        "cl, b,cx")
        ' tUniD is computed from the summed TotalDz times 12, so a TotalDz of 15 shows 180 units.
        Dim tUniD As Double
        Dim tdZ As Double
        Dim vUnidProd As Double
        Dim vDzProd As Double
        Dim vPROD As Double

        Dim artigo, codBarras, descricao, dataEntrega, cat, cl, b, cx As String
        ' vAlert marks the current row for red text and is reset right after painting, so each
        ' flag affects exactly one row.
        Dim vAlert As Boolean = False
        Dim cmdArtigo As SqlCommand
        Dim conn As SqlConnection
        Dim queryArtigo As String
        Dim dArtigo As SqlDataReader

        ' Set when the production lookup gives no readable value, and reset as soon as it is used,
        ' so the next article starts clean.
        Dim flagAbort As Boolean = False

        artigo = String.Empty

        dgv.Columns.Clear()
        dgv.Columns.Add("Artigo", "Cod.Artigo")
        dgv.Columns.Add("CodBarras", "EAN")
        dgv.Columns.Add("Descricao", "Descrição Artigo")
        dgv.Columns.Add("DataEntrega", "Data de Entrega")
        dgv.Columns.Add("TotalUnid", "T.Unidades")
        dgv.Columns.Add("TotalDz", "Total Duzias")
        dgv.Columns.Add("qtdFalta", "Qtd Falta")
        dgv.Columns.Add("cat", "Cat")
        dgv.Columns.Add("cl", "Cl")
        dgv.Columns.Add("b", "T.Base")
        dgv.Columns.Add("cx", "T.Caixa")

        dgv.Columns("CodBarras").Visible = False
        dgv.Columns("DataEntrega").Visible = False


        Try
            cmd = New SqlCommand(queryTotaisByArtigo, con)
            If Not con.State = ConnectionState.Closed Then con.Close()
            con.Open()
            dr = cmd.ExecuteReader
            While dr.Read
                ' These five reads share one Try: if Descricao is NULL, DataEntrega and TotalDz
                ' are skipped too and keep the previous group's values.
                Try
                    artigo = dr("Artigo")
                    descricao = dr("Descricao")
                    dataEntrega = dr("DataEntrega")
                    tdZ = dr("TotalDz")
                    tUniD = tdZ * 12
                Catch ex As Exception

                End Try
                Try
                    codBarras = dr("CodBArras")
                Catch ex As Exception

                End Try
                Try
                    cat = dr("cat")
                Catch ex As Exception

                End Try
                Try

                    cl = dr("cl")
                Catch ex As Exception

                End Try
                Try
                    b = dr("b")
                Catch ex As Exception

                End Try

                Try
                    cx = dr("cx")
                Catch ex As Exception

                End Try

                ' The production figure is queried per article inside the loop, while dr is still
                ' reading the grouped totals.
                queryArtigo = " select [Qtd.DzProd] from USR_Solretor2PRI_View_QtdGlobalArtigo_Produzir where Artigo='" & SqlTexto(artigo) & "'"

                ' A second connection is required here because con is busy with the open reader
                ' dr; running this command on con would fail without multiple active result sets.
                conn = New SqlConnection(conecçao)
                If conn.State = ConnectionState.Closed Then Else conn.Open()
                cmdArtigo = New SqlCommand(queryArtigo, conn)
                If Not conn.State = ConnectionState.Closed Then conn.Close()
                conn.Open()
                dArtigo = cmdArtigo.ExecuteReader
                ' The result of Read is not checked. If the article has no production row, the
                ' indexer below throws and the catch sets flagAbort.
                dArtigo.Read()

                Try
                    vDzProd = dArtigo("Qtd.DzProd")
                Catch ex As Exception
                    flagAbort = True
                End Try

                ' Qtd Falta (vPROD) is chosen against the ordered total tdZ. No production row
                ' gives tdZ in normal colour. A value of 0 or less gives 0 in red. A value at or
                ' above tdZ is capped at tdZ in red. Anything in between is shown as is. With tdZ
                ' = 50: no row gives 50, 0 gives 0 red, 80 gives 50 red, 30 gives 30.
                If flagAbort Then

                    vPROD = tdZ
                    flagAbort = False
                Else
                    If vDzProd <= 0 Then
                        vPROD = 0
                        vAlert = True
                    Else
                        If vDzProd >= tdZ Then
                            vPROD = tdZ
                            vAlert = True
                        Else
                            vPROD = vDzProd
                        End If
                    End If
                End If


                dgv.Rows.Add(artigo, codBarras, descricao, dataEntrega, tUniD, tdZ, vPROD, cat, cl, b, cx)
                dgv.Rows(dgv.Rows.Count - 2).ReadOnly = True
                If vAlert Then
                    dgv.Rows(dgv.Rows.Count - 2).DefaultCellStyle.ForeColor = Color.Red
                    vAlert = False
                End If

                ' Only these four fields are cleared per row, so a NULL in cat, cl, b or cx shows
                ' as empty rather than repeating the previous article's value.
                cat = ""
                cl = ""
                b = ""
                cx = ""
            End While
            dr.Close()
            con.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        End Try
    End Sub
    Private Sub QtdProduzirArtigo(ByVal codArtigo As String)
        Dim qtdUnidProd, qT_nem_Prod As Double
        Dim query As String = "select [Qtd.UnidProd], [Qtd.DzProd] from View_USR_Solretor2PRI_QtdProduzir  where [Cod.Artigo]='" & SqlTexto(codArtigo) & "'"

        Try
            Dim cmdArtigo As SqlCommand
            Dim conn As SqlConnection
            Dim dArtigo As SqlDataReader

            conn = New SqlConnection(conecçao)
            cmdArtigo = New SqlCommand(query, conn)
            If Not conn.State = ConnectionState.Closed Then
                conn.Close()
            End If
            conn.Open()
            dArtigo = cmd.ExecuteReader
            dArtigo.Read()
            qtdUnidProd = dArtigo("[Qtd.UnidProd]")
            qT_nem_Prod = dArtigo("[Qtd.DzProd]")

            dr.Close()
            con.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Totals Qtd.Dz per cat and cl pair for one delivery date. Grouping also by DataEntrega yields
    ''' the same groups, because the filter fixes a single date. The grid's first column is keyed
    ''' Qtd.Unid but headed Qtd.Dz and receives TotalDz.
    ''' </summary>
    Public Sub QueryDgvEstatisticaHoje(ByVal dgv As DataGridView, ByVal d As String)
        Dim query As String = "select SUM([Qtd.Dz]) as TotalDz, cat,cl" & _
                                        " from View_USR_Solretor2PRI_TotalPorArtigoEncomendas" & _
                                        " where DataEntrega='" & SqlTexto(d) & "'" & _
                                        " group by DataEntrega, cat, cl"

        Try
            CarregaNomeDgvEstatistica(dgv)
            ' TotalDz is an Integer, so a fractional sum is rounded half-to-even on assignment
            ' (12.5 becomes 12). A NULL sum throws and ends the load through the outer catch.
            Dim TotalDz As Integer
            Dim cat As String
            Dim cl As String
            cmd = New SqlCommand(query, con)

            If Not con.State = ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            dr = cmd.ExecuteReader
            While dr.Read

                TotalDz = dr("TotalDz")

                ' cat and cl share one Try, so a NULL cat also skips reading cl, and both keep
                ' their previous values.
                Try
                    cat = dr("cat")
                    cl = dr("cl")
                Catch ex As Exception
                End Try


                dgv.Rows.Add(TotalDz, cat, cl)
                dgv.Rows(dgv.Rows.Count - 2).ReadOnly = True
            End While
            dr.Close()
            con.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    Private Sub CarregaNomeDgvEstatistica(ByVal dgv As DataGridView)
        Try
            dgv.Columns.Clear()
            dgv.Columns.Add("Qtd.Unid", "Qtd.Dz")
            dgv.Columns.Add("cat", "Categoria")
            dgv.Columns.Add("cl", "Classe")


        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a one-line total for a single delivery date into the TextBox. Only TotalDz is used;
    ''' units are derived as CInt(TotalDz) times 12, so a sum of 10 shows "TUnid:120 - TDz:10". When
    ''' no line matches, SUM returns NULL and the String assignment throws. The silent catch then
    ''' skips the append, and the box shows only the label.
    ''' </summary>
    Public Sub TotalDia(ByVal tbTotal As TextBox, ByVal data As String)
        Dim query As String = " select SUM([Qtd.Unid])as TotalUnid, SUM([Qtd.Dz]) as TotalDz from View_USR_Solretor2PRI_TotalPorArtigoEncomendas where DataEntrega ='" & SqlTexto(data) & "'"
        Dim total As String = "Total de Ovos: "
        Dim unidades As String = String.Empty
        Dim dz As String = String.Empty

        Dim cmd1 As SqlCommand
        Dim dr1 As SqlDataReader

        Try

            cmd1 = New SqlCommand(query, con)
            If Not con.State = ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            dr1 = cmd1.ExecuteReader

            ' The outer loop walks every result set and the inner loop every row. This single
            ' aggregate query yields one row; with more rows, the last one read would win.
            Do
                While dr1.Read
                    dz = dr1("TotalDz")
                    unidades = CInt(dz) * 12
                End While
            Loop While dr1.NextResult
            dr1.Close()
            con.Close()
            total = total & "TUnid:" & unidades & " - TDz:" & dz

        Catch ex As Exception

        End Try

        tbTotal.Text = total
    End Sub


    ''' <summary>
    ''' Gives the same totals as TotalDia, but over every delivery on or before data. Both sums come
    ''' straight from the query through ExcTotal instead of units being derived from TotalDz. The
    ''' label prefix differs: "Total de Ovo: " here against "Total de Ovos: " in TotalDia.
    ''' </summary>
    Public Sub TotalData(ByVal tbTotal As TextBox, ByVal data As String)

        Dim query As String = " select SUM([Qtd.Unid])as TotalUnid, SUM([Qtd.Dz]) as TotalDz from View_USR_Solretor2PRI_TotalPorArtigoEncomendas where DataEntrega <='" & SqlTexto(data) & "'"
        Try

            Dim total As String = ExcTotal(query)
            tbTotal.Text = total
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Public, so any query returning TotalUnid and TotalDz columns can be summarised. On any
    ''' error, including NULL sums when nothing matches, the catch is silent and only the label
    ''' prefix is returned.
    ''' </summary>
    Public Function ExcTotal(ByVal query As String) As String

        Dim total As String = "Total de Ovo: "
        Dim unidades As String = String.Empty
        Dim dz As String = String.Empty
        Dim cmd1 As SqlCommand
        Dim dr1 As SqlDataReader

        Try

            cmd1 = New SqlCommand(query, con)
            If Not con.State = ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            dr1 = cmd1.ExecuteReader

            Do
                While dr1.Read
                    unidades = dr1("TotalUnid")
                    dz = dr1("TotalDz")
                End While
            Loop While dr1.NextResult
            dr1.Close()
            con.Close()
            total = total & "TUnid:" & unidades & " - TDz:" & dz

        Catch ex As Exception

        End Try

        Return total
    End Function

    ''' <summary>
    ''' Unlike the other grid loaders, every column here is read without its own Try, so a single
    ''' NULL or missing column ends the load with the message box. tipoDoc is an Integer, so TipoDoc
    ''' must convert to a number.
    ''' </summary>
    Private Sub ExcQEncomendaDia(ByVal dgv As DataGridView, ByVal query As String)
        Dim tipoDoc As Integer
        Dim cl, cx, categoria, b As String
        Dim codigo, artigo, cat, nome As String
        Dim prevstkActual As Double

        Dim unidProd, DzProd As Double
        Try
            CarregaTitlesColuns(dgv)
            cmd = New SqlCommand(query, con)
            If Not con.State = ConnectionState.Closed Then con.Close()
            con.Open()
            dr = cmd.ExecuteReader
            While dr.Read
                tipoDoc = dr("TipoDoc")
                codigo = dr("Artigo")
                artigo = dr("Descricao")
                unidProd = dr("Qtd.Dz")
                DzProd = dr("Qtd.Unid")
                cat = dr("cat")
                cl = dr("cl")
                b = dr("b")
                cx = dr("cx")
                nome = dr("Nome")
                dgv.Rows.Add(tipoDoc, codigo, artigo, unidProd, DzProd, cat, cl, b, cx, prevstkActual, nome)
                dgv.Rows(dgv.Rows.Count - 2).ReadOnly = True
            End While
            dr.Close()
            con.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub
    Private Sub CarregaTitlesColuns(ByVal dgv As DataGridView)
        dgv.Columns.Clear()
        Try
            dgv.Columns.Clear()
            dgv.Columns.Add("TipoDoc", "TipoDoc")
            dgv.Columns.Add("Artigo", "Cod.Artigo")
            dgv.Columns.Add("Descricao", "Descrição")
            dgv.Columns.Add("Qtd.Dz", "Qtd.Dz")
            dgv.Columns.Add("Qtd.Unid", "Qtd.Un")
            dgv.Columns.Add("cat", "Cat.")
            dgv.Columns.Add("cl", "Cls")
            dgv.Columns.Add("b", "Base")
            dgv.Columns.Add("cx", "Cx.")
            dgv.Columns.Add("Nome", "Cliente")
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Finds the newest SSCC header (highest intM2003IdCabSSCC) for the given machine and line, and
    ''' returns its article and lot through the ByRef parameters. With no match, the loop never runs
    ''' and both keep the caller's values. Lote is read outside any inner Try, so a NULL lot raises
    ''' the message box even after artigo has been set.
    ''' </summary>
    Public Sub VerificaProducaoLinhaArtigo(ByVal linha As Integer, ByVal Maquina As Integer, ByRef artigo As String, ByRef Lote As String)

        Dim query As String = "select Top(1) c.intM2003IdCabSSCC 'SSCC', C.strM2003ArtigoCodigo, c.strM2003IA_10_Lote from LinhaMaquina L inner join USR_Solretor2_M2003_SSCC_Cab C on L.LinhaMId = C.linhaProducao_Maquina" & _
                              " where maquina='" & Maquina & "' and linhaProducao_Maquina= '" & linha & "'" & _
                              "order by intM2003IdCabSSCC desc "
        Try
            cmd = New SqlCommand(query, con)
            If Not con.State = ConnectionState.Closed Then
            Else
                con.Open()
            End If
            dr = cmd.ExecuteReader

            While dr.Read
                Try
                    artigo = dr("strM2003ArtigoCodigo")
                Catch ex As Exception
                End Try
                Lote = dr("strM2003IA_10_Lote")

            End While
            dr.Close()
            con.Close()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same lookup as VerificaProducaoLinhaArtigo but returns only the header id. It
    ''' returns an empty string when that machine and line have no header or the query fails.
    ''' </summary>
    Public Function VerificaProducaoLinha(ByVal linha As Integer, ByVal Maquina As Integer) As String
        Dim sscc As String = ""
        Try

            Dim query As String = "select Top(1) c.intM2003IdCabSSCC 'SSCC' from LinhaMaquina L inner join USR_Solretor2_M2003_SSCC_Cab C on L.LinhaMId = C.linhaProducao_Maquina" & _
                              " where maquina='" & Maquina & "' and linhaProducao_Maquina= '" & linha & "'" & _
                              " order by intM2003IdCabSSCC desc "
            cmd = New SqlCommand(query, con)
            If Not con.State = ConnectionState.Closed Then
            Else
                con.Open()
            End If
            dr = cmd.ExecuteReader

            While dr.Read
                sscc = dr("SSCC")

            End While
            dr.Close()
            con.Close()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
        Return sscc
    End Function

    ''' <summary>
    ''' Loads one SSCC header by id. Its article, category, class, base and box go straight into the
    ''' given TextBoxes, and the description and lot come back by reference. The returned string is
    ''' the empty retorno, so the results reach the caller only through these arguments.
    ''' </summary>
    Public Function ProducaoLinha(ByVal SSCC As String, ByVal codArt As TextBox, ByRef descricao As String, ByRef lote As String, ByVal qU As TextBox, ByVal qProduzida As TextBox, ByVal Qtd As TextBox, ByVal cat As TextBox, ByVal cl As TextBox, ByVal b As TextBox, ByVal cx As TextBox, ByVal tprod As String, ByVal destino As String) As String
        Dim _sscc As String = ""
        Dim idProduto As String = ""
        Dim _qtd As Integer = 0
        Dim retorno As String = ""

        Dim query As String = "select c.intM2003IdCabSSCC 'SSCC',c.strM2003ArtigoCodigo 'Cod. Artigo', strM2003ArtigoDescricao, strM2003IA_10_Lote , c.Categoria , c.Classe, C.Base, C.Caixa, C.tipoProduto 'IdProduto' ,C.DestinoId 'IdDestino'" & _
                                       " from LinhaMaquina L inner join USR_Solretor2_M2003_SSCC_Cab C on L.LinhaMId = C.linhaProducao_Maquina" & _
                                       " where intM2003IdCabSSCC ='" & SqlTexto(SSCC) & "'"


        Try
            cmd = New SqlCommand(query, con)
            If Not con.State = ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            dr = cmd.ExecuteReader

            While dr.Read
                _sscc = dr("SSCC")
                Try
                    codArt.Text = dr("Cod. Artigo")
                Catch ex As Exception

                End Try

                Try
                    descricao = dr("strM2003ArtigoDescricao")
                Catch ex As Exception

                End Try

                Try
                    lote = dr("strM2003IA_10_Lote")
                Catch ex As Exception

                End Try

                ' The four fields share one Try, so a NULL Categoria leaves all four boxes
                ' unchanged, and a NULL Classe leaves Classe, Base and Caixa unchanged.
                Try
                    cat.Text = dr("Categoria")
                    cl.Text = dr("Classe")
                    b.Text = dr("Base")
                    cx.Text = dr("Caixa")

                Catch ex As Exception

                End Try

                Try
                    tprod = dr("IdProduto")
                Catch ex As Exception

                End Try

                Try
                    destino = dr("IdDestino")
                Catch ex As Exception

                End Try

            End While
            dr.Close()
            con.Close()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
        Return retorno

    End Function

    ''' <summary>
    ''' Selects the header only when its linked order line has nothing pending (QtdPendente zero or
    ''' below). The joins resolve the header's category, class, base and box ids into their
    ''' descriptions.
    ''' </summary>
    Private Sub QueryProducaoConcluida(ByVal SSCC As String, ByVal codArt As TextBox, ByVal cat As TextBox, ByVal cl As TextBox, ByVal b As TextBox, ByVal cx As TextBox, ByVal tipoproducao As ComboBox, ByVal destino As ComboBox)
        Dim queryCab, queryLin, queryArt, queryComplete As String
        queryCab = " select Ca.Descricao 'Cat',c.strM2003ArtigoCodigo 'Cod. Artigo' , Cl.Descricao 'Classe' , B.Descricao 'Base' , Cx.Descricao 'Cx', tipoProduto, DestinoId from USR_Solretor2_M2003_SSCC_Cab C inner join Encomenda_Lin L "
        queryLin = "on C.strM2003IA_402_NumEncomenda = L.NumEncomenda  inner join LinhaMaquina Lm on C.linhaProducao_Maquina =Lm.LinhaMId inner join Categoria Ca "
        queryArt = " on C.intCategoria = ca.CategoriaId inner join Classe cl on C.intClasse = Cl.ClasseId inner join Base B on C.intBase = B.BaseId inner join Caixa Cx on C.intCaixa = Cx.CaixaId "
        queryComplete = "where C.intM2003IdCabSSCC ='" & SqlTexto(SSCC) & "' and L.QtdPendente <=0"

        Dim query As String = queryCab & queryLin & queryArt & queryComplete
        Try
            cmd = New SqlCommand(query, con)
            If Not con.State = ConnectionState.Closed Then
            Else
                con.Open()
            End If
            dr = cmd.ExecuteReader

            While dr.Read
                codArt.Text = dr("Cod. Artigo")
                cat.Text = dr("Cat")
                cl.Text = dr("Classe")
                b.Text = dr("Base")
                cx.Text = dr("cx")
                tipoproducao = dr("tipoProduto")
                destino = dr("DestinoId")
            End While
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the pending lines (QtdPendente &gt; 0) of one order, with descriptions resolved
    ''' through the article's category, class, base and box. If several lines are pending, each
    ''' overwrites the boxes and the last one read stays visible. With none pending, the boxes keep
    ''' their old text.
    ''' </summary>
    Public Sub CarregaDadosLinha(ByVal nEncomenda As String, ByVal tbArtigo As TextBox, ByVal tbQtdProduzir As TextBox, ByVal tbQtdProduzida As TextBox, ByVal tbQtdFalta As TextBox, ByVal tbcat As TextBox, ByVal tbClasse As TextBox, ByVal tbBase As TextBox, ByVal tbCaixa As TextBox)

        Dim query1 As String = "select L.CodArtigo 'Cod. Artigo', ca.Descricao 'Categoria', cl.Descricao 'Classe', b.Descricao 'Base', cx.Descricao 'Caixa', L.QtdUnidade 'Qtd. Unidade', L.QtdSatisfeita 'Qtd. Produzida', L.QtdPendente 'Qtd. Pendente' from Encomenda_Lin L "
        Dim query2 As String = " inner join Artigos A on L.CodArtigo= A.StrCodigo inner join Categoria Ca "
        Dim query3 As String = " on A.CategoriaId = ca.CategoriaId inner join Classe cl on A.ClasseID = Cl.ClasseId inner join Base B on A.BaseId = B.BaseId inner join Caixa Cx on A.CaixaId = Cx.CaixaId "
        Dim query4 As String = "where L.NumEncomenda='" & SqlTexto(nEncomenda) & "' and L.QtdPendente > 0 "

        Dim query As String = query1 & query2 & query3 & query4


        Try
            cmd = New SqlCommand(query, con)
            If Not con.State = ConnectionState.Closed Then
            Else
                con.Open()
            End If
            dr = cmd.ExecuteReader

            While dr.Read
                tbArtigo.Text = dr("Cod. Artigo")
                tbcat.Text = dr("Categoria")
                tbClasse.Text = dr("Classe")
                tbBase.Text = dr("Base")
                tbCaixa.Text = dr("Caixa")

                tbQtdProduzir.Text = dr("Qtd. Unidade")
                tbQtdProduzida.Text = dr("Qtd. Produzida")
                tbQtdFalta.Text = dr("Qtd. Pendente")
            End While
            dr.Close()
            con.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the oldest SSCC header (lowest id) whose strCodArmazem equals the maquina argument and
    ''' that still has a quantity above zero, then shows its lot and maximum validity date. con is
    ''' opened without a state check, so it must be closed on entry.
    ''' </summary>
    Public Sub GetLote(ByVal tbLote As TextBox, ByVal dataValidade As Label, ByVal maquina As String)
        Try
            Dim queryL As String = "select Top(1) C.strM2003IA_10_Lote 'Lote' , C.strM2003IA_17_DataMaximaValidade 'DataValidade', C.strM2003IA_18_DataPostura, C.intM2003IdCabSSCC "
            Dim queryR As String = " from USR_Solretor2_M2003_SSCC_Cab C where C.strCodArmazem  ='" & SqlTexto(maquina) & "' and C.fltM2003QuantidadeActual >0 order by C.intM2003IdCabSSCC  asc"
            Dim query As String = queryL & queryR
            cmd = New SqlCommand(query, con)
            con.Open()
            dr = cmd.ExecuteReader
            While dr.Read
                tbLote.Text = dr("Lote")
                dataValidade.Text = dr("DataValidade")
            End While

            dr.Close()
            con.Close()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the next header id as the current highest plus one, so a last id of 41 puts "42" in
    ''' the TextBox. On an empty Recolhas_Cab the read finds no row, and the indexer error goes to
    ''' the message box.
    ''' </summary>
    Public Sub ConsultaLastId(ByVal idRecolhas As TextBox)
        Try
            Dim query1 As String = "select Top(1) Recolhas_Id_Cab from Recolhas_Cab order by Recolhas_Id_Cab  desc"
            Dim retornoLastID As String
            Dim valor As Integer


            cmd = New SqlCommand(query1, con)
            If Not con.State = ConnectionState.Closed Then
            Else
                con.Open()
            End If
            dr = cmd.ExecuteReader
            dr.Read()
            retornoLastID = dr("Recolhas_Id_Cab")
            valor = Convert.ToInt32(retornoLastID)
            idRecolhas.Text = valor + 1

            dr.Close()
            con.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Creates a header row whose only value is an empty DataHoraInicio. UpdateDataInicio later
    ''' fills start time, user, pavilion and machine for a given id, and DevolveIdR_Cab and
    ''' ConsultaLastId read the highest id.
    ''' </summary>
    Public Sub IdRecolhas_cab()
        Try

            Dim query As String = "Insert into Recolhas_Cab (DataHoraInicio) values('')"

            cmd = New SqlCommand(query, con)
            If Not con.State = ConnectionState.Closed Then con.Close()
            con.Open()

            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the highest Recolhas_Id_Cab into the TextBox. With no headers the loop never runs and
    ''' the TextBox keeps its text.
    ''' </summary>
    Public Sub DevolveIdR_Cab(ByVal tbID As TextBox)
        Dim drRecolha As SqlDataReader
        Dim queryRecolha As String
        Try
            queryRecolha = "select top(1) R.Recolhas_Id_Cab 'Id'  from Recolhas_Cab R order by R.Recolhas_Id_Cab desc"
            cmd = New SqlCommand(queryRecolha, con)
            If Not con.State = ConnectionState.Closed Then con.Close()
            con.Open()
            drRecolha = cmd.ExecuteReader
            While drRecolha.Read
                tbID.Text = drRecolha("Id")
            End While
            con.Close()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the header identified by id. idP and maquina are Integers and go into the SQL
    ''' unquoted; the text values pass through SqlTexto.
    ''' </summary>
    Public Sub UpdateDataInicio(ByVal di As String, ByVal idP As Integer, ByVal user As String, ByVal id As String, ByVal maquina As Integer)
        Try

            Dim query1 As String = "update Recolhas_Cab  " & _
                                    " set DataHoraInicio ='" & SqlTexto(di) & "', Utilizador ='" & SqlTexto(user) & "', PavilhaoId =" & idP & ", MaquinaId=" & maquina & _
                                    " where Recolhas_Id_Cab ='" & SqlTexto(id) & "'"

            cmd = New SqlCommand(query1, con)
            If Not con.State = ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Setting DataHoraFim is what ends a header: GetIdRecolhaNaoUsado and RecolhaNFinalizada only
    ''' consider headers whose DataHoraFim is NULL.
    ''' </summary>
    Public Sub UpdateFimRecolha(ByVal df As String, ByVal id As String)
        Try
            Dim query1 As String = "update Recolhas_Cab  " & _
                                     " set DataHoraFim ='" & SqlTexto(df) & "' where Recolhas_Id_Cab ='" & SqlTexto(id) & "'"

            cmd = New SqlCommand(query1, con)
            If Not con.State = ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Loads a header's pavilion, machine and start time into the controls, with the description in
    ''' Text and the id in Tag. The inner joins drop the header if its machine or pavilion is
    ''' missing, and any error is ignored without a message.
    ''' </summary>
    Public Sub GetDadosRecolhasCab(ByVal id As Integer, ByVal cbPav As ComboBox, ByVal dInicio As TextBox, ByVal cbMaquina As ComboBox)
        Dim query1 As String

        Try
            query1 = "select C.PavilhaoId 'pav' , P.Descricao 'pavDescriao' , C.DataHoraInicio 'data' , C.MaquinaId 'idMaquina', M.Descricao 'mDesc' "
            query1 = query1 & "from Recolhas_Cab C inner join Maquina M on C.MaquinaId= M.MaquinaId inner join Pavilhao P on C.PavilhaoId = P.PavilhaoId where C.Recolhas_Id_Cab =" & id & " "
            cmd = New SqlCommand(query1, con)
            If Not con.State = ConnectionState.Closed Then
            Else
                con.Open()
            End If
            dr = cmd.ExecuteReader

            While dr.Read
                cbPav.Text = dr("pavDescriao")
                cbPav.Tag = dr("pav")
                dInicio.Text = dr("data")
                cbMaquina.Text = dr("mDesc")
                cbMaquina.Tag = dr("idMaquina")
            End While
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Looks for the newest unfinished header on this machine that has no Recolhas_Lin rows yet;
    ''' the left join leaves L NULL only for such headers. When none exists, the read finds no row
    ''' and the inner catch ignores the error. The id passed in is then returned unchanged, so the
    ''' argument serves as the fallback.
    ''' </summary>
    Public Function GetIdRecolhaNaoUsado(ByVal id As String, ByVal maquina As Integer) As String
        Try
            Dim conect As New SqlConnection(conecçao)
            Dim query As String
            query = "select Top(1) C.Recolhas_Id_Cab 'id' from Recolhas_Cab C left join Recolhas_Lin L on  L.RecolhaCabId =C.Recolhas_Id_Cab where L.RecolhaCabId is null and C.MaquinaId =" & maquina & "  " & _
                                                          "and C.DataHoraFim is null  order by C.Recolhas_Id_Cab desc"
            Dim cmd5 As New SqlCommand(query, conect)
            Dim dr1 As SqlDataReader

            conect.Open()
            dr1 = cmd5.ExecuteReader
            dr1.Read()
            Try
                id = dr1("id")
            Catch ex As Exception

            End Try

            dr1.Close()
            conect.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
        Return id


    End Function

    Public Sub EliminaIdRecolha(ByVal idRecolha As String)
        Try
            Dim query1 As String = "Delete from Recolhas_Cab  where Recolhas_Id_Cab= '" & SqlTexto(idRecolha) & "'"
            If Not con.State = ConnectionState.Closed Then
            Else
                con.Open()
            End If

            cmd = New SqlCommand(query1, con)
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Adds one line to a collection header inside the caller's connection and transaction. It
    ''' neither opens nor closes anything and has no catch, so a failure reaches the caller, which
    ''' can roll back. peso is parsed with the current culture by Convert.ToDecimal and rounded to 5
    ''' decimals (12.3456789 becomes 12.34568). DoubleToQuery then formats it for the unquoted
    ''' numeric slot.
    ''' </summary>
    Public Sub InserirR_Lin(ByVal Id_cab As String, ByVal IdSSCC As String, ByVal user As String, ByVal peso As String, ByVal dataR As String, ByVal conn As SqlConnection, ByVal trans As SqlTransaction)


        Dim query2 As String = "insert into Recolhas_Lin (RecolhaCabId , int2003SSCC_Cab, Utilizador, [Peso Inicial], DataHoraRegisto ) values('" _
             & SqlTexto(Id_cab) & "','" & SqlTexto(IdSSCC) _
             & "','" & SqlTexto(user) & "'," & DoubleToQuery(Math.Round(Convert.ToDecimal(peso), 5)) _
             & ",'" & SqlTexto(dataR) & "')"

        cmd = New SqlCommand(query2, conn, trans)
        cmd.ExecuteNonQuery()
    End Sub


    ''' <summary>
    ''' Lists the SSCC headers attached to one collection header and skips headers whose
    ''' bitM2003Eliminado is set. The inner join to Recolhas_Cab drops lines whose collection header
    ''' does not exist.
    ''' </summary>
    Public Sub listaRecolhas(ByVal dgv As DataGridView, ByVal idR As String)

        Dim first As String
        Dim last As String
        Dim query As String

        first = "select C.intM2003IdCabSSCC 'SSCC Recolha', C.strM2003ArtigoCodigo 'CodigoArt' , strM2003ArtigoDescricao 'Artigo' , L.DataHoraRegisto 'Data Registo', l.[Peso Inicial] 'Peso', C.fltM2003QuantidadeInicial 'Quantidade', C.strM2003IA_37_QtdNumeroUnidades 'Qtd.Dz' "
        last = " from Recolhas_Lin L inner join USR_Solretor2_M2003_SSCC_Cab C on L.int2003SSCC_Cab = C.intM2003IdCabSSCC inner join Recolhas_Cab Rc on l.RecolhaCabId = rc.Recolhas_Id_Cab where L.RecolhaCabId ='" & SqlTexto(idR) & "' and C.bitM2003Eliminado is null"
        query = first & last

        Try
            ExcutListaRecolhas(dgv, query)

        Catch ex As Exception

            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Each field has its own Try, so a NULL keeps the previous row's value. Rows.Add fills cells
    ''' by position, so the order of the value list decides which column receives each field.
    ''' </summary>
    Private Sub ExcutListaRecolhas(ByVal dgv As DataGridView, ByVal query As String)
        Dim codArtigo, artigo, data As String
        Dim peso As Double
        Dim quantidade As Double
        Dim qtdDz As Double
        Dim uid As String
        Try
            CarregaNomeColunas(dgv)
            cmd = New SqlCommand(query, con)
            If Not con.State = ConnectionState.Closed Then
            Else
                con.Open()
            End If
            dr = cmd.ExecuteReader

            While dr.Read()
                Try
                    uid = dr("SSCC Recolha")
                Catch ex As Exception

                End Try
                Try
                    codArtigo = dr("CodigoArt")
                Catch ex As Exception

                End Try
                Try
                    artigo = dr("Artigo")
                Catch ex As Exception

                End Try

                Try
                    data = dr("Data Registo")
                Catch ex As Exception

                End Try
                Try
                    peso = dr("Peso")
                Catch ex As Exception

                End Try
                Try
                    quantidade = dr("Quantidade")
                Catch ex As Exception

                End Try
                Try
                    qtdDz = dr("Qtd.Dz")
                Catch ex As Exception

                End Try

                dgv.Rows.Add(uid, codArtigo, artigo, data, peso, qtdDz, quantidade)
                dgv.Rows(dgv.Rows.Count - 2).ReadOnly = True

            End While
            dr.Close()
            con.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    Private Sub CarregaNomeColunas(ByVal dgv As DataGridView)
        Try
            dgv.Columns.Clear()
            dgv.Columns.Add("SSCC Recolha", "SSCC Recolha")
            dgv.Columns.Add("CodigoArt", "Cod.Artigo")
            dgv.Columns.Add("Artigo", "Artigo")
            dgv.Columns.Add("Data Registo", "Data de Registo")
            dgv.Columns.Add("Peso", "Peso")
            dgv.Columns.Add("Quantidade", "Qtd.Und")
            dgv.Columns.Add("Qtd.Dz", "Qtd.Dz")

            dgv.Columns("SSCC Recolha").Width = 130
            dgv.Columns("CodigoArt").Width = 90
            dgv.Columns("Artigo").Width = 250
            dgv.Columns("Data Registo").Width = 100
            dgv.Columns("Peso").Width = 90
            dgv.Columns("Quantidade").Width = 80
            dgv.Columns("Qtd.Dz").Width = 80

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Counts joined rows, not headers. The inner join with Recolhas_Lin yields one row per line,
    ''' so an unfinished header with three lines returns 3, and an unfinished header without lines
    ''' returns 0. The TextBox ends up with the id of the last row read.
    ''' </summary>
    Public Function RecolhaNFinalizada(ByVal tbrecolha As TextBox, ByVal maquina As Integer) As Integer
        Dim recolha As Integer = 0
        Dim queryr As String = "select C.Recolhas_Id_Cab 'id' from Recolhas_Cab C inner join Recolhas_Lin L on C.Recolhas_Id_Cab = L.RecolhaCabId where C.MaquinaId ='" & maquina & "' and C.DataHoraFim is null "
        cmd = New SqlCommand(queryr, con)
        If Not con.State = ConnectionState.Closed Then
        Else
            con.Open()
        End If
        dr = cmd.ExecuteReader

        While dr.Read
            tbrecolha.Text = dr("id")
            recolha += 1
        End While

        con.Close()
        Return recolha
    End Function

    ''' <summary>
    ''' Restores a collection's screen from the header id in tbRecolha. A first query joins the
    ''' header to one of its SSCC lines and the lookup tables, filling pavilion, machine, dates,
    ''' lot, article, production type, TipoOvo, destination and the storage code. A second query
    ''' then turns the storage code left in armazem.Tag into its description.
    ''' </summary>
    Public Function DevoldeDadosRecolhaNFinalizada(ByVal tbRecolha As TextBox, ByVal pav As ComboBox, ByVal maquina As ComboBox, ByVal dInicio As TextBox, ByVal dValidade As TextBox, ByVal lote As TextBox, ByVal artigo As ComboBox, ByVal tproducao As ComboBox, ByVal tOvo As ComboBox, ByVal destino As ComboBox, ByVal armazem As ComboBox) As Boolean
        Dim _retorno As Boolean
        Dim flag As Boolean = False

        Dim querySelect, queryPav, queryArtigos, queryCompleta, queryT, queryArmazem As String

        querySelect = "SELECT Top(1) C.Recolhas_Id_Cab 'idR',dbo.Pavilhao.Descricao AS pavilhao, dbo.Pavilhao.PavilhaoId AS idPavilhao, dbo.Maquina.Descricao AS maquina, dbo.Maquina.MaquinaId AS idMaquina,C.DataHoraInicio 'dInicio', "

        queryPav = "dbo.USR_Solretor2_M2003_SSCC_Cab.strM2003IA_17_DataMaximaValidade 'dValidade', dbo.USR_Solretor2_M2003_SSCC_Cab.strM2003IA_10_Lote AS lote, dbo.USR_Solretor2_M2003_SSCC_Cab.intLoteId AS idLote, "

        queryArtigos = "dbo.USR_Solretor2_M2003_SSCC_Cab.strM2003ArtigoDescricao 'artigo', dbo.USR_Solretor2_M2003_SSCC_Cab.strM2003ArtigoCodigo 'idArtigo' ,dbo.TipoProducao.Descricao AS tProducao, dbo.TipoProducao.TipoProducaoId AS idtProducao, dbo.TipoOvo.Descricao AS tOvo, dbo.TipoOvo.TipoOvoId AS idTovo, "

        queryT = "dbo.Destino.Descricao AS Destino, dbo.Destino.DestinoId AS idDestino, dbo.USR_Solretor2_M2003_SSCC_Cab.strCodArmazem 'armazem', C.Utilizador "

        queryCompleta = "FROM dbo.USR_Solretor2_M2003_SSCC_Cab INNER JOIN dbo.Recolhas_Lin L ON dbo.USR_Solretor2_M2003_SSCC_Cab.intM2003IdCabSSCC = L.int2003SSCC_Cab INNER JOIN dbo.Recolhas_Cab C ON L.RecolhaCabId = C.Recolhas_Id_Cab INNER JOIN dbo.Destino "
        Dim queryinter As String = "ON dbo.USR_Solretor2_M2003_SSCC_Cab.DestinoId = dbo.Destino.DestinoId INNER JOIN dbo.Maquina ON C.MaquinaId = dbo.Maquina.MaquinaId INNER JOIN dbo.Pavilhao ON C.PavilhaoId = dbo.Pavilhao.PavilhaoId INNER JOIN dbo.TipoOvo "
        Dim querycomple As String = "ON dbo.USR_Solretor2_M2003_SSCC_Cab.intTipoOvo = dbo.TipoOvo.TipoOvoId INNER JOIN dbo.TipoProducao ON dbo.USR_Solretor2_M2003_SSCC_Cab.tipoProduto = dbo.TipoProducao.TipoProducaoId "
        Dim queryWhere As String = "WHERE(C.Recolhas_Id_Cab = '" & SqlTexto(tbRecolha.Text) & "')"

        ' The fragments are joined in this exact order: queryT ends the select list, and
        ' queryCompleta begins the FROM clause.
        Dim queryTotal As String = querySelect & queryPav & queryArtigos & queryT & queryCompleta & queryinter & querycomple & queryWhere

        Try
            cmd = New SqlCommand(queryTotal, con)
            If Not con.State = ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()

            dr = cmd.ExecuteReader

            ' Only the idR read has its own Try. Pavilion, machine, dates and lot are read bare,
            ' so a NULL in any of them ends the method through the outer catch before the storage
            ' lookup runs.
            While dr.Read
                Try
                    flag = True
                    tbRecolha.Text = dr("idR")
                Catch ex As Exception

                End Try
                pav.Text = dr("pavilhao")
                pav.Tag = dr("idPavilhao")
                maquina.Text = dr("maquina")
                maquina.Tag = dr("idMaquina")
                dInicio.Text = dr("dInicio")
                dValidade.Text = dr("dValidade")
                lote.Text = dr("lote")
                lote.Tag = dr("idLote")

                Try
                    artigo.Text = dr("artigo")
                    artigo.Tag = dr("idArtigo")
                Catch ex As Exception

                End Try
                ' This block is all-or-nothing: a NULL production type skips TipoOvo, destination
                ' and the storage code. armazem.Tag then keeps its earlier value for the second
                ' query.
                Try
                    tproducao.Text = dr("tProducao")
                    tproducao.Tag = dr("idtProducao")
                    tproducao.Text = dr("tProducao")
                    tproducao.Tag = dr("idtProducao")
                    tOvo.Text = dr("tOvo")
                    tOvo.Tag = dr("idTovo")
                    destino.Text = dr("Destino")
                    destino.Tag = dr("idDestino")
                    armazem.Tag = dr("armazem")
                Catch ex As Exception

                End Try

            End While
            dr.Close()
            con.Close()
            ' Runs only after the first reader and connection are closed, reusing con; Top(1)
            ' keeps only the first matching DescArm.
            queryArmazem = "select Top(1) DescArm from View_Solretor2PRI_Artigos where ArmazemSugestao='" & armazem.Tag & "' "
            cmd = New SqlCommand(queryArmazem, con)
            If Not con.State = ConnectionState.Closed Then con.Close()
            con.Open()
            dr = cmd.ExecuteReader
            dr.Read()
            Try
                armazem.Text = dr("DescArm")
            Catch ex As Exception

            End Try

            dr.Close()
            con.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try

        Return _retorno
    End Function

    ''' <summary>
    ''' Appends the Serie column of every row without clearing the list first, so repeated calls add
    ''' the same entries again. Rows whose Serie is NULL are skipped, and all errors are swallowed.
    ''' </summary>
    Public Sub CarregarComboBoxSeries(ByVal query As String, ByVal cb As ComboBox, Optional ByVal nomeCbox As String = "")
        Dim serie As String = String.Empty
        Try
            Dim cmd1 As New SqlCommand(query, con)
            If Not con.State = ConnectionState.Closed Then con.Close()
            con.Open()
            Dim dr1 As SqlDataReader = cmd1.ExecuteReader()
            While dr1.Read
                Try
                    serie = dr1("Serie")
                    cb.Items.Add(serie)
                Catch ex As Exception

                End Try
            End While
            dr1.Close()
            con.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The optional name picks the column: "cbArtigo" reads Artigo and any other value reads
    ''' Descricao, so the query must return the matching column. Items are appended rather than
    ''' replaced, and NULL values are skipped.
    ''' </summary>
    Public Sub CarregarComboBox(ByVal query As String, ByVal cb As ComboBox, Optional ByVal nomeCbox As String = "")
        Try
            Dim cmd1 As New SqlCommand(query, con)
            If Not con.State = ConnectionState.Closed Then con.Close()
            con.Open()
            Dim dr1 As SqlDataReader = cmd1.ExecuteReader()
            While dr1.Read
                Dim descricao As String = String.Empty
                Dim artigo As String = String.Empty

                Try
                    If nomeCbox = "cbArtigo" Then
                        artigo = dr1("Artigo")
                        cb.Items.Add(artigo)
                    Else
                        descricao = dr1("Descricao")
                        cb.Items.Add(descricao)
                    End If

                Catch ex As Exception

                End Try

            End While
            dr1.Close()
            con.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Refills the list from a fixed query, clearing the old items first. There is no outer Try, so
    ''' a connection or query error reaches the caller.
    ''' </summary>
    Public Sub CarregarCbox(ByVal Cbox As ComboBox)
        Dim descricao As String = String.Empty
        Cbox.Items.Clear()
        If Not con.State = ConnectionState.Closed Then Else con.Open()
        Dim cmdComboBox As New SqlCommand("select strT2020Descritivo as descricao from USR_Solretor2PRI_View_ConsultaTipoDocMotivoAcertoStock", con)
        Dim dataComboBox As SqlDataReader = cmdComboBox.ExecuteReader()
        While dataComboBox.Read
            Try
                descricao = dataComboBox("descricao")
                Cbox.Items.Add(descricao)
            Catch ex As Exception

            End Try
        End While
        dataComboBox.Close()
        con.Close()

    End Sub


    ''' <summary>
    ''' Stores the field named by nome from the first result row in cb.Tag. With no row or no such
    ''' column, Tag keeps its previous value.
    ''' </summary>
    Public Sub DevolveIdDescricaoCbox(ByVal query As String, ByVal cb As System.Windows.Forms.ComboBox, ByVal nome As String)
        Dim campo As String
        Try
            cmd = New SqlCommand(query, con)
            If Not con.State = ConnectionState.Closed Then con.Close()
            con.Open()
            Dim d As SqlDataReader = cmd.ExecuteReader
            d.Read()
            Try
                campo = d(nome)
                cb.Tag = campo
            Catch ex As Exception

            End Try

            d.Close()
            con.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Expects Artigo, ArmazemSugestao and DescArm in the result. For each row all three are read
    ''' before any control is touched, so a NULL in any of them skips that row entirely. With
    ''' several rows, the last complete one wins.
    ''' </summary>
    Public Sub DevolveIdArtigo(ByVal query As String, ByVal codArtigo As TextBox, ByVal cbArm As ComboBox)
        Dim armazem As String = String.Empty
        Dim artigo As String = String.Empty
        Dim armazemDescricao As String = String.Empty

        Try
            cmd = New SqlCommand(query, con)
            If Not con.State = ConnectionState.Closed Then con.Close()
            con.Open()
            Dim dr1 As SqlDataReader = cmd.ExecuteReader
            While dr1.Read
                Try
                    artigo = dr1("Artigo")
                    armazem = dr1("ArmazemSugestao")
                    armazemDescricao = dr1("DescArm")
                    codArtigo.Text = artigo
                    cbArm.Tag = armazem
                    cbArm.Text = armazemDescricao

                Catch ex As Exception

                End Try

            End While

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Shows one article from the articles view as a single read-only row. With no match, the first
    ''' read throws and the message box reports it. con is opened without a state check, so it must
    ''' be closed on entry.
    ''' </summary>
    Public Sub ListaArtigo(ByVal artigo As String, ByVal dgv As DataGridView)
        Dim codigo, descricao, categoria, classe, base, caixa As String
        Dim query = "select * from View_Solretor2PRI_Artigos where artigo='" & SqlTexto(artigo) & "'"

        Try
            dgv.Columns.Clear()
            dgv.Columns.Add("Artigo", "Cod. Artigo")
            dgv.Columns.Add("Descricao", "Descrição")
            dgv.Columns.Add("cat", "Categoria")
            dgv.Columns.Add("cl", "Classe")
            dgv.Columns.Add("b", "Base")
            dgv.Columns.Add("cx", "Caixa")

            dgv.Columns("Artigo").Width = 80
            dgv.Columns("Descricao").Width = 200
            dgv.Columns("cat").Width = 80
            dgv.Columns("cl").Width = 80
            dgv.Columns("b").Width = 80
            dgv.Columns("cx").Width = 80
            cmd = New SqlCommand(query, con)
            con.Open()
            dr = cmd.ExecuteReader
            dr.Read()

            codigo = dr("Artigo")
            descricao = dr("Descricao")
            categoria = dr("cat")
            classe = dr("cl")
            base = dr("b")
            caixa = dr("cx")
            dgv.Rows.Add(artigo, descricao, categoria, classe, base, caixa)
            dgv.Rows(dgv.Rows.Count - 2).ReadOnly = True


            dr.Close()
            con.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the row count from ExecuteNonQuery: 1 when the insert succeeds, and 0 when it fails
    ''' and the message box is shown. DataRegisto is the local time formatted month-day-year with
    ''' 24-hour time; the intervention date is passed through as given.
    ''' </summary>
    Public Function InserirIntervencao(ByVal tId As Integer, ByVal pavId As Integer, ByVal motivo As String, ByVal dataInterv As String, Optional ByVal obs As String = "") As Integer
        Dim n As Integer = 0
        Dim query As String = "insert into Intervencao (TipoInterId , PavilhaoId, Motivo, Observacao , DataIntervencao, DataRegisto) values(" & tId & "," & pavId & ",'" & SqlTexto(motivo) & "','" & SqlTexto(obs) & "','" & SqlTexto(dataInterv) & "','" & Format(Now, "MM-dd-yyyy HH:mm:ss") & "')"
        Try
            cmd = New SqlCommand(query, con)

            If Not con.State = ConnectionState.Closed Then con.Close()
            con.Open()

            n = cmd.ExecuteNonQuery()
            con.Close()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
        Return n
    End Function
    ''' <summary>
    ''' Puts the first matching description into the ComboBox's Text. With no match, the error is
    ''' ignored and the text stays as it was.
    ''' </summary>
    Public Sub GetDescricaoArtigo(ByVal cb As ComboBox, ByVal cod As String)
        Dim descricao As String
        Dim query As String = "select Descricao from View_Solretor2PRI_Artigos where Artigo ='" & SqlTexto(cod) & "'"

        Try
            cmd = New SqlCommand(query, con)
            If Not con.State = ConnectionState.Closed Then con.Close()
            con.Open()

            dr = cmd.ExecuteReader
            dr.Read()
            descricao = dr("Descricao")
            cb.Text = descricao
            dr.Close()
            con.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The pattern has a leading % only, so it matches article codes that end in the search text:
    ''' "12" finds A12 and 0012 but not 120. Matches are appended to the existing items. con is
    ''' opened without a state check, so it must be closed on entry.
    ''' </summary>
    Public Sub PesquisaCb(ByVal cb As ComboBox, ByVal pesquisa As String)

        Dim query As String = "select Artigo from View_Solretor2PRI_Artigos where (Artigo LIKE N'%" & SqlTexto(pesquisa) & "')"
        Dim campoArtigo As String
        cmd = New SqlCommand(query, con)

        con.Open()
        dr = cmd.ExecuteReader
        While dr.Read
            campoArtigo = dr("Artigo")
            cb.Items.Add(campoArtigo)
        End While
        dr.Close()
        con.Close()

    End Sub
    ''' <summary>
    ''' Marks an intervention as deleted instead of removing the row. The listing queries keep only
    ''' rows where bitEliminado IS NULL, so the marked row drops out of all of them.
    ''' </summary>
    Public Sub EliminaRegisto(ByVal id As String)
        If Not con.State = ConnectionState.Closed Then Else con.Open()
        cmd = New SqlCommand("update Intervencao set bitEliminado = 'true' where IntervencaoId='" & SqlTexto(id) & "'", con)
        cmd.ExecuteNonQuery()
        con.Close()
    End Sub
    ''' <summary>
    ''' Searches undeleted interventions whose type description contains the text anywhere (% on
    ''' both sides). Results appear in the five-column layout of CarregaNomeColunasIntervencao.
    ''' </summary>
    Public Sub Pesquisa(ByVal dgv As DataGridView, ByVal pesquisa As String)
        dgv.Visible = True
        CarregaNomeColunasIntervencao(dgv)


        Dim query As String = "Select I.IntervencaoId, P.Descricao 'Pavilhão', I.Motivo 'Motivo', I.Observacao 'Observação', I.DataIntervencao "

        query = query & "from Intervencao I inner join TipoIntervencao T on I.TipoInterId = T.TipoInterId inner join Pavilhao P on I.PavilhaoId = P.PavilhaoId where (bitEliminado is null and T.Descricao like N'%" & SqlTexto(pesquisa) & "%')"
        ExecutaQuerysIntervencao(dgv, query)

    End Sub
    ''' <summary>
    ''' Runs the same contains-style search against the pavilion name through a view. The fields
    ''' start empty and are only overwritten, so a NULL shows the previous row's value, or empty on
    ''' the first row.
    ''' </summary>
    Public Sub SearchByPavilion(ByVal dgv As DataGridView, ByVal pesquisa As String)
        Dim id, tipoInterv, motivo, observ, dataInterv As String
        id = String.Empty
        tipoInterv = String.Empty
        motivo = String.Empty
        observ = String.Empty
        dataInterv = String.Empty
        Dim query As String = "select * from USR_Solretor2_View_Consulta_IntervencaoByPavilhao where Pavilhao like N'%" & SqlTexto(pesquisa) & "%'"

        dgv.Columns.Clear()
        Try
            dgv.Columns.Add("IntervencaoId", "Id")
            dgv.Columns.Add("Nome_Interv", "Tipo Intervenção")
            dgv.Columns.Add("Motivo", "Motivo")
            dgv.Columns.Add("Observacao", "Observações")
            dgv.Columns.Add("DataIntervencao", "Data Intervenção")
            dgv.Columns("IntervencaoId").Width = 30
            dgv.Columns("Nome_Interv").Width = 120
            dgv.Columns("Motivo").Width = 150
            dgv.Columns("Observacao").Width = 480
            dgv.Columns("DataIntervencao").Width = 120
        Catch ex As Exception

        End Try
        Try

            If Not con.State = ConnectionState.Closed Then
            Else
                con.Open()
            End If


            cmd = New SqlCommand(query, con)
            dr = cmd.ExecuteReader

            While dr.Read

                Try
                    id = dr("IntervencaoId")
                Catch ex As Exception

                End Try
                Try
                    tipoInterv = dr("Nome_Interv")
                Catch ex As Exception

                End Try

                Try
                    motivo = dr("Motivo")
                Catch ex As Exception

                End Try
                Try
                    observ = dr("Observacao")
                Catch ex As Exception

                End Try

                Try
                    dataInterv = dr("DataIntervencao")
                Catch ex As Exception

                End Try


                dgv.Rows.Add(id, tipoInterv, motivo, observ, dataInterv)
                dgv.Rows(dgv.Rows.Count - 2).ReadOnly = True
            End While

            dr.Close()
            con.Close()
        Catch ex As Exception
            MsgBox("Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists every undeleted intervention. AtualizaRegistoIntervencao runs the same query
    ''' restricted to one pavilion, and both go through ExecutaAllRegistos with the seven-column
    ''' layout.
    ''' </summary>
    Public Sub GetAllRows(ByVal dgv As DataGridView)
        Try
            CarregaNomeColunasIntervencao1(dgv)

            Dim query As String = "Select I.IntervencaoId,  T.Descricao 'Tipo Intervenção', P.Descricao 'Pavilhão', I.Motivo 'Motivo', I.Observacao 'Observação', I.DataIntervencao , I.DataRegisto "
            query = query & " from Intervencao I inner join TipoIntervencao T on I.TipoInterId = T.TipoInterId inner join Pavilhao P on I.PavilhaoId = P.PavilhaoId where bitEliminado is null "
            ExecutaAllRegistos(dgv, query)
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub
    Public Sub AtualizaRegistoIntervencao(ByVal dgv As DataGridView, ByVal pavilhao As String)
        Try
            CarregaNomeColunasIntervencao1(dgv)

            Dim query As String = "Select I.IntervencaoId,  T.Descricao 'Tipo Intervenção', P.Descricao 'Pavilhão', I.Motivo 'Motivo', I.Observacao 'Observação', I.DataIntervencao , I.DataRegisto "
            ' Matches the pavilion description exactly, unlike the LIKE search in
            ' SearchByPavilion.
            query = query & " from Intervencao I inner join TipoIntervencao T on I.TipoInterId = T.TipoInterId inner join Pavilhao P on I.PavilhaoId = P.PavilhaoId where bitEliminado is null and P.Descricao='" & SqlTexto(pavilhao) & "' "
            ExecutaAllRegistos(dgv, query)
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Adds seven values in the order of CarregaNomeColunasIntervencao1's columns. Errors are
    ''' swallowed, so a failed query leaves the grid with its columns and whatever rows were already
    ''' added.
    ''' </summary>
    Private Sub ExecutaAllRegistos(ByVal dgv As DataGridView, ByVal query As String)
        Dim id As String = String.Empty
        Dim tipoInterv As String = String.Empty
        Dim pavilhao As String = String.Empty
        Dim motivo As String = String.Empty
        Dim observ As String = String.Empty
        Dim dataInterv As String = String.Empty
        Dim dataRegisto As String = String.Empty

        Try
            cmd = New SqlCommand(query, con)

            If Not con.State = ConnectionState.Closed Then con.Close()
            con.Open()

            dr = cmd.ExecuteReader
            While dr.Read

                Try
                    id = dr("IntervencaoId")
                Catch ex As Exception

                End Try
                Try
                    tipoInterv = dr("Tipo Intervenção")
                Catch ex As Exception

                End Try
                Try
                    pavilhao = dr("Pavilhão")
                Catch ex As Exception

                End Try

                Try
                    motivo = dr("Motivo")
                Catch ex As Exception

                End Try
                Try
                    observ = dr("Observação")
                Catch ex As Exception

                End Try

                Try
                    dataInterv = dr("DataIntervencao")
                Catch ex As Exception

                End Try

                Try
                    dataRegisto = dr("DataRegisto")
                Catch ex As Exception

                End Try

                dgv.Rows.Add(id, tipoInterv, pavilhao, motivo, observ, dataInterv, dataRegisto)
                dgv.Rows(dgv.Rows.Count - 2).ReadOnly = True


            End While
            dr.Close()
            con.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills the five-column layout from Pesquisa's query. The type description is not in that
    ''' select list and is not read here.
    ''' </summary>
    Private Sub ExecutaQuerysIntervencao(ByVal dgv As DataGridView, ByVal query As String)
        Dim id As String = String.Empty
        Dim tipoInterv As String = String.Empty
        Dim pavilhao As String = String.Empty
        Dim motivo As String = String.Empty
        Dim observ As String = String.Empty
        Dim dataInterv As String = String.Empty


        Try
            cmd = New SqlCommand(query, con)

            If Not con.State = ConnectionState.Closed Then con.Close()
            con.Open()

            dr = cmd.ExecuteReader
            While dr.Read

                Try
                    id = dr("IntervencaoId")
                Catch ex As Exception

                End Try


                Try
                    pavilhao = dr("Pavilhão")
                Catch ex As Exception

                End Try

                Try
                    motivo = dr("Motivo")
                Catch ex As Exception

                End Try
                Try
                    observ = dr("Observação")
                Catch ex As Exception

                End Try

                Try
                    dataInterv = dr("DataIntervencao")
                Catch ex As Exception

                End Try

                dgv.Rows.Add(id, pavilhao, motivo, observ, dataInterv)
                dgv.Rows(dgv.Rows.Count - 2).ReadOnly = True


            End While
            dr.Close()
            con.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub CarregaNomeColunasIntervencao1(ByVal dgv As DataGridView)
        dgv.Columns.Clear()
        Try
            dgv.Columns.Add("IntervencaoId", "Id")
            dgv.Columns.Add("Tipo Intervenção", "Tipo Intervenção")
            dgv.Columns.Add("Pavilhão", "Pavilhão")
            dgv.Columns.Add("Motivo", "Motivo")
            dgv.Columns.Add("Observacao", "Observações")
            dgv.Columns.Add("DataIntervencao", "Data Intervenção")
            dgv.Columns.Add("DataRegisto", "Data Registo")
            dgv.Columns("IntervencaoId").Width = 30
            dgv.Columns("Tipo Intervenção").Width = 140
            dgv.Columns("Pavilhão").Width = 120
            dgv.Columns("Motivo").Width = 150
            dgv.Columns("Observacao").Width = 300
            dgv.Columns("DataIntervencao").Width = 100
            dgv.Columns("DataRegisto").Width = 150
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub
    Private Sub CarregaNomeColunasIntervencao(ByVal dgv As DataGridView)
        dgv.Columns.Clear()
        Try
            dgv.Columns.Add("IntervencaoId", "Id")
            dgv.Columns.Add("Pavilhão", "Pavilhão")
            dgv.Columns.Add("Motivo", "Motivo")
            dgv.Columns.Add("Observacao", "Observações")
            dgv.Columns.Add("Data Interv", "Data Interv")
            dgv.Columns("IntervencaoId").Width = 30
            dgv.Columns("Pavilhão").Width = 120
            dgv.Columns("Motivo").Width = 150
            dgv.Columns("Observacao").Width = 450
            dgv.Columns("Data Interv").Width = 120
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the list and adds each row's Descricao. The query must return both Documento and
    ''' Descricao; otherwise the first row fails and the silent catch leaves the list empty.
    ''' </summary>
    Public Sub CarregaListaDocumentos(ByVal cb As ComboBox, ByVal query As String)
        cb.Items.Clear()
        Dim Descricao As String = String.Empty
        Dim Documento As String = String.Empty
        Try
            If Not con.State = ConnectionState.Closed Then
            Else
                con.Open()

            End If
            cmd = New SqlCommand(query, con)
            dr = cmd.ExecuteReader
            While dr.Read
                Descricao = String.Empty
                Documento = String.Empty
                Documento = dr("Documento")
                Descricao = dr("Descricao")
                cb.Items.Add(Descricao)
                cb.SelectedValue = Documento

            End While
            dr.Close()
            con.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resolves a producer id by description and creates the producer when it is missing: "default"
    ''' maps to "Não Aplicável" and any other module to NomeEmpresa. The ProdutorID = 0 test relies
    ''' on the caller passing 0, because GetProdutor leaves the variable untouched when no row
    ''' exists. A nonzero value passed in therefore skips the insert.
    ''' </summary>
    Public Sub GetDefaultProdutor(ByRef ProdutorID As Integer, ByVal modulo As String)
        Dim descricao As String = String.Empty
        If modulo = "default" Then
            descricao = "Não Aplicável"
        Else
            descricao = NomeEmpresa
        End If
        GetProdutor(descricao, ProdutorID)
        If ProdutorID = 0 Then
            InserirProdutorPorDefeito(descricao)
            GetProdutor(descricao, ProdutorID)
        End If
    End Sub

    ''' <summary>
    ''' Writes the first matching ProdutorId. With no row, the read throws, the catch ignores it,
    ''' and ProdutorID keeps its input value.
    ''' </summary>
    Private Sub GetProdutor(ByVal descricao As String, ByRef ProdutorID As Integer)

        Dim query As String = "select ProdutorId from Produtor where Descricao='" & SqlTexto(descricao) & "'"

        If Not con.State = ConnectionState.Closed Then
        Else
            con.Open()
        End If
        cmd = New SqlCommand(query, con)
        dr = cmd.ExecuteReader()
        dr.Read()

        Try
            ProdutorID = dr("ProdutorId")
        Catch ex As Exception

        End Try
        dr.Close()
        con.Close()

    End Sub
    ''' <summary>
    ''' Uses its own connection, so con's state is not disturbed. There is no catch, so a failed
    ''' insert propagates to GetDefaultProdutor's caller.
    ''' </summary>
    Private Sub InserirProdutorPorDefeito(ByVal descricao As String)
        Dim conecxao As New SqlConnection(conecçao)
        conecxao.Open()
        Dim cmd1 As New SqlCommand("insert into Produtor(Descricao) values('" & SqlTexto(descricao) & "')", conecxao)
        cmd1.ExecuteNonQuery()
        conecxao.Close()

    End Sub
    ''' <summary>
    ''' Returns the SSCC code of one header through sscc, or an empty string when the header or
    ''' value is missing. It uses its own connection and closes it before returning.
    ''' </summary>
    Public Sub Get_SSCC(ByRef sscc As String, ByVal idsscc As String)
        Dim cmd1 As SqlCommand
        Dim conecxao As SqlConnection
        Dim dr1 As SqlDataReader
        Dim query As String = "select strM2003IA_00_SSCC from USR_Solretor2_M2003_SSCC_Cab where intM2003IdCabSSCC='" & SqlTexto(idsscc) & "'"

        conecxao = New SqlConnection(conecçao)
        conecxao.Open()
        cmd1 = New SqlCommand(query, conecxao)
        dr1 = cmd1.ExecuteReader()
        dr1.Read()
        Try
            sscc = dr1("strM2003IA_00_SSCC")
        Catch ex As Exception
            sscc = ""
        End Try

        dr1.Close()
        conecxao.Close()
    End Sub
    ''' <summary>
    ''' Reads one header's SSCC, article, lot, validity date, current quantity and storage code into
    ''' the ByRef arguments. Only sscc has a fallback (empty string); the others keep the caller's
    ''' values when the row is missing or a value is NULL.
    ''' </summary>
    Public Sub GetIA_SSCC(ByVal SsccCab As String, ByRef sscc As String, ByRef artigo As String, ByRef lote As String, ByRef validadelote As String, ByRef qtd As String, ByRef armazemdestino As String)
        Dim cmd1 As SqlCommand
        Dim conecxao As SqlConnection
        Dim dr1 As SqlDataReader
        Dim query As String = "select strM2003IA_00_SSCC,strM2003ArtigoCodigo ,strM2003IA_10_Lote, strM2003IA_17_DataMaximaValidade, fltM2003QuantidadeActual, strCodArmazem from USR_Solretor2_M2003_SSCC_Cab where intM2003IdCabSSCC='" & SqlTexto(SsccCab) & "'"


        conecxao = New SqlConnection(conecçao)
        conecxao.Open()
        cmd1 = New SqlCommand(query, conecxao)
        dr1 = cmd1.ExecuteReader()
        dr1.Read()

        Try
            sscc = dr1("strM2003IA_00_SSCC")
        Catch ex As Exception
            sscc = ""
        End Try
        Try
            artigo = dr1("strM2003ArtigoCodigo")
        Catch ex As Exception

        End Try

        Try
            lote = dr1("strM2003IA_10_Lote")
        Catch ex As Exception

        End Try

        Try
            validadelote = dr1("strM2003IA_17_DataMaximaValidade")
        Catch ex As Exception

        End Try

        Try
            ' Math.Round rounds half to even with no decimals, so 7.5 becomes 8 and 6.5 becomes 6;
            ' the result is stored as text in qtd.
            qtd = Math.Round(dr1("fltM2003QuantidadeActual"))
        Catch ex As Exception

        End Try

        Try
            armazemdestino = dr1("strCodArmazem")
        Catch ex As Exception

        End Try

        dr1.Close()
        conecxao.Close()
    End Sub

    ''' <summary>
    ''' Reads the header's Base text and splits it into pieces: the first two rejoined become tipo,
    ''' and the third becomes NumbasesCaixa. For "6x5x4", tipo becomes "6x5" and NumbasesCaixa "4";
    ''' any fourth piece is ignored. If the read fails, base keeps the caller's value and that value
    ''' is parsed instead.
    ''' </summary>
    Public Sub GetBaseBySSCC(ByVal sscc As String, ByRef base As String, ByRef tipo As String, ByRef NumbasesCaixa As String)
        ' tipo is preset to "0" and keeps that value when the base cannot be split into at least
        ' three pieces.
        tipo = 0
        If Not con.State = ConnectionState.Closed Then
        Else
            con.Open()
        End If
        cmd = New SqlCommand("select Base from USR_Solretor2_M2003_SSCC_Cab where intM2003IdCabSSCC ='" & SqlTexto(sscc) & "'", con)
        ' This local reader hides the shared dr field inside this method.
        Dim dr As SqlDataReader = cmd.ExecuteReader
        dr.Read()

        Try
            base = dr("Base")
        Catch ex As Exception

        End Try

        dr.Close()
        con.Close()
        Try
            Dim style As String = base
            Dim splitter() As String
            Try
                ' Splits on lowercase x first. With fewer than three pieces, splitter(2) throws
                ' and the catch retries with uppercase X, so "6X5X4" also gives tipo "6x5",
                ' rejoined with a lowercase x. Mixed case such as "6x5X4" fails both splits, and
                ' the outer catch leaves NumbasesCaixa unchanged and tipo at "0".
                Dim separador() As String = style.Split("x")
                splitter = separador
                NumbasesCaixa = splitter(2)
                tipo = splitter(0) & "x" & splitter(1)

            Catch ex As Exception
                Dim separador() As String = style.Split("X")
                splitter = separador
                NumbasesCaixa = splitter(2)
                tipo = splitter(0) & "x" & splitter(1)
            End Try
        Catch ex As Exception

        End Try

    End Sub

End Class
