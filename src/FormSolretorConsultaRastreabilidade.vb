''' <summary>
''' Looks up traceability for a chosen artigo and lote: upstream rows (montante) and downstream rows
''' (juzante) are read from two database views into two grids, and stock sums come from an SSCC
''' table. The fluxo field picks the path: Button7 sets "Artigo" and loads the artigo list for the
''' working year, and the lote list follows once an artigo is picked, while Button6 sets "Lote" and
''' hides the artigo controls. Button1 and clicks on grid rows all go through Carrega, which checks
''' the combos and then runs the stock loaders and both grid loaders in turn. The grid loaders set
''' cellclickmontante and cellclickjuzante, which decide whether a later row click reloads the form
''' on that row's artigo and lote. Every query opens its own connection from conecçao and reports
''' progress on the main form's ToolStripProgressBar1.
''' </summary>
Public Class FormSolretorConsultaRastreabilidade

    
    ''' <summary>
    ''' Working-year filter for CarregaArtigos. It is kept as a String so that CheckBox1 can replace
    ''' it with "%", which the LIKE comparison in that query matches against any year.
    ''' </summary>
    Dim AnoTrabalho As String = Date.Now.Year()

    'FLUXO
    Dim fluxo As String = "Artigo"

    'CELLCLICK
    Dim cellclickjuzante As Boolean = True
    ''' <summary>
    ''' Set by CarregaMontante and CarregaJuzante after each load. When False, a click on that
    ''' grid's rows is ignored, so rows without usable artigo/lote values cannot start a reload.
    ''' </summary>
    Dim cellclickmontante As Boolean = True

#Region "LoadForm"
    Private Sub FormSolretorVisualizaPaisFilhos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

        'BLOQUEIA COMBOS
        ComboBoxArtigo.Enabled = False
        ComboBoxLote.Enabled = False

    End Sub
#End Region

#Region "CarregaMontanteJuzante"

    ''' <summary>
    ''' Fills the upstream grid for an artigo/lote pair. Both arguments go to LIKE, so Carrega
    ''' passes "%" as the artigo to match every artigo of the lote. Two counters track failed column
    ''' reads per row and later decide which columns are shown and whether row clicks are allowed.
    ''' </summary>
    Private Sub CarregaMontante(ByVal CodArtigo As String, ByVal CodLote As String)
        DataGridViewMontante.Rows.Clear()
        ' NumLinhas counts rows whose CodArtigoMontante read failed, and i counts rows whose
        ' EncomendaFornecedor read failed. Each is compared later with the number of data rows.
        Dim NumLinhas As Integer = 0
        Dim i As Integer = 0
        Try
            Dim Sql As String = "SELECT [CodArtigoMontante] " & _
                ",[DescArtigoMontante] " & _
                ",[LoteArtigoMontante] " & _
                "FROM [View_USR_Solretor2PRI_RastreabilidadeTEMPInternaMontanteLoteArtigo] WHERE [CodArtigo] Like @CodArtigo and [LoteArtigo] Like @CodLote GROUP BY [CodArtigoMontante] ,[DescArtigoMontante] ,[LoteArtigoMontante]"


            FormSolretor0Principal.ToolStripProgressBar1.Value = 30

            Dim conn As New SqlClient.SqlConnection(conecçao)
            conn.Open()

            'selecionar movimentos
            Dim cmd As New SqlClient.SqlCommand(Sql, conn)
            cmd.Parameters.AddWithValue("@CodArtigo", CodArtigo)
            cmd.Parameters.AddWithValue("@CodLote", CodLote)
            Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader

            ' The Do/Loop While NextResult walks every result set the reader returns, and the
            ' inner While reads each row of the current set.
            If reader.HasRows Then
                Do
                    While reader.Read()

                        'CODIGO DO ARTIGO MONTANTE
                        Dim CodArtigoMontante As String
                        ' Each column is read in its own Try, so a missing or unconvertible value
                        ' (for example a DBNull assigned to a String) only affects that field and
                        ' the row is still added.
                        Try
                            CodArtigoMontante = reader.Item("CodArtigoMontante")
                        Catch ex As Exception
                            NumLinhas = NumLinhas + 1
                            ' When the artigo code can't be read, the row shows the artigo
                            ' currently in the combo, and the failure is counted for the
                            ' Lote-column decision below.
                            CodArtigoMontante = ComboBoxArtigo.Text
                        End Try

                        'DESCRIÇÃO DO ARTIGO MONTANTE
                        Dim DescArtigoMontante As String
                        Try
                            DescArtigoMontante = reader.Item("DescArtigoMontante")

                        Catch ex As Exception
                            DescArtigoMontante = TextBoxDesc.Text
                        End Try

                        Dim LoteArtigoMontante As String
                        Try
                            LoteArtigoMontante = reader.Item("LoteArtigoMontante")
                        Catch ex As Exception
                            LoteArtigoMontante = ComboBoxLote.Text
                        End Try

                        'LOTE FORNECEDOR
                        Dim LoteFornecedor As String
                        Try
                            LoteFornecedor = reader.Item("LoteFornecedor")
                        Catch ex As Exception


                        End Try

                        'ENCOMENDA
                        Dim EncomendaFornecedor As String
                        Try
                            EncomendaFornecedor = reader.Item("EncomendaFornecedor")
                        Catch ex As Exception
                            i = i + 1
                        End Try

                        'TIPO DO DOCUMENTO FORNECEDOR
                        Dim TipoDocFornecedor As String
                        Try
                            TipoDocFornecedor = reader.Item("TipoDocFornecedor")
                        Catch ex As Exception


                        End Try

                        'NUMERO DO DOCUMENTO FORNECEDOR
                        Dim NumDocFornecedor As String
                        Try
                            NumDocFornecedor = reader.Item("NumDocFornecedor")
                        Catch ex As Exception

                        End Try

                        'MATRICULA DO FORNECEDOR
                        Dim Matricula As String
                        Try
                            Matricula = reader.Item("Matricula")
                        Catch ex As Exception

                        End Try

                        'CODIGO DO FORNECEDOR
                        Dim CodigoFornecedor As String
                        Try
                            CodigoFornecedor = reader.Item("CodigoFornecedor")
                        Catch ex As Exception

                        End Try

                        'NOME DO FORNECEDOR
                        Dim NomeFornecedor As String
                        Try
                            NomeFornecedor = reader.Item("NomeFornecedor")
                        Catch ex As Exception

                        End Try

                        ' The arguments follow the grid's column order: artigo, description, lote,
                        ' then the seven supplier columns.
                        DataGridViewMontante.Rows.Add(CodArtigoMontante, DescArtigoMontante, LoteArtigoMontante, LoteFornecedor, EncomendaFornecedor, TipoDocFornecedor, NumDocFornecedor, Matricula, CodigoFornecedor, NomeFornecedor)


                        ' VB locals declared without an initializer inside a loop keep their value
                        ' across iterations. Clearing them here stops a failed read from repeating
                        ' the previous row's value, though on the first row a failed read leaves
                        ' Nothing.
                        CodArtigoMontante = ""
                        DescArtigoMontante = ""
                        LoteArtigoMontante = ""
                        LoteFornecedor = ""
                        EncomendaFornecedor = ""
                        TipoDocFornecedor = ""
                        NumDocFornecedor = ""
                        Matricula = ""
                        CodigoFornecedor = ""
                        NomeFornecedor = ""

                    End While
                Loop While reader.NextResult()

                ' Widened before the visibility checks. If the supplier columns are hidden below,
                ' the description column is widened instead.
                DataGridViewMontante.Columns("NomeForn").Width = 450

                ' Rows.Count - 1 leaves out the grid's trailing new-row placeholder. For example,
                ' 4 rows added give Count = 5, so the Lote column is hidden and clicks are
                ' disabled only when all 4 artigo reads failed.
                If NumLinhas = DataGridViewMontante.Rows.Count - 1 Then
                    DataGridViewMontante.Columns("Lote").Visible = False
                    cellclickmontante = False
                Else
                    DataGridViewMontante.Columns("Lote").Visible = True
                    cellclickmontante = True
                End If

                ' Same rule for EncomendaFornecedor failures: if every row failed, the seven
                ' supplier columns are hidden and the description is widened.
                If i = DataGridViewMontante.Rows.Count - 1 Then
                    DataGridViewMontante.Columns("LoteForn").Visible = False
                    DataGridViewMontante.Columns("Encomenda").Visible = False
                    DataGridViewMontante.Columns("TipoDoc").Visible = False
                    DataGridViewMontante.Columns("NumDoc").Visible = False
                    DataGridViewMontante.Columns("Matricula").Visible = False
                    DataGridViewMontante.Columns("CodForn").Visible = False
                    DataGridViewMontante.Columns("NomeForn").Visible = False

                    DataGridViewMontante.Columns("Descricao").Width = 450
                    ' Runs after the NumLinhas check, so in this branch the Lote column ends up
                    ' visible even when that check just hid it.
                    DataGridViewMontante.Columns("Lote").Visible = True
                Else
                    DataGridViewMontante.Columns("LoteForn").Visible = True
                    DataGridViewMontante.Columns("Encomenda").Visible = True
                    DataGridViewMontante.Columns("TipoDoc").Visible = True
                    DataGridViewMontante.Columns("NumDoc").Visible = True
                    DataGridViewMontante.Columns("Matricula").Visible = True
                    DataGridViewMontante.Columns("CodForn").Visible = True
                    DataGridViewMontante.Columns("NomeForn").Visible = True
                End If
            Else
                ' An empty result shows a notice and blocks row clicks. The grid was already
                ' cleared at the start, so nothing from an earlier search remains.
                MsgBox("Sem Montante!", MsgBoxStyle.Information)
                cellclickmontante = False
            End If

            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            reader.Close()
            conn.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message, MsgBoxStyle.Critical)
        End Try
        ' Runs after both success and a caught error, so the progress bar always ends back at
        ' zero.
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
    End Sub

    ''' <summary>
    ''' Fills the downstream grid with the same LIKE filter as CarregaMontante. Some rows are hidden
    ''' as they are added, and NumLinha counts the rows that are not real targets for navigation.
    ''' </summary>
    Private Sub CarregaJuzante(ByVal CodArtigo As String, ByVal CodLote As String)
        DataGridViewJuzante.Rows.Clear()
        ' NumLinha counts rows whose artigo read failed, rows described as "SSCC Misto", and rows
        ' equal to the current artigo/lote. i counts rows whose NumEncomenda read failed.
        Dim NumLinha As Integer = 0
        Dim i As Integer = 0
        Try
            Dim conn As New SqlClient.SqlConnection(conecçao)
            conn.Open()

            Dim Sql As String = "SELECT [CodArtigoJuzante],[DescArtigoJuzante],[LoteArtigoJuzante],[NumEncomenda],[CodigoCliente],[NomeCliente] FROM [View_USR_Solretor2PRI_RastreabilidadeInternaJuzanteLoteArtigo] WHERE [CodArtigo] Like @CodArtigo and [LoteArtigo] Like @CodLote GROUP BY [CodArtigoJuzante],[DescArtigoJuzante],[LoteArtigoJuzante],[NumEncomenda], [CodigoCliente], [NomeCliente]"

            FormSolretor0Principal.ToolStripProgressBar1.Value = 20

            'selecionar movimentos
            Dim cmd As New SqlClient.SqlCommand(Sql, conn)
            cmd.Parameters.AddWithValue("@CodArtigo", CodArtigo)
            cmd.Parameters.AddWithValue("@CodLote", CodLote)
            Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30

            If reader.HasRows Then

                Do
                    While reader.Read()

                        'ARTIGO
                        Dim CodART As String
                        Try
                            CodART = reader.Item("CodArtigoJuzante")
                        Catch ex As Exception
                            NumLinha = NumLinha + 1
                        End Try

                        'DESCRIÇÃO DO ARTIGO
                        Dim DescArtigo As String
                        Try
                            DescArtigo = reader.Item("DescArtigoJuzante")
                            ' A row can be counted twice, for example when it is "SSCC Misto" and
                            ' also matches the current artigo and lote.
                            If DescArtigo = "SSCC Misto" Then
                                NumLinha = NumLinha + 1
                            End If

                        Catch ex As Exception
                        End Try

                        'LOTE DO ARTIGO
                        Dim LoteArtigo As String
                        Try
                            LoteArtigo = reader.Item("LoteArtigoJuzante")
                        Catch ex As Exception
                        End Try

                        ' NUM ENCOMENDA
                        Dim NumEnc As String
                        ' A failed order-number read is counted in i, which later decides whether
                        ' the order/customer columns are shown.
                        Try
                            NumEnc = reader.Item("NumEncomenda")
                        Catch ex As Exception
                            i = i + 1
                        End Try

                        'COD CLIENTE
                        Dim CodCli As String
                        Try
                            CodCli = reader.Item("CodigoCliente")
                        Catch ex As Exception
                        End Try

                        'NOME CLIENTE
                        Dim NomeCli As String
                        Try
                            NomeCli = reader.Item("NomeCliente")
                        Catch ex As Exception
                        End Try

                        DataGridViewJuzante.Rows.Add(CodART, DescArtigo, LoteArtigo, NumEnc, CodCli, NomeCli)

                        ' Rows.Count - 2 is the row just added, since the last grid row is the
                        ' new-row placeholder. Artigo "0" with no customer is hidden from view but
                        ' still counted in Rows.Count.
                        If CodART = "0" And CodCli = "" Then
                            DataGridViewJuzante.Rows(DataGridViewJuzante.Rows.Count - 2).Visible = False
                        End If
                        ' A row that points back to the artigo and lote being viewed is hidden and
                        ' counted, so a result made only of such rows disables navigation.
                        If CodART = ComboBoxArtigo.Text And LoteArtigo = ComboBoxLote.Text Then
                            DataGridViewJuzante.Rows(DataGridViewJuzante.Rows.Count - 2).Visible = False
                            NumLinha = NumLinha + 1
                        End If
                        CodART = ""
                        DescArtigo = ""
                        LoteArtigo = ""
                        NumEnc = ""
                        CodCli = ""
                        NomeCli = ""

                    End While
                Loop While reader.NextResult()

                ' When every data row was counted in NumLinha (for example 3 added, Count = 4,
                ' NumLinha = 3), the artigo, description and lote columns are hidden and clicks
                ' are disabled.
                If NumLinha = DataGridViewJuzante.Rows.Count - 1 Then
                    DataGridViewJuzante.Columns("Art").Visible = False
                    DataGridViewJuzante.Columns("Desc").Visible = False
                    DataGridViewJuzante.Columns("LoteDestino").Visible = False

                    DataGridViewJuzante.Columns("NomeCliente").Width = 450

                    cellclickjuzante = False
                Else
                    DataGridViewJuzante.Columns("Art").Visible = True
                    DataGridViewJuzante.Columns("Desc").Visible = True
                    DataGridViewJuzante.Columns("LoteDestino").Visible = True
                    cellclickjuzante = True
                End If

                ' If no row had a readable order number, the order and customer columns are hidden
                ' and the description column is widened.
                If i = DataGridViewJuzante.Rows.Count - 1 Then
                    DataGridViewJuzante.Columns("NumEncomenda").Visible = False
                    DataGridViewJuzante.Columns("CodCliente").Visible = False
                    DataGridViewJuzante.Columns("NomeCliente").Visible = False

                    DataGridViewJuzante.Columns("Desc").Width = 450
                Else
                    DataGridViewJuzante.Columns("NumEncomenda").Visible = True
                    DataGridViewJuzante.Columns("CodCliente").Visible = True
                    DataGridViewJuzante.Columns("NomeCliente").Visible = True
                End If

            Else
                ' No downstream rows: a notice is shown and clicks on this grid are blocked.
                MsgBox("Sem Juzante!", MsgBoxStyle.Information)
                cellclickjuzante = False
            End If

            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            reader.Close()
            conn.Close()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message, MsgBoxStyle.Critical)
        End Try
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
    End Sub

