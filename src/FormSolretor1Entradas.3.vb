' Runs the reset side of the goods-receipt entry form: on load it maximizes the form, empties the
' order-lines panel, resets the header fields, and sets the date and series. Two reset routines
' clear the form: one clears only the fields of the current article line, the other clears the
' supplier header and article fields together. Clicking or focusing the order box wipes the whole
' receipt, locks the line inputs, re-enables document entry, clears encIntegrada and then calls
' ListaEncomendas. Clicks on several text boxes open the on-screen keyboard when Teclado is True.
Imports System.Data.OleDb
Imports Interop

Partial Public Class FormSolretor1Entradas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The panel is emptied before the field reset, so no line controls from an earlier state
    ''' remain.
    ''' </summary>
    Private Sub FormSolretor1Entradas_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized

        Me.FlowLayoutPanelSolretorLinhasEncomenda.Controls.Clear()

        Me.FormEntradasLimpaValores()

        DateTimePickerSolretor.Value = Now()
        ' Copies the shared Serie value into the series combo.
        cbSerie.Text = Serie
    End Sub

    ''' <summary>
    ''' Keeps the supplier header and clears only the current article line, including deposit,
    ''' supplier lot, expiry date and line number, which FormEntradasLimpaValores leaves alone.
    ''' </summary>
    Public Sub FormEntradasLimpavaloresArtigo()
        Me.LabelSolretorCodigoArtigo.Text = ""
        Me.LabelSolretorLoteInterno.Text = ""
        Me.LabelSolretorQtdEnc.Text = ""
        Me.LabelSolretorQtdSat.Text = ""
        Me.LabelSolretorQtdPend.Text = ""
        Me.LabelSolretorDescrição.Text = ""
        Me.LabelSolretorIdLinEnc.Text = ""
        Me.LabelSolretorPreçoUn.Text = ""
        Me.LabelSolretorDesc1.Text = ""
        Me.LabelSolretorDesc2.Text = ""
        Me.LabelSolretorDesc3.Text = ""
        Me.LabelSolretorCodTaxaIva.Text = ""
        Me.LabelSolretorTaxaIva.Text = ""
        Me.TextBoxSolretorDeposito.Text = ""
        Me.TextBoxSolretorLoteFor.Text = ""
        Me.TextBoxSolretorArmazemDestino.Text = ""
        ' The label-quantity box always goes back to 1, never to empty.
        Me.TextBoQtdEtiq.Text = "1"
        ' Assigns a date-only string that is implicitly converted back to a Date, so the picker
        ' shows today with the time dropped.
        Me.DateTimePickerSolretorDataValidade.Value = Format(Now(), "dd-MM-yyyy")
        ' The integer 0 is implicitly converted to the text "0".
        Me.LabelSolretorNumLinha.Text = 0
    End Sub
    ''' <summary>
    ''' Clears the supplier and article fields together and sets the grade to "0", but leaves the
    ''' deposit, supplier lot, expiry date and line number as they are.
    ''' </summary>
    Public Sub FormEntradasLimpaValores()
        Me.LabelSolretorNomeFornecedor.Text = ""
        Me.LabelSolretorMoradaLin1.Text = ""
        Me.LabelSolretorMoradaLin2.Text = ""
        Me.LabelSolretorCodigoPostal.Text = ""
        Me.LabelSolretorDataEntrega.Text = ""
        Me.LabelSolretorCodigoArtigo.Text = ""
        Me.LabelSolretorLoteInterno.Text = ""
        Me.LabelSolretorQtdEnc.Text = ""
        Me.LabelSolretorQtdSat.Text = ""
        Me.LabelSolretorQtdPend.Text = ""
        Me.LabelSolretorDescrição.Text = ""
        Me.TextBoxSolretorArmazemDestino.Text = ""
        Me.TextBoQtdEtiq.Text = "1"
        Me.LabelSolretorIdLinEnc.Text = ""
        Me.LabelSolretorPreçoUn.Text = ""
        Me.LabelSolretorDesc1.Text = ""
        Me.LabelSolretorDesc2.Text = ""
        Me.LabelSolretorDesc3.Text = ""
        Me.LabelSolretorCodTaxaIva.Text = ""
        Me.LabelSolretorTaxaIva.Text = ""
        Me.TextBoxNumFornecedor.Text = ""
        Me.TextBoxGrau.Text = "0"

    End Sub


    ''' <summary>
    ''' One handler serves six text boxes; the keyboard form is modal, so the handler waits here
    ''' until it closes.
    ''' </summary>
    Private Sub TextBoxSolretorMatricula_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorMatricula.MouseClick, TextBoxSolretorNumDocumento.MouseClick, TextBoxSolretorLoteFor.MouseClick, TextBoxSolretorQtdSSCC.MouseClick, TextBoxSolretorDeposito.MouseClick, TextBoxGrau.MouseClick
        If Teclado = True Then
            Dim FormKeyboard As New FormSolretor2Keyboard
            FormKeyboard.ShowDialog()
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Clears the order number, both panels and the entry and header ids, and re-enables document
    ''' entry.
    ''' </summary>
    Private Sub LimpaValoresEncomenda()
        Me.TextBoxSolretorNossaEncomenda.Text = ""
        Me.FlowLayoutPanelSolretorSSCCRecepcionados.Controls.Clear()
        Me.FlowLayoutPanelSolretorLinhasEncomenda.Controls.Clear()
        Me.LabelSolretorNumEntrada.Text = 0
        Me.LabelSolretorIdCab.Text = 0
        Me.TextBoxSolretorNumDocumento.Text = ""
        Me.TextBoxSolretorMatricula.Enabled = True
        Me.TextBoxSolretorNumDocumento.Enabled = True
        Me.ComboBoxSolretorTiposDocumento.Enabled = True
    End Sub
    ''' <summary>
    ''' Handles both Click and GotFocus, so reaching the box by keyboard focus wipes the receipt
    ''' just as a click does.
    ''' </summary>
    Private Sub TextBoxSolretorNossaEncomenda_Click(sender As System.Object, e As System.EventArgs) Handles TextBoxSolretorNossaEncomenda.Click, TextBoxSolretorNossaEncomenda.GotFocus
        Me.TextBoxSolretorNossaEncomenda.Text = ""
        Me.FlowLayoutPanelSolretorSSCCRecepcionados.Controls.Clear()
        Me.FlowLayoutPanelSolretorLinhasEncomenda.Controls.Clear()
        Me.LabelSolretorNumEntrada.Text = 0

        Me.TextBoxSolretorLoteFor.Text = ""
        Me.TextBoxSolretorDeposito.Text = ""
        Me.DateTimePickerSolretorDataValidade.Value = Format(Now(), "dd-MM-yyyy")
        Me.LabelSolretorObs.Text = ""
        ' Locks the lot, expiry, quantity, deposit, destination, grade and location inputs while
        ' no order is loaded.
        Me.TextBoxSolretorLoteFor.Enabled = False
        Me.DateTimePickerSolretorDataValidade.Enabled = False
        Me.TextBoxSolretorQtdSSCC.Enabled = False
        Me.TextBoxSolretorDeposito.Enabled = False
        Me.TextBoxSolretorArmazemDestino.Enabled = False
        Me.TextBoxGrau.Enabled = False
        Me.TextBoxGrau.Enabled = False
        Me.ComboBoxLocalizacao.Enabled = False

        Me.LabelSolretorNumFornecedor.Text = 0
        Me.TextBoxSolretorMatricula.Text = ""
        Me.TextBoxSolretorNumDocumento.Text = ""
        ' Sets a single space, not an empty string.
        Me.ComboBoxSolretorTiposDocumento.Text = " "
        Me.LabelSolretorObs.BackColor = Color.Transparent

        Me.TextBoxSolretorMatricula.Enabled = True
        Me.TextBoxSolretorNumDocumento.Enabled = True
        Me.ComboBoxSolretorTiposDocumento.Enabled = True

        encIntegrada = False

        ' Runs after the local clears and before ListaEncomendas, so the list call starts from
        ' empty fields.
        FormEntradasLimpaValores()
        ListaEncomendas()
    End Sub

End Class
