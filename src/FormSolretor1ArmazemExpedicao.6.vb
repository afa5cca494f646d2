' Drives the shipping screen of the warehouse form: it lists shipments waiting for integration,
' opens one, moves quantities from the active SSCC into the shipment and confirms pallets before
' saving. Button6 fills a panel with one button per pending shipment. Clicking one of those
' buttons runs respondebotoesExpPendentes, which loads the order or reservation invoice and
' refreshes the shipped SSCCs and the pallet count. Button9 then writes the shipment header, SSCC
' and movement lines through the movement objects and refreshes the same views. State passes
' between these steps through label texts and tags, mainly LabelSolretorNumExpedicao, whose Tag
' holds the movement header id that QtdPaletes and the line writes use.
Imports System.Data.SqlClient


Partial Public Class FormSolretor1ArmazemExpedicao
    Inherits System.Windows.Forms.Form

    '*********************************************************************** Limpeza de váriaveis Objectos SAP e auxliares
    Private Sub LimpaValoresGeralSSCCMistoCab()

        ' Resets the mixed-SSCC header labels to their defaults: type M, state X, movement type 3,
        ' module from the form Tag and the current user. While CheckBoxGravar is ticked it only
        ' warns and returns, so no unsaved value is lost.
        If CheckBoxGravar.Checked Then MsgBox("Existem Dados Por Gravar", MsgBoxStyle.Critical, "CybeZo") : Exit Sub

        LabelSolretorGeral00SSCC.Text = 0
        LabelSolretorGeral400NumRequesicao.Text = 0
        LabelSolretorGeral402NumEncomenda.Text = ""
        LabelSolretorGeral403CodRota.Text = ""
        LabelSolretorGeral422PaisOrigem.Text = ""
        LabelSolretorGeralModulo.Text = Me.Tag
        LabelSolretorGeralPeso.Text = 0
        LabelSolretorGeralDataRegisto.Text = ""
        LabelSolretorGeralUser.Text = Class_SolretorGlobais.GlobalUtilizador
        LabelSolretorGeralIdCabSSCC.Text = ""
        LabelSolretorGeralCodTipoMovimento.Text = 3
        LabelSolretorGeralTipoSSCC.Text = "M"
        LabelSolretorGeralEstadoSSCC.Text = "X"
    End Sub
    ''' <summary>
    ''' Uses the same unsaved-data guard as the header reset. It also clears ArtBonus, which Button9
    ''' reads when deciding whether to split an SSCC.
    ''' </summary>
    Private Sub LimpaValoresGeralSSCCMistoLin()
        If CheckBoxGravar.Checked Then MsgBox("Existem Dados Por Gravar", MsgBoxStyle.Critical, "CybeZo") : Exit Sub
        LabelSolretorGeralIdLinhaSSCC.Text = 0
        LabelSolretorGeralIdLinhaSSCC.Text = 0
        LabelSolretorGeralNumItem.Text = 0
        LabelSolretorGeralCodArtigo.Text = ""
        LabelSolretorGeralArtigoId.Text = 0
        LabelSolretorGeralLote.Text = ""
        LabelSolretorGeralQuantidade.Text = 0
        LabelSolretorGeralIdLinhaEnc.Text = 0
        ArtBonus = False
    End Sub
    ''' <summary>
    ''' Exit Sub leaves only this method, so callers still run their other resets after the warning.
    ''' </summary>
    Private Sub LimpaValoresEncomenda()
        If CheckBoxGravar.Checked Then MsgBox("Existem Dados Por Gravar", MsgBoxStyle.Critical, "CybeZo") : Exit Sub

    End Sub
    Private Sub LimpaValoresMovCab()
        LabelSolretorGeralNumItemMovimento.Text = 0
    End Sub

    ''' <summary>
    ''' Zeroes the quantity and stock counters. Button9 calls this after every take, and
    ''' LimpaValoresSSCCQtdEnc zeroes the same four labels.
    ''' </summary>
    Private Sub LimpaValoresCab()
        LabelSolretorQtdEmFalta.Text = 0
        LabelSolretorQtd.Text = 0
        LabelSolretorStockSSCCAberto.Text = 0
        LabelSolretorStockArm.Text = 0
    End Sub
    Private Sub LimpaValoresSSCCQtdEnc()
        LabelSolretorQtd.Text = 0
        LabelSolretorQtdEmFalta.Text = 0
        LabelSolretorStockSSCCAberto.Text = 0
        LabelSolretorStockArm.Text = 0
    End Sub


    ''' <summary>
    ''' Hides the panel that ButtonSolretorGravar shows at the end of the pallet confirmation.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Panel5.Visible = False
    End Sub

    Private Sub TextBox2_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
        ' The on-screen keyboard opens only when the global Teclado option is on.
        If Class_SolretorGlobais.Teclado = True Then
            Dim NewKeyBoard As New FormSolretor2Keyboard
            NewKeyBoard.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the list of pending shipments for the document type in
    ''' LabelSolretorIdTipoDocumento. With CheckBoxGravar ticked, each of the three guarded resets
    ''' shows its own warning, so the user sees three messages, yet the panels and order box below
    ''' are still cleared.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        limpaValoresDocumento()
        LimpaValoresEncomenda()
        LimpaValoresGeralSSCCMistoCab()
        LimpaValoresGeralSSCCMistoLin()
        LimpaValoresMovCab()
        LimpaValoresCab()

        FlowLayoutPanelSolretorSCCStock.Controls.Clear()
        FlowLayoutPanelSolretorSSCCExpedidos.Controls.Clear()
        TextBoxSolretorNumEncomenda.Text = ""
        LabelSolretorSSCCCab.Text = ""


        ' This connection stays open while reader34 is read, so the per-row line check below needs
        ' a connection of its own.
        Dim sqlconnection1 As New System.Data.SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
        sqlconnection1.Open()



        Try


            Dim cmd34 As New SqlCommand("select intM2010NumEncomenda,StrM2010CodCliente, intM2010NumDocumentoInterno, intT2007IdDocumento from USR_Solretor2SAP_View_ConsultaExpediçoesPorIntergrar where intT2007IdDocumento = @IdDocumento ", sqlconnection1)
            cmd34.Parameters.AddWithValue("@IdDocumento", LabelSolretorIdTipoDocumento.Text)
            Dim reader34 As SqlDataReader
            reader34 = cmd34.ExecuteReader
            ' The inner loop reads the rows of one result set, and NextResult moves the outer loop
            ' on to any further result set.
            Do
                Do While reader34.Read
                    Dim strText As String = String.Empty
                    Dim strNumDoc As String = String.Empty
                    Dim oBP As SAPbobsCOM.BusinessPartners
                    oBP = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oBusinessPartners)

                    ' CardName is used in the caption whether or not the lookup by client code
                    ' succeeds.
                    Dim ok = oBP.GetByKey(reader34("StrM2010CodCliente"))


                    If ok = True Then
                    End If

                    For i As Integer = 0 To reader34.FieldCount() - 1

                        strNumDoc = reader34("intM2010NumDocumentoInterno")
                        ' Caption example: internal document 1520, client C001 and order 7788 give
                        ' "1520 - C001", then "7788", then the partner name, each on its own line.
                        strText = reader34("intM2010NumDocumentoInterno") & " - " & reader34("StrM2010CodCliente") & vbNewLine & reader34("intM2010NumEncomenda") & vbNewLine & oBP.CardName

                    Next

                    Dim PaleteEstado As Boolean = False
                    ' PaleteEstado is True when the integration line view has at least one row for
                    ' this internal document; no rows or any failure leaves it False.
                    Try
                        ' Abertura da Base de Dados
                        Dim cn6 As New SqlConnection(Class_SolretorGlobais.conecçao)
                        cn6.Open()
                        Dim cm1 As SqlCommand = New SqlCommand

                        cm1.CommandText = "SELECT * FROM [USR_Solretor2SAP_View_ExpedicaoIntegrar_Lin] WHERE [intM2010NumDocumentoInterno] = @NumDocumentoInterno"
                        cm1.Parameters.AddWithValue("@NumDocumentoInterno", strNumDoc)
                        cm1.Connection = cn6
                        Dim cmd6 As SqlDataReader = cm1.ExecuteReader
                        cmd6.Read()
                        If cmd6.HasRows Then
                            PaleteEstado = True
                        Else
                            PaleteEstado = False
                        End If

                        cmd6.Close()
                        cn6.Close()
                    Catch ex As Exception
                        PaleteEstado = False
                    End Try

                    ' The Tag keeps the internal document number, which respondebotoesExpPendentes
                    ' reads back when the button is clicked.
                    Dim myBtc As New Button
                    ' Tag para usar mais tarde com o codigo da Bp 
                    myBtc.Tag = strNumDoc
                    ' Propriedade Texto para Amostar Bp + Cliente
                    myBtc.Text = strText

                    myBtc.Width = 150
                    myBtc.Height = 50
                    myBtc.FlatAppearance.BorderSize = 0
                    myBtc.FlatStyle = FlatStyle.Popup
                    ' Green marks shipments that already have lines and gray marks the rest.
                    If PaleteEstado = True Then
                        myBtc.BackColor = Color.LightGreen
                    Else
                        myBtc.BackColor = Color.LightGray
                    End If


                    ' Buttons are added one at a time, so an error further on leaves the buttons
                    ' added so far in place.
                    FlowLayoutPanelSolretorSSCCExpedidos.Controls.Add(myBtc)


                    'Adiciona evento Click na nossa classe
                    AddHandler myBtc.Click, AddressOf respondebotoesExpPendentes
                Loop
            Loop While reader34.NextResult
            reader34.Close()
        Catch ex As Exception
        End Try


        sqlconnection1.Close()

    End Sub

    ''' <summary>
    ''' Opens the clicked shipment: resets the form, fills the order number, loads the order or
    ''' reservation invoice, then refreshes the shipped SSCCs and the pallet count.
    ''' </summary>
    Private Sub respondebotoesExpPendentes(sender As System.Object, e As System.EventArgs)
        limpaValoresDocumento()
        LimpaValoresEncomenda()
        LimpaValoresGeralSSCCMistoCab()
        LimpaValoresGeralSSCCMistoLin()
        LimpaValoresMovCab()
        LimpaValoresCab()

        Dim myBtn = DirectCast(sender, Button)
        ' The label Text holds the internal document number, and its Tag later receives the header
        ' id intM2010Id.
        LabelSolretorNumExpedicao.Text = myBtn.Tag

        Dim sqlconnection1 As New System.Data.SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
        sqlconnection1.Open()
        Try

            Dim cmd33 As New SqlCommand("select intM2010NumEncomenda,intM2010Id, intM2010NumDocumentoInterno, intT2007IdDocumento from USR_Solretor2SAP_View_ConsultaExpediçoesPorIntergrar where intT2007IdDocumento = @IdDocumento and intM2010NumDocumentoInterno = @NumDocumentoInterno", sqlconnection1)
            cmd33.Parameters.AddWithValue("@IdDocumento", LabelSolretorIdTipoDocumento.Text)
            cmd33.Parameters.AddWithValue("@NumDocumentoInterno", myBtn.Tag)
            Dim reader33 As SqlDataReader
            reader33 = cmd33.ExecuteReader
            ' If no row matches, reading a column throws and the Catch swallows it. The order box
            ' stays cleared and LabelSolretorNumExpedicao.Tag keeps its previous value.
            reader33.Read()

            TextBoxSolretorNumEncomenda.Text = reader33("intM2010NumEncomenda")
            ' The sixth character from the end picks the document kind. For example, "AB312345"
            ' gives Right "312345", then Left "3". Non-numeric text fails the Integer conversion
            ' and ends in the Catch.
            Dim QtdCxHoje As Integer = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(TextBoxSolretorNumEncomenda.Text, 6), 1)


            ' The Integer is compared with the string cases by conversion. 3 loads a reservation
            ' invoice with a salmon panel, while 1, 2, 4, 5 and 6 load an order with a steel-blue
            ' panel. Any other digit loads nothing, but the Tag is still set.
            Select Case QtdCxHoje
                Case "1"
                    ' Mesmo que factura reserva porem o numero da encomenda tb lá esta = Seleccionei em FR0

                    CheckBoxFacturaReserva.CheckState = 0
                    CarregaEncomenda()
                    Panel2.BackColor = Color.LightSteelBlue
                Case "2"
                    ' Mesmo que factura reserva porem o numero da encomenda tb lá esta = Nao seleccionei em FR0

                    CheckBoxFacturaReserva.CheckState = 0
                    CarregaEncomenda()
                    Panel2.BackColor = Color.LightSteelBlue
                Case "3"
                    ' Factura Reserva

                    CheckBoxFacturaReserva.CheckState = 1
                    CarregaFacturaReserva()
                    Panel2.BackColor = Color.LightSalmon
                Case "4"
                    ' Encomenda com a mesma ref ao colocar no reservation mas numQbmq2 nao é igual à da reservation
                    CheckBoxFacturaReserva.CheckState = 0
                    CarregaEncomenda()
                    Panel2.BackColor = Color.LightSteelBlue
                Case "5"
                    ' Encomenda Back Order e ao colocar no reservation é criado um serie de com mesmo numero porem com letras
                    CheckBoxFacturaReserva.CheckState = 0
                    CarregaEncomenda()
                    Panel2.BackColor = Color.LightSteelBlue
                Case "6"
                    ' Quando esta com Numero Encomenda + Letra e que pode verificar se existe numero de encomenda 
                    CheckBoxFacturaReserva.CheckState = 0
                    CarregaEncomenda()
                    Panel2.BackColor = Color.LightSteelBlue

            End Select

            ' QtdPaletes and the line writes in Button9 use this header id.
            LabelSolretorNumExpedicao.Tag = reader33("intM2010Id")

            reader33.Close()
        Catch ex As Exception
        End Try
        ' These refreshes run even when the query above failed.
        actualizaSSCCExpedidos("")

        sqlconnection1.Close()
        QtdPaletes()
    End Sub

    Private Sub QtdPaletes()
        Dim sqlconnection1 As New System.Data.SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
        sqlconnection1.Open()
        Try
            ' Grouping by header and keeping only the requested id returns at most one row,
            ' holding the number of distinct SSCCs. For example, lines on SSCCs A, A and B give 2.
            Dim cmd111 As New SqlCommand("SELECT intM2011IdMovimentoCab, COUNT(DISTINCT strM2011SSCC) AS QtdPaletes FROM dbo.USR_Solretor2_M2011_MovimentosExpedicao_Lin GROUP BY intM2011IdMovimentoCab HAVING(intM2011IdMovimentoCab = @IdMovimentoCab)", sqlconnection1)
            cmd111.Parameters.AddWithValue("@IdMovimentoCab", LabelSolretorNumExpedicao.Tag)
            Dim reader111 As SqlDataReader
            reader111 = cmd111.ExecuteReader
            ' The progress bar shows 30 while reading, 100 once the count is shown, then drops
            ' back to 0.
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            reader111.Read()
            ' With no lines for the movement, no row comes back. The inner Catch then leaves
            ' TextBoxSolretorQtdPalete unchanged rather than zero.
            Try
                TextBoxSolretorQtdPalete.Text = reader111("QtdPaletes")
                FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            Catch ex As Exception
            End Try
            reader111.Close()
            sqlconnection1.Close()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 0
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saving goes through a chain of confirmations and ends by showing Panel5. Cancel at any
    ''' prompt stops without changing anything.
    ''' </summary>
    Private Sub ButtonSolretorGravar_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSolretorGravar.Click
        If TextBoxSolretorNumEncomenda.Text = "" Then Exit Sub ' Ainda Nao Seleccionou nenhum Documento de Venda

        ' MessageBox.Show returns a DialogResult, and DialogResult.Yes and vbYes share the value
        ' 6, so the comparison holds.
        Dim myResultMassa As Integer = MessageBox.Show("Contem Paletes ?", "Confirmação de Paletes", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
        If myResultMassa = vbYes Then

            CheckBoxSolretorPaletes.Checked = True

            ' A pallet answer requires a pallet type to have been chosen first.
            If LabelSolretorPalete.Text = "" Then
                MsgBox("Por favor Escolha o Tipo de Palete", MsgBoxStyle.Critical, "CybeZo")
                Exit Sub
            End If
            Dim QtdPaletes As Integer = 0
            Try
                ' Text that is not numeric becomes 0 and is rejected like an explicit zero.
                QtdPaletes = CInt(TextBoxSolretorQtdPalete.Text)

            Catch ex As Exception
                QtdPaletes = 0
            End Try

            If QtdPaletes = 0 Then

                MsgBox("Quantidade de paletes tem de ser maior do que 0.", MsgBoxStyle.Exclamation, "CybeZo")
                TextBoxSolretorQtdPalete.Focus()
                Exit Sub
            End If
            Dim myResultMassa1 As Integer = MessageBox.Show("Confirma O Total de Paletes = " & TextBoxSolretorQtdPalete.Text & " ?", "Confirmação de Total Paletes", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
            ' Only Yes goes on. No returns focus to the pallet count for correction, and Cancel
            ' leaves.
            If myResultMassa1 = vbYes Then
            ElseIf myResultMassa1 = vbNo Then
                TextBoxSolretorQtdPalete.Focus()
                Exit Sub
            Else
                Exit Sub
            End If
        ElseIf myResultMassa = vbNo Then

            ' Answering No records that the shipment has no pallets and skips both pallet checks.
            CheckBoxSolretorPaletes.Checked = False
        Else
            Exit Sub
        End If

        ' The save continues from Panel5, which Button5 hides again.
        Panel5.Visible = True
    End Sub

    Private Sub TextBoxSolretorQtdPalete_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorQtdPalete.MouseClick

        If Class_SolretorGlobais.Teclado = True Then
            Dim NewKeyBoard As New FormSolretor2Keyboard
            NewKeyBoard.ShowDialog()

        End If

    End Sub
    ''' <summary>
    ''' Clicking the SSCC header label opens the mixed-SSCC parameters panel.
    ''' </summary>
    Private Sub LabelSolretorSSCCCab_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles LabelSolretorSSCCCab.MouseClick

        PanelSolretorParametrosSSCCMisto.Visible = True
    End Sub
    Private Sub LabelSolretorQtdEmFalta_DoubleClick(sender As System.Object, e As System.EventArgs) Handles LabelSolretorQtdEmFalta.DoubleClick
        TextBox1.Visible = True
    End Sub

    ''' <summary>
    ''' Takes TextBoxSolretorQtdRetirada units from the active SSCC into the open shipment. It
    ''' writes the header if needed, the SSCC line or split, the shipment line and the SSCC
    ''' operation, then refreshes every view.
    ''' </summary>
    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        If TextBoxSolretorQtdRetirada.Text = 0 Then
            MsgBox("Não contem Qtd")
            PanelSSCCActivo.Visible = False

            Exit Sub
        End If


        LabelSolretorGeral00SSCC.Text = 0
        ' When the quantity exceeds the active SSCC stock nothing is written, but the panel still
        ' closes and the views below still refresh.
        If CInt(TextBoxSolretorQtdRetirada.Text) > CInt(LabelSolretorSSCCActivoStock.Text) Then
        Else

            If CInt(TextBoxSolretorQtdRetirada.Text) > 0 Then


                Dim EncExpedicao As New Obj_SolretorMovExpedicao
                ' PEDE-ME PARA CRIAR A LINHA DE MOVIMENTOS DE EXPEDIÇÃO PARA UMA ENCOMENDA SE E SÓ SE ESTA AINDA NAO ESTIVER NO MOVIMENTO DE EXPEDICAO.

                If LabelSolretorNumExpedicao.Text = "" Then
                    ' FAZ A CABEÇA PORQUE NAO ESXISTE
                    DateTimePickerSolretorPaletizacao.Value = Now

                    LabelSolretorNumExpedicao.Text = 0
                    LabelSolretorNumExpedicao.Tag = 0
                Else
                    ' The text "0" means the shipment has no confirmed header.
                    ' ProcuraExpedicaoEncomenda reports through PaleteEstado whether one exists
                    ' for this order and Tag, and NovoBDMovCab creates it only when none is found.
                    ' Dates are sent as MM-dd-yyyy HH:mm:ss strings.
                    If LabelSolretorNumExpedicao.Text = 0 Then

                        Dim PaleteEstado As Boolean = False
                        EncExpedicao.ProcuraExpedicaoEncomenda(CInt(TextBoxSolretorNumEncomenda.Text), CInt(LabelSolretorNumExpedicao.Tag), PaleteEstado)
                        If PaleteEstado = False Then 'Palete não existe apesar do CheckBox vir Marcado
                            EncExpedicao.NovoBDMovCab(LabelSolretorNumExpedicao.Tag, LabelSolretorIdTipoDocumento.Text, LabelSolretorNumExpedicao.Text, 0, 0, LabelSolretorNumCliente.Text, LabelSolretorGeralDirecao.Text, Format(DateTimePickerSolretorPaletizacao.Value, "MM-dd-yyyy HH:mm:ss"), Class_SolretorGlobais.GlobalUtilizador, "", 0, Format(Now, "MM-dd-yyyy HH:mm:ss"), CInt(TextBoxSolretorNumEncomenda.Text))
                        End If


                    End If

                End If
                Dim ListaStocksSSCCActivo As New obj_SolretorMovSSCC

                Dim peso = CDbl(LabelSolretorSSCCActivoStock.Text)
                ' Gets the id of the SSCC line the take writes, which the shipment line keeps.
                Dim FalseIntExpedicao As Integer = 0

                Dim DisplayMsg As Boolean
                Dim strTextoDisplayMsg As String
                Dim Val As Boolean
                Dim SsccNovo As String

                ' LabelSolretorGeral00SSCC was set to 0 just above, so in this method this branch is
                ' always taken.
                If LabelSolretorGeral00SSCC.Text = 0 Then

                    DisplayMsg = False
                    strTextoDisplayMsg = ""
                    ' Val reports whether the SSCC covers the requested quantity. On False the
                    ' method returns before anything is written.
                    ListaStocksSSCCActivo.VerificaStockSscc(LabelSolretorSSCCActivo.Text, peso, CDbl(TextBoxSolretorQtdRetirada.Text), Val)
                    If Val = False Then
                        MsgBox("O SSCC Selecionado, não contem Stock suficiente para satisfazer o seu pedido. Escolha outro.",
                                MsgBoxStyle.Critical,
                                "CybeZo")
                        PanelSSCCActivo.Visible = False
                        ' Não contem Stock para Satisfazer as Qtd Total Requeridas Escolherr outro
                        Exit Sub
                    End If
                    ' The checked stock value is written back to the label.
                    LabelSolretorSSCCActivoStock.Text = peso
                    SsccNovo = ""
                    ' Taking the whole stock of a non-bonus article keeps the same SSCC. For
                    ' example, stock 100 and a take of 100 call AdicionaLinEnc on that SSCC. A
                    ' take of 40, or any take of a bonus article, goes through DivideSSCC, which
                    ' returns a new SSCC in SsccNovo.
                    If peso = CDbl(TextBoxSolretorQtdRetirada.Text) And ArtBonus = False Then
                        'A QTD RETIRADA É IGUAL À EXISTENTE SE NÃO FOR ARTIGO BONUS PODEROMUDAR O SSCC SE NAO MUDAR-AKI SE MODIFICA O SSCC SE FOR BONUS NAO TEM IMPORTANCIA QUAL É A QTD TOTAL

                        SsccNovo = LabelSolretorSSCCActivo.Text
                        ' NAO Cria SSCC escolhido pelo armazem VAL 10 mínimo. Neste Caso é Inserido no SSCC Cabeçalho e no SSCC Escolhido pelo Armazem.cria Linha movimento Sscc

                        ListaStocksSSCCActivo.AdicionaLinEnc(LabelSolretorSSCCActivo.Text, LabelSolretorCodArtigo.Text, LabelSSCCActivoLote.Text, CDbl(TextBoxSolretorQtdRetirada.Text), Class_SolretorGlobais.GlobalUtilizador, FalseIntExpedicao)

                    Else

                        ' Sscc Aberto. Dividir .Cria SSCC. Insere Linha de Sscc aberto.Cria Linha de Sscc  em Cabeça e linha

                        ' Sscc Novo utilizado no CabecalhoExpedicao e no SSCC

                        ListaStocksSSCCActivo.DivideSSCC(LabelSolretorSSCCActivo.Text, CInt(TextBoxSolretorQtdRetirada.Text), SsccNovo, Class_SolretorGlobais.GlobalUtilizador, Class_SolretorGlobais.GlobalUtilizadorNome, ArtBonus, Me.Tag, FalseIntExpedicao, DisplayMsg, strTextoDisplayMsg)

                        ' The header label shows the SSCC produced by the split.
                        LabelSolretorSSCCCab.Text = SsccNovo

                    End If
                    Dim EncMovExpedicao As New Obj_SolretorMovExpedicao
                    ' DisplayMsg can be set only by DivideSSCC. The reuse path leaves it False, so
                    ' the shipment line is always written there.
                    If DisplayMsg = False Then

                        ' 1- CABEÇALHO

                        EncMovExpedicao.NovoBDMovLin(LabelSolretorNumExpedicao.Tag, LabelSolretorGeralNumItemMovimento.Text, LabelSolretorGeralIdLinha.Text, FalseIntExpedicao,
                          TextBoxSolretorNumEncomenda.Text, SsccNovo, LabelSSCCActivoLote.Text, CInt(TextBoxSolretorQtdRetirada.Text), Format(Now, "MM-dd-yyyy HH:mm:ss"), Class_SolretorGlobais.GlobalUtilizador, CBool(Bonus.CheckState), Me.Tag)

                        'Cria-me nova Linha com operaçoes sscc
                        ListaStocksSSCCActivo.alteraQtdStockSSCCAtual(SsccNovo, CInt(TextBoxSolretorQtdRetirada.Text), "", _
                                                                      "Módulo: Expidição " & Chr(13) & Chr(10) & "User: " & Class_SolretorGlobais.GlobalUtilizador)
                        ' Later takes in this session draw from the SSCC that now holds the
                        ' shipped quantity.
                        LabelSolretorSSCCActivo.Text = SsccNovo

                    Else
                        MsgBox("Erro ao inserir SSCC." & vbNewLine & strTextoDisplayMsg)

                    End If

                End If
            Else
                MsgBox("Insira a Quantidade Correcta", MsgBoxStyle.Critical, "CybeZo")
            End If
            ' Refreshes after every attempt. The checkbox set while opening the shipment decides
            ' whether reservation-invoice lines or order lines are reloaded.
            PanelSSCCActivo.Visible = False
            LimpaValoresCab()
            actualizaSSCCbotons("")
            actualizaSSCCExpedidos(LabelSolretorSSCCActivo.Text)
            QtdPaletes()
            If CheckBoxFacturaReserva.CheckState = CheckState.Checked Then
                actualizaLinhasFactReserva()
            Else
                actualizaLinhasEncomenda()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Clicking the quantity box reveals Button10, and double-clicking the missing-quantity label
    ''' reveals this box.
    ''' </summary>
    Private Sub TextBox1_Click(sender As System.Object, e As System.EventArgs) Handles TextBox1.Click
        Button10.Visible = True
    End Sub

End Class