#End Region

#Region "CarregaLoteArtigoStock"

    ''' <summary>
    ''' Shows the summed current quantity of all SSCC records for a lote. With no matching row, Read
    ''' returns False, the Item access throws and is caught, and the text box keeps its previous
    ''' value.
    ''' </summary>
    Public Sub CarregaQtdLote(ByVal Lote As String)
        Try
            Dim conn As New SqlClient.SqlConnection(conecçao)
            Dim sql As String = "SELECT SUM([fltM2003QuantidadeActual]) as 'Qtd.Lote' FROM [USR_Solretor2_M2003_SSCC_Cab] WHERE [strM2003IA_10_Lote] = @Lote GROUP BY [strM2003IA_10_Lote]"
            conn.Open()
            'selecionar movimentos
            Dim cmd As New SqlClient.SqlCommand(sql, conn)
            cmd.Parameters.AddWithValue("@Lote", Lote)
            Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader
            ' The GROUP BY on the lote gives at most one row, so a single Read is enough.
            reader.Read()
            Try

                TextBoxStockLote.Text = reader.Item("Qtd.Lote")

            Catch ex As Exception

            End Try

            reader.Close()
            conn.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sums the quantity for one artigo within one lote and shows the artigo's description. It uses
    ''' exact equality, so unlike the grid loaders it does not treat "%" as a wildcard.
    ''' </summary>
    Public Sub CarregaQtdArtigo(ByVal Artigo As String, ByVal Lote As String)
        Try
            Dim conn As New SqlClient.SqlConnection(conecçao)
            Dim sql As String = "SELECT SUM([fltM2003QuantidadeActual]) as 'Qtd.Artigo', " + _
            "[strM2003ArtigoDescricao] FROM [USR_Solretor2_M2003_SSCC_Cab] WHERE [strM2003ArtigoCodigo] = @Artigo and [strM2003IA_10_Lote] = @Lote GROUP BY [strM2003ArtigoCodigo], [strM2003ArtigoDescricao]"

            conn.Open()
            'selecionar movimentos
            Dim cmd As New SqlClient.SqlCommand(sql, conn)
            cmd.Parameters.AddWithValue("@Artigo", Artigo)
            cmd.Parameters.AddWithValue("@Lote", Lote)
            Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader
            ' The query groups by code and description, so one artigo/lote pair normally yields
            ' one row. Only the first row is read.
            reader.Read()
            Try

                TextBoxStockArtigo.Text = reader.Item("Qtd.Artigo")


            Catch ex As Exception

            End Try

            ' Read separately so that a failure on the quantity still lets the description fill
            ' TextBoxDesc, which CarregaMontante falls back to.
            Try
                TextBoxDesc.Text = reader.Item("strM2003ArtigoDescricao")
            Catch ex As Exception

            End Try


            reader.Close()
            conn.Close()
        Catch ex As Exception

        End Try
    End Sub

#End Region


#Region "Button11 Sair"
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Me.Close()
    End Sub
#End Region

#Region "CheckBox AnoTrabalho"
    ''' <summary>
    ''' Only changes the filter value. The artigo list is rebuilt the next time CarregaArtigos runs,
    ''' which happens when Button7 is pressed.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            AnoTrabalho = Date.Now.Year
        Else
            AnoTrabalho = "%" 'Todos os Anos
        End If
    End Sub

