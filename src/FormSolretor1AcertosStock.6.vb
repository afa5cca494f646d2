Imports System.Data.SqlClient

Partial Public Class FormSolretor1AcertosStock
    Inherits System.Windows.Forms.Form

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click


        'Verifica se tem privilegios de superutilizador
        If Not GlobalSuperUtilizador Then
            Dim obj As obj_SolretorAlertaErros
            obj = New obj_SolretorAlertaErros

            obj.MsgAlertaSemAcesso()

            Exit Sub
        End If


        ' fixed 23-03-2018 obrigar a selecionar motivo para remover stock
        If cbMotivoAcerto.Text = "" Then
            MsgBox("Tem de seleccionar um motivo para efectuar o acerto de stock. Obrigado!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, tituloMensagem)
            Exit Sub
        End If

        'verifica se ssccorigem esta vazio
        If TextBoxSolretorSSCCConsulta.Text = "" Then
            MsgBox("Não Seleccionou nenhum SSCC Origem.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, Nothing)
            Exit Sub

        End If

        ' para o docERP
        Dim Observacoes As String = "Correcção de Quantidade Stock, efectuada por: " & GlobalUtilizador & vbNewLine & "SSCC: " & LabelSolretorSsccActual.Text & vbNewLine & "Motivo de Acerto: " & cbMotivoAcertoStock.Text

        Dim MotivoAcerto As String = cbMotivoAcertoStock.Text
        If MotivoAcerto = "" Then
            MotivoAcerto = "Não Conforme"
        End If

        'chuto SSCC
        If LabelSolretorStockActual.Text = "" Then

        Else

            Dim EliminaSSCCDespedicio As obj_SolretorMovSSCC
            EliminaSSCCDespedicio = New obj_SolretorMovSSCC
            ' The pallet is marked eliminated locally before the ERP exit for LabelSolretorQtd is
            ' posted.
            EliminaSSCCDespedicio.eleminaSSCCDesperdicio(TextBoxSolretorSSCCConsulta.Text, True)

            SaidaComponentesERP(numDocErp, ErrorGravaDocErp, LabelSolretorQtd.Text, Observacoes, "")

        End If

        'Actualiza a tabela do stock_geral_armazem ERP
        CarregaStockGeralLoteERP(lbArtigo.Text)
        CarregaStockGeralArtigoERP(lbArtigo.Text)


        ' The whole article list is reloaded only from the card tab. Otherwise only this article's
        ' rows are reloaded.
        If flagAtualizaListaArtigos = True Then
            ' EM 11-04-2016 Só actualizo com toda a lista se estiver no tabcontrol do cartão
            CarregaTodosArtigos()
        Else

            'LIMPAR First DATAGRID      
            DataGridView1.Rows.Clear()

            'CARGA DATAGRID  
            CarregaTabela(lbArtigo.Text)
        End If

        'Actualiza a tabela do stock_loteBeTRace
        CarregaStockGeralLoteBeTRace(lbArtigo.Text)
        CarregaStockGeralArtigoBetrace(lbArtigo.Text)

        '**************************
        'seleciona os botões do artigo escolhido e sscc origem q foi rastreada
        '****************************

        'limpar flowayoutpanel
        LimpaTabelaSSCC()

        'Carrega FlowLayoutPanel
        CarregaSSCCArtigo(lbArtigo.Text, lbLote.Text, lbArm.Text)

        'volta para o tabIndex 0
        Tab_MovArmazem.SelectTab(0)

        'limpa dados
        cbMotivoAcerto.Text = "" 'combobox motivo afetaca stock
        LimpaAbaSSCC()
        LimpaAbaAcertoStock()


    End Sub

    Private Sub TextBoxQtdRetirar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxQtdRetirar.MouseClick
        ' The on-screen keyboard is shown modally only when the global keyboard setting is on.
        If Class_SolretorGlobais.Teclado = True Then

            Dim myTecladoFormat As FormSolretor2Keyboard
            myTecladoFormat = New FormSolretor2Keyboard
            myTecladoFormat.ShowDialog()
        Else
        End If
    End Sub
    Private Sub cbMotivoAcerto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMotivoAcerto.SelectedIndexChanged

        ' The counting box stays disabled until a reason has been chosen.
        tbContagem.Enabled = True

    End Sub

    Public Sub CarregaSSCCAbaAcertoStock()

        Dim Connection As SqlConnection
        Dim Command As SqlCommand
        Dim DataReader As SqlDataReader

        Try
            Connection = New SqlConnection(conecçao)
            Connection.Open()

            FormSolretor0Principal.ToolStripProgressBar1.Value = 20

            ' 15-03-2017 passei outra view com o SSCCATUAL por causa do lancamento de dois documentos errados no SSCCATUAL no dia 15-03-2017 code:BUSSCC12345678906
            Command = New SqlCommand("select strM2003IA_00_SSCC, strM2003ArtigoCodigo, strM2003ArtigoDescricao,strM2003IA_10_Lote, strCodArmazem ,fltM2003QuantidadeActual,strM2003IA_11_DataProducao,strM2003IA_17_DataMaximaValidade from USR_Solretor2_View_SSCCEmStock  where strM2003IA_00_SSCC = @sscc ", Connection)
            ' SSCCAtual is Nothing until a pallet is scanned or picked. A Nothing value would
            ' leave the parameter without a value, so an empty string is sent and simply matches
            ' no row.
            Command.Parameters.AddWithValue("@sscc", If(SSCCAtual, String.Empty))
            DataReader = Command.ExecuteReader
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            ' When no row matches, every column read below throws and is swallowed, so the labels
            ' keep the previous pallet's values.
            DataReader.Read()

            ' Each field is read in its own Try, so a DBNull or unreadable column leaves only that
            ' label unchanged while the others still fill.
            Try

                LabelSolretorSsccActual.Text = DataReader("strM2003IA_00_SSCC")
            Catch ex As Exception
            End Try

            Try

                lbArtigo.Text = DataReader("strM2003ArtigoCodigo")
                LabelSolretorArtigoCodigo.Text = lbArtigo.Text
            Catch ex As Exception
            End Try


            Try

                lbDescricaoArtigo.Text = DataReader("strM2003ArtigoDescricao")
            Catch ex As Exception
            End Try


            Try

                lbLote.Text = DataReader("strM2003IA_10_Lote")
            Catch ex As Exception
            End Try

            '' 26-04-2021 Correcao do sscc de artigos do tipo item e item-SA ( falhou qdo tive lote ig para sscc nesses artigos)
            Try
                lbArm.Text = DataReader("strCodArmazem")
            Catch ex As Exception
            End Try

            Try

                LabelSolretorDataProducao.Text = DataReader("strM2003IA_11_DataProducao")
            Catch ex As Exception
            End Try

            Try

                LabelSolretorDtValidade.Text = DataReader("strM2003IA_17_DataMaximaValidade")
            Catch ex As Exception
            End Try


            Try

                lbSolretorStockActualSSCC.Text = DataReader("fltM2003QuantidadeActual")
                LabelSolretorStockActualSSCC.Text = lbSolretorStockActualSSCC.Text
            Catch ex As Exception
            End Try

            FormSolretor0Principal.ToolStripProgressBar1.Value = 100

            DataReader.Close()
            Connection.Close()

        Catch ex As Exception
        End Try
        ' Runs after the outer Try, so the progress bar returns to 0 even when the connection or
        ' query fails.
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
    End Sub

    Private Sub actualizaBotoesSSCCAbaConsultaStock()

        Dim Connection As SqlConnection
        Dim Command As SqlCommand
        Dim DataReader As SqlDataReader

        Try
            'Limpar FlowLayoutPanel
            FlowLayoutPanelSolretorSSCCEmStock.Controls.Clear()

            Connection = New SqlConnection(conecçao)
            Connection.Open()

            FormSolretor0Principal.ToolStripProgressBar1.Value = 20
            ' Only pallets not marked eliminated and holding a quantity above zero are offered for
            ' the article.
            Command = New SqlCommand("select strM2003IA_00_SSCC,strM2003ArtigoCodigo,strM2003IA_10_Lote, fltM2003QuantidadeActual,strCodArmazem  from USR_Solretor2_M2003_SSCC_Cab where bitM2003Eliminado IS NULL and fltM2003QuantidadeActual > 0 and strM2003ArtigoCodigo = @artigo", Connection)
            Command.Parameters.AddWithValue("@artigo", LabelSolretorArtigoCodigo.Text)
            DataReader = Command.ExecuteReader
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30

            While DataReader.Read
                Dim ButtonEmStockTitle As String = String.Empty
                Dim ButtonEmStockText As String = String.Empty

                ButtonEmStockTitle = DataReader("strM2003IA_00_SSCC")
                ButtonEmStockText = DataReader("strM2003IA_00_SSCC") & vbNewLine & DataReader("fltM2003QuantidadeActual") & " - " & DataReader("strCodArmazem") & vbNewLine & "Lote: " & DataReader("strM2003IA_10_Lote")

                Dim myButtonEmStock As New Button

                'Customize the button
                myButtonEmStock.Tag = ButtonEmStockTitle
                myButtonEmStock.Text = ButtonEmStockText
                myButtonEmStock.Width = 130
                myButtonEmStock.Height = 50
                ' 13-02-2019
                ' GESTAO COM ARMAZEM DE NÃO CONFORMES ESTA A SER NECESSARIO DISTINGUIR COM A COR ( ok se vier graneis ou materia prima para devolver ao fornecedor)

                If Microsoft.VisualBasic.Left(DataReader("strCodArmazem"), 2) = "NC" Then

                    myButtonEmStock.BackColor = Color.Orange
                    myButtonEmStock.Enabled = False

                Else
                    myButtonEmStock.BackColor = Color.WhiteSmoke

                End If


                'Add the button to the flow panel.
                FlowLayoutPanelSolretorSSCCEmStock.Controls.Add(myButtonEmStock)
                AddHandler myButtonEmStock.Click, AddressOf respondebotoesSsccAbaEmStock
            End While

            FormSolretor0Principal.ToolStripProgressBar1.Value = 100

            DataReader.Close()
            Connection.Close()
        Catch ex As Exception
        End Try
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
    End Sub

    Private Sub respondebotoesSsccAbaEmStock(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim ButtonEmStock As Button
        ButtonEmStock = CType(sender, Button)


        Me.TextBoxSolretorSSCCConsulta.Text = ""

        lbSSCCAtual.Text = ButtonEmStock.Tag
        Me.LabelSolretorSsccActual.Text = ButtonEmStock.Tag
        ' SSCCAtual must be set before CarregaSSCCAbaAcertoStock, because that query filters on
        ' it.
        SSCCAtual = ButtonEmStock.Tag
        ' ao clicar num botão de SSCC na aba da SAIDA 
        Me.TextBoxSolretorSSCCConsulta.Text = ButtonEmStock.Tag

        '''' so para correr as funções que descobrem se o qtStock <= qT retiro se for permite
        Dim StockGeralLoteBeTrace As Double
        QuantidaByLote(SSCCAtual, lbArtigo.Text, lbLote.Text, StockGeralLoteBeTrace, lbArm.Text)
        lbStockGeralLoteBeTrace.Text = StockGeralLoteBeTrace

        CarregaStockGeralLoteERP(lbArtigo.Text)

        'carega de acordo com o SSCC 
        CarregaSSCCAbaAcertoStock()


        Dim QtStockSSCC As Double
        Dim DiferecaoBeTrace As Double

        QtStockSSCC = Convert.ToDouble(Me.lbSolretorStockActualSSCC.Text)
        DiferecaoBeTrace = Convert.ToDouble(Me.lbDifBTrace.Text)

    End Sub
    Private Sub TextBoxSolretorEAN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxSolretorEAN.KeyDown

        If e.KeyCode <> Keys.Enter Then Exit Sub

        ' An entry longer than 18 characters on Enter keeps the last 18 as the SSCC. For example,
        ' "00" followed by the 18-digit SSCC yields just the 18 digits.
        If Len(TextBoxSolretorEAN.Text) > 18 Then

            Dim SSCCOrigem As String
            SSCCOrigem = Microsoft.VisualBasic.Right$(TextBoxSolretorEAN.Text, 18)

            LabelSolretorSsccActual.Text = SSCCOrigem
            SSCCAtual = SSCCOrigem

            CarregaSSCCAbaAcertoStock()

            actualizaBotoesSSCCAbaConsultaStock()

            'carrega artigo no stock geral da betrace 
            CarregaStockGeralArtigoBetrace(LabelSolretorArtigoCodigo.Text)

            'Verifica diferença de BE 
            LabelSolretorStockActual.Text = lbStockGeralBeT.Text

            'carrega artigo no stock geral da erp.
            CarregaStockGeralArtigoERP(LabelSolretorArtigoCodigo.Text)

            ' apagar leitura ao carregar EAN SSCC
            TextBoxSolretorEAN.Text = ""

            'verifica diferencas de stock
            GetdiferençaStock()

        ElseIf Len(TextBoxSolretorEAN.Text) = 14 Then
            'Preencher o artigo Via EAN

            Dim EANArtigo As String = String.Empty
            Dim EANArtigoRetorno As String = String.Empty


            EANArtigo = TextBoxSolretorEAN.Text

            ' descoberta do codigo do artigo pelo EAN
            objERP.GetCodArtigoByEAN(EANArtigo, EANArtigoRetorno)

            ' An empty result means no article was found. Stop before any label or list is
            ' changed.
            If EANArtigoRetorno = "" Then
                MsgBox("O Artigo para o EAN13 inserido não encontrado!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, tituloMensagem)
                Exit Sub
            End If

            LabelSolretorArtigoCodigo.Text = EANArtigoRetorno
            tbCodArtigoConsStock.Text = EANArtigoRetorno

            ' Carrega datagrid da aba acerto de stock.
            CarregaTabelaAbaAcertoSSCC(EANArtigoRetorno)

            ' Carrega flowlayoutpanel com sscc em Stock Detalhe do Artigo
            actualizaBotoesSSCCAbaConsultaStock()

            'carrega artigo no stock geral da betrace 
            CarregaStockGeralArtigoBetrace(LabelSolretorArtigoCodigo.Text)

            'Verifica diferença de BE 
            LabelSolretorStockActual.Text = lbStockGeralBeT.Text

            'carrega artigo no stock geral da erp.
            CarregaStockGeralArtigoERP(LabelSolretorArtigoCodigo.Text)

            'verifica diferencas de stock
            GetdiferençaStock()

            'Retirar a EAN para fazer final se processamento
            TextBoxSolretorEAN.Text = ""

        End If


    End Sub
    Private Sub btFecharPainelCorrecao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFecharPainelCorrecao.Click
        PanelSolretorCorrecao.Visible = False
        TextBoxSolretorEAN.Focus()
    End Sub
    Private Sub ButtonSolretorGravaCorrecao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorGravaCorrecao.Click

        ' Quantidade Correcta

        Dim FlagConcluido As Boolean = False
        Dim FlagMotivoTipoDoc As Boolean = False
        Dim MotivoDocTipo As String = String.Empty
        Dim MotivoDocSerie As String = String.Empty
        Dim MotivoDocCodArt As String = String.Empty
        Dim MotivoDocNumDoc As String = String.Empty
        Dim FlagGeraDocERP As Boolean = False
        Dim QuantidadeCorrecta As Double = 0
        Dim FlagCorrecao As Boolean = False
        Dim FabricoLote As String = String.Empty
        Dim QuantidadeAcerto As Double

        ' TextBox1 holds the difference (current minus counted). It is kept in step with
        ' TextBoxSolretorQtdCorrecta by the two TextChanged handlers below.
        QuantidadeAcerto = Convert.ToDouble(Me.TextBox1.Text)


        ' 24-09-2017 verfica se esta selecionado o motivo de acerto
        If cbMotivoAcertoStock.Text = "" Then
            MsgBox("Tem de seleccionar um motivo para efectuar o acerto de stock. Obrigado!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, Nothing)
            Exit Sub


        End If
        If Me.TextBoxSolretorQtdCorrecta.Text = "" Then
            MsgBox("Insira a Quantidade Correcta do SSCC!", MsgBoxStyle.OkOnly, Nothing)
            Exit Sub

        End If


        QuantidadeCorrecta = Convert.ToDouble(Me.TextBoxSolretorQtdCorrecta.Text)

        'Verifica se tem privilegios de superutilizador
        If GlobalSuperUtilizador = False Then
            Dim obj As obj_SolretorAlertaErros
            obj = New obj_SolretorAlertaErros

            obj.MsgAlertaSemAcesso()

            Exit Sub
        End If

        'Gravar Acerto de Stock
        objERP.GetTipoDocByMoticoAcerto(FlagMotivoTipoDoc, FlagGeraDocERP, MotivoDocTipo, MotivoDocSerie, cbMotivoAcertoStock.Text)


        'Saida para consumo
        If FlagGeraDocERP = False Then

            ' A reason that creates no entry document cannot raise the pallet quantity, so any
            ' count above the current stock is rejected before anything is written.
            If QuantidadeCorrecta > LabelSolretorStockActualSSCC.Text Then
                MsgBox("O motivo de Acerto selecionado não permite uma quantidade superior à quantidade existente no SSCC!", MsgBoxStyle.Information + MsgBoxStyle.ApplicationModal, tituloMensagem)
                Exit Sub
            End If

            ' 3- ALTERA A QUANTIDADE EM STOCK_MOVIMENTOS PELA QUANTIDADE INSERIDA NA EAN
            x.AlteraQtdStockSSCCByAcertosNegativos(Me.LabelSolretorSsccActual.Text, QuantidadeCorrecta, MotivoDocNumDoc, MotivoDocCodArt, FlagCorrecao, FabricoLote)
            'verifica se a quantidade a subtrair é maior que a stock existência Exsitem erros do artigo a zero.
            If FlagCorrecao = True Then
                FlagCorrecao = False
                Exit Sub
            End If

            ' When the local update returns no values, the lot and warehouse shown on screen are
            ' passed to the ERP instead.
            If MotivoDocCodArt = "" Then MotivoDocCodArt = lbLote.Text
            If FabricoLote = "" Then FabricoLote = lbArm.Text

            ' Removal amount is current minus counted. For example, a pallet at 100 counted at 80
            ' gives an ERP adjustment of 20.
            QuantidadeAcerto = CDbl(Me.LabelSolretorStockActualSSCC.Text) - QuantidadeCorrecta

            ' FlagConcluido False means the ERP document was recorded. True means it failed, and
            ' the pallet quantity changed above is put back to its original value with the
            ' opposite call, because the local change has already been made by then.
            objERP.AcertosStockERP(numDocErp, ErrorGravaDocErp, FlagConcluido, Me.LabelSolretorSsccActual.Text, MotivoDocNumDoc, QuantidadeAcerto, MotivoDocCodArt, FabricoLote, MotivoDocTipo, modulo)

            If FlagConcluido = False Then

                MsgBox("Acerto realizado com sucesso", MsgBoxStyle.Information + MsgBoxStyle.ApplicationModal, tituloMensagem)

            Else
                FlagConcluido = False
                MsgBox("ERROR: falha ao gravar operação no sistema!", MsgBoxStyle.Information + MsgBoxStyle.ApplicationModal, tituloMensagem)

                x.AlteraQtdStockSSCCByAcertosPositivos(Me.LabelSolretorSsccActual.Text, Convert.ToDouble(Me.LabelSolretorStockActualSSCC.Text), MotivoDocNumDoc, MotivoDocCodArt, FlagCorrecao, FabricoLote)

            End If


        Else 'Entrada de stock 
            'verifica se a qtd digitada é maior que a quantidade na viewmovimentos

            If QuantidadeCorrecta > LabelSolretorStockActualSSCC.Text Then

                ' Entry amount is counted minus current. For example, a pallet at 80 counted at
                ' 100 gives an ERP adjustment of 20.
                QuantidadeAcerto = QuantidadeCorrecta - Convert.ToDouble(Me.LabelSolretorStockActualSSCC.Text)
                ' 2- ALTERA A QUANTIDADE EM STOCK_MOVIMENTOS PELA QUANTIDADE INSERIDA NA EAN
                x.AlteraQtdStockSSCCByAcertosPositivos(Me.LabelSolretorSsccActual.Text, QuantidadeCorrecta, MotivoDocNumDoc, MotivoDocCodArt, FlagCorrecao, FabricoLote)
                'verifica se a quantidade a subtrair é maior que a stock existência
                If FlagCorrecao = True Then
                    FlagCorrecao = False

                    Exit Sub
                End If

                If MotivoDocCodArt = "" Then MotivoDocCodArt = lbLote.Text
                If FabricoLote = "" Then FabricoLote = lbArm.Text

                objERP.AcertosStockERP(numDocErp, ErrorGravaDocErp, FlagConcluido, Me.LabelSolretorSsccActual.Text, MotivoDocNumDoc, QuantidadeAcerto, MotivoDocCodArt, FabricoLote, MotivoDocSerie, modulo)
                If FlagConcluido = False Then

                    MsgBox("Acerto realizado com sucesso", MsgBoxStyle.Information + MsgBoxStyle.ApplicationModal, tituloMensagem)

                Else
                    FlagConcluido = False
                    MsgBox("ERROR: falha ao gravar operação no sistema!", MsgBoxStyle.Information + MsgBoxStyle.ApplicationModal, tituloMensagem)
                    x.AlteraQtdStockSSCCByAcertosNegativos(Me.LabelSolretorSsccActual.Text, Convert.ToDouble(Me.LabelSolretorStockActualSSCC.Text), MotivoDocNumDoc, MotivoDocCodArt, FlagCorrecao, FabricoLote)

                End If


            Else 'Saida de Stock

                'Saida para consumo
                QuantidadeAcerto = CDbl(Me.LabelSolretorStockActualSSCC.Text) - QuantidadeCorrecta


                ' 3- ALTERA A QUANTIDADE EM STOCK_MOVIMENTOS PELA QUANTIDADE INSERIDA NA EAN
                x.AlteraQtdStockSSCCByAcertosNegativos(Me.LabelSolretorSsccActual.Text, QuantidadeCorrecta, MotivoDocNumDoc, MotivoDocCodArt, FlagCorrecao, FabricoLote)
                'verifica se a quantidade a subtrair é maior que a stock existência
                If FlagCorrecao = True Then
                    FlagCorrecao = False
                    Exit Sub
                End If

                If MotivoDocCodArt = "" Then MotivoDocCodArt = lbLote.Text
                If FabricoLote = "" Then FabricoLote = lbArm.Text

                objERP.AcertosStockERP(numDocErp, ErrorGravaDocErp, FlagConcluido, Me.LabelSolretorSsccActual.Text, MotivoDocNumDoc, QuantidadeAcerto, MotivoDocCodArt, FabricoLote, MotivoDocTipo, modulo)

                If FlagConcluido = False Then

                    MsgBox("Acerto realizado com sucesso", MsgBoxStyle.Information + MsgBoxStyle.ApplicationModal, tituloMensagem)

                Else
                    FlagConcluido = False
                    MsgBox("ERROR: falha ao gravar operação no sistema!", MsgBoxStyle.Information + MsgBoxStyle.ApplicationModal, tituloMensagem)

                    x.AlteraQtdStockSSCCByAcertosPositivos(Me.LabelSolretorSsccActual.Text, Convert.ToDouble(Me.LabelSolretorStockActualSSCC.Text), MotivoDocNumDoc, MotivoDocCodArt, FlagCorrecao, FabricoLote)

                End If


            End If 'Fim de Saida para consumo


        End If
        ' Put the pallet back into the consult box so Button6 still finds a selected SSCC after
        ' the panel closes.
        TextBoxSolretorSSCCConsulta.Text = LabelSolretorSsccActual.Text
        PanelSolretorCorrecao.Visible = False

        'Actualiza a tabela do stock_geral_armazem ERP
        CarregaStockGeralLoteERP(lbArtigo.Text)
        CarregaStockGeralArtigoERP(lbArtigo.Text)

        ' The article lists are refreshed only when the tab flag is set. Within that, the full
        ' list is reloaded only from the card tab, and otherwise only this article's rows are.
        If flagAbas = True Then
            If flagAtualizaListaArtigos = True Then
                ' EM 11-04-2016 Só actualizo com toda a lista se estiver no tabcontrol do cartão
                CarregaTodosArtigos()
            Else

                'LIMPAR First DATAGRID      
                DataGridView1.Rows.Clear()

                'CARGA DATAGRID  
                CarregaTabela(lbArtigo.Text)
            End If
        End If


        'Actualiza a tabela do stock_loteBeTRace
        CarregaStockGeralLoteBeTRace(lbArtigo.Text)
        CarregaStockGeralArtigoBetrace(lbArtigo.Text)

        'Limpar FlowLayoutPanel
        FlowLayoutPanelSolretorSSCCEmStock.Controls.Clear()
        actualizaBotoesSSCCAbaConsultaStock()
        CarregaSSCC()
        LimpaTabelaSSCC()
        GetdiferençaStock()
        cbMotivoAcerto.Text = "" 'combobox motivo afetaca stock

        TextBoxSolretorEAN.Focus()
    End Sub
    Private Sub TextBoxSolretorQtdCorrecta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSolretorQtdCorrecta.TextChanged
        Try
            ' The two boxes are derived from each other. With stock 100, typing 80 here gives a
            ' difference of 20, and typing 20 in the difference box gives 80. Non-numeric or empty
            ' text throws, and the other box keeps its value.
            TextBox1.Text = LabelSolretorStockActualSSCC.Text - TextBoxSolretorQtdCorrecta.Text

            ' Any quantity change clears the reason, so the reason must be chosen again after the
            ' final quantity is set.
            cbMotivoAcertoStock.Text = ""
        Catch ex As Exception
        End Try

    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

        Try
            TextBoxSolretorQtdCorrecta.Text = LabelSolretorStockActualSSCC.Text - TextBox1.Text

            cbMotivoAcertoStock.Text = ""

        Catch ex As Exception
        End Try

    End Sub
    Private Sub TextBoxSolretorCodArtigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxSolretorCodArtigo.KeyDown

        If e.KeyCode <> Keys.Enter Then Exit Sub

        LabelSolretorArtigoCodigo.Text = TextBoxSolretorCodArtigo.Text
        tbCodArtigoConsStock.Text = TextBoxSolretorCodArtigo.Text

        ' Carrega datagrid da aba acerto de stock.
        CarregaTabelaAbaAcertoSSCC(TextBoxSolretorCodArtigo.Text)

        ' Carrega flowlayoutpanel com sscc em Stock Detalhe do Artigo
        actualizaBotoesSSCCAbaConsultaStock()

        'carrega artigo no stock geral da betrace 
        CarregaStockGeralArtigoBetrace(LabelSolretorArtigoCodigo.Text)

        'Verifica diferença de BE 
        LabelSolretorStockActual.Text = lbStockGeralBeT.Text

        'carrega artigo no stock geral da erp.
        CarregaStockGeralArtigoERP(LabelSolretorArtigoCodigo.Text)

        'verifica diferencas de stock
        GetdiferençaStock()

        'Retirar a EAN para fazer final se processamento
        TextBoxSolretorCodArtigo.Text = ""

    End Sub

    Private Sub cbMotivoAcertoStock_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMotivoAcertoStock.DropDown

        cbMotivoAcerto.Items.Clear()
        Try
            ' The reason list is reloaded every time the drop-down opens.
            objTri.CarregarCbox(cbMotivoAcertoStock)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Correction needs super-user rights and a loaded pallet with article, lot and warehouse. If
    ''' any of them is empty, the panel does not open and no message is shown.
    ''' </summary>
    Private Sub ButtonSolretorEliminarSSCC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorEliminarSSCC.Click

        'Verifica se tem privilegios de superutilizador
        If GlobalSuperUtilizador = False Then
            Dim obj As obj_SolretorAlertaErros
            obj = New obj_SolretorAlertaErros

            obj.MsgAlertaSemAcesso()

            Exit Sub
        End If

        'verifica se SSCCatual esta vazio
        If LabelSolretorSsccActual.Text = "" Then

            Exit Sub
        End If

        'verifica se Artigocatual esta vazio
        If lbArtigo.Text = "" Then

            Exit Sub
        End If

        'verifica se Lotecatual esta vazio
        If lbLote.Text = "" Then

            Exit Sub
        End If

        'verifica se ARMAZEMatual esta vazio
        If lbArm.Text = "" Then

            Exit Sub
        End If

        PanelSolretorCorrecao.Visible = True
        TextBoxSolretorQtdCorrecta.Text = ""
        TextBox1.Text = ""
        LabelSolretor2DescAcerto.Text = "Acertos Stock SSCC"
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Verifica se tem privilegios de superutilizador
        If GlobalSuperUtilizador = False Then
            Dim obj As obj_SolretorAlertaErros
            obj = New obj_SolretorAlertaErros

            obj.MsgAlertaSemAcesso()

            Exit Sub


        End If

        PanelSolretorCorrecao.Visible = True
        TextBoxSolretorQtdCorrecta.Text = ""
        TextBox1.Text = ""
        LabelSolretor2DescAcerto.Text = "AMOSTRAS"
    End Sub

    Private Sub ButtonEliminaDesperdicio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEliminaDesperdicio.Click

    End Sub
    Private Sub TextBoxSolretorQtdCorrecta_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorQtdCorrecta.MouseClick
        ' Clearing fires TextChanged with empty text. The subtraction then fails silently and the
        ' difference box keeps its value.
        TextBoxSolretorQtdCorrecta.Text = ""
    End Sub
    Private Sub TextBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseClick
        TextBox1.Text = ""
    End Sub
    Private Sub TextBoxSolretorEAN_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSolretorEAN.TextChanged
        ' An entry of exactly 18 characters is taken as a bare SSCC as soon as it is complete,
        ' with no Enter. The box is then cleared so the next scan starts empty.
        If Len(TextBoxSolretorEAN.Text) = 18 Then


            Dim SSCCOrigem As String
            SSCCOrigem = Microsoft.VisualBasic.Right$(TextBoxSolretorEAN.Text, 18)

            LabelSolretorSsccActual.Text = SSCCOrigem
            SSCCAtual = SSCCOrigem
            '13-03-2014 CARREGA ARTIGO e lote nos labels da aba ACERTO STOCK*

            CarregaSSCCAbaAcertoStock()

            actualizaBotoesSSCCAbaConsultaStock()

            'carrega artigo no stock geral da betrace
            CarregaStockGeralArtigoBetrace(LabelSolretorArtigoCodigo.Text)

            'Verifica diferença de BE 
            LabelSolretorStockActual.Text = lbStockGeralBeT.Text

            'carrega artigo no stock geral da erp.
            CarregaStockGeralArtigoERP(LabelSolretorArtigoCodigo.Text)

            'retirar valor nele
            TextBoxSolretorEAN.Text = ""

            'verifica diferencas de stock
            GetdiferençaStock()

        End If


    End Sub


End Class
