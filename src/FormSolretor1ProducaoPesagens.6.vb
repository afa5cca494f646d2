' Keeps the label controls that hold the current SSCC's fields in step with the production
' weighing form, and handles reprinting, deleting an SSCC and loading storage locations.
' LimpaParametrosSSCC resets those labels to defaults, and actualizaformSscc copies lot, quantity,
' dates, module and line from the input controls into them. The reprint button then reads the SSCC
' from the same labels. Deletion goes through permission, movement, module and reason checks
' before the SAP deletion call, and only then deletes the local lines and the SSCC record. The
' location combo is refilled from the database each time it opens.
Imports System.Data.SqlClient
Partial Public Class FormSolretor1ProducaoPesagens
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets text fields to empty and numeric fields to 0, puts the state at "P" and the mixed flag
    ''' at "False", so no value from the previous SSCC carries over.
    ''' </summary>
    Private Sub LimpaParametrosSSCC()
        LabelSolretorGeralCodigoArtigo.Text = ""
        LabelSolretorGeralDescrição.Text = ""
        ' Assigning the number 0 to Text relies on VB's implicit conversion, so these labels show
        ' "0" rather than an empty string.
        LabelSolretorGeralArtigoId.Text = 0
        LabelSolretorGeralPrecoCusto.Text = 0

        LabelSolretorGeral00SSCC.Text = ""
        LabelSolretorGeral01GTIN.Text = ""
        LabelSolretorGeral02EAN.Text = ""
        LabelSolretorGeral03.Text = ""
        LabelSolretorGeral04.Text = ""
        LabelSolretorGeral10Lote.Text = ""
        LabelSolretorGeral11DataProducao.Text = ""
        LabelSolretorGeral13DataEmbalagem.Text = ""
        LabelSolretorGeral14.Text = ""
        LabelSolretorGeral15DataMinValidade.Text = ""
        LabelSolretorGeral16.Text = ""
        LabelSolretorGeral17DataMaxValidade.Text = ""
        LabelSolretorGeral18.Text = ""
        LabelSolretorGeral19.Text = ""
        LabelSolretorGeral20VarianteProduto.Text = ""
        LabelSolretorGeral21NumeroSerie.Text = ""
        LabelSolretorGeral22HIBCC.Text = ""
        LabelSolretorGeral30Quantidade.Text = ""
        LabelSolretorGeral31.Text = ""
        LabelSolretorGeral32.Text = ""
        LabelSolretorGeral33.Text = ""
        LabelSolretorGeral34.Text = ""
        LabelSolretorGeral35.Text = ""
        LabelSolretorGeral36.Text = ""
        LabelSolretorGeral37QtdUnidades.Text = ""
        LabelSolretorGeral41.Text = ""
        LabelSolretorGeral400NumRequesicao.Text = ""
        LabelSolretorGeral401NumConsignacao.Text = ""
        LabelSolretorGeral402NumEncomenda.Text = ""
        LabelSolretorGeral403CodRota.Text = ""
        LabelSolretorGeral422PaisOrigem.Text = ""
        LabelSolretorGeralModulo.Text = ""


        LabelSolretorGeralQuantidadeInicial.Text = 0
        LabelSolretorGeralQuantidadeReservada.Text = 0
        LabelSolretorGeralQuantidadeActual.Text = 0
        LabelSolretorGeralQuantidadeEmUnidades.Text = 0
        LabelSolretorGeralQtdUnPorCaixa.Text = 0
        LabelSolretorGeralCodLocalArm.Text = 0
        LabelSolretorGeralCodTipoMovimento.Text = 0
        LabelSolretorGeralPeso.Text = 0
        LabelSolretorGeralDataRegisto.Text = ""

        LabelSolretorGeralUser.Text = ""
        LabelSolretorGeralContemLinhasSSCC.Text = ""
        LabelSolretorGeralLinhaProducao.Text = ""
        LabelSolretorGeralEstadoSSCC.Text = "P"
        LabelSolretorGeralTipoSSCC.Text = ""
        LabelSolretorGeralNatureza.Text = ""


        LabelSolretorGeralSSCCMisto.Text = "False"

    End Sub
    ''' <summary>
    ''' Builds the current SSCC's values from the inputs. The quantity box feeds field 30 and both
    ''' the initial and the current quantity, so all three start equal.
    ''' </summary>
    Private Sub actualizaformSscc()

        LabelSolretorGeral10Lote.Text = TextBoxSolretor2Lote.Text
        LabelSolretorGeral30Quantidade.Text = TextBoxSolretor2Qtd.Text


        LabelSolretorGeralQuantidadeActual.Text = TextBoxSolretor2Qtd.Text
        LabelSolretorGeralQuantidadeInicial.Text = TextBoxSolretor2Qtd.Text
        ' "yyMMdd" gives six digits, two each for year, month and day. Field 15 takes the validity
        ' picker, while fields 11, 13 and 17 take DateTimePicker1.
        LabelSolretorGeral11DataProducao.Text = Format(DateTimePicker1.Value, "yyMMdd")
        LabelSolretorGeral13DataEmbalagem.Text = Format(DateTimePicker1.Value, "yyMMdd")
        LabelSolretorGeral15DataMinValidade.Text = Format(DateTimePickerSolretor2Validade.Value, "yyMMdd")
        LabelSolretorGeral17DataMaxValidade.Text = Format(DateTimePicker1.Value, "yyMMdd")

        ' The form's Tag is stored as the module. The delete handler compares an SSCC's recorded
        ' module against this same Tag.
        LabelSolretorGeralModulo.Text = Me.Tag


        ' Movement type and storage location are fixed at 2 here. The Boolean False becomes the
        ' text "False".
        LabelSolretorGeralCodTipoMovimento.Text = 2
        LabelSolretorGeralCodLocalArm.Text = 2
        LabelSolretorGeralContemLinhasSSCC.Text = False
        LabelSolretorGeralLinhaProducao.Text = TextBoxSolretorLinha.Text

    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Button1 loads the order through carregaOrdProdLin. Typing an order number instead goes
        ' through carregaOrdProd.
        carregaOrdProdLin()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ''-- RE Imprimir Ultima Etiqueta
        If LabelSolretorGeral00SSCC.Text = "SSCC" Then
            MsgBox("Não existe nenhuma etiqueta para re-imprimir!")
            Exit Sub
        End If
        If LabelSolretorGeral00SSCC.Text = "" Then
            MsgBox("Não existe nenhuma etiqueta para re-imprimir!")
            Exit Sub
        End If
        Dim objImprime As New Obj_SolretorImpressao

        ' Reprints using the SSCC currently held in the label and the order number in the text
        ' box, then shows FormSolretor9Etiqueta1.
        objImprime.ImprimeEtiqueta(LabelSolretorGeral00SSCC.Text, TextBoxSolretorNumOrdemProducao.Text, GlobalUtilizador, "")
        FormSolretor9Etiqueta1.Show()


    End Sub
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
    End Sub


    Private Sub ButtonSolretorEliminaSSCC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorEliminaSSCC.Click
        ' Only Yes continues. No and Cancel fall through to the empty Else and change nothing.
        Dim opcao As Integer = MessageBox.Show("Elimina SSCC ?", "Confirmação de Eliminacao", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)

        If opcao = vbYes Then

            ' Only super users may delete; anyone else gets the no-access alert before being asked
            ' for an SSCC.
            If Not GlobalSuperUtilizador Then
                Dim AlertaSemAcesso As New obj_SolretorAlertaErros
                AlertaSemAcesso.MsgAlertaSemAcesso()
                Exit Sub
            End If

            Dim ssccEliminar As String = InputBox("Insira o SSCC a Eliminar! ATENÇÃO dá baixa no SAP.")

            Dim mov As New obj_SolretorMovSSCC
            Dim modulo As String = String.Empty
            Dim modData As String = String.Empty
            Dim modUser As String = String.Empty

            ' modulo, modData and modUser start empty, and the checks below read them after this
            ' call.
            mov.ValidaModulo(ssccEliminar, modulo, modData, modUser)

            ' An SSCC that already has movements is refused before its module is examined.
            If mov.VerificaMovimentos(ssccEliminar) Then
                MsgBox("SSCC já foi movimentado, impossível eliminar.", vbCritical, "Be-Trace")
                Exit Sub
            End If

            ' Only modules whose code starts with "5" can be deleted here. Any other module leads
            ' to the message showing the last module date.
            If Strings.Left(modulo, 1) = "5" Then
                ' The module must also equal this form's Tag, the same value actualizaformSscc
                ' writes into LabelSolretorGeralModulo.
                If modulo = Me.Tag Then

                    Dim op As MsgBoxResult = MsgBox("Tem a certeza que deseja desfazer a produção que deu origem ao SSCC '" & ssccEliminar & "'?" & vbNewLine & "Retornando os seus componentes ao local de origem.", vbYesNo, "Be-Trace")

                    If op = vbYes Then

                        'pede motivo de eliminacao
                        Dim frm As New FormSolretor3MotivoEliminacao
                        ' The reason dialog is modal. Its ok flag, IdMotivo and TextBoxObs are
                        ' read only after it closes.
                        frm.ShowDialog()

                        'vars
                        Dim ok As Boolean = False
                        ' "0" is the starting value and is treated as no reason chosen, so the
                        ' user must pick one to continue.
                        Dim idMotivo As String = "0"
                        Dim obs As String = String.Empty
                        ' Any exception while reading the dialog's fields is shown with source and
                        ' stack trace, and the deletion stops.
                        Try
                            'recebe vars
                            ok = frm.ok
                            idMotivo = frm.IdMotivo
                            obs = frm.TextBoxObs.Text

                            If Not ok Then
                                Exit Sub
                            End If
                            If idMotivo = "0" Then
                                MsgBox("Erro ao introduzir motivo, por favor tente novamente.", vbExclamation, "Be-Trace")
                                Exit Sub
                            End If

                        Catch ex As Exception
                            MsgBox("ERRO: " & ex.Message & vbNewLine & "SOURCE: " & ex.Source & vbNewLine & "DETALHES: " & ex.StackTrace, vbCritical, "Be-Trace")
                            Exit Sub
                        End Try

                        ''Altera estado SSCC para Eliminado no SAP
                        Dim objSolretorSap = New Obj_SolretorSAP
                        Dim erro As Boolean

                        ' The SAP deletion runs before any local deletion. If it sets erro, the
                        ' method exits and the local lines and SSCC record stay untouched. modUser
                        ' is shown as the error text in that case.
                        objSolretorSap.EliminaSSCCProd_SAP(ssccEliminar, idMotivo, obs, GlobalUtilizador, erro, modUser)

                        If erro Then
                            MsgBox("Erro ao eliminar SSCC!" & vbNewLine & modUser, vbCritical, "SAP")
                            Exit Sub
                        End If

                        ' The SSCC's lines are removed before the SSCC itself, and both calls pass
                        ' this form's Tag as the module.
                        mov.eliminaLinhasSSCC(ssccEliminar, False, Me.Tag)
                        mov.eleminaSSCC(ssccEliminar, False, "", True, Me.Tag, GlobalUtilizador, GlobalUtilizadorNome, True)

                        If erro Then
                            MsgBox(modUser, vbCritical, "SAP")
                        Else
                            MsgBox("SSCC Eliminado com Sucesso")
                        End If
                    End If
                Else
                    MsgBox("Tipo de Produção incorreta." & vbNewLine & "SSCC criado em: " & modData, MsgBoxStyle.Information, "Be-Trace")
                End If
            Else
                MsgBox("SSCC não foi criado na produção ou já sofreu alterações." & vbNewLine & "Último Módulo: " & modData, MsgBoxStyle.Information, "Be-Trace")
            End If

        Else
        End If
    End Sub

    Private Sub TimerPause_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPause.Tick

    End Sub
    Private Sub TextBoxSolretorNumOrdemProducao_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSolretorNumOrdemProducao.TextChanged
        ' The order loads only when the text is exactly 8 characters long. Shorter or longer text
        ' does nothing, and each edit that lands on 8 characters reloads it.
        If Len(TextBoxSolretorNumOrdemProducao.Text) = 8 Then

            carregaOrdProd()

        End If
    End Sub

    Private Sub Timeretiquetapequena_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timeretiquetapequena.Tick
        ' The timer disables itself first, so each enable produces one print of
        ' FormSolretor9Etiqueta2 before that form is closed.
        Timeretiquetapequena.Enabled = False
        FormSolretor9Etiqueta2.PrintForm1.Print()
        FormSolretor9Etiqueta2.Close()
    End Sub


    Private Sub ComboBox1_DropDown(sender As System.Object, e As System.EventArgs) Handles ComboBoxSolretorLocalizacao.DropDown
        ' Clearing first keeps repeated drop-downs from adding the same codes again.
        ComboBoxSolretorLocalizacao.Items.Clear()
        Try
            Dim comandoConta As SqlClient.SqlCommand
            Dim ligacaoConta As SqlClient.SqlConnection
            Dim objReaderConta As SqlClient.SqlDataReader
            Dim strComando As String
            Dim strResultado As String
            ligacaoConta = New SqlClient.SqlConnection(conecçao)

            ligacaoConta.Open()


            strComando = ("select  strT2019Codigo from USR_Solretor2SAP_View_ListaLocalizacoes ")
            comandoConta = New SqlClient.SqlCommand(strComando, ligacaoConta)
            objReaderConta = comandoConta.ExecuteReader()

            ' The Do/Loop While NextResult walks every result set the reader returns, reading
            ' every row of each.
            Do
                While objReaderConta.Read()
                    strResultado = ""
                    ' If a value cannot be read or converted, for example a database null, an
                    ' empty string is added in its place so the row still appears.
                    Try
                        strResultado = (objReaderConta("strT2019Codigo"))
                    Catch ex As Exception
                    End Try

                    ComboBoxSolretorLocalizacao.Items.Add(strResultado)

                End While
            Loop While objReaderConta.NextResult()

            ' Resets the progress bar on FormSolretor0Principal after loading.
            FormSolretor0Principal.ToolStripProgressBar1.Value = 0
            objReaderConta.Close()

            ligacaoConta.Close()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ComboBox1_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxSolretorLocalizacao.MouseClick
        ' When Teclado is set, clicking the combo opens FormSolretor2Keyboard as a modal dialog.
        If Teclado Then
            Dim frmTeclado As New FormSolretor2Keyboard
            frmTeclado.ShowDialog()

        End If
    End Sub


End Class
