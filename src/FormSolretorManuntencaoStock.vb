''' <summary>
''' Lets the user look up a pallet by its 18-digit SSCC code or by a numeric header ID, and shows
''' its details and stock totals as a label preview. The loaded pallet can then be split, corrected,
''' written off as waste or printed. All of these actions read the pallet code back from
''' TextBoxSolretorSSCC, so a pallet must be loaded first, and each action then clears and reloads
''' the preview to show the new state. The correction panel keeps the two form-level quantities
''' QtdCorreta and QtdRetirada in step through two TextChanged handlers, and GravaCorrecao_Click
''' reads them. A separate write-off action builds one SAP inventory exit document from every
''' non-conforming stock row, flags the matching SSCC headers as eliminated and sends an alert mail.
''' </summary>
Public Class FormSolretorManuntencaoStock

    Dim Codigo As String
    Dim DescriArt As String
    Dim ArtigoID As String
    Dim SolretorEAN13 As String
    Dim ARMAZEM As String
    Dim GTIN As String
    ''' <summary>
    ''' QtdCorreta (the new pallet quantity) and QtdRetirada (the amount removed) hold the
    ''' correction panel's state. The TextChanged handlers keep them so that QtdCorreta +
    ''' QtdRetirada equals the quantity in LabelSolretorQtd, and GravaCorrecao_Click uses them to
    ''' pick and check the correction.
    ''' </summary>
    Dim QtdCorreta As Double = 0.0
    Dim QtdRetirada As Double = 0.0


    ''' <summary>
    ''' Only reveals the split controls; the quantity is checked when ButtonRetiraOK is pressed.
    ''' </summary>
    Private Sub Transfere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        LabelRetirar.Visible = True
        TextBoxQtdRetirar.Visible = True
        ButtonRetiraOK.Visible = True
        ButtonRetiraCancel.Visible = True

    End Sub

    ''' <summary>
    ''' Hides the split controls again and empties the quantity, so a later split starts with no
    ''' leftover value.
    ''' </summary>
    Private Sub RetiraCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRetiraCancel.Click
        LabelRetirar.Visible = False
        TextBoxQtdRetirar.Visible = False
        ButtonRetiraOK.Visible = False
        ButtonRetiraCancel.Visible = False
        TextBoxQtdRetirar.Text = ""
    End Sub

    ''' <summary>
    ''' Splits part of the loaded pallet's quantity off into a new SSCC, which the form then loads
    ''' in place of the original.
    ''' </summary>
    Private Sub RetiraOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRetiraOK.Click
        Dim SolretorMovSSCC As New obj_SolretorMovSSCC
        Dim NovoSSCC As String = String.Empty

        ' A pallet code must be present, because the split works on the last 18 characters of this
        ' box.
        If (TextBoxSolretorSSCC.Text = "") Then
            MsgBox("Não Seleccionou nenhum SSCC Origem.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Turns a typed dot into a comma before the implicit Double conversion, which suits a
        ' culture whose decimal separator is the comma.
        TextBoxQtdRetirar.Text = Replace(TextBoxQtdRetirar.Text, ".", ",")
        Dim RetirarQTD As Double
        Try
            ' The implicit String-to-Double conversion throws on text that is not a number, and
            ' the Catch reports that.
            RetirarQTD = TextBoxQtdRetirar.Text
        Catch ex As Exception
            MsgBox("A Quantidade que pretende retirar não é válida.", MsgBoxStyle.Critical, "Be-Trace")
            Exit Sub
        End Try


        If (TextBoxQtdRetirar.Text = "") Then
            MsgBox("Por Favor indique a Quantidade que pretende retirar.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        ' Zero and negative amounts are refused.
        If (RetirarQTD <= 0) Then
            MsgBox("A Quantidade que pretende retirar não é válida.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The amount must be strictly less than the pallet's current quantity. For a quantity of
        ' 10, a value of 4 passes, but 10 is refused because it would leave nothing on the
        ' original pallet.
        If (RetirarQTD >= CDbl(LabelSolretorQtd.Text)) Then
            MsgBox("A Quantidade que pretende retirar não é válida.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim ErrosAbate As Boolean
        Dim MsgBoxRet As String

        ErrosAbate = False
        MsgBoxRet = ""

        ' The code passes the 18-digit code, the amount, the logged user and the form's Tag. It
        ' then reads NovoSSCC, ErrosAbate and MsgBoxRet, treating them as filled in by this call.
        SolretorMovSSCC.DivideSSCC(Microsoft.VisualBasic.Right(TextBoxSolretorSSCC.Text, 18), RetirarQTD, NovoSSCC, Class_SolretorGlobais.GlobalUtilizador, Class_SolretorGlobais.GlobalUtilizadorNome, False, Me.Tag, 0, ErrosAbate, MsgBoxRet)
        ' When the call reports no error, the new SSCC replaces the typed code, the split controls
        ' are reset and the preview is rebuilt from the new pallet.
        If ErrosAbate = False Then
            TextBoxSolretorSSCC.Text = NovoSSCC
            TextBoxQtdRetirar.Text = ""
            LabelRetirar.Visible = False
            TextBoxQtdRetirar.Visible = False
            ButtonRetiraOK.Visible = False
            ButtonRetiraCancel.Visible = False

            Limpa()
            PanelSolretorEtiqueta.Visible = False
            ' The new code is passed exactly as the call returned it, without trimming to 18
            ' characters.
            CarregaSSCC(TextBoxSolretorSSCC.Text)
        Else
            MsgBox(MsgBoxRet, MsgBoxStyle.Critical, "Be-Trace")
        End If
    End Sub


    ''' <summary>
    ''' This loads one pallet header by its numeric ID. Unlike CarregaSSCC, it also writes the SSCC
    ''' code into TextBoxSolretorSSCC, so the action buttons that read that box then work on this pallet.
    ''' </summary>
    Private Sub CarregaSSCCByID(ByVal ID As Integer)
        ' The outer Try swallows connection or query failures. In that case the preview keeps its
        ' cleared values, but the stock queries after the End Try still run.
        Try
            Dim Eliminado As Boolean = False
            Dim selectconsulta As SqlClient.SqlCommand
            Dim conect As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            Dim reader As SqlClient.SqlDataReader
            conect.Open()
            ' The integer ID is concatenated into the SQL text, unlike CarregaSSCC, which uses a
            ' parameter.
            selectconsulta = New SqlClient.SqlCommand("select strM2003IA_00_SSCC, strM2003ArtigoCodigo, strM2003ArtigoDescricao, fltM2003QtdActual,dtmM2003DataRegisto,strM2003IA_15_DataMinimaValidade,strM2003IA_402_NumEncomenda,strM2003IA_400_NumRequesicao,strM2003IA_10_Lote,strM2003IA_01_GTIN,strM2003EstadoPalete,strCodArmazem,bitM2003Eliminado  from USR_Solretor2_M2003_SSCC_Cab where intM2003IdCabSSCC = '" & ID & "'", conect)
            reader = selectconsulta.ExecuteReader ' Instruction that executes the SQL statement.
            Try
                ' When no row matches, Read returns False instead of throwing, so every field read
                ' below fails and its label keeps the value Limpa left.
                reader.Read()
            Catch ex As Exception
                MsgBox("SSCC Inexistente")
            End Try
            ' Each column is read in its own Try, so a NULL or missing value leaves only that one
            ' label unchanged and the rest still load.
            Try
                TextBoxSolretorSSCC.Text = reader("strM2003IA_00_SSCC")
            Catch ex As Exception

            End Try

            Try
                LabelSolretorCodArtigo.Text = reader("strM2003ArtigoCodigo")
            Catch ex As Exception
            End Try
            Try
                LabelSolretorArmazem.Text = reader("strCodArmazem")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorDataSSCC.Text = reader("dtmM2003DataRegisto")
            Catch ex As Exception

            End Try

            Try
                LabelSolretorDataValidade.Text = reader("strM2003IA_15_DataMinimaValidade")
            Catch ex As Exception

            End Try

            Try
                LabelSolretorDescritivo.Text = reader("strM2003ArtigoDescricao")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorEncomenda.Text = reader("strM2003IA_402_NumEncomenda")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorEstado.Text = reader("strM2003EstadoPalete")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorGTIN.Text = reader("strM2003IA_01_GTIN")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorLote.Text = reader("strM2003IA_10_Lote")
            Catch ex As Exception

            End Try

            Try
                LabelSolretorQtd.Text = reader("fltM2003QtdActual")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorRequezição.Text = reader("strM2003IA_400_NumRequesicao")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorSSCC.Text = reader("strM2003IA_00_SSCC")
            Catch ex As Exception

            End Try

            Try
                LabelSolretorCodBarSSCC.Text = "(00)" & reader("strM2003IA_00_SSCC")
            Catch ex As Exception

            End Try

            Try
                Eliminado = reader("bitM2003Eliminado")
            Catch ex As Exception

            End Try

            conect.Close()
            reader.Close()
            ' A deleted pallet shows the deleted marker and disables Button2, so the split
            ' controls cannot be opened for it.
            If Eliminado = True Then
                LabelSolretorEliminado.Visible = True
                Button2.Enabled = False
            Else
                LabelSolretorEliminado.Visible = False
                Button2.Enabled = True
            End If
            PanelSolretorEtiqueta.Visible = True
        Catch ex As Exception

        End Try
        ' The stock totals are filled from the article code and batch now shown in the labels,
        ' which may be empty if the header did not load.
        Dim SolretorMovSSCC As New obj_SolretorMovSSCC


        ' The general stock labels are passed as the targets of this call, which fills the local
        ' and SAP totals for the article.
        SolretorMovSSCC.ConsultaStockArtigo(LabelSolretorCodArtigo.Text, LabelSolretorStockGeral.Text, LabelSolretorStkGeralSAP.Text)

        LabelSolretorStockGeral.Text = LabelSolretorStockGeral.Text

        ' The reserved and batch figures are looked up by article plus batch, so they depend on
        ' LabelSolretorLote having been filled above.
        SolretorMovSSCC.ConsultaStockAExpedir(LabelSolretorCodArtigo.Text, LabelSolretorLote.Text, LabelSolretorStockReservado.Text)
        SolretorMovSSCC.ConsultaStockArtigoLote(LabelSolretorCodArtigo.Text, LabelSolretorLote.Text, LabelSolretorStockLote.Text, LabelSolretorStkLoteSAP.Text)
    End Sub

    ''' <summary>
    ''' This loads one pallet header by its 18-digit SSCC through a parameter; a Nothing code is
    ''' sent as an empty string. It does not touch TextBoxSolretorSSCC.
    ''' </summary>
    Private Sub CarregaSSCC(ByVal SSCC As String)
        ' Same load sequence as CarregaSSCCByID, but it selects by SSCC and leaves the text box
        ' unchanged.
        Try
            Dim Eliminado As Boolean = False
            Dim selectconsulta As SqlClient.SqlCommand
            Dim conect As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            Dim reader As SqlClient.SqlDataReader
            conect.Open()
            selectconsulta = New SqlClient.SqlCommand("select strM2003IA_00_SSCC, strM2003ArtigoCodigo, strM2003ArtigoDescricao, fltM2003QtdActual,dtmM2003DataRegisto,strM2003IA_15_DataMinimaValidade,strM2003IA_402_NumEncomenda,strM2003IA_400_NumRequesicao,strM2003IA_10_Lote,strM2003IA_01_GTIN,strM2003EstadoPalete,strCodArmazem,bitM2003Eliminado  from USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = @SSCC", conect)
            ' Nothing is sent as an empty string, which matches no real pallet, so an empty
            ' preview results.
            selectconsulta.Parameters.AddWithValue("@SSCC", If(SSCC, String.Empty))
            reader = selectconsulta.ExecuteReader ' Instruction that executes the SQL statement.
            Try
                ' A missing code gives an empty result with no exception, so the labels stay as
                ' cleared.
                reader.Read()
            Catch ex As Exception
                MsgBox("SSCC Inexistente")
            End Try

            ' Each field is read in its own Try for the same reason as in CarregaSSCCByID.
            Try
                LabelSolretorCodArtigo.Text = reader("strM2003ArtigoCodigo")
            Catch ex As Exception
            End Try
            Try
                LabelSolretorArmazem.Text = reader("strCodArmazem")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorDataSSCC.Text = reader("dtmM2003DataRegisto")
            Catch ex As Exception

            End Try

            Try
                LabelSolretorDataValidade.Text = reader("strM2003IA_15_DataMinimaValidade")
            Catch ex As Exception

            End Try

            Try
                LabelSolretorDescritivo.Text = reader("strM2003ArtigoDescricao")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorEncomenda.Text = reader("strM2003IA_402_NumEncomenda")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorEstado.Text = reader("strM2003EstadoPalete")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorGTIN.Text = reader("strM2003IA_01_GTIN")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorLote.Text = reader("strM2003IA_10_Lote")
            Catch ex As Exception

            End Try

            Try
                LabelSolretorQtd.Text = reader("fltM2003QtdActual")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorRequezição.Text = reader("strM2003IA_400_NumRequesicao")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorSSCC.Text = reader("strM2003IA_00_SSCC")
            Catch ex As Exception

            End Try

            Try
                LabelSolretorCodBarSSCC.Text = "(00)" & reader("strM2003IA_00_SSCC")
            Catch ex As Exception

            End Try

            Try
                Eliminado = reader("bitM2003Eliminado")
            Catch ex As Exception

            End Try

            conect.Close()
            reader.Close()
            If Eliminado = True Then
                LabelSolretorEliminado.Visible = True
                Button2.Enabled = False
            Else
                LabelSolretorEliminado.Visible = False
                Button2.Enabled = True
            End If
            PanelSolretorEtiqueta.Visible = True
        Catch ex As Exception

        End Try
        Dim SolretorMovSSCC As New obj_SolretorMovSSCC


        SolretorMovSSCC.ConsultaStockArtigo(LabelSolretorCodArtigo.Text, LabelSolretorStockGeral.Text, LabelSolretorStkGeralSAP.Text)

        LabelSolretorStockGeral.Text = LabelSolretorStockGeral.Text

        SolretorMovSSCC.ConsultaStockAExpedir(LabelSolretorCodArtigo.Text, LabelSolretorLote.Text, LabelSolretorStockReservado.Text)
        SolretorMovSSCC.ConsultaStockArtigoLote(LabelSolretorCodArtigo.Text, LabelSolretorLote.Text, LabelSolretorStockLote.Text, LabelSolretorStkLoteSAP.Text)


    End Sub

    ''' <summary>
    ''' Enter picks the lookup from the length of the typed text. With 20 or more characters, the
    ''' last 18 are used: "00" plus an 18-digit code gives the bare code. With exactly 18, "00" is
    ''' put in front, so the box holds the 20-character form. With 1 to 9 characters, the text is
    ''' taken as a header ID. Other lengths, such as 12, 19 or empty, load nothing, but the preview
    ''' has already been cleared.
    ''' </summary>
    Private Sub TextBoxSolretorSSCC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxSolretorSSCC.KeyDown

        If (e.KeyCode = Keys.Enter) Then
            Limpa()


            ' Matches scanner input that carries the two-character "00" prefix in front of the
            ' code.
            If Len(TextBoxSolretorSSCC.Text) >= 20 Then
                CarregaSSCC(Microsoft.VisualBasic.Right(TextBoxSolretorSSCC.Text, 18))
            Else
                If Len(TextBoxSolretorSSCC.Text) = 18 Then
                    ' Makes the box hold the 20-character form, so later Right(…, 18) calls still
                    ' get the code.
                    TextBoxSolretorSSCC.Text = "00" & TextBoxSolretorSSCC.Text

                    CarregaSSCC(Microsoft.VisualBasic.Right(TextBoxSolretorSSCC.Text, 18))
                Else

                    If Len(TextBoxSolretorSSCC.Text) <= 9 Then
                        If Not TextBoxSolretorSSCC.Text = "" Then

                            ' The text is converted to the Integer parameter implicitly, so
                            ' letters here raise a conversion error in this handler.
                            CarregaSSCCByID(TextBoxSolretorSSCC.Text)

                        End If

                    End If

                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' This clears the label preview and resets the stock figures to 0. It does not touch
    ''' TextBoxSolretorSSCC, LabelSolretorEliminado or panel visibility; callers hide PanelSolretorEtiqueta
    ''' themselves.
    ''' </summary>
    Private Sub Limpa()
        ' Reapplies the company name to the label header, because the print handler shows it on
        ' the printed label.
        LabelSolretorEtiNomeEmpresa.Text = Class_SolretorGlobais.NomeEmpresa
        LabelSolretorCodArtigo.Text = ""
        LabelSolretorCodBarSSCC.Text = ""
        LabelSolretorDataSSCC.Text = ""
        LabelSolretorDataValidade.Text = ""
        LabelSolretorDescritivo.Text = ""
        LabelSolretorEncomenda.Text = ""
        LabelSolretorEstado.Text = ""
        LabelSolretorGTIN.Text = ""
        LabelSolretorLote.Text = ""
        LabelSolretorQtd.Text = ""
        LabelSolretorRequezição.Text = ""
        LabelSolretorSSCC.Text = ""
        Dim Eliminado As Boolean = False
        ' The stock labels are set to 0 rather than emptied, so a failed stock lookup still shows
        ' a number.
        LabelSolretorStockGeral.Text = 0
        LabelSolretorStockLote.Text = 0
        LabelSolretorStkGeralSAP.Text = 0
        LabelSolretorStkLoteSAP.Text = 0

        TextBoxSolretorObs.Text = ""
    End Sub

    ''' <summary>
    ''' Writes off all non-conforming stock in one SAP inventory exit document, then flags the
    ''' matching SSCC headers as eliminated and mails an alert. Only super users may run it.
    ''' </summary>
    Private Sub Abate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click



        If Class_SolretorGlobais.GlobalSuperUtilizador = False Then
            'erro de acessos
            Dim ErroAcessos As New obj_SolretorAlertaErros
            ErroAcessos.MsgAlertaSemAcesso()
            Exit Sub
        End If


        Dim CardCode As String = String.Empty
        'tem de seleccionar um cardcode

        Dim AbateConfirm As MsgBoxResult = Nothing
        ' Nothing is posted unless the user answers Yes.
        AbateConfirm = MsgBox("Deseja Abater O Stock que se encontra nos Armazens de Material não conforme?", MsgBoxStyle.YesNo)

        If AbateConfirm = MsgBoxResult.Yes Then

            Dim ErrMsg As String = String.Empty


            Dim itmMstr As SAPbobsCOM.Items
            Dim resultado As Integer

            Dim comentario As String = "Abate de Artigos Não Conformes"

            Dim objot As SAPbobsCOM.Documents

            Dim ObjSolretorSAP As Obj_SolretorSAP
            Dim strsql As String
            Dim linha As Integer

            Dim ValorRabate As String
            Dim Data As Date

            Dim ErrNumber As Integer

            Dim bolResult As Long

            Dim CodDocSTring As String

            Dim DocNumerr As Integer
            Dim v As String

            ' Builds an SAP Business One goods-issue document dated today. Its comment text is
            ' checked again after posting to confirm the right document was created.
            objot = Module2.oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oInventoryGenExit)
            objot.DocDate = Date.Today

            objot.Comments = comentario

            ObjSolretorSAP = New Obj_SolretorSAP

            ' Looks up the document series for this section. The number comes back in DocNumerr
            ' and is assigned to the document.
            ObjSolretorSAP.ProcuraSerie(Class_SolretorGlobais.secçao, "ABATE", 60, DocNumerr)
            objot.Series = DocNumerr

            objot.PaymentGroupCode = "-1"

            Try
                ' The user field is optional. If the UserFields collection has no such field, the
                ' error is ignored and the document is posted without it.
                objot.UserFields.Fields.Item("U_MG_CodUser").Value = Class_SolretorGlobais.GlobalUtilizador
            Catch ex As Exception
            End Try

            Dim v_ArtigoCodigo As String
            Dim v_Quantidade As Integer
            Dim v_ArmazemCodigo As String
            Dim visibleorder As Integer

            Dim conect As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            Dim selectconsulta As SqlClient.SqlCommand
            Dim reader As SqlClient.SqlDataReader

            conect.Open()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20
            ' Each row of this view becomes one document line for one article and warehouse pair.
            selectconsulta = New SqlClient.SqlCommand("select strM2003ArtigoCodigo,qtd, strCodArmazem from USR_Solretor2SAP_View_ConsultaArtigosAbateNaoConforme", conect)
            reader = selectconsulta.ExecuteReader ' Instruction that executes the SQL statement.
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30

            visibleorder = 0
            v_ArtigoCodigo = String.Empty
            v_ArmazemCodigo = String.Empty
            While reader.Read()

                If Not visibleorder = 0 Then
                    objot.Lines.Add()
                End If
                objot.Lines.SetCurrentLine(visibleorder)

                v_ArtigoCodigo = reader("strM2003ArtigoCodigo")
                objot.Lines.ItemCode = v_ArtigoCodigo

                objot.Lines.WarehouseCode = reader("strCodArmazem")

                objot.Lines.UserFields.Fields.Item("U_XX_Motivo").Value = "34"

                v_ArmazemCodigo = reader("strCodArmazem")

                FormSolretor0Principal.ToolStripProgressBar1.Value = 50

                ' itmMstr is assigned for every row, but the line is built only from the reader
                ' values.
                itmMstr = Module2.oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oItems)

                Dim visibleordBat = 0
                Dim conBat As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
                Dim selectconsultaBat As SqlClient.SqlCommand
                Dim readerBat As SqlClient.SqlDataReader

                conBat.Open()
                FormSolretor0Principal.ToolStripProgressBar1.Value = 20
                ' For the current article and warehouse, each batch row becomes a batch entry on
                ' the current line.
                selectconsultaBat = New SqlClient.SqlCommand("select  strM2003ArtigoCodigo,Qtd,strM2003IA_10_Lote,strCodArmazem from USR_Solretor2SAP_View_ConsultaArtigosAbateNaoConformePorLote " & _
                                                             " where strM2003ArtigoCodigo = @ArtigoCodigo and strCodArmazem = @ArmazemCodigo ", conBat)
                selectconsultaBat.Parameters.AddWithValue("@ArtigoCodigo", If(v_ArtigoCodigo, String.Empty))
                selectconsultaBat.Parameters.AddWithValue("@ArmazemCodigo", If(v_ArmazemCodigo, String.Empty))
                readerBat = selectconsultaBat.ExecuteReader
                While readerBat.Read()

                    ' Batch entries follow the same rule as lines: the first one already exists,
                    ' so Add is called only from the second batch onward.
                    If Not visibleordBat = 0 Then
                        objot.Lines.BatchNumbers.Add()
                    End If

                    FormSolretor0Principal.ToolStripProgressBar1.Value = 100
                    objot.Lines.BatchNumbers.BatchNumber = UCase(readerBat("strM2003IA_10_Lote"))
                    ' The line quantity is built as the sum of its batch quantities, each rounded
                    ' to 5 decimals. For example, batches of 2.5 and 1.25 give a line quantity of
                    ' 3.75.
                    objot.Lines.BatchNumbers.Quantity = Math.Round(readerBat("Qtd"), 5)
                    objot.Lines.Quantity += Math.Round(readerBat("Qtd"), 5)
                    visibleordBat = visibleordBat + 1

                End While

                visibleorder = visibleorder + 1
            End While
            FormSolretor0Principal.ToolStripProgressBar1.Value = 0

            CodDocSTring = String.Empty

            ' Add returns 0 on success. Any other value is reported with the company's last error
            ' text, and nothing is changed in the local tables.
            bolResult = objot.Add

            If Not bolResult = 0 Then
                ValorRabate = Module2.oCompany.GetLastErrorDescription
                MsgBox("ERRO A DAR SAÍDA para ABATE  - POR FAVOR VERIFIQUE  - > " & vbNewLine & ValorRabate, MsgBoxStyle.Critical, "SAP")
                Exit Sub
            Else
                ' GetNewObjectCode gives the DocEntry of the posted document, which the next
                ' queries use.
                Module2.oCompany.GetNewObjectCode(CodDocSTring)
            End If

            Dim strComments As String = String.Empty
            Dim rsetStr As SAPbobsCOM.Recordset
            rsetStr = Module2.oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
            ' Reads the posted document back so its comment can be compared with the one that was
            ' set.
            rsetStr.DoQuery("select Comments, DocEntry from oige where docentry = '" & Replace(CodDocSTring, "'", "''") & "' ")
            strComments = rsetStr.Fields.Item("comments").Value


            ' An empty DocEntry or a mismatched comment is treated as a failed posting, and the
            ' method stops before changing the local tables.
            If CodDocSTring = "" Then
                Module2.oCompany.GetLastError(ErrNumber, ErrMsg)
                MsgBox("ERRO A DAR SAÍDA para ABATE  - POR FAVOR VERIFIQUE  - > " & vbNewLine & ErrMsg, MsgBoxStyle.Critical, "SAP")
                Exit Sub
            Else
                If strComments <> comentario Then

                    Module2.oCompany.GetLastError(ErrNumber, ErrMsg)
                    MsgBox("ERRO A DAR SAÍDA para ABATE  - POR FAVOR VERIFIQUE  - > " & vbNewLine & ErrMsg, MsgBoxStyle.Critical, "SAP")
                    Exit Sub

                End If
            End If

            Dim rset As SAPbobsCOM.Recordset

            rset = Module2.oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
            ' Swaps the internal DocEntry for the DocNum shown to users, and that number is stored
            ' on the headers.
            rset.DoQuery("select docnum, docentry from oige where docentry = '" & Replace(CodDocSTring, "'", "''") & "'")
            CodDocSTring = rset.Fields.Item("docnum").Value

            Dim connecao As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)

            ' Flags every header whose warehouse code starts with NC and which is not yet written
            ' off or eliminated, storing the DocNum. The filter is independent of the rows read
            ' above, so it covers all headers that match it when the update runs.
            Dim cmd = New SqlClient.SqlCommand("update dbo.USR_Solretor2_M2003_SSCC_Cab set strM2003CodAbate = @CodAbate, bitM2003Eliminado = 'true' where  strM2003CodAbate IS NULL and strCodArmazem LIKE N'NC%' and bitM2003Eliminado IS NULL", connecao)
            cmd.Parameters.AddWithValue("@CodAbate", If(CodDocSTring, String.Empty))
            connecao.Open()
            cmd.Connection = connecao
            cmd.ExecuteNonQuery()

            connecao.Close()

            MsgBox("Auto de Abate concluido com sucesso.")

            Dim errMsg_ As String = String.Empty

            'ENviar alerta
            Dim DataEnvio As Date

            Dim Mail As Obj_EnviaEmails.ConfMail

            '#########################################################################################################
            '###################################### Envio de Mail ####################################################
            '#########################################################################################################

            Obj_EnviaEmails.CarregaDadosEnvioMails()
            Obj_EnviaEmails.CarregaDestinatariosMail()

            ' Mail settings and recipients are loaded first, because EnviarMail takes its To, CC
            ' and BCC lists from the globals those calls fill.
            Obj_EnviaEmails.EnviarMail(Class_SolretorGlobais.Mail_To, Class_SolretorGlobais.Mail_CC, Class_SolretorGlobais.Mail_BCC, "FENTEDOR BeTrace - ALERTAS - SSCCs Eliminados", "ALERTA : Foi Eliminado o Stock Não Conforme" & vbNewLine & vbNewLine & _
                                       "Alterou no SAP: True", "BE TRACE - ALERTA", errMsg_)

            ' An empty errMsg_ means the mail went out; any other text is shown to the user.
            If errMsg_ = String.Empty Then

            Else
                MsgBox(errMsg_, MsgBoxStyle.Critical, "Be-Trace")
            End If

            ''''''''''''''''''''''''''FIM TRATAMENTO DE ERROS ENVIO DE MAILS''''''''''''''''''''''''''''''''''''''''''

        ElseIf AbateConfirm = MsgBoxResult.No Then
            Exit Sub

        End If


    End Sub


    ''' <summary>
    ''' Prints the loaded pallet's label in one of two sizes, then clears the preview.
    ''' </summary>
    Private Sub Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click


        Dim myResponse2 As Integer

        myResponse2 = MessageBox.Show("Deseja Etiqueta Pequena Para Rotulos?", "Escolha a Etiqueta", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)

        ' MessageBox.Show returns DialogResult values: Cancel is 2, so the method stops and the
        ' preview stays.
        If myResponse2 = 2 Then
            Exit Sub
        End If

        LabelSolretorEtiNomeEmpresa.Text = Class_SolretorGlobais.NomeEmpresa

        Dim ObjSolretorImpressao As New Obj_SolretorImpressao

        ' Yes (6) prints the small label. Any other answer that gets this far, which is No (7),
        ' prints the full label and empties the code box.
        If myResponse2 = 6 Then


            ObjSolretorImpressao.ImprimeEtiquetaRotulos(LabelSolretorSSCC.Text)


            FormSolretor9Etiqueta2.Show()

            ' The small-label form is printed by the timer, so Print runs on a later tick, after
            ' Show has returned.
            Timeretiquetapequena.Enabled = True

        Else
            ObjSolretorImpressao.ImprimeEtiqueta(LabelSolretorSSCC.Text, "", "", "")
            FormSolretor9Etiqueta1.Show()
            TextBoxSolretorSSCC.Text = ""

        End If


        ' Clears the header labels by hand; unlike Limpa, this leaves the stock totals and
        ' observations as they are.
        LabelSolretorCodArtigo.Text = ""

        LabelSolretorCodBarSSCC.Text = ""

        LabelSolretorDataSSCC.Text = ""

        LabelSolretorDataValidade.Text = ""

        LabelSolretorDescritivo.Text = ""

        LabelSolretorEncomenda.Text = ""

        LabelSolretorEstado.Text = ""

        LabelSolretorGTIN.Text = ""

        LabelSolretorLote.Text = ""

        LabelSolretorQtd.Text = ""

        LabelSolretorRequezição.Text = ""

        LabelSolretorSSCC.Text = ""

        PanelSolretorEtiqueta.Visible = False

    End Sub

    ''' <summary>
    ''' The timer is stopped first, so the small label prints only once per Imprimir_Click.
    ''' </summary>
    Private Sub Timeretiquetapequena_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timeretiquetapequena.Tick
        Timeretiquetapequena.Enabled = False
        FormSolretor9Etiqueta2.PrintForm1.Print()
        FormSolretor9Etiqueta2.Close()
    End Sub

    ''' <summary>
    ''' Saves a quantity correction for the loaded pallet, then mails an alert and reloads the
    ''' pallet. The kind of correction comes from LabelSolretor2DescAcerto, which Quebra_Click,
    ''' Acerto_Click or Amostras_Click set.
    ''' </summary>
    Private Sub GravaCorrecao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorGravaCorrecao.Click
        Dim Ok As Integer
        Dim MotivoAcerto As String


        ' Key "0" is the blank entry CarregaMotivos puts first, so choosing it counts as no reason
        ' selected.
        If Not ComboBox1.SelectedItem Is Nothing AndAlso Not ComboBox1.SelectedValue = "0" Then
            Ok = 0
        Else
            Ok = 1
        End If

        If Not Ok = 0 Then
            MsgBox("Tem de seleccionar um motivo para efectuar o acerto de stock. Obrigado!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Class_SolretorGlobais.GlobalSuperUtilizador = False Then
            'erro de acessos
            Dim ErroAcessos As New obj_SolretorAlertaErros
            ErroAcessos.MsgAlertaSemAcesso()
            Exit Sub
        End If

        ' Only the reason with code "35" requires the observations box to be filled in.
        If ComboBox1.SelectedValue.ToString = "35" Then
            If TextBoxSolretorObs.Text = "" Then
                MsgBox("Para o motivo " & ComboBox1.Text & " é obrigatório preencher o campo observações.", MsgBoxStyle.Exclamation, "Be-Trace")
                Exit Sub
            End If
        End If


        Dim SSCCDivTemp As String
        SSCCDivTemp = Microsoft.VisualBasic.Right(TextBoxSolretorSSCC.Text, 18)

        Dim Motivo As String = String.Empty

        ' The movement text records the user, the 18-digit SSCC and the reason text. Any
        ' observations are put in front, followed by a blank line.
        If TextBoxSolretorObs.Text = "" Then

            Motivo = "Correcção de Quantidade Stock, efectuada por: " & Class_SolretorGlobais.GlobalUtilizador & vbNewLine & _
                          "SSCC: " & Microsoft.VisualBasic.Right(TextBoxSolretorSSCC.Text, 18) & vbNewLine & _
                          "Motivo de Acerto: " & ComboBox1.Text

        Else

            Motivo = TextBoxSolretorObs.Text & vbNewLine & vbNewLine & "Correcção de Quantidade Stock, efectuada por: " & Class_SolretorGlobais.GlobalUtilizador & vbNewLine & _
                          "SSCC: " & Microsoft.VisualBasic.Right(TextBoxSolretorSSCC.Text, 18) & vbNewLine & _
                          "Motivo de Acerto: " & ComboBox1.Text
        End If


        ' The corrected quantity box must not be empty. QtdCorreta alone cannot show this, because
        ' an empty box also sets it to 0.
        If TextBoxSolretorQtdCorrecta.Text = "" Then
            MsgBox("Insira a Quantidade Correcta do SSCC!")
            Exit Sub
        End If
        ' Both the box text and QtdCorreta must be zero or more. CDbl raises an error here on
        ' non-numeric text.
        If CDbl(TextBoxSolretorQtdCorrecta.Text) >= 0 And QtdCorreta >= 0 Then
            Dim ACCERTO As New obj_SolretorMovSSCC
            ' QUEBRAS and AMOSTRAS accept only a reduction, meaning QtdRetirada is greater than 0.
            ' ACERTO accepts any new quantity. For a pallet at 10, entering 12 gives QtdRetirada
            ' of -2, which is refused for QUEBRAS and AMOSTRAS but allowed for ACERTO.
            Select Case LabelSolretor2DescAcerto.Text
                Case "QUEBRAS"
                    If QtdRetirada > 0 Then


                        ACCERTO.alteraQtdStockSSCC(Microsoft.VisualBasic.Right(TextBoxSolretorSSCC.Text, 18), QtdCorreta, ComboBox1.SelectedValue.ToString, True, "abate", Motivo, Me.Tag, Class_SolretorGlobais.GlobalUtilizador, Class_SolretorGlobais.GlobalUtilizadorNome)


                    Else
                        MsgBox("Nao e permitido aumentar a Qtd do SSCC nas Quebras!", MsgBoxStyle.Critical, "Be-Trace")

                        Exit Sub
                    End If

                Case "ACERTO"

                    ' Every branch passes QtdCorreta as the new quantity, the reason code and the
                    ' form's Tag. Only the movement type text differs.
                    ACCERTO.alteraQtdStockSSCC(Microsoft.VisualBasic.Right(TextBoxSolretorSSCC.Text, 18), QtdCorreta, ComboBox1.SelectedValue.ToString, True, "acert", Motivo, Me.Tag, Class_SolretorGlobais.GlobalUtilizador, Class_SolretorGlobais.GlobalUtilizadorNome)


                Case "AMOSTRAS"

                    If QtdRetirada > 0 Then
                        ACCERTO.alteraQtdStockSSCC(Microsoft.VisualBasic.Right(TextBoxSolretorSSCC.Text, 18), QtdCorreta, ComboBox1.SelectedValue.ToString, True, "amost", Motivo, Me.Tag, Class_SolretorGlobais.GlobalUtilizador, Class_SolretorGlobais.GlobalUtilizadorNome)

                    Else
                        MsgBox("Nao e permitido aumentar a Qtd do SSCC nas Amostras!", MsgBoxStyle.Critical, "Be-Trace")

                        Exit Sub
                    End If

            End Select

            Dim errMsg As String = String.Empty

            'ENviar alerta
            Dim DataEnvio As Date

            Dim Mail As Obj_EnviaEmails.ConfMail

            '#########################################################################################################
            '###################################### Envio de Mail ####################################################
            '#########################################################################################################

            Obj_EnviaEmails.CarregaDadosEnvioMails()
            Obj_EnviaEmails.CarregaDestinatariosMail()

            ' The alert body repeats the movement text built above.
            Obj_EnviaEmails.EnviarMail(Class_SolretorGlobais.Mail_To, Class_SolretorGlobais.Mail_CC, Class_SolretorGlobais.Mail_BCC, "FENTEDOR BeTrace - ALERTAS - Stock Alterado", "ALERTA : " & Motivo & vbNewLine & vbNewLine & _
                                       "Alterou no SAP: True", "BE TRACE - ALERTA", errMsg)

            If errMsg = String.Empty Then

            Else
                MsgBox(errMsg, MsgBoxStyle.Critical, "Be-Trace")
            End If

            ''''''''''''''''''''''''''FIM TRATAMENTO DE ERROS ENVIO DE MAILS''''''''''''''''''''''''''''''''''''''''''

            PanelSolretorCorrecao.Visible = False

            ' Reloads the pallet so the preview shows the quantity after the correction.
            Limpa()
            PanelSolretorEtiqueta.Visible = False
            CarregaSSCC(Microsoft.VisualBasic.Right(TextBoxSolretorSSCC.Text, 18))
        Else
            MsgBox("Insira Uma Quantidade Superior que 0 no SSCC!", MsgBoxStyle.Critical, "Be-Trace")
            Exit Sub


        End If


    End Sub

    ''' <summary>
    ''' Closes the correction panel without saving and returns focus to the code box for the next
    ''' scan.
    ''' </summary>
    Private Sub CancelaCorrecao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click

        PanelSolretorCorrecao.Visible = False
        TextBoxSolretorSSCC.Focus()

    End Sub

    ''' <summary>
    ''' The reasons are loaded once at startup, and again each time a correction panel opens.
    ''' </summary>
    Private Sub FormSolretorManuntencaoStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        CarregaMotivos()

    End Sub


    ''' <summary>
    ''' The modal on-screen keyboard opens only when Class_SolretorGlobais.Teclado is set; the other box
    ''' click handlers follow the same rule.
    ''' </summary>
    Private Sub TextBoxSolretorQtdCorrecta_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorQtdCorrecta.MouseClick

        If Class_SolretorGlobais.Teclado = True Then
            Dim KeyboardTeclado As New FormSolretor2Keyboard
            KeyboardTeclado.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the removed amount in step while the user types the new quantity. For a pallet at 10,
    ''' typing 7 sets TextBox1 and QtdRetirada to 3.
    ''' </summary>
    Private Sub QTDSSCC_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSolretorQtdCorrecta.TextChanged

        ' Only reacts while this box has focus. When the other handler writes to this box, the
        ' code returns here without doing anything, so the two handlers do not keep triggering
        ' each other.
        If TextBoxSolretorQtdCorrecta.Focused Then
            If TextBoxSolretorQtdCorrecta.Text = "" Then
                QtdCorreta = 0
            Else
                Try
                    ' A dot is turned into a comma before conversion, matching a culture that uses
                    ' the comma as its decimal separator.
                    QtdCorreta = CDbl(Replace(TextBoxSolretorQtdCorrecta.Text, ".", ","))
                Catch ex As OverflowException
                    MsgBox("Impossivel validar tantas casas decimais, por favor coloque menos casas decimais!" & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Be-Trace")
                Catch ex As Exception
                    MsgBox("Apenas é permitido colocar valores numéricos." & vbNewLine & "Por favor utilize a virgula para introduzir casas decimais.", MsgBoxStyle.Critical, "Be-Trace")
                    TextBoxSolretorQtdCorrecta.Text = ""
                    TextBox1.Text = ""
                    QtdRetirada = 0
                    QtdCorreta = 0
                    ComboBox1.SelectedItem = 0

                    Exit Sub
                End Try

            End If
            Try
                ' The subtraction converts both label and box text implicitly. Non-numeric text
                ' fails silently, and the other box keeps its old value.
                TextBox1.Text = LabelSolretorQtd.Text - TextBoxSolretorQtdCorrecta.Text
                QtdRetirada = LabelSolretorQtd.Text - TextBoxSolretorQtdCorrecta.Text
                ComboBox1.Text = ""
            Catch ex As Exception

            End Try

            Dim t1 As Boolean
            ' When the box is empty or equal to the current quantity, the reason selection is left
            ' alone; any other value resets it.
            t1 = TextBoxSolretorQtdCorrecta.Text = "" Or TextBoxSolretorQtdCorrecta.Text = LabelSolretorQtd.Text
            If t1 = True Then Else ComboBox1.SelectedItem = 0

        End If

    End Sub

    Private Sub TextBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim KeyboardTeclado As New FormSolretor2Keyboard
            KeyboardTeclado.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Mirror of QTDSSCC_Changed: typing the removed amount sets the new quantity. For a pallet at
    ''' 10, typing 3 sets QtdCorreta and the correct-quantity box to 7.
    ''' </summary>
    Private Sub QTDRetirada_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

        ' The focus check stops this handler from running when QTDSSCC_Changed writes to TextBox1.
        If TextBox1.Focused Then
            If TextBox1.Text = "" Then
                QtdRetirada = 0
            Else
                Try
                    QtdRetirada = CDbl(Replace(TextBox1.Text, ".", ","))
                Catch ex As OverflowException
                    MsgBox("Impossivel validar tantas casas decimais, por favor coloque menos casas decimais!" & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Be-Trace")
                Catch ex As Exception
                    MsgBox("Apenas é permitido colocar valores numéricos." & vbNewLine & "Por favor utilize a virgula para introduzir casas decimais.", MsgBoxStyle.Critical, "Be-Trace")
                    TextBoxSolretorQtdCorrecta.Text = ""
                    TextBox1.Text = ""
                    QtdRetirada = 0
                    QtdCorreta = 0
                    ComboBox1.SelectedItem = 0
                    Exit Sub
                End Try

            End If
            Try
                ' Negative results, for a removed amount above the current quantity, are not
                ' blocked here; GravaCorrecao_Click's range check catches them.
                TextBoxSolretorQtdCorrecta.Text = LabelSolretorQtd.Text - TextBox1.Text
                QtdCorreta = LabelSolretorQtd.Text - TextBox1.Text
                ComboBox1.Text = ""
            Catch ex As Exception

            End Try


            Dim t1 As Boolean
            t1 = TextBoxSolretorQtdCorrecta.Text = "" Or TextBoxSolretorQtdCorrecta.Text = LabelSolretorQtd.Text
            If t1 = True Then Else ComboBox1.SelectedItem = 0

        End If

    End Sub


    ''' <summary>
    ''' Closes only this form.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clicking the box starts a new lookup: the code and the preview are both cleared.
    ''' </summary>
    Private Sub TextBoxSolretorSSCC_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorSSCC.MouseClick

        TextBoxSolretorSSCC.Text = ""
        Limpa()
        PanelSolretorEtiqueta.Visible = False


    End Sub

    ''' <summary>
    ''' Opens the correction panel in QUEBRAS mode. The checks require a loaded pallet, meaning a
    ''' visible preview panel, that is not deleted, and a super user.
    ''' </summary>
    Private Sub Quebra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If PanelSolretorEtiqueta.Visible = False Then
            MsgBox("Selecione primeiro o SSCC", MsgBoxStyle.Information)
            Exit Sub
        End If
        If LabelSolretorEliminado.Visible = True Then
            MsgBox("Selecione um SSCC não eliminado", MsgBoxStyle.Information)
            Exit Sub
        End If

        If Class_SolretorGlobais.GlobalSuperUtilizador = False Then
            'erro de acessos
            Dim ErroAcessos As New obj_SolretorAlertaErros
            ErroAcessos.MsgAlertaSemAcesso()
            Exit Sub
        End If

        CarregaMotivos()

        PanelSolretorCorrecao.Visible = True
        TextBoxSolretorQtdCorrecta.Text = ""
        TextBox1.Text = ""
        ' This text is the mode that GravaCorrecao_Click switches on, so it must match the Case
        ' labels exactly.
        LabelSolretor2DescAcerto.Text = "QUEBRAS"

    End Sub

    ''' <summary>
    ''' Same checks as Quebra_Click, but ACERTO mode allows the quantity to go up or down.
    ''' </summary>
    Private Sub Acerto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click

        If PanelSolretorEtiqueta.Visible = False Then
            MsgBox("Selecione primeiro o SSCC", MsgBoxStyle.Information)
            Exit Sub
        End If
        If LabelSolretorEliminado.Visible = True Then
            MsgBox("Selecione um SSCC não eliminado", MsgBoxStyle.Information)
            Exit Sub
        End If

        If Class_SolretorGlobais.GlobalSuperUtilizador = False Then
            'erro de acessos
            Dim ErroAcessos As New obj_SolretorAlertaErros
            ErroAcessos.MsgAlertaSemAcesso()
            Exit Sub
        End If

        CarregaMotivos()

        PanelSolretorCorrecao.Visible = True
        TextBoxSolretorQtdCorrecta.Text = ""
        TextBox1.Text = ""
        LabelSolretor2DescAcerto.Text = "ACERTO"

    End Sub

    ''' <summary>
    ''' Eliminates the loaded pallet as waste with no confirmation prompt, then reloads it so the
    ''' deleted marker appears.
    ''' </summary>
    Private Sub DEL_Desperdicio(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If PanelSolretorEtiqueta.Visible = False Then
            MsgBox("Selecione primeiro o SSCC", MsgBoxStyle.Information)
            Exit Sub
        End If
        If LabelSolretorEliminado.Visible = True Then
            MsgBox("Selecione um SSCC não eliminado", MsgBoxStyle.Information)
            Exit Sub
        End If

        If Class_SolretorGlobais.GlobalSuperUtilizador = False Then
            'erro de acessos
            Dim ErroAcessos As New obj_SolretorAlertaErros
            ErroAcessos.MsgAlertaSemAcesso()
            Exit Sub
        End If

        Dim Motivo As String

        Motivo = "Eliminação de desperdicio, efectuada por: " & Class_SolretorGlobais.GlobalUtilizador & vbNewLine & _
                      "SSCC: " & Microsoft.VisualBasic.Right(TextBoxSolretorSSCC.Text, 18)

        ' The elimination call is skipped on an empty code, but the preview is still cleared and
        ' reloaded.
        If TextBoxSolretorSSCC.Text = "" Then
        Else
            Dim bleliminarSSCCDesperdicio As New obj_SolretorMovSSCC

            bleliminarSSCCDesperdicio.eleminaSSCCDesperdicio(Microsoft.VisualBasic.Right(TextBoxSolretorSSCC.Text, 18), True, Motivo, Class_SolretorGlobais.GlobalUtilizador, Me.Tag)
        End If

        Limpa()
        PanelSolretorEtiqueta.Visible = False
        CarregaSSCC(Microsoft.VisualBasic.Right(TextBoxSolretorSSCC.Text, 18))
    End Sub

    ''' <summary>
    ''' Same checks as Quebra_Click, opening the panel in AMOSTRAS mode, which, like QUEBRAS,
    ''' accepts only reductions.
    ''' </summary>
    Private Sub Amostras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click

        If PanelSolretorEtiqueta.Visible = False Then
            MsgBox("Selecione primeiro o SSCC", MsgBoxStyle.Information)
            Exit Sub
        End If
        If LabelSolretorEliminado.Visible = True Then
            MsgBox("Selecione um SSCC não eliminado", MsgBoxStyle.Information)
            Exit Sub
        End If

        If Class_SolretorGlobais.GlobalSuperUtilizador = False Then
            'erro de acessos
            Dim ErroAcessos As New obj_SolretorAlertaErros
            ErroAcessos.MsgAlertaSemAcesso()
            Exit Sub
        End If

        CarregaMotivos()

        PanelSolretorCorrecao.Visible = True
        TextBoxSolretorQtdCorrecta.Text = ""
        TextBox1.Text = ""
        LabelSolretor2DescAcerto.Text = "AMOSTRAS"

    End Sub

    ''' <summary>
    ''' Fills ComboBox1 with adjustment reasons from the SAP user table, using the code as value and
    ''' the name as display text.
    ''' </summary>
    Private Sub CarregaMotivos()

        ' The data source is detached before DisplayMember and ValueMember are set, so reloading
        ' does not rebind the old list.
        ComboBox1.DataSource = Nothing
        ComboBox1.DisplayMember = "Value"
        ComboBox1.ValueMember = "Key"

        Try
            ' motivos acerto consulta
            Dim rset As SAPbobsCOM.Recordset
            rset = Module2.oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
            Dim SQLString As String = "select code, name from [@XX_MOTIVODEVOLUCAO] where U_MG_ClienteForn = 'A' order by code"
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20
            rset.DoQuery(SQLString)

            ' Create the dictionary.
            Dim Lista As Dictionary(Of String, String)
            Lista = New Dictionary(Of String, String)()

            ' The blank entry with key "0" comes first. GravaCorrecao_Click treats it as no reason
            ' chosen.
            Lista.Add("0", "")

            While rset.EoF = False
                ' A repeated code makes Dictionary.Add throw. The empty Catch then leaves the
                ' combo with no data source.
                Lista.Add(rset.Fields.Item("code").Value, rset.Fields.Item("name").Value)
                rset.MoveNext()

            End While
            FormSolretor0Principal.ToolStripProgressBar1.Value = 50
            ComboBox1.DataSource = New BindingSource(Lista, Nothing)
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
        Catch ex As Exception

        End Try
        ' The progress bar is reset to 0 whether or not the load succeeded.
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0

    End Sub

    ''' <summary>
    ''' Opens the palletizing form as an MDI child of the main form and brings it to the front.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        FormSolretor1Paletizacao1.MdiParent = FormSolretor0Principal
        FormSolretor1Paletizacao1.Show()
        FormSolretor1Paletizacao1.BringToFront()
    End Sub


    ''' <summary>
    ''' A double-click opens the on-screen keyboard; a single click on this box clears it.
    ''' </summary>
    Private Sub TextBoxSolretorSSCC_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorSSCC.MouseDoubleClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim KeyboardTeclado As New FormSolretor2Keyboard
            KeyboardTeclado.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Opens the on-screen keyboard for the split amount under the same Teclado rule.
    ''' </summary>
    Private Sub TextBoxQtdRetirar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxQtdRetirar.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim KeyboardTeclado As New FormSolretor2Keyboard
            KeyboardTeclado.ShowDialog()
        End If
    End Sub


End Class
