' Drives the article-selection and stock side of the production triage form. Clicking a row in
' dgvListaArtigosProducao highlights it and copies its quantities, category, class, base and box
' size into the text boxes. It then loads the orders behind that article and delivery date, picks
' a lot and expiry date, and suggests a destination warehouse. Helper routines recolour grid rows
' by article or by order number, and AtualizarStock writes a reduced quantity to one
' finished-goods SSCC. IndexRowDGv, the highlighted row index, is shared by the click handler and
' the colouring routines, and conn, cmdd and dr are form-level fields reused across queries.
Imports System.Data.SqlClient

Partial Public Class FormSolretor1Triagens
    Inherits System.Windows.Forms.Form

#Region "Preencher objetos Combobox"

    ''' <summary>
    ''' Despite its name, this handler is wired to cbArmazemDestino. It takes the selected item's
    ''' text as a warehouse description and passes a lookup query for it to DevolveIdDescricaoCbox.
    ''' </summary>
    Private Sub cbTipoProducao_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbArmazemDestino.SelectionChangeCommitted
        'Tratar sempre um objeto Combobox
        Dim IdArmazem, sqlQuery As String
        IdArmazem = String.Empty
        IdArmazem = (cbArmazemDestino.SelectedItem)
        ' Doubling apostrophes keeps a description that contains one from ending the SQL string
        ' literal early.
        sqlQuery = "select * from View_USR_Solretor2PRI_Armazens where Descricao='" & Replace(IdArmazem, "'", "''") & "'"
        objTriagem.DevolveIdDescricaoCbox(sqlQuery, cbArmazemDestino, "Armazem")
    End Sub

