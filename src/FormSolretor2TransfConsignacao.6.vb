' Drives a consignment dispatch screen: one handler prints an SSCC pallet label on a second form,
' and the main handler turns a dispatch stored in SQL Server into a SAP Business One stock
' transfer through the DI API. The save path checks the source transfer request and opens a
' company transaction. It builds the transfer header from form fields and the request's user
' fields, then adds one line per grouped article row and one batch entry per batch row read from
' two views. It then adds the document, commits, marks the local dispatch tables as integrated and
' resets the form. The remaining handlers show or hide panels and reset fields, all through the
' shared oCompany connection and the Class_SolretorGlobais connection string.
Imports SAPbobsCOM
Partial Public Class FormSolretor2TransfConsignacao
    Inherits System.Windows.Forms.Form

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' An order number is required before a label can be built; the user is told and nothing on
        ' the label form is touched.
        If LabelSolretorGeral402NumEncomenda.Text = "" Then
            MsgBox("insera o numero da encomenda", MsgBoxStyle.Critical, "Be-Trace")
            Exit Sub
        End If

        ' With no SSCC there is nothing to print, so the handler returns without a message.
        If LabelSolretorGeral00SSCC.Text = "" Then
            Exit Sub
        Else
            ' Every field on the label form is blanked first so values from a previously printed
            ' label cannot remain where this label sets nothing.
            FormSolretor9Etiqueta1.LabelSolretorCodArtigo.Text = ""
            FormSolretor9Etiqueta1.LabelSolretorDataValidade.Text = ""
            FormSolretor9Etiqueta1.LabelSolretorDescritivo.Text = ""
            FormSolretor9Etiqueta1.LabelSolretorEncomenda.Text = ""
            FormSolretor9Etiqueta1.LabelSolretorGTIN.Text = ""
            FormSolretor9Etiqueta1.LabelSolretorLote.Text = ""
            FormSolretor9Etiqueta1.LabelSolretorQtd.Text = ""
            FormSolretor9Etiqueta1.LabelSolretorRequezição.Text = ""
            FormSolretor9Etiqueta1.LabelSolretorSSCC.Text = ""
            FormSolretor9Etiqueta1.LabelSSCC.Text = ""
            FormSolretor9Etiqueta1.Label5.Text = ""
            FormSolretor9Etiqueta1.Label7.Text = ""
            FormSolretor9Etiqueta1.Label15.Text = ""
            FormSolretor9Etiqueta1.Label9.Text = ""
            FormSolretor9Etiqueta1.Label18.Text = ""
            FormSolretor9Etiqueta1.Label3.Text = ""

            FormSolretor9Etiqueta1.LabelSolretorSSCC.Text = ""
            FormSolretor9Etiqueta1.LabelSolretorSSCC.Text = ""
            FormSolretor9Etiqueta1.LabelSolretorEncomenda.Text = LabelSolretorGeral402NumEncomenda.Text
            FormSolretor9Etiqueta1.LabelSolretorRequezição.Text = LabelSolretorGeral400NumRequesicao.Text
            FormSolretor9Etiqueta1.LabelSolretorSSCC.Text = LabelSolretorGeral00SSCC.Text
            FormSolretor9Etiqueta1.LabelSolretorSSCC.Visible = False
            ' The readable text shows the GS1 application identifier in parentheses, "(00)", while
            ' the barcode at the next step gets the bare "00" prefix followed by the same SSCC
            ' digits.
            FormSolretor9Etiqueta1.LabelSolretorCodBarSSCC.Text = "(00)" + LabelSolretorGeral00SSCC.Text

            FormSolretor9Etiqueta1.BarcodeProfessional1.Code = "00" + LabelSolretorGeral00SSCC.Text
            FormSolretor9Etiqueta1.LabelSolretorDataSSCC.Text = LabelSolretorGeralDataRegisto.Text


            FormSolretor9Etiqueta1.LabelSolretorNumSSCCMisto.Visible = True
            ' Only the last nine characters are kept and converted to an integer, which drops
            ' leading zeros: an SSCC ending in "000001234" shows 1234. CInt raises an error if
            ' those characters are not numeric.
            FormSolretor9Etiqueta1.LabelSolretorNumSSCCMisto.Text = CInt(Strings.Right(LabelSolretorGeral00SSCC.Text, 9))
            FormSolretor9Etiqueta1.Show()


            ' After the label form is shown, the SSCC counters on this form are set back to "0".
            LabelSolretorSSCCCab.Text = 0
            LabelSolretorGeral00SSCC.Text = 0
            LabelSolretorSSCCAcomulado.Text = 0

        End If
    End Sub

    ''' <summary>
    ''' A double-click on the SSCC header label opens the mixed-SSCC parameters panel.
    ''' </summary>
    Private Sub LabelSolretorSSCCCab_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelSolretorSSCCCab.DoubleClick
        PanelSolretorParametrosSSCCMisto.Visible = True
    End Sub

    Private Sub TextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Click
        Button10.Visible = True
    End Sub

    ''' <summary>
    ''' Loads the item by its code with the DI API Items object and returns the item-level
    ''' QuantityOnStock. When the code is not found, it shows a message and returns 0.
    ''' </summary>
    Private Function consultaStock(ByVal CodArtigo As String, ByVal CodArmazem As String, ByRef StockArtigoArmazem As Double) As Double
        Dim ArtigoOInvent As SAPbobsCOM.Items = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oItems)
        If ArtigoOInvent.GetByKey(CodArtigo) = False Then
            MsgBox("Artigo não existe", MsgBoxStyle.Information, "SAP")
            Return 0
        End If
        Dim stock As Double

        stock = ArtigoOInvent.QuantityOnStock
        Return stock

    End Function

    ''' <summary>
    ''' Although the name ends in Click, this handler is wired to DoubleClick and reveals TextBox1.
    ''' </summary>
    Private Sub LabelSolretorQtdEmFalta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelSolretorQtdEmFalta.DoubleClick
        TextBox1.Visible = True


    End Sub


    ''' <summary>
    ''' Creates the SAP stock transfer for the current dispatch inside one DI API transaction. Every
    ''' error branch after StartTransaction rolls back if a transaction is still open, shows the
    ''' error and leaves the form as it is, so the user can retry.
    ''' </summary>
    Private Sub GravaParaSap(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim rua As String
        Dim Bloco As String
        Dim CodPostal As String
        Dim Localidade As String

        'verificar se a encomenda foi fechada em sap 
        Dim objencomenda As SAPbobsCOM.StockTransfer
        ' The request is loaded by the DocEntry kept in the order textbox Tag. The same object is
        ' used later to copy header user fields and to link each transfer line to a request line.
        objencomenda = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oInventoryTransferRequest)
        If objencomenda.GetByKey(TextBoxSolretorNumEncomenda.Tag) = True Then

        Else
            MsgBox("Encomenda Inválida ou já Fechada", MsgBoxStyle.Critical, "SAP")
            Exit Sub

        End If

        'no inicio cria string que recebe o docentry
        Dim codigodoc As String = String.Empty
        ' Docnum is filled only after commit, by reading OWTR for the new DocEntry, and is shown
        ' in the final success message.
        Dim Docnum As String = String.Empty

        'Inicio transação
        oCompany.StartTransaction()


        '--------incio cabeçalho
        Dim OStockTransfer As SAPbobsCOM.StockTransfer = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oStockTransfer)

        Dim objMens As New Obj_SolretorSAP
        Dim qtdOk As Integer
        ' The value that ends up in qtdOk is used as the document series of the transfer.
        objMens.ProcuraSerie(Class_SolretorGlobais.secçao, "CONSI", 67, qtdOk)

        OStockTransfer.Series = qtdOk
        OStockTransfer.CardCode = LabelCodPNDestino.Text
        OStockTransfer.Comments = "Baseado em Pedidos de transferência de stock " & TextBoxSolretorNumEncomenda.Text & vbNewLine & "Expedição Tranferência Be-Trace: " & LabelSolretorNumExpedicao.Text


        ' Writing the user code is wrapped with an empty Catch, so a company without this user
        ' field still saves the document.
        Try
            OStockTransfer.UserFields.Fields.Item("U_MG_CodUser").Value = Class_SolretorGlobais.GlobalUtilizador
        Catch ex As Exception

        End Try


        Dim o_Cliente As New Obj_SolretorSAP
        Dim estadonif As Integer
        ' The customer's entity type chooses the electronic communication status: 1 (national)
        ' gets pending approval and 2 (foreign) gets rejected. Any other value stops the save.
        estadonif = o_Cliente.VerificaTipoEntidade(LabelSolretorNumCliente.Text)

        '1 - nacional
        If estadonif = 1 Then
            OStockTransfer.ElecCommStatus = SAPbobsCOM.ElecCommStatusEnum.ecsPendingApproval
            ' 2 - Estrangeiro
        ElseIf estadonif = 2 Then
            OStockTransfer.ElecCommStatus = SAPbobsCOM.ElecCommStatusEnum.ecsRejected
        Else
            MsgBox("Erro ao carregar nacionalidade do cliente.")
            Exit Sub
        End If


        Try
            Dim tabelaMorada As SAPbobsCOM.Recordset
            tabelaMorada = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
            ' Single quotes are doubled so the codes stay valid SQL literals. The fields are then
            ' read from the current row of the recordset.
            tabelaMorada.DoQuery("SELECT T0.Address, T0.CardCode, T0.Street, T0.Block, T0.ZipCode, T0.City FROM CRD1 T0 WHERE T0.CardCode = '" & LabelCodPNDestino.Text.Replace("'", "''") & "' AND T0.Address = '" & LabelArmDestinoMorada.Text.Replace("'", "''") & "' ")
            rua = tabelaMorada.Fields.Item("Street").Value
            Bloco = tabelaMorada.Fields.Item("Block").Value
            CodPostal = tabelaMorada.Fields.Item("ZipCode").Value
            Localidade = tabelaMorada.Fields.Item("City").Value
            ' The lines are joined into one address: "Rua A", "Bloco 1", "1000-001" and "Lisboa"
            ' become "Rua A", "Bloco 1" and "1000-001 - Lisboa" on three lines.
            OStockTransfer.Address = rua & vbNewLine & Bloco & vbNewLine & CodPostal & " - " & Localidade

        Catch ex As Exception
            MsgBox("Erro na tentativa de obter morada de Armazem Destino", MsgBoxStyle.Critical, "SAP")
            ' Rollback happens only when a transaction is open, because EndTransaction needs an
            ' active transaction.
            If oCompany.InTransaction Then
                oCompany.EndTransaction(SAPbobsCOM.BoWfTransOpt.wf_RollBack)
            End If
            MsgBox("Erro na tentativa de obter morada de Armazem Destino" & vbNewLine & "Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace, MsgBoxStyle.Critical, "SAP")
            Exit Sub
        End Try


        ' The header takes the origin warehouse, while each line gets the destination warehouse,
        ' so stock moves from origin to destination.
        OStockTransfer.FromWarehouse = LabelArmOrigemCodigo.Text
        OStockTransfer.UserFields.Fields.Item("U_XX_MTR").Value = TextBoxMatricula.Text

        OStockTransfer.UserFields.Fields.Item("U_XX_ArmOrigem").Value = LabelArmOrigemCodigo.Text
        OStockTransfer.UserFields.Fields.Item("U_XX_ArmDestino").Value = LabelArmDestinoCodigo.Text
        ' These user fields are copied as they are from the loaded transfer request, so the
        ' transfer carries the request's values.
        OStockTransfer.UserFields.Fields.Item("U_XX_PlAlg").Value = objencomenda.UserFields.Fields.Item("U_XX_PlAlg").Value
        OStockTransfer.UserFields.Fields.Item("U_XX_NtDesc").Value = objencomenda.UserFields.Fields.Item("U_XX_NtDesc").Value
        OStockTransfer.UserFields.Fields.Item("U_XX_Telefone").Value = objencomenda.UserFields.Fields.Item("U_XX_Telefone").Value
        OStockTransfer.UserFields.Fields.Item("U_XX_GLNOrigem").Value = objencomenda.UserFields.Fields.Item("U_XX_GLNOrigem").Value
        OStockTransfer.UserFields.Fields.Item("U_XX_NrCont").Value = objencomenda.UserFields.Fields.Item("U_XX_NrCont").Value
        OStockTransfer.UserFields.Fields.Item("U_XX_NrPIP").Value = objencomenda.UserFields.Fields.Item("U_XX_NrPIP").Value

        '--------fim cabeçalho

        Dim conStockTransfers As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
        ' A new DI API document already holds one empty line. contLinhas therefore makes Lines.Add
        ' run only before the second and later rows; the first row fills the existing line.
        Dim contLinhas As Integer = 0
        Try
            conStockTransfers.Open()
            ' The parameters tie the rows to this order number and to the dispatch id kept in the
            ' dispatch label Tag.
            Dim cmdStockTransfers As New SqlClient.SqlCommand("select * from USR_Solretor2SAP_View_SSCCExpedConsigAgrupado where intM2010NumEncomenda = @NumEncomenda and intM2011IdMovimentoCab = @IdMovimentoCab ", conStockTransfers)
            cmdStockTransfers.Parameters.AddWithValue("@NumEncomenda", TextBoxSolretorNumEncomenda.Text)
            cmdStockTransfers.Parameters.AddWithValue("@IdMovimentoCab", LabelSolretorNumExpedicao.Tag)
            Dim dtrStockTransfers As SqlClient.SqlDataReader
            dtrStockTransfers = cmdStockTransfers.ExecuteReader
            ' The outer loop moves through every result set the reader returns, and the inner loop
            ' reads every row of each one.
            Do
                Do While (dtrStockTransfers.Read = True)
                    '----- inicio ciclo que preenche linhas
                    If contLinhas <> 0 Then
                        OStockTransfer.Lines.Add()
                    End If

                    'verifica qual e a linha para fazer a ligação
                    For x As Integer = 0 To objencomenda.Lines.Count - 1
                        objencomenda.Lines.SetCurrentLine(x)
                        If objencomenda.Lines.ItemCode = dtrStockTransfers("strM2003ArtigoCodigo") Then
                            Exit For
                        End If
                    Next
                    ' Base type, entry and line link the transfer line to the request line found
                    ' above.
                    OStockTransfer.Lines.BaseType = SAPbobsCOM.InvBaseDocTypeEnum.InventoryTransferRequest
                    OStockTransfer.Lines.BaseEntry = objencomenda.DocEntry
                    OStockTransfer.Lines.BaseLine = objencomenda.Lines.LineNum

                    Dim qtd As Double = 0
                    Dim idartigo As String = String.Empty

                    ' If the quantity or the code cannot be converted, the failure is swallowed
                    ' and the defaults stay: a quantity of 0 and an empty item code.
                    Try
                        qtd = CType(dtrStockTransfers("qtd"), Double)
                    Catch ex As Exception

                    End Try
                    Try
                        idartigo = CType(dtrStockTransfers("strM2003ArtigoCodigo"), String)
                    Catch ex As Exception

                    End Try


                    OStockTransfer.Lines.ItemCode = idartigo
                    OStockTransfer.Lines.Quantity = qtd

                    OStockTransfer.Lines.WarehouseCode = LabelArmDestinoCodigo.Text

                    ' A second connection is opened because the article reader still holds
                    ' conStockTransfers open, and a connection without MARS allows only one open
                    ' reader.
                    Dim conLotes As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
                    Dim contLotes As Integer = 0

                    Try
                        conLotes.Open()
                        ' The batch query uses the same order and dispatch filters as the article
                        ' query, plus the article code, so only this line's batches are returned.
                        Dim cmdLotes As New SqlClient.SqlCommand("select * from USR_Solretor2SAP_View_SSCCExpedConsigAgrupadoLotes where intM2010NumEncomenda = @NumEncomenda and intM2011IdMovimentoCab = @IdMovimentoCab and strM2003ArtigoCodigo=@ArtigoCodigo", conLotes)
                        cmdLotes.Parameters.AddWithValue("@NumEncomenda", TextBoxSolretorNumEncomenda.Text)
                        cmdLotes.Parameters.AddWithValue("@IdMovimentoCab", LabelSolretorNumExpedicao.Tag)
                        cmdLotes.Parameters.AddWithValue("@ArtigoCodigo", idartigo)
                        Dim dtrLotes As SqlClient.SqlDataReader
                        dtrLotes = cmdLotes.ExecuteReader
                        Do
                            Do While (dtrLotes.Read = True)
                                ' As with lines, each line starts with one batch entry, so
                                ' BatchNumbers.Add runs only from the second batch row onward.
                                If contLotes <> 0 Then
                                    OStockTransfer.Lines.BatchNumbers.Add()
                                End If

                                Dim qtdLote As Double = 0
                                Dim Lote As String = String.Empty
                                Dim validade As String = String.Empty

                                ' Each column conversion fails on its own, leaving 0 or an empty
                                ' string for that column.
                                Try
                                    qtdLote = CType(dtrLotes("qtdLote"), Double)
                                Catch ex As Exception

                                End Try
                                Try
                                    Lote = CType(dtrLotes("Lote"), String)
                                Catch ex As Exception

                                End Try
                                Try
                                    validade = CType(dtrLotes("Validade"), String)
                                Catch ex As Exception

                                End Try

                                OStockTransfer.Lines.BatchNumbers.BatchNumber = Lote
                                OStockTransfer.Lines.BatchNumbers.Quantity = qtdLote
                                OStockTransfer.Lines.BatchNumbers.ExpiryDate = validade


                                contLotes = contLotes + 1
                            Loop
                        Loop While dtrLotes.NextResult
                        dtrLotes.Close()
                    Catch ex As Exception
                        ' A batch error cancels the whole transfer: the transaction is rolled back
                        ' and the handler leaves before any document is added.
                        If oCompany.InTransaction Then
                            oCompany.EndTransaction(SAPbobsCOM.BoWfTransOpt.wf_RollBack)
                        End If
                        MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace, MsgBoxStyle.Critical, "SAP")
                        Exit Sub
                    End Try
                    conLotes.Close()
                    contLinhas = contLinhas + 1
                Loop
            Loop While dtrStockTransfers.NextResult


            Dim retCode As Long
            ' Add returns 0 on success. GetNewObjectCode then gives the DocEntry of the new
            ' document as a string. A non-zero code is turned into an exception with the DI API's
            ' last error text, and the Catch below rolls back.
            retCode = OStockTransfer.Add()

            oCompany.GetNewObjectCode(codigodoc)
            If retCode <> 0 Then
                Dim sErrMsg As String = oCompany.GetLastErrorDescription
                Throw New Exception(sErrMsg)
            End If
            dtrStockTransfers.Close()

            '-------- fim corpo documento
        Catch ex As Exception
            If oCompany.InTransaction Then
                oCompany.EndTransaction(SAPbobsCOM.BoWfTransOpt.wf_RollBack)
            End If
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace, MsgBoxStyle.Critical, "SAP")
            Exit Sub
        End Try
        conStockTransfers.Close()
        ' The commit and the local updates run only while the transaction opened above is still
        ' active.
        If oCompany.InTransaction Then
            Try
                oCompany.EndTransaction(SAPbobsCOM.BoWfTransOpt.wf_Commit)
                Dim rs2 As SAPbobsCOM.Recordset
                rs2 = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)

                ' The DocEntry from GetNewObjectCode is looked up in OWTR to get the DocNum that
                ' users see.
                rs2.DoQuery("select docnum, docentry from owtr where docentry = '" & codigodoc & "'")
                Docnum = rs2.Fields.Item("docnum").Value

                ''_____UPDATE COLUNA SAP NA View "USR_Solretor2_M2010_MovExpConsignacao_Lin"
                Dim o_conTransLog As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
                o_conTransLog.Open()
                Dim cmd As New SqlClient.SqlCommand
                ' All dispatch lines of this movement header are flagged as integrated and given
                ' the SAP document number. The command text is then passed to InsereNoLog.
                cmd.CommandText = "update dbo.USR_Solretor2_M2010_MovExpConsignacao_Lin set bitM2011Integrado = 1, strM2011DocSAP =" + Docnum + " where intM2011IdMovimentoCab = " & LabelSolretorNumExpedicao.Tag & ""
                cmd.Connection = o_conTransLog
                cmd.ExecuteNonQuery()
                Dim o_InsereNoLog As Integer

                o_InsereNoLog = Class_SolretorGlobais.InsereNoLog(1, cmd.CommandText, False)
                ''_____UPDATE COLUNA SAP NA View "USR_Solretor2_M2010_MovExpConsignacao_Cab"
                o_conTransLog.Close()


                Dim conLinhas As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
                conLinhas.Open()
                Dim cmdLinhas As New SqlClient.SqlCommand
                ' The dispatch header is flagged as integrated and its registration date is set to
                ' the current time in month-day-year format. This command is logged the same way.
                cmdLinhas.CommandText = "update dbo.USR_Solretor2_M2010_MovExpConsignacao_Cab set bitM2010IntegradoEti = 1, dtmM2010DataRegisto = '" & Format(Now, "MM-dd-yyyy HH:mm:ss") & "' where intM2010Id = " & LabelSolretorNumExpedicao.Tag & ""
                cmdLinhas.Connection = conLinhas
                cmdLinhas.ExecuteNonQuery()
                o_InsereNoLog = Class_SolretorGlobais.InsereNoLog(1, cmdLinhas.CommandText, False)
                conLinhas.Close()

                CheckBoxSolretorPaletes.Checked = False

            Catch ex As Exception
                ' Once the commit has returned, InTransaction is false, so a failure in the SQL
                ' Server updates does not undo the SAP document already committed.
                Dim sErrMsgtransf As String = oCompany.GetLastErrorDescription
                If oCompany.InTransaction Then
                    oCompany.EndTransaction(SAPbobsCOM.BoWfTransOpt.wf_RollBack)
                End If
                MsgBox("ERRO AO GRAVAR EXPEDIÇÃO CONSIGNAÇÃO - POR FAVOR VERIFIQUE  - > " & vbNewLine & sErrMsgtransf & vbNewLine & "Erro: " & ex.Message & vbLf & "Fonte: " & ex.Source & vbLf & "Detalhe: " & ex.StackTrace, MsgBoxStyle.Critical, "SAP")
                Exit Sub
            End Try

        End If


        ''limpar valores na janela
        TextBoxSolretorNumEncomenda.Text = ""
        LabelSolretorSSCCCab.Text = 0
        LabelSolretorSSCCActivo.Text = 0
        TextBoxSolretorQtdPalete.Text = 0

        LabelSolretorPalete.Text = ""
        LabelSolretorNumExpedicao.Text = 0
        LabelSolretorNumExpedicao.Tag = 0
        LabelSolretorCodArtigo.Text = ""

        limpaValoresDocumento()

        LimpaValoresEncomenda()
        LimpaValoresGeralSSCCMistoCab()
        LimpaValoresGeralSSCCMistoLin()
        LimpaValoresMovCab()
        LimpaValoresSSCCQtdEnc()
        FlowLayoutPanelSolretorLinEnc.Controls.Clear()
        FlowLayoutPanelSolretorSCCStock.Controls.Clear()
        DataGridViewSSCCExpedidos.Columns.Clear()
        FlowLayoutPanelExpPendentes.Visible = False
        ' The progress bar lives on the main form and is set back to 0 here.
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
        Panel5.Visible = False
        CheckBoxSolretorPaletes.Checked = False

        MsgBox("Documento inserido com sucesso!" & vbNewLine & " Transf.Armazem: " + Docnum)

        CarregaListaSeries()

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Me.Panel5.Visible = False
    End Sub

    ''' <summary>
    ''' When the global keyboard option is on, a modal on-screen keyboard opens each time the
    ''' registration plate box is clicked.
    ''' </summary>
    Private Sub TextBoxMatricula_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxMatricula.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim form As New FormSolretor2Keyboard
            form.ShowDialog()
        End If

    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        PanelGoogleMaps.Visible = False
    End Sub

    Private Sub LabelSolretorQtdEmFalta_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelSolretorQtdEmFalta.Click

    End Sub
    ''' <summary>
    ''' Resets the SSCC deletion panel: text fields become empty and the numeric fields become "0".
    ''' </summary>
    Private Sub LimpaValoresEliminaSSCC()
        Me.LabelSolretorEliminaCodigoart.Text = ""
        Me.LabelSolretorEliminaDescricao.Text = ""
        Me.LabelSolretorEliminaIdLinha.Text = 0
        Me.LabelSolretorEliminaQTD.Text = 0
        Me.LabelSolretorEliminaqtdcx.Text = 0
        Me.LabelSolretorEliminaqtdunidades.Text = 0
        Me.LabelSolretorEliminaSSCC.Text = ""
    End Sub

    ''' <summary>
    ''' The grid columns and SSCC buttons are cleared before the two refresh routines run, so they
    ''' rebuild the lists from scratch after the deletion panel closes.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        PanelEliminaLinSSCC.Visible = False
        DataGridViewSSCCExpedidos.Columns.Clear()
        FlowLayoutPanelSolretorSCCStock.Controls.Clear()
        actualizaSSCCbotons()
        actualizaSSCCExpedidos()

    End Sub


End Class
