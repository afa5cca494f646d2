' Runs the shipment, removal, consignment and alternate-ERP preparation screens against seeded ERP
' tables, and checks the delivery and transfer documents they post. Dados connects both databases
' and seeds a customer, an article with 80 in warehouse 01, and pallets given as SSCC, lot and
' quantity triples. Encomenda adds a one-line order of 80 and loads it on screen, and Tira picks
' the line and a pallet and confirms. Screen actions go through Responde or Sem, whose timer
' closes message boxes so a modal one cannot stop the test; Sem also requires that none appear.
Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Windows.Forms

' J18 shipment picking and delivery note, SSCC removed from a shipment, J19 Primavera twin, J20 consignment transfer, and the rules they rest on.
Public Class ExpedicaoTests




    ' Runs a click answering every message box it opens with resposta; gives their captions.
    Private Shared Function Responde(resposta As DialogResult, acao As Action) As List(Of String)
        Dim textos As New List(Of String)
        ' Every 100 ms the timer records the caption of each open modal form and sets its
        ' DialogResult to resposta, which closes it with that answer. The Finally stops the timer
        ' even when acao throws, so it cannot answer dialogs of later tests.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each m In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                   textos.Add(m.Text)
                                   m.DialogResult = resposta
                               Next
                           End Sub
        t.Start()
        Try
            acao()
        Finally
            t.Stop()
        End Try
        Return textos
    End Function

    ' Runs a click that must open no message box.
    Private Shared Sub Sem(acao As Action)
        ' The OK answer only matters if a box does appear, and then the assert fails anyway.
        Assert.Empty(Responde(DialogResult.OK, acao))
    End Sub

    ' An 18-digit SSCC code.
    Private Shared Function S(n As Integer) As String
        ' Thirteen fixed digits plus n padded to five; for example, S(1031) gives
        ' 356000000000001031.
        Return "3560000000000" & n.ToString("00000")
    End Function

    Private Shared Function Botao(painel As Control, tag As String) As Control
        ' Finds the first control whose Tag, read as text, equals the given code; First throws if
        ' none matches.
        Return painel.Controls.Cast(Of Control).First(Function(c) CStr(c.Tag) = tag)
    End Function

    ' A customer, an article with stock in warehouse 01, open SSCCs of it (lot, quantity) and the lots' expiry.
    Private Shared Sub Dados(cliente As String, artigo As String, ParamArray ssccs As Object())
        TestDb.Liga()
        Assert.Equal(0, Module2.LigaSAP())
        Class_SolretorGlobais.GlobalUtilizador = "expedicao"
        Sql("INSERT INTO OCRD (CardCode, CardName, Country) VALUES (@p0, 'Cliente ' + @p0, 'PT')", cliente)
        Sql("INSERT INTO OITM (ItemCode, ItemName, DfltWH, ManBtchNum, OnHand) VALUES (@p0, 'Ovos ' + @p0, '01', 'Y', 80)", artigo)
        Sql("INSERT INTO OITW (ItemCode, WhsCode, OnHand) VALUES (@p0, '01', 80)", artigo)
        ' The array is read three values at a time: SSCC, lot, quantity. Each pallet starts with
        ' equal initial and current quantity in warehouse 01, and its lot gets the same fixed
        ' expiry.
        For i = 0 To ssccs.Length - 1 Step 3
            Sql("INSERT INTO USR_Solretor2_M2003_SSCC_Cab (strM2003IA_00_SSCC, strM2003ArtigoCodigo, strM2003ArtigoDescricao, intM2003ArtigoId, strM2003IA_10_Lote, strM2003IA_15_DataMinimaValidade, fltM2003QuantidadeInicial, fltM2003QtdActual, intM2003QtdUnCx, strCodArmazem, dtmM2003DataRegisto, dtmM2003Abertura) " &
                  "VALUES (@p0, @p1, 'Ovos', 1, @p2, '2026-12-31', @p3, @p3, 12, '01', @p4, @p4)", ssccs(i), artigo, ssccs(i + 1), ssccs(i + 2), Now)
            Sql("INSERT INTO USR_Solretor2_M2005_Lotes (strM2005Lote, StrM2005CodArtigo, dtmM2005DataValidadeMax) VALUES (@p0, @p1, '2026-12-31')", ssccs(i + 1), artigo)
        Next
    End Sub

    ' A sales order of 80 of the article (line total 0: a bonus line), open on the screen.
    Private Shared Function Encomenda(numero As Integer, cliente As String, artigo As String, Optional total As Double = 96) As FormSolretor1ArmazemExpedicao
        ' DocEntry is the order number less 400000 (430001 gives 30001), and the line refers to
        ' the same DocEntry. The line asks for 80, with all 80 still open.
        Sql("INSERT INTO ORDR (DocEntry, DocNum, CardCode, CardName, Address, DocStatus) VALUES (@p0, @p1, @p2, 'Cliente', 'Rua 1', 'O')", numero - 400000, numero, cliente)
        Sql("INSERT INTO RDR1 (DocEntry, LineNum, ItemCode, Dscription, Quantity, OpenQty, LineStatus, WhsCode, LineTotal) VALUES (@p0, 0, @p1, 'Ovos', 80, 80, 'O', '01', @p2)", numero - 400000, artigo, total)
        Dim f As New FormSolretor1ArmazemExpedicao
        f.TextBoxSolretorNumEncomenda.Text = CStr(numero)
        Sem(Sub()
                Clica(f, "FormSolretor1ArmazemExpedicao_Load")
                Corre(f, "TextBoxSolretorNumEncomenda_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
            End Sub)
        Return f
    End Function

    ' Picks the order line, then the SSCC; gives the quantity the screen proposes, then takes qtd (or that).
    Private Shared Function Tira(f As FormSolretor1ArmazemExpedicao, sscc As String, Optional qtd As String = Nothing) As String
        Dim proposta As String = Nothing
        Sem(Sub()
                ' The first order line is chosen, then the pallet by its tag. The proposal is read
                ' before any override, and Button9 confirms the take.
                Clica(f, "respondebotoes", f.FlowLayoutPanelSolretorLinEnc.Controls(0))
                Clica(f, "respondebotoessscc", Botao(f.FlowLayoutPanelSolretorSCCStock, sscc))
                proposta = f.TextBoxSolretorQtdRetirada.Text
                If qtd IsNot Nothing Then f.TextBoxSolretorQtdRetirada.Text = qtd
                Clica(f, "Button9_Click")
            End Sub)
        Return proposta
    End Function

    ' The seeded order 100900 of 80 and its two SSCCs of 40 (lots L2601, L2602), from the menu.
    <Fact>
    Public Sub PickingDoMenuTiraDoisSsccImprimeAEtiquetaEGravaAGuiaComOsLotes()
        Dados("CEX1", "OVEX1")
        Dim f = Global.RENLENO.My.MyProject.Forms.FormSolretor1ArmazemExpedicao
        Dim principal As New FormSolretor0Principal
        ' Order 100900 and its pallets come from the seeded base data; Dados here only connects
        ' and adds an unused customer.
        f.TextBoxSolretorNumEncomenda.Text = "100900"
        Sem(Sub()
                principal.Show()
                ' The menu opens the shared form instance, the same f whose order box was filled
                ' above.
                Corre(principal, "PreparaçãoToolStripMenuItem_Click", Nothing, EventArgs.Empty)
                Corre(f, "TextBoxSolretorNumEncomenda_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
            End Sub)
        Assert.Equal("Cliente de demonstração", f.LabelSolretorNomeCliente.Text)
        Dim ssccs = {"356000000000900018", "356000000000900025"}
        ' Each pallet of 40 is proposed whole, and after both takes the seeded article has nothing
        ' left on its pallets.
        Assert.Equal("40", Tira(f, ssccs(0)))
        Assert.Equal("40", Tira(f, ssccs(1)))
        Assert.Equal(0.0, CDbl(Sql("SELECT SUM(fltM2003QtdActual) FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003ArtigoCodigo = 'OVO-L12'")))

        Dim antes = Impressos()
        Sem(Sub()
                ' Selecting a shipped pallet and pressing Button3 reprints its label, which
                ' carries the order number.
                Clica(f, "respondebotoesssccexp", Botao(f.FlowLayoutPanelSolretorSSCCExpedidos, ssccs(0)))
                Clica(f, "Button3_Click")
            End Sub)
        Dim etiqueta = Global.RENLENO.My.MyProject.Forms.FormSolretor9Etiqueta1
        Assert.Equal({ssccs(0), "40", "L2601", "100900"}, {etiqueta.LabelSolretorSSCC.Text, etiqueta.LabelSolretorQtd.Text, etiqueta.LabelSolretorLote.Text, etiqueta.LabelSolretorEncomenda.Text})
        EsperaImpressos(antes + 1)

        ' Saving the delivery note raises exactly one message, answered OK.
        Assert.Single(Responde(DialogResult.OK, Sub() Clica(f, "Button15_Click")))
        Dim guia = CInt(Sql("SELECT DocEntry FROM ODLN WHERE CardCode = 'CLI900'"))
        Assert.Equal(80.0, CDbl(Sql("SELECT Quantity FROM DLN1 WHERE DocEntry = @p0 AND BaseEntry = 900 AND BaseType = 17 AND BaseLine = 0", guia)))
        Assert.Equal("L2601:40 L2602:40", String.Join(" ", {"L2601", "L2602"}.Select(Function(l) l & ":" & CDbl(Sql("SELECT Quantity FROM IBT1 WHERE BaseType = 15 AND BaseEntry = @p0 AND BatchNum = @p1", guia, l)))))
        Dim numGuia = Sql("SELECT DocNum FROM ODLN WHERE DocEntry = @p0", guia).ToString
        ' Both shipment lines are flagged as integrated with the note's DocNum, and the order is
        ' closed.
        Assert.Equal(2, CInt(Sql("SELECT COUNT(*) FROM USR_Solretor2_M2011_MovimentosExpedicao_Lin WHERE intM2011NumEncomenda = 100900 AND bitM2011Integrado = 1 AND strM2011DocSAP = @p0", numGuia)))
        Assert.Equal("C", Sql("SELECT DocStatus FROM ORDR WHERE DocEntry = 900"))
        principal.Close()
    End Sub

    <Fact>
    Public Sub RetirarDaExpedicaoDevolveOSsccAoStockEFicaNoHistorico()
        Dados("CEX3", "OVEX3", S(1031), "LE", 30)
        Dim f = Encomenda(430001, "CEX3", "OVEX3")
        Tira(f, S(1031))
        Dim Qtd = Function() CDbl(Sql("SELECT fltM2003QtdActual FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @p0 AND bitM2003Eliminado IS NULL", S(1031)))
        ' Taking the whole 30 empties the pallet.
        Assert.Equal(0.0, Qtd())
        Sem(Sub() Clica(f, "respondebotoesssccexp", Botao(f.FlowLayoutPanelSolretorSSCCExpedidos, S(1031))))
        ' Removing the selected pallet asks a question, answered Yes. The pallet gets its 30 back,
        ' its shipment line is marked deleted, and a history row with module 6.01 and action 7 is
        ' written.
        Assert.NotEmpty(Responde(DialogResult.Yes, Sub() Clica(f, "Button16_Click")))

        Assert.Equal(30.0, Qtd())
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM USR_Solretor2_M2011_MovimentosExpedicao_Lin WHERE strM2011SSCC = @p0 AND bitM2011Eliminado IS NULL", S(1031))))
        Assert.Equal("6.01", Sql("SELECT H.strM2021Modulo FROM USR_Solretor2_M2021_Historico H INNER JOIN USR_Solretor2_M2003_SSCC_Cab S ON S.intM2003IdCabSSCC = H.intM2021IdSSCC WHERE S.strM2003IA_00_SSCC = @p0 AND H.intM2021IdAcao = 7", S(1031)))
    End Sub

    <Fact>
    Public Sub QuantidadeAcimaDaEncomendaOuDoSsccNaoEPropostaNemTirada()
        Dados("CEX4", "OVEX4", S(1041), "LF", 100, S(1042), "LG", 20)
        Dim f = Encomenda(440001, "CEX4", "OVEX4")
        Sem(Sub()
                Clica(f, "respondebotoes", f.FlowLayoutPanelSolretorLinEnc.Controls(0))
                Clica(f, "respondebotoessscc", Botao(f.FlowLayoutPanelSolretorSCCStock, S(1041)))
            End Sub)
        ' Against an order of 80, a pallet of 100 is proposed at 80, capped by what the order
        ' still asks.
        Assert.Equal("80", f.TextBoxSolretorQtdRetirada.Text)
        ' Asking 25 from a pallet of 20 is not taken: the pallet keeps 20. The order has no
        ' shipment line at all, since the first pallet was only selected, never confirmed.
        Tira(f, S(1042), "25")
        Assert.Equal(20.0, CDbl(Sql("SELECT fltM2003QtdActual FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @p0", S(1042))))
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM USR_Solretor2_M2011_MovimentosExpedicao_Lin WHERE intM2011NumEncomenda = 440001")))
    End Sub

    <Fact>
    Public Sub BonusAcimaDaEncomendaSoSeGravaDepoisDeConfirmado()
        Dados("CEX5", "OVEX5", S(1051), "LH", 60, S(1052), "LI", 60)
        Dim f = Encomenda(450001, "CEX5", "OVEX5", 0)
        Assert.Equal("60", Tira(f, S(1051)))
        ' After 60 is taken, the second pallet is proposed at the 20 still open. Taking 40 instead
        ' brings the line to 100 of 80 and turns its button red.
        Assert.Equal("20", Tira(f, S(1052), "40"))
        Assert.Equal(Drawing.Color.Red, f.FlowLayoutPanelSolretorLinEnc.Controls(0).BackColor)
        ' Saving asks a single question; answering No leaves no delivery note for the customer.
        Assert.Equal({"Be-Trace"}, Responde(DialogResult.No, Sub() Clica(f, "Button15_Click")))
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM ODLN WHERE CardCode = 'CEX5'")))
    End Sub

    <Fact>
    Public Sub TransferenciaDeConsignacaoGravaATransferenciaDeStockComOLote()
        Dados("CEX2", "OVEX2", S(1021), "LC", 40)
        ' The customer address Consigna and the external warehouse 02 linked to it let the
        ' transfer request from 01 to 02 load.
        Sql("INSERT INTO CRD1 (CardCode, Address, Street, Block, ZipCode, City) VALUES ('CEX2', 'Consigna', 'Rua 2', 'Bloco', '1000', 'Lisboa')")
        Sql("INSERT INTO [@XX_ARMAZENSEXTERNOS] (Code, Name, U_XX_CodPN, U_XX_MoradaPN) VALUES ('02', 'Consignação CEX2', 'CEX2', 'Consigna')")
        Sql("INSERT INTO OWTQ (DocEntry, DocNum, CardCode, CardName, Address, DocStatus, U_XX_ArmOrigem, U_XX_ArmDestino) VALUES (20001, 420001, 'CEX2', 'Cliente', 'Rua 2', 'O', '01', '02')")
        Sql("INSERT INTO WTQ1 (DocEntry, LineNum, ItemCode, Dscription, Quantity, OpenQty, LineStatus, WhsCode) VALUES (20001, 0, 'OVEX2', 'Ovos', 40, 40, 'O', '02')")
        Dim f As New FormSolretor2TransfConsignacao
        f.TextBoxSolretorNumEncomenda.Text = "420001"
        Sem(Sub()
                Clica(f, "FormSolretor1ArmExpedicao_Load")
                Corre(f, "TextBoxSolretorNumEncomenda_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
                Clica(f, "respondebotoes", f.FlowLayoutPanelSolretorLinEnc.Controls(0))
                Clica(f, "respondebotoessscc", Botao(f.FlowLayoutPanelSolretorSCCStock, S(1021)))
                Clica(f, "Button9_Click")
            End Sub)
        ' Confirming the take moves the pallet to warehouse 02 at once and enables saving.
        Assert.Equal("02", Sql("SELECT strCodArmazem FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @p0", S(1021)))
        Assert.True(f.ButtonSolretorGravar.Enabled)

        Assert.Single(Responde(DialogResult.OK, Sub() Clica(f, "GravaParaSap")))
        Dim transf = CInt(Sql("SELECT DocEntry FROM OWTR WHERE CardCode = 'CEX2' AND Filler = '01'"))
        Assert.Equal(40.0, CDbl(Sql("SELECT Quantity FROM WTR1 WHERE DocEntry = @p0 AND WhsCode = '02' AND BaseEntry = 20001 AND BaseLine = 0", transf)))
        Assert.Equal(40.0, CDbl(Sql("SELECT Quantity FROM IBT1 WHERE BaseType = 67 AND BaseEntry = @p0 AND BatchNum = 'LC'", transf)))
        Assert.Equal(40.0, CDbl(Sql("SELECT OnHand FROM OITW WHERE ItemCode = 'OVEX2' AND WhsCode = '02'")))
        Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM USR_Solretor2_M2010_MovExpConsignacao_Lin WHERE strM2011SSCC = @p0 AND bitM2011Integrado = 1", S(1021))))
    End Sub

    <Fact>
    Public Sub SsccRetiradoDaConsignacaoVoltaAoArmazemDeOrigemSeAindaNaoFoiTransferido()
        Dados("CEX6", "OVEX6", S(1061), "LJ", 10, S(1062), "LK", 10)
        Dim mov As New Obj_SolretorMovExpedicao
        Dim id, num, linha As Integer
        ' A consignment shipment header for order 460001 is created directly and must be found
        ' again through that order.
        mov.NovoBDMovCabExpConsig(id, 3, num, "0", 0, "CEX6", 0, Format(Now, "MM-dd-yyyy HH:mm:ss"), "expedicao", "", 0, Format(Now, "MM-dd-yyyy HH:mm:ss"), 460001)
        Dim existe As Boolean, achado As Integer
        mov.ProcuraExpedicaoEncomendaConsig(460001, achado, existe)
        Assert.True(existe)
        Assert.Equal(id, achado)
        For Each codigo In {S(1061), S(1062)}
            mov.NovoBDMovLinExpCons(id, linha, 0, 0, 460001, codigo, "L", 10, Format(Now, "MM-dd-yyyy HH:mm:ss"), "expedicao", False, "02", "6.02")
        Next
        ' Only the second pallet is marked as already transferred.
        Sql("UPDATE USR_Solretor2_M2010_MovExpConsignacao_Lin SET bitM2011Integrado = 1 WHERE strM2011SSCC = @p0", S(1062))
        ' The pallet not yet transferred goes back to 01 and its line is deleted; the transferred
        ' one stays at 02 and keeps its line.
        mov.RemoveSSCCExpConsignacao(id, S(1061), "01", "6.02")
        mov.RemoveSSCCExpConsignacao(id, S(1062), "01", "6.02")
        Dim Armazem = Function(n As Integer) Sql("SELECT strCodArmazem FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @p0", S(n))
        Assert.Equal({"01", "02"}, {Armazem(1061), Armazem(1062)})
        Assert.Equal(S(1062), Sql("SELECT strM2011SSCC FROM USR_Solretor2_M2010_MovExpConsignacao_Lin WHERE intM2011IdMovimentoCab = @p0 AND bitM2011Eliminado IS NULL", id))
    End Sub

    ' J19: the Primavera twin takes up a pending shipment, its order and lines, counts its pallets and loads a typed SSCC.
    <Fact>
    Public Sub PreparacaoPrimaveraRetomaAExpedicaoPendenteEContaAsPaletes()
        Dados("CEX8", "OVEX8", S(1081), "LM", 24, S(1082), "LN", 24)
        Sql("INSERT INTO USR_Solretor2PRI_View_GetDadosCliente_By_Enco ([Num Doc], Serie, Entidade, Nome) VALUES (480001, '', 'CEX8', 'Cliente Primavera')")
        Sql("INSERT INTO USR_Solretor2PRI_View_GetLinhasEncomenda (Id, NumDoc, Serie, Artigo, Descricao, [Qtd.Dz], [Qtd.Satisfeita], Fechado) VALUES (8001, 480001, '', 'OVEX8', 'Ovos', 48, 0, 0)")
        Dim mov As New Obj_SolretorMovExpedicao
        Dim id, num, linha As Integer
        Dim agora = Format(Now, "MM-dd-yyyy HH:mm:ss")
        mov.NovoBDMovCab(id, 0, num, "0", 0, "CEX8", 0, agora, "expedicao", "", 0, agora, 480001)
        For Each codigo In {S(1081), S(1082)}
            mov.NovoBDMovLin(id, linha, 8001, 0, 480001, codigo, "L", 24, agora, "expedicao", False, "6.03")
        Next
        Dim f As New FormSolretor1ArmExpedicao
        ' The handler is given a Button tagged with num as its sender.
        Sem(Sub() Clica(f, "respondebotoesExpPendentes", New Button With {.Tag = num}))
        ' Loading shows the customer name from the view, the shipment number, and a pallet count
        ' of 2, one per line, with the single order line as one button.
        Assert.Equal({"Cliente Primavera", CStr(num), "2"}, {f.LabelSolretorNomeCliente.Text, f.LabelSolretorNumExpedicao.Text, f.TextBoxSolretorQtdPalete.Text})
        Assert.Equal(1, f.FlowLayoutPanelSolretorLinEnc.Controls.Count)
        f.TextBox1.Text = S(1082)
        ' A typed SSCC is loaded with no sender, and the active-pallet labels then show its code,
        ' lot and 24.
        Sem(Sub() Clica(f, "respondebotoessscc"))
        Assert.Equal({S(1082), "LN", "24"}, {f.LabelSolretorSSCCActivo.Text, f.LabelSSCCActivoLote.Text, f.LabelSolretorSSCCActivoStock.Text})
    End Sub

    <Fact>
    Public Sub AbrePaleteListaOSsccEntreOsAbertos()
        TestDb.Liga()
        Sql("INSERT INTO USR_Solretor2_M2003_SSCC_Cab (strM2003IA_00_SSCC, strM2003ArtigoCodigo, fltM2003QtdActual, strCodArmazem) VALUES (@p0, 'OVEX7', 12, '01')", S(1071))
        Dim abre As New FormSolretorAberturaSSCC
        abre.TextBoxSolretorSSCC.Text = S(1071)
        Sem(Sub() Clica(abre, "ButtonSolretorAbrir_Click"))
        ' Opening the pallet must list it among the open SSCCs with its 12.
        Assert.Equal(12.0, CDbl(Sql("SELECT fltM2003QtdActual FROM USR_Solretor2SAP_View_SSCCAbertos WHERE strM2003IA_00_SSCC = @p0", S(1071))))
    End Sub


End Class
