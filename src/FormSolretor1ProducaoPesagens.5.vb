' Turns a validated weighing into a finished production container. It creates the container's SSCC
' record, saves its lot and component lines, posts to SAP Business One a goods issue of the
' components and a goods receipt of the finished product against the selected production order,
' and then prints the container label. The SQL tables hold the SSCC header and lines, while
' oCompany carries both SAP documents inside one transaction. That transaction opens before the
' issue is added and is committed only after the header receives the receipt number. Most failures
' after the SSCC exists end the same way: the transaction is rolled back when open, the SSCC
' header and lines are deleted with reason code 1, and the user is told. The form's labels act as
' shared state, carrying the SSCC code and its fields from one step to the next.
Partial Public Class FormSolretor1ProducaoPesagens
    Inherits System.Windows.Forms.Form

    Private Sub ButtonSolretorPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorPrint.Click
        ' The pause timer is started before any check, so it runs even when validation rejects the
        ' click and nothing is posted.
        TimerPause.Start()

        ' Each check below shows its message and ends the handler, because all remaining work sits
        ' in the innermost Else. Processing starts only when lot, location, validity, quantity,
        ' line and order number all pass, and the quantity is only checked for being non-empty.
        If TextBoxSolretor2Lote.Text = "" Then
            MsgBox("Por favor insira o Lote", MsgBoxStyle.Exclamation)
        Else
            If ComboBoxSolretorLocalizacao.Text = "" Then
                MsgBox(" Falta inserir a Localização ", MsgBoxStyle.Exclamation)
            Else
                ' Dates are compared as dd-MM-yyyy text, so the time of day is ignored: a validity
                ' on today's calendar date is rejected whatever hour the picker holds.
                If Format(DateTimePickerSolretor2Validade.Value, "dd-MM-yyyy") = Format(Now, "dd-MM-yyyy") Then
                    MsgBox("Data de Validade inválida", MsgBoxStyle.Exclamation)
                Else
                    ' DateDiff with DateInterval.Day counts calendar-day boundaries from the
                    ' validity to now. A validity three days ago gives 3 and is rejected; a future
                    ' validity gives a negative count and passes.
                    If DateDiff(DateInterval.Day, DateTimePickerSolretor2Validade.Value, Now) > 1 Then
                        MsgBox("Data de Validade inválida", MsgBoxStyle.Exclamation)
                    Else
                        If TextBoxSolretor2Qtd.Text = "" Then
                            MsgBox("Insira a Quantidade", MsgBoxStyle.Exclamation)
                        Else
                            If TextBoxSolretorLinha.Text = "" Then
                                MsgBox("Escolha a Linha de Produçao", MsgBoxStyle.Exclamation)
                            Else
                                If TextBoxSolretorNumOrdemProducao.Text = "" Then
                                    MsgBox("Não selecionou nenhuma Ordem de Produçao", MsgBoxStyle.Exclamation)
                                Else
                                    '---------------------------------------------------------------------------------

                                    actualizaformSscc()

                                    '---------------------------------------------------------------------------------

                                    Dim IdSSCC As Integer
                                    ' IdLin and IdSSCCLin are handed to NovoSSCCLin for every grid
                                    ' row and are not reset between rows here.
                                    Dim IdLin As Integer
                                    Dim IdSSCCLin As Integer
                                    Dim I As Integer

                                    Dim oSolretor2Impressao As Obj_SolretorImpressao
                                    ' Result of the SAP Add calls: zero means the document was
                                    ' added, and any other value is treated as failure.
                                    Dim ErrDispReturn As Long
                                    Dim SapOrdemOferta As SAPbobsCOM.Documents
                                    Dim SapFichaFabrico As SAPbobsCOM.ProductionOrders
                                    ' Holds the DocEntry of the goods issue first and, after being
                                    ' cleared, that of the goods receipt, which is the value
                                    ' written to the SSCC header at commit.
                                    Dim SapNumDocumento As String
                                    ' Only receives the text from GetLastError in the goods-issue
                                    ' failure branches, where it is shown to the user.
                                    Dim SapLinNumDocumento As String


                                    '------------------------------------
                                    Dim oSolretor2MovLotes As obj_SolretorMovLotes
                                    Dim CodLote As String

                                    '------------------------------------
                                    Dim SSCCMae As obj_SolretorMovSSCC
                                    Dim CampoError As String
                                    ' SqlEAN and CampoError both end up holding the same update
                                    ' statement text for the weighing-date step.
                                    Dim SqlEAN As String
                                    Dim Conn As SqlClient.SqlConnection
                                    Dim SqlCmd As SqlClient.SqlCommand

                                    Dim SqlErr As String

                                    ' bitError reports insufficient stock per grid row, and in the
                                    ' lost-transaction branch it is reused to record whether the
                                    ' rollback call threw.
                                    Dim bitError As Boolean
                                    ' Set by ValidaSSCCProdEliminado and read together with its
                                    ' return value when deciding whether to delete the header.
                                    Dim bitError2 As Boolean
                                    Dim EliminaSSCC As obj_SolretorMovSSCC

                                    Dim SqlCmd2 As SqlClient.SqlCommand
                                    Dim Conn2 As SqlClient.SqlConnection
                                    Dim SqlQuery As SqlClient.SqlDataReader
                                    ' Receives the series number for the goods receipt from
                                    ' ProcuraSerie.
                                    Dim nSerieSSCCProd As Integer
                                    Dim SSCCProd As Obj_SolretorSAP


                                    '-------------------------------------------------------------------
                                    SSCCMae = New obj_SolretorMovSSCC
                                    ' The lot object is created here but used only once the SSCC
                                    ' header exists, through GravaLote.
                                    oSolretor2MovLotes = New obj_SolretorMovLotes
                                    ' GravaLote reads the lot's item from
                                    ' LabelSolretorGeralCodigoArtigo, so the produced item is copied
                                    ' here before the lot is saved.
                                    LabelSolretorGeralCodigoArtigo.Text = LabelSolretor2CodigoArtigoProduzido.Text
                                    ' The SSCC label is cleared before NovoSSCC so a code left
                                    ' from the previous container can't be taken for the new one
                                    ' by the checks that follow.
                                    LabelSolretorGeral00SSCC.Text = ""
                                    '-------------------------------------------------------------------
                                    IdSSCC = 0

                                    ' Creates the SSCC header row from the form's labels. IdSSCC
                                    ' starts at 0 and the SSCC label text is passed in, and the
                                    ' following steps treat both as the new record's id and code.
                                    ' Dates go in as MM-dd-yyyy HH:mm:ss text, the literal "P" is
                                    ' passed next to the type and nature labels, and the warehouse
                                    ' and location come from the controls validated above.
                                    SSCCMae.NovoSSCC(IdSSCC, LabelSolretor2CodigoArtigoProduzido.Text, LabelSolretor2DescArtProd.Text, 0, Format(DateTimePicker1.Value, "MM-dd-yyyy HH:mm:ss"), LabelSolretorGeral00SSCC.Text, LabelSolretorGeral01GTIN.Text, LabelSolretorGeral02EAN.Text, LabelSolretorGeral03.Text, LabelSolretorGeral04.Text, LabelSolretorGeral10Lote.Text, LabelSolretorGeral11DataProducao.Text, LabelSolretorGeral13DataEmbalagem.Text, LabelSolretorGeral14.Text, LabelSolretorGeral15DataMinValidade.Text, LabelSolretorGeral16.Text, LabelSolretorGeral17DataMaxValidade.Text, LabelSolretorGeral18.Text, LabelSolretorGeral19.Text, LabelSolretorGeral20VarianteProduto.Text, LabelSolretorGeral21NumeroSerie.Text, LabelSolretorGeral22HIBCC.Text, LabelSolretorGeral30Quantidade.Text, LabelSolretorGeral31.Text, LabelSolretorGeral32.Text, LabelSolretorGeral33.Text, LabelSolretorGeral34.Text, LabelSolretorGeral35.Text, LabelSolretorGeral36.Text, 0, LabelSolretorGeral41.Text, LabelSolretorGeral400NumRequesicao.Text, LabelSolretorGeral401NumConsignacao.Text, LabelSolretorGeral402NumEncomenda.Text, LabelSolretorGeral403CodRota.Text, LabelSolretorGeral422PaisOrigem.Text, LabelSolretorGeralModulo.Text, LabelSolretorGeralQuantidadeInicial.Text, 0, LabelSolretorGeralQuantidadeActual.Text, 0, 0, LabelSolretorGeralCodLocalArm.Text, LabelSolretorGeralCodTipoMovimento.Text, 0, Format(Now, "MM-dd-yyyy HH:mm:ss"), Class_SolretorGlobais.GlobalUtilizador, True, LabelSolretorGeralLinhaProducao.Text, LabelSolretorGeralTipoSSCC.Text, "P", LabelSolretorGeralNatureza.Text, LabelSolretorGeralSSCCMisto.Text, TextBoxSolretor2CodArmazem.Text, ComboBoxSolretorLocalizacao.Text)

                                    '---------------------------------------------------------------------------------
                                    'gera novo SSCC do contentor
                                    '---------------------------------------------------------------------------------
                                    SqlErr = ""
                                    ' A new code is requested when the SSCC is still empty or
                                    ' equals the fixed value built from the global country and
                                    ' register codes plus a constant suffix. RecriaSSCC works from
                                    ' the header id and is given the label to fill, and any error
                                    ' text it returns stops the handler.
                                    If LabelSolretorGeral00SSCC.Text = "" Or LabelSolretorGeral00SSCC.Text = "3" & Class_SolretorGlobais.CodPaisEAN & Class_SolretorGlobais.CodRegCodipor & "000000017" Then
                                        '--------------------------------------------------------------
                                        SSCCMae.RecriaSSCC(IdSSCC, LabelSolretorGeral00SSCC.Text, SqlErr)

                                        ' Only a non-empty SqlErr counts as failure; the message
                                        ' is shown as critical before leaving.
                                        If SqlErr <> "" Then
                                            MsgBox(SqlErr, MsgBoxStyle.Critical, "Be-Trace")
                                            Exit Sub
                                        End If
                                    End If


                                    'grava lotes novo inegração bd
                                    '--------------------------------------------------------------
                                    oSolretor2MovLotes.GravaLote(LabelSolretorGeral10Lote.Tag, UCase(LabelSolretorGeral10Lote.Text), LabelSolretorGeralCodigoArtigo.Text, Format(DateTimePickerSolretor2Validade.Value, "MM-dd-yyyy HH:mm:ss"), Format(DateTimePickerSolretor2Validade.Value, "MM-dd-yyyy HH:mm:ss"), SqlErr)

                                    ' With no SSCC there is nothing to attach lines or SAP
                                    ' documents to, so the handler stops here without a message;
                                    ' the lot saved just above is kept.
                                    If LabelSolretorGeral00SSCC.Text = "" Then
                                        Exit Sub
                                    End If

                                    '--------------------------------------------------------------
                                    'para update no ssc items tabela cab
                                    '--------------------------------------------------------------
                                    Try

                                        ' Stamps the weighing time on the SSCC header. The empty
                                        ' Catch swallows any error, so a failure here does not
                                        ' stop the production posting.
                                        CampoError = ""
                                        Conn = New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
                                        SqlEAN = "update dbo.USR_Solretor2_M2003_SSCC_Cab set dtmM2003IA_11_DataPesagem = @DataPesagem where strM2003IA_00_SSCC = @SSCC"
                                        SqlCmd = New SqlClient.SqlCommand(SqlEAN, Conn)
                                        ' The date is sent as MM-dd-yyyy HH:mm:ss text, the same
                                        ' format used for the dates passed to NovoSSCC, GravaLote
                                        ' and NovoSSCCLin in this handler.
                                        SqlCmd.Parameters.AddWithValue("@DataPesagem", Format(Now, "MM-dd-yyyy HH:mm:ss"))
                                        SqlCmd.Parameters.AddWithValue("@SSCC", LabelSolretorGeral00SSCC.Text)
                                        ' CampoError keeps the statement text but is not shown
                                        ' anywhere in this handler.
                                        CampoError = SqlCmd.CommandText

                                        ' The command was already built on Conn, so assigning
                                        ' Connection again after Open changes nothing in how it
                                        ' runs.
                                        Conn.Open()
                                        SqlCmd.Connection = Conn
                                        SqlCmd.ExecuteNonQuery()
                                        Conn.Close()


                                    Catch ex As Exception

                                    End Try

                                    '--------------------------------------------------------------
                                    'para update no ssc items
                                    '--------------------------------------------------------------

                                    For linha = 0 To DataGridView1.Rows.Count - 2

                                        ' Rows.Count - 2 stops before the grid's last row, the
                                        ' blank entry a DataGridView keeps for adding rows. With
                                        ' four rows including that entry, indices 0 to 2 are
                                        ' written, each becoming one SSCC line.
                                        bitError = False
                                        ' Writes one component line. The source SSCC, item code
                                        ' and lot come from the grid cells, the quantity used is
                                        ' rounded to 5 decimals (1.2345678 becomes 1.23457), and
                                        ' bitError comes back True when the source SSCC lacks that
                                        ' stock.
                                        SSCCMae.NovoSSCCLin(IdLin, IdSSCCLin, LabelSolretorGeral00SSCC.Text, DataGridView1.Rows(linha).Cells.Item("IdLin").Value, DataGridView1.Rows(linha).Cells.Item("SSCC").Value, DataGridView1.Rows(linha).Cells.Item("codigo").Value, LabelSolretorGeralArtigoId.Text, DataGridView1.Rows(linha).Cells.Item("Lote").Value, Math.Round(DataGridView1.Rows(linha).Cells.Item("QtdUtilizada").Value, 5), Format(Now, "MM-dd-yyyy HH:mm:ss"), Class_SolretorGlobais.GlobalUtilizador, Class_SolretorGlobais.GlobalUtilizadorNome, 0, Me.Tag, bitError)

                                        ' Insufficient stock aborts the whole container before SAP
                                        ' is touched. Reason code 1 is recorded, the lines already
                                        ' written are removed, and the header is removed according
                                        ' to the check below.
                                        If bitError = True Then
                                            MsgBox("Stock insuficiente no SSCC " & DataGridView1.Rows(linha).Cells.Item("SSCC").Value, MsgBoxStyle.Critical, "Be-Trace")
                                            EliminaSSCC = New obj_SolretorMovSSCC
                                            EliminaSSCC.AdicionaMotivoEliminacaoSSCCProd(LabelSolretorGeral00SSCC.Text, 1, Class_SolretorGlobais.GlobalUtilizador)
                                            EliminaSSCC.eliminaLinhasSSCC(LabelSolretorGeral00SSCC.Text, False, Me.Tag)

                                            ' ValidaSSCCProdEliminado returns bitExiste and sets
                                            ' bitError2; the header removal below depends on both.
                                            Dim bitExiste As Boolean = EliminaSSCC.ValidaSSCCProdEliminado(LabelSolretorGeral00SSCC.Text, bitError2)
                                            ' In VB a Boolean compared with 0 is True only when
                                            ' the Boolean is False, so the header is deleted only
                                            ' when bitExiste and bitError2 are both False. For
                                            ' example, False Or False gives False, and False = 0
                                            ' is True, so eleminaSSCC runs.
                                            If (bitExiste = True Or bitError2 = True) = 0 Then

                                                EliminaSSCC.eleminaSSCC(LabelSolretorGeral00SSCC.Text, False, "", False, Me.Tag, Class_SolretorGlobais.GlobalUtilizador, Class_SolretorGlobais.GlobalUtilizadorNome, False)

                                            End If

                                            ' Leaving here also skips the rest of the loop, so
                                            ' later grid rows are not written for this container.
                                            Exit Sub
                                        End If
                                    Next

                                    '--------------------------------------------------------------

                                    SapNumDocumento = String.Empty
                                    SapLinNumDocumento = String.Empty

                                    '------------------------------------------------------------------------------------------------------------------------------------------------------
                                    '-- Codigo de entrada qpresentação
                                    '------------------------------------------------------------------------------------------------------------------------------------------------------

                                    Try
                                        'dar baixa nos consumos do artigo 
                                        SapOrdemOferta = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oInventoryGenExit)
                                        ' The issue consumes components against the production
                                        ' order, which is looked up by the key kept in the order
                                        ' text box's Tag rather than by its displayed text.
                                        SapFichaFabrico = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oProductionOrders)

                                        'verifica se o produto tem ficha de fabrico
                                        If Not SapFichaFabrico.GetByKey(TextBoxSolretorNumOrdemProducao.Tag) Then
                                            MsgBox("Ordem de produção não existe", MsgBoxStyle.Information, "SAP")
                                        End If

                                        ' Both SAP documents are dated today; the production date
                                        ' picker is used only for the SSCC header.
                                        SapOrdemOferta.DocDate = Date.Today

                                        Dim nSerie As Integer
                                        Dim SSCCProducao As New Obj_SolretorSAP
                                        ' The issue series comes from ProcuraSerie for the current
                                        ' section with the arguments "PROD" and 60; the receipt
                                        ' below asks with 59.
                                        SSCCProducao.ProcuraSerie(Class_SolretorGlobais.secçao, "PROD", 60, nSerie)
                                        SapOrdemOferta.Series = nSerie

                                        ' The SSCC goes into the document comments so that, after
                                        ' Add, the document found under the new key can be
                                        ' confirmed as this one by comparing its Comments with the
                                        ' SSCC.
                                        SapOrdemOferta.Comments = LabelSolretorGeral00SSCC.Text

                                        Try
                                            ' Set inside its own Try with an empty Catch, so a
                                            ' database without the U_MG_CodUser field still posts
                                            ' the document, just without the user code.
                                            SapOrdemOferta.UserFields.Fields.Item("U_MG_CodUser").Value = Class_SolretorGlobais.GlobalUtilizador
                                        Catch ex As Exception

                                        End Try

                                        'e ir buscar as linhas do SSCC que podem ter diferentes componentes para saida da materia prima
                                        Conn2 = New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
                                        Conn2.Open()
                                        ' The progress bar on the main form moves to 20 when the
                                        ' query connection opens and to 30 once the reader is
                                        ' running.
                                        FormSolretor0Principal.ToolStripProgressBar1.Value = 20

                                        ' One issue line is produced per row of the grouped
                                        ' SSCC-lines view for this SSCC. The selected columns are
                                        ' not read; each line's content comes from the production
                                        ' order line at the same position, so view rows and order
                                        ' lines are expected to align.
                                        SqlCmd2 = New SqlClient.SqlCommand("select StrM2003SSCCCab,intM2004LineNum, strM2004CodArtigo from USR_Solretor2SAP_View_ConsultaSSCCLinAgrupado " & " where StrM2003SSCCCab = @SSCC", Conn2)
                                        SqlCmd2.Parameters.AddWithValue("@SSCC", LabelSolretorGeral00SSCC.Text)

                                        SqlQuery = SqlCmd2.ExecuteReader()
                                        FormSolretor0Principal.ToolStripProgressBar1.Value = 30
                                        ' ContSscc counts view rows and doubles as the production
                                        ' order line index and as the signal for when to add a new
                                        ' issue line.
                                        Dim ContSscc As Integer = 0

                                        Dim ItemCode = String.Empty

                                        Do While SqlQuery.Read

                                            ' A new Documents object already holds one empty line,
                                            ' so Lines.Add is called only from the second row on
                                            ' and the first row fills the default line.
                                            If ContSscc <> 0 Then
                                                SapOrdemOferta.Lines.Add()
                                            End If

                                            SapFichaFabrico.Lines.SetCurrentLine(ContSscc)

                                            ' ItemCode keeps that order line's item so the lot
                                            ' query below fetches lots of the same component.
                                            ItemCode = SapFichaFabrico.Lines.ItemNo

                                            ' BaseEntry, BaseType and BaseLine tie the issue line
                                            ' to that component line of the production order, so
                                            ' SAP books it as consumption for the order.
                                            SapOrdemOferta.Lines.BaseEntry = SapFichaFabrico.AbsoluteEntry
                                            SapOrdemOferta.Lines.BaseType = SAPbobsCOM.BoObjectTypes.oProductionOrders
                                            SapOrdemOferta.Lines.BaseLine = SapFichaFabrico.Lines.LineNumber

                                            ' ir ver se o produto maneja lotes - pode manejar lotes do artigo e estar em um unico armazem
                                            Dim oItems As SAPbobsCOM.Items
                                            ' The item master is loaded so its batch-management
                                            ' flag can decide whether lots are attached to this
                                            ' line.
                                            oItems = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oItems)

                                            If Not oItems.GetByKey(SapFichaFabrico.Lines.ItemNo) Then
                                                MsgBox("Artigo não existe", MsgBoxStyle.Information, "SAP")
                                            End If

                                            ' Only batch-managed items get batch rows and a
                                            ' quantity in this code; the line quantity is built
                                            ' from this SSCC's lots, not copied from the
                                            ' production order.
                                            If oItems.ManageBatchNumbers = SAPbobsCOM.BoYesNoEnum.tYES Then
                                                '-----------------------------------------------------------------------------------------------------------------------------------------------------
                                                Dim contSsccItemsLotes As Integer = 0

                                                Dim ConnLotes As SqlClient.SqlConnection
                                                Dim SqlCMDLotes As SqlClient.SqlCommand
                                                Dim SqlQueryLotes As SqlClient.SqlDataReader

                                                ' A separate connection is used because Conn2 still
                                                ' has its reader open over the outer loop.
                                                ConnLotes = New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
                                                ConnLotes.Open()
                                                FormSolretor0Principal.ToolStripProgressBar1.Value = 20
                                                ' Lots, quantities and warehouse for this component
                                                ' within this SSCC come from the grouped lots view;
                                                ' If(ItemCode, "") keeps the parameter from being
                                                ' Nothing.
                                                SqlCMDLotes = New SqlClient.SqlCommand("select  strM2004Lote,Qtd,strCodArmazem  from USR_Solretor2SAP_View_ConsultaSSCCLinAgrupado_Lotes " & " where StrM2003SSCCCab = @SSCC and strM2004CodArtigo = @CodArtigo", ConnLotes)
                                                SqlCMDLotes.Parameters.AddWithValue("@SSCC", LabelSolretorGeral00SSCC.Text)
                                                SqlCMDLotes.Parameters.AddWithValue("@CodArtigo", If(ItemCode, ""))
                                                SqlQueryLotes = SqlCMDLotes.ExecuteReader()

                                                Do While SqlQueryLotes.Read

                                                    ' The same first-row rule applies to the batch
                                                    ' collection, so BatchNumbers.Add runs only from the
                                                    ' second lot on.
                                                    If contSsccItemsLotes <> 0 Then
                                                        SapOrdemOferta.Lines.BatchNumbers.Add()
                                                    End If

                                                    ' Lot codes are upper-cased to match the form in
                                                    ' which they were saved with GravaLote.
                                                    SapOrdemOferta.Lines.BatchNumbers.BatchNumber = UCase(SqlQueryLotes("strM2004Lote"))
                                                    ' Each lot's quantity is rounded to 5 decimals and
                                                    ' also added to the line quantity, so the line
                                                    ' equals the sum of its batch rows: lots of 2.5 and
                                                    ' 1.25 give a line of 3.75 with two batch entries.
                                                    SapOrdemOferta.Lines.BatchNumbers.Quantity = Math.Round(SqlQueryLotes("Qtd"), 5)

                                                    SapOrdemOferta.Lines.Quantity += Math.Round(SqlQueryLotes("Qtd"), 5)

                                                    contSsccItemsLotes += 1
                                                Loop
                                                ' The bar is set to 100 here and back to 0 after
                                                ' every component line, so it shows 100 only briefly
                                                ' for batch-managed items.
                                                FormSolretor0Principal.ToolStripProgressBar1.Value = 100


                                                '------------------------------------------------------------------------------------------------------------------------------------------------------
                                                '-- fim Lotes
                                                '------------------------------------------------------------------------------------------------------------------------------------------------------
                                            End If

                                            FormSolretor0Principal.ToolStripProgressBar1.Value = 0
                                            ' Advancing the counter moves both to the next order
                                            ' line and to adding a fresh issue line on the next
                                            ' row.
                                            ContSscc += 1
                                        Loop

                                        ' The transaction opens just before the first Add, so the
                                        ' goods issue, the goods receipt and the final header
                                        ' update commit or roll back together.
                                        oCompany.StartTransaction()
                                        '--> Add the document to SAP Business One
                                        ErrDispReturn = SapOrdemOferta.Add


                                        ' A nonzero return is turned into an exception carrying
                                        ' SAP's error text, which sends control to the Catch below
                                        ' for rollback and SSCC cleanup.
                                        If ErrDispReturn <> 0 Then
                                            Dim FicheiroLinha = oCompany.GetLastErrorDescription
                                            Throw New Exception(FicheiroLinha)
                                        End If


                                        '-->P se deu erro deu rollback
                                    Catch ex As Exception

                                        ' InTransaction is tested because an exception raised
                                        ' before StartTransaction leaves nothing to roll back.
                                        If oCompany.InTransaction = True Then
                                            oCompany.EndTransaction(SAPbobsCOM.BoWfTransOpt.wf_RollBack)
                                        End If

                                        ' Cleanup removes the SSCC header, records reason 1 and
                                        ' removes its lines, then the user sees the error text;
                                        ' the handler ends without printing.
                                        EliminaSSCC = New obj_SolretorMovSSCC
                                        EliminaSSCC.eleminaSSCC(LabelSolretorGeral00SSCC.Text, False, "", True, Me.Tag, Class_SolretorGlobais.GlobalUtilizador, Class_SolretorGlobais.GlobalUtilizadorNome, False)
                                        EliminaSSCC.AdicionaMotivoEliminacaoSSCCProd(LabelSolretorGeral00SSCC.Text, 1, Class_SolretorGlobais.GlobalUtilizador)
                                        EliminaSSCC.eliminaLinhasSSCC(LabelSolretorGeral00SSCC.Text, False, Me.Tag)

                                        MsgBox("ERRO A DAR SAÍDA DOS COMPONENTES  - POR FAVOR VERIFIQUE  - > " & vbNewLine & ex.Message, MsgBoxStyle.Critical, "SAP")
                                        Exit Sub
                                    End Try

                                    '-->  Saída dos consumos OK, agora entrada do prod acabados.
                                    Try
                                        'consumos OK, agora entrada do prod acabados.
                                        oCompany.GetNewObjectCode(SapNumDocumento)
                                        ' GetNewObjectCode gives the key of the object just added,
                                        ' here the goods issue, and its Comments are read back
                                        ' from OIGE to confirm the key belongs to this SSCC's
                                        ' document.
                                        Dim ComentarioOK = String.Empty
                                        Dim SolretorValidaComentario As SAPbobsCOM.Recordset = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)

                                        ' DocEntry is placed into the query text with any single
                                        ' quotes doubled.
                                        SolretorValidaComentario.DoQuery("select Comments, DocEntry from oige where docentry = '" & SapNumDocumento.Replace("'", "''") & "' ")

                                        ComentarioOK = SolretorValidaComentario.Fields.Item("comments").Value


                                        ' An empty key means no issue was recorded: SAP's last
                                        ' error is shown, the transaction is rolled back and the
                                        ' SSCC is removed.
                                        If SapNumDocumento = "" Then

                                            oCompany.GetLastError(I, SapLinNumDocumento)
                                            MsgBox("ERRO A DAR SAÍDA DOS COMPONENTES  - POR FAVOR VERIFIQUE  - > " & vbNewLine & SapLinNumDocumento, MsgBoxStyle.Critical, "SAP")

                                            If oCompany.InTransaction = True Then
                                                oCompany.EndTransaction(SAPbobsCOM.BoWfTransOpt.wf_RollBack)
                                            End If

                                            EliminaSSCC = New obj_SolretorMovSSCC
                                            EliminaSSCC.eleminaSSCC(LabelSolretorGeral00SSCC.Text, False, "", True, Me.Tag, Class_SolretorGlobais.GlobalUtilizador, Class_SolretorGlobais.GlobalUtilizadorNome, False)
                                            EliminaSSCC.AdicionaMotivoEliminacaoSSCCProd(LabelSolretorGeral00SSCC.Text, 1, Class_SolretorGlobais.GlobalUtilizador)
                                            EliminaSSCC.eliminaLinhasSSCC(LabelSolretorGeral00SSCC.Text, False, Me.Tag)
                                            Exit Sub
                                        End If

                                        ' A key whose document carries a different comment is
                                        ' treated as a failed issue and gets the same message,
                                        ' rollback and cleanup.
                                        If ComentarioOK <> LabelSolretorGeral00SSCC.Text Then

                                            oCompany.GetLastError(I, SapLinNumDocumento)
                                            MsgBox("ERRO A DAR SAÍDA DOS COMPONENTES  - POR FAVOR VERIFIQUE  - > " & vbNewLine & SapLinNumDocumento, MsgBoxStyle.Critical, "SAP")

                                            If oCompany.InTransaction = True Then
                                                oCompany.EndTransaction(SAPbobsCOM.BoWfTransOpt.wf_RollBack)
                                            End If

                                            EliminaSSCC = New obj_SolretorMovSSCC
                                            EliminaSSCC.eleminaSSCC(LabelSolretorGeral00SSCC.Text, False, "", True, Me.Tag, Class_SolretorGlobais.GlobalUtilizador, Class_SolretorGlobais.GlobalUtilizadorNome, False)
                                            EliminaSSCC.AdicionaMotivoEliminacaoSSCCProd(LabelSolretorGeral00SSCC.Text, 1, Class_SolretorGlobais.GlobalUtilizador)
                                            EliminaSSCC.eliminaLinhasSSCC(LabelSolretorGeral00SSCC.Text, False, Me.Tag)

                                            Exit Sub
                                        End If

                                        'atualiza a BD para atualizar fimproducao
                                        Conn = New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
                                        ' Every line of this SSCC receives the goods issue
                                        ' DocEntry before the receipt is attempted; this SQL
                                        ' update runs outside the SAP transaction.
                                        SqlCmd = New SqlClient.SqlCommand("update dbo.USR_Solretor2_M2004_SSCC_Lin set strM2004DocumentoSAP = @DocumentoSAP where  StrM2003SSCCCab = @SSCC", Conn)
                                        SqlCmd.Parameters.AddWithValue("@DocumentoSAP", SapNumDocumento)
                                        SqlCmd.Parameters.AddWithValue("@SSCC", LabelSolretorGeral00SSCC.Text)

                                        Conn.Open()
                                        SqlCmd.Connection = Conn
                                        SqlCmd.ExecuteNonQuery()
                                        Conn.Close()

                                        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
                                        'entrada de saida de mercadorios
                                        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------

                                        Dim SapOrdemOfertaEntrada As SAPbobsCOM.Documents
                                        ' The receipt brings the finished product into stock
                                        ' against the same production order, reloaded into a fresh
                                        ' object.
                                        SapOrdemOfertaEntrada = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oInventoryGenEntry)
                                        SapFichaFabrico = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oProductionOrders)

                                        'verifica se o produto tem ficha de fabrico
                                        If Not SapFichaFabrico.GetByKey(TextBoxSolretorNumOrdemProducao.Tag) Then

                                            MsgBox("Ordem de produção não existe", MsgBoxStyle.Information, "SAP")

                                        End If

                                        Try
                                            SapOrdemOfertaEntrada.UserFields.Fields.Item("U_MG_CodUser").Value = Class_SolretorGlobais.GlobalUtilizador
                                        Catch ex As Exception

                                        End Try

                                        ' As with the issue, the SSCC in Comments is what
                                        ' identifies the receipt when it is read back from OIGN.
                                        SapOrdemOfertaEntrada.Comments = LabelSolretorGeral00SSCC.Text
                                        ' Receipt date is today, matching the issue.
                                        SapOrdemOfertaEntrada.DocDate = Date.Today

                                        'the ware house is the same as the Production order
                                        SapOrdemOfertaEntrada.Lines.WarehouseCode = SapFichaFabrico.Warehouse

                                        Try
                                            ' Location and SSCC user fields on the receipt line
                                            ' are optional; the empty Catch lets the receipt go on
                                            ' when they are missing.
                                            SapOrdemOfertaEntrada.Lines.UserFields.Fields.Item("U_XX_Localizacao").Value = ComboBoxSolretorLocalizacao.Text
                                            SapOrdemOfertaEntrada.Lines.UserFields.Fields.Item("U_XX_SSCC").Value = LabelSolretorGeral00SSCC.Text
                                        Catch ex As Exception

                                        End Try

                                        SSCCProd = New Obj_SolretorSAP
                                        ' The receipt series is looked up like the issue's, with
                                        ' 59 in place of 60.
                                        SSCCProd.ProcuraSerie(Class_SolretorGlobais.secçao, "PROD", 59, nSerieSSCCProd)
                                        SapOrdemOfertaEntrada.Series = nSerieSSCCProd

                                        ' The quantity text is converted implicitly; text that is
                                        ' not a number throws, and the outer Catch turns that into
                                        ' cleanup and an alert email.
                                        SapOrdemOfertaEntrada.Lines.Quantity = TextBoxSolretor2Qtd.Text

                                        ' Only BaseEntry and BaseType are set, with no BaseLine,
                                        ' so the receipt refers to the order itself rather than to
                                        ' one of its component lines.
                                        SapOrdemOfertaEntrada.Lines.BaseEntry = SapFichaFabrico.AbsoluteEntry
                                        SapOrdemOfertaEntrada.Lines.BaseType = SAPbobsCOM.BoObjectTypes.oProductionOrders

                                        ' Upper-casing keeps the receipt's lot code in the same
                                        ' form as the lot saved through GravaLote.
                                        CodLote = UCase(TextBoxSolretor2Lote.Text)

                                        SapOrdemOfertaEntrada.Lines.BatchNumbers.BatchNumber = CodLote
                                        ' The receipt carries one batch holding the whole
                                        ' quantity, with the validity date from the picker as its
                                        ' expiry.
                                        SapOrdemOfertaEntrada.Lines.BatchNumbers.ExpiryDate = DateTimePickerSolretor2Validade.Value
                                        SapOrdemOfertaEntrada.Lines.BatchNumbers.Quantity = TextBoxSolretor2Qtd.Text


                                        ' The new key and its Comments are read before the return
                                        ' code is checked; the checks that follow run in order:
                                        ' return code, empty key, mismatched comment.
                                        ErrDispReturn = SapOrdemOfertaEntrada.Add

                                        ' Cleared so the receipt's key, not the issue's, is what
                                        ' GetNewObjectCode leaves here and what is later saved on
                                        ' the header.
                                        SapNumDocumento = String.Empty

                                        oCompany.GetNewObjectCode(SapNumDocumento)
                                        Dim ComentarioOK2 = String.Empty

                                        Dim SolretorValidaComentario2 As SAPbobsCOM.Recordset = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)

                                        ' The same quoted lookup as for the issue, here against
                                        ' the receipts table OIGN.
                                        SolretorValidaComentario2.DoQuery("select Comments, DocEntry from oign where docentry = '" & SapNumDocumento.Replace("'", "''") & "' ")

                                        ComentarioOK2 = SolretorValidaComentario2.Fields.Item("comments").Value

                                        '--------------------------------------------
                                        'Salvaguardar o pior
                                        '--------------------------------------------


                                        If ErrDispReturn <> 0 Then
                                            '-->> Algo correu mal!!!!
                                            '--> Get the error code and message
                                            Dim _sapErr1 = oCompany.GetLastErrorDescription


                                            ' Rolling back here also undoes the goods issue added
                                            ' earlier in the same transaction.
                                            If oCompany.InTransaction = True Then
                                                oCompany.EndTransaction(SAPbobsCOM.BoWfTransOpt.wf_RollBack)
                                            End If

                                            MsgBox("ERRO A DAR ENTRADA DE PROD.ACABAD  - POR FAVOR VERIFIQUE  - > " & vbNewLine & _sapErr1, MsgBoxStyle.Critical, "SAP")

                                            EliminaSSCC = New obj_SolretorMovSSCC
                                            EliminaSSCC.eleminaSSCC(LabelSolretorGeral00SSCC.Text, False, "", True, Me.Tag, Class_SolretorGlobais.GlobalUtilizador, Class_SolretorGlobais.GlobalUtilizadorNome, False)
                                            EliminaSSCC.AdicionaMotivoEliminacaoSSCCProd(LabelSolretorGeral00SSCC.Text, 1, Class_SolretorGlobais.GlobalUtilizador)
                                            EliminaSSCC.eliminaLinhasSSCC(LabelSolretorGeral00SSCC.Text, False, Me.Tag)
                                            Exit Sub

                                        End If

                                        ' An empty key after the receipt gets the same rollback,
                                        ' message and SSCC cleanup as a failing return code.
                                        If SapNumDocumento = "" Then

                                            Dim _sapErr1 = oCompany.GetLastErrorDescription


                                            If oCompany.InTransaction = True Then
                                                oCompany.EndTransaction(SAPbobsCOM.BoWfTransOpt.wf_RollBack)
                                            End If


                                            MsgBox("ERRO A DAR ENTRADA DE PROD.ACABAD  - POR FAVOR VERIFIQUE  - > " & vbNewLine & _sapErr1, MsgBoxStyle.Critical, "SAP")

                                            EliminaSSCC = New obj_SolretorMovSSCC
                                            EliminaSSCC.eleminaSSCC(LabelSolretorGeral00SSCC.Text, False, "", True, Me.Tag, Class_SolretorGlobais.GlobalUtilizador, Class_SolretorGlobais.GlobalUtilizadorNome, False)
                                            EliminaSSCC.AdicionaMotivoEliminacaoSSCCProd(LabelSolretorGeral00SSCC.Text, 1, Class_SolretorGlobais.GlobalUtilizador)
                                            EliminaSSCC.eliminaLinhasSSCC(LabelSolretorGeral00SSCC.Text, False, Me.Tag)
                                            Exit Sub

                                        End If

                                        ' A receipt whose comment is not this SSCC is handled like
                                        ' the other receipt failures.
                                        If ComentarioOK2 <> LabelSolretorGeral00SSCC.Text Then
                                            Dim _sapErr1 = oCompany.GetLastErrorDescription


                                            If oCompany.InTransaction = True Then
                                                oCompany.EndTransaction(SAPbobsCOM.BoWfTransOpt.wf_RollBack)
                                            End If

                                            MsgBox("ERRO A DAR ENTRADA DE PROD.ACABAD  - POR FAVOR VERIFIQUE  - > " & vbNewLine & _sapErr1, MsgBoxStyle.Critical, "SAP")
                                            EliminaSSCC = New obj_SolretorMovSSCC
                                            EliminaSSCC.eleminaSSCC(LabelSolretorGeral00SSCC.Text, False, "", True, Me.Tag, Class_SolretorGlobais.GlobalUtilizador, Class_SolretorGlobais.GlobalUtilizadorNome, False)
                                            EliminaSSCC.AdicionaMotivoEliminacaoSSCCProd(LabelSolretorGeral00SSCC.Text, 1, Class_SolretorGlobais.GlobalUtilizador)
                                            EliminaSSCC.eliminaLinhasSSCC(LabelSolretorGeral00SSCC.Text, False, Me.Tag)
                                            Exit Sub

                                        End If
                                    Catch ex As Exception
                                        ' apresenta um aviso do erro ocorrido.
                                        Dim Msg As String = "Erro: " + ex.Message + ControlChars.Lf + "Fonte:" + ex.Source + ControlChars.Lf + "Detalhe:" + ex.StackTrace
                                        ' Unexpected exceptions in the receipt stage show message,
                                        ' source and stack trace, remove the SSCC, and mail an
                                        ' alert with the same details.
                                        MsgBox(Msg, MsgBoxStyle.Critical, "Be-Trace")

                                        EliminaSSCC = New obj_SolretorMovSSCC
                                        EliminaSSCC.eleminaSSCC(LabelSolretorGeral00SSCC.Text, False, "", True, Me.Tag, Class_SolretorGlobais.GlobalUtilizador, Class_SolretorGlobais.GlobalUtilizadorNome, False)
                                        EliminaSSCC.AdicionaMotivoEliminacaoSSCCProd(LabelSolretorGeral00SSCC.Text, 1, Class_SolretorGlobais.GlobalUtilizador)
                                        EliminaSSCC.eliminaLinhasSSCC(LabelSolretorGeral00SSCC.Text, False, Me.Tag)

                                        'alerta de mail  para o pessoal.
                                        Dim sMsg As String = String.Empty
                                        Dim ConfEmail As Obj_EnviaEmails.ConfMail = Nothing
                                        ' CarregaDadosEnvioMails loads the mail settings before
                                        ' the recipient is set and the alert is sent.
                                        Obj_EnviaEmails.CarregaDadosEnvioMails()
                                        ' Mail_To is overwritten after CarregaDadosEnvioMails, so
                                        ' this alert always goes to the fixed address. CC and BCC
                                        ' keep whatever values Class_SolretorGlobais holds.
                                        Class_SolretorGlobais.Mail_To = "alertas@suporte.example"
                                        ' The body carries the SSCC together with the exception's
                                        ' message, source and stack trace.
                                        Obj_EnviaEmails.EnviarMail(Class_SolretorGlobais.Mail_To, Class_SolretorGlobais.Mail_CC, Class_SolretorGlobais.Mail_BCC, "FENTEDOR BeTrace - ALERTAS - Erro de produção", "ALERTA : Erro ao preencher documento " & vbNewLine & "- SSCC: " & LabelSolretorGeral00SSCC.Text & vbNewLine & "- Erro: " & ex.Message + ControlChars.Lf + "Fonte:" + ex.Source + ControlChars.Lf + "Detalhe:" + ex.StackTrace, "BE TRACE - ALERTA", sMsg)

                                        '-----------------------------------------------------------------------------------------------------------------
                                        Exit Sub
                                    End Try


                                    'commit as analyse is ok

                                    If oCompany.InTransaction = True Then

                                        ' Still being in the transaction means both documents were
                                        ' added. The SSCC header receives the receipt DocEntry
                                        ' first and only then is the SAP transaction committed, so
                                        ' a failed SQL update rolls back both documents.
                                        Try

                                            'atualiza a BD para atualizar documento venda
                                            Conn = New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
                                            SqlCmd = New SqlClient.SqlCommand("update dbo.USR_Solretor2_M2003_SSCC_Cab set StrM2003DocumentoSAP = @DocumentoSAP where  strM2003IA_00_SSCC = @SSCC", Conn)
                                            SqlCmd.Parameters.AddWithValue("@DocumentoSAP", SapNumDocumento)
                                            SqlCmd.Parameters.AddWithValue("@SSCC", LabelSolretorGeral00SSCC.Text)

                                            Conn.Open()
                                            SqlCmd.Connection = Conn
                                            SqlCmd.ExecuteNonQuery()
                                            Conn.Close()
                                            oCompany.EndTransaction(SAPbobsCOM.BoWfTransOpt.wf_Commit)
                                        Catch ex As Exception
                                            Dim sapErr As String
                                            ' sapErr is shown together with the exception details,
                                            ' since the failure may come from the SQL update
                                            ' rather than from SAP.
                                            sapErr = oCompany.GetLastErrorDescription

                                            If oCompany.InTransaction = True Then
                                                oCompany.EndTransaction(SAPbobsCOM.BoWfTransOpt.wf_RollBack)
                                            End If
                                            ' apresenta um aviso do erro ocorrido.

                                            MsgBox("ERRO A DAR ENTRADA DE PROD.ACABAD  - POR FAVOR VERIFIQUE  - > " & vbNewLine & sapErr & vbNewLine & "Erro: " & ex.Message + ControlChars.Lf + "Fonte: " + ex.Source + ControlChars.Lf + "Detalhe: " + ex.StackTrace, MsgBoxStyle.Critical, "SAP")

                                            ' The same SSCC cleanup as the other failure paths,
                                            ' after which the handler ends without printing.
                                            EliminaSSCC = New obj_SolretorMovSSCC
                                            EliminaSSCC.eleminaSSCC(LabelSolretorGeral00SSCC.Text, False, "", True, Me.Tag, Class_SolretorGlobais.GlobalUtilizador, Class_SolretorGlobais.GlobalUtilizadorNome, False)
                                            EliminaSSCC.AdicionaMotivoEliminacaoSSCCProd(LabelSolretorGeral00SSCC.Text, 1, Class_SolretorGlobais.GlobalUtilizador)
                                            EliminaSSCC.eliminaLinhasSSCC(LabelSolretorGeral00SSCC.Text, False, Me.Tag)

                                            Exit Sub

                                        End Try

                                    Else

                                        ' Reaching here means the transaction was no longer open
                                        ' after both documents were added, so nothing can be
                                        ' committed; the SSCC is removed first.
                                        EliminaSSCC = New obj_SolretorMovSSCC
                                        EliminaSSCC.eleminaSSCC(LabelSolretorGeral00SSCC.Text, False, "", True, Me.Tag, Class_SolretorGlobais.GlobalUtilizador, Class_SolretorGlobais.GlobalUtilizadorNome, False)
                                        EliminaSSCC.AdicionaMotivoEliminacaoSSCCProd(LabelSolretorGeral00SSCC.Text, 1, Class_SolretorGlobais.GlobalUtilizador)
                                        EliminaSSCC.eliminaLinhasSSCC(LabelSolretorGeral00SSCC.Text, False, Me.Tag)

                                        ' A rollback is still attempted, and bitError records
                                        ' whether that call threw so the alert can report it.
                                        bitError = False
                                        Try
                                            oCompany.EndTransaction(SAPbobsCOM.BoWfTransOpt.wf_RollBack)
                                        Catch ex As Exception
                                            bitError = True
                                        End Try

                                        'alerta de mail  para o pessoal.

                                        Dim sMsg As String = String.Empty
                                        Dim ConfEmail As Obj_EnviaEmails.ConfMail = Nothing
                                        Obj_EnviaEmails.CarregaDadosEnvioMails()
                                        ' As in the earlier alert, Mail_To is replaced after the
                                        ' settings load; the body reports the SSCC and the
                                        ' rollback flag.
                                        Class_SolretorGlobais.Mail_To = "alertas@suporte.example"
                                        Obj_EnviaEmails.EnviarMail(Class_SolretorGlobais.Mail_To, Class_SolretorGlobais.Mail_CC, Class_SolretorGlobais.Mail_BCC, "FENTEDOR BeTrace - ALERTAS - Erro de produção", "ALERTA : Erro ao concluir produção " & vbNewLine & "- Transação fechada " & vbNewLine & "- SSCC: " & LabelSolretorGeral00SSCC.Text & vbNewLine & "- bitError: " & bitError, "BE TRACE - ALERTA", sMsg)

                                        '------------------------------------------------
                                        MsgBox("Erro: Transação fechada, impossivel concluir.", MsgBoxStyle.Critical, "SAP")
                                        ' The handler stops before printing, so no label exists
                                        ' for a container that was not committed.
                                        Exit Sub
                                    End If

                                    ' ------------------------------------------------------------------------------------------------------------------------------------------------------
                                    ' -- fim Codigo de entrada qpresentação
                                    ' ------------------------------------------------------------------------------------------------------------------------------------------------------

                                    ' ------------------------------------------------------------------------------------------------------------------------------------------------------
                                    ' -- inicio Codigo de Impressão
                                    ' ------------------------------------------------------------------------------------------------------------------------------------------------------

                                    oSolretor2Impressao = New Obj_SolretorImpressao

                                    ' The checkbox picks the label: the small label prints through
                                    ' ImprimeEtiquetaRotulos, opens FormSolretor9Etiqueta2 and
                                    ' enables its timer; otherwise the full label prints with the
                                    ' order number and user and opens FormSolretor9Etiqueta1.
                                    If CheckBoxEtiquetaPequena.Checked = True Then

                                        oSolretor2Impressao.ImprimeEtiquetaRotulos(LabelSolretorGeral00SSCC.Text)
                                        FormSolretor9Etiqueta2.Show()
                                        Timeretiquetapequena.Enabled = True

                                    Else
                                        oSolretor2Impressao.ImprimeEtiqueta(LabelSolretorGeral00SSCC.Text, TextBoxSolretorNumOrdemProducao.Text, Class_SolretorGlobais.GlobalUtilizador, "")
                                        FormSolretor9Etiqueta1.Show()
                                    End If

                                    ' Clearing the order number makes the order-number check at
                                    ' the top reject another click until an order is selected
                                    ' again.
                                    TextBoxSolretorNumOrdemProducao.Text = ""

                                    ' Emptying the grid removes the component rows just consumed,
                                    ' so the next container starts with no lines.
                                    DataGridView1.Rows.Clear()

                                    ' ------------------------------------------------------------------------------------------------------------------------------------------------------
                                    ' -- fim Codigo de Impressão
                                    ' ------------------------------------------------------------------------------------------------------------------------------------------------------
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

End Class
