' Traceability is checked by building a receipt, pallets or an audit record directly in the
' database, then driving a consultation screen and reading its text boxes, grids or tree. Rececao
' seeds both directions of a lot's trace. Upstream, it adds the receipt line with the supplier lot
' and the order. Downstream, it adds a pallet of a derived item fed 40 from the lot's pallet.
' Every test prefixes a new Guid fragment, so lots, SSCCs and action names do not collide with
' rows from earlier runs.
Imports System.Windows.Forms
Imports RENLENO.Class_SolretorGlobais

' J30, J31, J37: a lot traced from its receipt to its pallets, the audit history, the lot tree.
Public Class RastreabilidadeTests

    ' A receipt of 100 of OVO, lot `lote` (supplier lot LF-9, order 5), on pallet sscc (60 left),
    ' 40 of it sorted into pallet sscc & "9" of OVOM, lot `lote` & "M".
    Private Shared Sub Rececao(ByVal lote As String, ByVal sscc As String)
        TestDb.Liga()
        ' The header's identity comes back from the batch and becomes the line's parent key.
        Dim cab As Object = Sql("INSERT INTO USR_Solretor2_M2001_MovimentosEntrada_Cab (intM2001NumDocumentoExterno, strM2001TipoDocumentoExterno, StrM2001CodFornecedor) VALUES (77, 'GR', 'F001'); SELECT SCOPE_IDENTITY()")
        Sql("INSERT INTO USR_Solretor2_M2002_MovimentosEntrada_Lin (intM2002IdMovimentoCab, strM2002CodArtigo, strM2002LoteInterno, strM2002LoteFornecedor, strM2002SSCC, intM2002NumEncomenda, fltM2002Quantidade) VALUES (@p0, 'OVO', @p1, 'LF-9', @p2, 5, 100)", cab, lote, sscc)
        ' The source pallet keeps 60: 100 received minus the 40 sorted out below.
        Sql("INSERT INTO USR_Solretor2_M2003_SSCC_Cab (strM2003IA_00_SSCC, strM2003ArtigoCodigo, strM2003ArtigoDescricao, strM2003IA_10_Lote, fltM2003QuantidadeActual) VALUES (@p0, 'OVO', 'Ovo cru', @p1, 60)", sscc, lote)
        Dim palete As Object = Sql("INSERT INTO USR_Solretor2_M2003_SSCC_Cab (strM2003IA_00_SSCC, strM2003ArtigoCodigo, strM2003ArtigoDescricao, strM2003IA_10_Lote, fltM2003QuantidadeActual) VALUES (@p0, 'OVOM', 'Ovo M', @p1, 40); SELECT SCOPE_IDENTITY()", sscc & "9", lote & "M")
        ' The line ties the destination pallet, by id and by SSCC, to its origin SSCC and lot, and
        ' that link is what downstream tracing follows.
        Sql("INSERT INTO USR_Solretor2_M2004_SSCC_Lin (intM2003IdCabSSCC, strM2003SSCCCab, strM2004SSCCOrigem, strM2004CodArtigo, strM2004Lote, fltM2004Quantidade) VALUES (@p0, @p1, @p2, 'OVO', @p3, 40)", palete, sscc & "9", sscc, lote)
    End Sub

    <Fact>
    Public Sub LotIsTracedFromItsReceiptToItsPallets()
        ' The SSCC is built as "35600000" followed by this lot, so it is unique as well.
        Dim lote As String = "L" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Rececao(lote, "35600000" & lote)
        Dim f As New FormSolretorConsultaRastreabilidade
        f.Show()
        ' Dialogos collects the titles of dialogs shown inside the block, so an empty list means
        ' no message box appeared during the search.
        Using d As New Dialogos
            Clica(f, "Button6_Click")
            f.ComboBoxLote.Text = lote
            Clica(f, "Button1_Click")
            Assert.Empty(d.Titulos)
        End Using
        ' The lot's stock is the source pallet's 60, not the 100 received.
        Assert.Equal("60", f.TextBoxStockLote.Text)
        ' Upstream shows the supplier lot LF-9; downstream shows OVOM with lot & "M" from the
        ' sorting.
        Assert.Equal("LF-9", f.DataGridViewMontante.Rows(0).Cells("Lote").Value)
        Assert.Equal("OVOM", f.DataGridViewJuzante.Rows(0).Cells("Art").Value)
        Assert.Equal(lote & "M", f.DataGridViewJuzante.Rows(0).Cells("LoteDestino").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub LotTreeListsTheReceiptOrderAndSscc()
        Dim lote As String = "T" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Rececao(lote, "35600001" & lote)
        Dim f As New FormRstxTree
        Clica(f, "Button1_Click")
        ' The tree node is keyed by the lot name, and its first child joins order 5 with the SSCC,
        ' for example "Enc. n. 5 SSCC:35600001T1a2b3c4d".
        Assert.Equal("Enc. n. 5 SSCC:35600001" & lote, f.TreeView1.Nodes(lote).Nodes(0).Text)
    End Sub

    <Fact>
    Public Sub HistoryOfAnSsccIsFoundBySsccActionAndModule()
        TestDb.Liga()
        Dim marca As String = Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim sscc As String = "35600002" & marca
        ' The action, module and SSCC are all created fresh, so the three search filters can match
        ' only this record.
        Dim acao As Object = Sql("INSERT INTO USR_Solretor2_T2021_TiposAcoes (str2021DescricaoAcao) VALUES (@p0); SELECT SCOPE_IDENTITY()", "Expedido " & marca)
        Sql("INSERT INTO USR_Solretor2_T2010_ModulosRastreio (strT2010Codigo, [strT2010Descrição]) VALUES (@p0, @p1)", marca, "Expedição " & marca)
        Dim id As Object = Sql("INSERT INTO USR_Solretor2_M2003_SSCC_Cab (strM2003IA_00_SSCC) VALUES (@p0); SELECT SCOPE_IDENTITY()", sscc)
        ' The record is registered Now, so a start date of yesterday includes it.
        Sql("INSERT INTO USR_Solretor2_M2021_Historico (intM2021IdSSCC, intM2021IdAcao, strM2021Modulo, strM2021Posto, dtmM2021Registo, strM2021User) VALUES (@p0, @p1, @p2, 'PC1', @p3, 'admin')", id, acao, marca, Now)
        Dim f As New FormSolretorConsultaHistorico
        f.Show()
        f.TextBoxSolretorSSCC.Text = sscc
        f.ComboBoxSolretorAcoes.Text = "Expedido " & marca
        f.ComboBoxSolretorModulos.Text = "Expedição " & marca
        f.DateTimePicker1.Value = Today.AddDays(-1)
        Clica(f, "Button2_Click")
        ' The empty new-row placeholder of an editable grid is left out of the count.
        Assert.Equal(1, f.DataGridViewHistorico.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        Assert.Equal("PC1", f.DataGridViewHistorico.Rows(0).Cells("Posto").Value)
        f.Close()
    End Sub
End Class
