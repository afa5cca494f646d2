' Loads and removes SSCC pallet data for a production form, querying SQL Server through a shared
' form connection and a few helper objects. One routine fills the category, class, base and box
' fields for the line entered, from the lowest-id SSCC header tied to an order line that still has
' pending quantity. The delete handler asks for confirmation and super-user rights, reverses the
' pallet in the ERP in two calls, then deletes the movement lines before the header. The largest
' routine builds the component grid for the article being produced, drawing each component's
' required quantity from SSCC stock oldest-first and marking shortages.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Management
Imports System.Drawing.Printing
Imports System.Printing
Imports Microsoft.VisualBasic.PowerPacks.Printing
Imports System.Deployment

Partial Public Class FormSolretor1Triagens
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills the four description boxes from a single row; on an exception the message shows error
    ''' text, source and stack trace, and the boxes keep their previous values.
    ''' </summary>
    Private Sub CarregaDadosUltimoSSCC_Linha()
        Try
            Dim sql As String
            Dim sql1 As String
            Dim sql2 As String
            Dim sql3 As String
            Dim cmd As SqlCommand
            Dim dr As SqlDataReader


            ' Top(1) together with the ascending order on intM2003IdCabSSCC below picks the lowest
            ' header id among the matches.
            sql = "select Top(1)Ca.Descricao 'Cat', Cl.Descricao 'Classe' , B.Descricao 'Base' , Cx.Descricao 'Cx', L.NumEncomenda  from USR_Solretor2_M2003_SSCC_Cab C "

            sql = sql & "inner join Encomenda_Lin L on C.strM2003IA_402_NumEncomenda = L.NumEncomenda  "

            sql = sql & "inner join LinhaMaquina Lm on C.linhaProducao_Maquina =Lm.LinhaMId "

            ' Each fragment starts or ends with a space so the concatenation further down yields
            ' valid SQL; being inner joins, a header without valid category, class, base and box
            ' ids drops out of the result.
            sql1 = "inner join Categoria Ca on C.intCategoria = ca.CategoriaId"
            sql1 = sql1 & " inner join Classe   cl on C.intClasse = Cl.ClasseId"
            sql1 = sql1 & " inner join Base B on C.intBase = B.BaseId "

            sql2 = "inner join Caixa Cx on C.intCaixa = Cx.CaixaId "

            ' Only order lines with pending quantity above zero count, so a line whose orders are
            ' all fulfilled ends in the "no data" message.
            sql3 = " where Lm.Descricao = @linha and L.QtdPendente  >0 order by C.intM2003IdCabSSCC asc "

            sql = sql & sql1 & sql2 & sql3


            cmd = New SqlClient.SqlCommand(sql, conn)
            cmd.Parameters.AddWithValue("@linha", tbLinha.Text)
            ' Closing first resets the shared connection whatever state earlier code left it in,
            ' so Open does not fail on an already open connection.
            conn.Close()
            conn.Open()
            dr = cmd.ExecuteReader

            ' Only the first row is used; the reader and connection are closed on both branches so
            ' the shared connection is free for the next caller.
            If dr.Read = True Then
                Me.tbcat.Text = dr("Cat")
                Me.tbClasse.Text = dr("Classe")
                Me.tbBase.Text = dr("Base")
                Me.tbCaixa.Text = dr("Cx")

                dr.Close()

                conn.Close()
            Else
                MsgBox("Não Existem dados Referentes a esta linha")
                dr.Close()
                conn.Close()

                Exit Sub
            End If


        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace, MsgBoxStyle.Exclamation, tituloMensagem)
        End Try
    End Sub

    ''' <summary>
    ''' Deletion runs only for Yes; No, Cancel and closing the dialog all fall through to the empty
    ''' Else.
    ''' </summary>
    Private Sub ButtonSolretorEliminaSSCC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorEliminaSSCC.Click
        Dim resposta As Integer
        Dim EliminarSSCC As obj_SolretorMovSSCC
        Dim AlertMsgSemAcesso As obj_SolretorAlertaErros
        Dim sscc As String
        Dim ErroEliminaSSccERP As Boolean


        resposta = MessageBox.Show("Pretende Eliminar SSCC ?", "Confirmação de Eliminacao", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)

        If resposta = CInt(DialogResult.Yes) Then

            ' The rights check comes after confirmation, so a user without rights still sees the
            ' confirm dialog before the no-access alert.
            If GlobalSuperUtilizador = False Then
                AlertMsgSemAcesso = New obj_SolretorAlertaErros
                AlertMsgSemAcesso.MsgAlertaSemAcesso()
                Exit Sub
            End If

            Dim opcao As String = String.Empty
            Dim artigoPai As String = String.Empty
            Dim lotePai As String = String.Empty
            Dim qtdPai As String = String.Empty
            Dim valDadeLotePai As String = String.Empty
            Dim Ssccpai As String = String.Empty
            Dim ArmazemPai As String = String.Empty


            ' InputBox also returns an empty string on Cancel, so cancelling exits the same way as
            ' an empty entry.
            sscc = InputBox("Insira o SSCC a Eliminar! ATENÇÂO dá baixa no ERP.")

            If sscc = "" Then
                Exit Sub
            End If

            ' The check below treats an artigoPai still empty after this call as an unknown SSCC.
            objTriagem.GetIA_SSCC(sscc, artigoPai, lotePai, qtdPai, valDadeLotePai, Ssccpai, ArmazemPai)

            If artigoPai = "" Then

                MsgBox("SSCC não encontrado!", MsgBoxStyle.Exclamation, tituloMensagem)
                Exit Sub
            End If

            If artigoPai = "" Then

            Else


                ' The ERP reversal has two steps, finished product removal then stock entry;
                ' either step setting ErroEliminaSSccERP stops the handler before any local
                ' deletion, with the flag reset and no further message here.
                objERP.RetirarProdutoAcabadoERP(numDocErp, ErrorGravaDocErp, ErroEliminaSSccERP, artigoPai, lotePai, qtdPai, Ssccpai, ArmazemPai, modulo)
                If ErroEliminaSSccERP = True Then
                    ErroEliminaSSccERP = False
                    Exit Sub
                End If


                objERP.EntradaStockERP(numDocErp, ErrorGravaDocErp, ErroEliminaSSccERP, artigoPai, modulo)
                If ErroEliminaSSccERP = True Then
                    ErroEliminaSSccERP = False
                    Exit Sub
                End If

                ' ELIMINA LINHAS DE MOVIMENTAÇÃO
                EliminarSSCC = New obj_SolretorMovSSCC
                ' Movement lines are removed before the header; both calls receive artigoPai and
                ' False.
                EliminarSSCC.eliminaLinhasSSCC(artigoPai, False)

                ' ELIMINA CABEÇALO
                Call EliminarSSCC.eleminaSSCC(artigoPai, False)

            End If

            If ErroEliminaSSccERP = True Then
                MsgBox(opcao, MsgBoxStyle.OkOnly)

            Else
                MsgBox("SSCC Eliminado com Sucesso", MsgBoxStyle.Information, tituloMensagem)
            End If

        Else

        End If
    End Sub


    ''' <summary>
    ''' Reads one SSCC header by its numeric id on its own connection built from conecçao, leaving
    ''' the shared conn untouched; results come back through the ByRef parameters.
    ''' </summary>
    Private Sub GetIA_SSCC(ByVal SsccCab As String, ByRef sscc As String, ByRef artigo As String, ByRef lote As String, ByRef validadelote As String, ByRef qtd As String)
        Dim cmdd As SqlCommand
        Dim sql As String = "select strM2003IA_00_SSCC,strM2003ArtigoCodigo ,strM2003IA_10_Lote, strM2003IA_17_DataMaximaValidade, fltM2003QuantidadeActual, strCodArmazem from USR_Solretor2_M2003_SSCC_Cab where intM2003IdCabSSCC=@SsccCab"
        Dim dd As SqlDataReader
        Dim ls As New SqlConnection(conecçao)
        ls.Open()
        cmdd = New SqlCommand(sql, ls)
        cmdd.Parameters.AddWithValue("@SsccCab", SsccCab)
        dd = cmdd.ExecuteReader()
        ' The result of Read is not checked: with no matching row each Item access throws, the
        ' per-field Try swallows it, and every output keeps the value the caller passed in.
        dd.Read()
        ' Separate Try blocks let one missing or DBNull column fail alone without blocking the
        ' other fields.
        Try
            sscc = dd.Item("strM2003IA_00_SSCC")
        Catch ex As Exception
        End Try
        Try
            artigo = dd.Item("strM2003ArtigoCodigo")
        Catch ex As Exception
        End Try
        Try
            lote = dd.Item("strM2003IA_10_Lote")
        Catch ex As Exception
        End Try
        Try
            validadelote = dd.Item("strM2003IA_17_DataMaximaValidade")
        Catch ex As Exception
        End Try
        Try
            ' Math.Round without digits rounds to a whole number, midpoint to even, before
            ' conversion to String: 12.5 gives "12", 13.5 gives "14".
            qtd = Math.Round(dd.Item("fltM2003QuantidadeActual"))
        Catch ex As Exception
        End Try
        Try
            ' The warehouse code goes to armazemDestino rather than to a parameter, so this call
            ' also changes that value for the rest of the form.
            armazemDestino = dd.Item("strCodArmazem")
        Catch ex As Exception
        End Try
        dd.Close()
        ls.Close()
    End Sub

    '#####################################################################################################################################
    '#####################################################################################################################################
    'carrega os componentes para a DataGridView1, que depois vai ser percorrido nas fincões ...
    '#####################################################################################################################################
    '#####################################################################################################################################
    Private Sub carregaOrdProdLin1(ByRef FaltaStkComp As Boolean)
        '**************************************************

        Dim Encontrou As Boolean = False


        ' The routine fills DataGridView1 with one or more rows per component of tbArtigo.Text,
        ' allocating the required quantity across SSCC pallets oldest-first; FaltaStkComp comes
        ' back True when any component could not be fully covered.
        Dim CV As Boolean
        Dim comp As String = String.Empty
        Dim local As String = String.Empty
        Dim desc As String = String.Empty

        Dim cod_barras As String = String.Empty
        Dim cod_armazem As String = String.Empty

        Dim resto As Double


        Dim numLinhas As Integer
        Dim qtd As Double
        Dim quantidadePalateOriginal As Double ' variavel que diz o qunatidade original de produto acabado da embalagem w de acordo com a linha de produção, ou seja o qunatidade dos componentes

        Dim validadelote As Date
        Dim qtd_palete As Integer = 0
        Dim qtdEfectiva As Double = 0
        Dim qtdStock As Double

        Dim ArtigoPai As String
        Dim SQL As String
        Dim ds As DataSet
        Dim sqlAdapter As SqlDataAdapter


        FaltaStkComp = False

        ' Grid and lot-button panel are cleared first so repeated calls do not accumulate rows or
        ' buttons.
        FlowLayoutPanelSolretor2Lotes.Controls.Clear() ' limpa o Flow layout panel ...

        CV = False

        comp = String.Empty
        cod_barras = String.Empty
        desc = String.Empty
        cod_armazem = String.Empty
        qtdEfectiva = 0
        ArtigoPai = String.Empty

        DataGridView1.Rows.Clear()
        DataGridView1.Enabled = True
        CarregaNomeColunasdgv()

        ' busca o artigo pai da embalagem....


        ConsultaComponentePai(ArtigoPai)

        ' ArtigoPai, filled by the call above, is the component whose pallet rows are highlighted
        ' and whose lots become buttons below.
        local = ArtigoPai


        SQL = " SELECT " & _
                "Componente, Quantidade, CodBarras ,Descricao, Armazem" & _
            " FROM " & _
                "USR_Solretor2PRI_View_ListaComponentesArtigo" & _
            " WHERE(ArtigoComposto=@artigo)"


        cmdd = New SqlCommand(SQL, conn)
        cmdd.Parameters.AddWithValue("@artigo", tbArtigo.Text)

        sqlAdapter = New SqlDataAdapter(cmdd)

        ' AddWithKey brings the view's key information into the table schema along with the
        ' columns.
        sqlAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey

        ds = New DataSet

        sqlAdapter.Fill(ds, "USR_Solretor2PRI_View_ListaComponentesArtigo")

        numLinhas = ds.Tables(0).Rows.Count


        'consulta ao SQL SERVER 

        If numLinhas > 0 Then

            Dim TotalLotes As Integer = 0 'para ajustar tamanho do botao

            For i = 0 To numLinhas - 1 ' um ciclo para perocorrer os componentes

                comp = ds.Tables(0).Rows(i)(0).ToString
                quantidadePalateOriginal = Convert.ToDouble(ds.Tables(0).Rows(i)(1)) ' vai buscar a quantidade original por palete 
                cod_barras = ds.Tables(0).Rows(i)(2).ToString
                desc = ds.Tables(0).Rows(i)(3).ToString
                cod_armazem = ds.Tables(0).Rows(i)(4).ToString


                If local = comp Then
                End If

                ' Component quantity is per pallet, multiplied by the pallet count in
                ' tbQuantidade: 2 per pallet times 3 pallets needs 6. A non-numeric count throws
                ' here, outside the inner Try, ending the method.
                qtd = Convert.ToDouble(tbQuantidade.Text) ' vais buscar o numero de paletes

                quantidadePalateOriginal = qtd * quantidadePalateOriginal ' qunatidade original * o numero de paletes

                resto = quantidadePalateOriginal 'resto passa a ser a quantidade Original


                Encontrou = False


                Try

                    Dim _cod_barras As String = String.Empty
                    Dim _validade As String = String.Empty
                    Dim _sscc As String = String.Empty


                    ' Opens the shared connection only when closed; it is closed again after each
                    ' component's reader.
                    If (conn.State <> ConnectionState.Closed) Then

                    Else
                        Call conn.Open()
                    End If


                    ' Only live stock qualifies: same article, the component's warehouse, quantity
                    ' above zero and no eliminated flag; ordering by entry date consumes the
                    ' oldest pallets first.
                    cmdd = New SqlCommand("select strM2003IA_00_SSCC, strM2003ArtigoCodigo, fltM2003QuantidadeActual, strM2003IA_17_DataMaximaValidade,strM2003IA_10_Lote  from dbo.USR_Solretor2_M2003_SSCC_Cab  where strM2003ArtigoCodigo = @comp and strCodArmazem = @armazem and fltM2003QuantidadeActual > 0 and bitM2003Eliminado is null order by dtmM2003DataHoraEntArmazem  ", conn)
                    cmdd.Parameters.AddWithValue("@comp", comp)
                    cmdd.Parameters.AddWithValue("@armazem", cod_armazem)

                    dr = cmdd.ExecuteReader()

                    Dim Qtdstockdgv As Double = 0
                    Dim QtdConsumoStk As Double = resto
                    Dim numLinha As Integer = 0

                    While dr.Read() = True

                        Encontrou = True

                        Try
                            _validade = dr("strM2003IA_17_DataMaximaValidade")
                        Catch ex As Exception
                        End Try
                        Try
                            _cod_barras = dr("strM2003IA_10_Lote")

                        Catch ex As Exception
                        End Try


                        Try
                            qtdstock = dr("fltM2003QuantidadeActual")
                        Catch ex As Exception

                        End Try
                        Try
                            _sscc = dr("strM2003IA_00_SSCC")
                        Catch ex As Exception
                        End Try
                        Try
                            Qtdstockdgv = Math.Round(dr("fltM2003QuantidadeActual"), 5)
                        Catch ex As Exception

                        End Try

                        ' Consumption per pallet is the smaller of remaining need and pallet
                        ' stock. With need 6 and pallets of 4 and 5, the first row consumes 4
                        ' leaving 2, the second consumes 2 leaving 0, and the loop exits.
                        Try
                            If resto > qtdstock Then
                                QtdConsumoStk = Qtdstockdgv
                            Else
                                QtdConsumoStk = resto
                            End If
                        Catch ex As Exception
                        End Try

                        numLinha = numLinha + 1
                        resto = resto - QtdConsumoStk

                        ' Column order must match CarregaNomeColunasdgv; qtdEfectiva and
                        ' qtd_palete are always 0 here.
                        DataGridView1.Rows.Add(cod_armazem, comp, desc, _cod_barras, _validade, _sscc, quantidadePalateOriginal, qtdEfectiva, Qtdstockdgv, QtdConsumoStk, resto, qtd_palete, numLinha)

                        ' Rows.Count - 2 addresses the row just added, which relies on the grid
                        ' keeping its trailing new-row entry.
                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).ReadOnly = True ' coliber esta linha pois e para modificar

                        '  adciona Flow Layout panel  

                        If comp = local Then


                            lbSolretorGeralLote.Text = _cod_barras
                            lbSSCCArtigoPai.Text = _sscc

                            Dim obj_lote As obj_SolretorMovLotes

                            obj_lote = New obj_SolretorMovLotes
                            obj_lote.ProcuraValidade(comp, _cod_barras, validadelote)
                            lbdatavalidade.Text = validadelote
                            DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Yellow
                            ' ADICIONAR AO FLOW LAYOUT PANEL

                            Dim buttonNovoItem As New Button
                            buttonNovoItem.Text = _cod_barras
                            buttonNovoItem.Tag = comp
                            buttonNovoItem.Width = 100
                            buttonNovoItem.Height = 40
                            buttonNovoItem.FlatAppearance.BorderSize = 0
                            buttonNovoItem.FlatStyle = FlatStyle.Popup

                            FlowLayoutPanelSolretor2Lotes.Controls.Add(buttonNovoItem)
                            AddHandler buttonNovoItem.Click, AddressOf respondebotoesLotesSSCC
                            TotalLotes = TotalLotes + 1

                        End If

                        ' The next pallet row's required column therefore shows what is still
                        ' needed: 6 on the first row, 2 on the second in the example above.
                        quantidadePalateOriginal = resto

                        ' While need remains the row turns light green, overriding the parent's
                        ' yellow, and Encontrou is reset; only reaching zero leaves the loop with
                        ' Encontrou still True.
                        If resto > 0 Then
                            DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.LightGreen
                            CV = True
                            Encontrou = False
                        Else
                            Exit While
                        End If

                    End While

                    dr.Close()
                    conn.Close()

                    ' Encontrou is False both when no pallet exists and when all pallets ran out
                    ' with need left; either way a chocolate row with the remaining quantity is
                    ' added and FaltaStkComp is set.
                    If Encontrou = False Then
                        CV = True
                        DataGridView1.Rows.Add(cod_armazem, comp, desc, "", "", "", quantidadePalateOriginal, qtdEfectiva, 0, 0, resto, qtd_palete, 0)
                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Chocolate
                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).ReadOnly = True ' coliber esta linha pois e para modificar
                        FaltaStkComp = True
                    End If


                Catch ex As Exception
                    ' Errors are caught per component, so the loop goes on with the next
                    ' component.
                    MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
                End Try

            Next

            ' analisar se encontrou mais do que um lote do artigo pai, se mais do que um lote, somar a quantidade do lote com botao para tal clico ...

            If TotalLotes > 1 Then
                ' TotalLotes counts lot buttons over the parent article's pallet rows; more than
                ' one only raises a notice.
                MsgBox("Mais do que lote")
            End If
        Else
            MsgBox("Componentes do artigo não encontrado!", MsgBoxStyle.Exclamation, tituloMensagem)
        End If

    End Sub

End Class