#End Region
#Region "Preencher campos depois de Selecionar Artigo do DGv"

    ''' <summary>
    ''' Procedimento apresenta as Quantidades e Datas do Artigo selecionado, Dgv do lado direito de encomendas que deram origem ao artigo selecionado.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub dgvListaArtigosProducao_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvListaArtigosProducao.CellClick
        LimpaCorDgvListaArtiogosProducao()

        Dim CodigoArtigo, dataEntrega As String
        Dim SSCC_artigo_Lote As Boolean
        Dim RowLinha As Integer
        Dim CampoTeste As String = String.Empty

        dataEntrega = String.Empty
        CodigoArtigo = String.Empty

        Try

            ' A header click gives RowIndex -1, so Rows(-1) throws. CampoTeste then stays empty
            ' and the handler exits at the check below, as it also does for an empty or Nothing
            ' cell.
            CampoTeste = dgvListaArtigosProducao.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            RowLinha = dgvListaArtigosProducao.Rows(e.RowIndex).Cells(e.ColumnIndex).RowIndex

        Catch ex As Exception
            RowLinha = IndexRowDGv
        End Try

        If CampoTeste = "" Then Exit Sub

        ' If the old index is out of range, the exception also skips the assignment, so
        ' IndexRowDGv keeps its previous value.
        If IndexRowDGv <> RowLinha Then
            Try
                dgvListaArtigosProducao.Rows(IndexRowDGv).DefaultCellStyle.BackColor = Color.White
                IndexRowDGv = RowLinha
            Catch ex As Exception

            End Try

        End If
        LimpaArtigo()

        ' Everything below runs in one Try, so the first failing cell stops every later field
        ' without a message. For example, a non-date DataEntrega leaves all the quantity boxes
        ' unfilled.
        Try
            dgvListaArtigosProducao.Rows(IndexRowDGv).DefaultCellStyle.BackColor = Color.YellowGreen
            CodigoArtigo = dgvListaArtigosProducao.CurrentRow.Cells("Artigo").Value
            lbDescricaoArtigo.Text = dgvListaArtigosProducao.CurrentRow.Cells("Descricao").Value
            dataEntrega = dgvListaArtigosProducao.CurrentRow.Cells("DataEntrega").Value
            EAN = dgvListaArtigosProducao.CurrentRow.Cells("CodBarras").Value
            Dim dats As Date
            ' The delivery date is parsed with the current culture and rewritten as a four-digit
            ' year, month and day before the originating-orders lookup.
            dats = Convert.ToDateTime(dataEntrega)
            dataEntrega = Format(dats, "yyyy-MM-dd")
            'PREENCHER OS DADOS DO DGV DO LADO DIREITO DE ENCOMENDAS QUE DERAM ORIGEM AO ARTIGO SELECIONADO
            objTriagem.Enc_Originou_Totais_ArtigoData(dgvEncOriginouTotalByArtigo, dataEntrega, CodigoArtigo)

            tbArtigo.Text = CodigoArtigo
            tbQtdFalta.Text = dgvListaArtigosProducao.CurrentRow.Cells("qtdFalta").Value
            tbQtdProduzir.Text = dgvListaArtigosProducao.CurrentRow.Cells("TotalDz").Value
            ' The produced quantity is the quantity to produce minus the quantity still missing:
            ' TotalDz 120 and qtdFalta 30 give 90.
            tbQtdProduzida.Text = Convert.ToDouble(tbQtdProduzir.Text) - Convert.ToDouble(tbQtdFalta.Text)
            tbcat.Text = dgvListaArtigosProducao.CurrentRow.Cells("cat").Value
            tbClasse.Text = dgvListaArtigosProducao.CurrentRow.Cells("cl").Value
            tbBase.Text = dgvListaArtigosProducao.CurrentRow.Cells("b").Value
            tbCaixa.Text = dgvListaArtigosProducao.CurrentRow.Cells("cx").Value
            tbQuantidade.Text = CType(Convert.ToDouble(tbCaixa.Text), String)
            ' Boxes are the quantity to produce divided by the box size: 120 / 12 gives 10.
            ' Because this is Double division, a box size of 0 produces an infinite value rather
            ' than an exception.
            tbQtdCaixas.Text = Convert.ToDouble(tbQtdProduzir.Text) / Convert.ToDouble(tbCaixa.Text)

        Catch ex As Exception
        End Try

        ' The flag is reset before each call, so the missing-component warning appears only when
        ' carregaOrdProdLin1 leaves it True.
        SSCC_artigo_Lote = False
        carregaOrdProdLin1(SSCC_artigo_Lote)
        If SSCC_artigo_Lote Then
            MsgBox("Stock de Componente em falta!", MsgBoxStyle.Exclamation, Class_SolretorGlobais.tituloMensagem)

        End If

        Dim LOTE, artigoCodigoExistenteNoM2005_Lote As String
        LOTE = String.Empty

        artigoCodigoExistenteNoM2005_Lote = String.Empty
        ' Using the line and machine-warehouse tags, this returns the article and lot currently in
        ' production. The lot is reused only when that article is the one just selected.
        objTriagem.VerificaProducaoLinhaArtigo(tbLinha.Tag, tbArmazemMaquina.Tag, artigoCodigoExistenteNoM2005_Lote, LOTE)

        If artigoCodigoExistenteNoM2005_Lote = tbArtigo.Text Then
            tbLote.Text = (LOTE)
            objMovLotes.ProcuraValidade(tbArtigo.Text, tbLote.Text, lbDataMinValidade.Text)
            dtpValidadeLote.Text = lbDataMinValidade.Text
        Else
            ' Otherwise the form-wide lot and expiry labels are used as defaults.
            Try
                tbLote.Text = (lbSolretorGeralLote.Text)
                lbDataMinValidade.Text = lbdatavalidade.Text
                dtpValidadeLote.Text = lbDataMinValidade.Text
            Catch ex As Exception

            End Try

            Dim LoteByArtigo As String
            Dim nRows As Integer

            LoteByArtigo = String.Empty

            Dim sqlConn As New SqlConnection(Class_SolretorGlobais.conecçao)
            Dim cmd As SqlCommand

            ' A newly created SqlConnection starts Closed, so Open always runs here.
            If sqlConn.State <> ConnectionState.Closed Then
            Else

                sqlConn.Open()
            End If

            cmd = New SqlCommand("select Count(1) from USR_Solretor2_M2005_Lotes where strM2005Lote= @Lote and StrM2005CodArtigo= @Artigo", sqlConn)
            cmd.Parameters.AddWithValue("@Lote", tbLote.Text)
            cmd.Parameters.AddWithValue("@Artigo", tbArtigo.Text)
            nRows = cmd.ExecuteScalar()
            sqlConn.Close()
            ' The expiry is looked up again only when the lot is registered for this article in
            ' USR_Solretor2_M2005_Lotes. Otherwise the general expiry label stays.
            If nRows >= 1 Then

                objMovLotes.ProcuraValidade(tbArtigo.Text, tbLote.Text, LoteByArtigo)
                lbDataMinValidade.Text = ""
                lbDataMinValidade.Text = LoteByArtigo
                dtpValidadeLote.Text = LoteByArtigo
            End If
        End If

        ' Only the first missing attribute is reported, checked in the order category, class,
        ' base, box, so each click shows at most one alert.
        If tbcat.Text = "" Then
            MsgBox("Alerta: Categoria do Artigo está em falta!", MsgBoxStyle.Information)
        ElseIf tbClasse.Text = "" Then
            MsgBox("Alerta: Classe do Artigo está em falta!", MsgBoxStyle.Information, Class_SolretorGlobais.tituloMensagem)
        ElseIf tbBase.Text = "" Then
            MsgBox("Alerta:Tipo de Base do Artigo está em falta!", MsgBoxStyle.Information, Class_SolretorGlobais.tituloMensagem)
        ElseIf tbCaixa.Text = "" Then
            MsgBox("Alerta:Tipo de Caixa do Artigo está em falta!", MsgBoxStyle.Information, Class_SolretorGlobais.tituloMensagem)
        End If


        ' CodigoArtigo is still empty here if the Try block failed before reading the Artigo cell.
        objTriagem.GetArmazemSugestao(CodigoArtigo, cbArmazemDestino)

    End Sub

