' Handles the shipping form's actions: opening a pending shipment, printing an SSCC pallet label
' and a numbered series of per-pallet labels, soft-deleting an SSCC line and recomputing
' quantities, and stamping the ERP document number on shipped SSCCs. Data comes from SQL Server
' through SqlClient and is put into form labels, which later handlers read as their inputs.
' LabelSolretorNumExpedicao.Text holds the shipment's internal document number, and its Tag holds
' the movement header id. Printing takes two steps: fill and show a label form, then enable a
' timer whose tick prints and closes it. numDocErp, qtdEtiqueta and numCasasDecimais are only read
' here, so they must hold current values before the handlers that use them run.
Imports System.Data.SqlClient

Partial Public Class FormSolretor1ArmExpedicao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Has no Handles clause; sender must be a Button whose Tag holds the internal document number
    ''' of a pending shipment. It clears the previous document, order, SSCC and movement values
    ''' before loading the new one.
    ''' </summary>
    Private Sub respondebotoesExpPendentes(ByVal sender As System.Object, ByVal e As System.EventArgs)

        limpaValoresDocumento()
        LimpaValoresEncomenda()
        LimpaValoresGeralSSCCMistoCab()
        LimpaValoresGeralSSCCMistoLin()
        LimpaValoresMovCab()

        ' Assigning 0 to Text relies on implicit conversion, so each label shows "0".
        LabelSolretorSSCCCab.Text = 0
        LabelSolretorQtdEmFalta.Text = 0
        LabelSolretorQtd.Text = 0
        LabelSolretorStockSSCCAberto.Text = 0
        LabelSolretorStockArm.Text = 0

        Dim b As Button = sender

        LabelSolretorNumExpedicao.Text = b.Tag

        'carrega a encomenda associada
        Dim conn As New SqlConnection(conecçao)
        ' The connection is opened outside the Try and closed after it, so the refresh calls below
        ' run even when loading the order fails.
        conn.Open()

        Try
            Dim comm As New SqlCommand("select intM2011NumEncomenda,intM2010Id, intM2010NumDocumentoInterno, intT2007IdDocumento from USR_Solretor2PRI_View_ConsultaExpediçoesPorIntergrar where  intM2010NumDocumentoInterno = @NumDocumentoInterno", conn)
            comm.Parameters.AddWithValue("@NumDocumentoInterno", b.Tag)
            Dim reader As SqlDataReader = comm.ExecuteReader
            ' The result of Read is not checked. With no matching row the indexer throws, the
            ' empty Catch skips the rest, and the order text box and the label Tag keep their
            ' earlier values.
            reader.Read()
            TextBoxSolretorNumEncomenda.Text = reader("intM2011NumEncomenda")
            ' CarregaEncomenda runs after the order number is in the text box but before
            ' LabelSolretorNumExpedicao.Tag is set, so it still sees the previous Tag.
            CarregaEncomenda()
            LabelSolretorNumExpedicao.Tag = reader("intM2010Id")
            reader.Close()

        Catch ex As Exception
        End Try

        actualizaBotoesLinhaSSCC()
        actualizaSSCCExpedidos()
        FlowLayoutPanelSSCC.Controls.Clear()
        conn.Close()

        ' Runs last because it filters by LabelSolretorNumExpedicao.Tag, which is set inside the
        ' Try above.
        QtdPaletes()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Both the order number and the SSCC are required; a missing order shows a message, and a
        ' missing SSCC exits silently.
        If LabelSolretorGeral402NumEncomenda.Text = "" Then
            MsgBox("insera o numero da encomenda")
            Exit Sub
        Else
            If LabelSolretorGeral00SSCC.Text = "" Then
                Exit Sub
            End If
        End If

        ' Every label field is blanked first, so no value from an earlier print survives on the
        ' shared label form.
        FormSolretor9Etiqueta1.LabelSolretorCodArtigo.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorDataValidade.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorDescritivo.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorEncomenda.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorGTIN.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorLote.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorQtd.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorRequisicao.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorSSCC.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorNomeCliente.Text = ""

        FormSolretor9Etiqueta1.Label2.Visible = True
        FormSolretor9Etiqueta1.LabelTituloFornecedor.Visible = False


        FormSolretor9Etiqueta1.LabelSSCC.Text = ""
        FormSolretor9Etiqueta1.Label5.Text = ""
        FormSolretor9Etiqueta1.Label7.Text = ""
        FormSolretor9Etiqueta1.Label15.Text = ""
        FormSolretor9Etiqueta1.Label9.Text = ""
        FormSolretor9Etiqueta1.Label3.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorSSCC.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorSSCC.Text = ""


        FormSolretor9Etiqueta1.LabelSolretorCodArtigo.Text = LabelSolretorGeralCodArtigo.Text
        FormSolretor9Etiqueta1.LabelSolretorDataValidade.Text = LabelSSCCActivoLote.Text
        FormSolretor9Etiqueta1.LabelSolretorDescritivo.Text = LabelRslDescricao.Text
        FormSolretor9Etiqueta1.LabelSolretorEncomenda.Text = LabelSolretorGeral402NumEncomenda.Text
        FormSolretor9Etiqueta1.LabelSolretorGTIN.Text = "00"
        FormSolretor9Etiqueta1.LabelSolretorLote.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorQtd.Text = qtdEtiqueta
        FormSolretor9Etiqueta1.LabelSolretorRequisicao.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorSSCC.Text = LabelSolretorGeral00SSCC.Text
        FormSolretor9Etiqueta1.LabelSolretorNomeCliente.Text = LabelSolretorNomeCliente.Text
        FormSolretor9Etiqueta1.LabelSolretorQtd.Text = qtdEtiqueta
        ' The GS1 Application Identifier 00 marks an SSCC, so an SSCC label reading "123" becomes
        ' the barcode text "(00)123".
        FormSolretor9Etiqueta1.BarcodeProfessional1.Code = "(00)" & LabelSolretorGeral00SSCC.Text
        FormSolretor9Etiqueta1.LabelSolretorDataSSCC.Text = LabelSolretorGeralDataRegisto.Text

        ' Printing waits for TimerPrint's tick, which gives the newly shown form a chance to paint
        ' before PrintForm1 captures it.
        FormSolretor9Etiqueta1.Show()
        TimerPrint.Enabled = True

        ' These values were already copied into FormSolretor9Etiqueta1, so resetting them here does not
        ' change what prints.
        LabelSolretorSSCCCab.Text = 0
        LabelSolretorGeral00SSCC.Text = 0
        LabelSolretorSSCCAcomulado.Text = 0
    End Sub

    Private Sub TimerPrint_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPrint.Tick
        ' The timer is disabled first, so each enable of TimerPrint yields exactly one print.
        TimerPrint.Enabled = False
        FormSolretor9Etiqueta1.PrintForm1.Print()
        FormSolretor9Etiqueta1.Close()
    End Sub

    Private Sub LabelSolretorSSCCCab_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelSolretorSSCCCab.DoubleClick
        PanelSolretorParametrosSSCCMisto.Visible = True

    End Sub

    Private Sub TextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Click
        Button10.Visible = True


    End Sub

    ''' <summary>
    ''' Double-clicking the shortfall label reveals TextBox1, and clicking TextBox1 then reveals
    ''' Button10.
    ''' </summary>
    Private Sub LabelSolretorQtdEmFalta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelSolretorQtdEmFalta.DoubleClick
        TextBox1.Visible = True
    End Sub

    ''' <summary>
    ''' Returns the lot's maximum validity date through the ByRef DataValidade, matched on both lot
    ''' and article. There is no Try, so a lot with no row makes the indexer throw to the caller.
    ''' </summary>
    Private Sub GetValidadeLote(ByVal lote As String, ByVal artigo As String, ByRef DataValidade As String)
        Dim cmd As SqlCommand
        Dim conn As SqlConnection
        Dim reader As SqlDataReader
        Dim strsql As String

        strsql = "select dtmM2005DataValidadeMax, dtmM2005DataValidadeMin  from USR_Solretor2_M2005_Lotes where strM2005Lote = @Lote and StrM2005CodArtigo = @Artigo"

        conn = New SqlConnection(conecçao)
        conn.Open()
        cmd = New SqlCommand(strsql, conn)
        cmd.Parameters.AddWithValue("@Lote", If(lote, ""))
        cmd.Parameters.AddWithValue("@Artigo", If(artigo, ""))
        reader = cmd.ExecuteReader
        reader.Read()

        ' The date column is converted implicitly to String, using the current culture's date
        ' format.
        DataValidade = reader("dtmM2005DataValidadeMax")
        reader.Close()
        conn.Close()

    End Sub


    ''' <summary>
    ''' Stamps numDocErp and document type "FA" on the header and lines of every shipped SSCC of the
    ''' shipment in LabelSolretorNumExpedicao.Text. numDocErp must be set before this runs; when it is
    ''' Nothing, an empty string is written.
    ''' </summary>
    Private Sub AtualizaSSCCCab_DOC_ERP()

        'V3 - actualiza DOC_Erp nas tabelas USR_Solretor2_M2003_SSCC_Cab e USR_Solretor2_M2004_SSCC_Lin
        Dim cmd As SqlCommand
        Dim conn As SqlConnection
        Dim reader As SqlDataReader
        Dim strsql As String

        Dim SSCC As String = ""
        Dim tipodoc As String = "FA"

        ' The view is filtered by the internal document number in LabelSolretorNumExpedicao.Text,
        ' not by the header id kept in its Tag.
        strsql = "select strM2011SSCC from USR_SolreTor2_View_GetSSCC_Expedicao_Expedidos where intM2010NumDocumentoInterno = @NumDocumentoInterno"

        conn = New SqlConnection(conecçao)
        conn.Open()
        cmd = New SqlCommand(strsql, conn)
        cmd.Parameters.AddWithValue("@NumDocumentoInterno", LabelSolretorNumExpedicao.Text)
        reader = cmd.ExecuteReader

        ' Each SSCC gets a header update and a lines update on their own connections while this
        ' reader stays open. Both methods show their own errors, so one failing SSCC does not stop
        ' the loop.
        While reader.Read = True

            SSCC = reader("strM2011SSCC")
            AtualizaAllSSCC_Cab_Expedidos(SSCC, tipodoc)
            AtualizaAllSSCC_Lin_Expedidos(SSCC, tipodoc)

        End While

        reader.Close()
        conn.Close()

    End Sub


    ''' <summary>
    ''' Writes numDocErp and tipodoc on every SSCC header row whose SSCC code equals sscc; when no
    ''' row matches, nothing changes and no error is raised.
    ''' </summary>
    Private Sub AtualizaAllSSCC_Cab_Expedidos(ByVal sscc As String, ByVal tipodoc As String)

        Try

            Dim cmd As SqlCommand
            Dim conn As New SqlConnection(conecçao)
            Dim strsql As String
            Dim retorno As Integer
            strsql = "Update  USR_Solretor2_M2003_SSCC_Cab set intM2003DocumentoERP = @DocumentoERP, strM2003DocumentoERP = @TipoDoc where strM2003IA_00_SSCC = @SSCC"

            ' conn was just created and so is always Closed here, which means this branch always
            ' opens it.
            If Not conn.State = ConnectionState.Closed Then
            Else
                conn.Open()
            End If

            cmd = New SqlCommand(strsql, conn)
            cmd.Parameters.AddWithValue("@DocumentoERP", If(numDocErp, ""))
            cmd.Parameters.AddWithValue("@TipoDoc", If(tipodoc, ""))
            cmd.Parameters.AddWithValue("@SSCC", If(sscc, ""))
            retorno = cmd.ExecuteNonQuery

        Catch ex As Exception

            MsgBox("Error: " & ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Parameters are untyped and therefore Object. The lines are matched on their header SSCC
    ''' column, so all lines of the pallet get the same ERP number and type.
    ''' </summary>
    Private Sub AtualizaAllSSCC_Lin_Expedidos(ByVal SSCC, ByVal tipodoc)

        Try

            Dim cmd As SqlCommand
            Dim conn As New SqlConnection(conecçao)
            Dim strsql As String
            Dim retorno As Integer
            ' The lines table stores the ERP number in intM2004DocEntryERP, while the header table
            ' uses intM2003DocumentoERP.
            strsql = "Update USR_Solretor2_M2004_SSCC_Lin set intM2004DocEntryERP = @DocumentoERP, strM2004DocumentoERP = @TipoDoc where strM2003SSCCCab = @SSCC"

            If Not conn.State = ConnectionState.Closed Then
            Else
                conn.Open()
            End If

            cmd = New SqlCommand(strsql, conn)
            cmd.Parameters.AddWithValue("@DocumentoERP", If(numDocErp, ""))
            cmd.Parameters.AddWithValue("@TipoDoc", If(tipodoc, ""))
            cmd.Parameters.AddWithValue("@SSCC", If(SSCC, ""))
            retorno = cmd.ExecuteNonQuery

        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Panel5.Visible = False
    End Sub

    Private Sub TextBoxMatricula_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxMatricula.MouseClick
        ' The on-screen keyboard opens only when Teclado is True; ShowDialog blocks until it
        ' closes.
        If Teclado = True Then
            Dim frm As New FormSolretor2Keyboard
            frm.ShowDialog()
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        PanelQtdPaletes.Visible = True
    End Sub

    Private Sub Button12_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button12.Click

        PanelGoogleMaps.Visible = False

    End Sub


    Private Sub LabelSolretorQtdEmFalta_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles LabelSolretorQtdEmFalta.Click

    End Sub

    ''' <summary>
    ''' Closes the delete-line panel and rebuilds the SSCC, stock and shipped-SSCC panels from the
    ''' database.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click

        PanelEliminaLinSSCC.Visible = False

        FlowLayoutPanelSSCC.Controls.Clear()
        FlowLayoutPanelSolretorSCCStock.Controls.Clear()

        actualizaBotoesLinhaSSCC()
        actualizaSSCCbotons()
        actualizaSSCCExpedidos()

    End Sub

    ''' <summary>
    ''' Resets the labels that Button13_Click reads as its inputs.
    ''' </summary>
    Private Sub LimpaValoresEliminaSSCC()

        LabelSolretorEliminaCodigoart.Text = ""
        LabelSolretorEliminaDescricao.Text = ""
        LabelSolretorEliminaIdLinha.Text = 0
        LabelSolretorEliminaQTD.Text = 0
        LabelSolretorEliminaqtdcx.Text = 0
        LabelSolretorEliminaqtdunidades.Text = 0
        LabelSolretorEliminaSSCC.Text = ""

    End Sub

    ''' <summary>
    ''' Soft-deletes the selected SSCC line in three steps, each on its own connection and each
    ''' logged through InsereNoLog. Each step commits on its own, so a failure shows the error and
    ''' exits, and the earlier steps stay applied.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button13.Click

        Dim bt As Button
        Dim conn As SqlConnection
        Dim bAbortThis As Boolean = False

        Dim mySSSCCLinID As String
        Dim myidLinhaEnc As String


        ' eliminar linha do SCC da tabela de SSCC

        Try

            Dim conncmd As New SqlClient.SqlConnection(conecçao)
            conncmd.Open()
            Dim comand As New SqlClient.SqlCommand
            Dim KKFatura As Integer

            ' CInt throws on a non-numeric line id; the Catch then shows the message and stops
            ' before any update runs.
            comand.CommandText = "update dbo.USR_Solretor2_M2004_SSCC_Lin set bitM2004Eliminado = 1 where intM2004IdLinSSCC = " & CInt(LabelSolretorEliminaIdLinha.Text) & ""


            comand.Connection = conncmd
            comand.ExecuteNonQuery()
            KKFatura = InsereNoLog(True, comand.CommandText, False)
            conncmd.Close()

        Catch ex As Exception
            bAbortThis = True
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
            Exit Sub
        End Try

        'actualiza tabela SSCC_cab
        'qtd em unidades ,qtdactual

        Try

            Dim conncmd2 As New SqlClient.SqlConnection(conecçao)
            conncmd2.Open()
            Dim comand2 As New SqlClient.SqlCommand
            Dim KKFatura As Integer

            comand2.CommandText = "update dbo.USR_Solretor2_M2003_SSCC_Cab set fltM2003QuantidadeActual = @QuantidadeActual , intM2003QtdEmUnidades = @QtdEmUnidades where strM2003IA_00_SSCC = @SSCC"
            comand2.Parameters.AddWithValue("@QuantidadeActual", Math.Round(System.Convert.ToDouble(LabelSolretorEliminaQTD.Text), numCasasDecimais))
            comand2.Parameters.AddWithValue("@QtdEmUnidades", If(LabelSolretorEliminaqtdunidades.Text, ""))
            comand2.Parameters.AddWithValue("@SSCC", If(LabelSolretorEliminaSSCC.Text, ""))


            comand2.Connection = conncmd2
            comand2.ExecuteNonQuery()
            KKFatura = InsereNoLog(True, comand2.CommandText, False)
            conncmd2.Close()

        Catch ex As Exception
            bAbortThis = True
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
            Exit Sub
        End Try


        ' eliminar linha da efectivação da tabela de SSCC
        Try

            Dim conncmd3 As New SqlClient.SqlConnection(conecçao)
            conncmd3.Open()
            Dim comand3 As New SqlClient.SqlCommand
            Dim KKFatura As Integer

            ' The shipping movement line is matched through its SSCC line id, which is the same id
            ' used in the first step.
            comand3.CommandText = "update dbo.USR_Solretor2_M2011_MovimentosExpedicao_Lin set bitM2011Eliminado = 1 where intM2011SSCCLinID = " & CInt(LabelSolretorEliminaIdLinha.Text) & ""

            comand3.Connection = conncmd3
            comand3.ExecuteNonQuery()
            KKFatura = InsereNoLog(True, comand3.CommandText, False)
            conncmd3.Close()

        Catch ex As Exception
            bAbortThis = True
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
            Exit Sub
        End Try

        conn = New SqlConnection(conecçao)
        bt = sender
        mySSSCCLinID = LabelSolretorGeralIdLinha.Text
        myidLinhaEnc = LabelSolretorGeralIdLinhaEnc.Text

        'limpa o panel com as linhas das palete seleccionada
        FlowLayoutPanelSSCCLin.Controls.Clear()


        'lê o acomulado da SSCC
        lerAcomulado()

        ' calcula a qtd em falta 
        Try

            ' An empty order quantity counts as 0. For example, 100 ordered, 30 already satisfied
            ' and 25 accumulated gives a shortfall of 45. A non-numeric value throws, and the
            ' label keeps its old text.
            If qtdLinhaEnc = "" Then
                qtdLinhaEnc = 0
            End If
            LabelSolretorQtdEmFalta.Text = CDbl(qtdLinhaEnc) - CDbl(LabelSolretorGeralQtdSat.Text) - CDbl(LabelSolretorSSCCAcomulado.Text)
        Catch ex As Exception
        End Try

        'V5 - reformula a form SSCC - Equipamento SSCC
        PanelEliminaLinSSCC.Visible = False
        FlowLayoutPanelSSCC.Controls.Clear()
        FlowLayoutPanelSolretorSCCStock.Controls.Clear()
        actualizaBotoesLinhaSSCC()
        actualizaSSCCbotons()
        actualizaSSCCExpedidos()
        ' The line list is rebuilt from reserve-invoice lines or from order lines, depending on
        ' the checkbox.
        If CheckBoxFacturaReserva.CheckState = CheckState.Checked Then
            actualizaLinhasFactReserva()
        Else
            actualizaLinhasEncomenda()
        End If


    End Sub


    Private Sub ButtonTiposPalete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonTiposPalete.Click

    End Sub

    ''' <summary>
    ''' Has no Handles clause; the chosen button's Tag becomes the pallet type, and
    ''' FormSolretor2TiposDocumento is closed.
    ''' </summary>
    Private Sub respondebotoesPaletes(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim b As Button = sender

        LabelSolretorPalete.Text = b.Tag
        FormSolretor2TiposDocumento.Close()
        Exit Sub

    End Sub

    Private Sub TextBoxSolretorQtdPalete_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorQtdPalete.MouseClick
        If Teclado = True Then
            Dim frm As New FormSolretor2Keyboard
            frm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause. The timer is enabled before parsing, and Convert.ToInt32 throws on
    ''' empty or non-numeric text.
    ''' </summary>
    Private Sub btValidarqtdPaletes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TimerMultiplasEtiquetas.Enabled = True
        QtdPaleteEncomenda = Convert.ToInt32(tbQtdPaletes.Text)
        tbQtdPaletes.Text = ""
        PanelQtdPaletes.Visible = False

    End Sub

    ''' <summary>
    ''' Fills the shared pallet label with the total count, the current number and the customer and
    ''' order, then has Timer1 print it after the form is shown.
    ''' </summary>
    Private Sub PrintEtiquetas_QtdPaletes()

        FormSolretor9EtiquetaExp.lbQtdTotal.Text = ""
        FormSolretor9EtiquetaExp.lbQtdTotal.Text = QtdPaleteEncomenda
        FormSolretor9EtiquetaExp.lbQtd_x_de_total.Text = EtiquetaNumero
        FormSolretor9EtiquetaExp.LabelEtiqCliente.Text = LabelSolretorNomeCliente.Text
        FormSolretor9EtiquetaExp.lbNumEncomenda.Text = TextBoxSolretorNumEncomenda.Text

        FormSolretor9EtiquetaExp.BarcodeProfessional4.Code = "560"
        FormSolretor9EtiquetaExp.Show()

        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' With QtdPaleteEncomenda 3, successive ticks print labels 1, 2 and 3; on the third tick
    ''' EtiquetaNumero equals 3, so it resets to 0 and the timer stops. With 0 labels, the first
    ''' tick stops the timer without printing.
    ''' </summary>
    Private Sub TimerMultiplasEtiquetas_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerMultiplasEtiquetas.Tick

        If EtiquetaNumero < QtdPaleteEncomenda Then
            EtiquetaNumero += 1
            ' Each label reuses FormSolretor9EtiquetaExp. This timer's interval must leave time for
            ' Timer1 to print and close the previous label, or the fields are overwritten before
            ' it prints.
            PrintEtiquetas_QtdPaletes()
        End If

        If EtiquetaNumero = QtdPaleteEncomenda Then
            EtiquetaNumero = 0
            TimerMultiplasEtiquetas.Enabled = False
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first, so each label is printed and closed exactly once.
        Timer1.Enabled = False

        FormSolretor9EtiquetaExp.PrintForm1.Print()
        FormSolretor9EtiquetaExp.Close()
    End Sub

    ''' <summary>
    ''' Has no Handles clause; cancels the pallet-count panel without printing.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tbQtdPaletes.Text = ""
        PanelQtdPaletes.Visible = False
    End Sub

    Private Sub ButtonSolretorSeguinte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorSeguinte.Click
        PanelQtdPaletes.Visible = True
    End Sub

    ''' <summary>
    ''' The series list is reloaded on every drop-down. A load error is ignored, which leaves the
    ''' list empty.
    ''' </summary>
    Private Sub ComboBoxSolretor2Serie_DropDown(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBoxSolretor2Serie.DropDown

        Dim sql As String
        sql = "select Distinct Serie from USR_Solretor2PRI_View_SeriesVenda ORDER BY Serie DESC"
        ComboBoxSolretor2Serie.Items.Clear()

        Try
            objTriagem.CarregarComboBoxSeries(sql, Me.ComboBoxSolretor2Serie, "")
        Catch ex As Exception
        End Try


    End Sub

    Private Sub Button16_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button16.Click
        ' The timer is enabled before the empty check. On empty input it still runs with the
        ' previous QtdPaleteEncomenda; if that is 0 and EtiquetaNumero is 0, the first tick simply
        ' stops it.
        TimerMultiplasEtiquetas.Enabled = True

        If tbQtdPaletes.Text = "" Then
            Exit Sub
        End If
        QtdPaleteEncomenda = Convert.ToInt32(tbQtdPaletes.Text)
        tbQtdPaletes.Text = ""
        PanelQtdPaletes.Visible = False

    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        tbQtdPaletes.Text = ""
        PanelQtdPaletes.Visible = False

    End Sub

    ''' <summary>
    ''' Shows in TextBoxSolretorQtdPalete how many distinct SSCCs the shipment (header id in
    ''' LabelSolretorNumExpedicao.Tag) holds, as the SAP twin does; with no lines it is left as it was.
    ''' </summary>
    Private Sub QtdPaletes()
        Dim sqlconnection1 As New SqlConnection(Class_SolretorGlobais.conecçao)
        sqlconnection1.Open()
        Try
            ' The count is grouped per header and filtered by HAVING to the current header. For
            ' example, lines with SSCCs A, A and B count as 2 pallets.
            Dim cmd111 As New SqlCommand("SELECT intM2011IdMovimentoCab, COUNT(DISTINCT strM2011SSCC) AS QtdPaletes FROM dbo.USR_Solretor2_M2011_MovimentosExpedicao_Lin GROUP BY intM2011IdMovimentoCab HAVING(intM2011IdMovimentoCab = @IdMovimentoCab)", sqlconnection1)
            cmd111.Parameters.AddWithValue("@IdMovimentoCab", LabelSolretorNumExpedicao.Tag)
            Dim reader111 As SqlDataReader = cmd111.ExecuteReader
            ' Any error, such as a missing Tag, is swallowed, and the text box keeps its previous
            ' value.
            If reader111.Read() Then TextBoxSolretorQtdPalete.Text = reader111("QtdPaletes")
            reader111.Close()
        Catch ex As Exception
        End Try
        sqlconnection1.Close()
    End Sub

End Class
