' Handles the warehouse shipping steps on this form: releasing the active pallet SSCC, printing a
' shipping label, picking a pallet-type item from SAP, and turning a shipment into an SAP delivery
' note. Button15_Click drives the main path. It loads the base sales order or invoice through the
' DI API (the oCompany object), opens a transaction, and copies header fields. It then reads the
' shipment lines and their batches from two SQL Server views and matches each one to a base line
' by line number. It optionally adds a pallet line, adds and commits the document, marks the local
' shipment tables as integrated and resets the form. The connection string conecçao, the oCompany
' session and the form's labels and tags are the state these handlers share.
Imports System.Data.SqlClient

Partial Public Class FormSolretor1ArmazemExpedicao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Releases the pallet SSCC that is currently open, then resets the SSCC counters on screen.
    ''' The database is only touched while PanelSSCCActivo is visible, so pressing this with no
    ''' active pallet just clears the labels.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        'verifica se está montado o palete para desmontar
        If PanelSSCCActivo.Visible = True Then

            'Limpar Palete
            'vou actualizar esta tabela
            '        -dtmM2003Abertura

            'Limpar a abertura do SSCC activo
            Dim CnnSSCCLin As New SqlConnection(conecçao)
            ' Clearing dtmM2003Abertura for the SSCC shown in LabelSolretorSSCCActivo marks that
            ' pallet header as no longer open. The value is passed as a parameter, so the label
            ' text is not inserted into the SQL.
            CnnSSCCLin.Open()
            Dim CmdSSCCLin = New SqlCommand
            CmdSSCCLin.Connection = CnnSSCCLin
            Dim quarys As String = "UPDATE dbo.USR_Solretor2_M2003_SSCC_Cab SET dtmM2003Abertura = NULL " &
                                    "WHERE strM2003IA_00_SSCC = @sscc"
            CmdSSCCLin.CommandText = quarys
            CmdSSCCLin.Parameters.AddWithValue("@sscc", LabelSolretorSSCCActivo.Text)
            CmdSSCCLin.ExecuteNonQuery()
            CnnSSCCLin.Close()

        End If
        ' Assigning the Integer 0 to Text is converted implicitly, so these labels show "0".
        LabelSolretorSSCCCab.Text = 0
        LabelSolretorGeral00SSCC.Text = 0
        LabelSolretorSSCCAcomulado.Text = 0
    End Sub

    ''' <summary>
    ''' Prints the shipping label for the selected SSCC and order. Both labels must be filled first;
    ''' each empty check shows a message and returns before anything is printed.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        If LabelSolretorGeral402NumEncomenda.Text = "" Then
            MsgBox("Insira o número da encomenda")
            TextBoxSolretorNumEncomenda.Focus()
            Exit Sub
        End If

        If LabelSolretorGeral00SSCC.Text = "" Then
            MsgBox("Selecione um artigo!")
            Exit Sub
        End If

        Dim Impressao As New Obj_SolretorImpressao
        ' ImprimeEtiquetaExp receives the SSCC, the order number and the current user.
        ' FormSolretor9Etiqueta1 is then shown and sent to the printer through its PrintForm1
        ' component.
        Impressao.ImprimeEtiquetaExp(LabelSolretorGeral00SSCC.Text, LabelSolretorGeral402NumEncomenda.Text, GlobalUtilizador)

        FormSolretor9Etiqueta1.Show()
        FormSolretor9Etiqueta1.PrintForm1.Print()

        'limpar o label SSCC
        LabelSolretorSSCCCab.Text = 0
        LabelSolretorGeral00SSCC.Text = ""
        LabelSolretorSSCCAcomulado.Text = 0

        'vai actualizar o SSCC que foram impressos se é de encomenda se de Stk
        actualizaSSCCExpedidos(LabelSolretorGeral00SSCC.Text)
    End Sub

    ''' <summary>
    ''' Fills the shared dialog FormSolretor2TiposDocumento with one button per SAP item that has
    ''' property QryGroup1 set to 'Y'. It then shows the dialog modally so the user can pick the
    ''' pallet item.
    ''' </summary>
    Private Sub ButtonTiposPalete_Click(sender As Object, e As EventArgs) Handles ButtonTiposPalete.Click
        Dim sqlconexao As SqlConnection = New SqlConnection(conecçao)

        ' The panel is emptied first. Without this, buttons from an earlier opening of the same
        ' dialog instance would pile up.
        FormSolretor2TiposDocumento.FlowLayoutPanelSolretorTiposDocumento.Controls.Clear()

        'isto serve p o titulo de listagem de tipos de paletes
        FormSolretor2TiposDocumento.FlowLayoutPanelSolretorTiposDocumento.Text = "Lista de Tipos de Paletes"

        '------------------------------------------------
        'Carrega os artigos que são tipos de palete
        Dim rsBoneco1 As SAPbobsCOM.Recordset
        Dim sBoneco1 As String
        Dim itemcode As String
        Dim botao As Button
        '------------------------------------------------
        'ligação do SAP para navegar nos campos
        rsBoneco1 = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)

        ' DoQuery runs on the SAP company database through the DI API recordset, not on the local
        ' SQL Server connection.
        rsBoneco1.DoQuery("select itemcode, itemname from OITM where (QryGroup1 = 'Y')")

        '----------------------------------------------------
        While rsBoneco1.EoF = False
            'preenche o botão com código e descrição
            itemcode = String.Empty
            sBoneco1 = String.Empty
            itemcode = rsBoneco1.Fields.Item("itemcode").Value

            sBoneco1 = rsBoneco1.Fields.Item("itemcode").Value & vbNewLine & rsBoneco1.Fields.Item("itemname").Value

            botao = New Button

            ' The Tag keeps only the item code, while Text shows the code and the name on two
            ' lines. respondebotoesPaletes reads the Tag, so the display text can change freely.
            botao.Tag = itemcode
            botao.Text = sBoneco1
            botao.Width = 140
            botao.Height = 60
            botao.FlatAppearance.BorderSize = 0
            botao.FlatStyle = Windows.Forms.FlatStyle.Popup

            FormSolretor2TiposDocumento.FlowLayoutPanelSolretorTiposDocumento.Controls.Add(botao)

            ' Each generated button gets the same handler. The clicked button is identified
            ' through sender.
            AddHandler botao.Click, AddressOf respondebotoesPaletes

            rsBoneco1.MoveNext()
        End While

        '----------------------------------------------------
        'prossegue para a janela dos tipos de paletes
        FormSolretor0Principal.ToolStripProgressBar1.Value = 100
        FormSolretor2TiposDocumento.Text = "Lista de Tipos de Paletes"
        ' ShowDialog blocks until respondebotoesPaletes closes the dialog or the user closes it.
        ' The progress bar is only reset to 0 after that.
        FormSolretor2TiposDocumento.ShowDialog()
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
    End Sub

    ''' <summary>
    ''' Stores the chosen pallet item code in LabelSolretorPalete and closes the dialog.
    ''' Button15_Click later uses that label as the ItemCode of the pallet line.
    ''' </summary>
    Private Sub respondebotoesPaletes(sender As Object, e As EventArgs)
        Dim bt As Button = sender
        LabelSolretorPalete.Text = bt.Tag
        FormSolretor2TiposDocumento.Close()
    End Sub

    ''' <summary>
    ''' Creates an SAP delivery note based on the selected order or reserve invoice. Every check
    ''' that can stop the process runs before StartTransaction, except the customer-type check, so
    ''' most early exits need no rollback.
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        'vai gerar uma guia de entrega ligada ao documento de origem
        '------------------------------------------------------------

        'valida a quantidade de paletes
        If CheckBoxSolretorPaletes.Checked = True Then
            ' Only the literal text "0" is rejected here. Other values go on to the pallet line's
            ' Quantity assignment further down.
            If TextBoxSolretorQtdPalete.Text = "0" Then
                MsgBox("Quantidade de paletes tem de ser maior do que 0.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Be-Trace")
                Exit Sub
            End If
        End If

        'Se tiver QtdBonus > qtd encomenda alerta
        If QtdBonusSuperior = True Then
            ' QtdBonusSuperior is set outside this method. If the user confirms, an alert mail is
            ' sent before the document is even created, and erro1 receives any send error but is
            ' not read afterwards.
            Dim EstadoBonus As MsgBoxResult = MsgBox("Existe uma linha de Bónus com quantidade superior à da encomenda. Deseja continuar?", MsgBoxStyle.YesNo, "Be-Trace")
            If EstadoBonus <> MsgBoxResult.Yes Then
                Exit Sub
            Else
                '------------------------------------------------------------
                'gestão de envio de mail
                Obj_EnviaEmails.CarregaDadosEnvioMails()

                Dim MailSubject As String = "MG BeTrace - ALERTAS EXPEDIÇÃO: " & LabelSolretorNumExpedicao.Tag
                Dim MailBody As String = "ALERTA : Foi gravado para SAP uma entrega cujo a quantidade do artigo bónus é superior à encomendada. " & vbNewLine &
                                        "- ID Expedição: " & LabelSolretorNumExpedicao.Tag & vbNewLine &
                                         "- Num. Encomenda: " & TextBoxSolretorNumEncomenda.Text & vbNewLine &
                                         "- Utilizador: " & GlobalUtilizador
                Dim erro1 As String = ""

                Call Obj_EnviaEmails.EnviarMail(Mail_To, Mail_CC, Mail_BCC, MailSubject, MailBody, "BE TRACE - ALERTA", erro1)
            End If
        End If

        '-----------------------------------------
        'navegar no SAP e integrar
        '------------------------------------------------------------
        'gestão do documento a criar do SAP (guia de entrega) e do documento de origem
        Dim oDeliveryNote As SAPbobsCOM.Documents
        Dim oDocumentoBase As SAPbobsCOM.Documents

        'carrega o tipo do documento de origem
        If CheckBoxFacturaReserva.CheckState = CheckState.Checked Then
            ' CheckBoxFacturaReserva chooses the base object type. Checked means an invoice (base
            ' type 13 below); unchecked means a sales order (base type 17).
            oDocumentoBase = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oInvoices)
        Else
            oDocumentoBase = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oOrders)
        End If

        '------------------------------------------------------------
        'carrega a encomenda selecionada no SAP
        Dim RetornoOrder As Boolean = oDocumentoBase.GetByKey(TextBoxSolretorNumEncomenda.Tag)
        If RetornoOrder = True Then
        Else
            MsgBox("Encomenda Inválida ou já Fechada", MsgBoxStyle.Critical, "Be-Trace")
            Exit Sub
        End If

        'verifica se já foi fechada
        Dim orderFechada As Boolean
        ' A reserve invoice is accepted when it is open or paid. A sales order is accepted only
        ' when it is open. Any other status stops the process with the "already integrated"
        ' message.
        If CheckBoxFacturaReserva.CheckState = CheckState.Checked Then
            If oDocumentoBase.DocumentStatus = SAPbobsCOM.BoStatus.bost_Paid Then
                orderFechada = False
            ElseIf oDocumentoBase.DocumentStatus = SAPbobsCOM.BoStatus.bost_Open Then
                orderFechada = False
            Else
                orderFechada = True
                MsgBox("Encomenda já integrada no sistema SAP", MsgBoxStyle.Critical, "Be-Trace")
                Exit Sub
            End If
        Else
            If oDocumentoBase.DocumentStatus = SAPbobsCOM.BoStatus.bost_Open Then
                orderFechada = False
            Else
                orderFechada = True
                MsgBox("Encomenda já integrada no sistema SAP", MsgBoxStyle.Critical, "Be-Trace")
                Exit Sub
            End If
        End If

        '------------------------------------------------------------
        'INSERE LINHAS AGORA PARA A EXPEDIÇÃO ------------------------------------------
        '------------------------------------------------------------
        'inicia transacção
        oCompany.StartTransaction()

        'declaração das variáveis gerais
        Dim nErr As Integer = 0
        Dim errMsg As String = String.Empty
        Dim NDimensoes As Integer
        '------------------------------------------------------------
        'gestão do documento a criar do SAP (guia de entrega)
        oDeliveryNote = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oDeliveryNotes)
        Dim tca As New Obj_SolretorSAP
        ' The first three characters of the chosen series name are cut off before the lookup. For
        ' example "S01-ENTR" has length 8, so Right(…, 5) passes "-ENTR", along with object code
        ' 15 (delivery). ProcuraSerie returns the series number through NDimensoes.
        tca.ProcuraSerie(secçao, Strings.Right(ComboBoxSolretor2Serie.Text, Len(ComboBoxSolretor2Serie.Text) - 3), 15, NDimensoes)

        oDeliveryNote.Series = NDimensoes
        '------------------------------------------------------------
        'CARREGA DADOS DA ENCOMENDA PARA A ENTREGA
        oDeliveryNote.CardCode = oDocumentoBase.CardCode
        oDeliveryNote.ShipToCode = oDocumentoBase.ShipToCode
        oDeliveryNote.UserFields.Fields.Item("U_XX_MTR").Value = TextBoxMatricula.Text

        '------------------------------------------------------------
        'definir que documento é
        Dim julio As New Obj_SolretorSAP
        ' VerificaTipoEntidade returns 1 or 2, which set ElecCommStatus to pending approval or
        ' rejected. Any other value aborts the process and rolls back the transaction that has
        ' already started.
        Dim VTNacionalidade As Integer = julio.VerificaTipoEntidade(LabelSolretorNumCliente.Text)

        If VTNacionalidade = 1 Then
            oDeliveryNote.ElecCommStatus = SAPbobsCOM.ElecCommStatusEnum.ecsPendingApproval
        ElseIf VTNacionalidade = 2 Then
            oDeliveryNote.ElecCommStatus = SAPbobsCOM.ElecCommStatusEnum.ecsRejected
        Else
            MsgBox("Erro ao carregar nacionalidade do cliente.")
            If oCompany.InTransaction Then oCompany.EndTransaction(SAPbobsCOM.BoWfTransOpt.wf_RollBack)
            Exit Sub
        End If
        '------------------------------------------------------------
        'campos de cabeçalho a passar para o SAP
        'aqui vamos carregar da encomenda para a guia
        oDeliveryNote.UserFields.Fields.Item("U_XX_PlAlg").Value = oDocumentoBase.UserFields.Fields.Item("U_XX_PlAlg").Value   ' "SAP_ADD_OBSE"  obs linha 1
        oDeliveryNote.UserFields.Fields.Item("U_XX_NtDesc").Value = oDocumentoBase.UserFields.Fields.Item("U_XX_NtDesc").Value   ' "SAP_ADD_OBSE"  obs linha 2
        oDeliveryNote.UserFields.Fields.Item("U_XX_Telefone").Value = oDocumentoBase.UserFields.Fields.Item("U_XX_Telefone").Value   ' "SAP_ADD_OBSE"  obs linha 3
        oDeliveryNote.UserFields.Fields.Item("U_XX_GLNOrigem").Value = oDocumentoBase.UserFields.Fields.Item("U_XX_GLNOrigem").Value   ' "U_XX_GLNOrigem"  local descarga
        oDeliveryNote.UserFields.Fields.Item("U_XX_NrCont").Value = oDocumentoBase.UserFields.Fields.Item("U_XX_NrCont").Value   ' "SAP_ADD_OBSE"  obs linha 4
        oDeliveryNote.UserFields.Fields.Item("U_XX_NrPIP").Value = oDocumentoBase.UserFields.Fields.Item("U_XX_NrPIP").Value   ' "SAP_ADD_OBSE"  obs linha 5

        ' If U_MG_CodUser does not exist on the delivery object, Item throws. The empty Catch lets
        ' the document be created without the user code.
        Try
            oDeliveryNote.UserFields.Fields.Item("U_MG_CodUser").Value = GlobalUtilizador
        Catch ex As Exception

        End Try

        '------------------------------------------------------------
        'validação de valores default
        Dim vendedor As String = String.Empty
        '------------------------------------------------------------

        Dim conAlt As SqlConnection
        Dim cmdAlt As SqlCommand
        Dim execuções As Integer = 0
        conAlt = New SqlConnection(conecçao)
        Dim BonusAdd As Boolean

        'a saga neste momento é percorrer todos os SSCC existentes na expedição
        conAlt.Open()
        ' Reads one row per shipment line for this order number and shipment id
        ' (LabelSolretorNumExpedicao.Tag). Each row carries the base line number intM2011IdEncLin
        ' and the bonus flag.
        cmdAlt = New SqlCommand("select bonus, Qtd_Expedida,intM2011IdEncLin,intM2010NumEncomenda from USR_Solretor2SAP_View_ExpedicaoIntegrar_Lin" &
                                                " where intM2010NumEncomenda = @numEncomenda" &
                                                " and intM2011IdMovimentoCab = @idMovimento ", conAlt)
        cmdAlt.Parameters.AddWithValue("@numEncomenda", CInt(TextBoxSolretorNumEncomenda.Text))
        cmdAlt.Parameters.AddWithValue("@idMovimento", LabelSolretorNumExpedicao.Tag)
        Dim reader As SqlDataReader = cmdAlt.ExecuteReader()
        FormSolretor0Principal.ToolStripProgressBar1.Value = 30
        BonusAdd = False

        ' The outer Do…Loop While NextResult walks every result set of the reader. A single SELECT
        ' returns one, so in practice only the inner While runs once through the rows.
        Do
            While reader.Read

                '-----------------------------------
                'isto constitui a ligação entre as linhas da expedição e as linhas da encomenda
                'percorre as linhas do documento e faz associação ao conteudo da tabela de expedição no numero da linha da encomenda para poder associar
                For i As Integer = 0 To oDocumentoBase.Lines.Count - 1

                    oDocumentoBase.Lines.SetCurrentLine(i)
                    If oDocumentoBase.Lines.LineNum = reader("intM2011IdEncLin") Then
                        Exit For
                    End If
                Next

                '-----------------------------------
                'Carrega a linha BASE
                'carrega linhas , valida se existe a linha de ordem no SAP 
                If oDocumentoBase.Lines.LineStatus = SAPbobsCOM.BoStatus.bost_Open Then
                    BonusAdd = reader("bonus")
                    ' A new Documents object already holds one empty line. The first accepted row
                    ' fills it, and every later row calls Lines.Add to make a new line.
                    If execuções <> 0 Then
                        oDeliveryNote.Lines.Add()
                    End If
                    oDeliveryNote.Lines.BaseEntry = oDocumentoBase.DocEntry

                    If CheckBoxFacturaReserva.CheckState = CheckState.Checked Then
                        oDeliveryNote.Lines.BaseType = 13  'baseado na fatura
                    Else
                        oDeliveryNote.Lines.BaseType = 17  'baseado na ordem de venda
                    End If

                    ' BaseEntry, BaseType and BaseLine together link the delivery line to the
                    ' exact base document line. Because of this link, item, price and warehouse
                    ' come from the base line instead of being set here.
                    oDeliveryNote.Lines.BaseLine = oDocumentoBase.Lines.LineNum

                    'carrega o valor da linha da encomenda para a linha da expedição
                    'CARREGA LINHAS E DIMENSÕES - DISTRIBUIÇÃO ------------------------------------------------------------
                    oDeliveryNote.Lines.UserFields.Fields.Item("U_rsaDesconto1").Value = oDocumentoBase.Lines.UserFields.Fields.Item("U_rsaDesconto1").Value
                    oDeliveryNote.Lines.UserFields.Fields.Item("U_rsaDesconto2").Value = oDocumentoBase.Lines.UserFields.Fields.Item("U_rsaDesconto2").Value
                    oDeliveryNote.Lines.UserFields.Fields.Item("U_rsaDesconto3").Value = oDocumentoBase.Lines.UserFields.Fields.Item("U_rsaDesconto3").Value
                    oDeliveryNote.Lines.UserFields.Fields.Item("U_rsaDesconto4").Value = oDocumentoBase.Lines.UserFields.Fields.Item("U_rsaDesconto4").Value

                    oDeliveryNote.Lines.UserFields.Fields.Item("U_MG_DescGrupo").Value = oDocumentoBase.Lines.UserFields.Fields.Item("U_MG_DescGrupo").Value
                    oDeliveryNote.Lines.UserFields.Fields.Item("U_MG_DescCliente").Value = oDocumentoBase.Lines.UserFields.Fields.Item("U_MG_DescCliente").Value

                    'vai inserir a linha com a quantidade de palete para essa linha
                    Dim contador1 As Integer = 0


                    ''-----------------------------------
                    'segunda consulta para carregar a linha (Lote e quantidade)
                    Dim conAlt1 As SqlConnection
                    Dim cmdAlt1 As SqlCommand
                    Dim reader1 As SqlDataReader
                    conAlt1 = New SqlConnection(conecçao)
                    conAlt1.Open()
                    ' A second connection is opened for the batch query while the outer reader
                    ' still occupies conAlt. A connection without MARS cannot run a second command
                    ' while a reader is open on it.
                    cmdAlt1 = New SqlCommand("select strM2011LoteInterno,Qtd_Expedida,intM2011IdEncLin,intM2010NumEncomenda from" &
                                            " USR_Solretor2SAP_View_ExpedicaoIntegrar_Lin_lotes" &
                                            " where intM2010NumEncomenda = @numEncomenda and intM2011IdEncLin = @idEncLin" &
                                            " and intM2011IdMovimentoCab = @idMovimento", conAlt1)
                    cmdAlt1.Parameters.AddWithValue("@numEncomenda", CInt(TextBoxSolretorNumEncomenda.Text))
                    cmdAlt1.Parameters.AddWithValue("@idEncLin", oDocumentoBase.Lines.LineNum)
                    cmdAlt1.Parameters.AddWithValue("@idMovimento", LabelSolretorNumExpedicao.Tag)
                    reader1 = cmdAlt1.ExecuteReader()
                    FormSolretor0Principal.ToolStripProgressBar1.Value = 30
                    Do
                        While reader1.Read

                            'inicia varivel zerada para cada registo
                            Dim lote As String = String.Empty
                            Dim qtd As Double = 0
                            ' A DBNull value cannot be converted to String or Double, so each read
                            ' is wrapped. A NULL batch or quantity leaves "" or 0 in place instead
                            ' of stopping the loop.
                            Try
                                lote = reader1("strM2011LoteInterno")
                            Catch ex As Exception

                            End Try
                            Try
                                qtd = reader1("Qtd_Expedida")
                            Catch ex As Exception

                            End Try

                            ' The first batch row fills the line's initial batch entry, and
                            ' contador1 then becomes non-zero, so each later row adds a new batch
                            ' entry.
                            If contador1 <> 0 Then
                                oDeliveryNote.Lines.BatchNumbers.Add()
                            End If
                            oDeliveryNote.Lines.BatchNumbers.BatchNumber = UCase(lote)
                            oDeliveryNote.Lines.BatchNumbers.Quantity = qtd
                            ' The line quantity is the sum of its batches. Two batches of 10 and 5
                            ' give a line Quantity of 15, matching the batch total SAP checks on
                            ' Add.
                            oDeliveryNote.Lines.Quantity += qtd
                            oDeliveryNote.Lines.SalesPersonCode = oDocumentoBase.SalesPersonCode

                            contador1 = execuções + 1
                        End While
                    Loop While reader1.NextResult
                    reader1.Close()
                    conAlt1.Close()

                End If

                execuções += 1
            End While
        Loop While reader.NextResult

        'Inserir Palete
        If CheckBoxSolretorPaletes.Checked = True Then
            ' Linha q da origem ao Item Palete...
            oDeliveryNote.Lines.Add()
            oDeliveryNote.Lines.ItemCode = LabelSolretorPalete.Text

            Dim ArmazemPorDefeito As String = String.Empty
            Dim rsBoneco3 As SAPbobsCOM.Recordset
            rsBoneco3 = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)

            ' Single quotes in the item code are doubled, so a quote inside the code does not end
            ' the SQL string early.
            rsBoneco3.DoQuery("select itemcode, DfltWH from oitm where itemcode = '" & Replace(LabelSolretorPalete.Text, "'", "''") & "'")

            ArmazemPorDefeito = rsBoneco3.Fields.Item("DfltWH").Value
            oDeliveryNote.Lines.WarehouseCode = ArmazemPorDefeito
            ' The TextBox text is converted implicitly to the numeric Quantity, so non-numeric
            ' text throws here.
            oDeliveryNote.Lines.Quantity = TextBoxSolretorQtdPalete.Text

            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
        End If

        ' The outer reader stays open until after the pallet line is built and is only closed
        ' here, after the whole line loop.
        reader.Close()
        conAlt.Close()

        '-----------------------------------
        'fim das linhas
        '-----------------------------------
        'gestão de erros na adição do documento para o SAP

        Dim newKey As String = String.Empty
        Dim numGuia As String = String.Empty
        Dim resultadoLog As Integer

        '-----------------------------------
        If oDeliveryNote.Add <> 0 Then
            oCompany.GetLastError(nErr, errMsg)
            MsgBox("erro - " & nErr & " - " & errMsg, MsgBoxStyle.Critical, "SAP")
            If oCompany.InTransaction Then oCompany.EndTransaction(SAPbobsCOM.BoWfTransOpt.wf_RollBack)
            FormSolretor0Principal.ToolStripProgressBar1.Value = 0

        Else
            'se correr bem adiciona agora
            oCompany.GetNewObjectCode(newKey)

            'é aqui que é processada a adição 
            '-----------------------------------
            If newKey = "" Then
                oCompany.GetLastError(nErr, errMsg)
                MsgBox("erro - " & nErr & " - " & errMsg, MsgBoxStyle.Critical, "SAP")
                If oCompany.InTransaction Then oCompany.EndTransaction(SAPbobsCOM.BoWfTransOpt.wf_RollBack)
                FormSolretor0Principal.ToolStripProgressBar1.Value = 0
            Else

                'grava no SAP o numero de documento
                Try

                    'declara o recordset para leitura de dados
                    Dim rsEncomenda As SAPbobsCOM.Recordset = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)

                    'consulta para a base de dados do SAP
                    rsEncomenda.DoQuery("select docnum, docentry from odln where docentry = '" & newKey & "'")

                    'carrega variáveis com os dados
                    numGuia = rsEncomenda.Fields.Item("docnum").Value

                    '-----------------------------------
                    'finaliza a transação
                    'acabou de se fazer o insert no sap - novo número de documento (tabela - ODLN)/ numero GR - DocEntry

                    '-----------------------------------
                    If oCompany.InTransaction = True Then
                        Try
                            oCompany.EndTransaction(SAPbobsCOM.BoWfTransOpt.wf_Commit)
                            '-----------------------------------
                        Catch exp As Exception
                            Dim ErroDoSAP As String = oCompany.GetLastErrorDescription
                            If oCompany.InTransaction Then oCompany.EndTransaction(SAPbobsCOM.BoWfTransOpt.wf_RollBack)
                            MsgBox("ERRO AO FINALIZAR EXPEDIÇÃO - POR FAVOR VERIFIQUE  - > " & vbNewLine &
                                       ErroDoSAP & vbNewLine &
                                       "ERRO: " + exp.Message + vbLf + "FONTE: " + exp.Source + vbLf + "DETALHES: " + exp.StackTrace, MsgBoxStyle.Critical, "SAP")
                            FormSolretor0Principal.ToolStripProgressBar1.Value = 0
                            Exit Sub
                        End Try


                    End If

                    '-----------------------------------
                    Dim conectar As SqlConnection
                    conectar = New SqlConnection(conecçao)
                    conectar.Open()
                    'depois de fazer todas as linhas actualizar a Expedição na tabela - dbo.USR_Solretor2_M2011_MovimentosExpedicao_lin
                    ' - [bitM2011Integrado] - set = 1
                    ' - [strM2011DocSAP] = numero SAP
                    Dim cmd = New SqlCommand
                    ' Marks as integrated only the lines of this shipment that are neither deleted
                    ' nor already integrated, and stores the SAP DocNum in each. The filter keeps
                    ' lines integrated by an earlier run unchanged.
                    cmd.CommandText = "update dbo.USR_Solretor2_M2011_MovimentosExpedicao_lin set bitM2011Integrado = 1, strM2011DocSAP =" & numGuia &
                                        " where intM2011IdMovimentoCab = " & LabelSolretorNumExpedicao.Tag & " AND [bitM2011Eliminado] IS NULL AND bitM2011Integrado IS NULL"
                    cmd.Connection = conectar
                    cmd.ExecuteNonQuery()

                    '-----------------------------------
                    resultadoLog = InsereNoLog(True, cmd.CommandText, False)

                    conectar.Close()

                    '-----------------------------------
                    Dim conectar2 As SqlConnection
                    conectar2 = New SqlConnection(conecçao)
                    conectar2.Open()
                    'depois de fazer todas as linhas/ fechar e actualizar o cabeçalho
                    ' - [bitM2010IntegradoEti] - set = 1 - na tabela - dbo.USR_Solretor2_M2010_MovimentosExpedicao_Cab
                    ' - [dtmM2010DataRegisto] - data 
                    Dim cmd2 = New SqlCommand
                    ' The registration time is written as a literal in month-day-year order, e.g.
                    ' "03-15-2024 14:05:00".
                    cmd2.CommandText = "update dbo.USR_Solretor2_M2010_MovimentosExpedicao_Cab set bitM2010IntegradoEti = 1, dtmM2010DataRegisto = '" & Format(Now, "MM-dd-yyyy HH:mm:ss") & "' " &
                                        "where intM2010Id = " & LabelSolretorNumExpedicao.Tag & ""
                    cmd2.Connection = conectar2
                    cmd2.ExecuteNonQuery()

                    '-----------------------------------
                    resultadoLog = InsereNoLog(True, cmd2.CommandText, False)

                    conectar2.Close()

                    '-----------------------------------
                    CheckBoxSolretorPaletes.Checked = False

                Catch ex As Exception
                    MsgBox("Erro: " & ex.Message & vbLf &
                    "Fonte:" & ex.Source & vbLf &
                    "Detalhe:" & ex.StackTrace, MsgBoxStyle.Critical, "Be-Trace")
                End Try

                '-----------------------------------
                'actualiza linhas e valores para zero
                'limpa controles
                limpaValoresDocumento()
                LimpaValoresEncomenda()
                LimpaValoresGeralSSCCMistoCab()
                LimpaValoresGeralSSCCMistoLin()

                LimpaValoresMovCab()
                'limpa labels
                'valores a zeros
                LabelSolretorSSCCCab.Text = 0
                LabelSolretorSSCCActivo.Text = 0
                TextBoxSolretorQtdPalete.Text = 0
                LabelSolretorPalete.Text = ""

                'controles
                FlowLayoutPanelSolretorLinEnc.Controls.Clear()
                FlowLayoutPanelSolretorSCCStock.Controls.Clear()
                FlowLayoutPanelSolretorSSCCExpedidos.Controls.Clear()

                'label com o numero da expedição
                LabelSolretorNumExpedicao.Text = 0
                ' Both the Text and the Tag of the shipment label are reset. The Tag holds the
                ' shipment id used in the queries above.
                LabelSolretorNumExpedicao.Tag = 0

                'limpa barra progresso
                FormSolretor0Principal.ToolStripProgressBar1.Value = 0

                'Panels
                Panel5.Visible = False

                CheckBoxSolretorPaletes.Checked = False

                '-----------------------------------
                'volta a encomenda na secção


                oDocumentoBase = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oOrders)
                ' The base object is reloaded as a sales order with the same key. RetornoOrderVen
                ' is not used any further.
                Dim RetornoOrderVen As Boolean = oDocumentoBase.GetByKey(TextBoxSolretorNumEncomenda.Tag)
                If RetornoOrderVen = True Then
                End If

                MsgBox("Documento inserido com sucesso!" & vbNewLine &
                       " Guia Entrega: " & numGuia)

                ' The series list is reloaded at the end, and the combo text goes back to the
                ' section's default "-ENTR" series.
                CarregaListaSeries()

            End If

        End If


    End Sub

    '----------------------------------------------------------------
    'actualiza labels com o tipo de documento que se está a fazer
    Private Sub CarregaListaSeries()
        '------------------------------------------------
        '------------------------------------------------
        'Carrega séries do utilizador da secção
        ComboBoxSolretor2Serie.Items.Clear()

        'guia de remessa 15 e encomenda 17
        Dim tipoDocTeste As String = "15"
        Dim secaoTeste As String = secçao

        '------------------------------------------------
        Dim Serie As Integer
        Dim lerSerie As SAPbobsCOM.Recordset
        Dim critério As String = String.Empty
        lerSerie = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
        Try
            ' The section text has its single quotes doubled before being concatenated. If the
            ' query throws, the empty Catch swallows the error, and the loop below reads whatever
            ' the recordset holds.
            lerSerie.DoQuery("select series,SeriesName from nnm1 where objectcode='" & tipoDocTeste & "' AND SeriesName like N'" & Replace(secaoTeste, "'", "''") & "%'")
        Catch ex As Exception

        End Try

        While lerSerie.EoF() = False
            Serie = lerSerie.Fields.Item("series").Value
            critério = lerSerie.Fields.Item("SeriesName").Value
            ComboBoxSolretor2Serie.Items.Add(critério)
            lerSerie.MoveNext()
        End While
        ' Setting Text does not require the value to be one of the loaded items. For section "S01"
        ' the combo shows "S01-ENTR" even if no such series came back.
        ComboBoxSolretor2Serie.Text = secaoTeste & "-ENTR"
    End Sub

    ''' <summary>
    ''' Clears the customer and order details shown on screen and the order-line buttons. While
    ''' CheckBoxGravar is checked it only warns the user and clears nothing.
    ''' </summary>
    Private Sub limpaValoresDocumento()
        If CheckBoxGravar.Checked = True Then
            MsgBox("Existem Dados Por Gravar", MsgBoxStyle.Critical, "Be-Trace")
        Else
            LabelDataEntrega.Text = ""
            LabelRslDescricao.Text = ""
            LabelSolretorCodArtigo.Text = ""
            LabelSolretorNomeCliente.Text = ""
            LabelSolretorMoradaLin1.Text = ""
            LabelSolretorMoradaLin2.Text = ""
            LabelSolretorCodigoPostal.Text = ""
            LabelSolretorNumCliente.Text = ""
            LabelSolretorObs.Text = ""
            FlowLayoutPanelSolretorLinEnc.Controls.Clear()
        End If

    End Sub

End Class