#End Region

#Region "FLUXO LOTE ARTIGO"
    ''' <summary>
    ''' Switches to the lote-only flow: clears both combos, the stock boxes and both grids, hides
    ''' the artigo controls and unlocks the lote combo for typing.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        'Controla qual o fluxo de carregamento
        fluxo = "Lote"
        'Apaga o Combobox Artigo
        ComboBoxArtigo.Text = ""
        'Apaga o Lote
        ComboBoxLote.Text = ""
        TextBoxStockArtigo.Text = ""
        TextBoxStockLote.Text = ""
        DataGridViewJuzante.Rows.Clear()
        DataGridViewMontante.Rows.Clear()

        Label3.Visible = False
        TextBoxDesc.Visible = False
        TextBoxStockArtigo.Visible = False
        ComboBoxArtigo.Visible = False
        Label1.Visible = False
        Label6.Visible = False
        ComboBoxLote.Enabled = True
        Button1.Text = "Carrega Lote"

    End Sub
    ''' <summary>
    ''' Rebuilds the lote list for an artigo. Because of LIKE, wildcard characters typed in the
    ''' artigo combo are honoured. Errors are swallowed, leaving the list cleared or partly filled.
    ''' </summary>
    Private Sub CarregaLotes(ByVal CodArtigo As String)
        ComboBoxLote.Items.Clear()
        Try
            Dim conn As New SqlClient.SqlConnection(conecçao)
            Dim sql As String = "SELECT DISTINCT [strM2005Lote] FROM [USR_Solretor2_M2005_Lotes] WHERE [StrM2005CodArtigo] Like @CodArtigo"

            conn.Open()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20

            'selecionar movimentos
            Dim cmd As New SqlClient.SqlCommand(sql, conn)
            cmd.Parameters.AddWithValue("@CodArtigo", CodArtigo)
            Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            'preenchar a combo com as tabelas
            Do
                Do While reader.Read
                    'com o add() vai acrescentando à combo
                    ComboBoxLote.Items.Add(reader("strM2005Lote"))
                Loop
            Loop While reader.NextResult()
            reader.Close()
            conn.Close()
        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "FLUXO ARTIGO"
    ''' <summary>
    ''' Switches back to the artigo flow: resets the inputs and grids, shows the artigo controls and
    ''' locks the lote combo until an artigo is chosen, then reloads the artigo list.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        'Controla qual o fluxo de carregamento
        fluxo = "Artigo"

        'Apaga o Combobox Artigo
        ComboBoxArtigo.Text = ""
        'Apaga o Lote
        ComboBoxLote.Text = ""
        TextBoxStockArtigo.Text = ""
        TextBoxStockLote.Text = ""
        DataGridViewJuzante.Rows.Clear()
        DataGridViewMontante.Rows.Clear()

        TextBoxStockArtigo.Visible = True
        ComboBoxArtigo.Visible = True
        TextBoxDesc.Visible = True
        Label3.Visible = True
        Label1.Visible = True
        Label6.Visible = True
        ComboBoxLote.Enabled = False
        ComboBoxArtigo.Enabled = True
        Button1.Text = "Carrega Artigos/Lote"

        CarregaArtigos()
    End Sub

    ''' <summary>
    ''' Fills the artigo combo with distinct codes registered in the working year. YEAR() is
    ''' compared with LIKE against AnoTrabalho, so "%" returns codes from every year.
    ''' </summary>
    Private Sub CarregaArtigos()
        ComboBoxArtigo.Items.Clear()
        Try
            Dim conn As New SqlClient.SqlConnection(conecçao)
            Dim sql As String = "SELECT DISTINCT [StrM2005CodArtigo] FROM [USR_Solretor2_M2005_Lotes] WHERE YEAR([dtmM2005DataRegisto]) Like @AnoTrabalho"
            conn.Open()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20

            'selecionar movimentos
            Dim cmd As New SqlClient.SqlCommand(sql, conn)
            cmd.Parameters.AddWithValue("@AnoTrabalho", AnoTrabalho)
            Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            'preenchar a combo com as tabelas
            Do
                Do While reader.Read
                    'com o add() vai acrescentando à combo
                    ComboBoxArtigo.Items.Add(reader("StrM2005CodArtigo"))
                Loop
            Loop While reader.NextResult()
            reader.Close()
            conn.Close()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "CARREGAR"

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Carrega()

    End Sub

    ''' <summary>
    ''' Choosing an artigo clears the lote text, unlocks the lote combo and loads that artigo's
    ''' lotes.
    ''' </summary>
    Private Sub ComboBoxArtigo_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxArtigo.DropDownClosed
        ComboBoxLote.Text = ""
        ComboBoxLote.Enabled = True
        Try
            ' If the dropdown closes with nothing selected, SelectedItem is Nothing, ToString
            ' throws and the catch leaves the lote list as it was.
            CarregaLotes(sender.selecteditem.ToString)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Enter on a typed artigo does the same as choosing one from the list, using the combo text
    ''' instead of the selected item.
    ''' </summary>
    Private Sub ComboBoxArtigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBoxArtigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ComboBoxLote.Text = ""
            ComboBoxLote.Enabled = True
            Try
                CarregaLotes(ComboBoxArtigo.Text)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Follows a downstream row: puts its artigo and lote into the combos, switches to the artigo
    ''' flow and reloads everything for that row.
    ''' </summary>
    Private Sub DataGridViewJuzante_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewJuzante.CellClick
        If cellclickjuzante = True Then
            ' Rows with artigo "0" are skipped.
            If DataGridViewJuzante.CurrentRow.Cells("Art").Value <> "0" Then
                ComboBoxArtigo.Text = DataGridViewJuzante.CurrentRow.Cells("Art").Value
                ComboBoxLote.Text = DataGridViewJuzante.CurrentRow.Cells("LoteDestino").Value
                'Controla qual o fluxo de carregamento
                fluxo = "Artigo"
                TextBoxStockArtigo.Visible = True
                ComboBoxArtigo.Visible = True
                TextBoxDesc.Visible = True
                Label3.Visible = True
                Label1.Visible = True
                Label6.Visible = True
                ComboBoxArtigo.Enabled = True

                Carrega()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The single load path for Button1 and both grid clicks. It checks the combos for the current
    ''' flow and then runs the stock loaders before the grid loaders.
    ''' </summary>
    Private Sub Carrega()
        If fluxo = "Artigo" Then
            ' In the artigo flow both values are required, and an empty one stops the load before
            ' any query runs.
            If ComboBoxArtigo.Text = "" Then
                MsgBox("Artigo não selecionado!")
                Exit Sub
            End If
            If ComboBoxLote.Text = "" Then
                MsgBox("Lote não selecionado!")
                Exit Sub
            End If

            CarregaQtdLote(ComboBoxLote.Text)
            CarregaQtdArtigo(ComboBoxArtigo.Text, ComboBoxLote.Text)
            CarregaJuzante(ComboBoxArtigo.Text, ComboBoxLote.Text)
            CarregaMontante(ComboBoxArtigo.Text, ComboBoxLote.Text)
        ElseIf fluxo = "Lote" Then
            If ComboBoxLote.Text = "" Then
                MsgBox("Lote não selecionado!")
                Exit Sub
            End If
            ' In the lote flow with no artigo typed, the artigo stock lookup is skipped and "%"
            ' makes both grids cover every artigo in the lote.
            If ComboBoxArtigo.Text = "" Then
                CarregaQtdLote(ComboBoxLote.Text)
                CarregaJuzante("%", ComboBoxLote.Text)
                CarregaMontante("%", ComboBoxLote.Text)
            Else
                CarregaQtdLote(ComboBoxLote.Text)
                CarregaQtdArtigo(ComboBoxArtigo.Text, ComboBoxLote.Text)
                CarregaJuzante(ComboBoxArtigo.Text, ComboBoxLote.Text)
                CarregaMontante(ComboBoxArtigo.Text, ComboBoxLote.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows an upstream row the same way as the downstream grid, but without the artigo "0"
    ''' check. Clicks are blocked instead when the last load hid the Lote column or returned no
    ''' rows.
    ''' </summary>
    Private Sub DataGridViewMontante_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewMontante.CellClick
        If cellclickmontante = True Then
            ComboBoxArtigo.Text = DataGridViewMontante.CurrentRow.Cells("Artigo").Value
            ComboBoxLote.Text = DataGridViewMontante.CurrentRow.Cells("Lote").Value
            'Controla qual o fluxo de carregamento
            fluxo = "Artigo"
            TextBoxStockArtigo.Visible = True
            ComboBoxArtigo.Visible = True
            TextBoxDesc.Visible = True
            Label3.Visible = True
            Label1.Visible = True
            Label6.Visible = True
            ComboBoxArtigo.Enabled = True

            Carrega()
        End If
    End Sub

#End Region

End Class
