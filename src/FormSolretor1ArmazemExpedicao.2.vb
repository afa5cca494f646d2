' Drives the shipping screen for a customer order or a reservation invoice. Pressing Enter in the
' order-number box picks a loader from one digit of the number and fills the header. It then
' rebuilds a panel of buttons for the SSCC labels already shipped against that number. Clicking a
' button selects that SSCC, looks up its article, rebuilds the buttons with the selection
' highlighted and reloads the document lines. The shipment header id in
' LabelSolretorNumExpedicao.Tag is shared state: the reservation loader can reset it and the
' button builder compares each label against it.
Imports System.Data.SqlClient
Partial Public Class FormSolretor1ArmazemExpedicao
    Inherits System.Windows.Forms.Form

    Private Sub TextBoxSolretorNumEncomenda_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxSolretorNumEncomenda.KeyDown
        Dim typeNumber As Integer = 0
        If Me.TextBoxSolretorNumEncomenda.Text = "" Then Exit Sub
        If e.KeyCode = Keys.Enter Then

            ' The sixth character from the end selects the document kind: for "1234567", Right
            ' gives "234567" and Left gives "2", so the order path runs. The character is
            ' converted to Integer on assignment, and Select Case then compares that number with
            ' the string cases.
            typeNumber = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(Me.TextBoxSolretorNumEncomenda.Text, 6), 1)
            limpaValoresDocumento()
            ' Previous values are cleared before the Select, so a digit outside 1 to 6 leaves the
            ' form cleared with no document loaded.
            Select Case typeNumber
                Case "1"
                    Me.CheckBoxFacturaReserva.CheckState = CheckState.Unchecked
                    CarregaEncomenda()
                    Me.Panel2.BackColor = Color.LightSteelBlue
                    Me.LabelFacturaReserva.Visible = False
                Case "2"
                    Me.CheckBoxFacturaReserva.CheckState = CheckState.Unchecked
                    CarregaEncomenda()
                    Me.Panel2.BackColor = Color.LightSteelBlue
                    Me.LabelFacturaReserva.Visible = False
                Case "3"
                    ' Only digit 3 treats the number as a reservation invoice. The checked box
                    ' later routes button clicks to actualizaLinhasFactReserva, and the salmon
                    ' panel and visible label mark the mode.
                    Me.CheckBoxFacturaReserva.CheckState = CheckState.Checked
                    CarregaFacturaReserva()
                    Me.Panel2.BackColor = Color.LightSalmon
                    Me.LabelFacturaReserva.Visible = True
                Case "4"
                    Me.CheckBoxFacturaReserva.CheckState = CheckState.Unchecked
                    CarregaEncomenda()
                    Me.Panel2.BackColor = Color.LightSteelBlue
                    Me.LabelFacturaReserva.Visible = False
                Case "5"
                    Me.CheckBoxFacturaReserva.CheckState = CheckState.Unchecked
                    CarregaEncomenda()
                    Me.Panel2.BackColor = Color.LightSteelBlue
                    Me.LabelFacturaReserva.Visible = False
                Case "6"
                    Me.CheckBoxFacturaReserva.CheckState = CheckState.Unchecked
                    CarregaEncomenda()
                    Me.Panel2.BackColor = Color.LightSteelBlue
                    Me.LabelFacturaReserva.Visible = False

            End Select
            ' Runs on every Enter whatever the digit; the empty selection means no button is
            ' highlighted, and the active quantity and SSCC labels are reset.
            actualizaSSCCExpedidos("")
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds one button per shipped SSCC row for the order number in the text box. Passing an
    ''' SSCC highlights its button and makes its shipped quantity the active quantity; passing an
    ''' empty string clears that selection.
    ''' </summary>
    Private Sub actualizaSSCCExpedidos(ByVal SSCCSelecionado As String)
        Me.FlowLayoutPanelSolretorSSCCExpedidos.Controls.Clear()
        LimpaValoresCab()
        ' The connection is opened before the Try, so a failure to open is not caught here. Errors
        ' after it are ignored, and the connection is still closed at the end.
        Dim con9 As New SqlConnection(Class_SolretorGlobais.conecçao)
        con9.Open()
        Try
            Dim CMDTempTable As SqlCommand
            Dim rdr9 As SqlDataReader

            CMDTempTable = New SqlCommand("select strM2003ArtigoCodigo, Expedido, strM2003IA_00_SSCC, intM2011IdMovimentoCab,intM2010NumEncomenda, strM2011User from USR_Solretor2SAP_View_QtdExpedidaPorArtigo where intM2010NumEncomenda = @NumEncomenda", con9)
            ' The number is taken straight from the text box, not from a loaded document, and is
            ' bound as a parameter.
            CMDTempTable.Parameters.AddWithValue("@NumEncomenda", Me.TextBoxSolretorNumEncomenda.Text)
            rdr9 = CMDTempTable.ExecuteReader()
            Dim Descodificado As String
            ' The outer loop walks any further result sets the reader returns; each row becomes
            ' one button.
            Do
                While rdr9.Read()
                    Descodificado = String.Empty
                    Dim botao As String = String.Empty
                    Dim facturado As Boolean = False
                    Dim facturadoEmOutra As Boolean = False
                    Dim artigo As String = String.Empty
                    Dim qtd As Double = 0
                    Descodificado = rdr9("strM2003IA_00_SSCC")
                    ' The caption has three lines: the SSCC, the article code, then the quantity
                    ' and the first four characters of the user, as in "Qtd: 12 - User: " followed
                    ' by those characters.
                    botao = rdr9("strM2003IA_00_SSCC") & vbNewLine & rdr9("strM2003ArtigoCodigo") & vbNewLine & "Qtd: " & rdr9("Expedido") & " - User: " & Microsoft.VisualBasic.Left(rdr9("strM2011User"), 4)
                    artigo = rdr9("strM2003ArtigoCodigo")
                    qtd = rdr9("Expedido")

                    Try

                        ' The label is marked as belonging to another shipment when its header id
                        ' differs from LabelSolretorNumExpedicao.Tag. If the comparison throws, the
                        ' flag stays False and the button stays enabled.
                        If rdr9("intM2011IdMovimentoCab") = LabelSolretorNumExpedicao.Tag Then facturadoEmOutra = False Else facturadoEmOutra = True

                    Catch ex As Exception

                    End Try

                    Dim btn As New Button
                    ' The Tag keeps the bare SSCC, which the click handler reads back as the
                    ' selection.
                    btn.Tag = Descodificado
                    btn.Width = 140

                    If facturado = True Then
                        btn.Text = botao & vbNewLine & "Facturado"
                        btn.BackColor = Color.LightGray
                        btn.FlatStyle = Windows.Forms.FlatStyle.Flat
                        btn.Enabled = False
                    ElseIf facturadoEmOutra = True Then
                        btn.Text = botao & vbNewLine & "Outra Expediçao"
                        btn.BackColor = Color.LightGray
                        btn.FlatStyle = Windows.Forms.FlatStyle.Flat
                        btn.Enabled = False
                    Else
                        If Descodificado = SSCCSelecionado Then
                            btn.Text = botao
                            btn.BackColor = Color.GreenYellow
                            btn.FlatStyle = Windows.Forms.FlatStyle.Popup
                            ' CInt rounds the shipped quantity to even, so 2.5 becomes 2 and 3.5
                            ' becomes 4.
                            QTDAtiva = CInt(qtd)
                            LabelSolretorSSCCCab.Text = SSCCSelecionado
                        Else
                            btn.Text = botao
                            btn.FlatStyle = Windows.Forms.FlatStyle.Popup
                        End If

                    End If
                    btn.Height = 60

                    btn.FlatAppearance.BorderSize = 0
                    FlowLayoutPanelSolretorSSCCExpedidos.Controls.Add(btn)
                    ' Every button shares one handler. The panel is cleared at the start of each
                    ' call, so old buttons are removed before new ones are added.
                    AddHandler btn.Click, New System.EventHandler(AddressOf respondebotoesssccexp)
                End While
            Loop While rdr9.NextResult()
            ' With no selection, any earlier active quantity and SSCC labels are cleared, even if
            ' a button matched nothing.
            If SSCCSelecionado = "" Then
                QTDAtiva = 0
                LabelSolretorGeral00SSCC.Text = ""
                LabelSolretorSSCCCab.Text = ""
            End If
            rdr9.Close()

        Catch ex As Exception

        End Try
        con9.Close()


        SSCCSelecionado = ""

    End Sub
    ''' <summary>
    ''' Click handler for the shipped-SSCC buttons: it makes the clicked SSCC the current one and
    ''' refreshes everything that depends on it.
    ''' </summary>
    Private Sub respondebotoesssccexp(ByVal sender As Object, ByVal e As EventArgs)
        Dim BotaoAccionado As Button
        BotaoAccionado = CType(sender, Button)
        ' Both SSCC labels take the SSCC stored in the clicked button's Tag.
        LabelSolretorSSCCCab.Text = BotaoAccionado.Tag.ToString
        LabelSolretorGeral00SSCC.Text = BotaoAccionado.Tag.ToString

        ' The open stock shown for the SSCC starts at 0 on each new selection.
        LabelSolretorStockSSCCAberto.Text = 0


        Dim codigo As String = ""
        Dim descricao As String = String.Empty
        LimpaValoresEliminaSSCC()
        FlowLayoutPanelSSCCLin.Controls.Clear()
        'codigo
        Dim con7 As New SqlConnection(Class_SolretorGlobais.conecçao)
        Try

            con7.Open()

            Dim command7 As SqlCommand
            command7 = New SqlCommand("SELECT [strM2003ArtigoCodigo],[strM2003ArtigoDescricao] FROM [USR_Solretor2_M2003_SSCC_Cab] WHERE [strM2003IA_00_SSCC] = @SSCC", con7)
            ' LabelSolretorSSCCCab must already hold the clicked SSCC, since it is the query parameter.
            command7.Parameters.AddWithValue("@SSCC", Me.LabelSolretorSSCCCab.Text)
            Dim rdr7 As SqlDataReader
            rdr7 = command7.ExecuteReader()
            ' Only the first row is used. If there is none, reading the columns throws, the error
            ' is swallowed, and the article code and description stay empty.
            rdr7.Read()

            codigo = rdr7("strM2003ArtigoCodigo")
            descricao = rdr7("strM2003ArtigoDescricao")
            rdr7.Close()

            con7.Close()
        Catch ex As Exception

        End Try
        Me.LabelRslDescricao.Text = descricao
        Me.LabelSolretorCodArtigo.Text = codigo

        ' Rebuilding the buttons with this SSCC highlights it and sets QTDAtiva from its quantity.
        ' The line refresh then follows the document kind set by the checkbox.
        actualizaSSCCExpedidos(Me.LabelSolretorSSCCCab.Text)
        If Me.CheckBoxFacturaReserva.CheckState = CheckState.Checked Then
            actualizaLinhasFactReserva()
        Else
            actualizaLinhasEncomenda()
        End If

    End Sub


    ''' <summary>
    ''' Loads a reservation invoice from SAP Business One by its document number, fills the customer
    ''' header and refreshes its lines.
    ''' </summary>
    Private Sub CarregaFacturaReserva()

        Me.FlowLayoutPanelSolretorLinEnc.Controls.Clear()
        Dim ObjSolretorMovFornecedorTableCab As New Obj_SolretorMovFornecedorCab
        Dim Ecra_Serie As String = String.Empty
        Dim Ecra_numeroInterno As String = String.Empty
        Dim ExisteCabExp As Boolean

        ' ExisteCabExp starts False, so unless this lookup sets it, the shipment header tag is
        ' reset to 0 below. That tag is what actualizaSSCCExpedidos compares each label against.
        Call New Obj_SolretorMovExpedicao().ProcuraExpedicaoEncomenda(TextBoxSolretorNumEncomenda.Text, LabelSolretorNumExpedicao.Tag, ExisteCabExp)


        If ExisteCabExp = False Then LabelSolretorNumExpedicao.Tag = 0


        Try
            ObjSolretorMovFornecedorTableCab.numeroDocumento = TextBoxSolretorNumEncomenda.Text
            LabelSolretorGeral402NumEncomenda.Text = TextBoxSolretorNumEncomenda.Text
        Catch ex As Exception

        End Try

        Me.FlowLayoutPanelSolretorLinEnc.Controls.Clear()
        If Me.TextBoxSolretorNumEncomenda.Text <> "" Then

            Dim rsEncomenda As SAPbobsCOM.Recordset
            rsEncomenda = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
            ' The number is converted with CInt before it is joined into the query text, so
            ' non-numeric input throws here rather than reaching the query. Exactly one matching
            ' invoice is required.
            rsEncomenda.DoQuery("select docentry from oinv where docnum = " & CInt(Me.TextBoxSolretorNumEncomenda.Text) & "")
            If rsEncomenda.RecordCount = 1 Then
            Else
                MsgBox("não existe Factura de Reserva", MsgBoxStyle.Critical, "SAP")
                ' Leaving here skips the progress bar reset at the end.
                Exit Sub
            End If

            ' The internal DocEntry is kept in the text box Tag and is the key used to load the
            ' full invoice.
            Me.TextBoxSolretorNumEncomenda.Tag = rsEncomenda.Fields.Item("docEntry").Value


            Dim EncomendaReserva As SAPbobsCOM.Documents
            EncomendaReserva = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oInvoices)
            If EncomendaReserva.GetByKey(Me.TextBoxSolretorNumEncomenda.Tag) Then
                'descricao cabecalho
                Me.LabelSolretorNomeCliente.Text = EncomendaReserva.CardName
                Me.LabelSolretorNumCliente.Text = EncomendaReserva.CardCode
                ' Carriage returns in the address are widened to CR LF so the label shows the line
                ' breaks.
                Me.LabelSolretorMoradaLin1.Text = EncomendaReserva.Address.Replace(vbCr, vbCrLf)
                Me.LabelSolretorObs.Text = EncomendaReserva.Comments
                Me.LabelSolretorDataEntrega.Text = EncomendaReserva.DocDueDate

            Else
                MsgBox("não existe Factura de Reserva", MsgBoxStyle.Critical, "SAP")
            End If

            ' Runs even when GetByKey fails, after only the message is shown.
            actualizaLinhasFactReserva()
            If Me.LabelSolretorObs.Text = "" Then
                Me.LabelSolretorObs.BackColor = Color.Transparent
            Else
                Me.LabelSolretorObs.BackColor = Color.AntiqueWhite
            End If
            ' The bar is set to full and then reset to 0 just after the If block, so it ends at 0
            ' whenever the method reaches its end.
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100

        End If
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0


    End Sub


End Class
