' Loads a sales order from SAP Business One through the DI API (`oCompany`) and fills the customer
' labels. It then builds one coloured button per document line, comparing the line's remaining
' open quantity with the shipped quantity read from the SQL view
' `USR_Solretor2SAP_View_QtdExpedida`. Clicking a line button copies that line into the detail
' labels and refreshes the SSCC panels. `CarregaEncomenda` must run first: it stores the DocEntry
' in `TextBoxSolretorNumEncomenda.Tag`, while the `Text` keeps the DocNum, and the line builders
' and `respondebotoes` read both. `CheckBoxFacturaReserva` switches the line builder and the click
' handler between invoices and orders. The form-level flags `ArtBonus`, `QtdBonusSuperior` and
' `EncFechada` are rewritten per line and read elsewhere.
Imports System.Deployment.Application
Imports System.Deployment
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.PowerPacks

Imports Neodynamic.WinControls.BarcodeProfessional
Imports Neodynamic.WinControls.BarcodeProfessional.Designer
Imports System.Drawing.Printing

Partial Public Class FormSolretor1ArmazemExpedicao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds one button per line of the reserved invoice whose key is in
    ''' TextBoxSolretorNumEncomenda.Tag. Colours: grey when shipped equals open; red (bonus) or orange
    ''' when shipped exceeds open; pale when nothing is shipped; green or yellow when partly
    ''' shipped. Closed lines are disabled.
    ''' </summary>
    Private Sub actualizaLinhasFactReserva()
        ' Reset before the loop; it becomes True only if some bonus line has more shipped than is
        ' still open, so after the loop it summarises every line of the document.
        QtdBonusSuperior = False
        FlowLayoutPanelSolretorLinEnc.Controls.Clear()
        LabelFacturaReserva.Visible = True
        Dim dblValor As Double
        Dim SQLReader As SqlClient.SqlDataReader
        Dim i As Integer
        Dim oDocuments As SAPbobsCOM.Documents
        Dim stridLin As String = String.Empty
        Dim strdesc As String = String.Empty
        Dim strcodigo As String = String.Empty
        Dim strdescricao As String = String.Empty
        Dim StatusLinha As Boolean = False

        Dim ObjLinha As New Obj_SolretorMovExpedicao
        Dim novaExP As Boolean = False
        ' When `novaExP` is still False after the lookup, a dispatch header is written with
        ' `NovoBDMovCab` from the form's dispatch number, customer, DocEntry, pallet date and
        ' user, with both dates formatted as MM-dd-yyyy HH:mm:ss.
        ObjLinha.ProcuraExpedicaoEncomenda(TextBoxSolretorNumEncomenda.Text, CInt(LabelSolretorNumExpedicao.Tag), novaExP)
        If novaExP = False Then
            ObjLinha.NovoBDMovCab(LabelSolretorNumExpedicao.Tag, LabelSolretorIdTipoDocumento.Text, LabelSolretorNumExpedicao.Text, 0, 0, LabelSolretorNumCliente.Text, TextBoxSolretorNumEncomenda.Tag, Format(DateTimePickerSolretorPaletizacao.Value, "MM-dd-yyyy HH:mm:ss"), GlobalUtilizador, "", 0, Format(Now(), "MM-dd-yyyy HH:mm:ss"), TextBoxSolretorNumEncomenda.Text)
        End If
        oDocuments = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oInvoices)
        If oDocuments.GetByKey(TextBoxSolretorNumEncomenda.Tag) Then
        End If

        ' Each line opens and closes its own SQL connection, so a document with many lines makes
        ' as many round trips to the database.
        For i = 0 To oDocuments.Lines.Count - 1
            oDocuments.Lines.SetCurrentLine(i)
            stridLin = oDocuments.Lines.LineNum
            strdescricao = oDocuments.Lines.ItemCode & vbNewLine & oDocuments.Lines.ItemDescription & vbNewLine & oDocuments.Lines.Quantity
            strcodigo = oDocuments.Lines.ItemCode
            strdesc = oDocuments.Lines.ItemDescription
            If oDocuments.Lines.LineStatus = SAPbobsCOM.BoStatus.bost_Open Then StatusLinha = True Else StatusLinha = False
            Dim newbtn As New Button
            Dim cnn As New SqlClient.SqlConnection(conecçao)
            cnn.Open()
            ' The view is filtered by the line's LineNum and by the DocNum typed in the text box,
            ' not by the DocEntry kept in the Tag.
            Dim sqlCmdp As New SqlClient.SqlCommand("select intM2011IdEncLin,Expedido from USR_Solretor2SAP_View_QtdExpedida where intM2011IdEncLin = @IdLinha and intM2010NumEncomenda = @NumEncomenda ", cnn)
            sqlCmdp.Parameters.AddWithValue("@IdLinha", CInt(stridLin))
            sqlCmdp.Parameters.AddWithValue("@NumEncomenda", CInt(TextBoxSolretorNumEncomenda.Text))
            Dim qtdeenc As Double = oDocuments.Lines.RemainingOpenQuantity
            SQLReader = sqlCmdp.ExecuteReader()
            SQLReader.Read()
            ' A line with a zero total is treated as a bonus (free) item, which changes both its
            ' colour and its caption.
            If oDocuments.Lines.LineTotal = 0 Then ArtBonus = True Else ArtBonus = False
            ' `Read` returns False when the view has no row for this line; reading "Expedido" then
            ' throws, and the Catch turns that into 0 shipped.
            Try
                dblValor = SQLReader("Expedido")
            Catch ex As Exception
                dblValor = 0
            End Try
            ' Worked cases, with 10 still open: 10 shipped gives dark grey and flat; 12 gives red
            ' for a bonus line or orange otherwise; 0 gives green-yellow or light yellow; 4 gives
            ' lawn green or yellow. Here open 0 with shipped 0 also lands in the grey case.
            If qtdeenc = dblValor Then
                newbtn.BackColor = Color.DarkGray
                newbtn.FlatStyle = FlatStyle.Flat
            ElseIf qtdeenc < dblValor Then
                If ArtBonus = True Then
                    QtdBonusSuperior = True
                    newbtn.BackColor = Color.Red
                    newbtn.ForeColor = Color.White
                Else
                    newbtn.BackColor = Color.Orange
                End If

            ElseIf dblValor = 0 Then
                If ArtBonus = True Then
                    newbtn.BackColor = Color.GreenYellow
                    newbtn.FlatStyle = FlatStyle.Standard
                ElseIf ArtBonus = False Then
                    newbtn.BackColor = Color.LightYellow
                    newbtn.FlatStyle = FlatStyle.Standard
                End If
            Else
                If ArtBonus = True Then
                    newbtn.BackColor = Color.LawnGreen
                    newbtn.FlatStyle = FlatStyle.Standard
                ElseIf ArtBonus = False Then
                    newbtn.BackColor = Color.Yellow
                    newbtn.FlatStyle = FlatStyle.Standard
                End If
            End If
            ' A line whose SAP status is not open still gets a button, but it cannot be clicked.
            If StatusLinha = False Then
                newbtn.Enabled = False
            End If
            ' The LineNum is kept in `Tag` as text; `respondebotoes` converts it back to find the
            ' same line.
            newbtn.Tag = stridLin
            If ArtBonus = True Then
                ' The caption starts with the quantity already shipped, not the ordered quantity,
                ' e.g. "4 de ABC - BONUS" followed by the description.
                newbtn.Text = dblValor & " de " & strcodigo & " - BONUS" & vbNewLine & strdesc
            Else
                newbtn.Text = dblValor & " de " & strcodigo & vbNewLine & strdesc
            End If
            newbtn.Width = 190
            newbtn.Height = 50
            newbtn.FlatAppearance.BorderSize = 0
            ' The reader is closed before its connection, so the next iteration starts with no
            ' open reader.
            SQLReader.Close()
            cnn.Close()
            FlowLayoutPanelSolretorLinEnc.Controls.Add(newbtn)
            ' Every line button shares one handler, which tells buttons apart only by their `Tag`.
            AddHandler newbtn.Click, AddressOf respondebotoes
        Next

    End Sub

    ''' <summary>
    ''' Loads the order whose DocNum is in the text box, fills the header labels and then builds the
    ''' line buttons with whichever builder the checkbox selects.
    ''' </summary>
    Private Sub CarregaEncomenda()
        FlowLayoutPanelSolretorLinEnc.Controls.Clear()
        LabelFacturaReserva.Visible = False
        Dim ObjEnc As New Obj_SolretorMovFornecedorCab
        Dim stridfornecedor As String = String.Empty
        Dim strNomeFornecedor As String = String.Empty

        Dim ObjExpedicao As New Obj_SolretorMovExpedicao
        Dim novaExP As Boolean
        ObjExpedicao.ProcuraExpedicaoEncomenda(TextBoxSolretorNumEncomenda.Text, LabelSolretorNumExpedicao.Tag, novaExP)
        ' A False result resets the dispatch key to 0, so the line builders start from no
        ' dispatch.
        If novaExP = False Then LabelSolretorNumExpedicao.Tag = 0
        Try
            ' Any exception raised by these two assignments is swallowed, and loading carries on.
            ObjEnc.numeroDocumento = TextBoxSolretorNumEncomenda.Text
            LabelSolretorGeral402NumEncomenda.Text = TextBoxSolretorNumEncomenda.Text

        Catch ex As Exception

        End Try
        FlowLayoutPanelSolretorLinEnc.Controls.Clear()

        If TextBoxSolretorNumEncomenda.Text <> "" Then
            Dim oDocuments As SAPbobsCOM.Documents
            Dim oRec As SAPbobsCOM.Recordset = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
            ' The text is converted with `CInt` outside any Try, so it must be numeric. The DocNum
            ' is looked up in the orders table to get the internal DocEntry.
            oRec.DoQuery("select docentry from ordr where docnum = " & CInt(TextBoxSolretorNumEncomenda.Text) & "")
            ' Exactly one matching row is required; zero or several rows stop loading after the
            ' message.
            If oRec.RecordCount <> 1 Then
                MsgBox("não existe enc", MsgBoxStyle.Critical, "SAP")
                Exit Sub
            End If
            ' From here on the DocEntry in `Tag` is the key every `GetByKey` call in this form
            ' uses.
            TextBoxSolretorNumEncomenda.Tag = oRec.Fields.Item("docEntry").Value
            oDocuments = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oOrders)
            If oDocuments.GetByKey(TextBoxSolretorNumEncomenda.Tag) Then
                LabelSolretorNomeCliente.Text = oDocuments.CardName
                LabelSolretorNumCliente.Text = oDocuments.CardCode
                ' The SAP address separates lines with a bare CR; replacing it with CRLF makes the
                ' label break lines.
                LabelSolretorMoradaLin1.Text = oDocuments.Address.Replace(vbCr, vbCrLf)
                LabelSolretorObs.Text = oDocuments.Comments
                LabelSolretorDataEntrega.Text = oDocuments.DocDueDate
            Else
                MsgBox("não existe enc", MsgBoxStyle.Critical, "SAP")
            End If

            ' The checkbox decides whether lines come from the reserved invoice or from the order
            ' itself.
            If CheckBoxFacturaReserva.CheckState = CheckState.Checked Then
                actualizaLinhasFactReserva()
            Else
                actualizaLinhasEncomenda()
            End If
            ' Non-empty remarks get a tinted background so they stand out.
            If LabelSolretorObs.Text = "" Then LabelSolretorObs.BackColor = Color.Transparent Else LabelSolretorObs.BackColor = Color.AntiqueWhite
            ' The progress bar is set to 100 and then back to 0 on the way out, so it only flashes
            ' full.
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
        End If
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
    End Sub
    ''' <summary>
    ''' Clicking the box clears the order number, dispatch number and key, SSCC count and both
    ''' button panels, and calls the three reset routines, ready for a new order to be typed.
    ''' </summary>
    Private Sub TextBoxSolretorNumEncomenda_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorNumEncomenda.MouseClick
        TextBoxSolretorNumEncomenda.Text = ""
        LabelSolretorObs.Text = ""
        LabelSolretorNumExpedicao.Text = 0
        LabelSolretorNumExpedicao.Tag = 0
        LabelSolretorSSCCCab.Text = 0
        FlowLayoutPanelSolretorLinEnc.Controls.Clear()
        FlowLayoutPanelSolretorSSCCExpedidos.Controls.Clear()
        limpaValoresDocumento()
        LimpaValoresGeralSSCCMistoCab()
        LimpaValoresGeralSSCCMistoLin()

    End Sub
    ''' <summary>
    ''' With `Teclado` True, a double-click opens the on-screen keyboard as a modal dialog.
    ''' </summary>
    Private Sub TextBoxSolretorNumEncomenda_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorNumEncomenda.MouseDoubleClick
        If Teclado = True Then
            Dim frmTeclado As New FormSolretor2Keyboard
            frmTeclado.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Builds the line buttons from the sales order; the colour rules match the reserved-invoice
    ''' builder except for the grey case.
    ''' </summary>
    Private Sub actualizaLinhasEncomenda()
        QtdBonusSuperior = False
        ' The open-SSCC stock label is zeroed here, unlike in the reserved-invoice builder.
        LabelSolretorStockSSCCAberto.Text = 0
        FlowLayoutPanelSolretorLinEnc.Controls.Clear()
        Dim i As Integer
        Dim oDocuments As SAPbobsCOM.Documents
        Dim stridLin As String = String.Empty
        Dim strdesc As String = String.Empty
        Dim strcodigo As String = String.Empty
        Dim strdescricao As String = String.Empty
        Dim StatusLinha As Boolean = False

        Dim ObjLinha As New Obj_SolretorMovExpedicao
        Dim novaExP As Boolean = False
        ' This lookup passes the dispatch number from the label's `Text`, while `NovoBDMovCab`
        ' below still takes the `Tag`.
        ObjLinha.ProcuraExpedicaoEncomenda(TextBoxSolretorNumEncomenda.Text, LabelSolretorNumExpedicao.Text, novaExP)
        If novaExP = False Then
            ObjLinha.NovoBDMovCab(LabelSolretorNumExpedicao.Tag, LabelSolretorIdTipoDocumento.Text, LabelSolretorNumExpedicao.Text, 0, 0, LabelSolretorNumCliente.Text, TextBoxSolretorNumEncomenda.Tag, Format(DateTimePickerSolretorPaletizacao.Value, "MM-dd-yyyy HH:mm:ss"), GlobalUtilizador, "", 0, Format(Now(), "MM-dd-yyyy HH:mm:ss"), TextBoxSolretorNumEncomenda.Text)
        End If

        oDocuments = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oOrders)
        If oDocuments.GetByKey(TextBoxSolretorNumEncomenda.Tag) Then
        End If
        For i = 0 To oDocuments.Lines.Count - 1


            oDocuments.Lines.SetCurrentLine(i)
            stridLin = oDocuments.Lines.LineNum
            strdescricao = oDocuments.Lines.ItemCode & vbNewLine & oDocuments.Lines.ItemDescription & vbNewLine & oDocuments.Lines.Quantity
            strcodigo = oDocuments.Lines.ItemCode
            strdesc = oDocuments.Lines.ItemDescription
            ' `EncFechada` is overwritten on every pass, so after the loop it reflects only the
            ' status of the last line.
            If oDocuments.Lines.LineStatus = SAPbobsCOM.BoStatus.bost_Open Then
                StatusLinha = True
                EncFechada = False
            Else
                StatusLinha = False
                EncFechada = True
            End If
            Dim newbtn As New Button
            Dim cnn As New SqlClient.SqlConnection(conecçao)
            Dim SQLReader As SqlClient.SqlDataReader
            cnn.Open()
            Dim sqlCmdp As New SqlClient.SqlCommand("select intM2011IdEncLin,Expedido from USR_Solretor2SAP_View_QtdExpedida where intM2011IdEncLin = @IdLinha and intM2010NumEncomenda = @NumEncomenda ", cnn)
            sqlCmdp.Parameters.AddWithValue("@IdLinha", CInt(stridLin))
            sqlCmdp.Parameters.AddWithValue("@NumEncomenda", CInt(TextBoxSolretorNumEncomenda.Text))
            Dim qtdeenc As Double = oDocuments.Lines.RemainingOpenQuantity
            SQLReader = sqlCmdp.ExecuteReader()
            SQLReader.Read()
            If oDocuments.Lines.LineTotal = 0 Then ArtBonus = True Else ArtBonus = False
            Dim dblValor As Double
            Try
                dblValor = SQLReader("Expedido")
            Catch ex As Exception
                dblValor = 0
            End Try
            ' The extra `qtdeenc > 0` check means a line with nothing open and nothing shipped (0
            ' and 0) is not greyed; it falls to the zero-shipped branch and shows pale.
            If qtdeenc = dblValor And qtdeenc > 0 Then
                newbtn.BackColor = Color.DarkGray
                newbtn.FlatStyle = FlatStyle.Flat
            ElseIf qtdeenc < dblValor Then
                If ArtBonus = True Then
                    newbtn.BackColor = Color.Red
                    newbtn.ForeColor = Color.White
                    QtdBonusSuperior = True
                Else
                    newbtn.BackColor = Color.Orange
                End If

            ElseIf dblValor = 0 Then
                If ArtBonus = True Then
                    newbtn.BackColor = Color.GreenYellow
                    newbtn.FlatStyle = FlatStyle.Standard
                ElseIf ArtBonus = False Then
                    newbtn.BackColor = Color.LightYellow
                    newbtn.FlatStyle = FlatStyle.Standard
                End If
            Else
                If ArtBonus = True Then
                    newbtn.BackColor = Color.LawnGreen
                    newbtn.FlatStyle = FlatStyle.Standard
                ElseIf ArtBonus = False Then
                    newbtn.BackColor = Color.Yellow
                    newbtn.FlatStyle = FlatStyle.Standard
                End If
            End If
            If StatusLinha = False Then
                newbtn.Enabled = False
            End If
            newbtn.Tag = stridLin
            If ArtBonus = True Then
                newbtn.Text = dblValor & " de " & strcodigo & " - BONUS" & vbNewLine & strdesc
            Else
                newbtn.Text = dblValor & " de " & strcodigo & vbNewLine & strdesc
            End If
            newbtn.Width = 190
            newbtn.Height = 50
            newbtn.FlatAppearance.BorderSize = 0
            SQLReader.Close()
            cnn.Close()
            FlowLayoutPanelSolretorLinEnc.Controls.Add(newbtn)
            AddHandler newbtn.Click, AddressOf respondebotoes
        Next
    End Sub

    ''' <summary>
    ''' Handles a click on a line button: it finds that line in the order or invoice, copies its
    ''' data into the detail labels and refreshes the accumulated and dispatched SSCC views.
    ''' </summary>
    Private Sub respondebotoes(ByVal sender As Object, ByVal e As System.EventArgs)
        LabelSolretorQtdBonus.Text = 0
        LabelSolretorStockSSCCAberto.Text = 0
        Bonus.Checked = False

        Dim btnn As Button
        btnn = CType(sender, Button)
        Dim ObjLinhaEnc As New Obj_SolretorMovLin
        Dim cnn As SqlConnection

        ' `Tag` holds the LineNum as text, so it is converted implicitly to an integer here.
        Dim _index As Integer = btnn.Tag
        ObjLinhaEnc.IdLinha = btnn.Tag
        Dim oDocuments As SAPbobsCOM.Documents
        Dim stridlin As String = String.Empty
        Dim strLinha As String
        Dim i As Integer
        Dim encontrou As Boolean
        ' The document type must match the one the buttons were built from, otherwise the LineNum
        ' would be looked up in the wrong document.
        If CheckBoxFacturaReserva.CheckState = CheckState.Checked Then
            oDocuments = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oInvoices)
        Else
            oDocuments = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oOrders)
        End If

        ' A failed load only shows a message; the code below still runs on whatever the object
        ' holds.
        If oDocuments.GetByKey(TextBoxSolretorNumEncomenda.Tag) Then
        Else
            MsgBox("não existe enc", MsgBoxStyle.Information, "SAP")
        End If
        stridlin = String.Empty
        strLinha = String.Empty
        ' Stops on the line whose LineNum matches; if none matches, the current line stays the
        ' last one.
        For i = 0 To oDocuments.Lines.Count - 1
            oDocuments.Lines.SetCurrentLine(i)
            If oDocuments.Lines.LineNum = _index Then
                Exit For
            End If
        Next
        stridlin = oDocuments.Lines.LineNum
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0

        ObjLinhaEnc.codigo = oDocuments.Lines.ItemCode
        LabelSolretorCodArtigo.Text = ObjLinhaEnc.codigo
        If oDocuments.Lines.LineTotal = 0 Then
            ArtBonus = True
            Bonus.Checked = True
        Else
            ArtBonus = False
            Bonus.Checked = False
        End If
        ObjLinhaEnc.Quantidade = oDocuments.Lines.Quantity
        ObjLinhaEnc.Descrição = oDocuments.Lines.ItemDescription
        ObjLinhaEnc.QuantidadePendente = oDocuments.Lines.RemainingOpenQuantity
        cnn = New SqlConnection(conecçao)

        FormSolretor0Principal.ToolStripProgressBar1.Value = 100
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
        LabelSolretorGeralCodArtigo.Text = ObjLinhaEnc.codigo
        LabelSolretorQtdEnc.Text = ObjLinhaEnc.Quantidade
        ' `CInt` rounds the ordered quantity, so 12.5 is shown as 12 (banker's rounding).
        LabelSolretorQtd.Text = CInt(LabelSolretorQtdEnc.Text)
        LabelSolretorGeralQtdPend.Text = ObjLinhaEnc.QuantidadePendente
        ' Missing quantity is pending minus accumulated SSCC quantity, e.g. 100 pending and 30
        ' accumulated gives 70. It is computed again after `lerAcomulado` so that it uses the
        ' refreshed accumulated value.
        LabelSolretorQtdEmFalta.Text = ObjLinhaEnc.QuantidadePendente - CInt(LabelSolretorSSCCAcomulado.Text)
        LabelSolretorGeralQtdSat.Text = ObjLinhaEnc.QuantidadeSatisfeita
        LabelRslDescricao.Text = ObjLinhaEnc.Descrição
        LabelSolretorGeralIdLinha.Text = ObjLinhaEnc.IdLinha
        LabelSolretorGeralIdLinhaEnc.Text = ObjLinhaEnc.IdLinha
        LabelSolretorGeralPrecoUn.Text = ObjLinhaEnc.PreçoUnitario
        LabelSolretorGeralDesc1.Text = ObjLinhaEnc.Desconto1
        LabelSolretorGeralDesc2.Text = ObjLinhaEnc.Desconto2
        LabelSolretorGeralDesc3.Text = ObjLinhaEnc.Desconto3
        LabelSolretorGeralCodIva.Text = ObjLinhaEnc.CodTaxaIVA
        LabelSolretorGeralTaxaIva.Text = ObjLinhaEnc.TaxaIVA
        LabelSolretorGeralArtigoId.Text = ObjLinhaEnc.idArtigo
        LabelSolretorGeralArmazem.Text = oDocuments.Lines.WarehouseCode
        lerAcomulado()
        LabelSolretorQtdEmFalta.Text = ObjLinhaEnc.QuantidadePendente - CInt(LabelSolretorSSCCAcomulado.Text)
        If ArtBonus = True Then Panel3.BackColor = Color.GreenYellow Else Panel3.BackColor = Color.Honeydew

        If ArtBonus = True Then
            If CheckBoxFacturaReserva.CheckState = CheckState.Checked Then
                oDocuments = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oInvoices)
            Else
                oDocuments = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oOrders)
            End If

            If oDocuments.GetByKey(TextBoxSolretorNumEncomenda.Tag) Then
            Else
                MsgBox("não existe enc", MsgBoxStyle.Information, "SAP")
            End If
            encontrou = False
            For i = 0 To oDocuments.Lines.Count - 1
                oDocuments.Lines.SetCurrentLine(i)
                If oDocuments.Lines.ItemCode = LabelSolretorCodArtigo.Text Then Exit For
                If oDocuments.Lines.LineStatus = SAPbobsCOM.BoStatus.bost_Open Then encontrou = True Else encontrou = False
            Next
            ' The bonus line id and bonus quantity come from the line the scan stopped on, which
            ' may not be the clicked line.
            LabelSolretorGeralIdLinhaBonus.Text = oDocuments.Lines.LineNum
            LabelSolretorQtdBonus.Text = oDocuments.Lines.Quantity
            LabelSolretorQtd.Text = CInt(LabelSolretorQtdEnc.Text)
        Else
            LabelSolretorSSCCActivo.Text = 0
            LabelSSCCActivoLote.Text = 0
            LabelSSCCActivoValidade.Text = 0
            LabelSolretorSSCCActivoStock.Text = 0
            PanelSSCCActivo.Visible = False
            FormSolretor0Principal.ToolStripProgressBar1.Value = 0
        End If

        lerAcomulado()
        actualizaSSCCExpedidos("")
        ' SSCC buttons are built for the warehouse of the current line; after the bonus scan, that
        ' is the matched line rather than the clicked one.
        actualizaSSCCbotons(oDocuments.Lines.WarehouseCode)
        ' The quantity labels are written again after the refresh calls, so they end up showing
        ' the clicked line's values even if those calls changed them.
        LabelSolretorQtdEnc.Text = ObjLinhaEnc.Quantidade
        LabelSolretorQtd.Text = CInt(LabelSolretorQtdEnc.Text)
        LabelSolretorGeralQtdPend.Text = ObjLinhaEnc.QuantidadePendente
        LabelSolretorQtdEmFalta.Text = ObjLinhaEnc.QuantidadePendente - CInt(LabelSolretorSSCCAcomulado.Text)
        TextBox1.Visible = False
        Button10.Visible = False

    End Sub

End Class
