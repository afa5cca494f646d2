' Fills three label forms held under RENLENO (FormSolretor9Etiqueta1, 2 and 3) from the values
' shown on this form, and prints each one from a one-shot timer. CriaEtiq1, CriaEtiq2 and
' CriaEtiq3 blank the target form's text fields, copy this form's labels and inputs into them, and
' compose barcode strings. CheckBox1 decides, for every label, whether the expiry picker or the
' production picker supplies the date. TextChanged handlers mirror typed values into on-screen
' labels that the builders later read. The three selector buttons keep exactly one of etiqueta_CX,
' etiqueta_SSCC and etiqueta_Rotulo set, and each print tick resets the shared QtdEtiqPorSSCC to 1
' after a print that does not throw.
Partial Public Class FormSolretor3CriaEtiquetas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds label 1 by first blanking its text fields, so no value from a previous label
    ''' survives, then copying article, date, lot, quantities and SSCC from this form and composing
    ''' its three barcode strings.
    ''' </summary>
    Private Sub CriaEtiq1()

        RENLENO.FormSolretor9Etiqueta1.BackColor = Color.White

        RENLENO.FormSolretor9Etiqueta1.LabelSolretorCodArtigo.Text = ""
        RENLENO.FormSolretor9Etiqueta1.LabelSolretorDataValidade.Text = ""
        RENLENO.FormSolretor9Etiqueta1.LabelSolretorDescritivo.Text = ""
        RENLENO.FormSolretor9Etiqueta1.LabelSolretorEtiqCodInterno.Text = ""
        RENLENO.FormSolretor9Etiqueta1.LabelSolretorEncomenda.Text = ""
        RENLENO.FormSolretor9Etiqueta1.LabelSolretorGTIN.Text = ""
        RENLENO.FormSolretor9Etiqueta1.LabelSolretorLote.Text = ""
        RENLENO.FormSolretor9Etiqueta1.LabelSolretorQtd.Text = ""
        RENLENO.FormSolretor9Etiqueta1.LabelSolretorRequisicao.Text = ""
        RENLENO.FormSolretor9Etiqueta1.LabelSolretorSSCC.Text = ""
        RENLENO.FormSolretor9Etiqueta1.LabelEtiqCXNum.Text = ""
        RENLENO.FormSolretor9Etiqueta1.LabelSolretorEstado.Text = ""

        RENLENO.FormSolretor9Etiqueta1.LabelSolretorCodArtigo.Text = LabelScrEtiq1CodArtigo.Text

        ' CheckBox1 picks the date. When unchecked, the label uses the expiry picker, the caption
        ' Validade: and prefix 15 in the barcode. When checked, it uses the production picker,
        ' Produção: and prefix 11. The printed text is in yyyy-MM-dd form, while the barcode gets
        ' the six-digit yyMMdd form.
        If CheckBox1.Checked = False Then

            RENLENO.FormSolretor9Etiqueta1.LabelSolretorDataValidade.Text = Format((DateTimePickerSolretorEtiqueta.Value), "yyyy-MM-dd")
            RENLENO.FormSolretor9Etiqueta1.Label7.Text = "Validade:"
            ' After the date, the barcode adds prefix 37 with the quantity label and prefix 400
            ' with the requisition label. The Ê and Ë characters go to the barcode control exactly
            ' as written, so keep them intact when editing.
            RENLENO.FormSolretor9Etiqueta1.BarcodeProfessional2.Code = "Ê" & "15" & Format((DateTimePickerSolretorEtiqueta.Value), "yyMMdd") & "Ê" & "37" & LabelScrEtiq1Qtd.Text & "Ë" & "400" & LabelScrEtiq1Requisicao.Text

        Else

            RENLENO.FormSolretor9Etiqueta1.LabelSolretorDataValidade.Text = Format((DateTimePickerProducao.Value), "yyyy-MM-dd")
            RENLENO.FormSolretor9Etiqueta1.Label7.Text = "Produção:"
            RENLENO.FormSolretor9Etiqueta1.BarcodeProfessional2.Code = "Ê" & "11" & Format((DateTimePickerProducao.Value), "yyMMdd") & "Ê" & "37" & LabelScrEtiq1Qtd.Text & "Ë" & "400" & LabelScrEtiq1Requisicao.Text

        End If

        RENLENO.FormSolretor9Etiqueta1.LabelSolretorDescritivo.Text = LabelScrEtiq1Descritivo.Text
        RENLENO.FormSolretor9Etiqueta1.LabelSolretorEtiqCodInterno.Text = LabelScrEtiq1CodInterno.Text
        RENLENO.FormSolretor9Etiqueta1.LabelSolretorEncomenda.Text = TextBoxSolretorEtiqRemessa.Text
        RENLENO.FormSolretor9Etiqueta1.LabelSolretorGTIN.Text = LabelScrEtiq1GTIN.Text
        ' Only the displayed lot is upper-cased. The barcode built further down takes
        ' LabelScrEtiq1Lote.Text as it stands.
        RENLENO.FormSolretor9Etiqueta1.LabelSolretorLote.Text = UCase(LabelScrEtiq1Lote.Text)
        ' The printed quantity is read from TextBoxEtiq1QtdPal, while the barcode above reads
        ' LabelScrEtiq1Qtd.
        RENLENO.FormSolretor9Etiqueta1.LabelSolretorQtd.Text = TextBoxEtiq1QtdPal.Text
        RENLENO.FormSolretor9Etiqueta1.LabelSolretorRequisicao.Text = TextBoxSolretorRequisicao.Text
        RENLENO.FormSolretor9Etiqueta1.LabelSolretorSSCC.Text = LabelScrEtiq1SSCC.Text

        If CheckBox2.Checked = False Then

            ' The SSCC barcode is the SSCC label text with 00 in front.
            RENLENO.FormSolretor9Etiqueta1.BarcodeProfessional1.Code = "00" & LabelScrEtiq1SSCC.Text
        Else

            RENLENO.FormSolretor9Etiqueta1.BarcodeProfessional1.Code = "00" & LabelScrEtiq1SSCC.Text

        End If

        ' Third barcode: prefix 02 with the GTIN, 20 with the product variant, then 10 with the
        ' lot.
        RENLENO.FormSolretor9Etiqueta1.BarcodeProfessional3.Code = "02" & LabelScrEtiq1GTIN.Text & "20" & TextBoxSolretorVarianteProd.Text & "Ê" & "10" & LabelScrEtiq1Lote.Text

        RENLENO.FormSolretor9Etiqueta1.LabelEtiqCXNum.Text = LabelScrEtiq1Num.Text
        RENLENO.FormSolretor9Etiqueta1.LabelSolretorEstado.Text = LabelScrEtiq1Estado.Text
        ' The customer-name and SSCC-date fields are not blanked at the top of the method; they
        ' are simply overwritten here. The SSCC date is always today's date in dd-MM-yyyy form,
        ' whatever CheckBox1 says.
        RENLENO.FormSolretor9Etiqueta1.LabelSolretorNomeCliente.Text = TextBoxSolretorEtiqNomeCliente.Text

        RENLENO.FormSolretor9Etiqueta1.LabelSolretorDataSSCC.Text = Format(Now, "dd-MM-yyyy")

    End Sub

    ''' <summary>
    ''' Builds label 2 the same way as label 1 but with a single barcode: 01 with the GTIN, 20 with
    ''' the variant, 10 with the lot, then the chosen date under 15 or 11, each segment preceded by
    ''' the Ê character.
    ''' </summary>
    Private Sub CriaEtiq2()

        RENLENO.FormSolretor9Etiqueta2.BackColor = Color.White

        RENLENO.FormSolretor9Etiqueta2.LabelEtiqCXCodArtigo.Text = ""
        RENLENO.FormSolretor9Etiqueta2.LabelEtiqCX_Validade.Text = ""
        RENLENO.FormSolretor9Etiqueta2.LabelEtiqCxDescricao.Text = ""
        RENLENO.FormSolretor9Etiqueta2.LabelEtiqCxCodInterno.Text = ""
        RENLENO.FormSolretor9Etiqueta2.LabelEtiqCXGTIN.Text = ""
        RENLENO.FormSolretor9Etiqueta2.LabelEtiqCxLote.Text = ""
        RENLENO.FormSolretor9Etiqueta2.LabelEtiqCxQtd.Text = ""
        RENLENO.FormSolretor9Etiqueta2.LabelEtiqCXRequisicao.Text = ""
        RENLENO.FormSolretor9Etiqueta2.LabelEtiqCXEstado.Text = ""

        RENLENO.FormSolretor9Etiqueta2.LabelEtiqCXCodArtigo.Text = LabelScrEtiq1CodArtigo.Text

        If CheckBox1.Checked = False Then

            RENLENO.FormSolretor9Etiqueta2.LabelEtiqCX_Validade.Text = Format((DateTimePickerSolretorEtiqueta.Value), "yyyy-MM-dd")
            RENLENO.FormSolretor9Etiqueta2.Label35.Text = "Validade:"
            RENLENO.FormSolretor9Etiqueta2.BarcodeProfessional4.Code = "Ê" & "01" & LabelScrEtiq1GTIN.Text & "Ê" & "20" & TextBoxSolretorVarianteProd.Text & "Ê" & "10" & LabelScrEtiq1Lote.Text & "Ê" & "15" & Format((DateTimePickerSolretorEtiqueta.Value), "yyMMdd")

        Else

            RENLENO.FormSolretor9Etiqueta2.LabelEtiqCX_Validade.Text = Format((DateTimePickerProducao.Value), "yyyy-MM-dd")
            RENLENO.FormSolretor9Etiqueta2.Label35.Text = "Produção:"
            RENLENO.FormSolretor9Etiqueta2.BarcodeProfessional4.Code = "Ê" & "01" & LabelScrEtiq1GTIN.Text & "Ê" & "20" & TextBoxSolretorVarianteProd.Text & "Ê" & "10" & LabelScrEtiq1Lote.Text & "Ê" & "11" & Format((DateTimePickerProducao.Value), "yyMMdd")

        End If

        RENLENO.FormSolretor9Etiqueta2.LabelEtiqCxDescricao.Text = LabelScrEtiq1Descritivo.Text
        RENLENO.FormSolretor9Etiqueta2.LabelEtiqCxCodInterno.Text = LabelScrEtiq1CodInterno.Text
        RENLENO.FormSolretor9Etiqueta2.LabelEtiqCXGTIN.Text = LabelScrEtiq1GTIN.Text
        RENLENO.FormSolretor9Etiqueta2.LabelEtiqCxLote.Text = UCase(LabelScrEtiq1Lote.Text)
        ' The state letter is read from LabelEtiqCXEstado, which TextBoxEtiqQtdPorCX_TextChanged
        ' sets to A or B whenever the per-box quantity changes.
        RENLENO.FormSolretor9Etiqueta2.LabelEtiqCXEstado.Text = LabelEtiqCXEstado.Text
        RENLENO.FormSolretor9Etiqueta2.LabelEtiqCxQtd.Text = TextBoxEtiq2QtdPorCX.Text
        RENLENO.FormSolretor9Etiqueta2.LabelEtiqCXRequisicao.Text = TextBoxSolretorRequisicao.Text

    End Sub

    ''' <summary>
    ''' Builds label 3 almost entirely from the on-screen LabelEtiqRot labels. The TextChanged
    ''' handlers at the end of this class fill those labels from the Etiq3 inputs and the
    ''' customer-name box. Unlike the other two builders, this method is not Private.
    ''' </summary>
    Sub CriaEtiq3()

        RENLENO.FormSolretor9Etiqueta3.BackColor = Color.White

        RENLENO.FormSolretor9Etiqueta3.LabelEtiqRotCliente.Text = ""
        RENLENO.FormSolretor9Etiqueta3.LabelEtiqRot_Validade.Text = ""
        RENLENO.FormSolretor9Etiqueta3.LabelEtiqRotCodArtigo.Text = ""
        RENLENO.FormSolretor9Etiqueta3.LabelEtiqRotDescArtigo.Text = ""
        RENLENO.FormSolretor9Etiqueta3.LabelEtiqRotCodInterno.Text = ""
        RENLENO.FormSolretor9Etiqueta3.LabelEtiqRotNCx.Text = ""
        RENLENO.FormSolretor9Etiqueta3.LabelEtiqRotNCxTotal.Text = ""
        RENLENO.FormSolretor9Etiqueta3.LabelEtiqRotQuantidade.Text = ""
        RENLENO.FormSolretor9Etiqueta3.LabelEtiqRotLote.Text = ""

        RENLENO.FormSolretor9Etiqueta3.LabelEtiqRotCliente.Text = LabelEtiqRotCliente.Text
        RENLENO.FormSolretor9Etiqueta3.LabelEtiqRotCodArtigo.Text = LabelEtiqRotCodArtigo.Text

        RENLENO.FormSolretor9Etiqueta3.LabelEtiqRotDescArtigo.Text = LabelEtiqRotDescArtigo.Text
        RENLENO.FormSolretor9Etiqueta3.LabelEtiqRotCodInterno.Text = LabelEtiqRotCodInterno.Text
        RENLENO.FormSolretor9Etiqueta3.LabelEtiqRotNCx.Text = LabelEtiqRotNCx.Text
        RENLENO.FormSolretor9Etiqueta3.LabelEtiqRotNCxTotal.Text = LabelEtiqRotNCxTotal.Text
        RENLENO.FormSolretor9Etiqueta3.LabelEtiqRotQuantidade.Text = LabelEtiqRotQuantidade.Text
        RENLENO.FormSolretor9Etiqueta3.LabelEtiqRotLote.Text = LabelEtiqRotLote.Text


        If CheckBox1.Checked = False Then

            RENLENO.FormSolretor9Etiqueta3.LabelEtiqRot_Validade.Text = Format((DateTimePickerSolretorEtiqueta.Value), "yyyy-MM-dd")
            RENLENO.FormSolretor9Etiqueta3.Label35.Text = "Validade:"
            ' This barcode mixes sources: the GTIN comes from LabelScrEtiq1GTIN, while the lot and
            ' quantity come from the LabelEtiqRot labels. The date follows (15) or (11) in
            ' brackets, and the quantity follows (30).
            RENLENO.FormSolretor9Etiqueta3.BarcodeProfessional4.Code = "" & "01" & LabelScrEtiq1GTIN.Text & "" & "20" & TextBoxSolretorVarianteProd.Text & "" & "10" & LabelEtiqRotLote.Text & "(15)" & Format((DateTimePickerSolretorEtiqueta.Value), "yyMMdd") & "(30)" & LabelEtiqRotQuantidade.Text
        Else

            RENLENO.FormSolretor9Etiqueta3.LabelEtiqRot_Validade.Text = Format((DateTimePickerProducao.Value), "yyyy-MM-dd")
            RENLENO.FormSolretor9Etiqueta3.Label35.Text = "Produção:"
            RENLENO.FormSolretor9Etiqueta3.BarcodeProfessional4.Code = "" & "01" & LabelScrEtiq1GTIN.Text & "" & "20" & TextBoxSolretorVarianteProd.Text & "" & "10" & LabelEtiqRotLote.Text & "(11)" & Format((DateTimePickerProducao.Value), "yyMMdd") & "(30)" & LabelEtiqRotQuantidade.Text
        End If


    End Sub


    ''' <summary>
    ''' Prints label 1 once per enable. The timer is switched off first so that a slow print cannot
    ''' trigger a second tick. The hide-licence-name flag is then copied from CheckBox3, the form is
    ''' shown, and PrintForm1 prints it.
    ''' </summary>
    Private Sub TimerPrint_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPrintEtiq1.Tick
        Try
            TimerPrintEtiq1.Enabled = False

            RENLENO.FormSolretor9Etiqueta1.escondeNomeLicenca = CheckBox3.Checked
            RENLENO.FormSolretor9Etiqueta1.Show()
            RENLENO.FormSolretor9Etiqueta1.PrintForm1.Print()

            ' The counter is reset only after Print returns. If anything above throws, the catch
            ' shows the message, source and stack trace in a message box, and QtdEtiqPorSSCC keeps
            ' its old value.
            QtdEtiqPorSSCC = 1

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Same one-shot print sequence as TimerPrint_Tick, applied to label 2.
    ''' </summary>
    Private Sub Timeretiquetapequena_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPrintEtiq2.Tick
        Try
            TimerPrintEtiq2.Enabled = False

            RENLENO.FormSolretor9Etiqueta2.escondeNomeLicenca = CheckBox3.Checked
            RENLENO.FormSolretor9Etiqueta2.Show()
            RENLENO.FormSolretor9Etiqueta2.PrintForm1.Print()

            QtdEtiqPorSSCC = 1

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Same one-shot print sequence for label 3, including the reset of QtdEtiqPorSSCC to 1.
    ''' </summary>
    Private Sub TimerPrintEtiq3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPrintEtiq3.Tick
        Try
            TimerPrintEtiq3.Enabled = False

            RENLENO.FormSolretor9Etiqueta3.escondeNomeLicenca = CheckBox3.Checked
            RENLENO.FormSolretor9Etiqueta3.Show()
            RENLENO.FormSolretor9Etiqueta3.PrintForm1.Print()

            QtdEtiqPorSSCC = 1

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the article selector and the article, GTIN, lot, order and SSCC data, then calls
    ''' actualizaEtiquetas so that the labels reflect the cleared state.
    ''' </summary>
    Private Sub ButtonLimpaDadosEtiq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLimpaDadosEtiq.Click
        ComboBoxSolretorEtiquetaCodArt.Text = ""
        LimpaArtigo()
        LimpaGTIN()
        LimpaLote()
        LimpaDadosEncomenda()
        LimpaSSCC()
        actualizaEtiquetas()
    End Sub


    ''' <summary>
    ''' When the global Teclado flag is set, opens the on-screen keyboard modally. ShowDialog blocks
    ''' this handler until the keyboard form closes.
    ''' </summary>
    Private Sub TextBoxSolretorQtdSSCC_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxEtiq1QtdSSCC.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim formTeclado As New FormSolretor2Keyboard()
            formTeclado.ShowDialog()
        End If
    End Sub

    Private Sub TextBoxSolretorQtdEtiqSSCC_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxEtiq1QtdEtiqSSCC.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim formTeclado As New FormSolretor2Keyboard()
            formTeclado.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Each of the three selector buttons hides the other two group boxes, sets exactly one of
    ''' etiqueta_CX, etiqueta_SSCC and etiqueta_Rotulo to True, then shows its own group box. After
    ''' any click, the flags therefore match the visible panel.
    ''' </summary>
    Private Sub ButtonCx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCx.Click
        GroupBoxSolretorEtiquetaSSCC.Visible = False
        GroupBoxSolretorEtiqPequena.Visible = False
        etiqueta_CX = True
        etiqueta_SSCC = False
        etiqueta_Rotulo = False
        GroupBoxCX.Visible = True
    End Sub

    Private Sub ButtonPal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPal.Click
        GroupBoxCX.Visible = False
        GroupBoxSolretorEtiqPequena.Visible = False
        etiqueta_CX = False
        etiqueta_SSCC = True
        etiqueta_Rotulo = False
        GroupBoxSolretorEtiquetaSSCC.Visible = True
    End Sub

    Private Sub ButtonEtiqPequena_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEtiqPequena.Click
        GroupBoxCX.Visible = False
        GroupBoxSolretorEtiquetaSSCC.Visible = False
        etiqueta_CX = False
        etiqueta_SSCC = False
        etiqueta_Rotulo = True
        GroupBoxSolretorEtiqPequena.Visible = True

    End Sub

    Private Sub TextBoxNumCx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LabelScrEtiq1Num.Text = TextBoxEtiq2Num1Cx.Text
    End Sub

    ''' <summary>
    ''' Mirrors the per-box quantity onto the screen and derives the state letter by plain string
    ''' comparison with TextBoxSolretorEtiquetaQtdCx. For example, 12 against 12 gives A, while 12
    ''' against 012, or against an empty box, gives B, because no numeric parsing is done.
    ''' </summary>
    Private Sub TextBoxEtiqQtdPorCX_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxEtiq2QtdPorCX.TextChanged

        LabelScrEtiq2Qtd.Text = TextBoxEtiq2QtdPorCX.Text

        If TextBoxEtiq2QtdPorCX.Text = TextBoxSolretorEtiquetaQtdCx.Text Then
            LabelEtiqCXEstado.Text = "A"
        Else
            LabelEtiqCXEstado.Text = "B"

        End If

    End Sub

    ''' <summary>
    ''' Keeps the box number shown on label 1's preview in step with the typed value.
    ''' </summary>
    Private Sub TextBoxEtiq2Num1Cx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxEtiq2Num1Cx.TextChanged
        LabelScrEtiq1Num.Text = TextBoxEtiq2Num1Cx.Text
    End Sub

    ''' <summary>
    ''' The customer name feeds both label 1's preview and LabelEtiqRotCliente, which CriaEtiq3
    ''' copies.
    ''' </summary>
    Private Sub TextBoxSolretorEtiqNomeCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSolretorEtiqNomeCliente.TextChanged
        LabelScrEtiq1NomeCliente.Text = TextBoxSolretorEtiqNomeCliente.Text
        LabelEtiqRotCliente.Text = TextBoxSolretorEtiqNomeCliente.Text
    End Sub

    ''' <summary>
    ''' Switching between expiry and production date rebuilds the on-screen labels through
    ''' actualizaEtiquetas.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        actualizaEtiquetas()
    End Sub

    ''' <summary>
    ''' The licence-name option also triggers a refresh; its value is read again from CheckBox3 at
    ''' print time by each timer tick.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        actualizaEtiquetas()
    End Sub

    ''' <summary>
    ''' Same keyboard behaviour as the Etiq1 text boxes, here for the label 3 quantity and box-count
    ''' inputs.
    ''' </summary>
    Private Sub TextBoxEtiq3QtdSSCC_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxEtiq3Qtd.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim formTeclado As New FormSolretor2Keyboard()
            formTeclado.ShowDialog()
        End If
    End Sub

    Private Sub TextBoxEtiq3QtdEtiqSSCC_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxEtiq3QtdCaixas.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim formTeclado As New FormSolretor2Keyboard()
            formTeclado.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Feeds LabelEtiqRotNCx, which CriaEtiq3 copies onto label 3.
    ''' </summary>
    Private Sub TextBoxEtiq3NCx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxEtiq3NCx.TextChanged
        LabelEtiqRotNCx.Text = TextBoxEtiq3NCx.Text
    End Sub

    Private Sub TextBoxEtiq3NCx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxEtiq3NCx.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim formTeclado As New FormSolretor2Keyboard()
            formTeclado.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The label 3 quantity goes to LabelEtiqRotQuantidade, which is used both as printed text and
    ''' after (30) in the label 3 barcode.
    ''' </summary>
    Private Sub TextBoxEtiq3QtdSSCC_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxEtiq3Qtd.TextChanged
        LabelEtiqRotQuantidade.Text = TextBoxEtiq3Qtd.Text
    End Sub

    ''' <summary>
    ''' The total box count goes to LabelEtiqRotNCxTotal for CriaEtiq3 to copy.
    ''' </summary>
    Private Sub TextBoxEtiq3QtdEtiqSSCC_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxEtiq3QtdCaixas.TextChanged
        LabelEtiqRotNCxTotal.Text = TextBoxEtiq3QtdCaixas.Text
    End Sub
End Class
