' Builds a production-picking screen for the article in tbArtigo. For each component, it
' multiplies the per-unit quantity by tbQuantidade and draws that amount from the component's SSCC
' stock records in its default warehouse, oldest entry first, writing one grid row per SSCC used.
' The parent component found by ConsultaComponentePai gets special handling: its lot is checked
' against tbLote, and its lot is offered as a flow-panel button whose click handler sets the lot
' and recomputes quantities through CarregaSSCC. The grid columns made by CarregaNomeColunasdgv
' must match the value order given to Rows.Add. The form-level conn, cmdd and dr are shared, so
' each method opens or closes conn before use.
Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports System.Data.SqlTypes
Imports System.IO.Ports
Imports System.Drawing.Printing

Partial Public Class FormSolretor1Triagens
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DataGridView1 with the stock plan for every component of tbArtigo and sets
    ''' FaltaStkComp to True when any component cannot be fully covered by SSCC stock. The flag is
    ''' reset first, so a caller always gets a fresh answer. The flow panel and grid rows are
    ''' cleared at the start so that repeated runs do not pile up buttons or rows.
    ''' </summary>
    Private Sub carregaOrdProdLin(ByRef FaltaStkComp As Boolean)
        FaltaStkComp = False
        Me.FlowLayoutPanelSolretor2Lotes.Controls.Clear()

        Dim da1 As SqlDataAdapter
        Dim objetoComValoresOrdFabrico As DataSet
        Dim objNomeCampos As Integer
        Dim objNomeCamposErpPrimaveras As Integer
        Dim QtdComponente As Double
        Dim CodComponente As String = String.Empty
        Dim ArmComponentePadrao As String = String.Empty
        Dim NomeComponente As String = String.Empty
        Dim CodBarras As String = String.Empty
        Dim QtdArtigoPai As Double
        Dim IdLin As Integer
        Dim CodLinha As String
        Dim CodLinhaAceder As String
        Dim NumerodeComponentes As Integer = 0
        Dim qtdProduzir As Double = 0.0
        Dim codArtigoPai As String = String.Empty
        Dim querySQL As String
        Dim valordevolvido As String
        Dim existeStkComp As Boolean = False


        Dim codComponentePai As String = String.Empty


        DataGridView1.Rows.Clear()
        DataGridView1.Enabled = True


        ' Columns are rebuilt before any Rows.Add, because the Rows.Add calls below pass values by
        ' position and rely on this exact column order.
        CarregaNomeColunasdgv()


        'vamos construir a lista

        '1º passo identificar o componente do artigo pai


        ConsultaComponentePai(codComponentePai)
        ' Seeds CodComponente with the parent component code. The loop overwrites it per row; the
        ' parent code itself is kept in codComponentePai for the comparison at 182.
        CodComponente = codComponentePai


        querySQL = " SELECT Componente, Quantidade, CodBarras ,Descricao, Armazem FROM USR_Solretor2PRI_View_ListaComponentesArtigo WHERE(ArtigoComposto=@ArtigoComposto)"



        ' Uses the form-level conn. SqlDataAdapter.Fill opens a closed connection itself and
        ' closes it again, so no explicit Open is needed here.
        cmdd = New SqlCommand(querySQL, conn)
        cmdd.Parameters.AddWithValue("@ArtigoComposto", Me.tbArtigo.Text)
        da1 = New SqlDataAdapter(cmdd)
        da1.MissingSchemaAction = MissingSchemaAction.AddWithKey
        objetoComValoresOrdFabrico = New DataSet()
        da1.Fill(objetoComValoresOrdFabrico, "USR_Solretor2PRI_View_ListaComponentesArtigo")
        ' When the view returns no rows for the article, the whole loop is skipped and the else
        ' branch at 317 warns the user.
        objNomeCamposErpPrimaveras = objetoComValoresOrdFabrico.Tables(0).Rows.Count
        If objNomeCamposErpPrimaveras > 0 Then
            For objNomeCampos = 0 To objNomeCamposErpPrimaveras - 1
                CodComponente = objetoComValoresOrdFabrico.Tables(0).Rows(objNomeCampos).Item(0).ToString
                QtdComponente = Convert.ToDouble(objetoComValoresOrdFabrico.Tables(0).Rows(objNomeCampos).Item(1))
                CodBarras = objetoComValoresOrdFabrico.Tables(0).Rows(objNomeCampos).Item(2).ToString
                NomeComponente = objetoComValoresOrdFabrico.Tables(0).Rows(objNomeCampos).Item(3).ToString
                ArmComponentePadrao = objetoComValoresOrdFabrico.Tables(0).Rows(objNomeCampos).Item(4).ToString


                If codComponentePai = CodComponente Then

                End If

                ' Quantity to produce is parsed on every component. A non-numeric tbQuantidade
                ' raises here, before the per-component Try at 85, so it is not caught by that
                ' handler.
                qtdProduzir = Convert.ToDouble(tbQuantidade.Text)
                ' Needed quantity is the per-unit quantity times the quantity to produce; for
                ' example 2.5 per unit with 10 to produce gives 25.
                QtdComponente = qtdProduzir * QtdComponente
                Dim QtdComponenteRestante = QtdComponente

                Dim existeStkLote As Boolean = False

                Try

                    '2º passo verificar o Lote e os ssccs disponyivies desse componente
                    Dim LoteComponentePai As String = String.Empty
                    Dim strSSCCComponentePai As String = String.Empty
                    Dim QtdSSCC As Double
                    Dim datavalidade As String = String.Empty

                    ' The reader needs an open connection; it is opened only when closed, and is
                    ' closed again at 285 so the next component starts from the same state.
                    If Not conn.State = ConnectionState.Closed Then
                    Else
                        conn.Open()
                    End If

                    ' Selects live SSCCs (quantity above zero, not flagged deleted) of this
                    ' component in its default warehouse. Ordering by warehouse entry time makes
                    ' the loop consume the oldest stock first.
                    Me.cmdd = New SqlCommand("select strM2003IA_00_SSCC, strM2003ArtigoCodigo, fltM2003QuantidadeActual, strM2003IA_17_DataMaximaValidade,strM2003IA_10_Lote " & _
                                            " from dbo.USR_Solretor2_M2003_SSCC_Cab " & _
                                            " where strM2003ArtigoCodigo = @Artigo and strCodArmazem = @Armazem " & _
                                            "and fltM2003QuantidadeActual > 0 and bitM2003Eliminado is null order by dtmM2003DataHoraEntArmazem  ", conn)
                    Me.cmdd.Parameters.AddWithValue("@Artigo", CodComponente)
                    Me.cmdd.Parameters.AddWithValue("@Armazem", ArmComponentePadrao)




                    dr = cmdd.ExecuteReader()

                    Dim BaixaSSCC As Double = 0.0

                    ' QtdBaixaDef holds the amount taken from the current SSCC; it is reassigned
                    ' on every read before use.
                    Dim QtdBaixaDef = QtdComponenteRestante


                    Dim vezesCicloSSCC As Integer = 0

                    ' Each read consumes min(remaining, SSCC quantity). Example: 25 needed and
                    ' SSCCs of 15 then 20 gives a first row with 15 used and 10 pending, then a
                    ' second row with 10 used and 0 pending, after which the loop exits.
                    Do While dr.Read()

                        existeStkLote = True 'se tiver entrado no ciclo é porque existe SSCC para o componente em analise


                        ' obtem os dados desse SSCC


                        Try
                            ' Each field read is wrapped on its own, so a null or non-convertible
                            ' column leaves the variable holding the previous SSCC's value rather
                            ' than stopping the row.
                            datavalidade = CType(dr("strM2003IA_17_DataMaximaValidade"), String)
                        Catch ex As Exception

                        End Try
                        Try
                            LoteComponentePai = CType(dr("strM2003IA_10_Lote"), String)
                        Catch ex As Exception


                        End Try

                        Try
                            QtdSSCC = CType(dr("fltM2003QuantidadeActual"), Double)
                        Catch ex As Exception


                        End Try

                        Try
                            strSSCCComponentePai = CType(dr("strM2003IA_00_SSCC"), String)

                        Catch ex As Exception


                        End Try

                        Try

                            ' BaixaSSCC is the SSCC quantity rounded to 5 decimals. When the SSCC
                            ' is fully used, that rounded figure is what gets consumed, while the
                            ' comparison at 162 uses the unrounded QtdSSCC.
                            BaixaSSCC = Math.Round(dr("fltM2003QuantidadeActual"), 5)
                        Catch ex As Exception


                        End Try

                        Try

                            ' When the SSCC holds less than what is still needed, the whole SSCC
                            ' is taken; otherwise only the remainder is taken, which brings the
                            ' pending quantity to zero.
                            If QtdComponenteRestante > QtdSSCC Then
                                QtdBaixaDef = BaixaSSCC
                            Else

                                QtdBaixaDef = QtdComponenteRestante

                            End If

                        Catch ex As Exception

                        End Try

                        ' Running counter of SSCCs used for this component; it lands in the hidden
                        ' NumOrdLote column.
                        vezesCicloSSCC = vezesCicloSSCC + 1

                        QtdComponenteRestante = QtdComponenteRestante - QtdBaixaDef

                        ' adicionar a doagva e carregar coluna quantidade o stk do SSCC e na 2ª a quantidade filtrada pela qtd a consumir
                        Me.DataGridView1.Rows.Add(ArmComponentePadrao, CodComponente, NomeComponente, LoteComponentePai, datavalidade, strSSCCComponentePai, QtdComponente, QtdArtigoPai, BaixaSSCC, QtdBaixaDef, QtdComponenteRestante, IdLin, vezesCicloSSCC)
                        ' Count - 2 addresses the row just added, on the basis that the grid keeps
                        ' its trailing new-row entry after it.
                        DataGridView1.Rows(Me.DataGridView1.Rows.Count - 2).ReadOnly = True

                        ' Only rows of the parent component go through lot reconciliation, yellow
                        ' highlighting, the SSCC label and a lot button.
                        If CodComponente = codComponentePai Then


                            Dim objMovLotes As New obj_SolretorMovLotes
                            Dim dataVal As String = String.Empty

                            ' DEFINIR A DATA DE VALIADADE PARA ESTE COMPONENTE!! nota, nao irei mudar a data para que seja editavel e ir comparar ao lote do componente


                            Dim LoteBloq As Boolean = False

                            ' When the parent's lot already matches tbLote, the date in
                            ' dtpValidadeLote is kept as the validity.
                            If Me.tbLote.Text = LoteComponentePai Then

                                dataVal = Me.dtpValidadeLote.Text

                            Else

                                Dim resDialogo As Integer = 0
                                resDialogo = MessageBox.Show("O lote do componente pai é diferente do lote da última produção! Pretende alterar o lote para o lote do componente pai atual?", "Confirmação:", _
                                                                                                MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

                                ' On Yes, the validity date is taken from dtpValidadeLote before
                                ' tbLote is switched to the SSCC's lot, so the date still reflects
                                ' the picker as it was.
                                If resDialogo = Windows.Forms.DialogResult.Yes Then


                                    dataVal = Me.dtpValidadeLote.Text '  PRECISO DE SELECIONAR O LOTE PAI ATUAL DE FORMA A QUE A FUNÇÃO ONDE O LOTE COM O TEXTBOX SEJA DIFU DO DO COMREADOR SERIA !!!

                                    Me.tbLote.Text = LoteComponentePai


                                Else
                                    ' On No with an empty tbLote, the SSCC's lot is used by
                                    ' default, and its validity is looked up through
                                    ' ProcuraValidade and shown in both the label and the picker.
                                    ' On No with a lot already typed, the user's lot and the
                                    ' picker date are kept.
                                    If Me.tbLote.Text = "" Then


                                        MsgBox("Não indicou o lote a usar! Por defeito ira usar o lote do Artigo pai!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, tituloMensagem)

                                        Me.tbLote.Text = LoteComponentePai
                                        dataVal = ""
                                        objMovLotes.ProcuraValidade(CodComponente, LoteComponentePai, dataVal)

                                        Me.lbDataMinValidade.Text = ""
                                        Me.lbDataMinValidade.Text = dataVal
                                        Me.dtpValidadeLote.Value = dataVal


                                    Else

                                        dataVal = Me.dtpValidadeLote.Text

                                    End If


                                End If


                            End If

                            ' The label keeps the parent SSCC code that respondebotoesLotesSSCC
                            ' later passes to CarregaSSCC. With several parent SSCCs, the last one
                            ' read wins.
                            Me.lbSSCCArtigoPai.Text = strSSCCComponentePai
                            Dim objDoc As New obj_SolretorMovLotes
                            Dim number As String = ""

                            ' Yellow marks the parent row, but 271 repaints it light green when
                            ' this SSCC does not cover the remaining need.
                            DataGridView1.Rows(Me.DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Yellow


                            ' Stores the chosen validity date in the form-level validadelote.
                            Me.validadelote = dataVal

                            ' CRIAR BOTÂO NO FLOW PANELó

                            Dim buttonConsumoPallet As New Button()
                            buttonConsumoPallet.Text = LoteComponentePai
                            ' Tag holds the component code, which respondebotoesLotesSSCC passes
                            ' as the first argument to ProcuraValidade along with the lot in Text.
                            buttonConsumoPallet.Tag = CodComponente
                            buttonConsumoPallet.Width = 100
                            buttonConsumoPallet.Height = 40
                            buttonConsumoPallet.FlatAppearance.BorderSize = 0
                            buttonConsumoPallet.FlatStyle = System.Windows.Forms.FlatStyle.Popup
                            FlowLayoutPanelSolretor2Lotes.Controls.Add(buttonConsumoPallet)
                            AddHandler buttonConsumoPallet.Click, AddressOf respondebotoesLotesSSCC
                            '-----------------------------------------------------------------------------------------------------
                            '-----------------------------------------------------------------------------------------------------

                            NumerodeComponentes = NumerodeComponentes + 1


                        End If

                        ' Carries the remainder forward, so the next row's Qtd column shows what
                        ' was still needed when that SSCC was reached.
                        QtdComponente = QtdComponenteRestante

                        ' A positive remainder paints the row light green and clears
                        ' existeStkLote. If the reader then runs out, the check at 287 adds a
                        ' shortage row. If another SSCC is read, existeStkLote becomes True again
                        ' at 119.
                        If QtdComponenteRestante > 0 Then


                            DataGridView1.Rows(Me.DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.LightGreen


                            existeStkLote = False
                            existeStkComp = True

                        Else

                            ' Stops reading once the need is fully met, so later SSCCs of the same
                            ' component are not listed.
                            Exit Do

                        End If
                    Loop

                    dr.Close()
                    conn.Close()
                    '----------------para verificar se existe stk-------------------
                    If existeStkLote = False Then

                        existeStkComp = True

                        Me.DataGridView1.Rows.Add(ArmComponentePadrao, CodComponente, NomeComponente, "", "", "", QtdComponente, QtdArtigoPai, 0, 0, QtdComponenteRestante, IdLin, 0)

                        DataGridView1.Rows(Me.DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Chocolate
                        DataGridView1.Rows(Me.DataGridView1.Rows.Count - 2).ReadOnly = True
                        FaltaStkComp = True

                    End If

                Catch ex As Exception


                    ' Any database or conversion error for one component is shown, and the loop
                    ' moves on to the next component.
                    MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)

                End Try


            Next


            ' A count above one means the parent component was drawn from more than one SSCC.
            If NumerodeComponentes > 1 Then

                MsgBox("Mais do que lote")
            End If


        Else
            MsgBox("Componentes do artigo não encontrado!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, tituloMensagem)
        End If

    End Sub

    ''' <summary>
    ''' Returns through codComponentPai the Componente value of the first row in the
    ''' parent-component view for tbArtigo. It uses its own local connection and command, which
    ''' shadow the form-level conn and cmdd. If no row comes back, reading Componente throws, the
    ''' empty catch swallows it, and the caller's value is left unchanged.
    ''' </summary>
    Private Sub ConsultaComponentePai(ByRef codComponentPai As String)

        Try

            Dim cmdd As SqlCommand
            Dim conn As SqlConnection
            Dim dataR As SqlDataReader
            Dim StrCmdl As String


            StrCmdl = "select * from USR_Solretor2PRI_ConsultaComponentePai_Artigo where ArtigoComposto=@ArtigoComposto"


            conn = New SqlConnection(conecçao)
            cmdd = New SqlCommand(StrCmdl, conn)
            cmdd.Parameters.AddWithValue("@ArtigoComposto", Me.tbArtigo.Text)

            conn.Open()
            dataR = cmdd.ExecuteReader

            dataR.Read()

            codComponentPai = (CType((dataR("Componente")), String))

            dataR.Close()
            conn.Close()

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Replaces the flow panel content with one button per live SSCC of an article in a warehouse,
    ''' each labelled with its lot and tagged with its validity date. Unlike the query in
    ''' carregaOrdProdLin, no order is given, so button order follows what the server returns.
    ''' </summary>
    Private Sub CarregaLotesSSCCDisponiveis(ByVal CodArtigo As String, ByVal CodArm As String)

        Me.FlowLayoutPanelSolretor2Lotes.Controls.Clear()

        Try
            Dim cmdd As SqlCommand
            Dim dataR As SqlDataReader
            Dim conn As SqlConnection
            Dim CmdSel As String
            Dim qtdsscc As Double
            Dim sscc As String = String.Empty
            Dim Lote As String = String.Empty
            Dim datavalidade As String = String.Empty

            conn = New SqlConnection(conecçao)
            conn.Open()

            'obtem os sscc's desse artigo no estado de cabeçalho pai
            cmdd = New SqlCommand("select strM2003IA_00_SSCC, strM2003ArtigoCodigo, fltM2003QuantidadeActual, strM2003IA_17_DataMaximaValidade, strM2003IA_10_Lote " & _
                               " from dbo.USR_Solretor2_M2003_SSCC_Cab" & _
                               " where strM2003ArtigoCodigo = @Artigo and strCodArmazem = @Armazem " & _
                                "and fltM2003QuantidadeActual > 0 and bitM2003Eliminado is null ", conn)
            cmdd.Parameters.AddWithValue("@Artigo", CodArtigo)
            cmdd.Parameters.AddWithValue("@Armazem", CodArm)

            dataR = cmdd.ExecuteReader()

            ' na 1º leitura temos o lote da ultima produção o qual devemos ir buscar inicalmente os ssnn dispoinnives

            Do
                ' The outer loop with NextResult walks any further result sets. The inner loop
                ' adds one button per row, and fields that fail to read keep the previous row's
                ' value.
                Do While dataR.Read()


                    Try
                        datavalidade = CType(dataR("strM2003IA_17_DataMaximaValidade"), String)
                    Catch ex As Exception

                    End Try
                    Try
                        Lote = CType(dataR("strM2003IA_10_Lote"), String)
                    Catch ex As Exception


                    End Try

                    Try
                        qtdsscc = CType(dataR("fltM2003QuantidadeActual"), Double)
                    Catch ex As Exception


                    End Try

                    Try
                        sscc = CType(dataR("strM2003IA_00_SSCC"), String)

                    Catch ex As Exception


                    End Try

                    'CRIAR BOTÂO NO FLOW PANELó
                    Dim buttonConsumoPallet As New Button()
                    buttonConsumoPallet.Text = Lote
                    ' Here the Tag is the validity date, whereas carregaOrdProdLin tags its button
                    ' with the component code. The shared click handler passes whichever one the
                    ' button carries to ProcuraValidade.
                    buttonConsumoPallet.Tag = datavalidade
                    buttonConsumoPallet.Width = 100
                    buttonConsumoPallet.Height = 30
                    buttonConsumoPallet.FlatAppearance.BorderSize = 0
                    buttonConsumoPallet.FlatStyle = System.Windows.Forms.FlatStyle.Popup
                    FlowLayoutPanelSolretor2Lotes.Controls.Add(buttonConsumoPallet)
                    ' All lot buttons share one handler, which tells them apart only through the
                    ' sender's Text and Tag.
                    AddHandler buttonConsumoPallet.Click, AddressOf respondebotoesLotesSSCC
                    '-----------------------------------------------------------------------------------------------------





                Loop
            Loop While dataR.NextResult()

            conn.Close()
            dataR.Close()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Handles a lot button click. It copies the lot into tbLote, asks ProcuraValidade about the
    ''' button's Tag and lot, then recomputes quantities for the parent SSCC shown in
    ''' lbSSCCArtigoPai using the cells of the grid's current row.
    ''' </summary>
    Private Sub respondebotoesLotesSSCC(ByVal sender As Object, ByVal e As EventArgs)

        Dim cb As Button = DirectCast(sender, Button)
        tbLote.Text = cb.Text
        Dim objMovLotes As New obj_SolretorMovLotes
        Dim DatavalidadeLoteEsc As String = String.Empty

        objMovLotes.ProcuraValidade(cb.Tag, cb.Text, DatavalidadeLoteEsc)


        ' CurrentRow must exist, and the named columns must match those created in
        ' CarregaNomeColunasdgv.
        Me.CarregaSSCC(Me.lbSSCCArtigoPai.Text, Me.DataGridView1.CurrentRow.Cells("QtdSSCC").Value, Me.DataGridView1.CurrentRow.Cells("validade").Value, Me.DataGridView1.CurrentRow.Cells("Lote").Value, Me.DataGridView1.CurrentRow.Cells("QtdPend").Value, Me.DataGridView1.CurrentRow.Cells("QtdUtilizada").Value, Me.DataGridView1.CurrentRow.Cells("Qtd").Value)

    End Sub

    ''' <summary>
    ''' Reloads one SSCC by its code and computes how much of it is used. Used is min(qtdpend, SSCC
    ''' quantity) and pending becomes qtd minus used; for example qtd 25, qtdpend 25 and an SSCC of
    ''' 15 give 15 used and 10 pending. Results come back through the ByRef parameters.
    ''' </summary>
    Private Sub CarregaSSCC(ByVal SSCC As String, ByRef QtdSSCC As Double, ByRef validade As String, ByRef lote As String, ByRef qtdpend As Double, ByRef qtdutilizada As Double, ByVal qtd As Double)

        Try
            Dim cmdd As SqlCommand
            Dim conn As SqlConnection
            Dim dataR As SqlDataReader
            Dim StrCmdl As String
            Dim achou As Boolean
            Dim objMovLotes As obj_SolretorMovLotes


            conn = New SqlConnection(conecçao)
            conn.Open()

            cmdd = New SqlCommand("select strM2003IA_00_SSCC, strM2003ArtigoCodigo, fltM2003QuantidadeActual, strM2003IA_17_DataMaximaValidade, strM2003IA_10_Lote " & _
                                " from USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = @SSCC", conn)
            cmdd.Parameters.AddWithValue("@SSCC", SSCC)
            dataR = cmdd.ExecuteReader()

            achou = False
            ' QtdSSCC starts at zero so that, if the SSCC fields cannot be read, the min at 519
            ' uses zero and nothing is counted as used when qtdpend is positive.
            QtdSSCC = 0

            dataR.Read()
            achou = True

            Try
                validade = CType(dataR("strM2003IA_17_DataMaximaValidade"), String)
            Catch ex As Exception

            End Try

            Try
                lote = CType(dataR("strM2003IA_10_Lote"), String)
            Catch ex As Exception


            End Try

            Try
                QtdSSCC = CType(dataR("fltM2003QuantidadeActual"), Double)
            Catch ex As Exception


            End Try

            Try
                SSCC = CType(dataR("strM2003IA_00_SSCC"), String)

            Catch ex As Exception


            End Try

            Try

                ' Overwrites the plain read from 496 with the quantity rounded to 5 decimals,
                ' which is the value used in the min below.
                QtdSSCC = Math.Round(dataR("fltM2003QuantidadeActual"), 5)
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

            ' Pending is taken from the total qtd, not from the previous pending value, so
            ' repeated calls for the same row give the same result.
            qtdpend = qtd - qtdutilizada

            conn.Close()
            dataR.Close()

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Clicking any cell loads that row's lot into tbLote and looks up its validity through the
    ''' form's objMovLotes. The label is cleared first, so an empty label afterwards means no date
    ''' was found.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        lbDataMinValidade.Text = String.Empty
        Me.tbLote.Text = Me.DataGridView1.CurrentRow.Cells("Lote").Value

        Dim Artigo As String = Me.DataGridView1.CurrentRow.Cells("Codigo").Value
        objMovLotes.ProcuraValidade(Artigo, tbLote.Text, lbDataMinValidade.Text)

        If lbDataMinValidade.Text = "" Then
            MsgBox("Data de Validade para lote/artigo não encontada!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, tituloMensagem)

        Else

            ' Assigning the label text to the picker's Value relies on VB converting the date
            ' string to a Date.
            Me.dtpValidadeLote.Value = lbDataMinValidade.Text


        End If

    End Sub

    ''' <summary>
    ''' Recreates the component grid columns in the exact order used by the positional Rows.Add
    ''' calls. Clearing first keeps repeated calls from duplicating columns.
    ''' </summary>
    Private Sub CarregaNomeColunasdgv()

        Try
            DataGridView1.Columns.Clear()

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

            ' IdLin, NumOrdLote and Validade are hidden through both zero width and Visible =
            ' False. They still hold values that other code reads by name, such as Validade in
            ' respondebotoesLotesSSCC.
            DataGridView1.Columns("idLin").Width = 0
            DataGridView1.Columns("idLin").Visible = False
            DataGridView1.Columns("NumOrdLote").Width = 0
            DataGridView1.Columns("NumOrdLote").Visible = False
            DataGridView1.Columns("Lote").Width = 100
            DataGridView1.Columns("SSCC").Width = 120
            DataGridView1.Columns("Validade").Width = 0
            DataGridView1.Columns("Validade").Visible = False


            DataGridView1.Columns("codigo").Width = 70
            DataGridView1.Columns("Desc").Width = 200
            DataGridView1.Columns("Qtd").Width = 70
            DataGridView1.Columns("Qtd2").Width = 70
            DataGridView1.Columns("QtdSSCC").Width = 70
            DataGridView1.Columns("QtdUtilizada").Width = 70
            DataGridView1.Columns("QtdPend").Width = 50
            DataGridView1.Columns("Arm").Width = 70

        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Copies the given article data into the form's text boxes; tbArtigo is the key that the
    ''' queries in this form filter on.
    ''' </summary>
    Public Sub SetDadosArtigo(ByVal cod As String, ByVal descricao As String, ByVal cat As String, ByVal cl As String, ByVal b As String, ByVal cx As String)
        tbArtigo.Text = cod
        Me.tbcat.Text = cat
        Me.tbClasse.Text = cl
        Me.tbBase.Text = b
        Me.tbCaixa.Text = cx


    End Sub

    ''' <summary>
    ''' Fills dgvStock with the article's stock in the finished-goods warehouse, oldest entry first.
    ''' Returns 1 when at least one row was added and 0 otherwise, including when an error stops it
    ''' before the first row.
    ''' </summary>
    Public Function ProcuraSTK_By_Artigo() As Integer

        Dim linha As String
        Dim Arm As String
        Dim CodArtigo As String
        Dim QtdArtigo As Double

        Dim Validade As String
        Dim CodEmbalamento As String
        Dim Campanha As String


        Dim qeurySQL As String = "select * from View_USR_Solretor2PRi_StockByArtigo  where [Cod.Artigo] =@Artigo and Arm ='Armazem Produto Acabado'  order by DataEntrArm asc"
        Dim enc As Integer = 0

        dgvStock.Columns.Clear()

        dgvStock.Columns.Add("Cod.Artigo", "Artigo")
        dgvStock.Columns.Add("Qtd.Actual", "Qtd.Stk")
        dgvStock.Columns.Add("Arm", "Armazem")
        dgvStock.Columns.Add("DataVal", "Data Validade")
        dgvStock.Columns("Cod.Artigo").Width = 60
        dgvStock.Columns("Qtd.Actual").Width = 60
        dgvStock.Columns("Arm").Width = 180
        dgvStock.Columns("DataVal").Width = 50

        Try
            Me.cmdd = New SqlCommand(qeurySQL, conn)
            Me.cmdd.Parameters.AddWithValue("@Artigo", tbArtigo.Text)


            ' The connection is closed if open and then reopened, so the reader starts on a
            ' freshly opened connection whatever state earlier code left it in.
            If Not conn.State = ConnectionState.Closed Then
                conn.Close()
            End If
            conn.Open()
            dr = Me.cmdd.ExecuteReader

            Dim existereg As Integer = dr.HasRows

            If existereg > 0 Then
                dgvStock.BringToFront()
            Else
                dgvStock.BringToFront()

            End If

            ' Field variables are declared outside the loop, so a field that fails to convert
            ' keeps the previous row's value in the grid row being added.
            Do While dr.Read

                '-----------------

                Try
                    CodArtigo = CType((dr("Cod.Artigo")), String)
                Catch ex As Exception

                End Try
                Try
                    QtdArtigo = CType((dr("Qtd.Actual")), Double)
                Catch ex As Exception

                End Try
                Try
                    Arm = CType((dr("Arm")), String)
                Catch ex As Exception

                End Try
                Try
                    Validade = CType((dr("DataVal")), String)
                Catch ex As Exception

                End Try



                Me.dgvStock.Rows.Add(CodArtigo, QtdArtigo, Arm, Validade)

                ' As in the component grid, Count - 2 targets the row just added, ahead of the
                ' trailing new-row entry.
                Me.dgvStock.Rows(Me.dgvStock.Rows.Count - 2).ReadOnly = True

                enc = 1

            Loop


        Catch ex As Exception


            MsgBox("Error:" + ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, tituloMensagem)


        End Try

        ProcuraSTK_By_Artigo = enc
    End Function


    ''' <summary>
    ''' Requires an article before running. It then builds the component list through
    ''' carregaOrdProdLin1, switches to the second tab (index 1), and warns when the shortage flag
    ''' comes back True.
    ''' </summary>
    Private Sub btVerificaStkComponentes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btVerificaStkComponentes.Click

        Dim FaltaStkComp As Boolean = False


        If tbArtigo.Text = "" Then
            MsgBox("Artigo esta em  Falta! ", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        End If


        carregaOrdProdLin1(FaltaStkComp)

        Me.TabControl1.SelectTab(1)

        If FaltaStkComp = True Then
            MsgBox("Stock de Componente em falta!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, tituloMensagem)
        Else
        End If

    End Sub

End Class
