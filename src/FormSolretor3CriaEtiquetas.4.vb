' Collects lot, expiry, quantity, requisition and delivery-note inputs, mirrors them into
' on-screen preview labels and barcodes, and drives batch printing of three kinds of label.
' Choosing or leaving the lot combo runs CarregaLote, which calls CarregaDadosLote to look the lot
' up in the SSCC header table, decide whether its expiry is already fixed, and seed the next box
' number. The print button validates the inputs, sets the counters shared with the timer
' (etiquetas_a_imprimir, sscc_a_gravar), and enables TimerEtiquetasMultiplas. Each tick then does
' one step, and for SSCC labels a new SSCC record is created through CriaSSCC before the first
' copy of each pallet. The flags etiqueta_CX, etiqueta_SSCC and etiqueta_Rotulo pick the branch
' and are not set in these methods.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Math
Imports System.Threading

Partial Public Class FormSolretor3CriaEtiquetas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The TextChanged handlers of both boxes fire on this reset, so the mirrored preview labels
    ''' are cleared too.
    ''' </summary>
    Private Sub LimpaDadosEncomenda()
        TextBoxSolretorEtiqRemessa.Text = ""
        TextBoxSolretorRequisicao.Text = ""
    End Sub

    Private Sub DateTimePickerSolretorEtiqueta_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DateTimePickerSolretorEtiqueta.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                ' yyMMdd gives six digits, two each for year, month and day, matching the expiry
                ' form used in the barcode text built in CarregaLote.
                LabelScrEtiq1Validade.Text = Format(DateTimePickerSolretorEtiqueta.Value, "yyMMdd")
            Catch ex As Exception

            End Try
            ' Enter only re-renders the previews; the date itself is already in the picker.
            actualizaEtiquetas()
        End If
    End Sub

    Private Sub DateTimePickerSolretorEtiqueta_ValueChanged(sender As Object, e As System.EventArgs) Handles DateTimePickerSolretorEtiqueta.ValueChanged
        Try
            ' Same as the Enter path, so the preview follows every date change, including one
            ' written back by CarregaDadosLote.
            LabelScrEtiq1Validade.Text = Format(DateTimePickerSolretorEtiqueta.Value, "yyMMdd")
        Catch ex As Exception

        End Try
        actualizaEtiquetas()
    End Sub

    Private Sub FormSolretor3CriaEtiquetas_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'Define as Licenças Utilizadas no Controlo de Codigo de Barras Componente
        Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional.LicenseOwner = "Example Software-Standard Edition-Developer License"
        Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional.LicenseKey = "YOUR-LICENSE-KEY"

        ' Clears article and order fields before the user starts, so the previews begin blank.
        Me.WindowState = FormWindowState.Maximized
        LimpaArtigo()
        LimpaDadosEncomenda()

        ' The company name goes on all three label previews.
        LabelScrEtiq1NomeLicença.Text = NomeEmpresa
        LabelScrEtiq2NomeLicença.Text = NomeEmpresa
        LabelScrEtiq3NomeLicença.Text = NomeEmpresa

    End Sub

    Private Sub ComboBoxSolretorEtiquetaLote_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ComboBoxSolretorEtiquetaLote.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves on to the expiry date, the next field after the lot.
            DateTimePickerSolretorEtiqueta.Focus()

        End If

    End Sub

    Private Sub ComboBoxSolretorEtiquetaLote_Leave(sender As Object, e As System.EventArgs) Handles ComboBoxSolretorEtiquetaLote.Leave
        ' Both Leave and SelectedIndexChanged call CarregaLote, so picking a lot and tabbing away
        ' queries the database twice; each run gives the same result.
        CarregaLote()
    End Sub

    Private Sub ComboBoxSolretorEtiquetaLote_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBoxSolretorEtiquetaLote.SelectedIndexChanged
        CarregaLote()
    End Sub

    Private Sub CarregaLote()
        Dim existe As Boolean

        ' An empty lot skips the lookup, but the previews are still refreshed at the end.
        If ComboBoxSolretorEtiquetaLote.Text = "" Then
        Else
            LabelScrEtiq1Lote.Text = ComboBoxSolretorEtiquetaLote.Text
            ' Built from the label texts as they are now, before the lookup can change the expiry
            ' label to the yyyy-MM-dd form.
            BarcodeProfessional2.Code = "Ê15" & LabelScrEtiq1Validade.Text & "Ê37" & LabelScrEtiq1Qtd.Text & "Ë400" & LabelScrEtiq1Requisicao.Text

            ' existe starts as False, the Boolean default, so it only becomes True when a row with
            ' a readable expiry is read.
            CarregaDadosLote(ComboBoxSolretorEtiquetaCodArt.Text, ComboBoxSolretorEtiquetaLote.Text, DateTimePickerSolretorEtiqueta.Value, existe)

            If existe = True Then
                ' A known lot keeps the expiry stored with it, so the picker is locked and the
                ' labels show that date.
                DateTimePickerSolretorEtiqueta.Enabled = False
                LabelScrEtiq1Validade.Text = Format(DateTimePickerSolretorEtiqueta.Value, "yyyy-MM-dd")

                LabelScrEtiq2Validade.Text = Format(DateTimePickerSolretorEtiqueta.Value, "yyyy-MM-dd")
                LabelEtiqRot_Validade.Text = Format(DateTimePickerSolretorEtiqueta.Value, "yyyy-MM-dd")
            Else
                ' For a new lot the picker was reset to the current time by the lookup, so the
                ' user must choose a later date before printing is allowed.
                MsgBox("Inseriu um Lote Novo, Por Favor Insira Respectiva Data de Validade.", MsgBoxStyle.Information)
                DateTimePickerSolretorEtiqueta.Enabled = True
                LimpaSSCC()
            End If
        End If

        actualizaEtiquetas()
    End Sub

    Private Sub TextBoxSolretorEtiquetaEnc_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorEtiqRemessa.MouseClick
        ' Teclado decides whether clicking a field opens the on-screen keyboard as a modal dialog.
        If Teclado Then
            Dim F As New FormSolretor2Keyboard
            F.ShowDialog()
        End If
    End Sub

    Private Sub TextBoxSolretorEtiquetaEnc_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxSolretorEtiqRemessa.TextChanged
        LabelScrEtiq1GuiaRemessa.Text = TextBoxSolretorEtiqRemessa.Text
    End Sub

    Private Sub TextBoxSolretorRequisicao_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorRequisicao.MouseClick
        If Teclado Then
            Dim F As New FormSolretor2Keyboard
            F.ShowDialog()
        End If
    End Sub

    Private Sub TextBoxSolretorRequisicao_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxSolretorRequisicao.TextChanged
        LabelScrEtiq1Requisicao.Text = TextBoxSolretorRequisicao.Text
        actualizaEtiquetas()
    End Sub

    Private Sub TextBoxSolretorEtiquetaQtd_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxEtiq1QtdPal.MouseClick
        If Teclado Then
            Dim F As New FormSolretor2Keyboard
            F.ShowDialog()
        End If
    End Sub

    Private Sub TextBoxSolretorEtiquetaQtd_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxEtiq1QtdPal.TextChanged
        LabelScrEtiq1Qtd.Text = TextBoxEtiq1QtdPal.Text

        ' This is a plain string compare: the typed quantity must match the reference quantity
        ' text exactly to get state A. For example, 10 against 10.0 gives B.
        If TextBoxEtiq1QtdPal.Text = TextBoxSolretorEtiquetaQtdPal.Text Then
            LabelScrEtiq1Estado.Text = "A"
        Else
            LabelScrEtiq1Estado.Text = "B"
        End If
        actualizaEtiquetas()
    End Sub

    Private Sub FormSolretor3CriaEtiquetas_TextChanged(sender As Object, e As System.EventArgs) Handles Me.TextChanged
        ' Runs when the form's own Text changes, not when the internal-code box changes.
        LabelScrEtiq1CodInterno.Text = TextBoxSolretorEtiqCodInt.Text
    End Sub

    Private Sub TextBoxSolretorVarianteProd_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorVarianteProd.MouseClick
        If Teclado Then
            Dim F As New FormSolretor2Keyboard
            F.ShowDialog()
        End If
    End Sub

    Private Sub TextBoxSolretorVarianteProd_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxSolretorVarianteProd.TextChanged
        ' Reads the GTIN and lot from their preview labels, so those labels must already hold
        ' current values when the variant is typed.
        BarcodeProfessional3.Code = "Ê02" & LabelScrEtiq1GTIN.Text & "Ê20" & TextBoxSolretorVarianteProd.Text & "Ê10" & LabelScrEtiq1Lote.Text
    End Sub

    ''' <summary>
    ''' Both validade and existe are ByRef. The caller passes DateTimePickerSolretorEtiqueta.Value, and
    ''' VB copies a ByRef property argument back on return, so this method resets the picker's date.
    ''' </summary>
    Private Sub CarregaDadosLote(codartigo As String, lote As String, ByRef validade As Date, ByRef existe As Boolean)
        Dim conn As SqlConnection
        Dim comm As SqlCommand
        Dim reader As SqlDataReader

        Try
            conn = New SqlConnection(Class_SolretorGlobais.conecçao)
            conn.Open()

            ' Parameters keep the article code and lot out of the SQL text. Rows come in ascending
            ' DocEntry order, and each row overwrites the outputs, so the last row, the highest
            ' DocEntry, decides the result.
            comm = New SqlCommand("select distinct strM2003IA_10_Lote,intM2003DocEntrySAP, dtmM2003ValidadeLote from " & _
                                  "USR_Solretor2_M2003_SSCC_Cab where strM2003ArtigoCodigo= @codartigo" & _
                                  " and strM2003IA_10_Lote=@lote" & _
                                  " order by intM2003DocEntrySAP ", conn)
            comm.Parameters.AddWithValue("@codartigo", codartigo)
            comm.Parameters.AddWithValue("@lote", lote)

            reader = comm.ExecuteReader()

            ' The outer loop walks every result set; this query returns one.
            Do
                Do While reader.Read()
                    Try
                        ' A NULL expiry cannot convert to Date, so the row counts as a lot without
                        ' a stored expiry.
                        validade = reader.Item("dtmM2003ValidadeLote")
                        existe = True
                    Catch ex As Exception
                        existe = False
                        ' Format with an empty pattern gives the general date string of the
                        ' current time, which converts back to a Date.
                        validade = Format(Now(), "")
                    End Try

                    Try
                        ' Next box number is the stored DocEntry plus one; for example, 41 gives
                        ' 42. A NULL value falls back to 1.
                        TextBoxEtiq2Num1Cx.Text = reader.Item("intM2003DocEntrySAP") + 1
                    Catch ex As Exception
                        TextBoxEtiq2Num1Cx.Text = "1"
                    End Try
                Loop
            Loop While reader.NextResult()

            ' Clears the main form's progress bar once the read is done.
            FormSolretor0Principal.ToolStripProgressBar1.Value = 0
            reader.Close()
            conn.Close()
        Catch ex As Exception
            ' Any connection or query failure is handled like an unknown lot.
            existe = False
            validade = Format(Now(), "")
        End Try

        ' Also covers the case where no row was read at all, so a new lot always comes back with
        ' the current time as its expiry.
        If existe = False Then
            validade = Format(Now(), "")
        End If

        actualizaEtiquetas()
    End Sub

    Private Sub ButtonSolretorEtiquetaPrint_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSolretorEtiquetaPrint.Click
        Dim validade As Date

        Try
            validade = DateTimePickerSolretorEtiqueta.Value

        Catch ex As Exception
            MsgBox("!!! Por favor Selecione uma Validade !!!", MsgBoxStyle.Information)
            Exit Sub
        End Try

        ' Expiry must be strictly later than the current moment. A new lot, whose date was reset
        ' to now, fails here until a later date is chosen.
        If validade > Now() Then
        Else
            MsgBox("!!! Não é Permitido Dar Entrada de Artigos Com Validade Igual ou Inferior à Data Actual !!!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Checks run in order, and only the first empty field is reported; nothing prints until
        ' all pass.
        If ComboBoxSolretorEtiquetaCodArt.Text = "" Then
            MsgBox("!!! Insira P.F. o Codigo do Artigo. Campo Obrigatorio !!!", MsgBoxStyle.Exclamation)
        ElseIf TextBoxSolretorVarianteProd.Text = "" Then
            MsgBox("!!! Insira P.F. a Variante do Produto. Campo Obrigatorio !!!", MsgBoxStyle.Exclamation)
        ElseIf ComboBoxSolretorEtiquetaGTIN.Text = "" Then
            MsgBox("!!! Insira P.F. o GTIN do Artigo. Campo Obrigatorio !!!", MsgBoxStyle.Exclamation)

        ElseIf TextBoxEtiq1QtdPal.Text = "" Then
            MsgBox("!!! Insira P.F. uma Quantidade. Campo Obrigatorio !!!", MsgBoxStyle.Exclamation)
        ElseIf TextBoxEtiq1QtdPal.Text = "" Then
            MsgBox("!!! Insira P.F. uma Quantidade. Campo Obrigatorio !!!", MsgBoxStyle.Exclamation)
        ElseIf ComboBoxSolretorEtiquetaLote.Text = "" Then
            MsgBox("!!! Insira P.F. o Lote do Artigo. Campo Obrigatorio !!!", MsgBoxStyle.Exclamation)

        ElseIf TextBoxSolretorRequisicao.Text = "" Then
            MsgBox("!!! Insira P.F. uma Requisição. Campo Obrigatorio !!!", MsgBoxStyle.Exclamation)
        ElseIf TextBoxEtiq1QtdSSCC.Text = "" Then
            MsgBox("!!! Insira P.F. uma Qtd SSCC. Campo Obrigatorio !!!", MsgBoxStyle.Exclamation)
        ElseIf TextBoxEtiq1QtdEtiqSSCC.Text = "" Then
            MsgBox("!!! Insira P.F. uma Qtd Etiq. por SSCC. Campo Obrigatorio !!!", MsgBoxStyle.Exclamation)
        Else
            ' The client name is required only when SSCC labels are selected.
            If TextBoxSolretorEtiqNomeCliente.Text = "" Then
                If etiqueta_SSCC Then
                    MsgBox("!!! Insira P.F. O Nome do Cliente. Campo Obrigatorio !!!", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If

            If etiqueta_CX Then
                ' CInt raises an exception on non-numeric text, which is not caught here.
                etiquetas_a_imprimir = CInt(TextBoxEtiq2CXQtdCx.Text)
            ElseIf etiqueta_SSCC Then
                etiquetas_a_imprimir = CInt(TextBoxEtiq1QtdEtiqSSCC.Text)
                sscc_a_gravar = CInt(TextBoxEtiq1QtdSSCC.Text)
            ElseIf etiqueta_Rotulo Then
                ' The text values are converted to numbers for the subtraction. For example, 10
                ' boxes starting at box 3 gives 7 labels, and a result below 1 is rejected.
                If TextBoxEtiq3QtdCaixas.Text - TextBoxEtiq3NCx.Text < 1 Then
                    MsgBox("!!! Quantidade de Caixas tem de ser maior do que o número inicial caixa !!!", MsgBoxStyle.Exclamation)
                    Exit Sub
                Else
                    etiquetas_a_imprimir = CInt(TextBoxEtiq3QtdCaixas.Text - TextBoxEtiq3NCx.Text)
                End If
            End If

            ' The printing itself happens across timer ticks, one step per tick, so the print
            ' forms get time to show and print between steps.
            TimerEtiquetasMultiplas.Enabled = True
        End If
    End Sub

    Private Sub TimerEtiquetasMultiplas_Tick(sender As System.Object, e As System.EventArgs) Handles TimerEtiquetasMultiplas.Tick
        Dim erro As String = String.Empty

        If etiqueta_CX Then

            ' The box label is built once on the first tick; later ticks only reprint it. With 3
            ' requested, ticks 1 to 3 print and tick 4 stops the timer and closes the print form.
            If etiquetas_impressas = 0 Then
                CriaEtiq2()
                ImprimeEtiquetas("2")
                etiquetas_impressas = etiquetas_impressas + 1
            Else
                If etiquetas_a_imprimir > etiquetas_impressas Then
                    ImprimeEtiquetas("2")
                    etiquetas_impressas = etiquetas_impressas + 1
                Else
                    TimerEtiquetasMultiplas.Enabled = False
                    etiquetas_impressas = 0
                    FormSolretor9Etiqueta2.Close()
                End If
            End If

        ElseIf etiqueta_SSCC Then

            ' sscc_a_gravar pallets are made; each one gets a new SSCC record before its first
            ' copy.
            If sscc_a_gravar > sscc_gravados Then
                If etiquetas_impressas = 0 Then
                    CriaSSCC(erro)

                    If erro = "" Then
                        CriaEtiq1()
                        ImprimeEtiquetas("1")
                        etiquetas_impressas = etiquetas_impressas + 1
                    Else
                        ' On failure the timer stays enabled and the counters are unchanged, so
                        ' the next tick calls CriaSSCC again.
                        Exit Sub
                    End If
                Else
                    ' After the last copy of a pallet, one extra tick resets the copy count,
                    ' counts the pallet done and advances the box number. For example, 2 pallets
                    ' with 3 copies each take 8 ticks, and the 9th tick stops the timer.
                    If etiquetas_a_imprimir > etiquetas_impressas Then
                        ImprimeEtiquetas("1")
                        etiquetas_impressas = etiquetas_impressas + 1
                    Else
                        etiquetas_impressas = 0
                        sscc_gravados = sscc_gravados + 1
                        TextBoxEtiq2Num1Cx.Text = CDbl(TextBoxEtiq2Num1Cx.Text) + 1
                    End If
                End If
            Else
                TimerEtiquetasMultiplas.Enabled = False
                etiquetas_impressas = 0
                sscc_gravados = 0
                FormSolretor9Etiqueta1.Close()
            End If

        ElseIf etiqueta_Rotulo Then

            ' Each roll label is rebuilt before printing, and the box number is then raised, so
            ' every label carries its own box number.
            If etiquetas_impressas = 0 Then
                CriaEtiq3()
                ImprimeEtiquetas("3")
                etiquetas_impressas = etiquetas_impressas + 1
                TextBoxEtiq3NCx.Text = CDbl(TextBoxEtiq3NCx.Text) + 1
            Else
                If etiquetas_a_imprimir < etiquetas_impressas Then
                    TimerEtiquetasMultiplas.Enabled = False
                    etiquetas_impressas = 0
                    FormSolretor9Etiqueta3.Close()
                Else
                    CriaEtiq3()
                    ImprimeEtiquetas("3")
                    etiquetas_impressas = etiquetas_impressas + 1
                    TextBoxEtiq3NCx.Text = CDbl(TextBoxEtiq3NCx.Text) + 1
                End If
            End If

        Else
            ' With no label type selected, the tick only reloads the lots, refreshes the previews
            ' and closes the print forms.
            CarregaComboboxLotes()
            actualizaEtiquetas()
            FormSolretor9Etiqueta1.Close()
            FormSolretor9Etiqueta2.Close()
            FormSolretor9Etiqueta3.Close()
        End If
    End Sub

    Private Sub ImprimeEtiquetas(etiq As String)

        ' Each print form gets the hide-company-name choice, is shown, and its own print timer is
        ' started to handle it.
        Select Case etiq
            Case "1"
                FormSolretor9Etiqueta1.escondeNomeLicenca = CheckBox3.Checked
                FormSolretor9Etiqueta1.Show()
                TimerPrintEtiq1.Enabled = True
            Case "2"
                FormSolretor9Etiqueta2.escondeNomeLicenca = CheckBox3.Checked
                FormSolretor9Etiqueta2.Show()
                TimerPrintEtiq2.Enabled = True
            Case "3"
                FormSolretor9Etiqueta3.escondeNomeLicenca = CheckBox3.Checked
                FormSolretor9Etiqueta3.Show()
                TimerPrintEtiq3.Enabled = True
        End Select
    End Sub

    Private Sub CriaSSCC(ByRef erro As String)
        Dim movSSCC As obj_SolretorMovSSCC
        Dim temp As String
        Dim qtd_total As Double
        Dim qtd_unitaria As Double
        Dim qtd_cx As Double

        QtdEtiqPorSSCC = TextBoxEtiq1QtdEtiqSSCC.Text

        Try
            ' The text is converted to a number on assignment; non-numeric text is caught, and
            ' erro tells the timer tick not to print.
            qtd_unitaria = TextBoxEtiq1QtdPal.Text
        Catch ex As Exception
            MsgBox("!!! Quantidade Inválida !!!", MsgBoxStyle.Exclamation)
            erro = "!!! Quantidade Inválida !!!"
            Exit Sub
        End Try

        Try
            qtd_cx = TextBoxSolretorEtiquetaQtdCx.Text
        Catch ex As Exception
            MsgBox("!!! Quantidade Inválida na Qtd Cx !!!", MsgBoxStyle.Exclamation)
            erro = "!!! Quantidade Inválida na Qtd Cx !!!"
            Exit Sub
        End Try


        Try
            ' Total quantity is boxes times quantity per unit; for example, 4 boxes of 30 gives
            ' 120.
            qtd_total = qtd_cx * qtd_unitaria
        Catch ex As Exception
            MsgBox("!!! Quantidade Inválida !!!", MsgBoxStyle.Exclamation)
            erro = "!!! Quantidade Inválida !!!"
            Exit Sub
        End Try

        movSSCC = New obj_SolretorMovSSCC

        temp = String.Empty

        ' Dates go in as MM-dd-yyyy HH:mm:ss strings, with production and expiry also passed as
        ' yyMMdd. The new SSCC is read back through temp.
        movSSCC.NovoSSCC(ComboBoxSolretorEtiquetaCodArt.Text, _
                         TextBoxSolretorEtiquetaDescArt.Text, _
                         0, _
                         Format(Now(), "MM-dd-yyyy HH:mm:ss"), _
                         temp, _
                         ComboBoxSolretorEtiquetaGTIN.Text, _
                         TextBoxSolretorEAN13.Text, _
                         "", _
                         "", _
                         ComboBoxSolretorEtiquetaLote.Text, _
                         Format(DateTimePickerProducao.Value, "yyMMdd"), _
                         "", _
                         "", _
                         Format(DateTimePickerSolretorEtiqueta.Value, "yyMMdd"), _
                         "", _
                         Format(DateTimePickerSolretorEtiqueta.Value, "MM-dd-yyyy HH:mm:ss"), _
                         "", _
                         "", _
                         TextBoxSolretorVarianteProd.Text, _
                         "", _
                         "", _
                         qtd_unitaria, _
                         "", _
                         "", _
                         "", _
                         "", _
                         "", _
                         "", _
                         qtd_total, _
                         "", _
                         TextBoxSolretorRequisicao.Text, _
                         "", _
                         TextBoxSolretorEtiqRemessa.Text, _
                         "", _
                         "", _
                         "", _
                         qtd_unitaria, _
                         0, _
                         qtd_unitaria, _
                         qtd_total, _
                         qtd_cx, _
                         1, _
                         1, _
                         0, _
                         Format(Now(), "MM-dd-yyyy HH:mm:ss"), _
                         GlobalUtilizador, _
                         False, _
                         "", _
                         "", _
                         "", _
                         "", _
                         False, _
                         LabelScrEtiq1Num.Text, _
                         "")

        ' If temp is still empty after the call, no SSCC was recorded and the label is not
        ' printed.
        If temp = String.Empty Then
            MsgBox("!!! Nao Foi Possivel Gravar o SSCC !!!", MsgBoxStyle.Critical)
            erro = "!!! Nao Foi Possivel Gravar o SSCC !!!"
        Else
            LabelScrEtiq1SSCC.Text = temp

            FormSolretor9Etiqueta1.LabelSolretorSSCC.Text = temp
            ' Every SSCC barcode, on the print forms and on this form's previews, is the SSCC
            ' prefixed with 00.
            FormSolretor9Etiqueta1.BarcodeProfessional1.Code = "00" & temp
            FormSolretor9Etiqueta1.BarcodeProfessionalChecSSCC.Code = "00" & temp

            BarcodeProfessional1.Code = "00" & LabelScrEtiq1SSCC.Text
            FormSolretor9Etiqueta3.BarcodeProfessional4.Code = "00" & temp
            BarcodeProfessional5.Code = "00" & temp
            erro = ""
        End If
    End Sub

End Class
