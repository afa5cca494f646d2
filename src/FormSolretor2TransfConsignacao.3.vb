' Loads an inventory transfer request from SAP Business One by its document number and shows its
' header, its origin and destination external warehouses, and one colour-coded button per request
' line, with shipped quantities read from a SQL Server view. Loading starts in
' CarregaEncomendaArm_teste, which fills the header labels and stores the request's DocEntry in
' TextBoxSolretorNumEncomenda.Tag. The line builders and the button click handler all reload the
' request by that Tag, so it must be set before they run. Clicking a line button runs
' respondebotoes, which locates the line by item code, fills the article labels and works out the
' quantity still missing. Clicking the number box clears the form for a new entry.
Partial Public Class FormSolretor2TransfConsignacao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the line buttons and invoice-reservation label first, so a failed lookup leaves no
    ''' lines from a previous request on screen.
    ''' </summary>
    Private Sub CarregaEncomendaArm_teste()
        FlowLayoutPanelSolretorLinEnc.Controls.Clear()
        LabelFacturaReserva.Visible = False
        Dim PNIDAUX2, NumserieIdAux2 As String
        Dim objSolretorMovFornecedor As New Obj_SolretorMovFornecedorCab
        PNIDAUX2 = String.Empty
        NumserieIdAux2 = String.Empty
        Dim ObjExpedicio As New Obj_SolretorMovExpedicao
        Dim Existe As Boolean
        ' The typed number must parse as an integer here, because this call sits outside the Try
        ' below. When no expedition is found, the expedition Tag is reset to 0 so an earlier
        ' expedition number is not carried over.
        ObjExpedicio.ProcuraExpedicaoEncomendaConsig(CInt(TextBoxSolretorNumEncomenda.Text), LabelSolretorNumExpedicao.Tag, Existe)
        If Existe = False Then
            LabelSolretorNumExpedicao.Tag = 0
        End If

        ' Any conversion error in this block is swallowed, leaving the encomenda number label
        ' unchanged.
        Try
            objSolretorMovFornecedor.numeroDocumento = CInt(TextBoxSolretorNumEncomenda.Text)


            LabelSolretorGeral402NumEncomenda.Text = TextBoxSolretorNumEncomenda.Text
        Catch ex As Exception

        End Try
        FlowLayoutPanelSolretorLinEnc.Controls.Clear()

        ' SAP lookups run only for a non-empty number; otherwise the method just resets the
        ' progress bar.
        If TextBoxSolretorNumEncomenda.Text <> "" Then

            Dim ArmOrigem As String = String.Empty
            Dim ArmDestino As String = String.Empty
            Dim CodArmOrigem As String = String.Empty
            Dim CodArmDestino As String = String.Empty

            Dim oRecSet1 As SAPbobsCOM.Recordset

            oRecSet1 = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
            ' Reads DocEntry and the two custom warehouse fields from OWTQ. The number goes
            ' through CInt, so only an integer reaches the SQL text.
            oRecSet1.DoQuery("select docentry, u_xx_ArmOrigem, U_XX_ArmDestino from owtq where docnum = " & CInt(TextBoxSolretorNumEncomenda.Text) & "")

            ' Exactly one matching row is required. Zero or several rows show a message and end
            ' the load before any label is filled.
            If oRecSet1.RecordCount = 1 Then

            Else
                MsgBox("não existe enc", MsgBoxStyle.Critical, "SAP")
                Exit Sub
            End If
            ' DocEntry is the internal key that GetByKey expects; the line builders and
            ' respondebotoes read it back from this Tag.
            TextBoxSolretorNumEncomenda.Tag = oRecSet1.Fields.Item("docEntry").Value
            ArmOrigem = oRecSet1.Fields.Item("u_xx_ArmOrigem").Value
            ArmDestino = oRecSet1.Fields.Item("U_XX_ArmDestino").Value

            ' The label Text properties are passed ByRef, so VB copies each value in and writes it
            ' back after the call, and the helper fills these labels directly.
            CarregaArmazemConsignacao(ArmOrigem, LabelNomePNOrigem.Text, LabelConPNOrigem.Text, LabelArmOrigemMorada.Text)
            CarregaArmazemConsignacao(ArmDestino, LabelNomePNDestino.Text, LabelCodPNDestino.Text, LabelArmDestinoMorada.Text)

            Dim oTransf As SAPbobsCOM.StockTransfer = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oInventoryTransferRequest)
            If oTransf.GetByKey(TextBoxSolretorNumEncomenda.Tag) Then
                LabelSolretorNomeCliente.Text = oTransf.CardName
                LabelSolretorNumCliente.Text = oTransf.CardCode
                ' Bare CR breaks in the address are turned into CR LF so the label shows separate
                ' lines.
                LabelSolretorMoradaLin1.Text = oTransf.Address.Replace(Chr(13), Chr(13) & Chr(10))
                LabelSolretorObs.Text = oTransf.Comments
                LabelArmOrigemCodigo.Text = ArmOrigem
                LabelArmDestinoCodigo.Text = ArmDestino

            Else
                MsgBox("não existe enc", 64, "SAP")
            End If
            ' Runs after the Tag is set above, since it reloads the request by that key.
            actualizaLinhasEncomendaArm()


            ' The observations label is tinted only when the request has comments.
            If LabelSolretorObs.Text = "" Then
                LabelSolretorObs.BackColor = Color.Transparent
            Else
                LabelSolretorObs.BackColor = Color.AntiqueWhite
            End If


            FormSolretor0Principal.ToolStripProgressBar1.Value = 100

        End If
        ' Reached on both paths, so the bar returns to 0 even after being set to 100.
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
    End Sub

    ''' <summary>
    ''' Reads the name, partner code and address of an external warehouse from the user table by
    ''' code. Each field falls back to "" when it cannot be read. If the query itself fails, the
    ''' ByRef arguments keep the values they came in with.
    ''' </summary>
    Private Sub CarregaArmazemConsignacao(ByVal CodArm As String, ByRef Nome As String, ByRef CodPN As String, ByRef MoradaPN As String)
        Dim oRecSet As SAPbobsCOM.Recordset
        Try
            oRecSet = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
            ' Single quotes in the code are doubled so the value stays inside the SQL string
            ' literal.
            oRecSet.DoQuery("SELECT  Code, Name, U_XX_CodPN, U_XX_MoradaPN FROm [@XX_ARMAZENSEXTERNOS] where Code = '" & Replace(CodArm, "'", "''") & "'")

            Try
                Nome = oRecSet.Fields.Item("Name").Value
            Catch ex As Exception
                Nome = ""
            End Try
            Try
                CodPN = oRecSet.Fields.Item("U_XX_CodPN").Value
            Catch ex As Exception
                CodPN = ""
            End Try
            Try
                MoradaPN = oRecSet.Fields.Item("U_XX_MoradaPN").Value
            Catch ex As Exception
                MoradaPN = ""
            End Try

        Catch ex As Exception

        End Try
    End Sub
   
    ''' <summary>
    ''' Prepares the form for a new number. It clears the text, the expedition number and Tag, the
    ''' SSCC header, the line buttons, the pending-expeditions panel and the shipped grid, then runs
    ''' the three reset helpers.
    ''' </summary>
    Private Sub TextBoxSolretorNumEncomenda_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorNumEncomenda.MouseClick
        TextBoxSolretorNumEncomenda.Text = ""
        LabelSolretorObs.Text = ""
        LabelSolretorNumExpedicao.Text = 0
        LabelSolretorNumExpedicao.Tag = 0
        LabelSolretorSSCCCab.Text = 0
        FlowLayoutPanelSolretorLinEnc.Controls.Clear()
        FlowLayoutPanelExpPendentes.Visible = False
        DataGridViewSSCCExpedidos.Columns.Clear()
        limpaValoresDocumento()
        LimpaValoresGeralSSCCMistoCab()
        LimpaValoresGeralSSCCMistoLin()
    End Sub

    Private Sub TextBoxSolretorNumEncomenda_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorNumEncomenda.MouseDoubleClick
        ' The on-screen keyboard opens only when Class_SolretorGlobais.Teclado is on.
        If Class_SolretorGlobais.Teclado = True Then
            Dim formTeclado As New FormSolretor2Keyboard
            formTeclado.ShowDialog()

        End If

    End Sub
   
    ''' <summary>
    ''' Rebuilds one button per line of the request held in the number box's Tag. Each button is
    ''' coloured by comparing the ordered quantity with the shipped quantity from the view.
    ''' </summary>
    Private Sub actualizaLinhasEncomendaArm()
        Dim ExisteSelect As Boolean = False

        FlowLayoutPanelSolretorLinEnc.Controls.Clear()
        Dim LinhaAux As String
        Dim PNIDAUX2, NumserieIdAux2 As String
        Dim Enc1 As Integer
        Dim objetoEncomenda As SAPbobsCOM.StockTransfer
        Dim Qtd As String = String.Empty
        LinhaAux = String.Empty
        NumserieIdAux2 = String.Empty
        PNIDAUX2 = String.Empty

        objetoEncomenda = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oInventoryTransferRequest)

        If objetoEncomenda.GetByKey(TextBoxSolretorNumEncomenda.Tag) Then

        End If
        For Enc1 = 0 To objetoEncomenda.Lines.Count - 1 Step 1
            objetoEncomenda.Lines.SetCurrentLine(Enc1)

            ' The line number is used both as the @artigo parameter below and as the button Tag.
            LinhaAux = objetoEncomenda.Lines.LineNum
            NumserieIdAux2 = objetoEncomenda.Lines.ItemCode & Chr(13) & Chr(10) & objetoEncomenda.Lines.ItemDescription & Chr(13) & Chr(10) & objetoEncomenda.Lines.Quantity
            PNIDAUX2 = objetoEncomenda.Lines.ItemCode
            Qtd = objetoEncomenda.Lines.ItemDescription
            Dim botao As New Button


            ' Each line opens its own connection and closes it at the end of the iteration.
            Dim conn As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            conn.Open()
            Dim comm As New SqlClient.SqlCommand("select intM2011IdEncLin,Expedido from USR_Solretor2SAP_View_QtdExpedidaConsignacao where strM2003ArtigoCodigo = @artigo and intM2010NumEncomenda = @encomenda ", conn)
            comm.Parameters.AddWithValue("@artigo", LinhaAux)
            comm.Parameters.AddWithValue("@encomenda", TextBoxSolretorNumEncomenda.Text)
            Dim QtdEncomenda As Double = objetoEncomenda.Lines.Quantity
            Dim QtdExpedido As Double
            Dim Reader As SqlClient.SqlDataReader
            Reader = comm.ExecuteReader
            ' Only the first row is read. When there is none, reading Expedido throws and the
            ' shipped quantity falls back to 0.
            Reader.Read()
            Try
                QtdExpedido = Reader("Expedido")
            Catch ex As Exception
                QtdExpedido = 0
            End Try

            ' Ordered equal to shipped gives dark gray and flat. More shipped than ordered gives
            ' orange. Nothing shipped gives GreenYellow for codes ending in B and LightYellow
            ' otherwise. Partly shipped gives LawnGreen for B codes and Yellow otherwise. For
            ' example, 10 ordered, 4 shipped and a code ending in B gives LawnGreen.
            If QtdEncomenda = QtdExpedido Then
                botao.BackColor = Color.DarkGray
                botao.FlatStyle = FlatStyle.Flat
            Else
                If QtdEncomenda < QtdExpedido Then
                    botao.BackColor = Color.Orange
                Else
                    If QtdExpedido = 0 Then

                        If Microsoft.VisualBasic.Strings.Right(PNIDAUX2, 1) = "B" Then
                            botao.BackColor = Color.GreenYellow
                            botao.FlatStyle = FlatStyle.Standard

                        ElseIf Microsoft.VisualBasic.Strings.Right(PNIDAUX2, 1) <> "B" Then
                            botao.BackColor = Color.LightYellow
                            botao.FlatStyle = FlatStyle.Standard

                        End If

                    Else
                        If Microsoft.VisualBasic.Strings.Right(PNIDAUX2, 1) = "B" Then
                            botao.BackColor = Color.LawnGreen
                            botao.FlatStyle = FlatStyle.Standard

                        ElseIf Microsoft.VisualBasic.Strings.Right(PNIDAUX2, 1) <> "B" Then
                            botao.BackColor = Color.Yellow
                            botao.FlatStyle = FlatStyle.Standard

                        End If
                    End If
                End If
            End If

            ' ExisteSelect starts False and is not changed in this method, so buttons built here
            ' are created disabled.
            If ExisteSelect = False Then
                botao.Enabled = False
            End If
            botao.Tag = LinhaAux
            ' The caption is the shipped quantity, "de" and the item code, with the description on
            ' a second line.
            botao.Text = QtdExpedido & " de " & PNIDAUX2 & Chr(13) & Chr(10) & Qtd
            botao.Width = 190
            botao.Height = 50

            botao.FlatAppearance.BorderSize = 0
            Reader.Close()
            conn.Close()
            FlowLayoutPanelSolretorLinEnc.Controls.Add(botao)
            ' The Controls.Clear at the top drops the previous buttons before new handlers are
            ' attached.
            AddHandler botao.Click, AddressOf respondebotoes


        Next
    End Sub


    ''' <summary>
    ''' Builds the same buttons as actualizaLinhasEncomendaArm, but filters the view by item code,
    ''' tags each button with the item code and leaves every button enabled.
    ''' </summary>
    Private Sub actualizaLinhasEncomenda()
        FlowLayoutPanelSolretorLinEnc.Controls.Clear()
        Dim LinhaAux As String
        Dim PNIDAUX2, NumserieIdAux2 As String
        Dim Enc1 As Integer
        Dim objetoEncomenda As SAPbobsCOM.StockTransfer
        Dim Qtd As String = String.Empty

        LinhaAux = String.Empty
        NumserieIdAux2 = String.Empty
        PNIDAUX2 = String.Empty
        Dim quantidadeEnc As Double = 0
        objetoEncomenda = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oInventoryTransferRequest)

        If objetoEncomenda.GetByKey(TextBoxSolretorNumEncomenda.Tag) Then


        End If
        For Enc1 = 0 To objetoEncomenda.Lines.Count - 1 Step 1
            objetoEncomenda.Lines.SetCurrentLine(Enc1)

            LinhaAux = objetoEncomenda.Lines.LineNum
            NumserieIdAux2 = objetoEncomenda.Lines.ItemCode & Chr(13) & Chr(10) & objetoEncomenda.Lines.ItemDescription & Chr(13) & Chr(10) & objetoEncomenda.Lines.Quantity
            PNIDAUX2 = objetoEncomenda.Lines.ItemCode
            Qtd = objetoEncomenda.Lines.ItemDescription
            quantidadeEnc = objetoEncomenda.Lines.Quantity

            Dim oRecSet As SAPbobsCOM.Recordset

            oRecSet = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)

            ' Open quantity is looked up per line by DocEntry and item code, with quotes in the
            ' code doubled.
            oRecSet.DoQuery("select [OpenQty] from WTQ1 where DocEntry = " & TextBoxSolretorNumEncomenda.Tag & " and [ItemCode] = '" & Replace(PNIDAUX2, "'", "''") & "'")


            Dim botao As New Button


            Dim conn As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            conn.Open()
            Dim comm As New SqlClient.SqlCommand("select Expedido from USR_Solretor2SAP_View_QtdExpedidaConsignacao where strM2003ArtigoCodigo = @artigo and intM2010NumEncomenda = @encomenda", conn)
            comm.Parameters.AddWithValue("@artigo", PNIDAUX2)
            comm.Parameters.AddWithValue("@encomenda", TextBoxSolretorNumEncomenda.Text)
            ' OpenQty comes from the first row of the recordset; the colour rule below uses the
            ' ordered quantity instead.
            Dim QtdEmFalta As Double = oRecSet.Fields.Item("OpenQty").Value
            Dim QtdExpedido As Double
            Dim Reader As SqlClient.SqlDataReader
            Reader = comm.ExecuteReader
            Reader.Read()
            Try
                QtdExpedido = Reader("Expedido")
            Catch ex As Exception
                QtdExpedido = 0
            End Try

            If quantidadeEnc = QtdExpedido Then
                botao.BackColor = Color.DarkGray
                botao.FlatStyle = FlatStyle.Flat
            Else
                If quantidadeEnc < QtdExpedido Then
                    botao.BackColor = Color.Orange
                Else
                    If QtdExpedido = 0 Then

                        If Microsoft.VisualBasic.Strings.Right(PNIDAUX2, 1) = "B" Then
                            botao.BackColor = Color.GreenYellow
                            botao.FlatStyle = FlatStyle.Standard

                        ElseIf Microsoft.VisualBasic.Strings.Right(PNIDAUX2, 1) <> "B" Then
                            botao.BackColor = Color.LightYellow
                            botao.FlatStyle = FlatStyle.Standard

                        End If

                    Else
                        If Microsoft.VisualBasic.Strings.Right(PNIDAUX2, 1) = "B" Then
                            botao.BackColor = Color.LawnGreen
                            botao.FlatStyle = FlatStyle.Standard

                        ElseIf Microsoft.VisualBasic.Strings.Right(PNIDAUX2, 1) <> "B" Then
                            botao.BackColor = Color.Yellow
                            botao.FlatStyle = FlatStyle.Standard

                        End If
                    End If
                End If
            End If

            ' respondebotoes matches this item code against each line's ItemCode.
            botao.Tag = PNIDAUX2
            botao.Text = QtdExpedido & " de " & PNIDAUX2 & Chr(13) & Chr(10) & Qtd
            botao.Width = 190
            botao.Height = 50

            botao.FlatAppearance.BorderSize = 0
            Reader.Close()
            conn.Close()
            FlowLayoutPanelSolretorLinEnc.Controls.Add(botao)
            AddHandler botao.Click, AddressOf respondebotoes


        Next

    End Sub

    ''' <summary>
    ''' Handles a line-button click. It loads the matching request line into the article labels,
    ''' detects bonus items and either loads the bonus line or clears the active SSCC.
    ''' </summary>
    Private Sub respondebotoes(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim ValorSelect As Boolean
        LabelSolretorQtdBonus.Text = 0
        Bonus.Checked = False
        Dim BotaoSelected As Button = sender
        Dim dadosArtigo As New Obj_SolretorMovLin
        Dim conn As SqlClient.SqlConnection

        Dim IntCodArtigo As String = BotaoSelected.Tag
        Dim oTransf As SAPbobsCOM.StockTransfer = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oInventoryTransferRequest)
        If oTransf.GetByKey(TextBoxSolretorNumEncomenda.Tag) Then
        Else
            MsgBox("não existe enc", 64, "SAP")
        End If
        Dim linhaAux As String = String.Empty
        Dim pnidAux2 As String = String.Empty
        ' The loop stops on the first line whose ItemCode equals the button Tag. With no match,
        ' the current line stays on the last line and IdLinha keeps its default.
        For Enc1 As Integer = 0 To oTransf.Lines.Count - 1 Step 1
            oTransf.Lines.SetCurrentLine(Enc1)
            If oTransf.Lines.ItemCode = IntCodArtigo Then
                dadosArtigo.IdLinha = Enc1
                Exit For
            End If
        Next
        linhaAux = oTransf.Lines.LineNum
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
        dadosArtigo.codigo = oTransf.Lines.ItemCode
        ' Codes ending in B or C mark a bonus variant. The last character is replaced by "0" to
        ' get the base code, and the bonus box is ticked. For example, "X1B" becomes "X10".
        If Microsoft.VisualBasic.Strings.Right(dadosArtigo.codigo, 1) = "B" Then
            dadosArtigo.codigo = Microsoft.VisualBasic.Strings.Left(dadosArtigo.codigo, Strings.Len(dadosArtigo.codigo) - 1) & "0"
            ValorSelect = True
            Bonus.Checked = True
        End If
        If Microsoft.VisualBasic.Strings.Right(dadosArtigo.codigo, 1) = "C" Then
            dadosArtigo.codigo = Microsoft.VisualBasic.Strings.Left(dadosArtigo.codigo, Strings.Len(dadosArtigo.codigo) - 1) & "0"
            ValorSelect = True
            Bonus.Checked = True
        End If

        Dim oRecSet As SAPbobsCOM.Recordset

        oRecSet = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)

        ' The pending quantity is looked up with the button Tag, so the code keeps its B or C
        ' suffix here.
        oRecSet.DoQuery("select [OpenQty] from WTQ1 where DocEntry = " & TextBoxSolretorNumEncomenda.Tag & " and [ItemCode] = '" & Replace(BotaoSelected.Tag, "'", "''") & "'")

        dadosArtigo.Quantidade = oTransf.Lines.Quantity
        dadosArtigo.Descrição = oTransf.Lines.ItemDescription
        dadosArtigo.QuantidadePendente = oRecSet.Fields.Item("OpenQty").Value
        conn = New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)

        FormSolretor0Principal.ToolStripProgressBar1.Value = 100
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
        LabelSolretorGeralCodArtigo.Text = dadosArtigo.codigo
        LabelSolretorCodArtigo.Text = dadosArtigo.codigo
        LabelSolretorQtdEnc.Text = dadosArtigo.Quantidade
        ' CInt rounds the ordered quantity to a whole number using banker's rounding: 2.5 becomes
        ' 2 and 3.5 becomes 4.
        LabelSolretorQtd.Text = CInt(LabelSolretorQtdEnc.Text)
        LabelSolretorGeralQtdPend.Text = dadosArtigo.QuantidadePendente
        lerAcomulado()
        ' Still missing equals pending minus accumulated, e.g. 100 pending and 40 accumulated
        ' gives 60. LabelSolretorSSCCAcomulado must hold a whole number or CInt throws.
        LabelSolretorQtdEmFalta.Text = dadosArtigo.QuantidadePendente - CInt(LabelSolretorSSCCAcomulado.Text)
        LabelSolretorGeralQtdSat.Text = dadosArtigo.QuantidadeSatisfeita
        LabelRslDescricao.Text = dadosArtigo.Descrição
        LabelSolretorGeralIdLinha.Text = dadosArtigo.IdLinha
        LabelSolretorGeralIdLinhaEnc.Text = dadosArtigo.IdLinha
        LabelSolretorGeralPrecoUn.Text = dadosArtigo.PreçoUnitario
        LabelSolretorGeralDesc1.Text = dadosArtigo.Desconto1
        LabelSolretorGeralDesc2.Text = dadosArtigo.Desconto2
        LabelSolretorGeralDesc3.Text = dadosArtigo.Desconto3

        LabelSolretorGeralCodIva.Text = dadosArtigo.CodTaxaIVA
        LabelSolretorGeralTaxaIva.Text = dadosArtigo.TaxaIVA
        LabelSolretorGeralArtigoId.Text = dadosArtigo.idArtigo
        LabelSolretorGeralArmazem.Text = oTransf.Lines.WarehouseCode
        ' The accumulated total is read again once the article labels are filled, and the missing
        ' quantity is recomputed from it.
        lerAcomulado()
        LabelSolretorQtdEmFalta.Text = dadosArtigo.QuantidadePendente - CInt(LabelSolretorSSCCAcomulado.Text)


        ' A green panel marks a bonus line; other lines get Honeydew.
        If ValorSelect = True Then
            Panel3.BackColor = Color.GreenYellow
        Else
            Panel3.BackColor = Color.Honeydew

        End If
        ' For bonus items, the request is reloaded and searched for the line whose ItemCode equals
        ' the base code. That line's number and quantity go to the bonus labels. With no match,
        ' the last line's values are used.
        If ValorSelect = True Then
            oTransf = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oInventoryTransferRequest)
            If oTransf.GetByKey(TextBoxSolretorNumEncomenda.Tag) Then
            Else
                MsgBox("não existe enc", 64, "SAP")
            End If
            Dim existe As Boolean = False
            For Enc1 As Integer = 0 To oTransf.Lines.Count - 1 Step 1
                oTransf.Lines.SetCurrentLine(Enc1)
                If oTransf.Lines.ItemCode = LabelSolretorCodArtigo.Text Then
                    Exit For
                End If
            Next
            LabelSolretorGeralIdLinhaBonus.Text = oTransf.Lines.LineNum
            LabelSolretorQtdBonus.Text = oTransf.Lines.Quantity
            LabelSolretorQtd.Text = CInt(LabelSolretorQtdEnc.Text)
        Else
            ' Non-bonus lines clear the active SSCC, its lot, expiry and stock, and hide its panel
            ' before the SSCC buttons are refreshed.
            LabelSolretorSSCCActivo.Text = 0
            LabelSSCCActivoLote.Text = 0
            LabelSSCCActivoValidade.Text = 0
            LabelSolretorSSCCActivoStock.Text = 0
            PanelSSCCActivo.Visible = False
            actualizaSSCCbotons()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 0
        End If

        ' A final refresh on both paths, so the accumulated total and SSCC buttons reflect the
        ' selected article.
        lerAcomulado()
        actualizaSSCCbotons()
        TextBox1.Visible = False
        Button10.Visible = False

    End Sub
End Class
