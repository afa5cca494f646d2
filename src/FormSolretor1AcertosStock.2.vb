' Looks up article stock quantities in SQL Server views and shows them in DataGridView1 and a set
' of labels, with the StockBeTrace and StockERP figures side by side. The search button chooses
' between two paths. With no code, CarregaTodosArtigos fills a seven-column grid with every view
' row. With a code, the grid is rebuilt with five columns, the global-total labels are filled, and
' CarregaTabela and GetdiferençaStock are called. All queries share the form-level con, cmd and dr
' fields: each method opens con only if it is closed, reads, then closes the reader and the
' connection, so these calls must not overlap.
Imports System.Data.SqlClient


Partial Public Class FormSolretor1AcertosStock
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An empty article code switches to the all-articles grid. Otherwise the grid is reset before
    ''' the per-article totals and lot rows are loaded, and the difference step runs last, after
    ''' both global stock labels have been written.
    ''' </summary>
    Private Sub btSearch_Click(sender As Object, e As EventArgs) Handles btSearchArtigo.Click
        flagAbas = True
        'Verificar se o codigo do artigo esta vazio, caso esteja carrega todos os artigos

        If tbCodArtigoConsStock.Text = "" Then
            flagArtigo = True
            CarregaTodosArtigos()
        Else
            'Variavel para não considerar quando é selecionada alguma celula da tabela para acertar stock
            flagAtualizaListaArtigos = False

            'Limpa a tabela
            LimpaTabela()

            'Carregar Stock Global do artigo  no BD
            CarregaStockGeralArtigoBetrace(tbCodArtigoConsStock.Text)
            CarregaStockGeralArtigoERP(tbCodArtigoConsStock.Text)

            'Carrega Tabela com as quantidades por lote
            CarregaTabela(tbCodArtigoConsStock.Text)

            'Calcula a diferença entre o stock do ERP e o stock do BeTrace
            GetdiferençaStock()

        End If


    End Sub

    ''' <summary>
    ''' Rebuilds the grid with five columns for the single-article view. This layout has no
    ''' Descricao or CodBarras column, so CarregaDadosPainelTopo cannot read from it.
    ''' </summary>
    Private Sub LimpaTabela()

        DataGridView1.Columns.Clear()
        DataGridView1.Columns.Add("codigo", "Codigo Artigo")
        DataGridView1.Columns.Add("LoteArtigo", "Lote")
        DataGridView1.Columns.Add("Arm", "Arm")
        DataGridView1.Columns.Add("StockBE", "Stock BeTrace")
        DataGridView1.Columns.Add("StockERP", "Stock ERP")

        DataGridView1.Columns("codigo").Width = 100
        DataGridView1.Columns("LoteArtigo").Width = 100
        DataGridView1.Columns("Arm").Width = 50
        DataGridView1.Columns("StockBE").Width = 100
        DataGridView1.Columns("StockERP").Width = 100

        DataGridView1.Rows.Clear()

    End Sub


    ''' <summary>
    ''' Seven-column layout for the all-articles grid. The column order must match the argument
    ''' order of Rows.Add in CarregaTodosArtigos (article, description, EAN, lot, stock BT, stock
    ''' ERP, warehouse), because Rows.Add fills cells by position.
    ''' </summary>
    Private Sub CarregaColunasDGV()
        DataGridView1.Columns.Clear()
        DataGridView1.Columns.Add("codigo", "Cod.Artigo")
        DataGridView1.Columns.Add("Descricao", "Artigo")
        DataGridView1.Columns.Add("CodBarras", "EAN")
        DataGridView1.Columns.Add("LoteArtigo", "Lote")
        DataGridView1.Columns.Add("StockBE", "Stock BeTrace")
        DataGridView1.Columns.Add("StockERP", "Stock ERP")
        DataGridView1.Columns.Add("Arm", "Arm")

        DataGridView1.Columns("codigo").Width = 80
        DataGridView1.Columns("Descricao").Width = 250
        DataGridView1.Columns("CodBarras").Width = 100
        DataGridView1.Columns("LoteArtigo").Width = 100
        DataGridView1.Columns("StockBE").Width = 100
        DataGridView1.Columns("StockERP").Width = 100
        DataGridView1.Columns("Arm").Width = 50

        DataGridView1.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Copies the code, description and EAN of the current row into the top panel labels. It needs
    ''' a current row and the CarregaColunasDGV layout, otherwise the cell lookup throws.
    ''' </summary>
    Private Sub CarregaDadosPainelTopo()
        lbArtigo.Text = DataGridView1.CurrentRow.Cells("codigo").Value
        lbDescricaoArtigo.Text = DataGridView1.CurrentRow.Cells("Descricao").Value
        lbEAM.Text = DataGridView1.CurrentRow.Cells("CodBarras").Value

    End Sub

    'Carrega o Stock Geral do artigo  do BeTrace
    Private Sub CarregaStockGeralLoteBeTRace1(ByVal artigo As String)

        Dim SqlSelect As String

        ' Filters by article only, so when the view has several lot or warehouse rows for it, the
        ' label shows the StockBeTrace of whichever row the reader returns first.
        SqlSelect = "select *  from USR_Solretor2PRI_View_StockBeTraceERP where Artigo = @artigo"
        ' Opens con only when it is closed, so an already open connection is reused, but the
        ' method still closes it at the end.
        If con.State <> ConnectionState.Closed Then
        Else
            con.Open()
        End If
        cmd = New SqlCommand(SqlSelect, con)
        cmd.Parameters.AddWithValue("@artigo", artigo)
        dr = cmd.ExecuteReader
        ' The result of Read is ignored. With no matching row or a NULL StockBeTrace, the indexer
        ' or the rounding throws, the catch swallows it, and the label keeps its previous text.
        dr.Read()
        Try

            ' Rounds to numCasasDecimais places before showing the value as text, e.g. 12.3456
            ' with 2 places gives 12.35.
            lbStockGeralLoteBeTrace.Text = Math.Round(dr("StockBeTrace"), numCasasDecimais)

        Catch ex As Exception

        End Try
        dr.Close()
        con.Close()

    End Sub

    'Carrega o Stock  do artigo no Lote selecinado  do BeTrace
    Private Sub CarregaStockGeralLoteBeTRace(ByVal artigo As String)

        Dim SqlSelect As String

        ' Lot and warehouse come from lbLote and lbArm, so those labels must hold the selected
        ' values before this runs. Here the warehouse is matched against the Armazem column.
        SqlSelect = "select *  from USR_Solretor2PRI_View_StockBeTraceERP where Artigo = @artigo and LoteArtigo=@lote and Armazem=@armazem"

        If con.State <> ConnectionState.Closed Then
        Else
            con.Open()
        End If
        cmd = New SqlCommand(SqlSelect, con)
        cmd.Parameters.AddWithValue("@artigo", artigo)
        cmd.Parameters.AddWithValue("@lote", lbLote.Text)
        cmd.Parameters.AddWithValue("@armazem", lbArm.Text)
        dr = cmd.ExecuteReader
        dr.Read()
        Try

            lbStockGeralLoteBeTrace.Text = Math.Round(dr("StockBeTrace"), numCasasDecimais)

        Catch ex As Exception

        End Try
        dr.Close()
        con.Close()

    End Sub
    'Carrega o Stock do artigo  no Lote selecinado do ERP
    Private Sub CarregaStockGeralLoteERP(ByVal codigo As String)
        Dim SqlSelect As String
        ' Same lot lookup as for the StockBeTrace label, but the warehouse text from lbArm is
        ' matched against ArmERP instead of Armazem.
        SqlSelect = "select * from USR_Solretor2PRI_View_StockBeTraceERP where Artigo=@codigo and LoteArtigo=@lote and ArmERP=@armazem "

        If con.State <> ConnectionState.Closed Then
        Else
            con.Open()
        End If
        cmd = New SqlCommand(SqlSelect, con)
        cmd.Parameters.AddWithValue("@codigo", codigo)
        cmd.Parameters.AddWithValue("@lote", lbLote.Text)
        cmd.Parameters.AddWithValue("@armazem", lbArm.Text)
        dr = cmd.ExecuteReader
        ' As in the other lookups, a missing row or NULL value leaves lbStockGeralLoteERP with its
        ' previous text.
        dr.Read()
        Try

            lbStockGeralLoteERP.Text = (Math.Round(dr("StockERP"), numCasasDecimais))

        Catch ex As Exception

        End Try
        dr.Close()
        con.Close()
    End Sub

    'Carrega o stock Global do artigo selecionado do beTrace
    Private Sub CarregaStockGeralArtigoBetrace(ByVal codigo As String)
        Dim sqlSelect As String
        ' The article total comes from a separate view whose column names contain dots, hence the
        ' bracketed [Cod.Artigo] and the "Qtd.Actual" reader key.
        sqlSelect = "select * from USR_Solretor2_View_QuantidadeGeralArtigoBeTrace where [Cod.Artigo] =@codigo"

        If con.State <> ConnectionState.Closed Then
        Else
            con.Open()
        End If
        cmd = New SqlCommand(sqlSelect, con)
        cmd.Parameters.AddWithValue("@codigo", codigo)
        dr = cmd.ExecuteReader
        dr.Read()

        Try

            lbStockGeralBeT.Text = (Math.Round(dr("Qtd.Actual"), numCasasDecimais))

        Catch ex As Exception

        End Try

        dr.Close()
        con.Close()
    End Sub

    'Carrega o stock Global do artigo selecionado do ERP
    Private Sub CarregaStockGeralArtigoERP(ByVal codigo As String)
        Dim sqlSelect As String
        sqlSelect = "select * from USR_Solretor2PRI_View_QtdGeralArtigoERP where Artigo=@codigo"

        If con.State <> ConnectionState.Closed Then
        Else
            con.Open()
        End If
        cmd = New SqlCommand(sqlSelect, con)
        cmd.Parameters.AddWithValue("@codigo", codigo)
        dr = cmd.ExecuteReader
        ' An unknown article leaves lbStockGeralERP showing the previous search's total, because
        ' the read error is swallowed.
        dr.Read()

        Try

            lbStockGeralERP.Text = (Math.Round(dr("QuantidadeStock"), numCasasDecimais))

        Catch ex As Exception
            dr.Close()
        End Try

        dr.Close()
        con.Close()
    End Sub


    ''' <summary>
    ''' Loads every row of the combined stock view into the seven-column grid, skips rows where both
    ''' stocks are zero, and colors each added row by comparing the two rounded stocks.
    ''' </summary>
    Private Sub CarregaTodosArtigos()

        Dim artigo As String = String.Empty
        Dim desc As String = String.Empty
        Dim EAN As String = String.Empty
        Dim Lote As String = String.Empty
        Dim Armazem As String = String.Empty
        Dim StockBT As Double
        Dim StockERP As Double

        CarregaColunasDGV()

        'Carregar Resultado da pesquisa para dahborad do artigo
        Dim sqlSelect As String
        sqlSelect = "select * from USR_Solretor2PRI_View_StockBeTraceERP"


        If con.State <> ConnectionState.Closed Then
        Else
            con.Open()
        End If
        cmd = New SqlCommand(sqlSelect, con)
        dr = cmd.ExecuteReader

        ' Each column is read in its own Try, so a NULL or missing value affects only that field,
        ' which then keeps its earlier value.
        Do While dr.Read
            Try
                artigo = dr("Artigo")
            Catch ex As Exception

            End Try
            Try
                desc = dr("Descricao")
            Catch ex As Exception

            End Try
            Try
                EAN = dr("CodBarras")
            Catch ex As Exception

            End Try
            Try
                Lote = dr("LoteArtigo")
            Catch ex As Exception

            End Try
            Try
                Armazem = dr("Armazem")
            Catch ex As Exception

            End Try
            Try

                StockERP = Math.Round(dr("StockERP"), numCasasDecimais)

            Catch ex As Exception

            End Try
            Try

                StockBT = Math.Round(dr("StockBeTrace"), numCasasDecimais)

            Catch ex As Exception

            End Try

            'Adicionar linhas
            If StockERP = 0.0 Then
                ' A row is added when either rounded stock is nonzero. With both zero it is
                ' skipped, and that includes values that round to zero, e.g. 0.004 at 2 places.
                If StockBT = 0.0 Then
                Else
                    DataGridView1.Rows.Add(artigo, desc, EAN, Lote, StockBT, StockERP, Armazem)
                    ' Rows.Count - 2 points at the row just added, because the grid keeps its
                    ' trailing new-row placeholder by default. Each added row is made read-only.
                    DataGridView1.Rows(DataGridView1.Rows.Count - 2).ReadOnly = True

                    ' In this branch StockERP is zero and StockBT is not, so the comparison is
                    ' false and the row is colored Chocolate.
                    If StockBT = StockERP Then
                        If StockBT = 0.0 Then
                            DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.LightGray
                        Else
                            DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.LightCyan
                        End If
                    Else
                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Chocolate
                    End If
                End If
            Else
                DataGridView1.Rows.Add(artigo, desc, EAN, Lote, StockBT, StockERP, Armazem)
                DataGridView1.Rows(DataGridView1.Rows.Count - 2).ReadOnly = True

                ' Colors are set from the rounded values. Equal and zero gives LightGray. Equal
                ' and nonzero gives LightCyan, e.g. 4.001 and 4.004 at 2 places both round to 4
                ' and match. Any difference gives Chocolate, e.g. 5 against 3.
                If StockBT = StockERP Then
                    If StockBT = 0.0 Then
                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.LightGray
                    Else
                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.LightCyan
                    End If
                Else
                    DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Chocolate
                End If

            End If
            ' Resets the per-row values, so a failed read in the next row gives an empty or zero
            ' field instead of this row's value. Armazem is not part of this reset.
            artigo = ""
            desc = ""
            EAN = ""
            Lote = ""
            StockBT = 0.0
            StockERP = 0.0

        Loop

        ' The reader and the connection are closed only after the loop, so con stays open while
        ' the whole grid is filled.
        dr.Close()
        con.Close()
    End Sub
End Class
