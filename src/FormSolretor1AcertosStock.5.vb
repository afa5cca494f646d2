' Reconciles a counted quantity typed in tbContagem against two stock figures for the article, lot
' and warehouse on screen: the ERP lot stock and the Be-Trace pallet (SSCC) stock.
' btAcertosERP_Click and btAcertosBeTrace_Click each toggle their own panel and work out the
' difference. The Be-Trace path goes through CalculaDiferencaStock, which fills
' FlowLayoutPanelSSCC with pallet buttons whose click handlers propose a new pallet quantity in
' tbQtdBTrace. btGuardar_Click then writes the pallet change, posts the ERP entry or exit chosen
' by flagDoc, stamps the document on the SSCC row and reloads the screen. The form-level flags
' FlagAcertosStock, flagBTrace and flagDoc carry the panel and direction state between these
' handlers.
Imports System.Data.SqlClient
Partial Public Class FormSolretor1AcertosStock
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used when the count is at or above the Be-Trace stock, so every pallet of the lot gets a
    ''' button. Any exception is swallowed, and the progress bar is reset to 0 after the Try whether
    ''' the load worked or not.
    ''' </summary>
    Private Sub actualizaBotoesSSCC()
        Try
            ' Cleared first so that calling this again for another lot does not leave buttons from
            ' the previous one.
            FlowLayoutPanelSSCC.Controls.Clear()
            Dim connection As SqlConnection = New SqlConnection(Class_SolretorGlobais.conecçao)

            connection.Open()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20 'ProgressBar

            ' Only pallets that are not eliminated and still hold a positive quantity are listed;
            ' article, lot and warehouse come from the labels on screen.
            Dim cmd2 As SqlCommand = New SqlCommand("select strM2003IA_00_SSCC,strM2003ArtigoCodigo,strM2003IA_10_Lote, " & _
                                                    "fltM2003QuantidadeActual,strCodArmazem " & _
                                                    " from USR_Solretor2_M2003_SSCC_Cab where bitM2003Eliminado IS NULL " & _
                                                    "and fltM2003QuantidadeActual > 0 " & _
                                                    "and strM2003ArtigoCodigo = @artigo " & _
                                                    "and strM2003IA_10_Lote=@lote " & _
                                                    "and strCodArmazem=@armazem", connection)
            cmd2.Parameters.AddWithValue("@artigo", lbArtigo.Text)
            cmd2.Parameters.AddWithValue("@lote", lbLote.Text)
            cmd2.Parameters.AddWithValue("@armazem", lbArm.Text)
            Dim registos As SqlDataReader = cmd2.ExecuteReader()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30 'ProgressBar


            While registos.Read

                Dim strTag As String = String.Empty
                Dim strTexto As String = String.Empty

                ' The Tag carries the SSCC code, which the click handler reads back to select the
                ' pallet.
                strTag = registos!strM2003IA_00_SSCC

                ' The caption has three lines: the SSCC, then "quantity - warehouse", then the
                ' lot.
                strTexto = registos!strM2003IA_00_SSCC & vbNewLine & registos!fltM2003QuantidadeActual & " - " & registos!strCodArmazem & vbNewLine & "Lote: " & registos!strM2003IA_10_Lote


                Dim b1 As Button = New Button()
                b1.Tag = strTag
                b1.Text = strTexto
                b1.Width = 130
                b1.Height = 50

                ' A warehouse code starting with "NC" gives an orange, disabled button, so that
                ' pallet is shown but cannot be picked. Strings.Left returns the whole string when
                ' it is shorter than two characters.
                If Strings.Left(registos!strCodArmazem, 2) = "NC" Then
                    b1.BackColor = Color.Orange
                    b1.Enabled = False
                Else
                    b1.BackColor = Color.WhiteSmoke
                End If

                FlowLayoutPanelSSCC.Controls.Add(b1)

                ' pôr o botão a responder ao clique

                AddHandler b1.Click, AddressOf respondebotoesSsccEmStock


            End While

            FormSolretor0Principal.ToolStripProgressBar1.Value = 100 'ProgressBar
            registos.Close()
            connection.Close()
        Catch ex As Exception
        End Try
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0 'ProgressBar
    End Sub
    ''' <summary>
    ''' Click handler for the buttons built by actualizaBotoesSSCC, which is the surplus case. It
    ''' makes the clicked pallet current, stores the lot total from QuantidaByLote in
    ''' lbStockGeralLoteBeTrace and runs CarregaSSCC before it reads the pallet and difference
    ''' labels.
    ''' </summary>
    Private Sub respondebotoesSsccEmStock(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim b1 As Button = CType(sender, Button)
        TextBoxSolretorSSCCConsulta.Text = ""
        lbSSCCAtual.Text = b1.Tag
        LabelSolretorSsccActual.Text = b1.Tag
        SSCCAtual = b1.Tag
        TextBoxSolretorSSCCConsulta.Text = b1.Tag

        Dim diferenca As Double

        Call QuantidaByLote(SSCCAtual, lbArtigo.Text, lbLote.Text, diferenca, lbArm.Text)
        lbStockGeralLoteBeTrace.Text = diferenca
        CarregaSSCC()
        ' Both labels are read only after CarregaSSCC has run. On this path lbDifBTrace holds
        ' count minus stock.
        Dim qtdSSCCActual As Double = Convert.ToDouble(lbSolretorStockActualSSCC.Text)
        Dim qtdDifBtrace As Double = Convert.ToDouble(lbDifBTrace.Text)

        Try
            ' The whole surplus goes onto the chosen pallet. For example, pallet 40 with count 115
            ' against stock 100 (difference 15) proposes 55. The Double is put into Text by
            ' implicit conversion.
            tbQtdBTrace.Text = qtdSSCCActual + qtdDifBtrace
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Used when the count is below the stock, and diferenca is the shortfall. The pallets are
    ''' walked in reader order, since the query has no ORDER BY. Each pallet absorbs up to its own
    ''' quantity, and buttons stop once the shortfall is covered. Shortfall 70 with pallets 50, 40,
    ''' 30 works like this: the first button leaves 20 remaining, the second leaves 0 and ends the
    ''' loop, and the 30 pallet gets no button.
    ''' </summary>
    Private Sub actualizaBotoesSSCC1(diferenca As Double)
        Try
            FlowLayoutPanelSSCC.Controls.Clear()
            Dim connection As SqlConnection = New SqlConnection(Class_SolretorGlobais.conecçao)

            connection.Open()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20 'ProgressBar

            Dim cmd2 As SqlCommand = New SqlCommand("select strM2003IA_00_SSCC,strM2003ArtigoCodigo,strM2003IA_10_Lote, " & _
                                                    "fltM2003QuantidadeActual,strCodArmazem " & _
                                                    " from USR_Solretor2_M2003_SSCC_Cab where bitM2003Eliminado IS NULL " & _
                                                    "and fltM2003QuantidadeActual > 0 " & _
                                                    "and strM2003ArtigoCodigo = @artigo " & _
                                                    "and strM2003IA_10_Lote =@lote " & _
                                                    "and strCodArmazem=@armazem", connection)
            cmd2.Parameters.AddWithValue("@artigo", lbArtigo.Text)
            cmd2.Parameters.AddWithValue("@lote", lbLote.Text)
            cmd2.Parameters.AddWithValue("@armazem", lbArm.Text)
            Dim registos As SqlDataReader = cmd2.ExecuteReader()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30 'ProgressBar

            While registos.Read

                Dim strTag As String = String.Empty
                Dim strTexto As String = String.Empty
                Dim QtdActual As Double

                Dim restoDoErros As Double = diferenca
                Dim numeroSC As Double = restoDoErros

                strTag = registos!strM2003IA_00_SSCC
                QtdActual = registos!fltM2003QuantidadeActual

                strTexto = registos!strM2003IA_00_SSCC & vbNewLine & QtdActual & " - " & registos!strCodArmazem & vbNewLine & "Lote: " & registos!strM2003IA_10_Lote

                Try
                    ' numeroSC is the smaller of the remaining shortfall and this pallet's
                    ' quantity.
                    If restoDoErros > QtdActual Then
                        numeroSC = QtdActual
                    Else
                        numeroSC = restoDoErros
                    End If
                Catch ex As Exception
                End Try

                restoDoErros = restoDoErros - numeroSC

                Dim b1 As Button = New Button()
                b1.Tag = strTag
                b1.Text = strTexto
                b1.Width = 130
                b1.Height = 50

                ' Disabled "NC" pallets still take their share of the shortfall before the loop
                ' moves on.
                If Strings.Left(registos!strCodArmazem, 2) = "NC" Then
                    b1.BackColor = Color.Orange
                    b1.Enabled = False
                Else
                    b1.BackColor = Color.WhiteSmoke

                End If

                FlowLayoutPanelSSCC.Controls.Add(b1)

                '----pôr o botão a responder ao clique------
                AddHandler b1.Click, AddressOf respondebotoesSsccEmStock1
                diferenca = restoDoErros


                ' Stops after the first pallet that brings the remainder to zero or below.
                If restoDoErros > 0 Then
                Else
                    Exit While
                End If

            End While
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100 'ProgressBar

            registos.Close()
            connection.Close()

        Catch ex As Exception
        End Try
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0 'ProgressBar
    End Sub
    ''' <summary>
    ''' Click handler for the shortfall buttons. The proposed quantity is the pallet minus the
    ''' smaller of the full shortfall in lbDifBTrace and the pallet. With a shortfall of 70, a
    ''' pallet of 50 becomes "0"; with a shortfall of 20, a pallet of 50 becomes 30. Unlike the
    ''' surplus handler, it does not write lbStockGeralLoteBeTrace or LabelSolretorSsccActual.
    ''' </summary>
    Private Sub respondebotoesSsccEmStock1(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim b1 As Button = CType(sender, Button)
        TextBoxSolretorSSCCConsulta.Text = ""
        lbSSCCAtual.Text = b1.Tag
        SSCCAtual = b1.Tag

        TextBoxSolretorSSCCConsulta.Text = b1.Tag

        Dim diferenca As Double

        Call QuantidaByLote(SSCCAtual, lbArtigo.Text, lbLote.Text, diferenca, lbArm.Text)
        CarregaSSCC()
        Dim qtdSSCCActual As Double = Convert.ToDouble(lbSolretorStockActualSSCC.Text)
        Dim qtdDifBtrace As Double = Convert.ToDouble(lbDifBTrace.Text)
        Dim quantidade As Double

        Try
            If qtdDifBtrace > qtdSSCCActual Then
                quantidade = qtdSSCCActual
                tbQtdBTrace.Text = "0"
            Else
                quantidade = qtdDifBtrace
                tbQtdBTrace.Text = qtdSSCCActual - quantidade
            End If

        Catch ex As Exception
        End Try

    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Resets every tab of the form and closes the Be-Trace panel.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        LimpaEcra()
        LimpaAbaStock()
        LimpaAbaSSCC()
        LimpaAbaAcertoStock()
        FechaBotaoBeTrace()
    End Sub
    ''' <summary>
    ''' Opens maximised and shows the company name from the shared globals.
    ''' </summary>
    Private Sub FormCompensacaoStock_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        LabelSolretorEtiNomeEmpresa.Text = Class_SolretorGlobais.NomeEmpresa

    End Sub

    ''' <summary>
    ''' Toggles the ERP adjustment panel. An empty count does nothing, and a count equal to the ERP
    ''' stock only shows a message. Closing hides the panel, parks it at (273,104) and moves the
    ''' Be-Trace controls up. Opening places it at (25,131) and pushes the Be-Trace button and group
    ''' box down.
    ''' </summary>
    Private Sub btAcertosERP_Click(sender As System.Object, e As System.EventArgs) Handles btAcertosERP.Click
        Try
            If tbContagem.Text = "" Then
                Exit Sub
            End If

            Dim quantidadeDeContagemDeStock As Double = Convert.ToDouble(tbContagem.Text)

            If Convert.ToDouble(lbStockGeralERP.Text) = quantidadeDeContagemDeStock Then
                MsgBox("Stock encontra-se atualizado!", MsgBoxStyle.Information, "BE-TRACE SOLRETOR2")
                Exit Sub
            End If

            If FlagAcertosStock = True Then
                gbAcertosPrimavera.Visible = False

                gbAcertosPrimavera.Location = New Point(273, 104)
                btAcertosBeTrace.Location = New Point(25, 132)
                gbAcertosBeTrace.Location = New Point(25, 194)

                FlagAcertosStock = False
            Else
                If flagBTrace = True Then

                    gbAcertosPrimavera.Visible = True
                    gbAcertosPrimavera.Location = New Point(25, 131)
                    btAcertosBeTrace.Location = New Point(25, 264)
                    gbAcertosBeTrace.Location = New Point(25, 318)

                Else
                    btAcertosBeTrace.Location = New Point(25, 264)
                    gbAcertosPrimavera.Location = New Point(25, 131)
                    gbAcertosPrimavera.Visible = True
                End If
                FlagAcertosStock = True

                Try
                    lbExistenteERP.Text = lbStockGeralERP.Text
                    Dim EntradaOuSaida As Boolean = False


                    ' The direction is an entry only when the count exceeds the ERP stock. flagDoc
                    ' is set only in that branch, and btGuardar_Click clears it when it posts the
                    ' entry.
                    EntradaOuSaida = VerificaEntrada_OU_Saida(Convert.ToDouble(lbStockGeralERP.Text), Convert.ToDouble(tbContagem.Text))

                    If EntradaOuSaida = True Then
                        Dim difQtd As Double

                        ' tbQtdERP always gets a positive size and the direction lives in flagDoc.
                        ' With ERP 100, a count of 120 gives 20 as an entry and a count of 80
                        ' gives 20 as an exit.
                        difQtd = Convert.ToDouble(tbContagem.Text) - Convert.ToDouble(lbStockGeralERP.Text)
                        tbQtdERP.Text = difQtd
                        flagDoc = True

                    Else
                        Dim solretorStockGeral As Double
                        solretorStockGeral = Convert.ToDouble(lbStockGeralERP.Text) - Convert.ToDouble(tbContagem.Text)

                        tbQtdERP.Text = solretorStockGeral
                    End If

                    ' Because lbDifERP.Text is passed ByRef, VB copies the rounded difference back
                    ' into the label when the call returns.
                    Call CalculaDiferencaStockERP(Convert.ToDouble(tbContagem.Text), Convert.ToDouble(lbStockGeralERP.Text), lbDifERP.Text)


                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
        End Try


    End Sub


    'Com esta função inicio a compensação de stock que foi visualizados no SAP
    Private Sub btAcertosBeTrace_Click(sender As System.Object, e As System.EventArgs) Handles btAcertosBeTrace.Click
        ' The previous pallet selection is cleared before the empty-count check, so both an early
        ' exit and a closing click leave no stale SSCC or proposed quantity.
        Try
            FlowLayoutPanelSSCC.Controls.Clear()
            tbQtdBTrace.Text = ""
            lbSolretorStockActualSSCC.Text = 0
            lbSolretorStockActual.Text = 0
            lbSSCCAtual.Text = ""

            Dim contageStock As Double

            If tbContagem.Text = "" Then
                Exit Sub
            End If

            contageStock = Convert.ToDouble(tbContagem.Text)

            If Convert.ToDouble(lbStockGeralBeT.Text) = contageStock Then
                MsgBox("Stock encontra-se atualizado!", MsgBoxStyle.Information, tituloMensagem)
                Exit Sub
            End If

            ' Closing only hides the Be-Trace group box. Where the button goes depends on whether
            ' the ERP panel is open.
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
            Else
                If tbContagem.Text = "" Then
                    MsgBox("Indique o valor da Contagem de Stock!", MsgBoxStyle.Information, tituloMensagem)
                    Exit Sub
                End If
                If FlagAcertosStock = True Then

                    btAcertosBeTrace.Location = New Point(25, 267)

                    gbAcertosBeTrace.Visible = True
                    gbAcertosBeTrace.Location = New Point(25, 318)
                    gbAcertosPrimavera.Location = New Point(25, 131)
                Else

                    btAcertosBeTrace.Location = New Point(25, 132)

                    gbAcertosBeTrace.Visible = True
                    gbAcertosBeTrace.Location = New Point(25, 194)
                    gbAcertosPrimavera.Location = New Point(273, 104)
                End If
                flagBTrace = True
                lbExistenteBTrace.Text = lbStockGeralBeT.Text
                ' Fills lbDifBTrace through ByRef copy-back and builds the pallet buttons. Which
                ' builder runs depends on whether the count is above or below the Be-Trace stock.
                Call CalculaDiferencaStock(Convert.ToDouble(tbContagem.Text), Nothing, Convert.ToDouble(lbStockGeralBeT.Text), lbDifBTrace.Text)

            End If
        Catch ex As Exception
        End Try

    End Sub

    'Com esta função vou calcular a diferença que resulta a nova contagem a introduzir no SAP
    Private Sub CalculaDiferencaStockERP(qtdContagem As Double, qtdStockErp As Double, ByRef diferenca As String)
        ' Returns the absolute difference rounded to numCasasDecimais, and the caller decides the
        ' direction. Math.Round rounds halves to even by default, so 2.5 with 0 decimals gives 2.
        Dim tmp As Double
        If qtdContagem >= qtdStockErp Then
            tmp = qtdContagem - qtdStockErp
            diferenca = Math.Round(tmp, numCasasDecimais)

        Else
            tmp = qtdStockErp - qtdContagem
            diferenca = Math.Round(tmp, numCasasDecimais)
        End If

    End Sub

    ''' <summary>
    ''' Zeroes the proposed pallet quantity, then recomputes the difference and rebuilds the
    ''' buttons. It does nothing while the count is empty.
    ''' </summary>
    Private Sub AtualizarDiferencasStock()
        If tbContagem.Text <> "" Then
            tbQtdBTrace.Text = 0
            Call CalculaDiferencaStock(Convert.ToDouble(tbContagem.Text), Convert.ToDouble(tbQtdBTrace.Text), Convert.ToDouble(lbStockGeralBeT.Text), lbDifBTrace.Text)


        End If

    End Sub

    'Com esta função vou calcular a diferença que resulta a nova contagem a introduzir no SAP
    Private Sub CalculaDiferencaStock(qtdContagem As Double, ByRef novaQtd As Double, qtdStockSistema As Double, ByRef diferenca As String)
        ' Equal quantities take the first branch, which gives a difference of 0 with every pallet
        ' listed. Only a strictly lower count goes to the shortfall builder.
        Dim tmp As Double
        If qtdContagem >= qtdStockSistema Then
            tmp = qtdContagem - qtdStockSistema
            diferenca = Math.Round(tmp, numCasasDecimais)

            actualizaBotoesSSCC()
        Else
            tmp = qtdStockSistema - qtdContagem
            diferenca = Math.Round(tmp, numCasasDecimais)

            actualizaBotoesSSCC1(diferenca)
        End If

    End Sub

    ''' <summary>
    ''' True when the count is above the ERP stock, so the correction is an entry.
    ''' </summary>
    Private Function VerificaEntrada_OU_Saida(ByVal stockErp As Double, ByVal contagem As Double) As Boolean
        ' Equal values return False (exit), but btAcertosERP_Click already stops on equality
        ' before calling this.
        Return contagem > stockErp
    End Function

    ''' <summary>
    ''' Be-Trace stock of the lot in the warehouse: the pallets (sscc is one of them) that are not
    ''' eliminated.
    ''' </summary>
    Private Sub QuantidaByLote(ByVal sscc As String, ByVal artigo As String, ByVal lote As String, ByRef qtd As Double, ByVal armazem As String)
        ' Using disposes the connection even when the query throws. Exceptions are not caught
        ' here, so they reach the caller.
        Using ligacao As New SqlConnection(conecçao)
            ligacao.Open()
            Dim c As New SqlCommand("SELECT SUM(fltM2003QtdActual) FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003ArtigoCodigo = @artigo AND strM2003IA_10_Lote = @lote AND strCodArmazem = @armazem AND bitM2003Eliminado IS NULL", ligacao)
            c.Parameters.AddWithValue("@artigo", artigo)
            c.Parameters.AddWithValue("@lote", lote)
            c.Parameters.AddWithValue("@armazem", armazem)
            Dim v As Object = c.ExecuteScalar()
            ' SUM over no matching rows returns NULL, which becomes 0. The sum covers every
            ' non-eliminated row for the article, lot and warehouse.
            qtd = If(v Is Nothing OrElse IsDBNull(v), 0, Math.Round(v, numCasasDecimais))
        End Using
    End Sub

    ''' <summary>
    ''' ERP entry (goods receipt) of the surplus in tbQtdERP for the article, lot and warehouse on
    ''' screen; numDocErp gets its number, ErrorGravaDocErp the reason it failed.
    ''' </summary>
    Private Sub EntradaProdutoAcabado(ByRef numDocErp As String, ByRef ErrorGravaDocErp As String, ByVal DescMov As String)
        ' True selects an entry with an empty series. A non-numeric tbQtdERP throws before the ERP
        ' call, and btGuardar_Click's Catch reports it.
        If Not objERP.MovimentoStockERP(True, lbArtigo.Text, lbLote.Text, lbArm.Text, Convert.ToDouble(tbQtdERP.Text), DescMov, "", numDocErp, ErrorGravaDocErp) Then
            MsgBox("Erro ao gravar no ERP: " & ErrorGravaDocErp, MsgBoxStyle.Exclamation, tituloMensagem)
        End If
    End Sub

    ''' <summary>
    ''' ERP exit (goods issue) of qtd for the article, lot and warehouse on screen, with the remarks
    ''' obs, in the series named serie (the default one when empty).
    ''' </summary>
    Private Sub SaidaComponentesERP(ByRef numDocErp As String, ByRef ErrorGravaDocErp As String, ByVal qtd As String, ByVal obs As String, ByVal serie As String)
        ' False selects an exit. btGuardar_Click passes the adjustment reason as obs and an empty
        ' series.
        If Not objERP.MovimentoStockERP(False, lbArtigo.Text, lbLote.Text, lbArm.Text, Convert.ToDouble(qtd), obs, serie, numDocErp, ErrorGravaDocErp) Then
            MsgBox("Erro ao gravar no ERP: " & ErrorGravaDocErp, MsgBoxStyle.Exclamation, tituloMensagem)
        End If
    End Sub


    ''' <summary>
    ''' Order matters here. First come the super-user check and the required reason. Then the pallet
    ''' quantity is written if the Be-Trace panel is open, and the ERP document is posted if the ERP
    ''' panel is open. Next the document is stamped on the selected SSCC row. Last, every figure is
    ''' reloaded and the inputs are reset.
    ''' </summary>
    Private Sub btGuardar_Click(sender As System.Object, e As System.EventArgs) Handles btGuardar.Click
        If GlobalSuperUtilizador = False Then
            Dim AlertaSemAcesso As obj_SolretorAlertaErros = New obj_SolretorAlertaErros
            AlertaSemAcesso.MsgAlertaSemAcesso()
        Else


            If cbMotivoAcerto.Text = "" Then
                MsgBox("Tem de seleccionar um motivo para " & _
                   "efectuar o acerto de stock. Obrigado!", MsgBoxStyle.Exclamation, tituloMensagem)
            Else


                Try
                    Dim movimento As obj_SolretorMovSSCC = New obj_SolretorMovSSCC

                    Dim DescMov As String = "Modulo Correcção de Stock - " & _
                                            "Efectuada por: " & _
                                            GlobalUtilizador & vbNewLine & "Motivo de Acerto: " & cbMotivoAcerto.Text

                    If flagBTrace = True Then
                        If tbQtdBTrace.Text <> "" Then
                            ' tbQtdBTrace holds the new pallet quantity proposed by the button
                            ' handlers, not a difference.
                            movimento.AcertosStockSSCC(lbSSCCAtual.Text, tbQtdBTrace.Text, True, "abate", DescMov)
                        Else
                            ' After this message execution still goes on to the ERP step.
                            MsgBox("Nao e permitido alterar para uma quantidade null, Indique um valor valido!", MsgBoxStyle.Exclamation, tituloMensagem)
                        End If
                    End If

                    ' tipoDoc stays empty when the ERP panel is closed, and that skips the SSCC
                    ' stamp below.
                    Dim tipoDoc As String
                    tipoDoc = ""
                    If FlagAcertosStock = True Then
                        If flagDoc = True Then
                            flagDoc = False
                            Try
                                tipoDoc = "GBO"
                                EntradaProdutoAcabado(numDocErp, ErrorGravaDocErp, DescMov)
                            Catch ex As Exception
                                MsgBox("Error:" & ex.Message, MsgBoxStyle.Exclamation, tituloMensagem)
                            End Try
                        Else

                            ' An exit larger than the lot's ERP stock is refused. Exit Sub here
                            ' skips the reload and reset, so the entered values stay on screen.
                            If Convert.ToDouble(tbQtdERP.Text) > Convert.ToDouble(lbStockGeralLoteERP.Text) Then
                                MsgBox("Não é premitido um acerto superior à quantidade existente no lote!", MsgBoxStyle.Exclamation, tituloMensagem)
                                Exit Sub
                            Else
                                Try
                                    tipoDoc = "QBO"
                                    SaidaComponentesERP(numDocErp, ErrorGravaDocErp, tbQtdERP.Text, cbMotivoAcerto.Text, "")
                                Catch ex As Exception
                                    MsgBox("Error:" & ex.Message, MsgBoxStyle.Exclamation, tituloMensagem)
                                End Try
                            End If
                        End If
                    End If

                    ' The stamp needs both a selected SSCC and an ERP document attempt. tipoDoc is
                    ' set before the ERP call, so the row gets the type even if posting failed,
                    ' and the number becomes "" when numDocErp is Nothing.
                    If lbSSCCAtual.Text = "" Then

                    Else
                        Dim sscc As String = lbSSCCAtual.Text
                        If tipoDoc = "" Then
                        Else
                            ' Gravar nome do documento de correcao nas tabelas 
                            Try
                                Dim comandoSQL As String = "Update  USR_Solretor2_M2003_SSCC_Cab set intM2003DocumentoERP =@numDoc, " & _
                                  "strM2003DocumentoERP=@tipoDoc where strM2003IA_00_SSCC=@sscc"

                                ' The shared con is opened only when closed and is closed again
                                ' after the update.
                                If con.State <> ConnectionState.Closed Then
                                Else
                                    con.Open()
                                End If

                                cmd = New SqlCommand(comandoSQL, con)
                                cmd.Parameters.AddWithValue("@numDoc", If(numDocErp, ""))
                                cmd.Parameters.AddWithValue("@tipoDoc", tipoDoc)
                                cmd.Parameters.AddWithValue("@sscc", sscc)

                                Dim numOperacoes As Integer
                                numOperacoes = cmd.ExecuteNonQuery

                                con.Close()

                            Catch ex As Exception

                            End Try
                        End If
                    End If
                    ' Reloads ERP and Be-Trace totals, the article list or table, and the lot's
                    ' SSCCs, so the screen shows the stock after the correction.
                    Call CarregaStockGeralLoteERP(lbArtigo.Text)
                    Call CarregaStockGeralArtigoERP(lbArtigo.Text)

                    If flagAtualizaListaArtigos = True Then
                        Call CarregaTodosArtigos()
                    Else
                        DataGridView1.Rows.Clear()
                        Call CarregaTabela(lbArtigo.Text)
                    End If

                    Call CarregaStockGeralLoteBeTRace(lbArtigo.Text)
                    Call CarregaStockGeralArtigoBetrace(lbArtigo.Text)

                    Call LimpaTabelaSSCC()

                    Call CarregaSSCCArtigo(lbArtigo.Text, lbLote.Text, lbArm.Text)
                    Call GetdiferençaStock()

                    cbMotivoAcerto.Text = ""
                    actualizaBotoesSSCCAbaConsultaStock()
                    FechaBotaoErp()
                    FechaBotaoBeTrace()

                    ' Clears the selection the same way btAcertosBeTrace_Click does, so the next
                    ' adjustment starts from an empty count.
                    FlowLayoutPanelSSCC.Controls.Clear()
                    tbQtdBTrace.Text = ""
                    lbSolretorStockActualSSCC.Text = 0
                    lbSolretorStockActual.Text = 0
                    lbSSCCAtual.Text = ""
                    TextBoxSolretorSSCCConsulta.Text = ""
                    PanelSolretorEtiqueta.Visible = False
                    tbContagem.Text = ""
                Catch ex As Exception
                End Try

            End If
        End If

    End Sub

    ''' <summary>
    ''' Clicking the count clears the adjustment tab and closes the ERP panel. When Teclado is set,
    ''' it also opens the on-screen keyboard as a modal dialog.
    ''' </summary>
    Private Sub tbContagem_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles tbContagem.MouseClick
        Call LimpaAbaAcertoStock()
        Call FechaBotaoErp()
        If Teclado = True Then
            Dim frmR As FormSolretor2Keyboard = New FormSolretor2Keyboard
            frmR.ShowDialog()
        End If

    End Sub
End Class
