' Partial code of the collection (recolha) entry form. It covers clearing the form's fields,
' checking for and resuming an unfinished collection, and searching articles as a code is typed.
' It also prints pallet labels and deletes an SSCC from the ERP and then from local tables,
' refreshing the collection grid afterwards. Database reads go through the shared connection
' string conecçao and helper objects such as objTri. The shared flag records that an unfinished
' collection was already resumed, so VerificaRecolhasNaoFinalizadas prompts only once.
' GerarEtiqueta fills FormSolretor9Etiqueta3 and enables TimerPrint, so printing happens after the
' label form is shown.
Partial Public Class FormSolretor1Recolhas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Locks the machine and pavilion selectors together; ComboBoxEnableTrue is its counterpart.
    ''' </summary>
    Private Sub ComboBoxEnableFalse()
        cbMaquina.Enabled = False
        cbPavilhao.Enabled = False
    End Sub

    Private Sub ComboBoxEnableTrue()
        cbMaquina.Enabled = True
        cbPavilhao.Enabled = True
    End Sub

    ''' <summary>
    ''' Tag is reset to 0 because combo Tags carry identifiers elsewhere, as in
    ''' Convert.ToInt32(cbMaquina.Tag) and tbCodArtigo.Text = cbArtigo.Tag. If tbCodArtigo held
    ''' text, emptying it raises tbCodArtigo_TextChanged, which hides PanelArtigo.
    ''' </summary>
    Private Sub LimpaDadosArtigo()
        tbCodArtigo.Text = ""
        cbArtigo.Text = ""
        cbArtigo.SelectedItem = ""
        cbArtigo.Tag = 0
    End Sub
    Private Sub LimpaDadosProduto()
        cbDestino.Text = ""
        cbDestino.SelectedItem = ""
        cbDestino.Tag = 0
        cbTipoProducao.Text = ""
        cbTipoProducao.SelectedItem = ""
        cbTipoProducao.Tag = 0
        cbTipoOvo.Text = ""
        cbTipoOvo.SelectedItem = ""
        cbTipoOvo.Tag = 0
        cbArmazem.Text = ""
        cbArmazem.SelectedItem = ""
        cbArmazem.Tag = 0
    End Sub

    ''' <summary>
    ''' Clearing tbPeso raises tbPeso_TextChanged, but CalculoAVGPesoOvo exits early on a zero
    ''' weight, so lbPesoMedioOvo keeps its last value.
    ''' </summary>
    Private Sub LimpaDadosQuantidaPeso()
        tbPeso.Text = ""
        tbQtdDz.Text = ""
        tbQuantidade.Text = ""

    End Sub

    ''' <summary>
    ''' Clears the fields of the other three helpers plus the header fields. flag and the combos'
    ''' Enabled state are left alone, so a form locked by VerificaRecolhasNaoFinalizadas stays
    ''' locked.
    ''' </summary>
    Private Sub LimpaDadosGeral()
        tbRecolha.Clear()
        tbLote.Clear()
        tbPeso.Clear()
        tbQuantidade.Clear()
        tbQtdDz.Text = ""
        tbDataInicio.Clear()
        cbPavilhao.Text = ""
        cbPavilhao.SelectedItem = ""
        cbPavilhao.Tag = 0
        cbMaquina.Text = ""
        cbMaquina.SelectedItem = ""
        cbMaquina.Tag = 0
        cbDestino.Text = ""
        cbDestino.SelectedItem = ""
        cbDestino.Tag = 0
        cbTipoProducao.Text = ""
        cbTipoProducao.SelectedItem = ""
        cbTipoProducao.Tag = 0
        cbTipoOvo.Text = ""
        cbTipoOvo.SelectedItem = ""
        cbTipoOvo.Tag = 0

        cbArmazem.Text = ""
        cbArmazem.SelectedItem = ""
        cbArmazem.Tag = 0
        cbArtigo.Text = ""
        cbArtigo.SelectedItem = ""
        cbArtigo.Tag = 0

        tbCodArtigo.Text = ""

        ' Needed when tbCodArtigo was already empty, since then no TextChanged fires to hide the
        ' panel.
        PanelArtigo.Visible = False
    End Sub

    ''' <summary>
    ''' Runs two queries on one connection, reopened between them. It then fills the label form and
    ''' starts printing through TimerPrint. Any failure is reported in a message box and nothing is
    ''' shown.
    ''' </summary>
    Private Sub GerarEtiqueta()
        Try
            Dim conn As New SqlClient.SqlConnection(conecçao)
            ' GROUP BY with HAVING on the user gives at most one row: the highest header id of
            ' that user. A Nothing user is sent as an empty string.
            Dim cmd As New SqlClient.SqlCommand("SELECT MAX(intM2003IdCabSSCC) AS idSSCC, strM2003User FROM dbo.USR_Solretor2_M2003_SSCC_Cab GROUP BY strM2003User HAVING (strM2003User = @User)", conn)
            cmd.Parameters.AddWithValue("@User", If(GlobalUtilizador, String.Empty))
            conn.Open()
            Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader()
            reader.Read()
            ' With headers 41 and 57 for this user, UltIdSSCC is 57. If the user has no headers,
            ' Read returns False, this line throws, and the outer Catch reports it.
            Dim UltIdSSCC As Integer = reader("idSSCC")
            reader.Close()
            conn.Close()

            ''Preenchimento dos dados para impressão
            Dim vIdSSCC As String = ""
            Dim vstrIA_01_GTIN As String = ""
            Dim vstrIA_02_EAN As String = ""
            Dim vstrIA_37_Qtd As String = ""
            Dim vstrArtigoDescricao As String = ""
            Dim cmd1 As Object = New SqlClient.SqlCommand("select strM2003IA_00_SSCC, strM2003IA_01_GTIN, strM2003ArtigoDescricao, strM2003IA_02_EAN, strM2003IA_17_DataMaximaValidade as 'dValidade',strM2003IA_37_QtdNumeroUnidades from USR_Solretor2_M2003_SSCC_Cab where intM2003IdCabSSCC=" & UltIdSSCC & "", conn)
            conn.Open()
            Dim reader1 As SqlClient.SqlDataReader = cmd1.ExecuteReader
            ' If several rows matched, the last row's values would win.
            While reader1.Read

                ' Read outside any inner Try, so a null SSCC aborts the whole label through the
                ' outer Catch. The fields below keep their empty default when unreadable.
                vIdSSCC = reader1("strM2003IA_00_SSCC")

                Try
                    vstrIA_01_GTIN = reader1("strM2003IA_01_GTIN")
                Catch ex As Exception
                End Try

                Try
                    vstrIA_01_GTIN = reader1("strM2003IA_01_GTIN")
                Catch ex As Exception
                End Try

                Try
                    vstrArtigoDescricao = reader1("strM2003ArtigoDescricao")
                Catch ex As Exception
                End Try

                Try
                    vstrIA_02_EAN = reader1("strM2003IA_02_EAN")
                Catch ex As Exception
                End Try

                Try
                    vstrIA_37_Qtd = reader1("strM2003IA_37_QtdNumeroUnidades")
                Catch ex As Exception
                End Try
            End While
            reader1.Close()
            conn.Close()

            ''Preenchimento de dados
            FormSolretor9Etiqueta3.LabelClasse.Text = ""
            FormSolretor9Etiqueta3.LabelCategoria.Text = ""
            FormSolretor9Etiqueta3.LabelDataValidade.Text = ""
            FormSolretor9Etiqueta3.LabelQuantidadeOvos.Text = ""
            FormSolretor9Etiqueta3.LabelTipo.Text = ""
            FormSolretor9Etiqueta3.LabelDescricaoArtigo.Text = ""
            FormSolretor9Etiqueta3.LabelSolretorLote.Text = ""
            FormSolretor9Etiqueta3.LabelSolretorGTIN.Text = ""
            ' Two formats of the same picker value: yy-MM-dd for the printed text and compact
            ' yyMMdd for the barcode.
            Dim datavali As String = Format(DateTimePicker1.Value, "yy-MM-dd")
            Dim datavali1 As String = Format(DateTimePicker1.Value, "yyMMdd")
            FormSolretor9Etiqueta3.LabelClasse.Text = "S/"
            FormSolretor9Etiqueta3.LabelCategoria.Text = "S/"
            FormSolretor9Etiqueta3.LabelTipo.Text = "S/"
            FormSolretor9Etiqueta3.LabelDataValidade.Text = datavali
            FormSolretor9Etiqueta3.LabelSolretorGTIN.Text = vstrIA_01_GTIN
            ' The lot comes from tbLote, uppercased, not from the stored header.
            FormSolretor9Etiqueta3.LabelSolretorLote.Text = UCase(tbLote.Text)
            FormSolretor9Etiqueta3.LabelQuantidadeOvos.Text = vstrIA_37_Qtd
            FormSolretor9Etiqueta3.LabelDescricaoArtigo.Text = vstrArtigoDescricao
            FormSolretor9Etiqueta3.LabelSolretorSSCC.Text = ""
            FormSolretor9Etiqueta3.LabelSolretorSSCC.Text = "(00)" & vIdSSCC

            ' The barcode takes the quantity from tbQuantidade, while the printed quantity label
            ' uses the stored header value.
            FormSolretor9Etiqueta3.BarcodeProfessional3.Code = "Ê02" & vstrIA_01_GTIN & "Ê37" & tbQuantidade.Text
            FormSolretor9Etiqueta3.BarcodeProfessional2.Code = "Ê17" & datavali1 & "Ê10" & UCase(tbLote.Text)
            FormSolretor9Etiqueta3.BarcodeProfessional1.Code = "(00)" & vIdSSCC

            ' Printing is deferred to TimerPrint's tick, which runs only after this handler
            ' returns and the label form has been shown.
            FormSolretor9Etiqueta3.Show()
            TimerPrint.Enabled = True
        Catch ex As Exception
            MsgBox("Erro: " + ex.Message + vbLf + "Fonte:" + ex.Source + vbLf + "Detalhe:" + ex.StackTrace, MsgBoxStyle.Exclamation, tituloMensagem)
        End Try
    End Sub

    ''' <summary>
    ''' Returns 1 when an unfinished collection was found and handled, whether resumed or declined,
    ''' or on any error. Returns 0 when none exists or when flag is already True.
    ''' </summary>
    Private Function VerificaRecolhasNaoFinalizadas() As Integer
        Dim totNF As Integer = 0
        Try
            Dim TotalRecNFinalizadas As Integer = objTri.RecolhaNFinalizada(tbRecolha, Convert.ToInt32(cbMaquina.Tag))
            ' flag is set below after a resume, so later calls skip the prompt.
            If TotalRecNFinalizadas > 0 And flag = False Then
                Dim result As Integer = MessageBox.Show("Existe uma Recolha por finalizar! Deseja Finalizar a Recolha?", tituloMensagem, MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If result = DialogResult.Yes Then
                    ''Devolve Dado da Recolha Aberta 
                    Dim tbVal As Boolean
                    tbVal = objTri.DevoldeDadosRecolhaNFinalizada(tbRecolha, cbPavilhao, cbMaquina, tbDataInicio, tbDataValidade, tbLote, cbArtigo, cbTipoProducao, cbTipoOvo, cbDestino, cbArmazem)
                    ' Setting the article code raises the search in tbCodArtigo_TextChanged, which
                    ' shows PanelArtigo; the next line hides it again.
                    tbCodArtigo.Text = cbArtigo.Tag
                    PanelArtigo.Visible = False
                    'COnverter Data DD-mm-aa
                    Dim tDataValidade As String = tbDataValidade.Text
                    ' The stored expiry is read as yyMMdd and rebuilt as dd-MM-20yy: text AABBCC
                    ' becomes CC-BB-20AA. Text shorter than six characters throws, and the Catch
                    ' returns 1.
                    Dim vdia As String = tDataValidade.Substring(4, 2)
                    Dim vmes As String = tDataValidade.Substring(2, 2)
                    Dim vano As String = tDataValidade.Substring(0, 2)
                    Dim strdato As String = vdia & "-" & vmes & "-20" & vano
                    tbDataValidade.Clear()
                    tbDataValidade.Text = strdato

                    'Devolver dados da Recolha
                    objTri.listaRecolhas(dgvRecolha_Lin, tbRecolha.Text)
                    flag = True

                    'Desabilitar Combos Pavilhão e Máquina, para que não seja alterada informação nesses campos
                    cbMaquina.Enabled = False
                    totNF = 1
                Else
                    ' Declining clears the collection number but still returns 1.
                    tbRecolha.Clear()
                    totNF = 1
                End If
            End If

        Catch ex As Exception
            MsgBox("Erro: " + ex.Message + vbLf + "Fonte:" + ex.Source + vbLf + "Detalhe:" + ex.StackTrace, MsgBoxStyle.Exclamation, tituloMensagem)
            totNF = 1
        End Try

        Return totNF

    End Function


    Private Sub ButtonReimprimir_Click(sender As Object, e As EventArgs) Handles ButtonReimprimir.Click

        GerarEtiqueta()

    End Sub

    Private Sub ButtonSolretorEliminaSSCC_Click(sender As Object, e As EventArgs) Handles ButtonSolretorEliminaSSCC.Click
        ''Elimina SSCC
        Dim sSql As String = String.Empty
        Dim Erro As Boolean
        Dim Cod As String = String.Empty
        'Leitura
        Dim CDU_IdCodigoSolretor As String = String.Empty
        Dim CLStamp As String = String.Empty
        Dim NumDoc As String = String.Empty
        Dim Lote As String = String.Empty
        Dim Artigo As String = String.Empty
        Dim vSSCC As String = String.Empty

        ' The permission check runs only after the user confirms with Yes; No or Cancel does
        ' nothing.
        Dim resultado As Integer = MessageBox.Show("Pretende Eliminar SSCC ?", "Confirmação de Eliminacao", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
        If resultado = DialogResult.Yes Then

            ''Caso n seja Autoriazdo a Eliminação
            If GlobalSuperUtilizador = False Then
                Dim AlertaSemAceso As New obj_SolretorAlertaErros
                AlertaSemAceso.MsgAlertaSemAcesso()
                Exit Sub
            End If

            'Solicita o SSCC a eliminar
            Dim vSSCCEliminar As String = InputBox("Insira o SSCC a Eliminar! ATENÇÂO dá baixa no ERP.")
            ' An empty answer, including Cancel on the InputBox, stops here.
            If vSSCCEliminar = "" Then Exit Sub

            ' An empty CDU_IdCodigoSolretor after this lookup is treated as not found.
            objTri.GetIA_SSCC(vSSCCEliminar, CDU_IdCodigoSolretor, CLStamp, NumDoc, Lote, Artigo, vSSCC)
            If CDU_IdCodigoSolretor = "" Then
                MsgBox("SSCC não encontrado!", MsgBoxStyle.Exclamation, tituloMensagem)
                Exit Sub
            End If

            ' The ERP removal runs first. When it sets Erro, the method exits before touching
            ' local records, so they stay in place and the grid is not refreshed.
            objERP.RetirarProdutoAcabadoERP(Cod, sSql, Erro, CDU_IdCodigoSolretor, CLStamp, NumDoc, Artigo, vSSCC, modulo)

            If Erro = True Then
                Exit Sub
            Else
                ''Eliminar SSCC
                Dim objSOLRETOR As obj_SolretorMovSSCC = New obj_SolretorMovSSCC()
                ' Lines are deleted before the header that owns them.
                objSOLRETOR.eliminaLinhasSSCC(CDU_IdCodigoSolretor, False)
                objSOLRETOR.eleminaSSCC(CDU_IdCodigoSolretor, False)
                If Erro = True Then
                    MsgBox(sSql)
                Else
                    MsgBox("SSCC Eliminado com Sucesso", MsgBoxStyle.Exclamation, tituloMensagem)
                End If
            End If
            objTri.listaRecolhas(dgvRecolha_Lin, tbRecolha.Text)
        Else

        End If
    End Sub

    ''' <summary>
    ''' A result of 0 from LetrasNumeros marks the character as rejected; Handled then drops the
    ''' keystroke.
    ''' </summary>
    Private Sub tbLote_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbLote.KeyPress
        Dim vASCII As Short
        vASCII = Asc(e.KeyChar)
        vASCII = LetrasNumeros(vASCII)
        If vASCII = 0 Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' When Teclado is on, the on-screen keyboard opens modally on each click.
    ''' </summary>
    Private Sub tbLote_MouseClick(sender As Object, e As MouseEventArgs) Handles tbLote.MouseClick
        If Teclado = True Then
            Dim frm As New FormSolretor2Keyboard
            frm.ShowDialog()
        End If
    End Sub

    Private Sub tbCodArtigo_TextChanged(sender As Object, e As EventArgs) Handles tbCodArtigo.TextChanged
        If tbCodArtigo.TextLength = 0 Then
            PanelArtigo.Visible = False
        Else
            PanelArtigo.Visible = True
        End If

        Try
            ' Contains-match on the article code, passed as a parameter. Empty text gives the
            ' pattern %% and matches every article.
            Dim vSQLString As String = "select Artigo, Descricao,CodBarras ,ArmazemSugestao, DescArm from USR_Solretor2PRI_ConsultaArtigo_Recolha where  (Artigo LIKE N'%' + @Artigo + N'%')"
            ' Rebuilding the columns also discards the old rows, so each keystroke repopulates the
            ' grid from scratch.
            dgvArtigo.Columns.Clear()
            dgvArtigo.Columns.Add("art", "Artigo")
            dgvArtigo.Columns.Add("Descricao", "Descrição")
            dgvArtigo.Columns.Add("ArmSugerido", "Cod.Armazem")
            dgvArtigo.Columns.Add("DescArm", "Desc.Armazem")
            dgvArtigo.Columns("art").Width = 100
            dgvArtigo.Columns("Descricao").Width = 400
            dgvArtigo.Columns("ArmSugerido").Width = 50
            dgvArtigo.Columns("DescArm").Width = 100

            Dim conn As New SqlClient.SqlConnection(conecçao)
            Dim cmd As New SqlClient.SqlCommand(vSQLString, conn)
            cmd.Parameters.AddWithValue("@Artigo", tbCodArtigo.Text)
            conn.Open()
            Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader
            While reader.Read
                Dim vArtigo As String = reader("Artigo")
                Dim vDescricao As String = reader("Descricao")
                Dim vMArmazemSugestao As String = reader("ArmazemSugestao")
                Dim vMArmazemDescricao As String = reader("DescArm")
                Try
                    ' Only the last row's barcode stays in the label; a null barcode is skipped.
                    lbSolreTor_EANArtigo.Text = reader("CodBarras")

                Catch ex As Exception

                End Try
                dgvArtigo.Rows.Add(vArtigo, vDescricao, vMArmazemSugestao, vMArmazemDescricao)
                ' Count - 2 skips the grid's trailing new-row placeholder and targets the row just
                ' added.
                dgvArtigo.Rows(dgvArtigo.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Bisque
            End While
            reader.Close()
            conn.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closes the ERP company and releases objMotorErp. On error the object is still set to Nothing
    ''' before the message is shown.
    ''' </summary>
    Private Sub fecha()
        On Error GoTo L0

        objMotorErp.FechaEmpresaTrabalho()
        objMotorErp = Nothing
        Exit Sub
L0:
        objMotorErp = Nothing

        Dim msgAux As String = "Erro ao efectuar a sincronização." & Chr(13) & Chr(10) & Err.Description
        MsgBox(msgAux, MsgBoxStyle.Exclamation, tituloMensagem)
    End Sub

    ''' <summary>
    ''' The header is drawn at y=30 and rows start at y=70, 20 apart: ten rows end at y=250.
    ''' HasMorePages is never set, so output is a single page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim LinhaY As Integer = 70

        e.Graphics.DrawString("Resumo Recolhas - Data ", New Font("Verdana", 10, FontStyle.Bold), Brushes.Black, 30, 30)

        For Each r As DataGridViewRow In dgvRecolha_Lin.Rows
            ' Reads cells 0 to 5 of each row, so the grid needs at least six columns.
            e.Graphics.DrawString(r.Cells(0).Value & "    " & r.Cells(1).Value & "    " & r.Cells(2).Value & "    " & r.Cells(3).Value & "    " & r.Cells(4).Value & "    " & r.Cells(5).Value, New Font("Verdana", 8), Brushes.Black, 30, LinhaY)
            LinhaY = LinhaY + 20
        Next
    End Sub

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        PanelArtigo.Visible = False

    End Sub

    ''' <summary>
    ''' The average is recomputed on weight edits only; in this code, quantity edits do not trigger
    ''' it.
    ''' </summary>
    Private Sub tbPeso_TextChanged(sender As Object, e As EventArgs) Handles tbPeso.TextChanged
        CalculoAVGPesoOvo()
    End Sub

    ''' <summary>
    ''' Unparsable text counts as 0, and a zero weight or quantity leaves lbPesoMedioOvo unchanged.
    ''' Example: weight 630 and quantity 10 give 63.
    ''' </summary>
    Private Sub CalculoAVGPesoOvo()
        Dim QTD As Double
        Dim Peso As Double
        Dim var As Double

        Try
            Peso = Convert.ToDouble(tbPeso.Text)
        Catch ex As Exception
            Peso = 0.0
        End Try

        Try
            QTD = Convert.ToDouble(tbQuantidade.Text)
        Catch ex As Exception
            QTD = 0.0
        End Try


        Try
            'VALIDAÇAO SE QTD = 0 INTERRUPÇÃO CASO SEJA 
            If QTD = 0.0 Then Exit Sub
            'VALIDAÇAO SE PESO = 0 INTERRUPÇÃO CASO SEJA
            If Peso = 0.0 Then Exit Sub

            var = Peso / QTD

            ' Rounded to five decimals; the Double is converted implicitly to text.
            lbPesoMedioOvo.Text = Math.Round(var, 5)

        Catch ex As Exception
            lbPesoMedioOvo.Text = "0,0"
        End Try


    End Sub

    Private Sub TimerPrintResumoRec_Tick(sender As Object, e As EventArgs) Handles TimerPrintResumoRec.Tick
        ' The timer is switched off first, so it prints only once, and then the label form is
        ' closed.
        TimerPrintResumoRec.Enabled = False
        FormSolretor9Etiqueta4.PrintForm1.Print()
        FormSolretor9Etiqueta4.Close()
    End Sub
End Class
