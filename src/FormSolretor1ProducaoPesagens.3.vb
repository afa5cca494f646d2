' Builds the component-picking grid for a production order. It reads the order's manually issued
' lines through the SAP Business One DI API and, for each line, takes stock from SSCC pallets read
' over SQL in warehouse-entry order. Entering a positive quantity in TextBoxSolretor2Qtd triggers
' the rebuild through carregaOrdProdLin. That rebuild sets the shared SemStock flag whenever a
' line is left with quantity pending. Grid clicks load the available lots for the row's item and
' warehouse. The warehouse pickers fill buttons on the shared FormSolretor2TiposDocumento dialog,
' and each button's click handler writes the chosen code back into this form.
Partial Public Class FormSolretor1ProducaoPesagens
    Inherits System.Windows.Forms.Form

    Private Sub carregaOrdProdLin()
        ' Without an order number there is nothing to load. SemStock is reset here and set again
        ' below if any line cannot be fully covered.
        If TextBoxSolretorNumOrdemProducao.Text = "" Then Exit Sub
        SemStock = False

        'CARREGAR LINHAS DA ORDEM DE PRODUÇÃO - COM QUANTIDADES
        Dim oProdOrder As SAPbobsCOM.ProductionOrders
        oProdOrder = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oProductionOrders)
        ' The order is fetched by the key kept in the textbox's Tag, not by its visible text. When
        ' the lookup fails, the message is shown and the loop below still runs.
        If oProdOrder.GetByKey(TextBoxSolretorNumOrdemProducao.Tag) Then
        Else
            MsgBox("não existe enc", MsgBoxStyle.Information, "SAP")
        End If
        Dim itemcodeActual As String = String.Empty
        Dim itemnameActual As String = String.Empty
        Dim itemBarsActual As String = String.Empty
        Dim wHsActual As String = String.Empty
        'LIMPAR DATAGRID
        DataGridView1.Columns.Clear()
        ' The column order here must match the argument order of both Rows.Add calls below,
        ' because those calls fill cells by position.
        DataGridView1.Columns.Add("Arm", "Arm")
        DataGridView1.Columns.Add("codigo", "Codigo Artigo")
        DataGridView1.Columns.Add("Desc", "Descrição Artigo")
        DataGridView1.Columns.Add("Lote", "Lote")
        DataGridView1.Columns.Add("Validade", "Validade Componente")
        DataGridView1.Columns.Add("SSCC", "SSCC Componente")
        DataGridView1.Columns.Add("Qtd", "Qtd")
        DataGridView1.Columns.Add("Qtd2", "Qtd Base")
        DataGridView1.Columns.Add("QtdSSCC", "Qtd SSCC")
        DataGridView1.Columns.Add("QtdUtilizada", "Qtd Utilizada")
        DataGridView1.Columns.Add("QtdPend", "Qtd Pendente")
        DataGridView1.Columns.Add("IdLin", "Lin")
        DataGridView1.Columns.Add("NumOrdLote", "Num Ordem")
        ' Columns are looked up by name as created (Mono matches names by case). IdLin and
        ' NumOrdLote stay hidden but carry the order line number and pallet sequence. Hidden
        ' columns get no width of 0: Mono refuses one below MinimumWidth.
        DataGridView1.Columns("IdLin").Visible = False
        DataGridView1.Columns("NumOrdLote").Visible = False
        DataGridView1.Columns("Lote").Width = 70
        DataGridView1.Columns("SSCC").Width = 120
        DataGridView1.Columns("Validade").Visible = False
        DataGridView1.Columns("codigo").Width = 70
        DataGridView1.Columns("Desc").Width = 200
        DataGridView1.Columns("Qtd").Width = 70
        DataGridView1.Columns("Qtd2").Width = 70
        DataGridView1.Columns("QtdSSCC").Width = 70
        DataGridView1.Columns("QtdUtilizada").Width = 70
        DataGridView1.Columns("QtdPend").Width = 30
        DataGridView1.Columns("Arm").Width = 50
        DataGridView1.Rows.Clear()
        DataGridView1.Enabled = True
        ' Every order line is visited, but rows are only produced for components whose issue
        ' method is manual.
        For i As Integer = 0 To oProdOrder.Lines.Count - 1
            oProdOrder.Lines.SetCurrentLine(i)
            If oProdOrder.Lines.ProductionOrderIssueType = SAPbobsCOM.BoIssueMethod.im_Manual Then
                itemcodeActual = oProdOrder.Lines.ItemNo
                Dim rsetAux As SAPbobsCOM.Recordset
                rsetAux = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
                ' Single quotes in the item code are doubled so the code stays inside the SQL
                ' string literal.
                rsetAux.DoQuery("select itemname, Codebars from oitm where itemcode = '" + itemcodeActual.Replace("'", "''") + "'")
                itemnameActual = rsetAux.Fields.Item("itemname").Value
                itemBarsActual = rsetAux.Fields.Item("Codebars").Value
                Dim LinActual As Integer = oProdOrder.Lines.LineNumber
                Dim qtdEncomArt As Double = 0
                Try
                    ' The text-to-Double conversion is wrapped so that empty or non-numeric input
                    ' leaves the quantity at 0. In that case every required quantity on the line
                    ' becomes 0.
                    qtdEncomArt = TextBoxSolretor2Qtd.Text
                Catch ex As Exception

                End Try
                ' The required quantity is the quantity being produced times the component's base
                ' quantity per unit. For example, producing 10 with a base of 2 gives 20.
                Dim QtdInicialLin As Double = qtdEncomArt * oProdOrder.Lines.BaseQuantity
                Dim qtdInicialBase As Double = oProdOrder.Lines.BaseQuantity
                wHsActual = oProdOrder.Lines.Warehouse
                ' qtdpend is the part of the line still not covered by pallets, and it shrinks as
                ' each pallet is consumed.
                Dim qtdpend As Double = QtdInicialLin
                Try
                    Dim oCon As New SqlClient.SqlConnection(conecçao)

                    Dim lote, validade, SSCC As String

                    validade = String.Empty
                    lote = String.Empty
                    SSCC = String.Empty


                    oCon.Open()
                    ' The view returns only pallets for this item and warehouse with stock above
                    ' zero that are not flagged deleted. Ordering by entry date/time makes the
                    ' oldest pallets get used first.
                    Dim sql As New SqlClient.SqlCommand("select strM2003IA_00_SSCC, strM2003ArtigoCodigo, fltM2003QtdActual,strM2003IA_15_DataMinimaValidade,strM2003IA_10_Lote  from USR_Solretor2SAP_View_ConsultaSSCCPorLoteEmArmazem where strM2003ArtigoCodigo = @artigo and strCodArmazem = @armazem and fltM2003QtdActual > 0 and bitM2003Eliminado is null order by dtmM2003DataHoraEntArmazem  ", oCon)
                    sql.Parameters.AddWithValue("@artigo", If(itemcodeActual, String.Empty))
                    sql.Parameters.AddWithValue("@armazem", If(wHsActual, String.Empty))
                    Dim dr As SqlClient.SqlDataReader
                    dr = sql.ExecuteReader()
                    Dim existe As Boolean = False
                    Dim QtdSscc As Double = 0
                    Dim QtdSsccLida As Double
                    Dim QtdUtilizada = qtdpend
                    Dim nSscc As Integer = 0
                    ' Each pallet read adds one grid row. existe marks that at least one pallet
                    ' was read and is cleared again while quantity remains pending.
                    While dr.Read = True
                        existe = True

                        ' Each field is read in its own Try, so a failed conversion, such as a
                        ' DBNull, keeps the value from the previous pallet or the empty default.
                        Try
                            validade = dr("strM2003IA_15_DataMinimaValidade")
                        Catch ex As Exception

                        End Try

                        Try
                            lote = dr("strM2003IA_10_Lote")
                        Catch ex As Exception

                        End Try


                        Try
                            QtdSsccLida = dr("fltM2003QtdActual")
                        Catch ex As Exception

                        End Try
                        Try
                            SSCC = dr("strM2003IA_00_SSCC")
                        Catch ex As Exception

                        End Try

                        Try
                            ' The quantity shown and consumed is rounded to 5 decimals, while the
                            ' comparison below uses the unrounded value.
                            QtdSscc = Math.Round(dr("fltM2003QtdActual"), 5)
                        Catch ex As Exception

                        End Try


                        Try
                            ' A pallet is used up completely when more is pending than it holds;
                            ' otherwise only the pending amount is taken. For example, with 20
                            ' pending, a 12 pallet uses 12 and leaves 8, and a following 15 pallet
                            ' uses 8 and leaves 0.
                            If qtdpend > QtdSsccLida Then
                                QtdUtilizada = QtdSscc
                            Else
                                QtdUtilizada = qtdpend
                            End If
                        Catch ex As Exception

                        End Try
                        ' nSscc numbers the pallets used for this line, starting at 1, and is
                        ' stored in the hidden NumOrdLote column.
                        nSscc = nSscc + 1
                        qtdpend = qtdpend - QtdUtilizada
                        'adiciona dados ao datagrid

                        DataGridView1.Rows.Add(wHsActual, itemcodeActual, itemnameActual, lote, validade, SSCC, QtdInicialLin, qtdInicialBase, QtdSscc, QtdUtilizada, qtdpend, LinActual, nSscc)
                        ' Count - 2 addresses the row just added, because the grid's trailing
                        ' new-row placeholder is counted as the last row.
                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).ReadOnly = True

                        ' The next pallet's row shows, as its Qtd, the amount still pending before
                        ' that pallet is used.
                        QtdInicialLin = qtdpend
                        ' A row that leaves quantity pending is coloured green and sets SemStock.
                        ' This happens even when a later pallet covers the rest, as with the 12
                        ' pallet in the example above.
                        If qtdpend > 0 Then
                            DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.LightGreen
                            SemStock = True
                            existe = False
                        Else
                            ' Once the line is fully covered, no further pallets are read.
                            Exit While
                        End If

                    End While
                    oCon.Close()
                    dr.Close()

                    ' This branch is reached when no pallet was found, or when the last pallet
                    ' read still left quantity pending. In either case a shortage row is added.
                    If existe = False Then
                        SemStock = True
                        'NAO EXISTE STOCK DO LOTE

                        DataGridView1.Rows.Add(wHsActual, itemcodeActual, itemnameActual, "", "", "", QtdInicialLin, qtdInicialBase, 0, 0, qtdpend, LinActual, 0)
                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Chocolate
                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).ReadOnly = True

                    End If
                Catch ex As Exception

                End Try

            End If



        Next

    End Sub
    ''' <summary>
    ''' Looks up a single SSCC by its code and returns its quantity, expiry and lot through the
    ''' ByRef parameters. It also works out how much of it is used. qtdutilizada is the smaller of
    ''' the incoming qtdpend and the pallet quantity, and qtdpend is then set to qtd minus
    ''' qtdutilizada. For example, with qtdpend 8, qtd 8 and a pallet of 5, the result is 5 used and
    ''' 3 pending.
    ''' </summary>
    Private Sub CarregaSSCC(ByVal SSCC As String, ByRef QtdSSCC As Double, ByRef validade As String, ByRef lote As String, ByRef qtdpend As Double, ByRef qtdutilizada As Double, ByVal qtd As Double)
        Try
            Dim oCon As New SqlClient.SqlConnection(conecçao)

            oCon.Open()
            Dim SQLcOMMAND As New SqlClient.SqlCommand("select strM2003IA_00_SSCC, strM2003ArtigoCodigo, fltM2003QtdActual,strM2003IA_15_DataMinimaValidade,strM2003IA_10_Lote  from USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = @sscc", oCon)
            SQLcOMMAND.Parameters.AddWithValue("@sscc", If(SSCC, String.Empty))
            Dim dr As SqlClient.SqlDataReader
            dr = SQLcOMMAND.ExecuteReader()
            Dim existe As Boolean = False
            QtdSSCC = 0
            ' Only the first matching row is read. Any errors from reading fields are swallowed by
            ' the per-field Try blocks, which leave the earlier values in place.
            dr.Read()
            existe = True

            Try
                validade = dr("strM2003IA_15_DataMinimaValidade")
            Catch ex As Exception

            End Try

            Try
                lote = dr("strM2003IA_10_Lote")
            Catch ex As Exception

            End Try

            Try
                QtdSSCC = dr("fltM2003QtdActual")
            Catch ex As Exception

            End Try
            Try
                SSCC = dr("strM2003IA_00_SSCC")
            Catch ex As Exception

            End Try

            Try
                QtdSSCC = Math.Round(dr("fltM2003QtdActual"), 5)
            Catch ex As Exception

            End Try


            Try
                If qtdpend > QtdSSCC Then
                    qtdutilizada = QtdSSCC
                Else
                    qtdutilizada = qtdpend
                End If
            Catch ex As Exception

            End Try
            ' The new pending amount is based on qtd, not on the qtdpend that was passed in and
            ' used for the comparison above.
            qtdpend = qtd - qtdutilizada


            oCon.Close()
            dr.Close()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorSair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens maximised with focus on the order number, which is the entry point of the workflow.
    ''' </summary>
    Private Sub FormSolretor1Producao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Me.TextBoxSolretorNumOrdemProducao.Focus()
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Clearing the lot panel before the reload stops buttons from the previously selected item
        ' from staying on screen.
        FlowLayoutPanelSolretor2Lotes.Controls.Clear()

        CarregaLotesSSCCDisponiveis(Me.DataGridView1.CurrentRow.Cells("codigo").Value, Me.DataGridView1.CurrentRow.Cells("arm").Value)

    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' A double-click copies the row's lot into the lot textbox.
        TextBoxSolretor2Lote.Text = DataGridView1.CurrentRow.Cells("Lote").Value
    End Sub

    Private Sub DataGridView1_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Reads the current row index each time a cell value changes; nothing else is done here.
        Dim sel As Integer = DataGridView1.CurrentRow.Index
    End Sub

    ''' <summary>
    ''' Fills the shared dialog with one button per warehouse. Each button's Tag holds the warehouse
    ''' code, and its click handler copies that code into TextBoxSolretor2CodArmazem. The progress
    ''' bar on the main form steps through 20, 30 and 100, and returns to 0 after the modal dialog
    ''' closes.
    ''' </summary>
    Private Sub TextBoxSolretor2CodArmazem_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretor2CodArmazem.MouseClick
        FormSolretor2TiposDocumento.FlowLayoutPanelSolretorTiposDocumento.Controls.Clear()
        FormSolretor2TiposDocumento.Text = "Lista de Armazens"
        Try
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20
            '''criar botões para os armazens
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            Dim code As String = String.Empty
            Dim name As String = String.Empty

            Dim rs As SAPbobsCOM.Recordset
            rs = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
            rs.DoQuery("select whscode, whsname from owhs ")
            ' These captions are set on FormSolretor2ArtigosEAN, while the dialog that is shown is
            ' FormSolretor2TiposDocumento.
            FormSolretor2ArtigosEAN.Text = "Lista de Armazens"
            FormSolretor2ArtigosEAN.Label1.Text = "Escolha o Armazem de Destino"

            While rs.EoF = False
                Dim btn As New Button

                name = rs.Fields.Item("whsname").Value
                code = rs.Fields.Item("whscode").Value

                btn.Text = code + " - " + name
                btn.Tag = code
                btn.Width = 140
                btn.Height = 60
                btn.FlatAppearance.BorderSize = 0
                btn.FlatStyle = FlatStyle.Popup
                btn.BackColor = Color.LightGray
                FormSolretor2TiposDocumento.FlowLayoutPanelSolretorTiposDocumento.Controls.Add(btn)
                ' Each list load adds a new handler, but the buttons are created fresh because the
                ' panel was cleared above.
                AddHandler btn.Click, AddressOf respondebotoesArmazem
                rs.MoveNext()
            End While
        Catch ex As Exception

        End Try
        FormSolretor0Principal.ToolStripProgressBar1.Value = 100
        ' ShowDialog blocks until a warehouse button closes the dialog, so the progress reset runs
        ' only after the choice is made.
        FormSolretor2TiposDocumento.ShowDialog()
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0

    End Sub
    Private Sub respondebotoesArmazem(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim bt As Button = sender
        TextBoxSolretor2CodArmazem.Text = bt.Tag
        FormSolretor2TiposDocumento.Close()
    End Sub
    ''' <summary>
    ''' Besides filling the production-warehouse textbox, this handler rewrites the current grid
    ''' row's Arm cell and reloads the lots for the row's item in the chosen warehouse.
    ''' </summary>
    Private Sub respondebotoesArmazemprod(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim bt As Button = sender
        TextBoxSolretorArmProd.Text = bt.Tag
        DataGridView1.CurrentRow.Cells("Arm").Value = bt.Tag
        CarregaLotesSSCCDisponiveis(Me.DataGridView1.CurrentRow.Cells("codigo").Value, bt.Tag)
        FormSolretor2TiposDocumento.Close()
    End Sub
    ''' <summary>
    ''' This is the same warehouse list as above, wired to respondebotoesArmazemprod, so the choice
    ''' applies to the selected grid row.
    ''' </summary>
    Private Sub TextBoxSolretorArmProd_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorArmProd.MouseClick
        FormSolretor2TiposDocumento.FlowLayoutPanelSolretorTiposDocumento.Controls.Clear()
        FormSolretor2TiposDocumento.Text = "Lista de Armazens"
        Try
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20
            '''criar botões para os armazens
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            Dim code As String = String.Empty
            Dim name As String = String.Empty

            Dim rs As SAPbobsCOM.Recordset
            rs = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
            rs.DoQuery("select whscode, whsname from owhs ")
            FormSolretor2ArtigosEAN.Text = "Lista de Armazens"
            FormSolretor2ArtigosEAN.Label1.Text = "Escolha o Armazem de Destino"

            While rs.EoF = False
                Dim btn As New Button

                name = rs.Fields.Item("whsname").Value
                code = rs.Fields.Item("whscode").Value

                btn.Text = code + " - " + name
                btn.Tag = code
                btn.Width = 140
                btn.Height = 60
                btn.FlatAppearance.BorderSize = 0
                btn.FlatStyle = FlatStyle.Popup
                btn.BackColor = Color.LightGray
                FormSolretor2TiposDocumento.FlowLayoutPanelSolretorTiposDocumento.Controls.Add(btn)
                AddHandler btn.Click, AddressOf respondebotoesArmazemprod
                rs.MoveNext()
            End While
        Catch ex As Exception

        End Try
        FormSolretor0Principal.ToolStripProgressBar1.Value = 100
        FormSolretor2TiposDocumento.ShowDialog()
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0

    End Sub


    Private Sub TextBoxSolretor2Qtd_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretor2Qtd.MouseClick
        ' When the Teclado flag is on, an on-screen keyboard opens modally before typing.
        If Teclado = True Then
            Dim frm2 As New FormSolretor2Keyboard
            frm2.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The text is compared with numbers through implicit conversion. A positive value rebuilds the
    ''' grid, while empty or zero text changes nothing. Any other value, such as a negative one, is
    ''' copied into the quantity labels and resets the unit labels. actualizaformSscc runs after
    ''' every case.
    ''' </summary>
    Private Sub TextBoxSolretor2Qtd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSolretor2Qtd.TextChanged
        If TextBoxSolretor2Qtd.Text = "" Then
        ElseIf TextBoxSolretor2Qtd.Text > 0 Then
            carregaOrdProdLin()
        ElseIf TextBoxSolretor2Qtd.Text = 0 Then
        Else
            LabelSolretorGeral30Quantidade.Text = TextBoxSolretor2Qtd.Text
            LabelSolretorGeralQuantidadeActual.Text = TextBoxSolretor2Qtd.Text
            LabelSolretorGeralQuantidadeInicial.Text = TextBoxSolretor2Qtd.Text
            LabelSolretorGeral37QtdUnidades.Text = 0
            LabelSolretorGeralQuantidadeEmUnidades.Text = 0
            LabelSolretorGeral422PaisOrigem.Text = "560"
        End If
        actualizaformSscc()
    End Sub

    Private Sub DateTimePickerSolretor2Validade_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePickerSolretor2Validade.ValueChanged
        Try
            ' The chosen date is written in yyMMdd form to both the minimum and the maximum
            ' validity labels.
            LabelSolretorGeral15DataMinValidade.Text = Format(DateTimePickerSolretor2Validade.Value, "yyMMdd")
            LabelSolretorGeral17DataMaxValidade.Text = Format(DateTimePickerSolretor2Validade.Value, "yyMMdd")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBoxSolretor2CodArmazem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSolretor2CodArmazem.TextChanged

    End Sub

    ''' <summary>
    ''' A single click resets the production fields, the grid and the lot panel. Setting the
    ''' quantity to 0 inside LimpaValoresProd also raises the quantity TextChanged handler.
    ''' </summary>
    Private Sub TextBoxSolretorNumOrdemProducao_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorNumOrdemProducao.MouseClick
        LimpaValoresProd()
        DataGridView1.Rows.Clear()
        FlowLayoutPanelSolretor2Lotes.Controls.Clear()
    End Sub

    ''' <summary>
    ''' A double-click also fires the single-click handler first, then clears the order number and
    ''' optionally opens the keyboard.
    ''' </summary>
    Private Sub TextBoxSolretorNumOrdemProducao_MouseClick1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorNumOrdemProducao.MouseDoubleClick
        TextBoxSolretorNumOrdemProducao.Text = ""
        If Teclado = True Then
            Dim frm2 As New FormSolretor2Keyboard
            frm2.ShowDialog()
        End If
        DataGridView1.Rows.Clear()
        LimpaValoresProd()
    End Sub

    Private Sub LimpaValoresProd()
        TextBoxSolretor2Lote.Text = ""
        ' Using 0 rather than an empty string makes the quantity TextChanged handler take its zero
        ' branch and then refresh the SSCC form.
        TextBoxSolretor2Qtd.Text = 0
        TextBoxSolretorArmProd.Text = ""
        TextBoxSolretorLinha.Text = ""
        LabelSolretor2CodigoArtigoProduzido.Text = ""
        LabelSolretor2DescArtProd.Text = ""
        LabelSolretorQtdOrdemProd.Text = 0
    End Sub

    Private Sub TextBoxSolretor2Lote_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretor2Lote.MouseClick
        If Teclado = True Then
            Dim frm2 As New FormSolretor2Keyboard
            frm2.ShowDialog()
        End If
    End Sub
End Class
