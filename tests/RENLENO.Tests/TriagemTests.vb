' Runs the egg collection, sorting, weighing, poultry-house activity and master-table screens
' against the business database and the connected ERP. Liga also sets the user, the company and
' the EAN codes that appear in the expected SSCC prefix. Novo creates master rows and returns
' their ids, which go into the combo boxes' Tag. Stock reads ERP warehouse quantities. Each test
' fills controls directly, calls private handlers through Corre, and then checks the SSCC tables,
' the weighing history and the ERP stock.
Imports System.Data.SqlClient
Imports System.Reflection

' J26 egg collection, J27 sorting and packing, J28 weighing history, J29 poultry-house activity, J33 master tables.
Public Class TriagemTests


    ' Inserts a row with this description into a master table and returns its id.
    Private Shared Function Novo(tabela As String, coluna As String, descricao As String) As Integer
        ' The table and column names are joined into the SQL text; only the description is passed
        ' as a parameter.
        Sql("INSERT INTO " & tabela & " (Descricao) VALUES (@p0)", descricao)
        ' The new id is taken as the column's maximum. That holds only while ids grow and no other
        ' row is inserted in between.
        Return CInt(Sql("SELECT MAX(" & coluna & ") FROM " & tabela))
    End Function


    Private Shared Sub Liga()
        TestDb.Liga()
        Assert.Equal(0, Module2.LigaSAP())
        Class_SolretorGlobais.GlobalUtilizador = "triagem" : Class_SolretorGlobais.NomeEmpresa = "Aviario Teste"
        Class_SolretorGlobais.CodPaisEAN = "560" : Class_SolretorGlobais.CodRegCodipor = "1234"
    End Sub

    Private Shared Function Stock(artigo As String, armazem As String) As Double
        ' ExecuteScalar gives Nothing when there is no OITW row, and CDbl turns that into 0.
        Return CDbl(Sql("SELECT OnHand FROM OITW WHERE ItemCode = @p0 AND WhsCode = @p1", artigo, armazem))
    End Function

    ' A collection pallet (SSCC_Recolha, committed) of dz dozens; returns its SSCC.
    Private Shared Function PaleteRecolha(artigo As String, lote As String, armazem As String, dz As Double, destino As Integer, tipo As Integer, produtor As Integer) As String
        ' SSCC_Recolha fills sscc by reference inside the transaction, and the number is returned
        ' only after the commit.
        Dim sscc As String = ""
        Using conn As New SqlConnection(Class_SolretorGlobais.conecçao)
            conn.Open()
            Dim t As SqlTransaction = conn.BeginTransaction()
            Dim mov As New obj_SolretorMovSSCC
            ' The quantity is sent as dozens and as units, dz times 12, so 40 dozens also go in as
            ' 480 units. The expiry is 28 days ahead, in yyMMdd.
            mov.SSCC_Recolha(lote, "Ovos " & artigo, artigo, sscc, "05609990001000", "5609990001000", CStr(dz), CStr(dz * 12), dz, dz, 12, 20, "560", "triagem", "1",
                             destino, tipo, 0, Format(Now, "yyyy-MM-dd HH:mm:ss"), Format(Now.AddDays(28), "yyMMdd"), Format(Now, "yyMMdd"), Format(Now, "yyyy-MM-dd"), armazem, produtor, 0, "Recolha", conn, t)
            t.Commit()
        End Using
        Return sscc
    End Function

    <Fact>
    Public Sub RecolhaGravaSSCCLinhaPesagemEEntradaNoERP()
        Liga()
        Sql("INSERT INTO OITM (ItemCode, ItemName, OnHand) VALUES ('OVR', 'Ovos recolha', 0)")
        Dim maq = Novo("Maquina", "MaquinaId", "Recolhedora R"), pav = Novo("Pavilhao", "PavilhaoId", "Pavilhao R")
        Using dlg As New Dialogos, f As New FormSolretor1Recolhas
            f.Show()
            f.cbMaquina.Text = "Recolhedora R" : f.cbMaquina.Tag = maq
            f.cbPavilhao.Text = "Pavilhao R" : f.cbPavilhao.Tag = pav
            f.tbUtilizador.Text = "triagem" : f.tbLote.Text = "LR1"
            Corre(f, "btInicioRecolha_Click", Nothing, EventArgs.Empty)
            ' Starting a collection must produce a collection id, which the saved lines reference
            ' below.
            Assert.NotEqual("", f.tbRecolha.Text)
            f.tbCodArtigo.Text = "OVR" : f.cbArtigo.Text = "Ovos recolha" : f.lbSolreTor_EANArtigo.Text = "5609990001000"
            f.cbTipoProducao.Text = "Solo" : f.cbTipoProducao.Tag = Novo("TipoProducao", "TipoProducaoId", "Solo")
            f.cbTipoOvo.Text = "Branco" : f.cbTipoOvo.Tag = Novo("TipoOvo", "TipoOvoId", "Branco")
            f.cbDestino.Text = "Triagem" : f.cbDestino.Tag = Novo("Destino", "DestinoId", "Triagem")
            f.cbArmazem.Text = "Ovos" : f.cbArmazem.Tag = "R01"
            f.tbQtdDz.Text = "30" : f.tbQuantidade.Text = "360" : f.tbPeso.Text = "19.5"
            ' The print saves the pallet, the collection line and the weighing, and posts the ERP
            ' entry. The label form it opens is closed on the next line.
            Corre(f, "ButtonSolretorPrint_Click", Nothing, EventArgs.Empty)
            Global.RENLENO.My.MyProject.Forms.FormSolretor9Etiqueta3.Close()
            Assert.Empty(dlg.Titulos)
            Assert.Equal(2, f.dgvRecolha_Lin.Rows.Count)
            ' The pallet is found by its saved values, so one query checks every column the print
            ' wrote, including that an ERP document number was stored.
            Dim sscc = CStr(Sql("SELECT strM2003IA_00_SSCC FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003ArtigoCodigo = 'OVR' AND intPavilhao = @p0 AND fltM2003QuantidadeActual = 30 AND strCodArmazem = 'R01' AND fltM2003Peso = 19.5 AND intM2003DocumentoERP IS NOT NULL", pav))
            ' The prefix contains the 560 and 1234 that Liga put into the globals.
            Assert.StartsWith("35601234", sscc)
            Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM Recolhas_Lin WHERE RecolhaCabId = @p0", f.tbRecolha.Text)))
            Assert.Equal(19.5, CDbl(Sql("SELECT Peso FROM USR_Solretor2_HistoricoPesagem WHERE strIA_00_SSCC = @p0", sscc)))
            ' The ERP entry is posted in dozens: 30, not the 360 eggs typed in tbQuantidade.
            Assert.Equal(30.0, Stock("OVR", "R01"))
        End Using
    End Sub

    <Fact>
    Public Sub TriagemEmbalaOsOvosRecolhidosNumSSCCComOsDadosDaTriagem()
        Liga()
        Sql("INSERT INTO OITM (ItemCode, ItemName, OnHand) VALUES ('OVT', 'Ovos L classe A', 0)")
        Sql("INSERT INTO OITM (ItemCode, ItemName, OnHand) VALUES ('OVC', 'Ovos por triar', 0)")
        ' This view row makes OVC the only component of OVT, taken from R02 at 1 per unit, so
        ' packing 25 OVT consumes 25 OVC.
        Sql("INSERT INTO USR_Solretor2PRI_View_ListaComponentesArtigo (ArtigoComposto, Componente, Descricao, Armazem, Quantidade) VALUES ('OVT', 'OVC', 'Ovos por triar', 'R02', 1)")
        Dim maq = Novo("Maquina", "MaquinaId", "Triadora T"), cat = Novo("Categoria", "CategoriaId", "L")
        Sql("INSERT INTO LinhaMaquina (Descricao, MaquinaId) VALUES ('Linha T1', @p0)", maq)
        Novo("Classe", "ClasseId", "A") : Novo("Base", "BaseId", "6x5x4") : Novo("Caixa", "CaixaId", "1")
        Dim destino = Novo("Destino", "DestinoId", "Loja"), prod = Novo("Produtor", "ProdutorId", "Quinta T")
        ' The origin pallet holds 40 dozens of OVC in lot LT1, with the producer and destination
        ' that the sorted pallet must inherit.
        Dim origem = PaleteRecolha("OVC", "LT1", "R02", 40, destino, Novo("TipoProducao", "TipoProducaoId", "Campo"), prod)
        Using dlg As New Dialogos, f As New FormSolretor1Triagens
            f.Show()
            ' The form gets only the lot, not the origin SSCC, the producer or the destination, so
            ' those must come from the collected pallet of lot LT1.
            f.tbArtigo.Text = "OVT" : f.tbQuantidade.Text = "25"
            f.tbArmazemMaquina.Text = "Triadora T" : f.tbArmazemMaquina.Tag = maq : f.tbLinha.Text = "Linha T1"
            f.tbLote.Text = "LT1" : f.tbcat.Text = "L" : f.tbClasse.Text = "A" : f.tbBase.Text = "6x5x4" : f.tbCaixa.Text = "1"
            f.cbArmazemDestino.Text = "Expedicao" : f.cbArmazemDestino.Tag = "T02"
            f.dtpValidadeLote.Value = Today.AddDays(20)
            Corre(f, "ButtonSolretorPrint_Click", Nothing, EventArgs.Empty)
            Global.RENLENO.My.MyProject.Forms.FormSolretor9Etiqueta3.Close()
            Assert.Empty(dlg.Titulos)
            Dim novo = f.LabelSolretorGeral00SSCC.Text
            Assert.StartsWith("35601234", novo)
            Dim linha = "SELECT COUNT(*) FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @p0 AND StrM2003Localizacao = 'Triagem' AND intCategoria = @p1 " &
                "AND Base = '6x5x4' AND fltM2003QuantidadeActual = 25 AND strCodArmazem = 'T02' AND intProdutor = @p2 AND DestinoId = @p3"
            Assert.Equal(1, CInt(Sql(linha, novo, cat, prod, destino)))
            ' The line ties the new pallet to its origin with the 25 taken, which leaves 40 - 25 =
            ' 15 on the origin.
            Assert.Equal(25.0, CDbl(Sql("SELECT fltM2004Quantidade FROM USR_Solretor2_M2004_SSCC_Lin WHERE strM2003SSCCCab = @p0 AND strM2004SSCCOrigem = @p1", novo, origem)))
            Assert.Equal(15.0, CDbl(Sql("SELECT fltM2003QtdActual FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @p0", origem)))
            Assert.Equal(25.0, Stock("OVT", "T02"))
            ' Nothing had put OVC into R02 in the ERP, so issuing 25 leaves -25.
            Assert.Equal(-25.0, Stock("OVC", "R02"))
        End Using
    End Sub

    <Fact>
    Public Sub HistoricoPesagensRegistaOPesoDaPalete()
        Liga()
        Using f As New FormSolretor2HistoricoPesagens
            f.tbSSCCPalete.Text = "356012340000777771"
            f.tbPeso.Text = "812.5"
            Corre(f, "btGuardar_Click", Nothing, EventArgs.Empty)
            Assert.Equal(812.5, CDbl(Sql("SELECT Peso FROM USR_Solretor2_HistoricoPesagem WHERE strIA_00_SSCC = '356012340000777771'")))
            ' The saved weighing shows in the grid's first row, and the weight box is emptied for
            ' the next entry.
            Assert.Equal("812.5", CStr(f.dgvHistorico.Rows(0).Cells("Peso").Value))
            Assert.Equal("", f.tbPeso.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AtividadePavilhaoRegistaAIntervencaoNoDiaDoCalendario()
        Liga()
        Dim pav = Novo("Pavilhao", "PavilhaoId", "Pavilhao I"), tipo = Novo("TipoIntervencao", "TipoInterId", "Desinfeccao")
        Using dlg As New Dialogos, f As New FormSolretor2AtividadesPavilhoes
            f.cbIntervencao.Text = "Desinfeccao" : f.cbIntervencao.Tag = tipo
            f.cbPavilhao.Text = "Pavilhao I" : f.cbPavilhao.Tag = pav
            f.tbMotivo.Text = "Vazio sanitario" : f.tbObs.Text = "Lavagem"
            ' Choosing a day on the calendar fills the date label in month-day-year order.
            f.MpK_Calendar1.SelectedDate = New Date(2026, 10, 24)
            Assert.Equal("10-24-2026", f.lbDataIntervencao.Text)
            Corre(f, "ButtonSolretorPrint_Click", Nothing, EventArgs.Empty)
            ' A save that stores the intervention shows exactly one dialog, titled SOLRETOR2
            ' BE_TRACE.
            Assert.Equal({"SOLRETOR2 BE_TRACE"}, dlg.Titulos.ToArray())
            Assert.Equal(New Date(2026, 10, 24), CDate(Sql("SELECT DataIntervencao FROM Intervencao WHERE PavilhaoId = @p0 AND TipoInterId = @p1", pav, tipo)))
            Assert.Equal(2, f.dgvIntervencoes.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub TabelaCaixaCriaAlteraEElimina()
        Liga()
        Using f As New FormSolretorTabCaixa
            f.tbDescricao.Text = "Caixa 30"
            ' With tbId empty the save inserts a new box; once tbId holds an id, the same handler
            ' updates that row.
            Corre(f, "btSave_Click", Nothing, EventArgs.Empty)
            Dim id = CInt(Sql("SELECT CaixaId FROM Caixa WHERE Descricao = 'Caixa 30'"))
            f.tbId.Text = CStr(id) : f.tbDescricao.Text = "Caixa 36"
            Corre(f, "btSave_Click", Nothing, EventArgs.Empty)
            Assert.Equal("Caixa 36", CStr(Sql("SELECT Descricao FROM Caixa WHERE CaixaId = @p0", id)))
            f.tbId.Text = CStr(id)
            ' EliminarRegisto takes the id text box and the table name and deletes the row with
            ' that id.
            Call New Obj_Tabelas().EliminarRegisto(f.tbId, "Caixa")
            Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM Caixa WHERE CaixaId = @p0", id)))
        End Using
    End Sub

    ' The ERP stock entry fails (unknown article): the pallet and the collection line are rolled back with it.
    <Fact>
    Public Sub RecolhaSemArtigoNoERPNaoDeixaSSCCNemLinha()
        Liga()
        Dim maq = Novo("Maquina", "MaquinaId", "Recolhedora X")
        Using dlg As New Dialogos, f As New FormSolretor1Recolhas
            f.Show()
            f.cbMaquina.Text = "Recolhedora X" : f.cbMaquina.Tag = maq
            f.cbPavilhao.Text = "Pavilhao X" : f.cbPavilhao.Tag = Novo("Pavilhao", "PavilhaoId", "Pavilhao X")
            f.tbUtilizador.Text = "triagem" : f.tbLote.Text = "LX1"
            Corre(f, "btInicioRecolha_Click", Nothing, EventArgs.Empty)
            f.tbCodArtigo.Text = "OVX" : f.cbArtigo.Text = "Ovos X"
            ' The article code OVX has no OITM row, and the tags hold bare ids of 1 with no master
            ' rows created for them.
            f.cbTipoProducao.Tag = 1 : f.cbTipoOvo.Tag = 1 : f.cbDestino.Tag = 1 : f.cbArmazem.Text = "Ovos" : f.cbArmazem.Tag = "R01"
            f.tbQtdDz.Text = "10" : f.tbQuantidade.Text = "120" : f.tbPeso.Text = "6"
            Corre(f, "ButtonSolretorPrint_Click", Nothing, EventArgs.Empty)
            ' Exactly one dialog reports the failure.
            Assert.Single(dlg.Titulos)
            Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003ArtigoCodigo = 'OVX'")))
            Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM Recolhas_Lin WHERE RecolhaCabId = @p0", f.tbRecolha.Text)))
        End Using
    End Sub

    ' Deleting a sorted pallet takes it out of the ERP and puts its components back.
    <Fact>
    Public Sub EliminarSSCCTriadoDevolveOsComponentesAoERP()
        Liga()
        Sql("INSERT INTO OITM (ItemCode, ItemName, OnHand) VALUES ('OVE', 'Ovos triados', 0)")
        Sql("INSERT INTO OITM (ItemCode, ItemName, OnHand) VALUES ('OVF', 'Ovos origem', 0)")
        ' The origin pallet gives warehouse R03 and lot LE1. The line ties the finished pallet to
        ' it with 12 units.
        Sql("INSERT INTO USR_Solretor2_M2003_SSCC_Cab (strM2003IA_00_SSCC, strM2003ArtigoCodigo, strM2003IA_10_Lote, strCodArmazem, fltM2003QtdActual) VALUES ('356012340000888881', 'OVF', 'LE1', 'R03', 8)")
        Sql("INSERT INTO USR_Solretor2_M2004_SSCC_Lin (strM2003SSCCCab, strM2004SSCCOrigem, strM2004CodArtigo, strM2004Lote, fltM2004Quantidade) VALUES ('356012340000888898', '356012340000888881', 'OVF', 'LE1', 12)")
        Dim erp As New Obj_SolretorERP, doc As String = "", erroTexto As String = "", erro As Boolean
        ' Both calls share doc, erroTexto and erro by reference. The removal issues 12 OVE from
        ' T03, where the ERP had none, leaving -12.
        erp.RetirarProdutoAcabadoERP(doc, erroTexto, erro, "356012340000888898", "OVE", "LE1", "12", "T03", "Triagem")
        ' The return follows the line's 12, not the 8 on the origin header, and goes to the
        ' origin's warehouse R03, since the line names no warehouse.
        erp.EntradaStockERP(doc, erroTexto, erro, "356012340000888898", "Triagem")
        Assert.False(erro)
        Assert.Equal(-12.0, Stock("OVE", "T03"))
        Assert.Equal(12.0, Stock("OVF", "R03"))
    End Sub

End Class
