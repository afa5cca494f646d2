' Exercises the warehouse screens and obj_SolretorMovSSCC against the test database and the ERP
' tables reached through Module2.LigaSAP. Liga connects both sides and sets the user and the EAN
' country and company prefixes that new SSCC codes are built from. Palete adds an ERP article and
' one pallet row on top of that. Form handlers are called by name through Corre and Enter with the
' arguments a real event would carry. Results are read back with Qtd or from the ERP document
' tables.
Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Windows.Forms

' J21 warehouse transfer, J22 stock enquiry and split, J23 stock maintenance, J24 reconciliation, J25 manual stock entry.
Public Class ArmazemTests


    ''' <summary>
    ''' Reads the current quantity of one pallet by its SSCC, which is why the asserts compare
    ''' against Double values such as 70.0.
    ''' </summary>
    Private Shared Function Qtd(sscc As String) As Double
        Return Sql("SELECT fltM2003QtdActual FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @p0", sscc)
    End Function


    ''' <summary>
    ''' Simulates pressing Enter in a text box by calling the named KeyDown handler with a
    ''' Keys.Enter argument and no sender.
    ''' </summary>
    Private Shared Sub Enter(alvo As Object, metodo As String)
        Corre(alvo, metodo, Nothing, New KeyEventArgs(Keys.Enter))
    End Sub

    Private Shared Sub Liga()
        TestDb.Liga()
        ' LigaSAP has to return 0, otherwise the test fails before any data is seeded.
        Assert.Equal(0, Module2.LigaSAP())
        Class_SolretorGlobais.GlobalUtilizador = "armazem" : Class_SolretorGlobais.GlobalSuperUtilizador = True
        ' These two prefixes become part of every SSCC created here, so the split and insertion
        ' tests rely on them.
        Class_SolretorGlobais.CodPaisEAN = "560" : Class_SolretorGlobais.CodRegCodipor = "1234"
    End Sub

    ' A pallet of an article that also exists in the ERP.
    Private Shared Sub Palete(sscc As String, artigo As String, lote As String, armazem As String, q As Double)
        Liga()
        ' The ERP article starts with OnHand 0; the pallet quantity lives only in the SSCC table,
        ' with 12 units per box.
        Sql("INSERT INTO OITM (ItemCode, ItemName, OnHand) VALUES (@p0, 'Ovos', 0)", artigo)
        Sql("INSERT INTO USR_Solretor2_M2003_SSCC_Cab (strM2003IA_00_SSCC, strM2003ArtigoCodigo, strM2003ArtigoDescricao, strM2003IA_10_Lote, strCodArmazem, fltM2003QtdActual, intM2003QtdUnCx, strM2003User) " &
            "VALUES (@p0, @p1, 'Ovos', @p2, @p3, @p4, 12, 'armazem')", sscc, artigo, lote, armazem, q)
    End Sub

    ' Picks the first match of the EAN list once it shows.
    Private WithEvents Escolha As New Timer With {.Interval = 200}
    ''' <summary>
    ''' The EAN search opens a picker form. This tick waits until its list is visible and has
    ''' buttons, stops the timer first so that it clicks only once, then clicks the first button.
    ''' </summary>
    Private Sub Escolhe(sender As Object, e As EventArgs) Handles Escolha.Tick
        Dim lista = Global.RENLENO.My.MyProject.Forms.FormSolretor2ArtigosEAN.FlowLayoutPanelSolretorArtigosEAN
        If lista.Visible AndAlso lista.Controls.Count > 0 Then Escolha.Stop() : CType(lista.Controls(0), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub ConsultaStockAchaOSSCCPeloEANEDivideO()
        Palete("356012340000100011", "AC1", "LC", "C01", 100)
        Sql("UPDATE OITM SET CodeBars = '5609990005013' WHERE ItemCode = 'AC1'")
        Using f As New FormSolretorConsultaStock
            f.TextBoxSolretorEAN.Text = "5609990005013"
            ' The picker timer is started before Enter so it can answer the article list that the
            ' lookup opens.
            Escolha.Start()
            Enter(f, "TextBox1_KeyDown")
            ' The pallet is in exactly one warehouse, so Single fails if the search shows any
            ' other.
            Dim arm As Button = f.FlowLayoutPanelArmazens.Controls.Cast(Of Button).Single()
            Corre(f, "respondebotoesArmazens", arm, EventArgs.Empty)
            Corre(f, "respondebotoesSsccEmStock", f.FlowLayoutPanelSolretorSSCCEmStock.Controls(0), EventArgs.Empty)
            Assert.Equal("100", f.LabelSolretorStockActualSSCC.Text)
            f.TextBoxQtdRetirar.Text = "30"
            ' Taking 30 of 100 splits the pallet. The original keeps 70, and a new SSCC, shown in
            ' the current-SSCC label, holds 30.
            Corre(f, "ButtonRetiraOK_Click", Nothing, EventArgs.Empty)
            Dim novo As String = f.LabelSolretorSsccActual.Text
            Assert.NotEqual("356012340000100011", novo)
            Assert.Equal(70.0, Qtd("356012340000100011"))
            Assert.Equal(30.0, Qtd(novo))
        End Using
    End Sub

    <Fact>
    Public Sub TransferenciaLevaAPaleteParaOutroArmazemPeloSAP()
        Palete("356012340000200018", "AT1", "LT", "T01", 40)
        Sql("INSERT INTO View_USR_Solretor2PRI_Armazens (Armazem, Descricao) VALUES ('T01', 'Origem')")
        Sql("INSERT INTO View_USR_Solretor2PRI_Armazens (Armazem, Descricao) VALUES ('T02', 'Destino')")
        Using f As New FormSolretor2TranfArmazem
            f.Show()
            f.TextBoxSSCC.Text = "356012340000200018"
            Enter(f, "TextBoxSSCC_KeyDown")
            Dim destino = f.FlowLayoutPanelArmazens.Controls.Cast(Of Button).Single(Function(b) b.Tag = "T02")
            Corre(f, "respondebotoesArmazem", destino, EventArgs.Empty)
            Corre(f, "btGravar_Click", Nothing, EventArgs.Empty)
            Assert.Equal("T02", Sql("SELECT strCodArmazem FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = '356012340000200018'"))
            ' The move is also posted to the ERP: the article's stock in warehouse T02 becomes the
            ' pallet's 40.
            Assert.Equal(40.0, Sql("SELECT OnHand FROM OITW WHERE ItemCode = 'AT1' AND WhsCode = 'T02'"))
            Assert.Equal(1, f.DataGridViewSSCCTransferir.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ManutencaoQuebraBaixaAPaleteComSaidaNoSAP()
        Palete("356012340000300015", "AM1", "LM", "M01", 50)
        Sql("INSERT INTO [@XX_MOTIVODEVOLUCAO] (Code, Name, U_MG_ClienteForn) VALUES ('M1', 'Quebra', 'A')")
        Using f As New FormSolretorManuntencaoStock, d As New Dialogos
            f.Show()
            f.TextBoxSolretorSSCC.Text = "356012340000300015"
            Enter(f, "TextBoxSolretorSSCC_KeyDown")
            Corre(f, "Quebra_Click", Nothing, EventArgs.Empty)
            f.ComboBox1.SelectedValue = "M1"
            f.TextBoxSolretorQtdCorrecta.Text = "48"
            ' The kept and removed quantities are written straight into the form's private fields
            ' through reflection, alongside the text box. The save then sees 48 kept and 2
            ' removed.
            f.GetType().GetField("QtdCorreta", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, 48.0)
            f.GetType().GetField("QtdRetirada", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, 2.0)
            Corre(f, "GravaCorrecao_Click", Nothing, EventArgs.Empty)
        End Using
        Assert.Equal(48.0, Qtd("356012340000300015"))
        ' The 2 removed units appear as an ERP goods-issue line carrying reason M1, plus a batch
        ' line for lot LM.
        Assert.Equal("M1", Sql("SELECT U_XX_Motivo FROM IGE1 WHERE ItemCode = 'AM1' AND Quantity = 2"))
        Assert.Equal(2.0, Sql("SELECT Quantity FROM IBT1 WHERE ItemCode = 'AM1' AND BatchNum = 'LM' AND BaseType = 60"))
    End Sub

    <Fact>
    Public Sub AcertoDeStockCorrigeAPaleteEODocumentoDoERP()
        Palete("356012340000400012", "AA1", "LA", "A01", 100)
        Sql("INSERT INTO USR_Solretor2_T2020_MotivosDeAcertoStock (strT2020Descritivo, strT2020TipoDocEntrada, strT2020TipoDocSaida, bitT2020Positivo, bitT2020Negativo) VALUES ('Contagem', 'GBO', 'QBO', 1, 1)")
        Using f As New FormSolretor1AcertosStock, d As New Dialogos
            f.LabelSolretorSsccActual.Text = "356012340000400012"
            f.LabelSolretorStockActualSSCC.Text = "100"
            f.TextBoxSolretorQtdCorrecta.Text = "110"
            f.cbMotivoAcertoStock.Text = "Contagem"
            Corre(f, "ButtonSolretorGravaCorrecao_Click", Nothing, EventArgs.Empty)
        End Using
        ' Correcting 100 to 110 posts the difference of 10 as an ERP receipt in warehouse A01, and
        ' the stock view for lot LA shows the same 10.
        Assert.Equal(110.0, Qtd("356012340000400012"))
        Assert.Equal(10.0, Sql("SELECT SUM(Quantity) FROM IGN1 WHERE ItemCode = 'AA1' AND WhsCode = 'A01'"))
        Assert.Equal(10.0, Sql("SELECT StockERP FROM USR_Solretor2PRI_View_StockBeTraceERP WHERE Artigo = 'AA1' AND LoteArtigo = 'LA'"))
    End Sub

    <Fact>
    Public Sub InsercaoDeStockCriaUmSSCCNumerado()
        Liga()
        Using f As New FormSolretor1Paletizacao1, d As New Dialogos
            f.DateTimePickerSolretorDataValidade.Value = Today.AddDays(30)
            f.lbArtigo.Text = "AP1" : f.lbLote.Text = "LP1" : f.lbCodArm.Text = "P01"
            f.TextBoxSolretorQtdSSCC.Text = "24" : f.lbSolretorPeso.Text = "15"
            Corre(f, "GravaArtigo")
        End Using
        Dim sscc As String = Sql("SELECT strM2003IA_00_SSCC FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003ArtigoCodigo = 'AP1' AND strCodArmazem = 'P01'")
        Assert.Equal(24.0, Qtd(sscc))
        Assert.Equal(18, sscc.Length)
        Dim digito As Integer
        ' The last of the 18 digits must equal the check digit computed from the first 17.
        Call New obj_SolretorMovSSCC().calculaCheckDiditSSCC(sscc.Substring(0, 17), digito)
        Assert.Equal(digito.ToString(), sscc.Substring(17))
    End Sub

    <Fact>
    Public Sub DivisaoEAcertosRespeitamOStockEUmSSCCEliminado()
        Palete("356012340000600016", "AR1", "LR", "R01", 10)
        Dim m As New obj_SolretorMovSSCC, novo As String = "", erro As Boolean, msg As String = ""
        ' Splitting 11 from a pallet of 10 fails, and so does splitting all 10, so a split must
        ' leave something on the original pallet.
        m.DivideSSCC("356012340000600016", 11, novo, "armazem", "", False, "", 0, erro, msg)
        Assert.True(erro)
        m.DivideSSCC("356012340000600016", 10, novo, "armazem", "", False, "", 0, erro, msg)
        Assert.True(erro)
        Dim a = "", l = "", w = "", recusado As Boolean
        ' A negative adjustment of -1 and a positive one of 5 are both refused. The negative
        ' adjustment of 4 is accepted, returns the pallet's article, lot and warehouse, and leaves
        ' the pallet at 4.
        m.AlteraQtdStockSSCCByAcertosNegativos("356012340000600016", -1, a, l, recusado, w)
        Assert.True(recusado)
        m.AlteraQtdStockSSCCByAcertosPositivos("356012340000600016", 5, a, l, recusado, w)
        Assert.True(recusado)
        m.AlteraQtdStockSSCCByAcertosNegativos("356012340000600016", 4, a, l, recusado, w)
        Assert.False(recusado)
        Assert.Equal({"AR1", "LR", "R01"}, {a, l, w})
        Assert.Equal(4.0, Qtd("356012340000600016"))
        Using d As New Dialogos
            ' Once the pallet is removed as waste, both a later split and a stock adjustment on it
            ' fail, and its quantity reads 0.
            m.eleminaSSCCDesperdicio("356012340000600016", True, "Desperdicio", "armazem", "Testes")
        End Using
        m.DivideSSCC("356012340000600016", 1, novo, "armazem", "", True, "", 0, erro, msg)
        Assert.True(erro)
        m.AcertosStockSSCC("356012340000600016", 3, True, "abate", "Teste")
        Assert.True(m.TemErro)
        Assert.Equal(0.0, Qtd("356012340000600016"))
    End Sub
End Class
