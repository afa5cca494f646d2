' Covers goods receipt, production weighing and production planning, run against the test database
' and the SAP tables it holds. Handlers are called through Corre. Dialogs they open are answered
' by Responde, a timer that sets each modal form's DialogResult from a queue. The constructor
' switches the thread to pt-PT, and Dispose restores the culture and releases any main window Abre
' created. Prepara must run first, because it connects and sets the globals the screens read. Each
' test uses its own order, pallet and item codes (6101, 6201, 6202 and so on), so tests do not
' pick up each other's rows.
Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Windows.Forms

' J15 goods receipt, J16 production weighing, J17 production orders; then the rules they rest on.
Public Class RecepcaoProducaoTests
    Implements IDisposable

    ' The program reads and writes dates and numbers as its Portuguese users' settings do.
    Private ReadOnly Cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Threading.Thread.CurrentThread.CurrentCulture = Cultura
        ' Only set when a test opened a screen through Abre.
        If Principal IsNot Nothing Then Principal.Dispose()
    End Sub

    ' Answers the dialogs the program opens: the next answer goes to the next dialog (text for an
    ' input box, a DialogResult otherwise); with none left the dialog is cancelled.
    Private Class Responde
        Implements IDisposable
        Public ReadOnly Respostas As New Queue(Of Object)
        ''' <summary>
        ''' A Windows Forms timer ticks on the UI thread's message loop, so it still fires while a
        ''' modal dialog is pumping messages; that is how a dialog opened inside a handler gets
        ''' answered.
        ''' </summary>
        Private WithEvents Relogio As New Timer With {.Interval = 100}

        Public Sub New()
            Relogio.Start()
        End Sub

        Private Sub Tick(sender As Object, e As EventArgs) Handles Relogio.Tick
            ' ToList takes a snapshot first, because setting DialogResult closes a modal form and
            ' would change the open-forms collection during the loop.
            For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                ' Each modal form takes one answer per tick; with the queue empty it gets Cancel,
                ' so an unexpected dialog is dismissed instead of blocking the test.
                Dim r As Object = If(Respostas.Count > 0, Respostas.Dequeue(), DialogResult.Cancel)
                Dim caixa = f.Controls.OfType(Of TextBox).FirstOrDefault()
                ' A string answer is typed into the form's first text box and then counts as OK,
                ' the way an input box is confirmed.
                If TypeOf r Is String AndAlso caixa IsNot Nothing Then caixa.Text = r : r = DialogResult.OK
                f.DialogResult = r
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Stopping the timer keeps it from answering dialogs that belong to later tests.
            Relogio.Stop()
        End Sub
    End Class



    Private Shared Sub Prepara()
        TestDb.Liga()
        ' LigaSAP must return 0, otherwise the test stops here.
        Assert.Equal(0, Module2.LigaSAP())
        Class_SolretorGlobais.CodPaisEAN = "560" : Class_SolretorGlobais.CodRegCodipor = "1234"
        Class_SolretorGlobais.secçao = "T6" : Class_SolretorGlobais.GlobalUtilizador = "op6"
        ' Super-user rights are what allow the label deletion in the receipt test.
        Class_SolretorGlobais.GlobalSuperUtilizador = True
    End Sub

    ' A purchase order (number n, line n) of 100 of item mp into warehouse A6.
    Private Shared Sub Encomenda(n As Integer, mp As String)
        ' The order header, the order line and the quantity view are separate rows, all keyed by
        ' the order number as text. The line and view rows also take n as their id, with 100
        ' ordered, 100 pending and 0 satisfied.
        Sql("INSERT INTO View_USR_Solretor2PRI_ENC_ComprasFornecedorCab (NumDoc, Serie, Entidade, Nome, Morada, DataDoc, DataVencimento, Observacoes, StatusCab) VALUES (@p0, 'S6', 'F6', 'Fornecedor', 'Rua', '01-01-2027', '31-12-2027', '', 0)", CStr(n))
        Sql("INSERT INTO View_USR_Solretor2PRI_ENC_ComprasFornecedorLin (IdLin, NumDoc, Serie, Artigo, Descricao, Armazem, Quantidade, PrecUnit, QtdPendenteEncLin, StatusCab) VALUES (@p0, @p1, 'S6', @p2, 'Farinha', 'A6', 100, 1, 100, 0)", n, CStr(n), mp)
        Sql("INSERT INTO USR_Solretor2PRI_View_Qtds_Encomenda_por_Linha (Id, NumDoc, Artigo, Descricao, Armazem, DescArm, [Qtd.Dz], [Qtd.Satisfeita]) VALUES (@p0, @p1, @p2, 'Farinha', 'A6', 'Armazem 6', 100, 0)", n, CStr(n), mp)
    End Sub

    Private Principal As FormSolretor0Principal

    ' A screen as the main window's menu handler opens it (its default instance).
    Private Function Abre(handler As String, ecra As String) As Form
        Principal = New FormSolretor0Principal
        Principal.Show()
        Corre(Principal, handler, Nothing, EventArgs.Empty)
        ' The menu handler opens the screen's default instance, so the screen is fetched through
        ' the My.Forms property named ecra rather than created anew.
        Return GetType(Global.RENLENO.My.MyProject.MyForms).GetProperty(ecra).GetValue(Global.RENLENO.My.MyProject.Forms)
    End Function

    ' The receipt screen (Recepção › Entradas) with the order's line chosen and a pallet of 10 filled in.
    Private Function Entradas(n As Integer, validade As Date) As FormSolretor1Entradas
        Dim f As FormSolretor1Entradas = Abre("Menu21ToolStripMenuItem_Click", "FormSolretor1Entradas")
        f.cbSerie.Text = "S6"
        f.TextBoxSolretorNossaEncomenda.Text = CStr(n)
        Corre(f, "CarregaEncomenda")
        ' The first order-line button is passed as sender, which selects that line once the order
        ' is loaded.
        Corre(f, "respondebotoes", f.FlowLayoutPanelSolretorLinhasEncomenda.Controls(0), EventArgs.Empty)
        ' The dropdown handler fills the document types, so that index 0 exists.
        Corre(f, "ComboBoxSolretorTiposDocumento_DropDown", Nothing, EventArgs.Empty)
        f.ComboBoxSolretorTiposDocumento.SelectedIndex = 0
        f.TextBoxSolretorNumDocumento.Text = CStr(n)
        f.TextBoxSolretorLoteFor.Text = "LF" & n
        f.DateTimePickerSolretorDataValidade.Value = validade
        ' A pallet of 10, so one save leaves 90 of the 100 pending.
        f.TextBoxSolretorQtdSSCC.Text = "10"
        Return f
    End Function

    <Fact>
    Public Sub EntradasRecebeUmaLinhaNumaPaleteComEtiquetaQueOSuperUtilizadorElimina()
        Prepara()
        Encomenda(6101, "MP6A")
        Sql("INSERT INTO USR_Solretor2PRI_View_DocumentosCompra (Documento, Descricao) VALUES ('G6', 'Guia 6')")
        Using f = Entradas(6101, Today.AddDays(30)), r As New Responde
            ' Saving arms the multi-label timer; its tick produces the label, so the tick is fired
            ' by hand.
            Corre(f, "Button1_Click_1", Nothing, EventArgs.Empty)
            Assert.True(f.TimerEtiquetasMultiplas.Enabled)
            Corre(f, "TimerEtiquetasMultiplas_Tick", Nothing, EventArgs.Empty)
            Dim sscc = f.LabelSolretorSSCC.Text
            ' An SSCC is 18 digits.
            Assert.Equal(18, sscc.Length)
            ' Module 2.01 is how receipt pallets are marked.
            Assert.Equal("A6", Sql("SELECT strCodArmazem FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @p0 AND strM2003Modulo = '2.01'", sscc))
            Assert.Equal(10.0, CDbl(Sql("SELECT fltM2002Quantidade FROM USR_Solretor2_M2002_MovimentosEntrada_Lin WHERE strM2002SSCC = @p0 AND intM2002IdMovimentoCab = @p1", sscc, CInt(f.LabelSolretorIdCab.Text))))
            Assert.Equal("6101", Sql("SELECT intM2001NumDocumentoExterno FROM USR_Solretor2_M2001_MovimentosEntrada_Cab WHERE intM2001Id = @p0", CInt(f.LabelSolretorIdCab.Text)).ToString)
            Assert.Equal("LF6101", Sql("SELECT strM2005Lote FROM USR_Solretor2_M2005_Lotes WHERE StrM2005CodArtigo = 'MP6A'"))
            Assert.Equal(sscc, Global.RENLENO.My.MyProject.Forms.FormSolretor9Etiqueta1.LabelSolretorSSCC.Text)
            Assert.Equal(sscc, f.FlowLayoutPanelSolretorSSCCRecepcionados.Controls(0).Text)
            Assert.Equal("10", f.LabelSolretorQtdSat.Text)

            ' "Elimina Etiqueta": the super user types the last digits of the SSCC's number.
            r.Respostas.Enqueue(sscc.Substring(14, 3))
            ' The queued answer is characters 14 to 16 of the SSCC, just before its final
            ' character, and it goes to the input box this button opens.
            Corre(f, "ButtonSolretorTools_Click", Nothing, EventArgs.Empty)
            Assert.True(CBool(Sql("SELECT bitM2003Eliminado FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @p0", sscc)))
            Assert.True(CBool(Sql("SELECT bitM2002Eliminado FROM USR_Solretor2_M2002_MovimentosEntrada_Lin WHERE strM2002SSCC = @p0", sscc)))
            ' Deletion sets flags instead of removing rows, and the received quantity drops back
            ' to 0.
            Assert.Equal(0, f.FlowLayoutPanelSolretorSSCCRecepcionados.Controls.Count)
            Assert.Equal("0", f.LabelSolretorQtdSat.Text)
        End Using
    End Sub

    ' A production order n of product pa (warehouse W6) using 2 of batch-managed cp per unit, and a
    ' pallet of 50 of cp in W6.
    Private Shared Function OrdemProducao(n As Integer, pa As String, cp As String) As FormSolretor1ProducaoPesagens
        ' The product is batch-managed and has a barcode, while the component starts with 50 on
        ' hand.
        Sql("INSERT INTO OITM (ItemCode, ItemName, CodeBars, ManBtchNum, OnHand) VALUES (@p0, 'Bolo', '5601234000024', 'Y', 0)", pa)
        Sql("INSERT INTO OITM (ItemCode, ItemName, ManBtchNum, OnHand) VALUES (@p0, 'Ovo', 'Y', 50)", cp)
        Sql("INSERT INTO OWOR (DocEntry, DocNum, ItemCode, PlannedQty, CmpltQty, Status, Type, Warehouse) VALUES (@p0, @p0, @p1, 10, 0, 'R', 'S', 'W6')", n, pa)
        ' BaseQty 2 per unit gives 20 planned for the order's 10 units.
        Sql("INSERT INTO WOR1 (DocEntry, LineNum, ItemCode, BaseQty, PlannedQty, IssuedQty, WhsCode, IssueType) VALUES (@p0, 0, @p1, 2, 20, 0, 'W6', 'M')", n, cp)
        ' Pallet "P" & n holds the 50 of the component in W6 that the weighing consumes.
        Sql("INSERT INTO USR_Solretor2_M2003_SSCC_Cab (strM2003ArtigoCodigo, strM2003IA_00_SSCC, strM2003IA_10_Lote, fltM2003QuantidadeInicial, fltM2003QtdActual, strCodArmazem, dtmM2003DataHoraEntArmazem) VALUES (@p0, @p1, 'LC6', 50, 50, 'W6', @p2)", cp, "P" & n, Now)
        Dim f As New FormSolretor1ProducaoPesagens
        f.Show()
        f.TextBoxSolretorNumOrdemProducao.Text = CStr(n)
        Corre(f, "carregaOrdProd")
        ' Weighing 4 units means 4 × 2 = 8 of the component are issued.
        f.TextBoxSolretor2Qtd.Text = "4"
        f.TextBoxSolretor2Lote.Text = "LP" & n
        f.DateTimePickerSolretor2Validade.Value = Today.AddDays(20)
        f.ComboBoxSolretorLocalizacao.Text = "L6"
        f.TextBoxSolretorLinha.Text = "E1"
        Return f
    End Function

    <Fact>
    Public Sub ProducaoPostaASaidaEAEntradaDaPesagemNumaTransacao()
        Prepara()
        Using f = OrdemProducao(6201, "PA6A", "CP6A"), r As New Responde
            Corre(f, "ButtonSolretorPrint_Click", Nothing, EventArgs.Empty)
            Dim sscc = f.LabelSolretorGeral00SSCC.Text
            ' The issue (OIGE) and the receipt (OIGN) are found through the SSCC written in their
            ' Comments.
            Dim saida = Sql("SELECT DocEntry FROM OIGE WHERE Comments = @p0", sscc)
            Dim entrada = Sql("SELECT DocEntry FROM OIGN WHERE Comments = @p0", sscc)
            Assert.Equal(8.0, CDbl(Sql("SELECT Quantity FROM IGE1 WHERE DocEntry = @p0 AND ItemCode = 'CP6A'", saida)))
            Assert.Equal(4.0, CDbl(Sql("SELECT Quantity FROM IGN1 WHERE DocEntry = @p0 AND ItemCode = 'PA6A'", entrada)))
            Assert.Equal(4.0, CDbl(Sql("SELECT CmpltQty FROM OWOR WHERE DocEntry = 6201")))
            Assert.Equal(CStr(entrada), Sql("SELECT StrM2003DocumentoSAP FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @p0 AND strCodArmazem = 'W6'", sscc))
            ' The component pallet falls from 50 to 42, since 8 were issued.
            Assert.Equal(42.0, CDbl(Sql("SELECT fltM2003QtdActual FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = 'P6201'")))
            Assert.Equal(sscc, Global.RENLENO.My.MyProject.Forms.FormSolretor9Etiqueta1.LabelSolretorSSCC.Text)
            ' What the super user's deletion checks: made by this module, the SSCC unmoved, its component moved.
            Dim modulo = "", data = "", user = ""
            Dim mov As New obj_SolretorMovSSCC
            ' ValidaModulo returns module, date and user through its ByRef arguments; 5.03 marks
            ' production.
            mov.ValidaModulo(sscc, modulo, data, user)
            Assert.Equal("5.03", modulo)
            ' The new pallet has not moved yet, while P6201 has the component issue as a movement.
            Assert.False(mov.VerificaMovimentos(sscc))
            Assert.True(mov.VerificaMovimentos("P6201"))
        End Using
    End Sub

    <Fact>
    Public Sub PlaneamentoCriaLibertaEFechaUmaOrdemDeProducao()
        Prepara()
        Sql("INSERT INTO OWHS (WhsCode, WhsName) VALUES ('W7', 'Fabrica')")
        Sql("INSERT INTO OITM (ItemCode, ItemName, DfltWH, OnHand) VALUES ('PF6', 'Vinagre', 'W7', 0)")
        Sql("INSERT INTO OITM (ItemCode, ItemName, DfltWH, OnHand) VALUES ('MC6', 'Vinho', 'W7', 0)")
        Sql("INSERT INTO OITT (Code, Qauntity) VALUES ('PF6', 2)")
        ' The bill of materials yields 2 of PF6 from 6 of MC6, which is 3 per unit.
        Sql("INSERT INTO ITT1 (Father, Code, Quantity, Warehouse) VALUES ('PF6', 'MC6', 6, 'W7')")
        ' Series 6301's next number, 630, becomes the new order's DocNum.
        Sql("INSERT INTO NNM1 (Series, ObjectCode, SeriesName, NextNumber) VALUES (6301, '202', 'T6-PLAN', 630)")
        Using f As FormSolretor1Planeamento = Abre("ExpedToolStripMenuItem_Click", "FormSolretor1Planeamento"), r As New Responde
            f.TextBoxCodArtigo.Text = "PF6"
            ' Pressing Enter loads the default warehouse W7 and the components at 6 / 2 = 3 each.
            Corre(f, "TextBoxCodArtigo_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
            Assert.Equal("W7", f.TextBoxArmazem1.Text)
            Assert.Equal(3.0, CDbl(f.DataGridViewComponentes.Rows(0).Cells("Qtd").Value))
            f.TextBoxQtdArtigo.Text = "10"
            f.ComboBoxSeries.Text = "T6-PLAN"
            ' For 10 units, 3 × 10 = 30 of MC6 are planned, and the order is created with status
            ' R.
            Corre(f, "Button13_Click", Nothing, EventArgs.Empty)
            Assert.Equal("R", Sql("SELECT Status FROM OWOR WHERE DocNum = 630 AND Series = 6301 AND ItemCode = 'PF6' AND Warehouse = 'W7'"))
            Assert.Equal(30.0, CDbl(Sql("SELECT L.PlannedQty FROM WOR1 L INNER JOIN OWOR O ON O.DocEntry = L.DocEntry WHERE O.DocNum = 630 AND L.ItemCode = 'MC6'")))
            f.TextBoxNumOrdProd.Text = "630"
            Corre(f, "Button2_Click", Nothing, EventArgs.Empty)
            Assert.Equal("L", Sql("SELECT Status FROM OWOR WHERE DocNum = 630"))
        End Using
    End Sub

    <Fact>
    Public Sub EntradaComValidadePassadaERecusada()
        Using r As New Responde
            ' An expiry of yesterday must block the save, leaving the timer off; an expiry of
            ' tomorrow lets the save through.
            For Each caso In {(Today.AddDays(-1), False), (Today.AddDays(1), True)}
                ' The form is filled field by field with no database order behind it, so the two
                ' cases differ only in the expiry date.
                Using f As New FormSolretor1Entradas
                    f.TextBoxSolretorNossaEncomenda.Text = "1"
                    f.LabelSolretorQtdEnc.Text = "100" : f.LabelSolretorQtdSat.Text = "0" : f.LabelSolretorQtdPend.Text = "100"
                    f.ComboBoxSolretorTiposDocumento.Items.Add("Guia") : f.ComboBoxSolretorTiposDocumento.SelectedIndex = 0
                    f.TextBoxSolretorNumDocumento.Text = "G1" : f.LabelSolretorCodigoArtigo.Text = "MP" : f.TextBoxSolretorArmazemDestino.Text = "A6"
                    f.TextBoxSolretorLoteFor.Text = "L1" : f.TextBoxSolretorQtdSSCC.Text = "5" : f.TextBoxGrau.Text = "0"
                    f.DateTimePickerSolretorDataValidade.Value = caso.Item1
                    Corre(f, "Button1_Click_1", Nothing, EventArgs.Empty)
                    Assert.Equal(caso.Item2, f.TimerEtiquetasMultiplas.Enabled)
                End Using
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PesagemComEntradaFalhadaDesfazTudo()
        Prepara()
        Using f = OrdemProducao(6202, "PA6B", "CP6B"), r As New Responde
            ' Without the product's item record, the receipt of the weighed product fails.
            Sql("DELETE FROM OITM WHERE ItemCode = 'PA6B'")
            Corre(f, "ButtonSolretorPrint_Click", Nothing, EventArgs.Empty)
            Dim sscc = f.LabelSolretorGeral00SSCC.Text
            ' An SSCC was still assigned, yet neither posting remains, IssuedQty stays 0 and the
            ' pallet keeps its 50: the issue and the receipt are undone together.
            Assert.NotEqual("", sscc)
            Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM OIGE WHERE Comments = @p0", sscc)))
            Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM OIGN WHERE Comments = @p0", sscc)))
            Assert.Equal(0.0, CDbl(Sql("SELECT IssuedQty FROM WOR1 WHERE DocEntry = 6202")))
            Assert.Equal(50.0, CDbl(Sql("SELECT fltM2003QtdActual FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = 'P6202'")))
            ' The new SSCC is flagged as deleted and logged with reason id 1.
            Assert.True(CBool(Sql("SELECT bitM2003Eliminado FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @p0", sscc)))
            Assert.Equal(1, CInt(Sql("SELECT intM2022IdMotivo FROM USR_Solretor2_M2022_SSCCProdEliminados WHERE strM2022SSCC = @p0", sscc)))
        End Using
    End Sub

    <Fact>
    Public Sub NumeracaoInternaDaEntradaSegueAUltimaGravada()
        Prepara()
        Dim cab As New Obj_SolretorMovFornecedorCab
        ' Grava saves one header inside its own transaction, commits or rolls it back, and returns
        ' numero as NovoBDMovCab left it after being given 0 or a number.
        Dim Grava = Function(numero As Integer, confirma As Boolean) As Integer
                        Using con As New SqlConnection(Class_SolretorGlobais.conecçao)
                            con.Open()
                            Dim t = con.BeginTransaction()
                            Dim id As Integer
                            cab.NovoBDMovCab(id, 76, numero, "GR", "1", "F6", "01-02-2027 10:00:00", "op6", "", 0, "01-02-2027 10:00:00", con, t)
                            If confirma Then t.Commit() Else t.Rollback()
                        End Using
                        Return numero
                    End Function
        ' Traced: the first commit gets 1; a rolled-back save is given 2 but leaves no row; the
        ' next commit gets 2 again, because numbering follows the last saved row; an explicit 2
        ' stays 2. That leaves two rows.
        Assert.Equal(1, Grava(0, True))
        Assert.Equal(2, Grava(0, False))
        Assert.Equal(2, Grava(0, True))
        Assert.Equal(2, Grava(2, True))
        Assert.Equal(2, CInt(Sql("SELECT COUNT(*) FROM USR_Solretor2_M2001_MovimentosEntrada_Cab WHERE intM2001IdTipoDocumentoInterno = 76")))
    End Sub

End Class
