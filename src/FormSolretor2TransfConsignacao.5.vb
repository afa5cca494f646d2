' Loads the consignment shipments still waiting to be integrated and shows each one as a button.
' Picking a button loads the matching order and then fills the grid of shipped pallets (SSCC),
' colouring each row by its state. The form's labels are the shared state:
' respondebotoesExpPendentes stores the shipment header id in LabelSolretorNumExpedicao.Tag, and
' actualizaSSCCExpedidos then compares every pallet against that Tag and against
' LabelArmDestinoCodigo. The reset routines refuse to clear anything while CheckBoxGravar is
' checked. The save button only reveals Panel5, and actualizaSSCCExpedidos can disable it.
Imports System.Data.SqlClient
Imports SAPbobsCOM


Partial Public Class FormSolretor2TransfConsignacao
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds the shipped-pallet grid for the order in TextBoxSolretorNumEncomenda. Saving starts
    ''' enabled and any row in the wrong warehouse disables it, so one bad pallet blocks the whole
    ''' save.
    ''' </summary>
    Private Sub actualizaSSCCExpedidos()
        FlowLayoutPanelExpPendentes.Visible = False
        ButtonSolretorGravar.Enabled = True
        ' Clearing the columns also discards any existing rows, so each call rebuilds the grid
        ' from empty and repeated calls do not stack duplicate columns.
        DataGridViewSSCCExpedidos.Columns.Clear()
        ' The order of these columns must match the argument order of the Rows.Add call further
        ' down.
        DataGridViewSSCCExpedidos.Columns.Add("Nv", "Nv")
        DataGridViewSSCCExpedidos.Columns.Add("SSCC", "SSCC")
        DataGridViewSSCCExpedidos.Columns.Add("Arm", "Arm")
        DataGridViewSSCCExpedidos.Columns.Add("Qtd", "Qtd")
        DataGridViewSSCCExpedidos.Columns.Add("codigo", "Codigo")
        DataGridViewSSCCExpedidos.Columns.Add("Desc", "Descrição Artigo")
        DataGridViewSSCCExpedidos.Columns.Add("Lote", "Lote")
        DataGridViewSSCCExpedidos.Columns.Add("Validade", "Validade")
        DataGridViewSSCCExpedidos.Columns.Add("Obs", "Obs")

        Me.DataGridViewSSCCExpedidos.Columns.Item("Nv").Width = 20
        Me.DataGridViewSSCCExpedidos.Columns.Item("SSCC").Width = 120
        Me.DataGridViewSSCCExpedidos.Columns.Item("Arm").Width = 50
        Me.DataGridViewSSCCExpedidos.Columns.Item("Qtd").Width = 50
        Me.DataGridViewSSCCExpedidos.Columns.Item("codigo").Width = 70
        Me.DataGridViewSSCCExpedidos.Columns.Item("Desc").Width = 250
        Me.DataGridViewSSCCExpedidos.Columns.Item("Desc").DefaultCellStyle.WrapMode = Windows.Forms.DataGridViewTriState.True
        Me.DataGridViewSSCCExpedidos.Columns.Item("Lote").Width = 80
        Me.DataGridViewSSCCExpedidos.Columns.Item("Validade").Width = 80
        Me.DataGridViewSSCCExpedidos.Columns.Item("Obs").Width = 120


        ' The connection opens outside the Try, so a connection failure reaches the caller. A
        ' failure while reading is swallowed instead, and any rows already added stay in the grid.
        Dim conn As New SqlConnection(conecçao)
        conn.Open()
        Try
            ' Rows come newest registration first.
            Dim TransfCmd As New SqlCommand("select * from USR_Solretor2SAP_View_SSCCExpedidosConsignacao where intM2010NumEncomenda = @NumEncomenda ORDER BY dtmM2011DataRegisto DESC ", conn)
            TransfCmd.Parameters.AddWithValue("@NumEncomenda", TextBoxSolretorNumEncomenda.Text)
            Dim rsTransf As SqlDataReader
            rsTransf = TransfCmd.ExecuteReader
            Dim strSSCC As String
            Dim strSSCCAux As String
            Dim strCodArtigo As String
            Dim fltQuantidade As Double
            Dim strDescArtigo As String
            Dim strLote As String
            Dim strStrValidade As String
            Dim observ As String
            Dim integrado As Boolean
            Dim mm As String
            Dim misto As Boolean
            Dim outraExp As Boolean
            Dim Arm As String
            Do While rsTransf.Read
                ' The string and number fields are reset for every row, so a column whose read
                ' fails below shows an empty or zero value rather than the previous pallet's
                ' value.
                strSSCC = String.Empty
                strSSCCAux = String.Empty
                outraExp = False
                Arm = String.Empty
                fltQuantidade = 0
                strCodArtigo = String.Empty
                strLote = String.Empty
                strStrValidade = String.Empty
                observ = String.Empty
                strDescArtigo = String.Empty
                mm = String.Empty

                Try
                    ' Each column is read in its own Try because assigning a DBNull to a String or
                    ' Double throws. A failed read only blanks that one field, while the SSCC
                    ' itself falls back to the text "Erro".
                    strSSCC = rsTransf("strM2011SSCC")
                Catch ex As Exception
                    strSSCC = "Erro"
                End Try
                Try
                    strSSCCAux = rsTransf("strM2011SSCC")
                Catch ex As Exception
                    strSSCCAux = "Erro"
                End Try
                Try
                    integrado = rsTransf("bitM2011Integrado")
                Catch ex As Exception
                    integrado = False
                End Try

                Try
                    ' LabelSolretorNumExpedicao.Tag holds the intM2010Id of the selected shipment.
                    ' A different movement header id marks the pallet as belonging to another
                    ' shipment. If the read or comparison throws, outraExp keeps the False it was
                    ' reset to.
                    If rsTransf("intM2011IdMovimentoCab") = LabelSolretorNumExpedicao.Tag Then
                        outraExp = False
                    Else
                        outraExp = True
                    End If
                Catch ex As Exception
                End Try
                Try
                    Arm = rsTransf("strCodArmazem")
                Catch ex As Exception
                End Try
                Try
                    fltQuantidade = rsTransf("fltM2011Quantidade")
                Catch ex As Exception
                End Try
                Try
                    strCodArtigo = rsTransf("strM2003ArtigoCodigo")
                Catch ex As Exception
                End Try
                Try
                    strDescArtigo = rsTransf("strM2003ArtigoDescricao")
                Catch ex As Exception
                End Try
                Try
                    strLote = rsTransf("Lote")
                Catch ex As Exception
                End Try
                Try
                    strStrValidade = rsTransf("Validade")
                Catch ex As Exception
                End Try
                Try
                    ' A split pallet shows "S" in the Nv column and gets the label-printing note.
                    ' A non-split pallet shows "N".
                    misto = rsTransf("bitM2011SSCCDividido")
                    If misto = False Then
                        mm = "N"
                    ElseIf misto = True Then
                        mm = "S"
                        observ = "Deve Imprimir Etiq."
                    Else
                        mm = ""
                    End If
                Catch ex As Exception
                End Try

                ' Status precedence is integrated, then other shipment, then warehouse check, so
                ' "Transferido" overwrites the split-pallet note. Only pallets that are neither
                ' integrated nor from another shipment are checked against the destination
                ' warehouse. For example, Arm "01" against destination "02" gives "Arm. Errado"
                ' and disables saving for the whole order.
                If integrado = True Then
                    observ = "Transferido"
                ElseIf outraExp = True Then
                    observ = "OutraExpedicao"
                Else
                    If Arm = LabelArmDestinoCodigo.Text Then
                    Else
                        observ = "Arm. Errado"
                        ButtonSolretorGravar.Enabled = False
                    End If


                End If
                DataGridViewSSCCExpedidos.Rows.Add(mm, strSSCC, Arm, fltQuantidade, strCodArtigo, strDescArtigo, strLote, strStrValidade, observ)
                ' Count - 2 addresses the row just added, which relies on the grid keeping its
                ' blank new-row placeholder as the last row.
                DataGridViewSSCCExpedidos.Rows(DataGridViewSSCCExpedidos.Rows.Count - 2).ReadOnly = True
                DataGridViewSSCCExpedidos.Rows(DataGridViewSSCCExpedidos.Rows.Count - 2).Height = 30
                ' Yellow is applied first, and the status colours below replace it. It therefore
                ' survives only on a split pallet that is in the right warehouse and is neither
                ' integrated nor from another shipment.
                If misto = True Then
                    DataGridViewSSCCExpedidos.Rows(DataGridViewSSCCExpedidos.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Yellow
                End If

                If integrado = True Then

                    DataGridViewSSCCExpedidos.Rows(DataGridViewSSCCExpedidos.Rows.Count - 2).DefaultCellStyle.BackColor = Color.LightGreen

                ElseIf outraExp = True Then

                    DataGridViewSSCCExpedidos.Rows(DataGridViewSSCCExpedidos.Rows.Count - 2).DefaultCellStyle.BackColor = Color.LightSalmon

                Else
                    If Arm = LabelArmDestinoCodigo.Text Then

                    Else
                        DataGridViewSSCCExpedidos.Rows(DataGridViewSSCCExpedidos.Rows.Count - 2).DefaultCellStyle.BackColor = Color.LightPink
                    End If

                    observ = ""

                End If

            Loop
            ' The reader is closed only when the loop finishes without an exception.
            rsTransf.Close()
        Catch ex As Exception
        End Try

        conn.Close()
    End Sub
    ''' <summary>
    ''' Reads the accumulated shipped quantity for the current order and the order line held in
    ''' LabelSolretorGeralIdLinhaEnc, stepping the main form's progress bar along the way and
    ''' resetting it to zero at the end.
    ''' </summary>
    Private Sub lerAcomulado()
        Dim ConnectionSQL As New SqlConnection(conecçao)
        ConnectionSQL.Open()
        Try
            Dim ReceberCmd As New SqlCommand("select intM2011IdEncLin, QtdTotal " &
                               " from USR_Solretor2SAP_View_QtdExpAcomuladaConsignacao where intM2010NumEncomenda = @NumEncomenda and intM2011IdEncLin = @IdEncLin", ConnectionSQL)
            ReceberCmd.Parameters.AddWithValue("@NumEncomenda", TextBoxSolretorNumEncomenda.Text)
            ReceberCmd.Parameters.AddWithValue("@IdEncLin", LabelSolretorGeralIdLinhaEnc.Text)
            Dim rsReceber As SqlDataReader
            rsReceber = ReceberCmd.ExecuteReader
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            ' When no row matches, Read returns False and indexing the reader throws. The inner
            ' Catch then shows 0.
            rsReceber.Read()
            Try
                LabelSolretorSSCCAcomulado.Text = rsReceber("QtdTotal")
                FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            Catch ex As Exception
                ' The numeric 0 is implicitly converted to the text "0".
                LabelSolretorSSCCAcomulado.Text = (0)
            End Try
            FormSolretor0Principal.ToolStripProgressBar1.Value = 0
            rsReceber.Close()
        Catch ex As Exception
        End Try
        ConnectionSQL.Close()
    End Sub
    ''' <summary>
    ''' Clears the customer, partner and warehouse labels of the loaded document. When
    ''' CheckBoxGravar is checked it only warns (MsgBox style 16) and returns. Exit Sub leaves only
    ''' this method, so callers still run their own steps afterwards.
    ''' </summary>
    Private Sub limpaValoresDocumento()
        If CheckBoxGravar.Checked = True Then
            MsgBox("Existem Dados Por Gravar", 16, "Be-Trace")
            Exit Sub
        Else
            LabelDataEntrega.Text = ""
            LabelRslDescricao.Text = ""
            LabelSolretorNomeCliente.Text = ""
            LabelSolretorMoradaLin1.Text = ""
            LabelSolretorMoradaLin2.Text = ""
            LabelSolretorCodigoPostal.Text = ""
            LabelSolretorNumCliente.Text = ""
            Me.LabelSolretorObs.Text = ""
            LabelNomePNOrigem.Text = ""
            LabelNomePNDestino.Text = ""
            LabelConPNOrigem.Text = ""
            LabelCodPNDestino.Text = ""
            LabelArmOrigemMorada.Text = ""
            LabelArmOrigemCodigo.Text = ""
            LabelArmDestinoMorada.Text = ""
            LabelArmDestinoCodigo.Text = ""

            ButtonEliminaSSCC_Exp.Visible = False
            ' Removing the order-line controls leaves the panel empty until an order is loaded
            ' again.
            FlowLayoutPanelSolretorLinEnc.Controls.Clear()
            FlowLayoutPanelExpPendentes.Visible = False


        End If

    End Sub
    ''' <summary>
    ''' Resets the SSCC header labels to the defaults for a new mixed pallet: module from the form's
    ''' Tag, the current user, movement type 3, type "M" and state "X".
    ''' </summary>
    Private Sub LimpaValoresGeralSSCCMistoCab()
        If CheckBoxGravar.Checked = True Then
            MsgBox("Existem Dados Por Gravar", 16, "Be-Trace")
            Exit Sub
        Else


            LabelSolretorGeral00SSCC.Text = (0)
            LabelSolretorGeral400NumRequesicao.Text = (0)
            LabelSolretorGeral402NumEncomenda.Text = ("")
            LabelSolretorGeral403CodRota.Text = ("")
            LabelSolretorGeral422PaisOrigem.Text = ("")
            LabelSolretorGeralModulo.Text = (Me.Tag)
            LabelSolretorGeralPeso.Text = (0)
            LabelSolretorGeralDataRegisto.Text = ("")
            LabelSolretorGeralUser.Text = (GlobalUtilizador)
            LabelSolretorGeralIdCabSSCC.Text = ("")
            LabelSolretorGeralCodTipoMovimento.Text = (3)
            LabelSolretorGeralTipoSSCC.Text = ("M")
            LabelSolretorGeralEstadoSSCC.Text = ("X")
            ButtonEliminaSSCC_Exp.Visible = False



        End If
    End Sub
    ''' <summary>
    ''' Resets the SSCC line labels to zero or empty, under the same unsaved-data guard.
    ''' </summary>
    Private Sub LimpaValoresGeralSSCCMistoLin()
        If CheckBoxGravar.Checked = True Then
            MsgBox("Existem Dados Por Gravar", 16, "Be-Trace")
            Exit Sub
        Else


            LabelSolretorGeralIdLinhaSSCC.Text = (0)
            LabelSolretorGeralIdLinhaSSCC.Text = (0)
            LabelSolretorGeralNumItem.Text = (0)
            LabelSolretorGeralCodArtigo.Text = ("")
            LabelSolretorGeralArtigoId.Text = (0)
            LabelSolretorGeralLote.Text = ("")
            LabelSolretorGeralQuantidade.Text = (0)
            LabelSolretorGeralIdLinhaEnc.Text = (0)
            FlowLayoutPanelExpPendentes.Visible = False
            ButtonEliminaSSCC_Exp.Visible = False

        End If
    End Sub
    ''' <summary>
    ''' Only performs the unsaved-data warning and changes no values.
    ''' </summary>
    Private Sub LimpaValoresEncomenda()
        If CheckBoxGravar.Checked = True Then
            MsgBox("Existem Dados Por Gravar", 16, "Be-Trace")
            Exit Sub
        Else
        End If
    End Sub
    Private Sub LimpaValoresMovCab()

        LabelSolretorGeralNumItemMovimento.Text = (0)
    End Sub
    ''' <summary>
    ''' Zeroes the quantity and stock counters shown for the order.
    ''' </summary>
    Private Sub LimpaValoresSSCCQtdEnc()

        LabelSolretorQtd.Text = (0)
        LabelSolretorQtdEmFalta.Text = (0)
        LabelSolretorStockSSCCAberto.Text = (0)
        LabelSolretorStockArm.Text = (0)

    End Sub
    ''' <summary>
    ''' Closes the active SSCC by setting its opening date to NULL, logs the command and refreshes
    ''' the SSCC buttons. The three counters at the end are zeroed even when no SSCC panel is
    ''' visible.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' FECHAR SSCC-MISTO

        ' Fechar SSCC, coloca na Data Abertura NULL
        If PanelSSCCActivo.Visible = True Then
            Dim combImport As SqlCommand

            Dim conn As New SqlConnection(conecçao)
            conn.Open()

            combImport = New SqlCommand
            combImport.Connection = conn

            Dim mmmm As String = "UPDATE dbo.USR_Solretor2_M2003_SSCC_Cab " _
                   & "SET dtmM2003Abertura = NULL " _
                   & "WHERE strM2003IA_00_SSCC = @SSCC"
            combImport.CommandText = mmmm
            combImport.Parameters.AddWithValue("@SSCC", LabelSolretorSSCCActivo.Text)
            combImport.ExecuteNonQuery()

            ' The log receives the command text with its @SSCC placeholder, not the SSCC value
            ' itself.
            Dim x As Integer = InsereNoLog(True, combImport.CommandText, False)
            conn.Close()
            actualizaSSCCbotons()



        End If


        LabelSolretorSSCCCab.Text = (0)
        LabelSolretorGeral00SSCC.Text = (0)
        LabelSolretorSSCCAcomulado.Text = (0)

    End Sub



    ''' <summary>
    ''' Saving only reveals Panel5, and only when an order number is present. actualizaSSCCExpedidos
    ''' disables this button whenever a pallet is in the wrong warehouse.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorGravar.Click
        If TextBoxSolretorNumEncomenda.Text = "" Then

            Exit Sub
        Else
            Panel5.Visible = True


        End If
    End Sub
    ''' <summary>
    ''' Resets the document and SSCC state, then rebuilds the list of pending shipments as buttons.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click


        limpaValoresDocumento()
        LimpaValoresEncomenda()

        LimpaValoresGeralSSCCMistoCab()
        LimpaValoresGeralSSCCMistoLin()
        LimpaValoresMovCab()
        ' The shipment number is cleared here because the reset routines above do not touch it.
        LabelSolretorNumExpedicao.Text = 0


        FlowLayoutPanelExpPendentes.Controls.Clear()
        FlowLayoutPanelExpPendentes.Visible = True
        TextBoxSolretorNumEncomenda.Text = ""


        'Carrega Exp pendentes

        Dim conn As New SqlConnection(conecçao)
        conn.Open()

        Try

            ' Each row of this view becomes one button in FlowLayoutPanelExpPendentes.
            Dim TransfCmd As New SqlCommand("select intM2010NumEncomenda,StrM2010CodCliente, intM2010NumDocumentoInterno, intT2007IdDocumento from USR_Solretor2SAP_View_ConsultaExpediçoesPorIntergrarConsignacao ", conn)
            Dim rsTransf As SqlDataReader
            rsTransf = TransfCmd.ExecuteReader
            Dim nomeParceiro As String
            Dim temteste As Boolean
            Dim nmExpAberta As String
            Dim btn As Button
            Do While rsTransf.Read
                nmExpAberta = String.Empty
                nomeParceiro = String.Empty
                Dim oBP As SAPbobsCOM.BusinessPartners
                ' The business partner is fetched only for its CardName in the button caption. The
                ' result of GetByKey is ignored, and CardName is read whether or not the lookup
                ' succeeded.
                oBP = oCompany.GetBusinessObject(BoObjectTypes.oBusinessPartners)
                If oBP.GetByKey(rsTransf("StrM2010CodCliente")) Then
                End If
                Try
                    ' The internal document number goes into the button's Tag.
                    ' respondebotoesExpPendentes uses it to query the selected shipment.
                    nmExpAberta = rsTransf("intM2010NumDocumentoInterno")
                    nomeParceiro = rsTransf("intM2010NumDocumentoInterno") & " - " & rsTransf("StrM2010CodCliente") & vbCrLf & rsTransf("intM2010NumEncomenda") & vbCrLf & oBP.CardName

                Catch ex As Exception
                End Try


                temteste = False
                Try
                    ' A second connection is needed because the first one still has its reader
                    ' open, and a connection supports only one open reader unless multiple active
                    ' result sets are enabled.
                    Dim conne As New SqlConnection(conecçao)
                    conne.Open()
                    Dim cmd2 As New SqlCommand
                    cmd2.CommandText = "SELECT * FROM [USR_Solretor2SAP_View_SSCCExpedConsigAgrupado] WHERE [intM2010NumDocumentoInterno] = @NumDocumentoInterno"
                    cmd2.Parameters.AddWithValue("@NumDocumentoInterno", nmExpAberta)
                    cmd2.Connection = conne
                    Dim sdr2 As SqlDataReader
                    sdr2 = cmd2.ExecuteReader
                    sdr2.Read()
                    ' HasRows reflects whether the query returned anything, independent of the
                    ' Read above. Shipments with rows in the grouped SSCC view are shown green,
                    ' the rest grey.
                    If sdr2.HasRows Then
                        temteste = True
                    Else
                        temteste = False

                    End If
                    sdr2.Close()
                    conne.Close()
                Catch ex As Exception
                    temteste = False
                End Try


                btn = New Button
                btn.Tag = nmExpAberta
                btn.Text = nomeParceiro
                btn.Width = 150
                btn.Height = 50
                btn.FlatAppearance.BorderSize = 0
                btn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
                If temteste = True Then
                    btn.BackColor = Color.LightGreen

                Else
                    btn.BackColor = Color.LightGray
                End If
                FlowLayoutPanelExpPendentes.Controls.Add(btn)
                ' Every button shares one handler, which identifies the shipment through the
                ' sender's Tag.
                AddHandler btn.Click, AddressOf respondebotoesExpPendentes

            Loop
            rsTransf.Close()
        Catch ex As Exception
        End Try
        conn.Close()

    End Sub

    ''' <summary>
    ''' Handles the choice of a pending shipment: it resets state, loads the order or reserve
    ''' invoice, records the shipment header id, fills the shipped-pallet grid, hides the pending
    ''' list and refreshes the pallet count.
    ''' </summary>
    Private Sub respondebotoesExpPendentes(sender As Object, e As EventArgs)

        limpaValoresDocumento()
        LimpaValoresEncomenda()

        LimpaValoresGeralSSCCMistoCab()
        LimpaValoresGeralSSCCMistoLin()
        LimpaValoresMovCab()

        LabelSolretorSSCCCab.Text = (0)
        LabelSolretorQtdEmFalta.Text = (0)
        LabelSolretorQtd.Text = (0)
        LabelSolretorStockSSCCAberto.Text = (0)
        LabelSolretorStockArm.Text = (0)


        Dim btn As Button
        btn = CType(sender, Button)
        ' The label text shows the internal document number. Its Tag receives the header id
        ' further down.
        LabelSolretorNumExpedicao.Text = btn.Tag



        Dim conn As New SqlConnection(conecçao)
        conn.Open()
        Try
            Dim TransfCmd As New SqlCommand("select intM2010NumEncomenda,intM2010Id, intM2010NumDocumentoInterno, intT2007IdDocumento from USR_Solretor2SAP_View_ConsultaExpediçoesPorIntergrarConsignacao where intM2010NumDocumentoInterno = @NumDocumentoInterno", conn)
            TransfCmd.Parameters.AddWithValue("@NumDocumentoInterno", btn.Tag)
            Dim rsTransf As SqlDataReader
            rsTransf = TransfCmd.ExecuteReader


            ' If no row matches, indexing the reader throws and the Catch skips loading. The
            ' pallet grid is still rebuilt afterwards.
            rsTransf.Read()

            TextBoxSolretorNumEncomenda.Text = rsTransf("intM2010NumEncomenda")
            ' The transfer type is the sixth character from the right of the order number. For
            ' example, "7123456" gives Right 6 = "123456" and Left 1 = "1". A non-digit in that
            ' position throws and skips the rest of the Try.
            Dim digitoTipoTransferencia As Integer = Strings.Left(Strings.Right(TextBoxSolretorNumEncomenda.Text, 6), 1)

            ' Type 3 loads a reserve invoice on a salmon panel, and types 1, 2, 4, 5 and 6 load
            ' the order on a steel-blue panel. Any other digit loads nothing, but the header id is
            ' still stored.
            Select Case digitoTipoTransferencia
                Case "1"

                    CheckBoxFacturaReserva.CheckState = CheckState.Unchecked

                    CarregaEncomenda()
                    Me.Panel2.BackColor = Color.LightSteelBlue
                Case "2"
                    CheckBoxFacturaReserva.CheckState = CheckState.Unchecked

                    CarregaEncomenda()
                    Me.Panel2.BackColor = Color.LightSteelBlue
                Case "3"

                    CheckBoxFacturaReserva.CheckState = CheckState.Checked
                    CarregaFacturaReserva()
                    Me.Panel2.BackColor = Color.LightSalmon
                Case "4"
                    CheckBoxFacturaReserva.CheckState = CheckState.Unchecked
                    CarregaEncomenda()
                    Me.Panel2.BackColor = Color.LightSteelBlue
                Case "5"
                    CheckBoxFacturaReserva.CheckState = CheckState.Unchecked
                    CarregaEncomenda()
                    Me.Panel2.BackColor = Color.LightSteelBlue
                Case "6"
                    CheckBoxFacturaReserva.CheckState = CheckState.Unchecked
                    CarregaEncomenda()
                    Me.Panel2.BackColor = Color.LightSteelBlue
            End Select

            ' This must be set before actualizaSSCCExpedidos runs, because that method compares
            ' each pallet's movement header id against this Tag.
            LabelSolretorNumExpedicao.Tag = rsTransf("intM2010Id")

            rsTransf.Close()
        Catch ex As Exception
        End Try
        ' Runs outside the Try, so the grid is refreshed even when loading the shipment failed. In
        ' that case the comparison uses whatever Tag was left before.
        actualizaSSCCExpedidos()
        FlowLayoutPanelExpPendentes.Controls.Clear()

        FlowLayoutPanelExpPendentes.Visible = False

        conn.Close()
        ' QtdPaletes is called only after the connection is closed and the grid has been rebuilt.
        QtdPaletes()
    End Sub
End Class
