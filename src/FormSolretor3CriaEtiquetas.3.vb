' Lets the user pick an article code, one of its GTINs and a lot, read from SQL Server, and copies
' them onto the labels and barcode Code strings of three label layouts on this form. Changing the
' code combo runs CarregaArtigo, which clears the GTIN and lot, looks up the article, and refills
' the GTIN and lot lists. Changing the GTIN combo runs CarregaGTIN, which loads the box and pallet
' quantities. Both paths end in actualizaEtiquetas, which rebuilds every label and barcode. Each
' query opens its own connection from Class_SolretorGlobais.conecçao, and the Limpa helpers clear
' state in a cascade down to the SSCC label.
Imports System.Data.SqlClient

Partial Public Class FormSolretor3CriaEtiquetas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closes only this form; nothing typed here is saved anywhere.
    ''' </summary>
    Private Sub ButtonSolretorEtiquetaFechaJanela_Click(sender As Object, e As EventArgs) Handles ButtonSolretorEtiquetaFechaJanela.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the list first, so opening the drop-down again does not add duplicates. It then adds
    ''' every code whose BitEliminado is NULL, sorted by code. A value that cannot be read as a
    ''' string, such as a NULL, is added as an empty entry. If the connection or query fails, the
    ''' list stays empty or partly filled and no message is shown.
    ''' </summary>
    Private Sub CarregaComboboxCodArtigo()
        ComboBoxSolretorEtiquetaCodArt.Items.Clear()
        Try
            'Efectua ligação à base de dados
            Dim cnn As SqlConnection = New SqlConnection(Class_SolretorGlobais.conecçao)
            cnn.Open()
            'Verifica se já Existe 
            Dim dr1 As SqlDataReader
            Dim comando1 As SqlCommand
            Dim StrSQL As String
            StrSQL = "select  StrCodigo from dbo.USR_Solretor2_T2019_Artigos where " & " BitEliminado is Null order by StrCodigo "
            comando1 = New SqlCommand(StrSQL, cnn)
            dr1 = comando1.ExecuteReader()
            ' The outer loop moves through every result set the reader returns; this single SELECT
            ' gives one.
            Do
                'Existe
                Do While dr1.Read()
                    Dim vStrCodigo As String = String.Empty
                    Try
                        vStrCodigo = dr1("StrCodigo")
                    Catch ex As Exception

                    End Try

                    ComboBoxSolretorEtiquetaCodArt.Items.Add(vStrCodigo)
                Loop
            Loop While dr1.NextResult()
            ' Resets the progress bar on the main form after each load.
            FormSolretor0Principal.ToolStripProgressBar1.Value = 0
            dr1.Close()
            cnn.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reloads the list each time it opens, so articles added elsewhere appear without reopening
    ''' the form.
    ''' </summary>
    Private Sub ComboBoxSolretorEtiquetaCodArt_DropDown(sender As Object, e As EventArgs) Handles ComboBoxSolretorEtiquetaCodArt.DropDown
        CarregaComboboxCodArtigo()

    End Sub

    ''' <summary>
    ''' Sets existe to True only when a row matches the typed code, is not marked deleted, and its
    ''' StrDescricao reads as a string. If no row matches, no field is written and existe stays
    ''' False. The caller then shows the message and clears the form.
    ''' </summary>
    Private Sub CarregaDadosArtigo(ByRef existe As Boolean)
        existe = False
        Try
            'Efectua ligação à base de dados
            Dim cnn As SqlConnection = New SqlConnection(Class_SolretorGlobais.conecçao)
            cnn.Open()
            'Verifica se já Existe 
            Dim dr1 As SqlDataReader
            Dim comando1 As SqlCommand
            Dim StrSQL As String
            StrSQL = "select  * from USR_Solretor2_T2019_Artigos where StrCodigo= @StrCodigo and " & " BitEliminado is Null order by StrCodigo "
            comando1 = New SqlCommand(StrSQL, cnn)
            ' Takes the combo's Text rather than its selected item, so a code typed by hand is
            ' checked the same way as one picked from the list.
            comando1.Parameters.AddWithValue("@StrCodigo", ComboBoxSolretorEtiquetaCodArt.Text)
            dr1 = comando1.ExecuteReader()
            Do
                'Existe
                Do While dr1.Read()
                    Dim VStrDescritivo As String = String.Empty
                    Try
                        VStrDescritivo = dr1("StrDescricao")
                        existe = True
                    Catch ex As Exception
                        ' A description that cannot be read clears the article, GTIN and lot
                        ' fields, but the steps below still run and write an empty description.
                        LimpaArtigo()
                    End Try

                    Dim VStrEAN13 As String = String.Empty
                    Try
                        ' If StrEAN13 cannot be read as a string, the text box keeps whatever it
                        ' held before.
                        VStrEAN13 = dr1("StrEAN13")
                        TextBoxSolretorEAN13.Text = VStrEAN13
                    Catch ex As Exception

                    End Try

                    Dim VStrCodInt As String = String.Empty
                    Try
                        ' The internal code is copied to all three layouts. On a read failure, all
                        ' of them keep their earlier text.
                        VStrCodInt = dr1("StrCodInt")
                        TextBoxSolretorEtiqCodInt.Text = VStrCodInt
                        LabelScrEtiq1CodInterno.Text = VStrCodInt
                        LabelScrEtiq2CodInterno.Text = VStrCodInt
                        LabelEtiqRotCodInterno.Text = VStrCodInt
                    Catch ex As Exception

                    End Try


                    TextBoxSolretorEtiquetaDescArt.Text = VStrDescritivo
                    LabelScrEtiq1Descritivo.Text = VStrDescritivo
                    LabelScrEtiq2Descricao.Text = VStrDescritivo
                    LabelEtiqRotDescArtigo.Text = VStrDescritivo
                    ' The code labels take the combo text, so they show exactly what the user
                    ' entered.
                    LabelScrEtiq2CodArtigo.Text = ComboBoxSolretorEtiquetaCodArt.Text
                    LabelScrEtiq1CodArtigo.Text = ComboBoxSolretorEtiquetaCodArt.Text
                    LabelEtiqRotCodArtigo.Text = ComboBoxSolretorEtiquetaCodArt.Text
                Loop
            Loop While dr1.NextResult()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 0
            dr1.Close()
            cnn.Close()
        Catch ex As Exception
            ' Any failure to connect or query clears the article. existe is still False, so
            ' CarregaArtigo reports the article as missing.
            LimpaArtigo()
        End Try
    End Sub

    ''' <summary>
    ''' Copies the current inputs onto the label controls and rebuilds the barcode strings. It is
    ''' called after each article or GTIN load, so the labels follow the latest choices.
    ''' </summary>
    Private Sub actualizaEtiquetas()

        LabelScrEtiq1GTIN.Text = ComboBoxSolretorEtiquetaGTIN.Text

        BarcodeProfessional3.Code = "Ê02" & LabelScrEtiq1GTIN.Text & "Ê20" & TextBoxSolretorVarianteProd.Text & "Ê10" & LabelScrEtiq1Lote.Text
        ' Uses whatever the SSCC label holds. LimpaSSCC empties it whenever the GTIN or lot is
        ' cleared.
        BarcodeProfessional1.Code = "Ê00" & LabelScrEtiq1SSCC.Text
        LabelScrEtiq1Lote.Text = ComboBoxSolretorEtiquetaLote.Text
        LabelScrEtiq1Requisicao.Text = TextBoxSolretorRequisicao.Text
        LabelScrEtiq1GuiaRemessa.Text = TextBoxSolretorEtiqRemessa.Text

        LabelScrEtiq1Lote.Text = ComboBoxSolretorEtiquetaLote.Text
        LabelScrEtiq1NomeLicença.Text = Class_SolretorGlobais.NomeEmpresa

        LabelScrEtiq2GTIN.Text = ComboBoxSolretorEtiquetaGTIN.Text
        LabelScrEtiq2Lote.Text = ComboBoxSolretorEtiquetaLote.Text
        LabelScrEtiq2NomeLicença.Text = Class_SolretorGlobais.NomeEmpresa
        LabelScrEtiq2Requisicao.Text = TextBoxSolretorRequisicao.Text

        LabelScrEtiq3NomeLicença.Text = Class_SolretorGlobais.NomeEmpresa


        LabelEtiqRotLote.Text = ComboBoxSolretorEtiquetaLote.Text
        LabelEtiqRotQuantidade.Text = TextBoxEtiq3Qtd.Text

        ' CheckBox1 chooses the production date over the validity date. The caption switches to
        ' "Produção:" or "Validade:", and the prefix before the date in barcodes 4, 2 and 5
        ' switches from Ê15 to Ê11. Text labels use yyyy-MM-dd; barcodes use yyMMdd, six digits
        ' with two each for year, month and day.
        If CheckBox1.Checked = True Then
            LabelScrEtiq1Validade.Text = Format(DateTimePickerProducao.Value, "yyyy-MM-dd")
            Label14.Text = "Produção:"
            LabelScrEtiq2Validade.Text = Format(DateTimePickerProducao.Value, "yyyy-MM-dd")
            Label35.Text = "Produção:"
            LabelEtiqRot_Validade.Text = Format(DateTimePickerProducao.Value, "yyyy-MM-dd")
            Label47.Text = "Produção:"
            BarcodeProfessional4.Code = "Ê01" & LabelScrEtiq1GTIN.Text & "Ê20" & TextBoxSolretorVarianteProd.Text & "Ê10" & LabelScrEtiq1Lote.Text & "Ê11" & Format(DateTimePickerProducao.Value, "yyMMdd")
            BarcodeProfessional2.Code = "Ê11" & Format(DateTimePickerProducao.Value, "yyMMdd") & "Ê37" & LabelScrEtiq1Qtd.Text & "Ë400" & LabelScrEtiq1Requisicao.Text
            ' Barcode 5 gets the same string as barcode 4.
            BarcodeProfessional5.Code = "Ê01" & LabelScrEtiq1GTIN.Text & "Ê20" & TextBoxSolretorVarianteProd.Text & "Ê10" & LabelScrEtiq1Lote.Text & "Ê11" & Format(DateTimePickerProducao.Value, "yyMMdd")


        Else


            LabelScrEtiq1Validade.Text = Format(DateTimePickerSolretorEtiqueta.Value, "yyyy-MM-dd")
            Label14.Text = "Validade:"
            LabelScrEtiq2Validade.Text = Format(DateTimePickerSolretorEtiqueta.Value, "yyyy-MM-dd")
            Label35.Text = "Validade:"
            LabelEtiqRot_Validade.Text = Format(DateTimePickerSolretorEtiqueta.Value, "yyyy-MM-dd")
            Label47.Text = "Validade:"
            BarcodeProfessional4.Code = "Ê01" & LabelScrEtiq1GTIN.Text & "Ê20" & TextBoxSolretorVarianteProd.Text & "Ê10" & LabelScrEtiq1Lote.Text & "Ê15" & Format(DateTimePickerSolretorEtiqueta.Value, "yyMMdd")
            BarcodeProfessional2.Code = "Ê15" & Format(DateTimePickerSolretorEtiqueta.Value, "yyMMdd") & "Ê37" & LabelScrEtiq1Qtd.Text & "Ë400" & LabelScrEtiq1Requisicao.Text
            BarcodeProfessional5.Code = "Ê01" & LabelScrEtiq1GTIN.Text & "Ê20" & TextBoxSolretorVarianteProd.Text & "Ê10" & LabelScrEtiq1Lote.Text & "Ê15" & Format(DateTimePickerSolretorEtiqueta.Value, "yyMMdd")

        End If

        ' CheckBox3 hides the company name on all three layouts at once.
        If CheckBox3.Checked = True Then
            LabelScrEtiq1NomeLicença.Visible = False
            LabelScrEtiq2NomeLicença.Visible = False
            LabelScrEtiq3NomeLicença.Visible = False
        Else
            LabelScrEtiq1NomeLicença.Visible = True
            LabelScrEtiq2NomeLicença.Visible = True
            LabelScrEtiq3NomeLicença.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Enter, leaving the field and changing the selection all call CarregaArtigo. One pick can
    ''' therefore load the article more than once, which works because each call clears the GTIN and
    ''' lot first.
    ''' </summary>
    Private Sub ComboBoxSolretorEtiquetaCodArt_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxSolretorEtiquetaCodArt.KeyDown
        'controla para que seja transferido da field para a lista se a janela de ver fechar e não só se lá tocar
        If e.KeyCode = Keys.Enter Then


            CarregaArtigo()
        End If

    End Sub

    ''' <summary>
    ''' An empty code skips the lookup but still refreshes the labels from whatever remains.
    ''' </summary>
    Private Sub CarregaArtigo()
        If ComboBoxSolretorEtiquetaCodArt.Text = "" Then
        Else
            Dim existe As Boolean = False

            'limpa os combobox das variantes, gtin e lote
            LimpaGTIN()
            LimpaLote()

            CarregaDadosArtigo(existe)
            If existe = False Then
                MsgBox("!!! O Artigo Indicado Não Existe, P.F. Insira um Artigo Válido !!!", MsgBoxStyle.Exclamation)
                LimpaArtigo()
            Else
                ' Lists are filled only for an existing article. A missing one leaves them empty
                ' after LimpaArtigo.
                CarregaComboBoxGTIN()
                CarregaComboboxLotes()

            End If

            ' The variant is reset to "00" after every lookup attempt, whether or not the article
            ' exists, so the barcodes never keep a variant typed for another article.
            TextBoxSolretorVarianteProd.Text = "00"
        End If

        ' actualiza os códigos de barras
        actualizaEtiquetas()
    End Sub

    Private Sub ComboBoxSolretorEtiquetaCodArt_Leave(sender As Object, e As EventArgs) Handles ComboBoxSolretorEtiquetaCodArt.Leave
        CarregaArtigo()
    End Sub

    Private Sub ComboBoxSolretorEtiquetaCodArt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSolretorEtiquetaCodArt.SelectedIndexChanged
        CarregaArtigo()
    End Sub

    ''' <summary>
    ''' Appends the GTINs of the current article code, sorted, without clearing the list first. Both
    ''' callers call LimpaGTIN before this.
    ''' </summary>
    Private Sub CarregaComboBoxGTIN()
        Try
            'Efectua ligação à base de dados
            Dim cnn As SqlConnection = New SqlConnection(Class_SolretorGlobais.conecçao)
            cnn.Open()
            'Verifica se já Existe 
            Dim dr1 As SqlDataReader
            Dim comando1 As SqlCommand
            Dim StrSQL As String
            StrSQL = "select  StrGTIN from USR_Solretor2_T2020_GTIN where StrCodArtigo= @StrCodArtigo order by StrGTIN "
            comando1 = New SqlCommand(StrSQL, cnn)
            comando1.Parameters.AddWithValue("@StrCodArtigo", ComboBoxSolretorEtiquetaCodArt.Text)
            dr1 = comando1.ExecuteReader()
            Do
                'Existe
                Do While dr1.Read()
                    Dim vStrGTIN As String = String.Empty
                    Try
                        vStrGTIN = dr1("StrGTIN")
                    Catch ex As Exception

                    End Try

                    ComboBoxSolretorEtiquetaGTIN.Items.Add(vStrGTIN)
                Loop
            Loop While dr1.NextResult()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 0
            dr1.Close()
            cnn.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' existe becomes True if either quantity column reads as a number. If no row matches the code
    ''' and GTIN pair, nothing is written and existe stays False. actualizaEtiquetas runs at the end
    ''' in every case, even after a failure.
    ''' </summary>
    Private Sub CarregaDadosGTIN(ByRef existe As Boolean)
        existe = False
        Dim VQtdPorCX As Double
        Dim VQtdPorPalete As Double
        Try
            'Efectua ligação à base de dados
            Dim cnn As SqlConnection = New SqlConnection(Class_SolretorGlobais.conecçao)
            cnn.Open()
            'Verifica se já Existe 
            Dim dr1 As SqlDataReader
            Dim comando1 As SqlCommand
            Dim StrSQL As String
            StrSQL = "select * from USR_Solretor2_T2020_GTIN where StrCodArtigo= @StrCodArtigo and StrGTIN = @StrGTIN order by StrCodArtigo "
            comando1 = New SqlCommand(StrSQL, cnn)
            comando1.Parameters.AddWithValue("@StrCodArtigo", ComboBoxSolretorEtiquetaCodArt.Text)
            comando1.Parameters.AddWithValue("@StrGTIN", ComboBoxSolretorEtiquetaGTIN.Text)
            dr1 = comando1.ExecuteReader()
            Do

                'Existe
                Do While dr1.Read()

                    Try
                        ' A column that fails to read leaves the variable at 0, or at the value
                        ' from an earlier row. That number is then shown.
                        VQtdPorCX = dr1("FltQtdCX")
                        existe = True
                    Catch ex As Exception

                    End Try


                    Try
                        VQtdPorPalete = dr1("FltQtdPalete")
                        existe = True
                    Catch ex As Exception

                    End Try

                    ' With FltQtdCX 12 and FltQtdPalete 480, the standard box field shows "12" and
                    ' the pallet field "480". LabelScrEtiq1Qtd shows "480", LabelScrEtiq2Qtd and
                    ' the roll label show "12". The hand-entered quantity boxes are emptied so the
                    ' user enters real counts again.
                    TextBoxSolretorEtiquetaQtdCx.Text = VQtdPorCX
                    TextBoxEtiq2QtdPorCX.Text = ""
                    TextBoxEtiq3Qtd.Text = ""
                    TextBoxSolretorEtiquetaQtdPal.Text = VQtdPorPalete
                    TextBoxEtiq1QtdPal.Text = ""
                    LabelScrEtiq1Qtd.Text = VQtdPorPalete
                    LabelScrEtiq2Qtd.Text = VQtdPorCX
                    LabelEtiqRotQuantidade.Text = VQtdPorCX
                Loop
            Loop While dr1.NextResult()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 0
            dr1.Close()
            cnn.Close()
        Catch ex As Exception

        End Try
        actualizaEtiquetas()
    End Sub

    Private Sub ComboBoxSolretorEtiquetaGTIN_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxSolretorEtiquetaGTIN.KeyDown
        'controla para que seja transferido da field para a lista se a janela de ver fechar e não só se lá tocar
        If e.KeyCode = Keys.Enter Then

            CarregaGTIN()
        End If
    End Sub

    Private Sub ComboBoxSolretorEtiquetaGTIN_Leave(sender As Object, e As EventArgs) Handles ComboBoxSolretorEtiquetaGTIN.Leave
        CarregaGTIN()
    End Sub

    ''' <summary>
    ''' Runs CarregaGTIN, which empties the hand-entered quantity boxes, then copies those boxes to
    ''' the labels, overwriting the standard quantities just loaded. Status is "A" when the entered
    ''' amount equals the standard and "B" otherwise. For example, 12 entered against a standard of
    ''' 12 gives "A", and 10 gives "B". Right after a load, the boxes are empty, so a non-empty
    ''' standard gives "B".
    ''' </summary>
    Private Sub ComboBoxSolretorEtiquetaGTIN_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSolretorEtiquetaGTIN.SelectedIndexChanged
        CarregaGTIN()
        LabelScrEtiq2Qtd.Text = TextBoxEtiq2QtdPorCX.Text
        If TextBoxEtiq2QtdPorCX.Text = TextBoxSolretorEtiquetaQtdCx.Text Then
            LabelEtiqCXEstado.Text = "A"
        Else
            LabelEtiqCXEstado.Text = "B"
        End If
        LabelScrEtiq1Qtd.Text = TextBoxEtiq1QtdPal.Text
        If TextBoxEtiq1QtdPal.Text = TextBoxSolretorEtiquetaQtdPal.Text Then
            LabelScrEtiq1Estado.Text = "A"
        Else
            LabelScrEtiq1Estado.Text = "B"
        End If
    End Sub

    ''' <summary>
    ''' An empty GTIN exits without any check or label change.
    ''' </summary>
    Private Sub CarregaGTIN()
        If ComboBoxSolretorEtiquetaGTIN.Text = "" Then Exit Sub
        Dim existe As Boolean = False
        CarregaDadosGTIN(existe)
        If existe = False Then
            MsgBox("!!! O GTIN Inserido Não Pertence ao Artigo, Por Favor Insira um GTIN Válido !!!", MsgBoxStyle.Exclamation)
            ' After a rejected GTIN, the cleared list is refilled for the current article so the
            ' user can choose again.
            LimpaGTIN()
            CarregaComboBoxGTIN()
        Else


        End If
        ' Runs after CarregaDadosGTIN has already called actualizaEtiquetas, so barcode 3 now
        ' picks up the lot label that call updated.
        LabelScrEtiq1GTIN.Text = ComboBoxSolretorEtiquetaGTIN.Text
        LabelScrEtiq2GTIN.Text = ComboBoxSolretorEtiquetaGTIN.Text
        BarcodeProfessional3.Code = "Ê02" & LabelScrEtiq1GTIN.Text & "Ê20" & TextBoxSolretorVarianteProd.Text & "Ê10" & LabelScrEtiq1Lote.Text

    End Sub

    ''' <summary>
    ''' Lists the distinct lots already recorded in the SSCC header table for this article code. The
    ''' column name's IA_10 matches the Ê10 prefix the barcodes put before the lot.
    ''' </summary>
    Private Sub CarregaComboboxLotes()
        ComboBoxSolretorEtiquetaLote.Items.Clear()
        Try
            'Efectua ligação à base de dados
            Dim cnn As SqlConnection = New SqlConnection(Class_SolretorGlobais.conecçao)
            cnn.Open()
            'Verifica se já Existe 
            Dim dr1 As SqlDataReader
            Dim comando1 As SqlCommand
            Dim StrSQL As String
            StrSQL = "select distinct strM2003IA_10_Lote from USR_Solretor2_M2003_SSCC_Cab where strM2003ArtigoCodigo= @StrCodArtigo order by strM2003IA_10_Lote "
            comando1 = New SqlCommand(StrSQL, cnn)
            comando1.Parameters.AddWithValue("@StrCodArtigo", ComboBoxSolretorEtiquetaCodArt.Text)
            dr1 = comando1.ExecuteReader()
            Do

                'Existe
                Do While dr1.Read()
                    Dim vStrLote As String = String.Empty
                    Try
                        vStrLote = dr1("strM2003IA_10_Lote")
                    Catch ex As Exception

                    End Try

                    ComboBoxSolretorEtiquetaLote.Items.Add(vStrLote)
                Loop
            Loop While dr1.NextResult()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 0
            dr1.Close()
            cnn.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Also clears the GTIN, lot and SSCC through LimpaGTIN and LimpaLote, and returns focus to the
    ''' code combo. Only the layout 1 code and description labels are emptied here; layout 2 and the
    ''' roll labels keep their text until the next load.
    ''' </summary>
    Private Sub LimpaArtigo()
        TextBoxSolretorEtiquetaDescArt.Text = ""
        TextBoxSolretorEAN13.Text = ""
        TextBoxSolretorEtiqCodInt.Text = ""
        LabelScrEtiq1CodArtigo.Text = ""
        LabelScrEtiq1Descritivo.Text = ""
        LimpaGTIN()
        LimpaLote()
        ComboBoxSolretorEtiquetaCodArt.Focus()
    End Sub

    ''' <summary>
    ''' Empties the GTIN list and text, both standard quantities and the per-pallet entry. It also
    ''' clears the SSCC, since a new GTIN needs a new SSCC.
    ''' </summary>
    Private Sub LimpaGTIN()
        ComboBoxSolretorEtiquetaGTIN.Items.Clear()
        ComboBoxSolretorEtiquetaGTIN.Text = ""
        TextBoxEtiq1QtdPal.Text = ""
        TextBoxSolretorEtiquetaQtdCx.Text = ""
        TextBoxSolretorEtiquetaQtdPal.Text = ""
        LabelScrEtiq1GTIN.Text = ""
        LabelScrEtiq1Qtd.Text = ""
        LimpaSSCC()
    End Sub

    Private Sub LimpaLote()
        ComboBoxSolretorEtiquetaLote.Items.Clear()
        ComboBoxSolretorEtiquetaLote.Text = ""
        ' Both dates go back to the current time, so toggling CheckBox1 shows today until the user
        ' picks another date.
        DateTimePickerSolretorEtiqueta.Value = DateTime.Now
        DateTimePickerProducao.Value = DateTime.Now
        LabelScrEtiq1Lote.Text = ""
        LimpaSSCC()
    End Sub

    ''' <summary>
    ''' Shared by LimpaGTIN and LimpaLote, so changing either one empties the SSCC label that
    ''' barcode 1 is built from.
    ''' </summary>
    Private Sub LimpaSSCC()
        LabelScrEtiq1SSCC.Text = ""
    End Sub
End Class