#End Region

#Region "Fnc: Atualiza Quantidade de Artigos do SSCC"



    'Procedimewnto Inserir na base de dados para depois tirar a quantidade neste procedimento.
    Private Sub AtualizarStock()
        ' The new quantity is the grid's Qtd.Stk.Unid value minus the produced quantity: 500 - 90
        ' gives 410. That value is written to a single SSCC, the earliest entered one in "Armazem
        ' Produto Acabado" that has positive stock and is not marked deleted.
        Dim ArtigoCod, ArmazemEntrada As String
        Dim quantidadeCaixasStock, novaQuantidade As Double
        Dim sqlquery As String
        Dim Sscc, sqlquery2 As String

        Try
            Sscc = String.Empty
            quantidadeCaixasStock = dgvListaArtigosProducao.CurrentRow.Cells("Qtd.Stk.Unid").Value
            novaQuantidade = quantidadeCaixasStock - Convert.ToDouble(tbQtdProduzida.Text)
            ArtigoCod = dgvListaArtigosProducao.CurrentRow.Cells("Artigo").Value
            ArmazemEntrada = "Armazem Produto Acabado"
            sqlquery = "select strM2003IA_00_SSCC, strM2003ArtigoCodigo, fltM2003QuantidadeActual, strM2003IA_17_DataMaximaValidade,strM2003IA_10_Lote "
            sqlquery += "from dbo.USR_Solretor2_M2003_SSCC_Cab where strM2003ArtigoCodigo = @Artigo and strCodArmazem = @Armazem "
            sqlquery += "and fltM2003QuantidadeActual > 0 and bitM2003Eliminado is null order by dtmM2003DataHoraEntArmazem"
            cmdd = New SqlCommand(sqlquery, conn)
            cmdd.Parameters.AddWithValue("@Artigo", ArtigoCod)
            cmdd.Parameters.AddWithValue("@Armazem", ArmazemEntrada)

            ' The shared connection is closed first if it was left open, because Open on an open
            ' connection throws.
            If conn.State <> ConnectionState.Closed Then
                conn.Close()
            End If
            conn.Open()

            dr = cmdd.ExecuteReader()

            ' When no SSCC matches, Read returns False and reading the field throws. The exception
            ' is swallowed and Sscc stays empty.
            dr.Read()
            Try
                Sscc = (dr("strM2003IA_00_SSCC"))
            Catch ex As Exception

            End Try


            dr.Close()
            conn.Close()

            ' The message does not stop the method, and the update below still runs with the
            ' current Sscc value.
            If Sscc = "" Then
                MsgBox("Stock não encontrado")
            End If

            sqlquery2 = "Update dbo.USR_Solretor2_M2003_SSCC_Cab set fltM2003QuantidadeActual = @Quantidade where strM2003IA_00_SSCC = @Sscc"
            cmdd = New SqlCommand(sqlquery2, conn)
            cmdd.Parameters.AddWithValue("@Quantidade", novaQuantidade)
            cmdd.Parameters.AddWithValue("@Sscc", Sscc)

            If conn.State <> ConnectionState.Closed Then
                conn.Close()
            End If
            conn.Open()
            cmdd.ExecuteNonQuery()

            conn.Close()

        Catch ex As Exception
            ' Any failure in the lookup or the update is shown with its message, source and stack
            ' trace.
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace, MsgBoxStyle.Exclamation, Class_SolretorGlobais.tituloMensagem)

        End Try

    End Sub
    ''' <summary>
    ''' Resets every data row to Beige. The click handler calls this before highlighting the
    ''' selected row.
    ''' </summary>
    Private Sub LimpaCorDgvListaArtiogosProducao()


        For Each row As DataGridViewRow In dgvListaArtigosProducao.Rows
            If Not row.IsNewRow Then
                row.DefaultCellStyle.BackColor = Color.Beige
            End If
        Next

    End Sub

    ''' <summary>
    ''' Highlights each row whose first column equals tbArtigo and reloads quantities from columns 5
    ''' and 6 by position. When several rows match, the last one's values remain in the text boxes.
    ''' </summary>
    Private Sub MudacorLinhaDgvListaArtiogosProducao()

        For Each row As DataGridViewRow In dgvListaArtigosProducao.Rows
            If Not row.IsNewRow Then
                If row.Cells(0).Value = tbArtigo.Text Then
                    row.DefaultCellStyle.BackColor = Color.YellowGreen

                    tbQtdProduzir.Text = row.Cells(5).Value

                    Try
                        tbQtdFalta.Text = row.Cells(6).Value
                    Catch ex As Exception

                    End Try

                    Try
                        tbQtdProduzida.Text = Convert.ToDouble(tbQtdProduzir.Text) - Convert.ToDouble(tbQtdFalta.Text)
                    Catch ex As Exception

                    End Try
                End If
            End If

        Next
    End Sub
    ''' <summary>
    ''' cont counts rows from 1, so cont - 1 is the zero-based index. Only the first row whose
    ''' column 2 matches nEncomenda turns green, and the previously highlighted row is set to White.
    ''' </summary>
    Private Sub MudacorLinha() 'Muda a cor da linha do Dgv quando a encomenda ja for impressa

        Dim cont As Integer = 0

        For Each row As DataGridViewRow In dgvListaArtigosProducao.Rows

            cont = cont + 1
            If row.Cells(2).Value = nEncomenda Then

                dgvListaArtigosProducao.Rows(cont - 1).DefaultCellStyle.BackColor = Color.Green
                If IndexRowDGv <> (cont - 1) Then
                    dgvListaArtigosProducao.Rows(IndexRowDGv).DefaultCellStyle.BackColor = Color.White
                    IndexRowDGv = (cont - 1)
                End If
                Exit Sub
            End If

        Next
    End Sub
    ''' <summary>
    ''' Every iteration targets Rows(IndexRowDGv) rather than the loop's row, so only the
    ''' highlighted row changes colour.
    ''' </summary>
    Private Sub RemoveCorLinha()

        Dim cont As Integer = 0
        For Each row As DataGridViewRow In dgvListaArtigosProducao.Rows
            cont = cont + 1
            If Not row.IsNewRow Then
                dgvListaArtigosProducao.Rows(IndexRowDGv).DefaultCellStyle.BackColor = Color.White
            End If
        Next
    End Sub

