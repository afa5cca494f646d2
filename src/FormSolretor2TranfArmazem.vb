' Builds a list of pallets (SSCC codes) to move between warehouses and posts each one as a stock
' transfer. Typing or scanning an SSCC loads its header row into the labels, and carregaArmazens
' then fills both the button panel and the shared bindingsource with every warehouse except the
' pallet's origin. Clicking a warehouse button sets the destination and, while the SSCC box still
' holds text, appends the pallet through insereNaGrelha, which also fetches the average cost.
' LimpaGrelha fixes the column order that insereNaGrelha, the grid handlers and btGravar_Click
' read by index.
Imports System.Data.SqlClient
Imports Interop.StdBE800
Imports Interop.GcpBE800
Imports System.Drawing.Imaging
Imports System.Drawing.Printing


Public Class FormSolretor2TranfArmazem
    Dim strErro As String
    Dim strAvisos As String
    ''' <summary>
    ''' Holds the destination warehouse codes; the grid's destination combo column is bound to it,
    ''' so when carregaArmazens clears and refills it, the choices offered in every row change.
    ''' </summary>
    Public bindingsource As New BindingSource
    Private comboBoxCol As New DataGridViewComboBoxColumn

    ''' <summary>
    ''' The save button is wired here with AddHandler, because btGravar_Click carries no Handles
    ''' clause.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler btGravar.Click, AddressOf btGravar_Click
    End Sub


    ''' <summary>
    ''' Errors from loading warehouses and building the grid are swallowed, so the form still opens
    ''' maximised when either fails.
    ''' </summary>
    Private Sub FormSolretor2TranfArmazem_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized
        Try
            carregaArmazens()
        Catch ex As Exception

        End Try
        Try
            LimpaGrelha()
        Catch ex As Exception

        End Try

        LabelSolretorCodArtigo.Text = "" : LabelSolretorQuantidade.Text = ""
    End Sub


    Private Sub TextBoxSSCC_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxSSCC.KeyDown
        ' Runs on every key, not only Enter, so each keystroke clears the loaded pallet details
        ' and the warehouse buttons until Enter loads them again.
        Limpavalores()
        If e.KeyCode = Keys.Enter Then
            Dim idSSCC As Integer
            ' Input of up to 11 characters that parses as an Integer is taken as the header's
            ' internal id. Input of 18 or more characters is treated as a barcode whose last 18
            ' characters are the SSCC; for example, a 20-character scan keeps characters 3 to 20.
            ' Lengths 12 to 17 load nothing.
            If Len(TextBoxSSCC.Text) <= 11 AndAlso Integer.TryParse(TextBoxSSCC.Text, idSSCC) Then
                CarregaSSCCByID(idSSCC)
            End If

            If Len(TextBoxSSCC.Text) >= 18 Then
                CarregaSSCC(Microsoft.VisualBasic.Right(TextBoxSSCC.Text, 18))
            End If
        End If


    End Sub
    ''' <summary>
    ''' Reads one header row by id into the labels, including lbSSCC from the stored SSCC. It then
    ''' rebuilds the warehouse list, which needs the origin label just set.
    ''' </summary>
    Private Sub CarregaSSCCByID(ID As Integer)
        Try


            Dim StrSQL As String
            Dim sqlconn2 As SqlConnection
            Dim sqlcmd2 As SqlCommand
            Dim dados2 As SqlDataReader
            StrSQL = "select strM2003IA_00_SSCC,strM2003ArtigoDescricao, strM2003ArtigoCodigo, fltM2003QuantidadeActual,strM2003IA_10_Lote,strCodArmazem " & _
                     " from USR_Solretor2_M2003_SSCC_Cab where [intM2003IdCabSSCC] = @ID"
            sqlconn2 = New SqlConnection(Class_SolretorGlobais.conecçao)
            sqlconn2.Open()
            sqlcmd2 = New SqlCommand(StrSQL, sqlconn2)
            sqlcmd2.Parameters.AddWithValue("@ID", ID)
            dados2 = sqlcmd2.ExecuteReader

            Dim Sair As Boolean = False

            ' The result of Read is not checked. When no row matches, every field read below
            ' throws and is skipped, so those labels stay as Limpavalores left them (empty).
            dados2.Read() : Sair = True

            Try : lbSSCC.Text = dados2("strM2003IA_00_SSCC") : Catch ex As Exception : End Try
            Try : LabelSolretorLote.Text = dados2("strM2003IA_10_Lote") : Catch ex As Exception : End Try
            Try : LabelDescArtigo.Text = dados2("strM2003ArtigoDescricao") : Catch ex As Exception : End Try
            Try : LabelSolretorQuantidade.Text = dados2("fltM2003QuantidadeActual") : Catch ex As Exception : End Try
            Try : LabelSolretorArmazemOrigem.Text = dados2("strCodArmazem") : Catch ex As Exception : End Try
            Try : LabelSolretorCodArtigo.Text = dados2("strM2003ArtigoCodigo") : Catch ex As Exception : End Try

            sqlconn2.Close()
            dados2.Close()


            ' Must run after LabelSolretorArmazemOrigem is set, because carregaArmazens leaves the
            ' origin warehouse out of the buttons and the combo list.
            carregaArmazens()

        Catch ERR As Exception
            MsgBox("ERROR " & ERR.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same load as CarregaSSCCByID, but keyed by the SSCC text. lbSSCC takes the passed value
    ''' rather than the stored column.
    ''' </summary>
    Private Sub CarregaSSCC(SSCC As String)
        Try


            Dim StrSQL As String
            Dim sqlconn2 As SqlConnection
            Dim sqlcmd2 As SqlCommand
            Dim dados2 As SqlDataReader
            StrSQL = "select strM2003IA_00_SSCC,strM2003ArtigoDescricao, strM2003ArtigoCodigo, fltM2003QuantidadeActual,strM2003IA_10_Lote,strCodArmazem " & _
                     " from USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = @SSCC"
            sqlconn2 = New SqlConnection(Class_SolretorGlobais.conecçao)
            sqlconn2.Open()
            sqlcmd2 = New SqlCommand(StrSQL, sqlconn2)
            sqlcmd2.Parameters.AddWithValue("@SSCC", SSCC)
            dados2 = sqlcmd2.ExecuteReader

            Dim Sair As Boolean = False

            dados2.Read() : Sair = True

            Try : LabelSolretorLote.Text = dados2("strM2003IA_10_Lote") : Catch ex As Exception : End Try
            Try : LabelDescArtigo.Text = dados2("strM2003ArtigoDescricao") : Catch ex As Exception : End Try
            Try : LabelSolretorQuantidade.Text = dados2("fltM2003QuantidadeActual") : Catch ex As Exception : End Try
            Try : LabelSolretorArmazemOrigem.Text = dados2("strCodArmazem") : Catch ex As Exception : End Try
            Try : LabelSolretorCodArtigo.Text = dados2("strM2003ArtigoCodigo") : Catch ex As Exception : End Try

            sqlconn2.Close()
            dados2.Close()

            ' Set from the argument, so lbSSCC is filled even when no header row matched and the
            ' other labels are empty.
            lbSSCC.Text = SSCC
            carregaArmazens()

        Catch ERR As Exception
            MsgBox("ERROR " & ERR.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fetches the average cost, then scans the grid for a row whose SSCC equals lbSSCC. A
    ''' duplicate is highlighted green, a message is shown and nothing is added. Otherwise one row
    ''' is appended in LimpaGrelha's column order, with the cost last.
    ''' </summary>
    Private Sub insereNaGrelha()
        Dim custo As Double
        ' custo starts at 0 and stays 0 when the article has no row in the price view, because
        ' CarregaArtigoSap assigns it only on a successful read.
        CarregaArtigoSap(LabelSolretorCodArtigo.Text, custo)
        ' Resets every row to beige, so only the duplicate found in this call, if any, ends up
        ' green.
        LimpaCorDGView()
        For Each row As DataGridViewRow In DataGridViewSSCCTransferir.Rows()
            If Not row.IsNewRow Then
                If row.Cells(0).Value = lbSSCC.Text Then
                    MsgBox("O SSCC que pretende transferir já se encontra na Lista de Transferencias!", MsgBoxStyle.Exclamation, tituloMensagem)
                    row.DefaultCellStyle.BackColor = Color.SpringGreen
                    Dim rowIndex = row.Index
                    Return
                Else
                    row.DefaultCellStyle.BackColor = Color.Beige
                End If
            End If
        Next

        ' Values are positional: SSCC, origin, destination, article, description, lot, quantity
        ' (label text) and cost.
        DataGridViewSSCCTransferir.Rows.Add(lbSSCC.Text, LabelSolretorArmazemOrigem.Text, LabelSolretorArmazemDestino.Text, LabelSolretorCodArtigo.Text, LabelDescArtigo.Text, LabelSolretorLote.Text, LabelSolretorQuantidade.Text, custo)

        ' Finds the just-added row by its SSCC and sets its colour and destination cell again from
        ' the label.
        For Each row As DataGridViewRow In DataGridViewSSCCTransferir.Rows()
            If Not row.IsNewRow Then
                If row.Cells(0).Value = lbSSCC.Text Then
                    row.DefaultCellStyle.BackColor = Color.Beige
                    row.Cells(2).Value = LabelSolretorArmazemDestino.Text
                End If
            End If
        Next

    End Sub
    Private Sub LimpaCorDGView()
        For Each row As DataGridViewRow In DataGridViewSSCCTransferir.Rows()
            If Not row.IsNewRow Then
                row.DefaultCellStyle.BackColor = Color.Beige
            End If
        Next
    End Sub
    ''' <summary>
    ''' Rebuilding the columns also drops every row, so the pending list is lost. Other methods read
    ''' the resulting order by index: 0 SSCC, 1 origin, 2 destination combo, 3 article, 4
    ''' description, 5 lot, 6 quantity, 7 cost.
    ''' </summary>
    Private Sub LimpaGrelha()
        DataGridViewSSCCTransferir.Columns.Clear()
        DataGridViewSSCCTransferir.Columns.Add("SSCC", "sscc")
        DataGridViewSSCCTransferir.Columns.Add("ArmOrigem", "Arm Origem")

        ' A local combo column, separate from the comboBoxCol field; its items come from
        ' bindingsource.
        Dim comboBoxCol As New DataGridViewComboBoxColumn

        comboBoxCol.HeaderText = "Arm Destino"
        comboBoxCol.DataSource = bindingsource
        DataGridViewSSCCTransferir.Columns.Add(comboBoxCol)


        DataGridViewSSCCTransferir.Columns.Add("CodArtigo", "Codigo Artigo")
        DataGridViewSSCCTransferir.Columns.Add("Desc", "Descrição Artigo")
        DataGridViewSSCCTransferir.Columns.Add("Lote", "Lote")
        DataGridViewSSCCTransferir.Columns.Add("Qtd", "Qtd")
        DataGridViewSSCCTransferir.Columns.Add("Custo", "PCM")
        DataGridViewSSCCTransferir.Columns("Lote").Width = 130
        DataGridViewSSCCTransferir.Columns("SSCC").Width = 130
        DataGridViewSSCCTransferir.Columns("ArmOrigem").Width = 70
        DataGridViewSSCCTransferir.Columns("CodArtigo").Width = 70
        DataGridViewSSCCTransferir.Columns("Desc").Width = 200
        DataGridViewSSCCTransferir.Columns("Qtd").Width = 70
        DataGridViewSSCCTransferir.Columns("Custo").Width = 70

        TextBoxSSCC.Text = ""


    End Sub

    Private WithEvents dgvCombo As DataGridViewComboBoxEditingControl
    ''' <summary>
    ''' Copies the current row's destination cell (column 2) into the destination label.
    ''' </summary>
    Private Sub dgvCombo_SelectedIndexChange(ByVal sender As Object, ByVal e As EventArgs)
        Dim currentRowidx As Integer = DataGridViewSSCCTransferir.CurrentRow.Index
        LabelSolretorArmazemDestino.Text = DataGridViewSSCCTransferir.Rows.Item(currentRowidx).Cells(2).Value
    End Sub


    ''' <summary>
    ''' Reads PCMedio from the price view. The filter uses LabelSolretorCodArtigo.Text, which is
    ''' also what insereNaGrelha passes as codArtigo. The method then rebuilds the warehouse
    ''' buttons.
    ''' </summary>
    Private Sub CarregaArtigoSap(ByVal codArtigo As String, ByRef custo As Double)
        Dim strSQL As String
        Dim sqlcmd As SqlCommand
        Dim sqlconn As SqlConnection
        Dim dados As SqlDataReader


        strSQL = "select * from View_USR_Solretor2PRI_ConsultaArtigoPrecoMedio where Artigo=@Artigo"
        sqlconn = New SqlConnection(conecçao)
        sqlconn.Open()
        sqlcmd = New SqlCommand(strSQL, sqlconn)
        sqlcmd.Parameters.AddWithValue("@Artigo", LabelSolretorCodArtigo.Text)
        dados = sqlcmd.ExecuteReader
        dados.Read()

        Try : custo = dados("PCMedio") : Catch ex As Exception : End Try
        dados.Close() : sqlconn.Close()
        ' This rebuilds the warehouse panel while insereNaGrelha is running, that is, inside the
        ' warehouse button click that started it.
        carregaArmazens()

    End Sub

    ''' <summary>
    ''' Clears the button panel and bindingsource, then refills both from the warehouse view,
    ''' skipping the warehouse equal to the origin label. With an empty origin label every warehouse
    ''' is offered. Each button's Tag carries the code that respondebotoesArmazem uses.
    ''' </summary>
    Private Sub carregaArmazens()
        Dim strSQL As String, armazem As String = String.Empty, Descricao As String = String.Empty
        Dim sqlcmd As SqlCommand, Contador As Integer = 0, IdReceita As Integer = 0
        Dim sqlconn As SqlConnection, X As Integer = 0
        Dim dados As SqlDataReader
        FlowLayoutPanelArmazens.Controls.Clear()
        bindingsource.Clear()
        strSQL = "select * from View_USR_Solretor2PRI_Armazens"
        sqlconn = New SqlConnection(conecçao)
        sqlconn.Open()
        sqlcmd = New SqlCommand(strSQL, sqlconn)
        dados = sqlcmd.ExecuteReader

        Try
            ' A read error ends the loop with a message; buttons and combo items already added
            ' remain.
            While dados.Read

                ' CRIAR UM BOTAO

                Dim Butao As New Button

                armazem = dados("Armazem")
                Descricao = dados("Descricao")

                ' For example, with origin A1 loaded, view rows A1, A2 and A3 give buttons and
                ' combo items only for A2 and A3.
                If armazem = LabelSolretorArmazemOrigem.Text Then

                Else
                    bindingsource.Add(armazem)

                    Butao.Text = armazem & " - " & Descricao
                    Butao.Tag = armazem
                    Butao.Width = 140
                    Butao.Height = 50
                    Butao.FlatAppearance.BorderSize = 0
                    Butao.FlatStyle = FlatStyle.Popup


                    Butao.BackColor = System.Drawing.Color.LightGray

                    Me.FlowLayoutPanelArmazens.Controls.Add(Butao)
                    AddHandler Butao.Click, AddressOf respondebotoesArmazem
                End If

            End While
        Catch ex As Exception
            MsgBox("ERROR " & ex.Message)
        End Try
        FormSolretor0Principal.ToolStripProgressBar1.Value = 100
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0

    End Sub


    ''' <summary>
    ''' The button's Tag becomes the destination. A row is added only when the SSCC box is not
    ''' empty, and the box is then cleared, so clicking a second warehouse without a new scan
    ''' changes the label but adds nothing.
    ''' </summary>
    Private Sub respondebotoesArmazem(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Butao As Button
        Butao = CType(sender, Button)
        LabelSolretorArmazemDestino.Text = Butao.Tag
        If TextBoxSSCC.Text <> "" Then
            insereNaGrelha()
        End If
        TextBoxSSCC.Text = "" : TextBoxSSCC.Focus()
    End Sub

    Private Sub TextBoxSSCC_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    ''' <summary>
    ''' Clears the box and, when the global Teclado flag is set, opens the keyboard form modally.
    ''' </summary>
    Private Sub TextBoxSSCC_MouseDoubleClick(sender As Object, e As MouseEventArgs)
        TextBoxSSCC.Text = ""

        If Teclado = True Then
            Dim frm As New FormSolretor2Keyboard
            frm.ShowDialog()
        End If

    End Sub

    Private Sub TextBoxSSCC_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Resets the grid, which drops any pending rows, and clears the pallet labels.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        LimpaGrelha()
        Limpavalores()
    End Sub

    ''' <summary>
    ''' Also removes the warehouse buttons; they return only when an SSCC is loaded.
    ''' </summary>
    Private Sub Limpavalores()
        LabelDescArtigo.Text = "" : LabelSolretorQuantidade.Text = "" : LabelSolretorLote.Text = ""
        LabelSolretorCusto.Text = ""
        LabelSolretorArmazemOrigem.Text = "" : LabelDescArtigo.Text = "" : LabelSolretorArmazemDestino.Text = ""
        LabelSolretorCodArtigo.Text = "" : lbSSCC.Text = "" : FlowLayoutPanelArmazens.Controls.Clear()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' "Grava Para SAP": each pallet of the list goes from its warehouse to its row's destination
    ''' through one SAP stock transfer of the row's article, lot and quantity (the pallet's stock
    ''' when the row shows none), then the pallet takes the destination warehouse and leaves the
    ''' list. A row with no destination, or one that SAP refuses, stops the saving there with a
    ''' message; the rows before it stay saved.
    ''' </summary>
    Private Sub btGravar_Click(sender As Object, e As EventArgs)
        ' Loops over a copied list so rows can be removed from the grid inside the loop. A row is
        ' removed only after both its transfer and its header update have run, so rows still in
        ' the grid after a stop are the ones not yet saved.
        For Each row As DataGridViewRow In DataGridViewSSCCTransferir.Rows.Cast(Of DataGridViewRow).ToList()
            If row.IsNewRow Then Continue For
            ' Concatenating with "" turns Nothing cell values into empty strings.
            Dim sscc As String = "" & row.Cells(0).Value, destino As String = "" & row.Cells(2).Value
            If destino = "" Then
                MsgBox("Indique o Armazém de destino do SSCC " & sscc & ".", MsgBoxStyle.Exclamation, tituloMensagem)
                Exit Sub
            End If
            Using con As New SqlConnection(conecçao)
                con.Open()
                Dim cmd As New SqlCommand("SELECT fltM2003QtdActual FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @sscc", con)
                cmd.Parameters.AddWithValue("@sscc", sscc)
                Dim qtd As Double
                ' The grid quantity is used when it parses to a non-zero number; otherwise the
                ' header quantity is read. For example, an empty cell fails TryParse and the
                ' stored quantity is used, and Val turns a missing header row into 0.
                If Not Double.TryParse("" & row.Cells(6).Value, qtd) OrElse qtd = 0 Then qtd = Val("" & cmd.ExecuteScalar())
                ' Each pallet becomes one document with a single line; its batch quantity equals
                ' the line quantity, and the lot is uppercased.
                Dim transf As SAPbobsCOM.StockTransfer = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oStockTransfer)
                transf.FromWarehouse = "" & row.Cells(1).Value
                transf.Comments = "Transferência de Armazém Be-Trace - SSCC: " & sscc
                transf.UserFields.Fields.Item("U_MG_CodUser").Value = GlobalUtilizador
                transf.Lines.ItemCode = "" & row.Cells(3).Value
                transf.Lines.WarehouseCode = destino
                transf.Lines.Quantity = qtd
                transf.Lines.BatchNumbers.BatchNumber = UCase("" & row.Cells(5).Value)
                transf.Lines.BatchNumbers.Quantity = qtd
                ' Add returns 0 on success. Any other value shows the company's last error and
                ' stops, leaving this row and the later ones in the grid and their headers
                ' unchanged.
                If transf.Add() <> 0 Then
                    MsgBox("Erro ao transferir o SSCC " & sscc & ":" & vbNewLine & oCompany.GetLastErrorDescription(), MsgBoxStyle.Critical, "SAP")
                    Exit Sub
                End If
                ' Reuses the command, so @sscc from the select is still bound; only the three new
                ' parameters are added.
                cmd.CommandText = "UPDATE USR_Solretor2_M2003_SSCC_Cab SET strCodArmazem = @destino, dtmM2003DataAlteracao = @data, strM2003UserAlteracao = @user WHERE strM2003IA_00_SSCC = @sscc"
                cmd.Parameters.AddWithValue("@destino", destino)
                cmd.Parameters.AddWithValue("@data", Now)
                cmd.Parameters.AddWithValue("@user", GlobalUtilizador)
                cmd.ExecuteNonQuery()
            End Using
            DataGridViewSSCCTransferir.Rows.Remove(row)
        Next
    End Sub

    ''' <summary>
    ''' Copies the clicked row's destination cell into the destination label.
    ''' </summary>
    Private Sub DataGridViewSSCCTransferir_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewSSCCTransferir.CellClick
        LabelSolretorArmazemDestino.Text = DataGridViewSSCCTransferir.CurrentRow.Cells(2).Value

    End Sub


End Class
