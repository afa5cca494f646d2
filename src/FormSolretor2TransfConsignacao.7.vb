' Handles part of a consignment transfer form: deleting an SSCC line, choosing a pallet type,
' removing a shipped SSCC from the expedition and reprinting its label. Button13_Click runs three
' database updates in sequence, each on its own connection, and stops at the first that throws.
' Once all three succeed, it rebuilds the SSCC panels, the missing quantity and the order lines.
' The pallet picker fills a shared dialog with one button per SAP item, and the button's Tag
' carries the item code back to this form. Clicking a grid cell reveals the remove and reprint
' buttons, which both act on the grid's current row and then hide themselves again.
Partial Public Class FormSolretor2TransfConsignacao
    Inherits System.Windows.Forms.Form

    'Objectivo da Transferencia
    '1- Da indicação das RMAs emitidas em SAP.
    '2- Envia ordens picking aos Armazéns de Origem.
    '3- Espera pelo fecho das ordens de Picking
    '4- Abate o stock lógico ao artigo no Armazem de Origem.
    '5- Envia ordem de Transferencia de Unidades com RMA que está associada a NV. Envia Emails a todos os Interveniente do processo
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click

        'remove linha de SSCC

        Dim Erro As Boolean = False
        'Diminui Quantidade Unidades SSCC

        Try

            ' First of three steps: flag the SSCC line as deleted by the id in
            ' LabelSolretorEliminaIdLinha. If that text is not a whole number, CInt throws inside
            ' the Try, so nothing is updated.
            Dim connection As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)

            connection.Open()

            Dim comando As New SqlClient.SqlCommand
            comando.CommandText = "update dbo.USR_Solretor2_M2004_SSCC_Lin " & _
                     "set bitM2004Eliminado = 1 " & _
                     "where intM2004IdLinSSCC = " & CInt(LabelSolretorEliminaIdLinha.Text) & ""

            comando.Connection = connection
            comando.ExecuteNonQuery()

            Dim retorno As Integer = Class_SolretorGlobais.InsereNoLog(True, comando.CommandText, False)


            connection.Close()
        Catch ex As Exception
            ' Any failure shows the message, source and stack trace and leaves the handler, so
            ' neither the later steps nor the refresh run. Updates that already succeeded stay
            ' written, because no transaction spans the three steps.
            Erro = True

            MsgBox("Erro: " + ex.Message + vbLf + "Fonte:" + ex.Source + vbLf + "Detalhe:" + ex.StackTrace, MsgBoxStyle.Critical, "Be-Trace")
            Exit Sub
        End Try

        Try

            Dim connection As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)

            connection.Open()

            Dim comando As New SqlClient.SqlCommand
            ' Second step: write the new quantities into the SSCC header. The same label text
            ' feeds both fltM2003QtdActual and strM2003IA_30_Quantidade. The values are passed as
            ' strings, so SQL Server does the conversion.
            comando.CommandText = "update dbo.USR_Solretor2_M2003_SSCC_Cab " & _
                     "set fltM2003QtdActual = @QtdActual, " & _
                     "[strM2003IA_30_Quantidade] = @Quantidade , " & _
                     "intM2003QtdEmUnidades = @QtdUnidades " & _
                     "where strM2003IA_00_SSCC = @SSCC"
            comando.Parameters.AddWithValue("@QtdActual", LabelSolretorEliminaQTD.Text)
            comando.Parameters.AddWithValue("@Quantidade", LabelSolretorEliminaQTD.Text)
            comando.Parameters.AddWithValue("@QtdUnidades", LabelSolretorEliminaqtdunidades.Text)
            comando.Parameters.AddWithValue("@SSCC", LabelSolretorEliminaSSCC.Text)

            comando.Connection = connection
            comando.ExecuteNonQuery()

            Dim retorno As Integer = Class_SolretorGlobais.InsereNoLog(True, comando.CommandText, False)


            connection.Close()
        Catch ex As Exception
            Erro = True

            MsgBox("Erro: " + ex.Message + vbLf + "Fonte:" + ex.Source + vbLf + "Detalhe:" + ex.StackTrace, MsgBoxStyle.Critical, "Be-Trace")
            Exit Sub
        End Try


        Try

            Dim connection As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)

            connection.Open()

            Dim comando As New SqlClient.SqlCommand
            ' Third step: flag the consignment movement line that points to the same SSCC line id,
            ' so both line tables show the deletion.
            comando.CommandText = "update dbo.USR_Solretor2_M2010_MovExpConsignacao_Lin " & _
                     "set bitM2011Eliminado = 1 " & _
                     "where intM2011SSCCLinID = " & CInt(LabelSolretorEliminaIdLinha.Text) & ""

            comando.Connection = connection
            comando.ExecuteNonQuery()

            Dim retorno As Integer = Class_SolretorGlobais.InsereNoLog(True, comando.CommandText, False)


            connection.Close()
        Catch ex As Exception
            Erro = True

            MsgBox("Erro: " + ex.Message + vbLf + "Fonte:" + ex.Source + vbLf + "Detalhe:" + ex.StackTrace, MsgBoxStyle.Critical, "Be-Trace")
            Exit Sub
        End Try

        Dim Connection2 As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
        Dim eliminabotox As System.Windows.Forms.Button = DirectCast(sender, System.Windows.Forms.Button)


        'actualiza botoes
        FlowLayoutPanelSSCCLin.Controls.Clear()
        lerAcomulado()
        ' Missing quantity is pending minus accumulated, so pending 100 and accumulated 60 shows
        ' 40. lerAcomulado runs first so the accumulated label reflects the deletion. CInt throws
        ' if either label is not a whole number.
        LabelSolretorQtdEmFalta.Text = CStr(CInt(LabelSolretorGeralQtdPend.Text) - CInt(LabelSolretorSSCCAcomulado.Text))

        PanelEliminaLinSSCC.Visible = False


        ' The grid columns and the stock panel are cleared so the three refresh calls below
        ' rebuild them from the database.
        DataGridViewSSCCExpedidos.Columns.Clear()
        FlowLayoutPanelSolretorSCCStock.Controls.Clear()
        FlowLayoutPanelExpPendentes.Visible = False

        actualizaSSCCbotons()
        actualizaSSCCExpedidos()
        actualizaLinhasEncomenda()
    End Sub

    Private Sub ButtonTiposPalete_Click(sender As Object, e As EventArgs) Handles ButtonTiposPalete.Click
        'abre form para apresentar tipos de palete
        Dim connection141 As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)

        ' The dialog is the form's default instance and keeps its controls between openings.
        ' Clearing the panel first stops buttons from earlier openings piling up.
        FormSolretor2TiposDocumento.FlowLayoutPanelSolretorTiposDocumento.Controls.Clear()
        FormSolretor2TiposDocumento.FlowLayoutPanelSolretorTiposDocumento.Text = "Lista de Tipos de Paletes"

        'ler artigos de paletes forem haver novos, tem de ser incluido no seguinte select

        Dim recordsetPaletes As SAPbobsCOM.Recordset = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
        ' Only items with QryGroup1 = 'Y' in OITM are listed as pallets, so a new pallet item
        ' needs that property set to appear here.
        recordsetPaletes.DoQuery("select itemcode, itemname from OITM where (QryGroup1 = 'Y')")
        ' Each recordset row becomes one 140x60 button. Its Tag holds the item code and its text
        ' shows the code and name on two lines. An empty result leaves the dialog with no buttons.
        While recordsetPaletes.EoF = False
            Dim textboto As String = String.Empty
            Dim tagPalete As String = recordsetPaletes.Fields.Item("itemcode").Value
            textboto = recordsetPaletes.Fields.Item("itemcode").Value & vbNewLine & recordsetPaletes.Fields.Item("itemname").Value
            Dim botoespaletes As New Button
            botoespaletes.Tag = tagPalete
            botoespaletes.Text = textboto
            botoespaletes.Width = 140
            botoespaletes.Height = 60
            botoespaletes.FlatAppearance.BorderSize = 0
            botoespaletes.FlatStyle = Windows.Forms.FlatStyle.Popup
            FormSolretor2TiposDocumento.FlowLayoutPanelSolretorTiposDocumento.Controls.Add(botoespaletes)
            ' respondebotoesPaletes is attached to every button and tells them apart only by their
            ' Tag.
            AddHandler botoespaletes.Click, AddressOf respondebotoesPaletes
            recordsetPaletes.MoveNext()
            tagPalete = String.Empty

        End While

        FormSolretor0Principal.ToolStripProgressBar1.Value = 100
        FormSolretor2TiposDocumento.Text = "Lista de Tipos de Paletes"
        ' ShowDialog blocks until a pallet button or the user closes the dialog. The progress bar
        ' shows 100 only while it is open.
        FormSolretor2TiposDocumento.ShowDialog()
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
    End Sub

    Private Sub respondebotoesPaletes(sender As Object, e As EventArgs)
        Dim PaleteEscolhida As System.Windows.Forms.Button = DirectCast(sender, System.Windows.Forms.Button)
        ' Copies the chosen item code from the Tag into the pallet label. Closing the dialog then
        ' returns control to ButtonTiposPalete_Click.
        LabelSolretorPalete.Text = PaleteEscolhida.Tag()
        FormSolretor2TiposDocumento.Close()


    End Sub

    Private Sub TextBoxSolretorQtdPalete_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorQtdPalete.MouseClick
        ' The on-screen keyboard opens modally only when the global Teclado flag is set. Otherwise
        ' the click does nothing.
        If Class_SolretorGlobais.Teclado = True Then

            Dim keyboard As New FormSolretor2Keyboard

            keyboard.ShowDialog()
        End If
    End Sub

    Private Sub ButtonSolretorSeguinte_Click(sender As Object, e As EventArgs) Handles ButtonSolretorSeguinte.Click

        DataGridViewSSCCExpedidos.Columns.Clear()
    End Sub

    Private Sub DataGridViewSSCCExpedidos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewSSCCExpedidos.CellClick
        ' Any cell click enables both actions, which then read whatever row is current.
        ButtonEliminaSSCC_Exp.Visible = True
        Button5.Visible = True
    End Sub

    Private Sub ButtonEliminaSSCC_Exp_Click(sender As Object, e As EventArgs) Handles ButtonEliminaSSCC_Exp.Click
        ' Both buttons are hidden at once, so they come back only after another cell click.
        ButtonEliminaSSCC_Exp.Visible = False
        Button5.Visible = False

        Dim ObjMovExpedicao As New Obj_SolretorMovExpedicao
        Dim ObjMovSSCC As New obj_SolretorMovSSCC
        Dim valorretorno As String = String.Empty
        Dim resposta As Integer

        ' Only Yes changes data. No and Cancel fall through to the refresh at the end.
        resposta = MessageBox.Show("Deseja Remover o SSCC Seleccionado desta Transferencia?", "Remove SSCC", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)

        If resposta = Windows.Forms.DialogResult.Yes Then

            ' When the row's nv column is "S", the SSCC's lines and header are deleted through
            ' obj_SolretorMovSSCC before it is taken off the expedition.
            If DataGridViewSSCCExpedidos.CurrentRow.Cells("nv").Value = "S" Then
                ObjMovSSCC.eliminaLinhasSSCC(DataGridViewSSCCExpedidos.CurrentRow.Cells("sscc").Value, False, Me.Tag)
                ObjMovSSCC.eleminaSSCC(DataGridViewSSCCExpedidos.CurrentRow.Cells("sscc").Value, False, valorretorno, False, Me.Tag, GlobalUtilizador, GlobalUtilizadorNome, False)
            End If

            ' Removes the SSCC from the expedition whose id is held in the number label's Tag,
            ' using the origin warehouse code.
            ObjMovExpedicao.RemoveSSCCExpConsignacao(LabelSolretorNumExpedicao.Tag, DataGridViewSSCCExpedidos.CurrentRow.Cells("sscc").Value, LabelArmOrigemCodigo.Text, Me.Tag)
            'regrava historico do SSCC com a introducao no stock lógico do armazem de destino
            Dim ObjMovsccHistorico As New obj_SolretorMovSSCC
            ' The history entry with code 7 uses the SSCC in LabelSolretorSSCCCab, not the one in
            ' the grid row.
            ObjMovsccHistorico.CriaHistorico(LabelSolretorSSCCCab.Text, 7, Me.Tag, GlobalUtilizador)


            Dim valorretornomail As String = String.Empty


            Dim enviamail As New ConfMail

            'Carrega Dados para Envio de Email
            CarregaDadosEnvioMails()

            'Carrega Destinatarios
            CarregaDestinatariosMail()

            'activa envio de email depois de carregar os destinatários
            EnviarMail(Mail_To, Mail_CC, Mail_BCC, "MG BeTrace - ALERTAS - SSCC Retirado da Expedição de Consignação", _
            "ALERTA : Foi Retirado o SSCC " & DataGridViewSSCCExpedidos.CurrentRow.Cells("sscc").Value & " da Expedição: " & LabelSolretorNumExpedicao.Tag & " da Encomenda: " & TextBoxSolretorNumEncomenda.Text & vbNewLine & _
        "Armazem Atual: " & LabelArmOrigemCodigo.Text & vbNewLine & vbNewLine & "Alterou no SAP: False", "BE TRACE - ALERTA", valorretornomail)

            ' EnviarMail leaves valorretornomail empty on success. Any text it returns is shown to
            ' the user.
            If valorretornomail = String.Empty Then

            Else
                MsgBox(valorretornomail, MsgBoxStyle.Information, "Be-Trace")
            End If

            ''''''Fim Envio de Emails 

        ElseIf resposta = Windows.Forms.DialogResult.No Then

        End If

        ''actualiza SSCC em Stock


        FlowLayoutPanelSolretorSCCStock.Controls.Clear()
        ' These panels are cleared whatever the answer was, so both refresh calls always run.
        FlowLayoutPanelExpPendentes.Controls.Clear()

        actualizaLinhasEncomenda()
        actualizaSSCCExpedidos()

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Opens the reprint form's default instance as an MDI child of the main form, bringing it
        ' forward if it is already open.
        FormSolretor9EtiquetaReimprimir.MdiParent = FormSolretor0Principal
        FormSolretor9EtiquetaReimprimir.Show()
        FormSolretor9EtiquetaReimprimir.BringToFront()
        Button5.Visible = False
        ButtonEliminaSSCC_Exp.Visible = False

        'preenche campo de etiqueta a reimprimir


        Dim Seleccionadobotao As System.Windows.Forms.Button = DirectCast(sender, System.Windows.Forms.Button)

        ' Prefills the SSCC to reprint from the current grid row, which the cell click that
        ' revealed this button selected.
        FormSolretor9EtiquetaReimprimir.TextBoxSolretorSSCCConsulta.Text = DataGridViewSSCCExpedidos.CurrentRow.Cells("sscc").Value
    End Sub


    Private Sub TextBoxSolretorQtdRetirada_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBoxSolretorQtdRetirada.MouseClick
        ' Each click empties the field, so the quantity is typed from scratch.
        TextBoxSolretorQtdRetirada.Text = ""
    End Sub
End Class
