' Handles the SSCC side of the stock-adjustment form: looking up SSCCs by scanned text, listing an
' article's SSCCs for a lot and warehouse, splitting a quantity off an SSCC, reprinting its GS1
' label and loading adjustment reasons. After a split, the handler refreshes the ERP stock,
' BeTrace stock, article list and SSCC grid, so the lb… labels must already hold the article, lot
' and warehouse. Label printing is split across two events: the click fills and shows the label
' form, and a one-shot timer tick prints and closes it. Two flags, flagBTrace and
' FlagAcertosStock, record which adjustment group box is open, and the closing and clearing
' methods move the boxes to matching coordinates based on them.
Partial Public Class FormSolretor1AcertosStock
    Inherits System.Windows.Forms.Form

    Private Sub CarregaSSCCArtigo(ByVal codigo As String, ByVal lote As String, ByVal arm As String)
        Try

            ' SSCC and StockActualSSCC are declared outside the loop, so if a column read fails,
            ' the grid row repeats the previous row's value, or empty and 0 on the first row.
            Dim SSCC As String = String.Empty
            Dim StockActualSSCC As Double

            ' Only SSCCs that are not marked deleted and still hold a positive quantity are
            ' returned for the given article, lot and warehouse.
            Dim sql As String = "select strM2003IA_00_SSCC,fltM2003QuantidadeActual  from USR_Solretor2_M2003_SSCC_Cab " & _
                                "where bitM2003Eliminado IS NULL and fltM2003QuantidadeActual > 0 " & _
                                "and strCodArmazem=@arm " & _
                                "and strM2003IA_10_Lote=@lote " & _
                                "and strM2003ArtigoCodigo = @codigo"

            Dim con As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            con.Open()
            Dim cmd As New SqlClient.SqlCommand(sql, con)
            ' Nothing arguments are sent as empty strings, which match no real code instead of
            ' failing the call.
            cmd.Parameters.AddWithValue("@arm", If(arm, ""))
            cmd.Parameters.AddWithValue("@lote", If(lote, ""))
            cmd.Parameters.AddWithValue("@codigo", If(codigo, ""))
            Dim dr As SqlClient.SqlDataReader
            dr = cmd.ExecuteReader
            Do While dr.Read()
                Try
                    SSCC = dr("strM2003IA_00_SSCC")
                Catch ex As Exception
                End Try
                Try
                    ' The quantity is rounded to the global number of decimal places before
                    ' display, so with 2 places a stored 12.3456 shows as 12.35.
                    StockActualSSCC = Math.Round(dr("fltM2003QuantidadeActual"), Class_SolretorGlobais.numCasasDecimais)
                Catch ex As Exception
                End Try
                ' Rows are appended to the grid, not replaced, so callers clear it first, as
                ' ButtonRetiraOK_Click does with LimpaTabelaSSCC.
                DataGridViewSSCCemStock.Rows.Add(SSCC, StockActualSSCC)
            Loop
            dr.Close()
            con.Close()

        Catch ex As Exception
            MsgBox("ERROR:" & ex.Message)
        End Try
    End Sub

    Private Sub TextBoxSolretorSSCCConsulta_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBoxSolretorSSCCConsulta.KeyDown
        ' The length of the text on Enter selects the lookup: up to 11 characters is treated as an
        ' ID, 18 as a bare SSCC number, and 20 as a scanner read. Any other length does nothing,
        ' and an empty box has length 0, so it goes to the ID lookup.
        If e.KeyCode = Keys.Enter Then
            If Len(TextBoxSolretorSSCCConsulta.Text) <= 11 Then
                CarregaSSCCConsultaByID()
            End If
            'Nº SSCC
            If Len(TextBoxSolretorSSCCConsulta.Text) = 18 Then
                CarregaSSCCConsulta()
            End If
            'LEITOR
            If Len(TextBoxSolretorSSCCConsulta.Text) = 20 Then
                ' A 20-character scan drops its first two characters and keeps the last 18, then
                ' loads it the same way as a typed 18-character SSCC.
                TextBoxSolretorSSCCConsulta.Text = Microsoft.VisualBasic.Right(TextBoxSolretorSSCCConsulta.Text, 18)
                CarregaSSCCConsulta()
            End If
        End If
    End Sub

    Private Sub TextBoxSolretorSSCCConsulta_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorSSCCConsulta.MouseClick
        ' Clicking the box clears the old code and hides the label panel before a new SSCC is
        ' entered.
        TextBoxSolretorSSCCConsulta.Text = ""
        PanelSolretorEtiqueta.Visible = False
    End Sub

    Private Sub TextBoxSolretorSSCCConsulta_MouseDoubleClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorSSCCConsulta.MouseDoubleClick
        ' The on-screen keyboard opens only when the global Teclado setting is on, and ShowDialog
        ' blocks until it closes.
        If Class_SolretorGlobais.Teclado = True Then
            Dim tecla As New FormSolretor2Keyboard
            tecla.ShowDialog()
        End If
    End Sub

    Private Sub LimpaAbaSSCC()
        TextBoxSolretorSSCCConsulta.Text = ""
        LabelSolretorCodArtigo.Text = ""
        LabelSolretorCodBarSSCC.Text = ""
        LabelSolretorDataSSCC.Text = ""
        LabelSolretorDataValidade.Text = ""
        LabelSolretorDescritivo.Text = ""
        LabelSolretorEncomenda.Text = ""
        LabelSolretorEstado.Text = ""
        LabelSolretorGTIN.Text = ""
        LabelSolretorLote.Text = ""
        LabelSolretorQtd.Text = ""
        LabelSolretorRequezição.Text = ""
        LabelSolretorSSCC.Text = ""
    End Sub

    Private Sub ButtonRetiraOK_Click(sender As System.Object, e As System.EventArgs) Handles ButtonRetiraOK.Click
        Dim rs As New obj_SolretorMovSSCC
        Dim NovoSSCC As String = String.Empty
        Dim qtd As Double

        If TextBoxSolretorSSCCConsulta.Text = "" Then
            MsgBox("Não Seleccionou nenhum SSCC Origem.", vbExclamation)
            Exit Sub
        End If

        Try
            ' The implicit String-to-Double conversion validates the entry, so non-numeric text
            ' shows the message and exits before any split.
            qtd = TextBoxQtdRetirar.Text
        Catch ex As Exception
            MsgBox("A Quantidade que pretende retirar não é válida.", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

        If TextBoxQtdRetirar.Text = "" Then
            MsgBox("Por Favor indique a Quantidade que pretende retirar.", MsgBoxStyle.Exclamation)
        ElseIf TextBoxQtdRetirar.Text = 0 Then
            MsgBox("A Quantidade que pretende retirar não é válida.", MsgBoxStyle.Exclamation)
        Else
            ' DivideSSCC gets the origin SSCC, the quantity and the current user. The box then
            ' shows whatever NovoSSCC holds after the call, and the input controls are hidden
            ' again.
            rs.DivideSSCC(TextBoxSolretorSSCCConsulta.Text, qtd, NovoSSCC, Class_SolretorGlobais.GlobalUtilizador)
            TextBoxSolretorSSCCConsulta.Text = NovoSSCC
            TextBoxQtdRetirar.Text = ""
            LabelRetirar.Visible = False
            TextBoxQtdRetirar.Visible = False
            ButtonRetiraOK.Visible = False
            ButtonRetiraCancel.Visible = False
        End If

        ' ''Carrega STK ERP

        CarregaStockGeralLoteERP(lbArtigo.Text)
        ' The refresh below runs after every path past the quantity conversion, including the
        ' empty and zero messages, and reloads using the article, lot and warehouse held in the
        ' lb… labels.
        CarregaStockGeralArtigoERP(lbArtigo.Text)



        ' When flagAtualizaListaArtigos is set, the whole article list is reloaded. Otherwise only
        ' this article's rows are cleared and reloaded in DataGridView1.
        If flagAtualizaListaArtigos = True Then

            CarregaTodosArtigos()

        Else

            DataGridView1.Rows.Clear()
            CarregaTabela(lbArtigo.Text)


        End If


        ' ''Carrega STK BeTrace
        CarregaStockGeralLoteBeTRace(lbArtigo.Text)
        CarregaStockGeralArtigoBetrace(lbArtigo.Text)


        LimpaTabelaSSCC()
        ' The SSCC grid is cleared before reloading, because CarregaSSCCArtigo only appends rows.
        CarregaSSCCArtigo(lbArtigo.Text, lbLote.Text, lbArm.Text)
        Tab_MovArmazem.SelectTab(0)

    End Sub

    ''' <summary>
    ''' Hides the quantity controls and empties the box, so a later OK starts from a blank quantity.
    ''' </summary>
    Private Sub ButtonRetiraCancel_Click(sender As System.Object, e As System.EventArgs) Handles ButtonRetiraCancel.Click
        LabelRetirar.Visible = False
        TextBoxQtdRetirar.Visible = False
        ButtonRetiraOK.Visible = False
        ButtonRetiraCancel.Visible = False
        TextBoxQtdRetirar.Text = ""
    End Sub

    ''' <summary>
    ''' Shows the quantity input, its label and the OK and Cancel buttons used by
    ''' ButtonRetiraOK_Click.
    ''' </summary>
    Private Sub btRetirarQtdSSCC_Click(sender As System.Object, e As System.EventArgs) Handles btRetirarQtdSSCC.Click
        LabelRetirar.Visible = True
        TextBoxQtdRetirar.Visible = True
        ButtonRetiraOK.Visible = True
        ButtonRetiraCancel.Visible = True
    End Sub

    Private Sub ButtonReimprimir_Click(sender As System.Object, e As System.EventArgs) Handles ButtonReimprimir.Click
        Dim valor() As String
        Dim GTin As String
        Dim cat As String
        Dim cl As String
        Dim b As String
        Dim cx As String
        Dim tipo As String

        If TextBoxSolretorSSCCConsulta.Text = "" Then
            MsgBox("Não Seleccionou nenhum SSCC Origem.", vbExclamation)
            Exit Sub
        End If

        LabelSolretorEtiNomeEmpresa.Text = Class_SolretorGlobais.NomeEmpresa


        Dim validade As Date
        Dim dataFrase As String = String.Empty
        Dim validadeLote As String = String.Empty
        Dim obj_Lote As New obj_SolretorMovLotes

        Try
            ' If the validity lookup throws, dataFrase and validadeLote stay empty and the label
            ' prints no validity text.
            obj_Lote.ProcuraValidade(LabelSolretorCodArtigo.Text, LabelSolretorLote.Text, validade)
            dataFrase = Format(validade, "yyyy-MM-dd")
            ' The yyyy-MM-dd text has its dashes replaced, so the label shows the date as
            ' yyyy/MM/dd.
            validadeLote = Replace(dataFrase, "-", "/")
        Catch ex As Exception

        End Try


        ' These exits run after the company name and validity are set but before any label form
        ' field is filled.
        If LabelSolretorCodArtigo.Text = "" Then
            Exit Sub
        End If
        If LabelSolretorLote.Text = "" Then
            Exit Sub
        End If
        ' The characteristics are looked up by lbArtigo.Text, the stock tab's article, not by
        ' LabelSolretorCodArtigo. Missing values come back as empty strings.
        GetCaracteristicasArtigo(lbArtigo.Text, cat, cl, b, cx)
        Dim convertStr As String = b

        Try
            Try
                ' b is split on lowercase x first. With fewer than three parts, valor(2) throws
                ' and the split is retried on uppercase X. If that also fails, or b is empty, GTin
                ' becomes "0". For example, "10x6xL" gives GTin "10x6".
                valor = convertStr.Split("x")
                tipo = valor(2)
            Catch ex As Exception
                valor = convertStr.Split("X")
                tipo = valor(2)
            End Try
            GTin = valor(0) + "x" + valor(1)
        Catch ex As Exception
            GTin = "0"
        End Try

        ' The label form's fields are set directly on its default instance, which is the instance
        ' shown and then printed by TimerPrint_Tick.
        FormSolretor9Etiqueta3.LabelClasse.Text = cl
        FormSolretor9Etiqueta3.LabelCategoria.Text = cat
        FormSolretor9Etiqueta3.LabelTipo.Text = GTin
        FormSolretor9Etiqueta3.LabelDataValidade.Text = validadeLote
        FormSolretor9Etiqueta3.LabelSolretorGTIN.Text = LabelSolretorGTIN.Text

        FormSolretor9Etiqueta3.LabelSolretorLote.Text = UCase(LabelSolretorLote.Text)


        ' This shows the quantity times 12, so 50 becomes 600. It throws if LabelSolretorQtd is empty
        ' or not numeric.
        FormSolretor9Etiqueta3.LabelQuantidadeOvos.Text = (Convert.ToDouble(LabelSolretorQtd.Text)) * 12
        FormSolretor9Etiqueta3.LabelDescricaoArtigo.Text = LabelSolretorDescritivo.Text

        FormSolretor9Etiqueta3.LabelSolretorSSCC.Text = ""
        ' The human-readable SSCC gets the (00) application identifier prefix that GS1 uses for
        ' SSCCs.
        FormSolretor9Etiqueta3.LabelSolretorSSCC.Text = "(00)" & LabelSolretorSSCC.Text

        ' The data after the 02 and 37 application identifiers comes straight from the labels, so
        ' LabelSolretorQtd must hold the count exactly as it should be encoded.
        FormSolretor9Etiqueta3.BarcodeProfessional3.Code = "Ê02" & LabelSolretorGTIN.Text + "Ê37" + LabelSolretorQtd.Text

        ' The second barcode carries the validity as ddMMyy after AI 17 and the upper-cased lot
        ' after AI 10. If the lookup left validade at its default Date, this prints as 010101.
        FormSolretor9Etiqueta3.BarcodeProfessional2.Code = "Ê17" & Format(validade, "ddMMyy") & "Ê10" & UCase(LabelSolretorLote.Text)

        FormSolretor9Etiqueta3.BarcodeProfessional1.Code = "(00)" + LabelSolretorSSCC.Text

        FormSolretor9Etiqueta3.Show()
        ' Printing is deferred to the timer tick, which gives the shown label form time to display
        ' before PrintForm captures it.
        TimerPrint.Enabled = True

        ' The SSCC labels are cleared only after their values have been copied into the label form
        ' and barcodes, so the printed label is not affected.
        LabelSolretorCodArtigo.Text = ""
        LabelSolretorCodBarSSCC.Text = ""
        LabelSolretorDataSSCC.Text = ""
        LabelSolretorDataValidade.Text = ""
        LabelSolretorDescritivo.Text = ""
        LabelSolretorEncomenda.Text = ""
        LabelSolretorEstado.Text = ""
        LabelSolretorGTIN.Text = ""
        LabelSolretorLote.Text = ""
        LabelSolretorQtd.Text = ""
        LabelSolretorRequezição.Text = ""
        LabelSolretorSSCC.Text = ""

        PanelSolretorEtiqueta.Visible = False
    End Sub

    Private Sub TimerPrint_Tick(sender As System.Object, e As System.EventArgs) Handles TimerPrint.Tick
        ' The timer is disabled first so the tick acts once: print, close the label form, and
        ' clear the consulted SSCC.
        TimerPrint.Enabled = False
        FormSolretor9Etiqueta3.PrintForm1.Print()
        FormSolretor9Etiqueta3.Close()
        TextBoxSolretorSSCCConsulta.Text = ""
    End Sub

    Private Sub Timeretiquetapequena_Tick(sender As System.Object, e As System.EventArgs) Handles Timeretiquetapequena.Tick
        ' Same one-shot pattern for the small label form: stop the timer, print, close.
        Timeretiquetapequena.Enabled = False
        FormSolretor9Etiqueta2.PrintForm1.Print()
        FormSolretor9Etiqueta2.Close()
    End Sub

    Private Sub GetCaracteristicasArtigo(ByVal artigo As String, ByRef cat As String, ByRef cl As String, ByRef b As String, ByRef cx As String)

        Dim sql As String = "select cat,cl,b,cx from View_Solretor2PRI_Artigos where Artigo=@artigo"

        ' This uses con and cmd declared outside the method and shared with other code. The
        ' connection is opened only if it is closed, and is closed at the end either way.
        If Not con.State = ConnectionState.Closed Then
        Else
            con.Open()
        End If


        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@artigo", If(artigo, ""))
        Dim dr As SqlClient.SqlDataReader
        dr = cmd.ExecuteReader
        ' The result of Read is not checked. When no article row matches, every field access below
        ' throws and is caught, so all four outputs become empty strings. A DBNull column also
        ' ends as an empty string.
        dr.Read()
        Try
            cat = dr("cat")
        Catch ex As Exception
            cat = ""
        End Try
        Try
            cl = dr("cl")
        Catch ex As Exception
            cl = ""
        End Try
        Try
            b = dr("b")
        Catch ex As Exception
            b = ""
        End Try
        Try
            cx = dr("cx")
        Catch ex As Exception
            cx = ""
        End Try
        dr.Close()
        con.Close()
    End Sub


    Private Sub TextBoxSolretorEAN_MouseDoubleClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorEAN.MouseDoubleClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim tecla As New FormSolretor2Keyboard
            tecla.ShowDialog()
        End If
    End Sub

    Private Sub TextBoxSolretorEAN_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorEAN.MouseClick
        LimpaAbaStock()
    End Sub

    Private Sub LimpaAbaStock()
        LabelSolretorArtigoCodigo.Text = ""
        TextBoxSolretorEAN.Text = ""
        ' The stock totals are reset to "0" rather than empty, unlike the other labels.
        LabelSolretorStockActual.Text = "0"
        LabelSolretorStockActualSSCC.Text = "0"
        FlowLayoutPanelSolretorSSCCEmStock.Controls.Clear()

        LabelSolretorArtigoLote.Text = ""
        LabelSolretorSsccActual.Text = ""
        LabelSolretorArtigoCodigo.Text = ""
        LabelSolretorDataProducao.Text = ""
        LabelSolretorDtValidade.Text = ""

        lbArtigo.Text = ""
        lbDescricaoArtigo.Text = ""
        lbEAM.Text = ""
        lbLote.Text = ""
        lbArm.Text = ""
        lbStockGeralBeT.Text = ""
        lbStockGeralERP.Text = ""
        lbStockGeralLoteBeTrace.Text = ""
        lbStockGeralLoteERP.Text = ""
    End Sub

    Private Sub LimpaAbaAcertoStock()


        tbContagem.Text = ""


        FlowLayoutPanelSSCC.Controls.Clear()

        tbQtdBTrace.Text = ""

        lbSolretorDataProducao.Text = ""
        lbSolretorDtValidade.Text = ""
        lbSolretorStockActualSSCC.Text = "0"
        lbSolretorStockActual.Text = "0"
        lbSSCCAtual.Text = ""

        ' The BeTrace group is collapsed only if it is open. Its button moves to 267 when the ERP
        ' group is also open, so it sits below that group. Otherwise both groups go back to their
        ' default positions.
        If flagBTrace = True Then
            If FlagAcertosStock = True Then
                gbAcertosBeTrace.Visible = False
                btAcertosBeTrace.Location = New Point(25, 267)
            Else
                gbAcertosBeTrace.Visible = False
                btAcertosBeTrace.Location = New Point(25, 132)
                gbAcertosBeTrace.Location = New Point(25, 194)
                gbAcertosPrimavera.Location = New Point(273, 104)
            End If
            flagBTrace = False
        End If
    End Sub

    Private Sub FechaBotaoErp()

        ' Closing the ERP group puts the BeTrace button and group back at 132 and 194, the same
        ' positions the other closing paths use when only BeTrace was open.
        If FlagAcertosStock = True Then
            gbAcertosPrimavera.Visible = False
            gbAcertosPrimavera.Location = New Point(273, 104)
            btAcertosBeTrace.Location = New Point(25, 132)
            gbAcertosBeTrace.Location = New Point(25, 194)
            FlagAcertosStock = False
        End If

    End Sub

    Private Sub FechaBotaoBeTrace()
        If flagBTrace = True Then

            ' Same layout logic as LimpaAbaAcertoStock, but it also discards the SSCC panel's
            ' controls.
            FlowLayoutPanelSSCC.Controls.Clear()

            If FlagAcertosStock = True Then
                gbAcertosBeTrace.Visible = False
                btAcertosBeTrace.Location = New Point(25, 267)
            Else
                gbAcertosBeTrace.Visible = False
                btAcertosBeTrace.Location = New Point(25, 132)
                gbAcertosBeTrace.Location = New Point(25, 194)
                gbAcertosPrimavera.Location = New Point(273, 104)
            End If
            flagBTrace = False

        End If
    End Sub

    Public Sub CarregaSSCC()

        Try
            Dim src As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            src.Open()
            ' The main form's progress bar moves 20, 30, 100 as the query runs, and is reset to 0
            ' after the outer Try whether or not it succeeded.
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20
            Dim cmds As New SqlClient.SqlCommand("select strM2003IA_00_SSCC, strM2003ArtigoCodigo, strM2003ArtigoDescricao,strM2003IA_10_Lote, fltM2003QuantidadeActual,strM2003IA_11_DataProducao,strM2003IA_17_DataMaximaValidade from USR_Solretor2_View_SSCCEmStock  where strM2003IA_00_SSCC =@sscc ", src)
            ' The SSCC comes from SSCCAtual, which must be set before calling. Nothing becomes an
            ' empty string.
            cmds.Parameters.AddWithValue("@sscc", If(SSCCAtual, ""))
            Dim drs As SqlClient.SqlDataReader
            drs = cmds.ExecuteReader
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30

            ' Only the first row is read. With no row, each field read below throws and is
            ' swallowed, so the labels keep their previous text.
            drs.Read()
            ' Each field has its own Try, so a null column skips only that field. In the paired
            ' blocks, a failure on the first assignment also skips the second.
            Try
                LabelSolretorArtigoCodigo.Text = drs("strM2003ArtigoCodigo")
            Catch ex As Exception
            End Try
            Try
                LabelSolretorSsccActual.Text = drs("strM2003IA_00_SSCC")
            Catch ex As Exception
            End Try
            Try

                lbSolretorDataProducao.Text = drs("strM2003IA_11_DataProducao")
                LabelSolretorDataProducao.Text = drs("strM2003IA_11_DataProducao")
            Catch ex As Exception
            End Try
            Try

                lbSolretorDtValidade.Text = drs("strM2003IA_17_DataMaximaValidade")
                LabelSolretorDtValidade.Text = drs("strM2003IA_17_DataMaximaValidade")
            Catch ex As Exception
            End Try
            Try
                lbDescricaoArtigo.Text = drs("strM2003ArtigoDescricao")
            Catch ex As Exception
            End Try
            Try

                lbSolretorStockActualSSCC.Text = drs("fltM2003QuantidadeActual")
                LabelSolretorStockActualSSCC.Text = lbSolretorStockActualSSCC.Text
                ' The overall stock label copies the BeTrace lot total already shown on the stock
                ' tab, so that total must be loaded before this runs.
                lbSolretorStockActual.Text = lbStockGeralLoteBeTrace.Text
            Catch ex As Exception
            End Try

            FormSolretor0Principal.ToolStripProgressBar1.Value = 100

            drs.Close()
            src.Close()

        Catch ex As Exception

        End Try

        FormSolretor0Principal.ToolStripProgressBar1.Value = 0

    End Sub

    Private Sub CarregaMotivosAcertoStock(mais As Boolean, menos As Boolean)
        ' The reason list is cleared first, so each call replaces it rather than adding to it.
        Me.cbMotivoAcertoStock.Items.Clear()




        Dim grupo As String = String.Empty

        Try
            Dim conMotivos As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            conMotivos.Open()

            ' A reason is kept when its negative bit equals menos or its positive bit equals mais.
            ' Passing False therefore also matches rows whose bit is 0, while a NULL bit never
            ' matches.
            Dim cmGrupos As New SqlClient.SqlCommand("select * from USR_Solretor2_T2020_MotivosDeAcertoStock where bitT2020Negativo = @menos or bitT2020Positivo = @mais order by strT2020Descritivo ", conMotivos)
            cmGrupos.Parameters.AddWithValue("@menos", menos)
            cmGrupos.Parameters.AddWithValue("@mais", mais)
            Dim drGrupos As SqlClient.SqlDataReader
            drGrupos = cmGrupos.ExecuteReader
            ' The outer loop walks every result set through NextResult, and the single SELECT here
            ' yields one. A NULL description is added as an empty entry.
            Do
                Do While drGrupos.Read()

                    Dim DescrMotivo As String = String.Empty

                    Try
                        DescrMotivo = drGrupos("strT2020Descritivo")
                    Catch ex As Exception

                    End Try

                    Me.cbMotivoAcertoStock.Items.Add(DescrMotivo)

                Loop
            Loop While drGrupos.NextResult()

            FormSolretor0Principal.ToolStripProgressBar1.Value = 0

            drGrupos.Close()
            conMotivos.Close()
        Catch ex As Exception

        End Try

    End Sub

End Class
