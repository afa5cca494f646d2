' Runs the egg-collection screen: keypad entry of weight and quantity, the print action that
' records a weighed batch, and the combo boxes that supply its attributes. Keypad buttons write
' into whichever of weight, units or dozens the peso, qtdUn and qtdDz flags mark as active, and
' the units and dozens boxes keep each other converted by a factor of 12. Printing checks the
' inputs and stores the lot. Then, in one SQL transaction on the shared conn, it creates the SSCC
' record, the collection line and the ERP stock entry. Only when flagTrans stays False does it
' update the SSCC header, print the label and log the weight. Each combo box reloads its items on
' every drop-down and turns the chosen description back into an id.
Imports System.Data.SqlClient
Imports System.Math
Imports Interop.StdBE800
Imports Interop.ErpBS800
Imports MPK_Calendar


Partial Public Class FormSolretor1Recolhas
    Inherits System.Windows.Forms.Form

#Region "Butões"
    '############################################################
    ' Botão para Sair do Formulario de Recolha ver se foi Finalizada
    '############################################################
    Private Sub ButtonSolretorSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorSair.Click
        ' The row count of the lines grid decides which exit path applies. A count of one or fewer
        ' takes the delete path, and more than one takes the finalise path.
        Dim ilinhadgv As Integer = dgvRecolha_Lin.RowCount
        ' With no collection number there is nothing to clean up, so the form just closes.
        If tbRecolha.Text = "" Then
            Me.Close()
        ElseIf tbRecolha.Text <> "" And ilinhadgv <= 1 Then
            Dim ans0 As Integer
            ans0 = 0
            ans0 = MessageBox.Show("Tem a certeza que pretende Sair?", tituloMensagem, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If ans0 = vbYes Then

                ' After the user confirms, the collection id is deleted through objTri before
                ' closing. If the user answers No, the form stays open.
                objTri.EliminaIdRecolha(tbRecolha.Text)
                Me.Close()
            End If
        ElseIf ilinhadgv > 1 Then
            Dim ans As Integer
            ans = 0
            ans = MessageBox.Show("Recolha não foi finalizada! Pretende Sair da  Recolha finalizando a Recolha em curso?", "Confirmação:", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If ans = vbYes Then
                ' The end time is stamped as "yyMMdd HH:mm:ss" both in the box and in the
                ' UpdateFimRecolha call, so the stored end matches what the screen shows.
                tbDataFim.Text = Format(Now, "yyMMdd HH:mm:ss")
                objTri.UpdateFimRecolha(tbDataFim.Text, tbRecolha.Text)
                Me.Close()
            End If
        Else
            Exit Sub
        End If
    End Sub
#End Region

#Region "Botões que Servem Para preencher as caixas de Texto"

    ''' <summary>
    ''' One handler serves the digit buttons, the comma button and Button14. It appends the caption
    ''' of the clicked button (read late-bound from sender) to whichever box is active. If none of
    ''' the three flags is set, the click does nothing.
    ''' </summary>
    Private Sub bt1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
  Handles bt1.Click, bt2.Click, bt3.Click, bt4.Click, bt5.Click, bt6.Click, bt8.Click, bt9.Click, bt0.Click, btVirgula.Click, Button14.Click
        If peso = True Then
            tbPeso.Text += sender.Text
        ElseIf qtdUn = True Then
            tbQuantidade.Text += sender.Text
        ElseIf qtdDz = True Then
            tbQtdDz.Text += sender.Text
        End If
    End Sub

    '############################################################
    ' Botão para Aplagar Peso, caixa Numero ovos e Numero Total de Caixas
    '############################################################
    Private Sub btC_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btC.Click
        ' Units and dozens mirror each other, so clearing either one clears both. Any clear also
        ' resets the average egg weight label.
        If peso = True Then
            tbPeso.Clear()
            lbPesoMedioOvo.Text = "0.0"
        ElseIf qtdUn = True Then
            tbQuantidade.Clear()
            tbQtdDz.Clear()
            lbPesoMedioOvo.Text = "0.0"
        ElseIf qtdDz = True Then
            tbQtdDz.Clear()
            tbQuantidade.Clear()
            lbPesoMedioOvo.Text = "0.0"
        End If
    End Sub

#End Region

#Region "clique em cada Text para efectuar leitura de dados"

    Private Sub tbPeso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPeso.Click
        ' Clicking the weight box always empties it. The flags change only when weight was not
        ' already active, which keeps exactly one of peso, qtdUn and qtdDz True.
        tbPeso.Text = ""
        lbPesoMedioOvo.Text = "0.0"

        If peso = True Then
        Else
            peso = True
            qtdUn = False
            qtdDz = False
        End If
    End Sub

    '############################################################
    ' Validar KeyPress Peso
    '############################################################
    Private Sub tbPeso_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPeso.KeyPress
        Dim iKey As Int16 = Asc(e.KeyChar)
        ' When SoNumeros returns 0, the key counts as rejected and is marked handled, so it never
        ' reaches the box.
        iKey = SoNumeros(iKey)
        If iKey = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub tbQuantidade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbQuantidade.Click
        ' This works like the weight box: clicking empties the units box and, if needed, makes
        ' units the target of the keypad.
        Me.tbQuantidade.Text = ""
        lbPesoMedioOvo.Text = "0.0"

        If qtdUn = True Then
        Else
            qtdUn = True
            qtdDz = False
            peso = False
        End If

    End Sub

    '############################################################
    ' Converter quantidade para dzias
    '############################################################
    Private Sub tbQuantidade_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbQuantidade.TextChanged
        Try

            ' The units count is turned into dozens, for example 24 becomes 2 and 30 becomes 2.5,
            ' and the average egg weight is then recalculated. Empty or non-numeric text makes
            ' Convert throw. That error is swallowed, so the dozens box keeps its old value.
            Dim CaixaConvert As Double = Convert.ToDouble(tbQuantidade.Text) / 12
            tbQtdDz.Text = CaixaConvert
            CalculoAVGPesoOvo()
        Catch exn As Exception
        End Try
    End Sub

    '############################################################
    ' Validar KeyPress Quantidade
    '############################################################
    Private Sub tbQuantidade_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbQuantidade.KeyPress
        Dim iKey As Int16 = Asc(e.KeyChar)
        iKey = SoNumeros(iKey)
        If iKey = 0 Then
            e.Handled = True
        End If
    End Sub

    '############################################################
    ' Converter  Dzias para quantidade
    '############################################################
    Private Sub tbQtdDz_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbQtdDz.TextChanged
        Try
            ' This is the reverse of the units conversion: 2.5 dozens becomes 30 units. Writing
            ' tbQuantidade fires its own TextChanged, which writes the dozens box back. Empty or
            ' invalid text is ignored without any message.
            Dim qtddz As Double = Convert.ToDouble(tbQtdDz.Text) * 12
            tbQuantidade.Text = qtddz
        Catch exn As Exception
        End Try
    End Sub

    Private Sub tbQtdDz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbQtdDz.Click
        ' Clicking empties the dozens box and selects dozens as the keypad target. Unlike the
        ' other two boxes, it leaves the average weight label as it is.
        tbQtdDz.Text = ""

        If qtdDz = True Then
        Else
            qtdUn = False
            qtdDz = True
            peso = False
        End If
    End Sub

    '############################################################
    ' Validar KeyPress Dzias
    '############################################################
    Private Sub tbQtdDz_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbQtdDz.KeyPress
        Dim iKey As Int16 = Asc(e.KeyChar) 'esta expressao foi incluia na DLL ModuleValidaTextBox
        iKey = SoNumeros(iKey)
        If iKey = 0 Then
            e.Handled = True
        End If
    End Sub

#End Region

#Region "Botão Imprimir"
    '############################################################
    ' Botão Imprimir
    '############################################################
    Private Sub ButtonSolretorPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorPrint.Click
        ' The flow is: check all required inputs and stop on the first one missing, save the lot
        ' and read back its validity, fetch the producer, run the transactional inserts, and then
        ' do the follow-up steps only if the transaction committed.
        Dim erpVar As String = String.Empty
        Dim EanArtigo_process As String = String.Empty
        Dim EanArtigo As String = String.Empty
        Dim mydate As String
        Dim docstock As String = String.Empty
        Dim _doc As String = String.Empty
        Dim SeqIA_90 As String = String.Empty
        Dim data As String
        Dim dataValidade As String
        ' Three formats of the current time are used. mydate (yyMMdd) and data (yyyy-MM-dd) go to
        ' the SSCC record, and the full timestamp in tbDataRegisto is shared by the line insert
        ' and the weight history.
        mydate = Format(Now, "yyMMdd")
        data = Format(Now, "yyyy-MM-dd")
        tbDataRegisto.Text = Format(Now, "yyyy-MM-dd HH:mm:ss")
        If tbRecolha.Text = "" Then
            MsgBox("Recolha não foi inicializada!", vbExclamation, tituloMensagem)
            Exit Sub
        End If

        If tbPeso.Text = "" Or tbQuantidade.Text = "" Then
            MsgBox("Dados Referentes a quantidade ou ao peso estão em falta!", vbExclamation, tituloMensagem)
            Exit Sub
        End If

        If cbArtigo.Text = "" Then
            MsgBox("Dados Referente ao Tipo de Artigo estão em falta!", vbExclamation, tituloMensagem)
            Exit Sub
        End If

        ' For these combos the Text and Tag checks are combined with And, so a combo counts as
        ' missing only when both its text is empty and its tag is 0.
        If cbTipoProducao.Text = "" And cbTipoProducao.Tag = 0 Then
            MsgBox("Dados Referente ao Tipo de Produção estão em falta!", vbExclamation, tituloMensagem)
            Exit Sub
        End If

        If cbTipoOvo.Text = "" And cbTipoOvo.Tag = 0 Then
            MsgBox("Dados Referente ao Tipo de Ovo estão em falta!", vbExclamation, tituloMensagem)
            Exit Sub
        End If

        If cbDestino.Text = "" And cbDestino.Tag = 0 Then
            MsgBox("Dados Referente ao Destido estão em falta!", vbExclamation, tituloMensagem)
            Exit Sub
        End If

        If cbArmazem.Text = "" And cbArmazem.Tag = "" Then
            MsgBox("Dados Referente ao Armazem estão em falta!", vbExclamation, tituloMensagem)
            Exit Sub
        End If

        If tbLote.Text = "" Then
            MsgBox("Dados referentes ao lote estão em falta!", vbExclamation, tituloMensagem)
            Exit Sub
        End If

        ''Neste ponto começam as inserções, para isso necessario testas operaçoes de EDI falhar na inserção de dados linha devem ser feitas varias verificaçoes
        tbLote.Tag = Nothing
        ' The default validity is today plus 28 days. The picker is set to it, and that value is
        ' passed as both dates of the lot in "MM-dd-yyyy 00:00:00" format.
        DateTimePicker1.Text = DateTime.Now.AddDays(28).ToShortDateString
        tbDataValidade.Clear()

        objLote.GravaLote(tbLote.Tag, tbLote.Text, tbCodArtigo.Text, Format(DateTimePicker1.Value, "MM-dd-yyyy 00:00:00"), Format(DateTimePicker1.Value, "MM-dd-yyyy 00:00:00"))

        Dim _LoteID As String = String.Empty
        ' The validity stored for the lot is read back into _LoteID and replaces the picker value.
        ' From here on, dataValidade (yyMMdd) comes from the stored lot, not from the default.
        objLote.ProcuraValidade(tbCodArtigo.Text, tbLote.Text, _LoteID)
        DateTimePicker1.Value = _LoteID
        tbDataValidade.Text = _LoteID

        dataValidade = Format(DateTimePicker1.Value, "yyMMdd")
        EanArtigo = lbSolreTor_EANArtigo.Text
        ' A leading zero is added to the article EAN, so a 13-digit EAN becomes 14 characters.
        ' Both the original and the padded form are passed to SSCC_Recolha.
        EanArtigo_process = "0" & EanArtigo

        lbSolreTor_IA_30_Qtd.Text = tbQtdDz.Text
        lbSolretor_IA_37_QtdNumUnid.Text = tbQuantidade.Text

        lbSolretorPeso.Text = tbPeso.Text
        Dim _erro As String
        _erro = "Recolhas"

        Dim dResult As Integer
        Dim ProdutorID As Integer
        objTri.GetDefaultProdutor(ProdutorID, _erro)

        ' If no producer id is found, a message is shown and nothing is written: no SSCC, no line
        ' and no ERP entry.
        If ProdutorID = 0 Then
            MsgBox("Produtor não encontrado! Insira p.ff o registo do produtor na tabela Produtores ou contatar Administrador.", vbExclamation, tituloMensagem)
        Else
            Try
                conn.Open()
                ' The SSCC creation and the line insert share this transaction. The ERP posting
                ' runs before Commit, so an ERP failure throws and rolls back both inserts.
                estadoTrans = conn.BeginTransaction("MyTransaction")

                idsscc = objSSCC.SSCC_Recolha(tbLote.Text, cbArtigo.Text, tbCodArtigo.Text, erpVar, EanArtigo_process, EanArtigo, lbSolreTor_IA_30_Qtd.Text, lbSolretor_IA_37_QtdNumUnid.Text, tbQtdDz.Text, tbQtdDz.Text, 12, lbSolretorPeso.Text, CodPaisEAN, tbUtilizador.Text, "1", cbDestino.Tag, cbTipoProducao.Tag, cbTipoOvo.Tag, tbDataRegisto.Text, dataValidade, mydate, data, cbArmazem.Tag, ProdutorID, cbPavilhao.Tag, "Recolha", conn, estadoTrans)
                ' The value held in erpVar after SSCC_Recolha is kept as SeqIA_90. It is later the
                ' key of the weight history row.
                SeqIA_90 = erpVar

                'insereLinha
                objTri.InserirR_Lin(tbRecolha.Text, idsscc, tbUtilizador.Text, tbPeso.Text, tbDataRegisto.Text, conn, estadoTrans)
                CriarDocEntradaStockErp(docstock, _doc, idsscc)
                estadoTrans.Commit()
            Catch ex As Exception
                MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
                ' flagTrans records the failure so the follow-up steps below are skipped. The Else
                ' branch then resets it, so the next print starts clean.
                estadoTrans.Rollback("MyTransaction")
                flagTrans = True
            Finally
                conn.Close()
            End Try

            If flagTrans = False Then


                ' The lines grid is refreshed first, so its row count, which the exit button
                ' relies on, includes the line just saved.
                objTri.listaRecolhas(dgvRecolha_Lin, tbRecolha.Text)
                Dim msgerp As String = "ESO"
                Dim sentenca As String
                Try
                    ' This links the SSCC header to the ERP document number returned by the stock
                    ' posting. Any error here is swallowed, so the label is still printed even if
                    ' the link is not saved.
                    sentenca = "Update  USR_Solretor2_M2003_SSCC_Cab set intM2003DocumentoERP =@DocumentoERP, strM2003DocumentoERP=@MsgErp where intM2003IdCabSSCC=@IdCabSSCC"
                    conn.Open()
                    cmdd = New SqlCommand(sentenca, conn)
                    cmdd.Parameters.AddWithValue("@DocumentoERP", If(docstock, String.Empty))
                    cmdd.Parameters.AddWithValue("@MsgErp", msgerp)
                    cmdd.Parameters.AddWithValue("@IdCabSSCC", If(idsscc, String.Empty))
                    dResult = cmdd.ExecuteNonQuery()
                    conn.Close()
                Catch ex As Exception
                End Try


                tbQtdDz.Focus()

                ' GerarEtiqueta prints the label first, and GravaPeso then logs the weight. The
                ' weight log reads tbPeso, so the inputs are cleared only after both have run.
                GerarEtiqueta() 'chamar formulario com report
                GravaPeso(SeqIA_90)
                tbPeso.Text = ""
                tbQtdDz.Text = ""
                tbQuantidade.Text = ""
                lbPesoMedioOvo.Text = "0.0"
            Else
                flagTrans = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' ERP entry (goods receipt) of the weighed dozens of the article and lot into the chosen
    ''' warehouse. docstock comes back with the document number; when it cannot be posted the reason
    ''' goes to _doc and is thrown, so the caller's transaction rolls the weighing back.
    ''' </summary>
    Private Sub CriarDocEntradaStockErp(ByRef docstock As String, ByRef _doc As String, ByVal idsscc As String)
        ' The movement description joins modulo, the collection number and the SSCC id, for
        ' example "<modulo> 12 - SSCC: 345". The quantity is the dozens box parsed as a Double.
        If Not objERP.MovimentoStockERP(True, tbCodArtigo.Text, tbLote.Text, cbArmazem.Tag, Convert.ToDouble(tbQtdDz.Text), modulo & " " & tbRecolha.Text & " - SSCC: " & idsscc, "", docstock, _doc) Then
            Throw New Exception("Erro ao gravar no ERP: " & _doc)
        End If
    End Sub

    ''' <summary>
    ''' This looks up the producer whose description is NomeEmpresa. If none exists, it inserts one
    ''' and looks it up again, so ProdutorID stays 0 only when the second lookup also finds nothing.
    ''' </summary>
    Private Sub GetDefaultProdutor(ByRef ProdutorID As Integer)
        Dim Descricao As String = NomeEmpresa
        GetProdutor(Descricao, ProdutorID)

        If ProdutorID = 0 Then
            InserirProdutorPorDefeito(Descricao)
            GetProdutor(Descricao, ProdutorID)
        End If
    End Sub
    Private Sub GetProdutor(ByVal descricao As String, ByRef ProdutorID As Integer)
        Dim sql As String
        Dim rd As SqlDataReader

        sql = "select ProdutorId from Produtor where Descricao=@Descricao"

        ' The shared conn is opened only when it is closed, and it is closed again at the end.
        If conn.State = ConnectionState.Closed Then
            conn.Open()

        End If
        cmdd = New SqlCommand(sql, conn)
        cmdd.Parameters.AddWithValue("@Descricao", If(descricao, String.Empty))
        rd = cmdd.ExecuteReader
        ' Read is called without checking its result. When there is no matching row, indexing the
        ' reader throws, the error is swallowed, and ProdutorID keeps the value it came in with.
        rd.Read()
        Try
            ProdutorID = rd("ProdutorId")

        Catch ex As Exception
        End Try
        rd.Close()

        conn.Close()
    End Sub
    Private Sub InserirProdutorPorDefeito(ByVal descricao As String)
        Dim _pro As SqlConnection
        Dim cmd As SqlCommand
        ' The insert uses its own connection built from conecçao, so it does not touch the state
        ' of the shared conn.
        _pro = New SqlConnection(conecçao)


            _pro.Open()
            cmd = New SqlCommand("insert into Produtor(Descricao) values(@Descricao)", _pro)
            cmd.Parameters.AddWithValue("@Descricao", If(descricao, String.Empty))
            cmd.ExecuteNonQuery()
            _pro.Close()
    End Sub
    Private Sub GravaPeso(ByVal SSCC As String)
        Dim dResult As Integer = 0
        Try
            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If
            Dim sentenca As String
            sentenca = "insert into USR_Solretor2_HistoricoPesagem (strIA_00_SSCC, Peso, DataPesagem, strUser) values (@SSCC,@Peso,@DataPesagem,@User)"
            cmdd = New SqlCommand(sentenca, conn)
            cmdd.Parameters.AddWithValue("@SSCC", If(SSCC, String.Empty))
            ' The weight is rounded to 5 decimal places before DoubleToQuery formats it. Any
            ' failure, including a non-numeric weight, is swallowed and the connection is still
            ' closed.
            cmdd.Parameters.AddWithValue("@Peso", If(DoubleToQuery(Math.Round(Convert.ToDecimal(tbPeso.Text), 5)), String.Empty))
            cmdd.Parameters.AddWithValue("@DataPesagem", tbDataRegisto.Text)
            cmdd.Parameters.AddWithValue("@User", If(GlobalUtilizadorNome, String.Empty))
            dResult = cmdd.ExecuteNonQuery()
        Catch ex As Exception
        Finally
            conn.Close()
        End Try
    End Sub

    Private Sub TimerPrint_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPrint.Tick
        ' The timer disables itself first, so each time it is enabled the label form is printed
        ' and closed exactly once.
        TimerPrint.Enabled = False
        FormSolretor9Etiqueta3.PrintForm1.Print()
        FormSolretor9Etiqueta3.Close()
    End Sub

#End Region

#Region "ComboBoxes"

    ''Carrega cbMaquina
    Private Sub cbMaquina_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMaquina.DropDown
        ' Items are cleared and reloaded from the table on every drop-down, so new rows show up
        ' without reopening the form.
        cbMaquina.Items.Clear()
        Try
            Dim sql As String
            sql = "select * from Maquina"
            objTri.CarregarComboBox(sql, Me.cbMaquina, "")
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace, vbExclamation, tituloMensagem)
        End Try
    End Sub
    Private Sub cbMaquina_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMaquina.SelectionChangeCommitted
        Dim _item As String = Nothing
        _item = Me.cbMaquina.SelectedItem
        ' The id is looked up by the chosen description, with quotes escaped by TextoSql. If two
        ' rows share a description, the query returns more than one match.
        Dim _sql As String = "select MaquinaId  from Maquina where Descricao='" & TextoSql(_item) & "' "
        objTri.DevolveIdDescricaoCbox(_sql, Me.cbMaquina, "MaquinaId")

    End Sub

    'Carrega cbPavilhao
    Private Sub cbPavilhao_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPavilhao.DropDown
        cbPavilhao.Items.Clear()
        Try
            Dim sql As String = "select * from Pavilhao "
            objTri.CarregarComboBox(sql, Me.cbPavilhao, "")
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace, vbExclamation, tituloMensagem)
        End Try
    End Sub

    Private Sub cbPavilhao_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPavilhao.SelectionChangeCommitted
        Dim _item As String = Nothing
        _item = Me.cbPavilhao.SelectedItem
        Dim _sql As String = "select PavilhaoId  from Pavilhao where Descricao='" & TextoSql(_item) & "' "
        objTri.DevolveIdDescricaoCbox(_sql, Me.cbPavilhao, "PavilhaoId")

    End Sub

    '############################################################
    'Carrega cbArtigo
    '############################################################
    Private Sub cbArtigo_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbArtigo.DropDown
        cbArtigo.Items.Clear()
        Try
            ' The list comes from the collection article view. The selection handler below
            ' resolves the article through a different view, View_Solretor2PRI_Artigos.
            Dim sql As String = "select Artigo, Descricao,ArmazemSugestao, DescArm from USR_Solretor2PRI_ConsultaArtigo_Recolha"
            objTri.CarregarComboBox(sql, Me.cbArtigo, "")
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace, vbExclamation, tituloMensagem)
        End Try
    End Sub

    '############################################################
    'Devolve o ID do artigo
    '############################################################
    Private Sub cbArtigo_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbArtigo.SelectionChangeCommitted
        Dim _item As String = String.Empty
        _item = Me.cbArtigo.SelectedItem
        Dim _sql As String = "select  Artigo, Descricao, ArmazemSugestao, DescArm from View_Solretor2PRI_Artigos where Descricao='" & TextoSql(_item) & "' "
        ' DevolveIdArtigo fills the article code box and also sets the suggested warehouse in
        ' cbArmazem. The article panel is then hidden.
        objTri.DevolveIdArtigo(_sql, Me.tbCodArtigo, cbArmazem)
        Me.PanelArtigo.Visible = False
    End Sub

    '############################################################
    'Carrega o artigo com click no datagridview
    '############################################################
    Private Sub dgvArtigo_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvArtigo.CellClick
        Dim iDescArmazem As String
        ' Picking a row in the article grid skips the combo lookup. The code, the suggested
        ' warehouse id (as Tag) and its description are taken directly from the columns art,
        ' ArmSugerido and DescArm.
        Dim iDArtigo As String = dgvArtigo.CurrentRow.Cells("art").Value

        objTri.GetDescricaoArtigo(Me.cbArtigo, iDArtigo)
        tbCodArtigo.Text = iDArtigo


        Dim iDArmazem As String = dgvArtigo.CurrentRow.Cells("ArmSugerido").Value
        iDescArmazem = dgvArtigo.CurrentRow.Cells("DescArm").Value


        ' The warehouse Tag set here is what the print handler checks and what it sends to the
        ' SSCC record and the ERP movement.
        cbArmazem.Tag = iDArmazem
        cbArmazem.Text = iDescArmazem

        PanelArtigo.Visible = False
    End Sub

    '############################################################
    'Carrega cbtipoProducao
    '############################################################
    Private Sub cbTipoProducao_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoProducao.DropDown
        cbTipoProducao.Items.Clear()
        Try
            Dim sql As String = "select * from TipoProducao "
            objTri.CarregarComboBox(sql, Me.cbTipoProducao, "")
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace, vbExclamation, tituloMensagem)
        End Try
    End Sub
    '############################################################
    'Devolve o ID da TipoProducao
    '############################################################
    Private Sub cbTipoProducao_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoProducao.SelectionChangeCommitted
        Dim _item As String = Nothing
        _item = cbTipoProducao.SelectedItem
        Dim _sql As String = "select TipoProducaoId  from TipoProducao where Descricao='" & TextoSql(_item) & "' "
        objTri.DevolveIdDescricaoCbox(_sql, Me.cbTipoProducao, "TipoProducaoId")
    End Sub
    '############################################################
    'Carrega cbTipoOvo
    '############################################################
    Private Sub cbTipoOvo_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoOvo.DropDown
        cbTipoOvo.Items.Clear()
        Try
            Dim sql As String = "select * from TipoOvo "
            objTri.CarregarComboBox(sql, Me.cbTipoOvo, "")
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace, vbExclamation, tituloMensagem)
        End Try
    End Sub
    '############################################################
    'Devolve o ID da Tipo Ovo "Class"
    '############################################################
    Private Sub cbTipoOvo_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoOvo.SelectionChangeCommitted
        Dim _item As String = Nothing
        _item = cbTipoOvo.SelectedItem
        Dim _sql As String = "select TipoOvoId  from TipoOvo where Descricao='" & TextoSql(_item) & "' "
        objTri.DevolveIdDescricaoCbox(_sql, Me.cbTipoOvo, "TipoOvoId")
    End Sub
    '############################################################
    'Carrega cbDestino
    '############################################################
    Private Sub cbDestino_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDestino.DropDown
        cbDestino.Items.Clear()
        Try
            Dim sql As String = "select * from Destino "
            objTri.CarregarComboBox(sql, Me.cbDestino, "")
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace, vbExclamation, tituloMensagem)
        End Try
    End Sub

    '############################################################
    'Devolve o ID de Destino
    '############################################################
    Private Sub cbDestino_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDestino.SelectionChangeCommitted
        Dim _item As String = Nothing
        _item = cbDestino.SelectedItem
        Dim _sql As String = "select DestinoId  from Destino where Descricao='" & TextoSql(_item) & "' "
        objTri.DevolveIdDescricaoCbox(_sql, Me.cbDestino, "DestinoId")
    End Sub

    '############################################################
    'Carrega cbArmazem
    '############################################################
    Private Sub cbArmazem_DropDown_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbArmazem.DropDown
        cbArmazem.Items.Clear()
        Try
            ' Only the Descricao column is loaded. The warehouse code is looked up from the same
            ' view when a selection is made.
            Dim sql As String = "select Descricao from View_USR_Solretor2PRI_Armazens"
            objTri.CarregarComboBox(sql, Me.cbArmazem, "")
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace, vbExclamation, tituloMensagem)
        End Try
    End Sub
    '############################################################
    'Devolve o ID de armazem
    '############################################################
    Private Sub cbArmazem_SelectionChangeCommitted_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbArmazem.SelectionChangeCommitted
        Dim _item As String = Nothing
        _item = Me.cbArmazem.SelectedItem
        Dim _sql As String = "select Armazem  from View_USR_Solretor2PRI_Armazens where Descricao ='" & TextoSql(_item) & "' "
        objTri.DevolveIdDescricaoCbox(_sql, Me.cbArmazem, "Armazem")
    End Sub

    ''' <summary>
    ''' Single quotes are doubled so a description can be placed inside a quoted SQL literal, for
    ''' example d'ouro becomes d''ouro. Nothing is treated as an empty string.
    ''' </summary>
    Private Shared Function TextoSql(ByVal valor As String) As String
        Return If(valor, String.Empty).Replace("'", "''")
    End Function

#End Region


End Class
