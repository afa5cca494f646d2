' Builds and drives the stock-reconciliation screen that compares each article's quantities in the
' ERP with those in BeTrace. Typing or scanning an article fills the lot grid from the stock view;
' clicking a lot row loads that lot's SSCCs and stock totals and can compute the overall
' difference; clicking an SSCC row hands that code to the label-panel loaders. CarregaTabela and
' the stock loaders share the form-level connection, command and reader fields, while the two SSCC
' lookups each open their own connection from the stored connection string. LimpaEcra and
' LimpaAbaAcertoStock reset the screen before a new article is entered.
Imports System.Data.SqlClient
Partial Public Class FormSolretor1AcertosStock
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends one grid row per lot/warehouse line that the stock view returns for the article, so
    ''' it relies on a prior clear (LimpaEcra) to avoid piling rows from earlier lookups.
    ''' </summary>
    Private Sub CarregaTabela(ByVal artigo As String)

        'volta preencher a tabela quando é introduzido um comando na text box correspence ao numero do artigo
        Try
            ' These variables live outside the loop, so if a field fails to read for a row, that
            ' row reuses the value left by the previous row, or the initial empty string on the
            ' first row.
            Dim loteERP, sqlQuery, Descricao, armazem As String
            Dim qtdBeT, qtdERP As Double

            loteERP = "" : Descricao = "" : armazem = ""
            sqlQuery = "select *  from USR_Solretor2PRI_View_StockBeTraceERP where Artigo = @artigo  "
            ' Reuses the shared connection and opens it only when it is closed.
            If con.State = ConnectionState.Closed Then
                con.Open()
            End If
            cmd = New SqlClient.SqlCommand(sqlQuery, con)
            cmd.Parameters.AddWithValue("@artigo", If(artigo, ""))
            dr = cmd.ExecuteReader
            While (dr.Read())
                Try
                    ' The Artigo column goes into Descricao, which then feeds lbArtigo and the
                    ' first grid column; the description itself goes to lbDescricaoArtigo.
                    Descricao = dr("Artigo")

                Catch ex As Exception

                End Try
                lbArtigo.Text = Descricao
                ' Cleared on every row so the article box is empty and ready for the next scan
                ' once the lookup ends.
                tbCodArtigoConsStock.Text = ""

                Try
                    lbDescricaoArtigo.Text = dr("Descricao")


                Catch ex As Exception

                End Try

                Try
                    lbEAM.Text = dr("CodBarras")
                Catch ex As Exception
                    ' A missing or null barcode clears the label instead of leaving the previous
                    ' article's barcode.
                    lbEAM.Text = ""
                End Try

                Try
                    loteERP = dr("LoteArtigo")
                Catch ex As Exception


                End Try

                Try
                    armazem = dr("Armazem")
                Catch ex As Exception


                End Try


                Try

                    ' Rounded to the configured decimal count, e.g. with numCasasDecimais = 2 a
                    ' stock of 3.456 becomes 3.46; a null or unreadable value counts as 0.
                    qtdERP = (Math.Round((dr("StockERP")), numCasasDecimais))

                Catch ex As Exception
                    qtdERP = 0

                End Try

                Try

                    qtdBeT = (Math.Round((dr("StockBeTrace")), numCasasDecimais))

                Catch ex As Exception
                    qtdBeT = 0
                End Try
                ' A line whose ERP and BeTrace quantities are both zero is not shown; any line
                ' with a non-zero quantity in either system is added.
                If qtdERP = 0 Then
                    If qtdBeT = 0 Then
                    Else
                        DataGridView1.Rows.Add(Descricao, loteERP, armazem, qtdBeT, qtdERP)
                        ' Index Count - 2 assumes the grid keeps its blank new-entry row at the
                        ' end, so the row just added is the second to last; it is made read-only
                        ' so quantities cannot be edited in place.
                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).ReadOnly = True
                        ' Equal quantities colour the row LightCyan and different ones Chocolate,
                        ' e.g. ERP 0 and BeTrace 4 gives Chocolate.
                        If qtdBeT = qtdERP Then
                            If qtdBeT = 0 Then
                                DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.LightGray
                            Else
                                DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.LightCyan
                            End If
                        Else
                            DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Chocolate
                        End If
                    End If

                Else
                    ' Same add-and-colour rule as above for lines with ERP stock, e.g. ERP 5 and
                    ' BeTrace 5 gives LightCyan, ERP 5 and BeTrace 3 gives Chocolate.
                    DataGridView1.Rows.Add(Descricao, loteERP, armazem, qtdBeT, qtdERP)
                    DataGridView1.Rows(DataGridView1.Rows.Count - 2).ReadOnly = True
                    If qtdBeT = qtdERP Then
                        If qtdBeT = 0 Then
                            DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.LightGray
                        Else
                            DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.LightCyan
                        End If
                    Else
                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Chocolate
                    End If
                End If

            End While
            con.Close()
            dr.Close()

        Catch ex As System.Exception
            ' Any failure in the query or loop ends the load with a message; rows already added
            ' stay in the grid.
            MsgBox("Error:" & ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Touching the article box starts a new lookup: it wipes the current article and adjustment
    ''' tab, marks the article list for refresh and, when the on-screen keyboard is enabled, blocks
    ''' on the keyboard dialog until it closes.
    ''' </summary>
    Private Sub TextBoxCodArtigoConsStock_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbCodArtigoConsStock.MouseClick
        flagAbas = False
        LimpaEcra()
        LimpaAbaAcertoStock()

        flagAtualizaListaArtigos = True

        If Teclado = True Then
            Dim formTeclado As New FormSolretor2Keyboard
            formTeclado.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Selecting a lot row loads its SSCCs and copies the lot, warehouse and per-lot stock into the
    ''' labels, then reloads the article's overall stock in both systems.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        LimpaAbaAcertoStock()
        LimpaTabelaSSCC()
        ' The SSCC table is rebuilt first so the SSCCs of the newly selected lot do not mix with
        ' those of the previous one.
        CarregaSSCCArtigo(DataGridView1.CurrentRow.Cells("codigo").Value, DataGridView1.CurrentRow.Cells("LoteArtigo").Value, DataGridView1.CurrentRow.Cells("Arm").Value)
        lbLote.Text = DataGridView1.CurrentRow.Cells("LoteArtigo").Value
        lbArm.Text = DataGridView1.CurrentRow.Cells("Arm").Value

        lbStockGeralLoteBeTrace.Text = DataGridView1.CurrentRow.Cells("StockBE").Value
        lbStockGeralLoteERP.Text = DataGridView1.CurrentRow.Cells("StockERP").Value


        CarregaStockGeralArtigoBetrace(DataGridView1.CurrentRow.Cells("codigo").Value)
        CarregaStockGeralArtigoERP(DataGridView1.CurrentRow.Cells("codigo").Value)

        ' The top panel and overall difference are refreshed only while flagArtigo is set;
        ' LimpaEcra clears it.
        If flagArtigo = True Then

            CarregaDadosPainelTopo()

            GetdiferençaStock()
        End If

    End Sub

    ''' <summary>
    ''' Puts the absolute gap between the overall BeTrace and ERP stock labels into
    ''' lbDiferencaStock, and in lbSistema the text for the side that branch picks.
    ''' </summary>
    Private Sub GetdiferençaStock()
        Dim dif, num1, num2 As Double

        If lbStockGeralBeT.Text <> "" And lbStockGeralERP.Text <> "" Then
            ' Parsing uses the current culture; text that is not a number makes this method throw,
            ' as it has no handler.
            num1 = Convert.ToDouble(lbStockGeralBeT.Text)
            num2 = Convert.ToDouble(lbStockGeralERP.Text)
            ' E.g. BeTrace 10 and ERP 7.5 gives 2.5 with "no ERP"; BeTrace 4 and ERP 6 gives 2
            ' with "no BeTrace"; equal totals take the else branch and give 0 with "no BeTrace".
            If num1 > num2 Then
                dif = num1 - num2
                lbDiferencaStock.Text = Math.Round(dif, numCasasDecimais)
                lbSistema.Text = "no ERP"
            Else
                dif = num2 - num1
                lbDiferencaStock.Text = Math.Round(dif, numCasasDecimais)
                lbSistema.Text = "no BeTrace"

            End If
        End If

    End Sub


    ''' <summary>
    ''' Returns the screen to its empty state: both grids cleared, article labels blanked, stock
    ''' labels set to zero and flagArtigo reset.
    ''' </summary>
    Private Sub LimpaEcra()
        flagArtigo = False
        tbCodArtigoConsStock.Text = ""
        DataGridView1.Rows.Clear()
        DataGridViewSSCCemStock.Rows.Clear()
        lbArtigo.Text = ""
        lbDescricaoArtigo.Text = ""
        lbEAM.Text = ""
        lbStockGeralBeT.Text = 0
        lbStockGeralERP.Text = 0
        lbStockGeralLoteBeTrace.Text = 0
        lbStockGeralLoteERP.Text = "0"
        lbLote.Text = ""
        lbArm.Text = ""
        lbDiferencaStock.Text = 0
        lbSistema.Text = ""


    End Sub

    ''' <summary>
    ''' Clearing the columns also drops every row, so this fully rebuilds the SSCC grid with its two
    ''' columns at fixed widths.
    ''' </summary>
    Private Sub LimpaTabelaSSCC()
        DataGridViewSSCCemStock.Columns.Clear()
        DataGridViewSSCCemStock.Columns.Add("SSCC", "SSCC")
        DataGridViewSSCCemStock.Columns.Add("Qtd", "Qtd")
        DataGridViewSSCCemStock.Columns.Item("SSCC").Width = 120
        DataGridViewSSCCemStock.Columns.Item("Qtd").Width = 90
        DataGridViewSSCCemStock.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Fills the SSCC label panel from the header whose numeric id is typed in the SSCC box.
    ''' </summary>
    Private Sub CarregaSSCCConsultaByID()
        LabelSolretorEtiNomeEmpresa.Text = NomeEmpresa
        Dim eliminado As Boolean = False
        Dim tbarray As Integer
        ' Assigning the text to an Integer happens before the Try, so a non-numeric entry raises
        ' an error to the caller instead of being silenced.
        tbarray = TextBoxSolretorSSCCConsulta.Text

        Try
            Dim Sqlconnection As New SqlClient.SqlConnection(conecçao)
            Sqlconnection.Open()
            Dim sqlcomand As SqlClient.SqlCommand
            sqlcomand = New SqlClient.SqlCommand("select strM2003IA_00_SSCC, strM2003ArtigoCodigo, strM2003ArtigoDescricao, fltM2003QuantidadeActual,dtmM2003DataRegisto,strM2003IA_17_DataMaximaValidade,strM2003IA_402_NumEncomenda,strM2003IA_400_NumRequesicao,strM2003IA_10_Lote,strM2003IA_01_GTIN,strM2003EstadoPalete,strCodArmazem,bitM2003Eliminado  from USR_Solretor2_M2003_SSCC_Cab where [intM2003IdCabSSCC] = '" & tbarray & "'", Sqlconnection)
            Dim resultsql As SqlClient.SqlDataReader
            resultsql = sqlcomand.ExecuteReader()
            Try
                ' Only the first matching row is read; when none exists the message appears, every
                ' field read below fails silently, the labels keep their previous values and the
                ' panel is still shown.
                If Not resultsql.Read() Then
                    MsgBox("SSCC Inexistente")
                End If

            Catch ex As Exception
                MsgBox("SSCC Inexistente")
            End Try


            Try
                LabelSolretorCodArtigo.Text = resultsql("strM2003ArtigoCodigo")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorArmazem.Text = resultsql("strCodArmazem")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorDataSSCC.Text = resultsql("dtmM2003DataRegisto")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorDataValidade.Text = resultsql("strM2003IA_17_DataMaximaValidade")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorDescritivo.Text = resultsql("strM2003ArtigoDescricao")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorEncomenda.Text = resultsql("strM2003IA_402_NumEncomenda")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorEstado.Text = resultsql("strM2003EstadoPalete")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorGTIN.Text = resultsql("strM2003IA_01_GTIN")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorLote.Text = resultsql("strM2003IA_10_Lote")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorQtd.Text = resultsql("fltM2003QuantidadeActual")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorRequezição.Text = resultsql("strM2003IA_400_NumRequesicao")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorSSCC.Text = resultsql("strM2003IA_00_SSCC")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorCodBarSSCC.Text = resultsql("strM2003IA_00_SSCC")
            Catch ex As Exception
            End Try

            Try
                eliminado = resultsql("bitM2003Eliminado")
            Catch ex As Exception
            End Try

            ' The deleted flag decides whether the eliminated notice shows and whether the button
            ' is disabled; it stays False when the flag cannot be read.
            Sqlconnection.Close()
            resultsql.Close()
            If eliminado = True Then
                LabelSolretorEliminado.Visible = True
                button.Enabled = False
            Else
                LabelSolretorEliminado.Visible = False
                button.Enabled = True
            End If


            PanelSolretorEtiqueta.Visible = True

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Same panel fill as the id lookup, but it matches on the SSCC code in the box, passed as a
    ''' parameter.
    ''' </summary>
    Private Sub CarregaSSCCConsulta()
        LabelSolretorEtiNomeEmpresa.Text = NomeEmpresa
        Dim eliminado As Boolean = False
        Try
            Dim Sqlconnection As New SqlClient.SqlConnection(conecçao)
            Sqlconnection.Open()
            Dim sqlcomand As SqlClient.SqlCommand
            sqlcomand = New SqlClient.SqlCommand("select strM2003IA_00_SSCC, strM2003ArtigoCodigo, strM2003ArtigoDescricao, fltM2003QuantidadeActual,dtmM2003DataRegisto,strM2003IA_17_DataMaximaValidade,strM2003IA_402_NumEncomenda,strM2003IA_400_NumRequesicao,strM2003IA_10_Lote,strM2003IA_01_GTIN,strM2003EstadoPalete,strCodArmazem,bitM2003Eliminado  from USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = @sscc", Sqlconnection)
            sqlcomand.Parameters.AddWithValue("@sscc", TextBoxSolretorSSCCConsulta.Text)
            Dim resultsql As SqlClient.SqlDataReader
            resultsql = sqlcomand.ExecuteReader()
            Try
                ' As in the id lookup, a missing SSCC shows the message but still falls through to
                ' the silent field reads and shows the panel with old values.
                If Not resultsql.Read() Then
                    MsgBox("SSCC Inexistente")
                End If

            Catch ex As Exception
                MsgBox("SSCC Inexistente")
            End Try


            Try
                LabelSolretorCodArtigo.Text = resultsql("strM2003ArtigoCodigo")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorArmazem.Text = resultsql("strCodArmazem")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorDataSSCC.Text = resultsql("dtmM2003DataRegisto")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorDataValidade.Text = resultsql("strM2003IA_17_DataMaximaValidade")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorDescritivo.Text = resultsql("strM2003ArtigoDescricao")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorEncomenda.Text = resultsql("strM2003IA_402_NumEncomenda")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorEstado.Text = resultsql("strM2003EstadoPalete")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorGTIN.Text = resultsql("strM2003IA_01_GTIN")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorLote.Text = resultsql("strM2003IA_10_Lote")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorQtd.Text = resultsql("fltM2003QuantidadeActual")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorRequezição.Text = resultsql("strM2003IA_400_NumRequesicao")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorSSCC.Text = resultsql("strM2003IA_00_SSCC")
            Catch ex As Exception
            End Try

            Try
                LabelSolretorCodBarSSCC.Text = resultsql("strM2003IA_00_SSCC")
            Catch ex As Exception
            End Try

            Try
                eliminado = resultsql("bitM2003Eliminado")
            Catch ex As Exception
            End Try

            Sqlconnection.Close()
            resultsql.Close()
            If eliminado = True Then
                LabelSolretorEliminado.Visible = True
                button.Enabled = False
            Else
                LabelSolretorEliminado.Visible = False
                button.Enabled = True
            End If


            PanelSolretorEtiqueta.Visible = True

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Picking an SSCC row stores its code in SSCCAtual and copies it into the consultation, EAN
    ''' and current-SSCC controls before calling CarregaSSCC.
    ''' </summary>
    Private Sub DataGridViewSSCCemStock_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewSSCCemStock.CellClick
        SSCCAtual = DataGridViewSSCCemStock.CurrentRow.Cells("SSCC").Value
        TextBoxSolretorSSCCConsulta.Text = SSCCAtual
        TextBoxSolretorEAN.Text = SSCCAtual
        lbSSCCAtual.Text = SSCCAtual
        CarregaSSCC()

    End Sub


End Class
