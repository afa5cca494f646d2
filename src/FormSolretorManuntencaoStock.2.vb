''' <summary>
''' Stock maintenance for one pallet at a time. The pallet code in TextBoxSolretorSSCC drives every
''' action, and actions other than the split and label print need GlobalSuperUtilizador.
''' </summary>
Public Class FormSolretorManuntencaoStock

    ''' <summary>
    ''' Reveals the quantity box and its OK/Cancel buttons for splitting the current pallet. Nothing
    ''' is written until RetiraOK_Click runs. The Enter lookup disables Button2 for pallets flagged
    ''' as eliminated, so those pallets never reach this step.
    ''' </summary>
    Private Sub Transfere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        LabelRetirar.Visible = True
        TextBoxQtdRetirar.Visible = True
        ButtonRetiraOK.Visible = True
        ButtonRetiraCancel.Visible = True

    End Sub
    ''' <summary>
    ''' Hides the split controls again and empties the quantity, so the next time they open they
    ''' start blank. No pallet data is touched.
    ''' </summary>
    Private Sub RetiraCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRetiraCancel.Click

        LabelRetirar.Visible = False
        TextBoxQtdRetirar.Visible = False
        ButtonRetiraOK.Visible = False
        ButtonRetiraCancel.Visible = False
        TextBoxQtdRetirar.Text = ""

    End Sub
    ''' <summary>
    ''' Checks the pallet code and the quantity, then passes the last 18 characters of the code, the
    ''' quantity, novolote and GlobalUtilizador to DivideSSCC. Whatever novolote holds after that
    ''' call becomes the new text of the pallet box.
    ''' </summary>
    Private Sub RetiraOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRetiraOK.Click

        Dim VarCreObj As New obj_SolretorMovSSCC
        Dim novolote As String = String.Empty

        Dim VarCopiasRestantes As Double


        ' A pallet code is required because every action in this form is keyed on it.
        If TextBoxSolretorSSCC.Text = "" Then
            MsgBox("Não Seleccionou nenhum SSCC Origem.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Converts the text to Double through VB conversion, which uses the current culture. An
        ' empty box also fails this conversion, so it is reported here with the invalid-quantity
        ' message before the empty check below.
        Try
            VarCopiasRestantes = TextBoxQtdRetirar.Text
        Catch ex As Exception
            MsgBox("A Quantidade que pretende retirar não é válida.", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        If TextBoxQtdRetirar.Text = "" Then
            MsgBox("Por Favor indique a Quantidade que pretende retirar.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The comparison converts the text to a number, so "0" and "0.00" are both rejected. Every
        ' other value that converted above, negatives included, goes on to DivideSSCC.
        If TextBoxQtdRetirar.Text = 0 Then
            MsgBox("A Quantidade que pretende retirar não é válida.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Strings.Right keeps only the last 18 characters. A scanned "(00)" plus 18 digits, 22
        ' characters in all, becomes just the 18 digits, and text that is already shorter is
        ' passed whole.
        VarCreObj.DivideSSCC(Strings.Right(TextBoxSolretorSSCC.Text, 18), VarCopiasRestantes, novolote, GlobalUtilizador)
        ' Only the text box changes here. The labels keep showing the previous lookup until Enter
        ' is pressed on the new code.
        TextBoxSolretorSSCC.Text = novolote
        TextBoxQtdRetirar.Text = ""

        ' Same hiding as RetiraCancel_Click, done after a split so the panel closes itself.
        LabelRetirar.Visible = False
        TextBoxQtdRetirar.Visible = False
        ButtonRetiraOK.Visible = False
        ButtonRetiraCancel.Visible = False

    End Sub
    ''' <summary>
    ''' Enter starts the lookup. It clears the labels, reads one header row by SSCC, fills each
    ''' label, sets the eliminated flag and Button2, and shows the label panel. It then asks
    ''' obj_SolretorMovSSCC for the article and lot stock figures.
    ''' </summary>
    Private Sub TextBoxSolretorSSCC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxSolretorSSCC.KeyDown

        If e.KeyCode = Keys.Enter Then

            ' LabelSolretorArmazem is not in this reset; it keeps its old text until the read
            ' below overwrites it.
            LabelSolretorEtiNomeEmpresa.Text = NomeEmpresa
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

            ' Starts as False, so a missing row or an unreadable flag leaves the pallet treated as
            ' not eliminated and Button2 enabled.
            Dim VarIsEliminado As Boolean = False

            Try

                Dim con As New SqlClient.SqlConnection(conecçao)
                con.Open()
                Dim cmd As New SqlClient.SqlCommand("select strM2003IA_00_SSCC, strM2003ArtigoCodigo, strM2003ArtigoDescricao, fltM2003QtdActual,dtmM2003DataRegisto,strM2003IA_15_DataMinimaValidade,strM2003IA_402_NumEncomenda,strM2003IA_400_NumRequesicao,strM2003IA_10_Lote,strM2003IA_01_GTIN,strM2003EstadoPalete,strCodArmazem,bitM2003Eliminado  from USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = @SSCC", con)
                ' The parameter holds the same 18-character tail that every other action in this
                ' form uses.
                cmd.Parameters.AddWithValue("@SSCC", Strings.Right(TextBoxSolretorSSCC.Text, 18))
                Dim reader As SqlClient.SqlDataReader

                reader = cmd.ExecuteReader()

                Try
                    ' When no row exists the message is shown but execution carries on. Each
                    ' reader.Item call below then throws and is swallowed, so the labels stay
                    ' empty and the panel is still shown.
                    If Not reader.Read() Then
                        MsgBox("SSCC Inexistente")
                    End If
                Catch ex As Exception
                    MsgBox("SSCC Inexistente")
                End Try

                ' Each column sits in its own Try so that a NULL, which cannot be converted to
                ' String, blanks only that one label while the rest still fill.
                Try
                    LabelSolretorCodArtigo.Text = reader.Item("strM2003ArtigoCodigo")
                Catch ex As Exception

                End Try
                Try
                    LabelSolretorArmazem.Text = reader.Item("strCodArmazem")
                Catch ex As Exception

                End Try
                Try
                    LabelSolretorDataSSCC.Text = reader.Item("dtmM2003DataRegisto")
                Catch ex As Exception

                End Try
                Try
                    LabelSolretorDataValidade.Text = reader.Item("strM2003IA_15_DataMinimaValidade")
                Catch ex As Exception

                End Try
                Try
                    LabelSolretorDescritivo.Text = reader.Item("strM2003ArtigoDescricao")
                Catch ex As Exception

                End Try
                Try
                    LabelSolretorEncomenda.Text = reader.Item("strM2003IA_402_NumEncomenda")
                Catch ex As Exception

                End Try
                Try
                    LabelSolretorEstado.Text = reader.Item("strM2003EstadoPalete")
                Catch ex As Exception

                End Try
                Try
                    LabelSolretorGTIN.Text = reader.Item("strM2003IA_01_GTIN")
                Catch ex As Exception

                End Try
                Try
                    LabelSolretorLote.Text = reader.Item("strM2003IA_10_Lote")
                Catch ex As Exception

                End Try
                Try
                    LabelSolretorQtd.Text = reader.Item("fltM2003QtdActual")
                Catch ex As Exception

                End Try
                Try
                    LabelSolretorRequezição.Text = reader.Item("strM2003IA_400_NumRequesicao")
                Catch ex As Exception

                End Try
                Try
                    LabelSolretorSSCC.Text = reader.Item("strM2003IA_00_SSCC")
                Catch ex As Exception

                End Try
                Try
                    ' The caption adds the GS1 application identifier (00) in front of the raw
                    ' SSCC, while LabelSolretorSSCC keeps the bare value.
                    LabelSolretorCodBarSSCC.Text = "(00)" & reader.Item("strM2003IA_00_SSCC")
                Catch ex As Exception

                End Try
                Try
                    ' A NULL bit throws on conversion to Boolean and leaves the False default in
                    ' place.
                    VarIsEliminado = reader.Item("bitM2003Eliminado")
                Catch ex As Exception

                End Try
                con.Close()
                reader.Close()
                ' An eliminated pallet shows the warning label and loses the split button. Any
                ' other pallet gets both back, which clears the state left by an earlier lookup.
                If VarIsEliminado = True Then
                    LabelSolretorEliminado.Visible = True
                    Button2.Enabled = False
                Else
                    LabelSolretorEliminado.Visible = False
                    Button2.Enabled = True
                End If

                ' Reached whenever the query itself ran, even with no row found.
                PanelSolretorEtiqueta.Visible = True


            Catch ex As Exception

            End Try

            ' Runs outside the Try, so it also runs after a failed lookup. In that case the
            ' article and lot taken from the labels are empty strings.
            Dim VarConsulta As New obj_SolretorMovSSCC
            VarConsulta.ConsultaStockArtigo(LabelSolretorCodArtigo.Text, LabelSolretorStockGeral.Text, LabelSolretorStkGeralSAP.Text)
            LabelSolretorStockGeral.Text = LabelSolretorStockGeral.Text
            VarConsulta.ConsultaStockArtigoLote(LabelSolretorCodArtigo.Text, LabelSolretorLote.Text, LabelSolretorStockLote.Text, LabelSolretorStkLoteSAP.Text)


        End If

    End Sub
    ''' <summary>
    ''' Same label reset as the Enter path, plus zeroing the four stock figures. Only
    ''' GravaCorrecao_Click calls it, after a correction.
    ''' </summary>
    Private Sub Limpa()

        LabelSolretorEtiNomeEmpresa.Text = NomeEmpresa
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

        Dim VarIsEliminado As Boolean = False

        ' The Integer 0 becomes the text "0" when assigned to Text.
        LabelSolretorStockGeral.Text = 0
        LabelSolretorStockLote.Text = 0
        LabelSolretorStkGeralSAP.Text = 0
        LabelSolretorStkLoteSAP.Text = 0
    End Sub
    ''' <summary>
    ''' For super users only, and after a Yes. Builds one SAP goods-issue document with one line per
    ''' article/warehouse row of the non-conforming view and one batch entry per lot. It adds the
    ''' document, checks it by reading it back, then stamps its DocNum on the matching pallet
    ''' headers.
    ''' </summary>
    Private Sub Abate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If GlobalSuperUtilizador = False Then
            Dim ObjError As New obj_SolretorAlertaErros
            ObjError.MsgAlertaSemAcesso()
            Exit Sub
        End If
        Dim valor As String = String.Empty

        Dim resposta As MsgBoxResult = New MsgBoxResult
        resposta = MsgBox("Deseja Abater O Stock que se encontra nos Armazens de Material não conforme?", MsgBoxStyle.YesNo)
        If resposta = MsgBoxResult.Yes Then
            Dim varComentario As String = "Abate de Artigos Não Conformes"

            ' oCompany is the DI API company object used throughout this handler to create
            ' documents, recordsets and error text.
            Dim oSaidaArtigos As SAPbobsCOM.Documents = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oInventoryGenExit)
            oSaidaArtigos.DocDate = Date.Today
            oSaidaArtigos.Comments = varComentario

            Dim DadosSAP As New Obj_SolretorSAP
            Dim varserie As Integer
            ' The value left in varserie by ProcuraSerie becomes the document series.
            DadosSAP.ProcuraSerie(secçao, "ABATE", 60, varserie)

            oSaidaArtigos.Series = varserie
            oSaidaArtigos.PaymentGroupCode = "-1"

            Dim linha As Integer

            Dim con As New SqlClient.SqlConnection(conecçao)
            con.Open()
            ' The progress bar moves in fixed steps and does not follow the number of rows read.
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20
            Dim cmd As New SqlClient.SqlCommand("select strM2003ArtigoCodigo,qtd, strCodArmazem from USR_Solretor2SAP_View_ConsultaArtigosAbateNaoConforme", con)
            Dim reader As SqlClient.SqlDataReader

            reader = cmd.ExecuteReader
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30

            linha = 0

            Dim vararmazem As String = String.Empty
            Dim artigocod As String = String.Empty

            While reader.Read()
                If linha <> 0 Then

                    oSaidaArtigos.Lines.Add()
                End If
                oSaidaArtigos.Lines.SetCurrentLine(linha)

                ' The view's qtd column is never read; each line's quantity comes only from its
                ' lot rows.
                artigocod = reader.Item("strM2003ArtigoCodigo")
                oSaidaArtigos.Lines.ItemCode = artigocod
                oSaidaArtigos.Lines.WarehouseCode = reader.Item("strCodArmazem")
                vararmazem = reader.Item("strCodArmazem")
                FormSolretor0Principal.ToolStripProgressBar1.Value = 50

                'PROCURAR ARTIGOS POR LOTE
                Dim itemclass As SAPbobsCOM.Items = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oItems)

                Dim linha2 As Integer = 0


                ' A second connection is opened because reader still has con busy, and a
                ' SqlConnection without MARS allows only one open reader at a time.
                Dim con2 As New SqlClient.SqlConnection(conecçao)
                con2.Open()

                FormSolretor0Principal.ToolStripProgressBar1.Value = 20

                ' Fetches the lots for the article and warehouse of the current outer row.
                Dim cmd2 As New SqlClient.SqlCommand("select  strM2003ArtigoCodigo,Qtd,strM2003IA_10_Lote,strCodArmazem from USR_Solretor2SAP_View_ConsultaArtigosAbateNaoConformePorLote  where strM2003ArtigoCodigo = @Artigo and strCodArmazem = @Armazem ", con2)
                cmd2.Parameters.AddWithValue("@Artigo", artigocod)
                cmd2.Parameters.AddWithValue("@Armazem", vararmazem)
                Dim reader2 As SqlClient.SqlDataReader

                reader2 = cmd2.ExecuteReader
                While reader2.Read
                    ' Same first-entry rule as the lines. linha2 restarts at 0 for each line, so
                    ' each line's first lot fills the batch entry the line already has.
                    If linha2 <> 0 Then
                        oSaidaArtigos.Lines.BatchNumbers.Add()
                    End If
                    FormSolretor0Principal.ToolStripProgressBar1.Value = 100

                    'ESTE RECORDSET SERVE PARA VER AS QUANTIDADES E OS LOTES DE CADA ARTIGO NESTE CÓDIGO DE ARMAZEM.

                    oSaidaArtigos.Lines.BatchNumbers.BatchNumber = UCase(reader2.Item("strM2003IA_10_Lote"))
                    ' Both the batch quantity and the running line total use the value rounded to
                    ' 5 decimals. Lots of 2.5 and 1.25 on a line starting at zero give a line
                    ' quantity of 3.75.
                    oSaidaArtigos.Lines.BatchNumbers.Quantity = Math.Round(reader2.Item("Qtd"), 5)
                    oSaidaArtigos.Lines.Quantity = oSaidaArtigos.Lines.Quantity + Math.Round(reader2.Item("Qtd"), 5)

                    linha2 = linha2 + 1

                End While

                linha = linha + 1

            End While


            Dim valr As String = String.Empty

            Dim ErrCode As Integer
            Dim ErrMsg As String
            ' DI API Add returns 0 on success and an error code otherwise, so any non-zero value
            ' shows the company's last error and stops here.
            Dim Docmnun As Long = oSaidaArtigos.Add()
            If Docmnun <> 0 Then

                Dim errMsg2 As String = oCompany.GetLastErrorDescription
                MsgBox("ERRO A DAR SAÍDA para ABATE  - POR FAVOR VERIFIQUE  - > " & vbNewLine & errMsg2)


            Else
                ' GetNewObjectCode gives the DocEntry of the document just added.
                oCompany.GetNewObjectCode(valr)

                Dim Contagem24All As String = String.Empty

                Dim rs As SAPbobsCOM.Recordset = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
                ' Reads back the Comments of that DocEntry and compares them with varComentario,
                ' so a DocEntry pointing at some other document stops the process before any
                ' pallet is marked.
                rs.DoQuery("select Comments, DocEntry from oige where docentry = '" & valr & "' ")
                Contagem24All = rs.Fields.Item("comments").Value

                If valr = "" Then
                    oCompany.GetLastError(ErrCode, ErrMsg)
                    MsgBox("ERRO A DAR SAÍDA para ABATE  - POR FAVOR VERIFIQUE  - > " & vbNewLine & ErrMsg)
                    Exit Sub
                End If
                If Contagem24All <> varComentario Then
                    oCompany.GetLastError(ErrCode, ErrMsg)
                    MsgBox("ERRO A DAR SAÍDA para ABATE  - POR FAVOR VERIFIQUE  - > " & vbNewLine & ErrMsg)
                    Exit Sub
                End If

                Dim rs2 As SAPbobsCOM.Recordset = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
                ' Replaces the DocEntry with the document's DocNum, the number stored on the
                ' pallets as their abate code.
                rs2.DoQuery("select docnum, docentry from oige where docentry = '" & valr & "'")
                valr = rs2.Fields.Item("docnum").Value

                Dim con20 As New SqlClient.SqlConnection(conecçao)
                ' Selects pallets by state, not by the lines of the issue. It takes every header
                ' with no abate code, a warehouse starting with NC and a NULL eliminated flag.
                ' Rows whose flag is already false are left untouched.
                Dim cmd20 As New SqlClient.SqlCommand("update dbo.USR_Solretor2_M2003_SSCC_Cab set strM2003CodAbate = @CodAbate, bitM2003Eliminado = 'true' where  strM2003CodAbate IS NULL and strCodArmazem LIKE N'NC%' and bitM2003Eliminado IS NULL", con20)
                cmd20.Parameters.AddWithValue("@CodAbate", valr)
                con20.Open()
                cmd20.Connection = con20
                cmd20.ExecuteNonQuery()
                con20.Close()

                MsgBox("Auto de Abate concluido com sucesso.")

            End If

        ElseIf resposta = MsgBoxResult.No Then

            ' With MsgBoxStyle.YesNo only Yes or No can come back, so this branch covers every
            ' non-Yes answer.
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Yes prints the small SSCC-only label and No prints the full GS1 pallet label, while Cancel
    ''' stops. The chosen label form is filled from this form's labels and shown, and a timer then
    ''' prints and closes it.
    ''' </summary>
    Private Sub Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim resposta As Integer
        resposta = MessageBox.Show("Deseja Etiqueta Pequena Para Rotulos?", "Escolha a Etiqueta", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)

        If resposta = DialogResult.Cancel Then
            Exit Sub
        End If
        LabelSolretorEtiNomeEmpresa.Text = NomeEmpresa
        Dim VardataConvertida As Date
        If resposta = DialogResult.Yes Then

            FormSolretor9Etiqueta2.LabelSolretorCodBarSSCC.Text = ""
            FormSolretor9Etiqueta2.BarcodeProfessional1.Code = ""
            FormSolretor9Etiqueta2.LabelSolretorCodBarSSCC.Text = "(00)" & LabelSolretorSSCC.Text
            FormSolretor9Etiqueta2.BarcodeProfessional1.Code = LabelSolretorSSCC.Text

            FormSolretor9Etiqueta2.Show()
            ' Printing is left to the timer tick so the form shown above has had time to paint
            ' before PrintForm captures it. The tick disables the timer, so it prints once.
            Timeretiquetapequena.Enabled = True

        Else
            Dim VarConsultaValidade As New obj_SolretorMovLotes
            ' The date written into VardataConvertida is what gets printed. If it is left unset,
            ' the default Date prints as "01-01-0001".
            VarConsultaValidade.ProcuraValidade(LabelSolretorCodArtigo.Text, LabelSolretorLote.Text, VardataConvertida)

            FormSolretor9Etiqueta1.LabelSolretorCodArtigo.Text = LabelSolretorCodArtigo.Text
            FormSolretor9Etiqueta1.LabelSolretorDataValidade.Text = Format(VardataConvertida, "dd-MM-yyyy")
            FormSolretor9Etiqueta1.LabelSolretorDescritivo.Text = LabelSolretorDescritivo.Text
            FormSolretor9Etiqueta1.LabelSolretorEncomenda.Text = ""
            FormSolretor9Etiqueta1.LabelSolretorGTIN.Text = LabelSolretorGTIN.Text
            FormSolretor9Etiqueta1.LabelSolretorLote.Text = LabelSolretorLote.Text
            FormSolretor9Etiqueta1.LabelSolretorQtd.Text = LabelSolretorQtd.Text
            FormSolretor9Etiqueta1.LabelSolretorRequezição.Text = ""
            FormSolretor9Etiqueta1.LabelSolretorSSCC.Text = LabelSolretorSSCC.Text
            ' Uses GS1 identifiers: 02 is the contained GTIN, 37 the count, 17 the expiry, 10 the
            ' batch and 00 the SSCC. The (17) barcode below is built from the looked-up date
            ' label, not from VardataConvertida.
            FormSolretor9Etiqueta1.BarcodeProfessional2.Code = "(02)" & LabelSolretorGTIN.Text & "37" & LabelSolretorQtd.Text
            FormSolretor9Etiqueta1.BarcodeProfessional2.Text = "(02)" & LabelSolretorGTIN.Text & "(37)" & LabelSolretorQtd.Text
            FormSolretor9Etiqueta1.BarcodeProfessional3.Text = "(17)" & LabelSolretorDataValidade.Text & "(10)" & LabelSolretorLote.Text
            FormSolretor9Etiqueta1.BarcodeProfessional3.DisplayCode = False
            FormSolretor9Etiqueta1.BarcodeProfessional2.DisplayCode = False
            FormSolretor9Etiqueta1.BarcodeProfessional3.Code = "(17)" & LabelSolretorDataValidade.Text & "(10)" & LabelSolretorLote.Text
            FormSolretor9Etiqueta1.BarcodeProfessional1.Code = "(00)" & LabelSolretorSSCC.Text
            FormSolretor9Etiqueta1.LabelSolretorCodBarSSCC.Text = "(00)" & LabelSolretorSSCC.Text
            FormSolretor9Etiqueta1.LabelSolretorDataSSCC.Text = LabelSolretorDataSSCC.Text
            FormSolretor9Etiqueta1.LabelSolretorArmazem.Text = LabelSolretorArmazem.Text
            FormSolretor9Etiqueta1.Show()
            TimerPrint.Enabled = True
        End If

        ' The label form was already filled above, so clearing these labels does not change what
        ' gets printed. The pallet box itself is cleared only by TimerPrint_Tick.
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
    ''' Switched off first so the tick fires only once, then prints the small label and closes its
    ''' form.
    ''' </summary>
    Private Sub Timeretiquetapequena_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timeretiquetapequena.Tick

        Timeretiquetapequena.Enabled = False
        FormSolretor9Etiqueta2.PrintForm1.Print()
        FormSolretor9Etiqueta2.Close()

    End Sub
    ''' <summary>
    ''' After the full label prints, the pallet box is emptied so the next scan starts fresh.
    ''' </summary>
    Private Sub TimerPrint_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPrint.Tick

        TimerPrint.Enabled = False
        FormSolretor9Etiqueta1.PrintForm1.Print()
        FormSolretor9Etiqueta1.Close()
        TextBoxSolretorSSCC.Text = ""


    End Sub

    ''' <summary>
    ''' Opens the correction panel in QUEBRAS mode. The mode text in LabelSolretor2DescAcerto is the
    ''' key read by GravaCorrecao_Click to choose the movement type.
    ''' </summary>
    Private Sub Quebras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If GlobalSuperUtilizador = False Then
            Dim ObjError As New obj_SolretorAlertaErros
            ObjError.MsgAlertaSemAcesso()
            Exit Sub
        End If
        PanelSolretorCorrecao.Visible = True
        TextBoxSolretorQtdCorrecta.Text = ""
        TextBox1.Text = ""
        LabelSolretor2DescAcerto.Text = "QUEBRAS"

    End Sub

    ''' <summary>
    ''' Needs a reason, super-user rights and a positive correct quantity. It then calls
    ''' alteraQtdStockSSCC with the movement type for the panel's mode and a log text naming user,
    ''' SSCC and reason.
    ''' </summary>
    Private Sub GravaCorrecao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorGravaCorrecao.Click
        If ComboBox1.Text = "" Then
            MsgBox("Tem de seleccionar um motivo para efectuar o acerto de stock. Obrigado!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If GlobalSuperUtilizador = False Then
            Dim ObjError As New obj_SolretorAlertaErros
            ObjError.MsgAlertaSemAcesso()
            Exit Sub
        End If


        Dim VarSSCCaCorrigir = Strings.Right(TextBoxSolretorSSCC.Text, 18)
        Dim linklogreg1 As String = "Correcção de Quantidade Stock, efectuada por: " & GlobalUtilizador & vbNewLine & "SSCC: " & Strings.Right(TextBoxSolretorSSCC.Text, 18) & vbNewLine & "Motivo de Acerto: " & ComboBox1.Text

        If TextBoxSolretorQtdCorrecta.Text = "" Then
            MsgBox("Insira a Quantidade Correcta do SSCC!")
            Exit Sub
        End If
        ' The text is converted to a number for this comparison.
        If TextBoxSolretorQtdCorrecta.Text > 0 Then

            Dim VarCreObj As New obj_SolretorMovSSCC
            Dim var As String
            var = LabelSolretor2DescAcerto.Text
            Select Case var

                Case "QUEBRAS"
                    ' TextBox1 holds current minus correct, kept in step by the TextChanged
                    ' handlers. With a current quantity of 100, a correct quantity of 95 gives 5
                    ' and is accepted, while 105 gives -5 and is refused. QUEBRAS and AMOSTRAS
                    ' only lower stock; ACERTO goes either way.
                    If TextBox1.Text > 0 Then
                        VarCreObj.alteraQtdStockSSCC(Strings.Right(TextBoxSolretorSSCC.Text, 18), TextBoxSolretorQtdCorrecta.Text, True, "abate", linklogreg1)
                    Else : MsgBox("Nao e permitido aumentar a Qtd do SSCC nas Quebras!")
                    End If
                Case "ACERTO"
                    VarCreObj.alteraQtdStockSSCC(Strings.Right(TextBoxSolretorSSCC.Text, 18), TextBoxSolretorQtdCorrecta.Text, True, "acert", linklogreg1)

                Case "AMOSTRAS"
                    If TextBox1.Text > 0 Then
                        VarCreObj.alteraQtdStockSSCC(Strings.Right(TextBoxSolretorSSCC.Text, 18), TextBoxSolretorQtdCorrecta.Text, True, "amost", linklogreg1)
                    Else : MsgBox("Nao e permitido aumentar a Qtd do SSCC nas Amostras!")
                    End If
            End Select

            ' The panel closes and the form resets even when the Select refused an increase.
            PanelSolretorCorrecao.Visible = False
            TextBoxSolretorSSCC.Focus()
            TextBoxSolretorSSCC.Text = ""
        Else : MsgBox("Insira Uma  Quantidade Superior que 0 no SSCC!")
            Exit Sub
        End If
        Limpa()
    End Sub
    ''' <summary>
    ''' Hides the panel but keeps the typed values; each mode button clears them when the panel
    ''' opens again.
    ''' </summary>
    Private Sub CancelaCorrecao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        PanelSolretorCorrecao.Visible = False
        TextBoxSolretorSSCC.Focus()
    End Sub
    Private Sub FormSolretorManuntencaoStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub
    ''' <summary>
    ''' The two boxes mirror each other. Typing 95 against a current 100 sets TextBox1 to "5", whose
    ''' handler sets this box to 100 - 5 = "95". That text is unchanged, so TextChanged does not
    ''' fire again and the loop ends.
    ''' </summary>
    Private Sub QTDSSCC_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSolretorQtdCorrecta.TextChanged

        Try
            TextBox1.Text = (LabelSolretorQtd.Text) - (TextBoxSolretorQtdCorrecta.Text)
            ' Every quantity change clears the reason, so it must be chosen again after the final
            ' quantity, as GravaCorrecao_Click requires.
            ComboBox1.Text = ""
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Mirror of QTDSSCC_Changed. An empty or non-numeric box throws and is swallowed, leaving the
    ''' other box as it was.
    ''' </summary>
    Private Sub QTDRetirada_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

        Try
            TextBoxSolretorQtdCorrecta.Text = (LabelSolretorQtd.Text) - (TextBox1.Text)
            ComboBox1.Text = ""
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Opens the correction panel in ACERTO mode, the only mode that also allows raising a pallet's
    ''' quantity.
    ''' </summary>
    Private Sub AcertoContagemFisica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If GlobalSuperUtilizador = False Then
            Dim ObjError As New obj_SolretorAlertaErros
            ObjError.MsgAlertaSemAcesso()
            Exit Sub
        End If
        PanelSolretorCorrecao.Visible = True
        TextBoxSolretorQtdCorrecta.Text = ""
        TextBox1.Text = ""
        LabelSolretor2DescAcerto.Text = "ACERTO"

    End Sub

    ''' <summary>
    ''' Acts at once on the current pallet, with no panel and no confirmation. The reason in the log
    ''' text is whatever ComboBox1 holds, possibly empty.
    ''' </summary>
    Private Sub EliminaDesperdicio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        If GlobalSuperUtilizador = False Then
            Dim ObjError As New obj_SolretorAlertaErros
            ObjError.MsgAlertaSemAcesso()
            Exit Sub
        End If

        Dim linklogreg1 As String = "Correcção de Quantidade Stock, efectuada por: " & GlobalUtilizador & vbNewLine & "SSCC: " & Strings.Right(TextBoxSolretorSSCC.Text, 18) & vbNewLine & "Motivo de Acerto: " & ComboBox1.Text
        If TextBoxSolretorSSCC.Text = "" Then Exit Sub
        Dim VarCreObj As New obj_SolretorMovSSCC
        VarCreObj.eleminaSSCCDesperdicio(Strings.Right(TextBoxSolretorSSCC.Text, 18), True, linklogreg1)

    End Sub

    ''' <summary>
    ''' Opens the correction panel in AMOSTRAS mode, which like QUEBRAS only allows a decrease.
    ''' </summary>
    Private Sub SaidaAmostras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        If GlobalSuperUtilizador = False Then
            Dim ObjError As New obj_SolretorAlertaErros
            ObjError.MsgAlertaSemAcesso()
            Exit Sub
        End If
        PanelSolretorCorrecao.Visible = True
        TextBoxSolretorQtdCorrecta.Text = ""
        TextBox1.Text = ""
        LabelSolretor2DescAcerto.Text = "AMOSTRAS"

    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Me.Close()
    End Sub
End Class