#End Region

#Region "Print Form"

    Private Sub TimerPrint1_Tick(sender As Object, e As EventArgs) Handles TimerPrint1.Tick
        ' The timer is disabled first, so it fires once per enable and the label form is printed
        ' and closed only once.
        TimerPrint1.Enabled = False
        FormSolretor9Etiqueta3.PrintForm1.Print()
        FormSolretor9Etiqueta3.Close()
    End Sub

#End Region

    ''' <summary>
    ''' An article must be selected. GerarEtiqueta receives an empty lot code.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim lote_codigo As String
        lote_codigo = String.Empty

        If tbArtigo.Text = "" Then
            Exit Sub
        End If


        GerarEtiqueta(lote_codigo)

    End Sub


    ''' <summary>
    ''' Characters 0–1 are taken as the year, 2–3 as the day and 4–5 as the month, giving
    ''' "MM-DD-20YY", which VB converts to Date using the current culture. Input shorter than six
    ''' characters throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub ConvertData(ByVal data As String, ByRef DataFormatada As Date)

        Dim ano, mes, DIA As String
        Dim arrayData As String


        arrayData = data
        mes = arrayData.Substring(4, 2)
        DIA = arrayData.Substring(2, 2)
        ano = arrayData.Substring(0, 2)

        DataFormatada = mes & "-" & DIA & "-20" & ano

    End Sub

End Class
