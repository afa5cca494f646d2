' Drives a stock lookup screen, using form labels as the shared state between steps. A
' 13-character entry searches items by barcode through the SAP recordset and shows the matches as
' buttons in a dialog. A 20-character entry loads one SSCC directly. Picking an item fills
' warehouse buttons; a warehouse button fills SSCC buttons; an SSCC button fills the detail
' labels. Each query reads LabelSolretorArtigoCodigo or LabelSolretorSsccActual as its parameter,
' so these labels must be set before each call. Each load moves the main form's progress bar
' through 20, 30 and 100, then back to 0, and discards any exception.
Imports System.Data.SqlClient
Public Class FormSolretorConsultaStock
    'Rotina de limpeza e inicialização do painel de consulta de stock
    Public Sub limpa()
        ' Resets both button panels and every detail label. The two stock labels get the number 0,
        ' which is implicitly converted to the text "0".
        FlowLayoutPanelArmazens.Controls.Clear()
        FlowLayoutPanelSolretorSSCCEmStock.Controls.Clear()
        LabelSolretorArtigoCodigo.Text = ""
        LabelSolretorArtigoDescricao.Text = ""
        LabelSolretorStockActual.Text = 0
        LabelSolretorStockActualSSCC.Text = 0
        LabelSolretorArtigoLote.Text = ""
        LabelSolretorSsccActual.Text = ""
        LabelSolretorArtigoCodigo.Text = ""
        LabelSolretorDataProducao.Text = ""
        LabelSolretorDtValidade.Text = ""

    End Sub
    'Rotina de consulta em SQL para carregar painel de informacoes do item (SSCC e Lote) 
    Public Sub CarregaSSCC()
        Try
            Dim mysqlCommand As SqlCommand
            ' conecçao is the shared connection string. Each routine opens its own connection and
            ' closes it at the end of the Try block.
            Dim box_da_conecao As New SqlConnection(conecçao)
            Dim dr As SqlDataReader
            box_da_conecao.Open()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20
            ' Unlike the warehouse and SSCC queries, which use USR_Solretor2sap_View_SSCCEmStock,
            ' this reads from USR_Solretor2_View_SSCCEmStock.
            mysqlCommand = New SqlCommand("select strM2003IA_00_SSCC, strM2003ArtigoCodigo,strM2003ArtigoDescricao,strM2003IA_10_Lote, fltM2003QtdActual,strM2003IA_11_DataProducao,strM2003IA_15_DataMinimaValidade from USR_Solretor2_View_SSCCEmStock  where strM2003IA_00_SSCC = @sscc ", box_da_conecao)
            ' This matches on the label text, so callers must set LabelSolretorSsccActual before
            ' calling.
            mysqlCommand.Parameters.AddWithValue("@sscc", LabelSolretorSsccActual.Text)
            dr = mysqlCommand.ExecuteReader()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30

            ' Only the first row is read. If there is no row, each field access below throws and
            ' is caught by its own Try, so the labels keep their previous text.
            dr.Read()
            Try
                ' Each column has its own Try so that one failing column does not stop the rest.
                ' CStr on a DBNull value throws, which leaves only that label unchanged.
                LabelSolretorArtigoCodigo.Text = CStr(dr("strM2003ArtigoCodigo"))
            Catch ex As Exception

            End Try
            Try
                ' Replaces the label with the SSCC as stored in the view.
                LabelSolretorSsccActual.Text = CStr(dr("strM2003IA_00_SSCC"))
            Catch ex As Exception
            End Try

            Try
                LabelSolretorDataProducao.Text = CStr(dr("strM2003IA_11_DataProducao"))
            Catch ex As Exception
            End Try
            Try
                LabelSolretorDtValidade.Text = CStr(dr("strM2003IA_15_DataMinimaValidade"))
            Catch ex As Exception
            End Try
            Try
                LabelSolretorArtigoDescricao.Text = CStr(dr("strM2003ArtigoDescricao"))
            Catch ex As Exception
            End Try
            Try
                LabelSolretorStockActualSSCC.Text = CStr(dr("fltM2003QtdActual"))
            Catch ex As Exception
            End Try
            Try
                LabelSolretorArtigoLote.Text = CStr(dr("strM2003IA_10_Lote"))
            Catch ex As Exception
            End Try
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            dr.Close()
            box_da_conecao.Close()
        Catch ex As Exception
        End Try
        ' Placed after the outer Catch, so the progress bar is reset whether the load succeeded or
        ' failed.
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
    End Sub
    'Rotina que devolve o artigo escolhido, fecha o formulário FormSolretor2ArtigosEAN e actualiza os armazéns
    Private Sub respondebotoesArtigosEAN2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The Tag holds the item code assigned when the barcode results were built.
        Dim Botaoteste As Button = sender
        LabelSolretorArtigoCodigo.Text = Botaoteste.Tag
        ' Closing the dialog ends the ShowDialog call in the EAN key handler, and that handler
        ' then clears the text box.
        FormSolretor2ArtigosEAN.Close()
        actualizaBotoesArmazem()
    End Sub
    'Rotina que carrega os botões de cada armazém com os seus respectivos stocks , porém só com artigos SSCC (USR_Solretor2sap_View_SSCCEmStock)
    Private Sub actualizaBotoesArmazem()
        Try
            FlowLayoutPanelArmazens.Controls.Clear()
            FlowLayoutPanelSolretorSSCCEmStock.Controls.Clear()
            LabelSolretorStockActual.Text = 0

            Dim strArmazen, strArtigo As String
            Dim stock As Double
            Dim mysqlCommand As SqlCommand
            Dim box_da_conecao As New SqlConnection(conecçao)
            Dim dr As SqlDataReader

            box_da_conecao.Open()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20
            ' Sums quantities per warehouse for the item and keeps only groups whose total is
            ' above zero. For example, a warehouse holding rows of 5 and -5 totals 0 and gets no
            ' button.
            mysqlCommand = New SqlCommand("select strCodArmazem,strM2003ArtigoCodigo,strM2003ArtigoDescricao, SUM(dbo.USR_Solretor2sap_View_SSCCEmStock.fltM2003QtdActual) AS stock from USR_Solretor2sap_View_SSCCEmStock  Group by strCodArmazem, strM2003ArtigoCodigo, strM2003ArtigoDescricao having (SUM(dbo.USR_Solretor2sap_View_SSCCEmStock.fltM2003QtdActual) > 0) and strM2003ArtigoCodigo = @artigo", box_da_conecao)
            mysqlCommand.Parameters.AddWithValue("@artigo", LabelSolretorArtigoCodigo.Text)
            dr = mysqlCommand.ExecuteReader()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            ' Walks every result set the reader returns. A single select yields one.
            Do
                While dr.Read()
                    strArmazen = String.Empty
                    strArtigo = String.Empty
                    stock = 0
                    ' Every pass reads the same columns, so after the loop the variables hold the
                    ' current row's values.
                    For i As Integer = 0 To dr.FieldCount - 1
                        strArmazen = dr("strCodArmazem")
                        strArtigo = dr("strM2003ArtigoDescricao")
                        stock = CDbl(dr("stock"))
                        LabelSolretorArtigoDescricao.Text = strArtigo
                    Next
                    ' VB's + with a string and a number adds numerically. With totals 12.5 and 7,
                    ' the label goes from "0" to 12.5 to 19.5, giving the item's total across the
                    ' warehouses shown.
                    LabelSolretorStockActual.Text = LabelSolretorStockActual.Text + stock
                    Dim Botao As New Button
                    ' The Tag carries the warehouse code to respondebotoesArmazens, which passes
                    ' it to actualizaBotoesSSCC.
                    Botao.Tag = strArmazen
                    Botao.Text = strArmazen & vbCrLf & " Stock: " & stock
                    Botao.Width = 150
                    Botao.Height = 50
                    ' Warehouse codes starting with "NC" are drawn orange, and all others are
                    ' drawn WhiteSmoke.
                    If Strings.Left(CStr(dr("strCodArmazem")), 2) = "NC" Then
                        Botao.BackColor = System.Drawing.Color.Orange
                    Else
                        Botao.BackColor = System.Drawing.Color.WhiteSmoke
                    End If
                    FlowLayoutPanelArmazens.Controls.Add(Botao)
                    AddHandler Botao.Click, AddressOf respondebotoesArmazens
                End While
            Loop While dr.NextResult()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            dr.Close()
            box_da_conecao.Close()
        Catch ex As Exception
        End Try
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
    End Sub
    'Rotina de mudança para SSCC naqueles armazéns
    Private Sub respondebotoesArmazens(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Botaoteste As Button = sender
        actualizaBotoesSSCC(Botaoteste.Tag)
    End Sub
    'Rotina que carrega os botões de cada Artigo de cada armazém com os seus respectivos stocks
    Private Sub actualizaBotoesSSCC(ByVal Armazem As String)

        Try

            Dim strSSCC, strArtigo As String

            Dim mysqlCommand As SqlCommand
            Dim box_da_conecao As New SqlConnection(conecçao)
            Dim dr As SqlDataReader

            ' Only the SSCC panel is cleared, so the warehouse buttons stay visible and another
            ' warehouse can be chosen.
            FlowLayoutPanelSolretorSSCCEmStock.Controls.Clear()
            box_da_conecao.Open()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20
            mysqlCommand = New SqlCommand("select strM2003IA_00_SSCC, strM2003ArtigoCodigo,strM2003IA_10_Lote, fltM2003QtdActual,strCodArmazem from USR_Solretor2sap_View_SSCCEmStock  where strM2003ArtigoCodigo = @artigo and strCodArmazem = @armazem ", box_da_conecao)
            mysqlCommand.Parameters.AddWithValue("@artigo", LabelSolretorArtigoCodigo.Text)
            ' A Nothing warehouse is sent as an empty string, so the query does not receive a null
            ' parameter.
            mysqlCommand.Parameters.AddWithValue("@armazem", If(Armazem, String.Empty))
            dr = mysqlCommand.ExecuteReader()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            Do
                While dr.Read()
                    strArtigo = String.Empty
                    strSSCC = String.Empty
                    For i As Integer = 0 To dr.FieldCount - 1
                        ' Despite its name, strArtigo holds the SSCC. It becomes the button Tag,
                        ' which respondebotoesSsccEmStock copies into LabelSolretorSsccActual.
                        strArtigo = dr("strM2003IA_00_SSCC")
                        ' The button shows three lines: the SSCC, then the quantity and warehouse,
                        ' then the lot.
                        strSSCC = dr("strM2003IA_00_SSCC") & vbCrLf & dr("fltM2003QtdActual") & " - " & dr("strCodArmazem") & vbCrLf & "Lote: " & dr("strM2003IA_10_Lote")
                    Next

                    Dim Botao As New Button
                    Botao.Tag = strArtigo
                    Botao.Text = strSSCC
                    Botao.Width = 130
                    Botao.Height = 50
                    ' SSCCs in "NC" warehouses are shown in orange but disabled, so their details
                    ' cannot be opened from here.
                    If Strings.Left(CStr(dr("strCodArmazem")), 2) = "NC" Then
                        Botao.BackColor = System.Drawing.Color.Orange
                        Botao.Enabled = False
                    Else
                        Botao.BackColor = System.Drawing.Color.WhiteSmoke
                    End If
                    FlowLayoutPanelSolretorSSCCEmStock.Controls.Add(Botao)
                    AddHandler Botao.Click, AddressOf respondebotoesSsccEmStock
                End While
            Loop While dr.NextResult()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            dr.Close()
            box_da_conecao.Close()
        Catch ex As Exception
        End Try
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
        Dim strMov As obj_SolretorMovSSCC
        strMov = New obj_SolretorMovSSCC
        ' Runs outside the Try, after every load. It receives the item code, the total from
        ' LabelSolretorStockActual and 0.
        strMov.ConsultaStockArtigo(LabelSolretorArtigoCodigo.Text, LabelSolretorStockActual.Text, 0)
    End Sub
    'Rotina que carrega o SSCC de cada Artigo de cada armazém com os seu seu respectivo stock em cada SSCC no painel de informacao do mesmo
    Private Sub respondebotoesSsccEmStock(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Botaoteste As Button = sender
        LabelSolretorSsccActual.Text = Botaoteste.Tag
        CarregaSSCC()
    End Sub
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxSolretorEAN.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Only lengths 13 and 20 are handled. Any other length leaves the text and labels as
            ' they are.
            If Len(TextBoxSolretorEAN.Text) = 13 Then
                Dim codigobalança As String = TextBoxSolretorEAN.Text
                ' With exactly 13 characters, Left(…, 13) is the whole entry.
                LabelSolretorSsccActual.Text = Strings.Left(codigobalança, 13)
                Try
                    ' Removes buttons from any earlier search before the dialog is filled again.
                    FormSolretor2ArtigosEAN.FlowLayoutPanelSolretorArtigosEAN.Controls.Clear()
                    Dim box_da_conecao As New SqlConnection(conecçao)

                    box_da_conecao.Open()
                    FormSolretor0Principal.ToolStripProgressBar1.Value = 20

                    Dim rsEAN As SAPbobsCOM.Recordset
                    rsEAN = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
                    ' Matches every item whose codebars begins with the typed text. Single quotes
                    ' are doubled so they stay inside the SQL string literal.
                    rsEAN.DoQuery("select itemcode, itemname from oitm where codebars like '" & Replace(TextBoxSolretorEAN.Text, "'", "''") & "%'")
                    While Not rsEAN.EoF
                        Dim ItemCodeSolretor, ItemDescSolretor, ItemnomeSolretor As String
                        ItemCodeSolretor = String.Empty
                        ItemDescSolretor = String.Empty
                        ItemnomeSolretor = String.Empty
                        ItemCodeSolretor = rsEAN.Fields.Item("itemcode").Value
                        ItemDescSolretor = rsEAN.Fields.Item("itemcode").Value & vbCrLf & rsEAN.Fields.Item("itemname").Value
                        ItemnomeSolretor = rsEAN.Fields.Item("itemname").Value
                        Dim Botao As New Button
                        Botao.Tag = ItemCodeSolretor
                        Botao.Text = ItemDescSolretor
                        ' Set on every match, so after the loop the label shows the name of the
                        ' last item returned.
                        LabelSolretorArtigoDescricao.Text = ItemnomeSolretor
                        Botao.Width = 390
                        Botao.Height = 60
                        Botao.FlatAppearance.BorderSize = 0
                        Botao.FlatStyle = FlatStyle.Popup
                        FormSolretor2ArtigosEAN.FlowLayoutPanelSolretorArtigosEAN.Controls.Add(Botao)

                        rsEAN.MoveNext()
                        'add the handler.

                        AddHandler Botao.Click, AddressOf respondebotoesArtigosEAN2

                    End While
                    FormSolretor0Principal.ToolStripProgressBar1.Value = 100
                Catch ex As Exception
                End Try
                FormSolretor0Principal.ToolStripProgressBar1.Value = 0
                ' Modal, so execution waits here until an item is picked or the dialog is closed.
                FormSolretor2ArtigosEAN.ShowDialog()

                TextBoxSolretorEAN.Text = ""
            ElseIf Len(TextBoxSolretorEAN.Text) = 20 Then

                ' Keeps the last 18 characters as the SSCC. For a 20-character entry, the first
                ' two characters are dropped.
                LabelSolretorSsccActual.Text = Strings.Right(TextBoxSolretorEAN.Text, 18)
                CarregaSSCC()
                ' CarregaSSCC must run first because it fills LabelSolretorArtigoCodigo, which the
                ' warehouse query filters on.
                actualizaBotoesArmazem()
                TextBoxSolretorEAN.Text = ""
                ' After both loads finish, this leaves the per-SSCC quantity label at 0.
                LabelSolretorStockActualSSCC.Text = 0
            End If
        End If
    End Sub
    Private Sub FormSolretorConsultaStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opens the stock screen maximised.
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub TextBoxSolretorEAN_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorEAN.MouseClick
        ' A click in the EAN box clears the previous result before a new scan.
        limpa()
    End Sub

    Private Sub TextBoxSolretorEAN_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorEAN.MouseDoubleClick
        ' Teclado is a shared flag that controls whether a double-click opens the on-screen
        ' keyboard form.
        If Teclado Then
            Dim FrmTec As FormSolretor2Keyboard
            FrmTec = New FormSolretor2Keyboard
            FrmTec.ShowDialog()
        End If
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' Closes only this form.
        Me.Close()
    End Sub

    Private Sub TextBoxSolretorCodArtigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxSolretorCodArtigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' limpa runs first because it blanks LabelSolretorArtigoCodigo, which is then set from the
            ' typed code.
            limpa()
            LabelSolretorArtigoCodigo.Text = TextBoxSolretorCodArtigo.Text
            actualizaBotoesArmazem()
            ' Cleared after the load so the next code can be typed straight away.
            TextBoxSolretorCodArtigo.Text = ""
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        ' Reruns the warehouse query for the item code already in the label, refreshing the totals
        ' and buttons without clearing the detail labels.
        actualizaBotoesArmazem()
    End Sub
End Class
