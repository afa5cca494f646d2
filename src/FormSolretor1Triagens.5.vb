' Validates the sorting inputs, then inside one SQL transaction on the shared connection writes a
' new pallet (SSCC) header and one line per consumed component pallet from DataGridView1, posts
' the component exits and the finished-product entry to the ERP, and commits. Only when no
' exception reached the catch does the handler go on to fill and show the pallet label, stamp the
' header with the ERP document and refresh the order list. GetProdutorLote must run before the
' header insert because it fills the labels that the handler then converts. The shared fields
' conn, cmdd, dr, estadoTrans and armazemDestino carry state between these methods, and each
' method opens and closes conn itself.
Imports System.Data.SqlClient

Partial Public Class FormSolretor1Triagens
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The checks run in order and the first empty field stops the click with its own message.
    ''' Nothing is written until all of them pass and the component stock check succeeds.
    ''' </summary>
    Private Sub ButtonSolretorPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorPrint.Click

        ' erro1 has two uses: first as the result of the component stock check, then as the flag
        ' that the transaction was rolled back.
        Dim erro1 As Boolean = False
        Dim swErroAdo As Boolean = False
        Dim loteListaQTD As New obj_SolretorMovSSCC
        Dim DataL As DateTime
        Dim numLin As Integer
        Dim idCabSSCC As Integer

        If tbArmazemMaquina.Text = "" Then
            MsgBox("Indique qual a Maquina a usar!", vbExclamation, tituloMensagem)
            Exit Sub
        End If
        If tbLinha.Text = "" Then
            MsgBox("Indique qual a linha de produção a usar!", vbExclamation, tituloMensagem)
            Exit Sub
        End If
        If tbLote.Text = "" Then
            MsgBox("Indique o lote a usar!", vbExclamation, tituloMensagem)
            Exit Sub
        End If
        If tbcat.Text = "" Then
            MsgBox("Artigo a produzir não contem Categoria!", vbExclamation, tituloMensagem)
            Exit Sub
        End If
        If tbClasse.Text = "" Then
            MsgBox("Artigo a produzir não contem Classe!", vbExclamation, tituloMensagem)
            Exit Sub
        End If
        If tbBase.Text = "" Then
            MsgBox("Artigo a produzir não contem Base!", vbExclamation, tituloMensagem)
            Exit Sub
        End If
        If tbCaixa.Text = "" Then
            MsgBox("Artigo a produzir não contem Caixa!", vbExclamation, tituloMensagem)
            Exit Sub
        End If

        OberIdLinha()

        If cbArmazemDestino.Text = "" Then
            MsgBox("Armazém de destino não foi indicado!", vbExclamation, tituloMensagem)
            Exit Sub
        End If

        If tbArtigo.Text = "" Then
            MsgBox("Artigo esta em  Falta! ", vbExclamation, tituloMensagem)
            Exit Sub
        End If

        'Verifica existencia dos Componentes para a producao do Artigo------------------------------------------------------------
        carregaOrdProdLin(erro1)
        ' carregaOrdProdLin reports a shortfall through erro1. Stopping here keeps the header from
        ' being written for components that cannot be consumed.
        If erro1 = True Then
            MsgBox("Stock de Componente em falta!", vbExclamation, tituloMensagem)
            Exit Sub
        End If

        'Data de validade do lote deve ser maior que a data atual
        If dtpValidadeLote.Value <= Now Then
            MsgBox("Validade do Lote tem de ser superior a data atual!", vbExclamation, tituloMensagem)
            Exit Sub
        End If

        ' Fills lbDataPostura, lbIdDestino, lbIdTProducao and lbProdutor.Tag from the parent
        ' pallet. The conversions below read these labels, so this call must come first.
        GetProdutorLote(lbProdutor)
        DataL = CDate(lbDataPostura.Text)
        ' The laying date goes into the header twice: as six digits, year first (yyMMdd), and as
        ' an ISO-style yyyy-MM-dd text.
        Dim dataPostura As String = Format(DataL, "yyMMdd")
        Dim DataCriacao As String = Format(DataL, "yyyy-MM-dd")

        Dim intIdDestino As Integer = Convert.ToInt32(lbIdDestino.Text)
        Dim intIdtProducao As Integer = Convert.ToInt32(lbIdTProducao.Text)
        Dim idProdutor As Integer = Convert.ToInt32(lbProdutor.Tag)
        Dim base As String = tbBase.Text
        Dim dividido As String()
        Dim codPaisBase As String

        Try
            ' The base needs at least three parts split by the same letter case. "10x6x5" gives
            ' "5" as part 2. "10X6X5" split on 'x' stays one part, so index 2 throws and the catch
            ' splits on 'X' instead.
            Dim arrayofstring As String() = base.Split(New Char() {"x"c})

            dividido = arrayofstring
            codPaisBase = dividido(2)
        Catch ex As Exception
            Dim arrayofstring As String() = base.Split(New Char() {"X"c})
            dividido = arrayofstring
            codPaisBase = dividido(2)
        End Try

        ' Rejoins the first two parts with a lowercase x, so "10X6X5" becomes "10x6".
        ' GerarEtiqueta receives this as the label's type text.
        Dim varValidadeLote As String = dividido(0) & "x" & dividido(1)
        Dim numOvosProd As Double
        numOvosProd = Convert.ToDouble(tbQuantidade.Text)
        ' The quantity field is in dozens, so this unit count is twelve times it (15 gives 180).
        ' The header receives it as text.
        Dim var As Double = numOvosProd * 12
        Dim qtdSolretorUltimaCaixa As Double = Convert.ToDouble(tbQuantidade.Text)
        Dim varNOVAQTDESTOCK As Double = Convert.ToDouble(tbQuantidade.Text)
        ' EntradaProdutoAcabado reads this shared field, so it must be set before the transaction
        ' starts.
        armazemDestino = cbArmazemDestino.Tag
        lbean.Text = EAN
        ' The GTIN is the EAN with a leading zero, so a 13-digit EAN becomes 14 digits.
        lbGtin.Text = "0" + EAN
        TimerPause.Start()

        ' The lot is saved without conn or estadoTrans being passed, before the transaction opens.
        ' Both date arguments are the lot expiry at midnight in MM-dd-yyyy form.
        objMovLotes.GravaLote(tbLote.Tag, tbLote.Text, tbArtigo.Text, Format(dtpValidadeLote.Value, "MM-dd-yyyy 00:00:00"), Format(dtpValidadeLote.Value, "MM-dd-yyyy 00:00:00"))
        ' Cleared so that a non-empty value after the commit shows that NovoSSCC1 produced a new
        ' SSCC.
        LabelSolretorGeral00SSCC.Text = ""
        lbDataValidadeLote_Val_Max.Text = Format(dtpValidadeLote.Value, "yyMMdd")

        Try
            conn.Open()
            ' The transaction is named, and the rollback in the catch uses the same name.
            estadoTrans = conn.BeginTransaction("MyTransaction")

            ' Inserts the header with location "Triagem". GerarEtiqueta later finds the newest
            ' header by that location and the user.
            loteListaQTD.NovoSSCC1(tbArtigo.Text, lbDescricaoArtigo.Text, 0, Format(Now, "MM-dd-yyyy HH:mm:ss"), LabelSolretorGeral00SSCC.Text, lbGtin.Text, lbean.Text _
                               , "", "", tbLote.Text, Format(Now, "yyMMdd"), "", "", lbDataValidadeLote_Val_Max.Text,
                         "", lbDataValidadeLote_Val_Max.Text, dataPostura, "", "", "", "", tbQuantidade.Text, "", "", "", "", "", "", CStr(var), "", "", "", lbNEncomenda.Text, "", CodPaisEAN, "1", qtdSolretorUltimaCaixa, 0, varNOVAQTDESTOCK, 0, 0, armazemDestino, 0, 0, 0, Format(Now, "MM-dd-yyyy HH:mm:ss"), userLogin, False, "", "", "", "", False, "", "Triagem", tbcat.Text, tbClasse.Text, intIdDestino, Convert.ToInt32(tbArmazemMaquina.Tag), Convert.ToInt32(tbLinha.Tag), intIdtProducao, 0, 0, DataCriacao, idProdutor, 0, tbCaixa.Text, tbBase.Text, conn, estadoTrans)

            ' Stops at Count - 2, which leaves out the grid's last row. Each remaining row becomes
            ' a header line with its used quantity rounded to five decimals.
            For i As Integer = 0 To (DataGridView1.Rows.Count - 2)
                loteListaQTD.NovoSSCCLin(numLin, idCabSSCC, LabelSolretorGeral00SSCC.Text, DataGridView1.Rows(i).Cells("IdLin").Value, DataGridView1.Rows(i).Cells("SSCC").Value, DataGridView1.Rows(i).Cells("codigo").Value, 0, DataGridView1.Rows(i).Cells("Lote").Value, Math.Round(DataGridView1.Rows(i).Cells("QtdUtilizada").Value, 5), Format(Now, "MM-dd-yyyy HH:mm:ss"), GlobalUtilizador, 0, conn, estadoTrans)
            Next

            swErroAdo = False

            ' The finished-product entry is posted only if every component exit succeeded. Both
            ' methods report ERP failure only through a message and flags, so the database
            ' transaction still commits.
            SaidaComponentesERP(numDocErp1, ErrorGravaDocErp1, swErroAdo)
            If swErroAdo = False Then
                EntradaProdutoAcabado(numDocErp, ErrorGravaDocErp)


            End If

            estadoTrans.Commit()

        Catch ex As Exception
            MsgBox("Erro:33 " + ex.Message + vbLf + "Fonte:" + ex.Source + vbLf + "Detalhe:" + ex.StackTrace + ErrorGravaDocErp, vbInformation, tituloMensagem)

            dr.Close()
            erro1 = True
            ' Only exceptions reach this rollback. The header and its lines are then discarded and
            ' erro1 suppresses the label.
            estadoTrans.Rollback("MyTransaction")
        Finally

            ' Runs on both paths, so the later calls to AtualizaSSCCCab_DOC_ERP and GerarEtiqueta
            ' each reopen the connection.
            conn.Close()

        End Try

        ' Reset so that the next click starts without a stale failure flag.
        If erro1 = True Then
            erro1 = False
        Else
            ' The label and the ERP document stamp are skipped when no SSCC came back from the
            ' header insert.
            If Not LabelSolretorGeral00SSCC.Text = "" Then
                GerarEtiqueta(varValidadeLote)
                AtualizaSSCCCab_DOC_ERP()
            End If

            objTriagem.EncomendaHoje(dgvListaArtigosProducao, DataAuxiliar)

            Try
                ' Produced is derived as to-produce minus missing, so TotalDz 100 with qtdFalta 40
                ' shows 60. The empty catch leaves the boxes unchanged when the grid has no
                ' current row.
                tbQtdFalta.Text = dgvListaArtigosProducao.CurrentRow.Cells("qtdFalta").Value
                tbQtdProduzir.Text = dgvListaArtigosProducao.CurrentRow.Cells("TotalDz").Value
                tbQtdProduzida.Text = Convert.ToDouble(tbQtdProduzir.Text) - Convert.ToDouble(tbQtdFalta.Text)
                LimpaCorDgvListaArtiogosProducao()
                MudacorLinhaDgvListaArtiogosProducao()
            Catch ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' ERP exit (goods issue) of each component pallet's used quantity in the grid, by its article,
    ''' lot and warehouse. swErroAdo comes back True at the first that fails, with the reason in
    ''' ErrorGravaDocErp1 (also shown); numDocErp1 holds the last document.
    ''' </summary>
    Private Sub SaidaComponentesERP(ByRef numDocErp1 As String, ByRef ErrorGravaDocErp1 As String, ByRef swErroAdo As Boolean)
        ' Rows whose used quantity is zero, negative or non-numeric (Val gives 0) post nothing.
        ' Exits already posted before a failure stay posted.
        For i As Integer = 0 To DataGridView1.Rows.Count - 2
            Dim r As DataGridViewRow = DataGridView1.Rows(i)
            If Val(r.Cells("QtdUtilizada").Value) <= 0 Then Continue For
            ' The first argument is False here and True for the finished-product entry, so it
            ' picks the movement direction. numDocErp1 is overwritten by each successful row.
            If Not objERP.MovimentoStockERP(False, r.Cells("codigo").Value, r.Cells("Lote").Value, r.Cells("Arm").Value, r.Cells("QtdUtilizada").Value, modulo & " - " & tbArtigo.Text & " " & tbLote.Text, "", numDocErp1, ErrorGravaDocErp1) Then
                swErroAdo = True
                MsgBox("Erro ao gravar no ERP: " & ErrorGravaDocErp1, MsgBoxStyle.Exclamation, tituloMensagem)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' ERP entry (goods receipt) of the sorted dozens of the article and lot into the destination
    ''' warehouse; numDocErp comes back with the document, ErrorGravaDocErp with the reason when not.
    ''' </summary>
    Private Sub EntradaProdutoAcabado(ByRef numDocErp As String, ByRef ErrorGravaDocErp As String)
        ' The description carries the new SSCC, so this must run after NovoSSCC1 has set it.
        If Not objERP.MovimentoStockERP(True, tbArtigo.Text, tbLote.Text, armazemDestino, Convert.ToDouble(tbQuantidade.Text), modulo & " - SSCC: " & LabelSolretorGeral00SSCC.Text, "", numDocErp, ErrorGravaDocErp) Then
            MsgBox("Erro ao gravar no ERP: " & ErrorGravaDocErp, MsgBoxStyle.Exclamation, tituloMensagem)
        End If
    End Sub

    ''' <summary>
    ''' Writes the ERP document number and type "PRO" onto the header with the current SSCC. A null
    ''' number is stored as an empty string, and any exception silently ends the update.
    ''' </summary>
    Private Sub AtualizaSSCCCab_DOC_ERP()
        Dim tipoDoc As String = "PRO"
        Dim NewDocERP As Integer

        Dim sqlUpDateLotes As String
        Try
            sqlUpDateLotes = "Update  USR_Solretor2_M2003_SSCC_Cab set intM2003DocumentoERP=@numDoc, strM2003DocumentoERP=@tipoDoc where strM2003IA_00_SSCC=@sscc"
            ' Opens the shared connection only when it is closed, since opening an already open
            ' one would throw.
            If Not conn.State = ConnectionState.Closed Then

            Else
                conn.Open()
            End If

            cmdd = New SqlCommand(sqlUpDateLotes, conn)
            cmdd.Parameters.AddWithValue("@numDoc", If(numDocErp, String.Empty))
            cmdd.Parameters.AddWithValue("@tipoDoc", tipoDoc)
            cmdd.Parameters.AddWithValue("@sscc", LabelSolretorGeral00SSCC.Text)
            NewDocERP = cmdd.ExecuteNonQuery()
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' For each component of the article, reads the oldest pallet by warehouse entry time that has
    ''' stock left and is not marked deleted. The ByRef lote ends with the lot of the last component
    ''' read. With no such pallet, Read returns False and reading the column throws.
    ''' </summary>
    Private Sub GetLoteComponente(ByRef lote As String)
        Dim compo As String = String.Empty
        Dim Armz As String = String.Empty

        Dim sqlQueryComponent As String = " SELECT Componente, Quantidade, CodBarras ,Descricao, Armazem FROM USR_Solretor2PRI_View_ListaComponentesArtigo WHERE(ArtigoComposto=@artigo)"
        Dim myconnComponent As New SqlConnection(conecçao)
        myconnComponent.Open()
        Dim cmdComponent As New SqlCommand(sqlQueryComponent, myconnComponent)
        cmdComponent.Parameters.AddWithValue("@artigo", tbArtigo.Text)
        Dim drComponent As SqlDataReader = cmdComponent.ExecuteReader()

        Do While drComponent.Read()
            compo = drComponent("Componente")
            Armz = drComponent("Armazem")

            Dim sqlStringMovSTK As String = "select strM2003IA_00_SSCC, strM2003ArtigoCodigo, fltM2003QuantidadeActual, strM2003IA_17_DataMaximaValidade,strM2003IA_10_Lote  from dbo.USR_Solretor2_M2003_SSCC_Cab  where strM2003ArtigoCodigo = @componente and strCodArmazem = @armazem and fltM2003QuantidadeActual > 0 and bitM2003Eliminado is null order by dtmM2003DataHoraEntArmazem  "
            Dim cmdSTK As New SqlCommand(sqlStringMovSTK, myconnComponent)
            cmdSTK.Parameters.AddWithValue("@componente", compo)
            cmdSTK.Parameters.AddWithValue("@armazem", Armz)
            Dim drSTK As SqlDataReader = cmdSTK.ExecuteReader()
            drSTK.Read()
            lote = drSTK("strM2003IA_10_Lote")
            drSTK.Close()
        Loop

        drComponent.Close()
        myconnComponent.Close()
    End Sub

    ''' <summary>
    ''' Takes the highest Triagem header id for GlobalUtilizador as the pallet just created. If no
    ''' row exists, reading idSSCC throws and the outer catch shows Erro23.
    ''' </summary>
    Private Sub GerarEtiqueta(Optional ByVal tipo As String = "")
        Dim tipoEti As String = String.Empty
        Dim Lote As String = String.Empty
        Try
            Dim connGetIdSSCC As New SqlConnection(conecçao)
            Dim cmdGetIdSSCC As New SqlCommand("SELECT MAX(intM2003IdCabSSCC) AS idSSCC, strM2003User FROM dbo.USR_Solretor2_M2003_SSCC_Cab where strM2003Localizacao='Triagem' GROUP BY strM2003User HAVING (strM2003User = @user)", connGetIdSSCC)
            ' A null user is sent as an empty string, because AddWithValue with Nothing would
            ' leave the parameter without a value.
            cmdGetIdSSCC.Parameters.AddWithValue("@user", If(GlobalUtilizador, String.Empty))
            connGetIdSSCC.Open()
            Dim drGetIdSSCC As SqlDataReader
            drGetIdSSCC = cmdGetIdSSCC.ExecuteReader

            drGetIdSSCC.Read()
            Dim idSSCCAtual As Integer = drGetIdSSCC("idSSCC")
            drGetIdSSCC.Close()
            connGetIdSSCC.Close()

            objTriagem.GetBaseBySSCC(idSSCCAtual, tipoEti, tipo, Lote)
            Dim SSCC As String = ""
            Dim GTIN As String = ""
            Dim EAN As String = ""

            Dim validade As String = ""
            Dim ValidadeEtiqueta As String

            Dim Artiigo As String = ""
            Dim cmd As Object
            Dim dr As SqlDataReader
            cmd = New SqlCommand("select strM2003IA_00_SSCC, strM2003ArtigoDescricao, strM2003IA_01_GTIN,strM2003IA_02_EAN, strM2003IA_17_DataMaximaValidade as 'dValidade' from USR_Solretor2_M2003_SSCC_Cab where intM2003IdCabSSCC=" & idSSCCAtual & "", connGetIdSSCC)

            connGetIdSSCC.Open()
            dr = cmd.ExecuteReader
            ' One Try covers all five reads, so the first null column skips the rest and they keep
            ' "".
            Do While dr.Read
                Try
                    SSCC = dr("strM2003IA_00_SSCC")
                    GTIN = dr("strM2003IA_01_GTIN")
                    EAN = dr("strM2003IA_02_EAN")
                    validade = dr("dValidade")
                    Artiigo = dr("strM2003ArtigoDescricao")
                Catch ex As Exception

                End Try

            Loop
            dr.Close()
            connGetIdSSCC.Close()

            FormSolretor9Etiqueta3.LabelClasse.Text = ""
            FormSolretor9Etiqueta3.LabelCategoria.Text = ""
            FormSolretor9Etiqueta3.LabelDataValidade.Text = ""
            FormSolretor9Etiqueta3.LabelQuantidadeOvos.Text = ""
            FormSolretor9Etiqueta3.LabelTipo.Text = ""
            FormSolretor9Etiqueta3.LabelDescricaoArtigo.Text = ""
            FormSolretor9Etiqueta3.LabelSolretorLote.Text = ""
            FormSolretor9Etiqueta3.LabelSolretorGTIN.Text = ""

            Dim QRCodeValidade As String

            QRCodeValidade = Format(validade, "yyyy-MM-dd")
            ' Expects validade as yyMMdd. For "YYMMDD" the steps give "20", then "YY", then "MMDD"
            ' cut to "MM", then "DD", giving "20YY/MM/DD".
            ValidadeEtiqueta = "20" & Microsoft.VisualBasic.Left(validade, 2) + "/" + Microsoft.VisualBasic.Right(validade, 4).Remove(2, 2) + "/" + Microsoft.VisualBasic.Right(validade, 2)

            FormSolretor9Etiqueta3.LabelClasse.Text = tbClasse.Text
            FormSolretor9Etiqueta3.LabelCategoria.Text = tbcat.Text
            FormSolretor9Etiqueta3.LabelTipo.Text = tipo
            FormSolretor9Etiqueta3.LabelDataValidade.Text = ValidadeEtiqueta
            FormSolretor9Etiqueta3.LabelSolretorGTIN.Text = GTIN
            FormSolretor9Etiqueta3.LabelSolretorLote.Text = UCase(tbLote.Text)
            ' The egg count is the dozens times twelve, matching the unit count written to the
            ' header.
            FormSolretor9Etiqueta3.LabelQuantidadeOvos.Text = Convert.ToDouble(tbQuantidade.Text) * 12
            FormSolretor9Etiqueta3.LabelDescricaoArtigo.Text = Artiigo
            FormSolretor9Etiqueta3.LabelSolretorSSCC.Text = ""
            FormSolretor9Etiqueta3.LabelSolretorSSCC.Text = "(00)" & SSCC
            ' Each segment starts with Ê and a GS1 application identifier: 02 with the GTIN and 37
            ' with the quantity here, then 17 with the expiry and 10 with the lot, and the SSCC
            ' under (00).
            FormSolretor9Etiqueta3.BarcodeProfessional3.Code = "Ê02" & GTIN & "Ê37" & tbQuantidade.Text
            FormSolretor9Etiqueta3.BarcodeProfessional2.Code = "Ê17" & validade & "Ê10" & UCase(tbLote.Text)
            FormSolretor9Etiqueta3.BarcodeProfessional1.Code = "(00)" & SSCC
            FormSolretor9Etiqueta3.Show()
            TimerPrint1.Enabled = True

        Catch ex As Exception
            MsgBox("Erro23: " + ex.Message + vbLf + "Fonte:" + ex.Source + vbLf + "Detalhe:" + ex.StackTrace, vbExclamation, tituloMensagem)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the parent pallet's header joined to its producer on the shared conn and dr. Each
    ''' field has its own Try, so a missing row or null column leaves that label unchanged, except
    ''' the producer id, which falls back to GetDefaultProdutor.
    ''' </summary>
    Sub GetProdutorLote(ByRef lbProdutor As Label)

        Dim produtorName As String = "Produtor Exemplo"
        Dim produtorId As Integer
        Try
            Dim Strnvenda As String

            Strnvenda = "select intProdutor, p.Descricao, strM2003IA_17_DataMaximaValidade, dtm_DataPostura, intPavilhao, DestinoId, tipoProduto as 'tProducao' from dbo.USR_Solretor2_M2003_SSCC_Cab inner join Produtor p on dbo.USR_Solretor2_M2003_SSCC_Cab.intProdutor= p .ProdutorId where strM2003IA_00_SSCC = @sscc"
            cmdd = New SqlCommand(Strnvenda, conn)
            cmdd.Parameters.AddWithValue("@sscc", lbSSCCArtigoPai.Text)
            ' If conn is already open this throws, and the outer catch shows the message with all
            ' labels untouched.
            conn.Open()

            dr = cmdd.ExecuteReader
            dr.Read()
            Try
                lbProdutor.Tag = dr("intProdutor")
            Catch ex As Exception
                objTriagem.GetDefaultProdutor(produtorId, produtorName)
                lbProdutor.Tag = produtorId
            End Try
            Try
                lbProdutor.Text = dr("Descricao")
            Catch ex As Exception

            End Try

            Try
                lbDataValidadeLote_Val_Max.Text = dr("strM2003IA_17_DataMaximaValidade")
            Catch ex As Exception

            End Try

            Try
                lbDataPostura.Text = dr("dtm_DataPostura")
            Catch ex As Exception

            End Try

            Try
                lbPavilhao.Text = dr("intPavilhao")
            Catch ex As Exception

            End Try

            Try
                lbIdDestino.Text = dr("DestinoId")
            Catch ex As Exception

            End Try

            Try
                lbIdTProducao.Text = dr("tProducao")
            Catch ex As Exception

            End Try

            dr.Close()
            conn.Close()
        Catch ex As Exception
            MsgBox("ERROR: Produtor e Validade do Lote" + vbLf + ex.Message, vbExclamation, tituloMensagem)
            Exit Sub
        End Try

    End Sub


    ''' <summary>
    ''' Adds this pallet's dozens to the produced total and recomputes the missing amount. For
    ''' example, to-produce 100, produced 60 and quantity 15 give produced 75 and missing 25.
    ''' </summary>
    Private Sub AbateQtdEncomenda()

        tbQtdProduzida.Text = CDbl(tbQtdProduzida.Text) + CDbl(tbQuantidade.Text)
        tbQtdFalta.Text = CDbl(tbQtdProduzir.Text) - CDbl(tbQtdProduzida.Text)

    End Sub

End Class
