' Covers printer choice, article and GTIN maintenance, palletising labels and SSCC reprint,
' checking both the label forms and the database rows behind them. Artigo seeds an article with
' one GTIN and sets the prefixes, so every SSCC built here is 3, 560, 1234, a 9-digit serial and a
' check digit. Lote drives the label form's timers by hand, reading each label before its print
' tick runs. Impressos and EsperaImpressos compare the print count before and after.
Imports System.Data.SqlClient
Imports System.Reflection

' J7 printer choice, J9 articles and GTINs, J10 palletising labels, J11 SSCC lookup and reprint.
Public Class EtiquetasTests




    ''' <summary>
    ''' Wraps calculaCheckDiditSSCC, which hands the digit back through its ByRef second argument.
    ''' </summary>
    Private Shared Function Digito(corpo As String) As Integer
        Dim d As Integer
        Call New obj_SolretorMovSSCC().calculaCheckDiditSSCC(corpo, d)
        Return d
    End Function



    ' The article and GTIN the palletising tests label.
    Private Shared Sub Artigo(codigo As String, gtin As String)
        TestDb.Liga()
        Sql("INSERT INTO USR_Solretor2_T2019_Artigos (StrCodigo, StrDescricao, StrCodInt, StrEAN13) VALUES (@p0, 'Ovos classe L', 'INT-7', '5601234000017')", codigo)
        ' The GTIN row gives 12 units per box and 40 per pallet; 40 is the quantity the
        ' palletising test expects on each SSCC.
        Sql("INSERT INTO USR_Solretor2_T2020_GTIN (StrCodArtigo, StrGTIN, FltQtdCX, FltQtdPalete) VALUES (@p0, @p1, 12, 40)", codigo, gtin)
        Class_SolretorGlobais.CodPaisEAN = "560" : Class_SolretorGlobais.CodRegCodipor = "1234"
    End Sub

    <Fact>
    Public Sub EscolhaDeImpressoraListaAsDoCupsEGuardaAEscolha()
        Dim reg As New Obj_SolretorRegistry
        ' Clearing the stored default first means the later read proves that this run saved the
        ' choice.
        reg.Actualiza("PrintDefault", "")
        Dim lista = Global.RENLENO.My.MyProject.Forms.FormSolretor2ListaBotoes2
        Dim nomes As New List(Of String)
        ' The list form opens while the menu handler runs; on Shown this handler records every
        ' button caption and then clicks PDF.
        AddHandler lista.Shown, Sub()
                                    Dim botoes = lista.FlowLayoutPanelSolretorListaBotoes.Controls.OfType(Of Button)()
                                    nomes.AddRange(botoes.Select(Function(b) b.Text))
                                    botoes.First(Function(b) b.Text = "PDF").PerformClick()
                                End Sub
        Clica(New FormSolretor0Principal, "SelecionarImpressoraToolStripMenuItem_Click")

        Assert.Contains("PDF", nomes)
        Dim guardada As String = ""
        reg.Consulta("PrintDefault", guardada)
        Assert.Equal("PDF", guardada)
        ' Besides the registry value, the system default reported by lpstat -d must now name PDF.
        Assert.Contains("PDF", Process.Start(New ProcessStartInfo("lpstat", "-d") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd())
    End Sub

    <Fact>
    Public Sub ArtigoNovoComGtinEditaNavegaRecusaEan13CurtoEEliminaSemApagar()
        TestDb.Liga()
        Dim f As New FormSolretorArtigos
        f.TextBoxSolretorArtigoCodigo.Text = "OV-J9"
        f.TextBoxSolretorArtigoDescricao.Text = "Ovos J9"
        f.TextBoxSolretorArtigoEAN13.Text = "5601234000024"
        f.LimpaGrelhaGTIN()
        ' The first cell is left empty; the row gives the GTIN, 6 per box and 120 per pallet.
        f.DataGridViewGTIN.Rows.Add(Nothing, "15601234000021", 6, 120)
        Clica(f, "Button4_Click")
        Dim id = CInt(Sql("SELECT MAX(IntId) FROM USR_Solretor2_T2019_Artigos WHERE StrCodigo = 'OV-J9'"))
        Assert.Equal(120.0, CDbl(Sql("SELECT FltQtdPalete FROM USR_Solretor2_T2020_GTIN WHERE StrCodArtigo = 'OV-J9'")))

        ' Button7 brings back the article just saved, including its GTIN grid. After the edit,
        ' Button6 moves to the lowest Id not marked deleted.
        Clica(f, "Button7_Click")
        Assert.Equal("OV-J9", f.TextBoxSolretorArtigoCodigo.Text)
        Assert.Equal("15601234000021", f.DataGridViewGTIN.Item("GTIN", 0).Value)
        f.TextBoxSolretorArtigoDescricao.Text = "Ovos J9 editado"
        Clica(f, "Button4_Click")
        Assert.Equal("Ovos J9 editado", Sql("SELECT StrDescricao FROM USR_Solretor2_T2019_Artigos WHERE IntId = @p0", id))
        Clica(f, "Button6_Click")
        Assert.Equal(CInt(Sql("SELECT MIN(IntId) FROM USR_Solretor2_T2019_Artigos WHERE BitEliminado IS NULL")), CInt(f.TextBoxSolretorArtigoID.Text))

        Clica(f, "Button7_Click")
        ' A 12-digit EAN13 is refused with exactly one message box and nothing is written, so the
        ' stored EAN13 keeps its 13 digits.
        f.TextBoxSolretorArtigoEAN13.Text = "560123400002"
        f.TextBoxSolretorArtigoDescricao.Text = "não gravar"
        Using d As New Dialogos
            Clica(f, "Button4_Click")
            Assert.Single(d.Titulos)
        End Using
        Assert.Equal("5601234000024", Sql("SELECT StrEAN13 FROM USR_Solretor2_T2019_Artigos WHERE IntId = @p0", id))

        Using d As New Dialogos
            Clica(f, "ButtonSolretorEliminaArtigo_Click")
        End Using
        ' Deleting only sets BitEliminado on the row, and navigating no longer reaches it.
        Assert.True(CBool(Sql("SELECT BitEliminado FROM USR_Solretor2_T2019_Artigos WHERE IntId = @p0", id)))
        Clica(f, "Button7_Click")
        Assert.NotEqual("OV-J9", f.TextBoxSolretorArtigoCodigo.Text)
    End Sub

    ' Runs one print order through the form's timer, tick by tick, printing each label the form shows; gives what each label read.
    Private Shared Function Lote(f As FormSolretor3CriaEtiquetas, leitura As Func(Of String)) As List(Of String)
        Dim lidos As New List(Of String)
        ' Each timer is paired with the name of its own Tick handler: pallet label, box label and
        ' small label.
        Dim impressao As New Dictionary(Of Timer, String) From {{f.TimerPrintEtiq1, "TimerPrint_Tick"}, {f.TimerPrintEtiq2, "Timeretiquetapequena_Tick"}, {f.TimerPrintEtiq3, "TimerPrintEtiq3_Tick"}}
        Using d As New Dialogos
            Clica(f, "ButtonSolretorEtiquetaPrint_Click")
            ' At most 20 rounds, so a timer that never stops ends the loop and fails the assert
            ' below instead of hanging. Each round ticks the batch timer, then reads the label and
            ' runs the tick of every print timer left enabled. That list is copied first because
            ' the ticks change Enabled.
            For i = 1 To 20
                If Not f.TimerEtiquetasMultiplas.Enabled Then Exit For
                Clica(f, "TimerEtiquetasMultiplas_Tick")
                For Each t In impressao.Where(Function(k) k.Key.Enabled).ToList()
                    lidos.Add(leitura())
                    Clica(f, t.Value)
                Next
            Next
            Assert.Empty(d.Titulos)
        End Using
        Assert.False(f.TimerEtiquetasMultiplas.Enabled)
        Return lidos
    End Function

    <Fact>
    Public Sub PaletizacaoImprimePaletesComSsccCaixasERotulosEmLote()
        Artigo("OV-J10", "05601234000014")
        Class_SolretorGlobais.GlobalUtilizador = "paletes"
        Dim f As New FormSolretor3CriaEtiquetas
        f.ComboBoxSolretorEtiquetaCodArt.Text = "OV-J10"
        Corre(f, "CarregaArtigo")
        f.Controls.Find("ComboBoxSolretorEtiquetaGTIN", True)(0).Text = "05601234000014"
        Corre(f, "CarregaGTIN")
        f.ComboBoxSolretorEtiquetaLote.Text = "L2601"
        f.DateTimePickerSolretorEtiqueta.Value = Now.AddDays(28)
        f.TextBoxEtiq1QtdPal.Text = "40"
        f.TextBoxSolretorRequisicao.Text = "R77"
        f.TextBoxSolretorEtiqNomeCliente.Text = "Cliente J10"
        ' Two SSCCs of 40 each, for requisition R77.
        f.TextBoxEtiq1QtdSSCC.Text = "2"
        Dim antes = Impressos()
        Dim forms = Global.RENLENO.My.MyProject.Forms

        Clica(f, "ButtonPal_Click")
        Dim paletes = Lote(f, Function() forms.FormSolretor9Etiqueta1.LabelSolretorSSCC.Text & " " & forms.FormSolretor9Etiqueta1.BarcodeProfessional1.Code & " " & forms.FormSolretor9Etiqueta1.LabelSolretorLote.Text)
        Assert.Equal(2, paletes.Distinct().Count())
        For Each lida In paletes
            Dim sscc = lida.Split(" "c)(0)
            ' Each pallet label reads the SSCC, a barcode of 00 followed by the same SSCC, and the
            ' lot. For example, 356012340000000017 reads as "356012340000000017
            ' 00356012340000000017 L2601".
            Assert.Equal(sscc & " 00" & sscc & " L2601", lida)
            Assert.Matches("^35601234\d{10}$", sscc)
            Assert.Equal(Digito(sscc.Substring(0, 17)).ToString(), sscc.Substring(17))
            Assert.Equal("OV-J10", Sql("SELECT strM2003ArtigoCodigo FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @p0", sscc))
            Assert.Equal(40.0, CDbl(Sql("SELECT fltM2003QtdActual FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @p0", sscc)))
        Next

        Clica(f, "ButtonCx_Click")
        f.TextBoxEtiq2QtdPorCX.Text = "12"
        f.TextBoxEtiq2CXQtdCx.Text = "2"
        ' The box barcode joins the GTIN after 01, 00 after 20, the lot after 10 and the expiry as
        ' yyMMdd after 15, each group led by the Ê marker. Two boxes give two identical codes.
        Dim caixa = "Ê0105601234000014Ê2000Ê10L2601Ê15" & Format(f.DateTimePickerSolretorEtiqueta.Value, "yyMMdd")
        Assert.Equal({caixa, caixa}, Lote(f, Function() forms.FormSolretor9Etiqueta2.BarcodeProfessional4.Code))

        Clica(f, "ButtonEtiqPequena_Click")
        f.TextBoxEtiq3Qtd.Text = "12"
        f.TextBoxEtiq3NCx.Text = "1"
        f.TextBoxEtiq3QtdCaixas.Text = "2"
        ' One small label per box, numbered 1 / 2 and 2 / 2.
        Assert.Equal({"1 / 2", "2 / 2"}, Lote(f, Function() forms.FormSolretor9Etiqueta3.LabelEtiqRotNCx.Text & " / " & forms.FormSolretor9Etiqueta3.LabelEtiqRotNCxTotal.Text))
        ' Six jobs in all reach the printer: two pallets, two boxes and two small labels.
        EsperaImpressos(antes + 6)
    End Sub

    <Fact>
    Public Sub ReimpressaoEncontraOSsccGuardadoEImprimeAEtiquetaGrande()
        Artigo("OV-J11", "05601234000038")
        Dim sscc As String = ""
        ' NovoSSCC stores the pallet and returns its code through sscc; among the arguments are
        ' lot L11, quantity 40 and requisition R11.
        Call New obj_SolretorMovSSCC().NovoSSCC("OV-J11", "Ovos J11", 0, Format(Now, "MM-dd-yyyy HH:mm:ss"), sscc, "05601234000038", "", "", "", "L11", "", "", "", "261231", "", "12-31-2026 00:00:00", "", "", "00", "", "", 40, "", "", "", "", "", "", 480, "", "R11", "", "", "", "", "", 40, 0, 40, 480, 12, 1, 1, 0, Format(Now, "MM-dd-yyyy HH:mm:ss"), "reimpressao", False, "", "", "", "", False, "1", "")
        Dim id = CInt(Sql("SELECT intM2003IdCabSSCC FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @p0", sscc))
        ' The serial is the row's Id padded to 9 digits. For example, Id 1 gives the body
        ' 35601234000000001 and check digit 7.
        Dim corpo = "35601234" & id.ToString("000000000")
        Assert.Equal(corpo & Digito(corpo), sscc)

        Dim f As New FormSolretor9EtiquetaReimprimir
        f.TextBoxSolretorSSCCConsulta.Text = sscc
        ' Setting the search text alone fills these labels from the stored pallet.
        Assert.Equal("OV-J11", f.LabelSolretorCodArtigo.Text)
        Assert.Equal("L11", f.LabelSolretorLote.Text)
        Assert.Equal("261231", f.LabelSolretorDataValidade.Text)
        Assert.Equal("40", f.LabelSolretorQtd.Text)
        Assert.Equal(sscc, f.LabelSolretorCodBarSSCC.Text)

        Dim antes = Impressos()
        Dim responde As New Timer With {.Interval = 100}
        ' This timer answers No to any question the reprint raises.
        AddHandler responde.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(m) m.Modal).ToList().ForEach(Sub(m) m.DialogResult = DialogResult.No)
        responde.Start()
        Clica(f, "ButtonReimprime_Click")
        responde.Stop()
        Dim etiqueta = Global.RENLENO.My.MyProject.Forms.FormSolretor9Etiqueta1
        Assert.Equal("Ê00" & sscc, etiqueta.BarcodeProfessional1.Code)
        Assert.Equal("OV-J11", etiqueta.LabelSolretorCodArtigo.Text)
        ' The reprint fills the large label and starts TimerPrint; one tick must send exactly one
        ' job.
        Assert.True(f.TimerPrint.Enabled)
        Clica(f, "TimerPrint_Tick")
        EsperaImpressos(antes + 1)
    End Sub

    <Fact>
    Public Sub DigitoDeControloDoSsccSegueOGs1()
        ' The check digit weights the 17 digits 3 and 1 alternately from the rightmost, and brings
        ' the sum up to a multiple of 10. 37610425002123456 sums to 101, giving 9;
        ' 35601234000000001 sums to 53, giving 7; all zeros give 0.
        Assert.Equal(9, Digito("37610425002123456"))
        Assert.Equal(7, Digito("35601234000000001"))
        Assert.Equal(0, Digito("00000000000000000"))
    End Sub
End Class
