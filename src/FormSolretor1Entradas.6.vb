' Runs the goods-reception screen: it steps to the next reception header, lists the SSCCs received
' for the open header, deletes one of them, chooses a supplier and its purchase orders, and opens
' the conformity checklist before saving to the ERP. The open reception is held in form controls:
' LabelSolretorIdCab has the header id, LabelSolretorNumEntrada the entry number and
' LabelSolretorNumFornecedor the supplier, and "0" means none. Each run of ListaSsccRecepcionados
' recounts SSCC_por_Integrar, and the save button depends on that count. Some handlers share the
' con, cmd and dr fields, while others open their own connection.
Imports System.Data.SqlClient

Partial Public Class FormSolretor1Entradas
    Inherits System.Windows.Forms.Form

    'CHAVE

    '***VARIAVEIS***'

    'parametros


    Private Sub Button2_Click_2(sender As Object, e As EventArgs) Handles Button2.Click


        ' Moves the form to a reception header. When no entry is open it looks the entry up
        ' through Obj_Entrada. Otherwise it steps forward to the next header id that has an
        ' internal document number. It then refreshes the SSCC list and the order. Values come
        ' from the controls, and blank ones are first set to 0 so the numeric conversions below do
        ' not fail on empty text.
        Dim id_cab As Int32
        Dim Id_tarefa As Int32
        FlagNavega = True

        Dim Data As Date
        Dim DepartamentoInt As Int32
        Dim tipoDocumento As String
        Dim Fornecedor As Int32

        Dim NumeroDocumentoInterno As String
        Dim NossaEncomenda As Int32
        Dim matricula As String

        Dim Obj_Entrada As New Obj_SolretorMovFornecedorCab

        TextBoxSolretorMatricula.Enabled = False
        TextBoxSolretorNumDocumento.Enabled = False
        ComboBoxSolretorTiposDocumento.Enabled = False


        Dim IdTipoErpOrigem As Int32
        Dim maxId As Int32 = 0

        ' maxId limits the forward step below. On an empty table MAX returns NULL, the conversion
        ' fails inside the Try, and maxId stays 0.
        Dim sql As String = "select Max(intM2001Id)as Maximo from USR_Solretor2_M2001_MovimentosEntrada_Cab "


        ' con is shared with other handlers, so it is closed first in case one left it open,
        ' because Open on an already open connection throws.
        If con.State <> ConnectionState.Closed Then
            con.Close()
        End If
        con.Open()
        cmd = New SqlCommand(sql, con)
        dr = cmd.ExecuteReader
        dr.Read()
        Try
            maxId = dr("Maximo")

        Catch ex As Exception

        End Try

        dr.Close()
        con.Close()

        If LabelSolretorNumEntrada.Text = "" Then
            LabelSolretorNumEntrada.Text = 0
        End If

        ' Fornecedor starts out holding the entry number from LabelSolretorNumEntrada, not a
        ' supplier code.
        Fornecedor = LabelSolretorNumEntrada.Text

        If LabelSolretorIdCab.Text = "" Then
            LabelSolretorIdCab.Text = 0
        End If

        id_cab = LabelSolretorIdCab.Text

        If LabelSolretorIdTipoDocumento.Text = "" Then
            LabelSolretorIdTipoDocumento.Text = 0
        End If

        ' This handler always looks up headers with ERP origin type 1.
        IdTipoErpOrigem = 1

        If DateTimePickerSolretor.Text = "" Then
            DateTimePickerSolretor.Text = 0
        End If
        Data = DateTimePickerSolretor.Text

        If ComboBoxSolretorTiposDocumento.Text = "" Then
            ComboBoxSolretorTiposDocumento.Text = 0
        End If

        tipoDocumento = ComboBoxSolretorTiposDocumento.Text

        If TextBoxSolretorNumDocumento.Text = "" Then
            TextBoxSolretorNumDocumento.Text = 0
        End If


        NumeroDocumentoInterno = TextBoxSolretorNumDocumento.Text

        If TextBoxSolretorMatricula.Text = "" Then
            TextBoxSolretorMatricula.Text = 0
        End If
        matricula = TextBoxSolretorMatricula.Text



        If TextBoxSolretorDepartamento.Tag = "" Then
            TextBoxSolretorDepartamento.Tag = 0
        End If

        DepartamentoInt = CInt(TextBoxSolretorDepartamento.Tag)

        ' Text "0" means no entry is open on the form yet.
        If LabelSolretorNumEntrada.Text = 0 Then

            If Me.TextBoxSolretorNossaEncomenda.Text = "" Then

                TextBoxSolretorNossaEncomenda.Text = 0
                NossaEncomenda = TextBoxSolretorNossaEncomenda.Text
            End If

            ' The Obj_Entrada calls receive the local variables, and those locals are then copied
            ' back into the controls, so the form shows whatever values the calls leave in them.
            Obj_Entrada.ProcuraNumDocInterno(IdTipoErpOrigem, Fornecedor, id_cab)

            Obj_Entrada.procuraEntrada(id_cab, IdTipoErpOrigem, Fornecedor, tipoDocumento, NumeroDocumentoInterno, 0, Data, matricula, DepartamentoInt)

            Obj_Entrada.NavegaUltimaEncomenda(id_cab, NossaEncomenda)
            TextBoxSolretorNossaEncomenda.Text = NossaEncomenda

            LabelSolretorNumEntrada.Text = Fornecedor
            TextBoxSolretorNumDocumento.Text = NumeroDocumentoInterno
            DateTimePickerSolretor.Text = Data
            TextBoxSolretorMatricula.Text = matricula
            ' The combo is emptied and refilled with only the header's document type, so that is
            ' the only value it shows.
            ComboBoxSolretorTiposDocumento.Items.Clear()
            ComboBoxSolretorTiposDocumento.Items.Add(tipoDocumento)
            ComboBoxSolretorTiposDocumento.Text = tipoDocumento
            LabelSolretorIdCab.Text = id_cab
            LabelSolretorIdDepartamento.Text = DepartamentoInt
            LabelSolretorIdTipoDocumento.Text = IdTipoErpOrigem

        Else

            ' Id_tarefa is passed with its default 0. The header moves forward only when it ends
            ' up larger than id_cab; otherwise only the refresh at the end runs.
            Obj_Entrada.ProcuraNumDocInterno(IdTipoErpOrigem, 0, Id_tarefa)

            If Id_tarefa > id_cab Then
                id_cab = id_cab + 1
                ' Stops without changing the form when the next id is beyond the highest header id
                ' read at the start.
                If id_cab > maxId Then
                    Exit Sub
                End If

                Dim existe As Boolean
                existe = False

                ' Walks forward one header id at a time and skips ids with no row or a zero
                ' document number. Example: with id_cab 5, maxId 9 and Id_tarefa 8, id_cab becomes
                ' 6. If header 6 has no document number it moves to 7, and if 7 has document
                ' number 42 the loop stops with id_cab 7 and Fornecedor 42.
                While existe = False

                    Dim sql_ As String = "select intM2001NumDocumentoInterno from USR_Solretor2_M2001_MovimentosEntrada_Cab where intM2001Id ='" & id_cab & "'"

                    If con.State <> ConnectionState.Closed Then
                        con.Close()
                    End If
                    con.Open()
                    cmd = New SqlCommand(sql_, con)
                    dr = cmd.ExecuteReader
                    dr.Read()


                    Dim num_doc As Int32
                    Try
                        ' A missing row or a NULL value makes this read throw, and both cases fall
                        ' back to num_doc 0, so the id is skipped.
                        num_doc = dr("intM2001NumDocumentoInterno")

                    Catch ex As Exception
                        num_doc = 0
                    End Try

                    con.Close()

                    If num_doc = 0 Then
                        id_cab = id_cab + 1
                    Else
                        ' From here Fornecedor holds the internal document number of the header
                        ' found, and that is what LabelSolretorNumEntrada shows.
                        Fornecedor = num_doc
                        existe = True
                    End If
                End While

                ' In this branch NavegaUltimaEncomenda runs before procuraEntrada, the reverse of
                ' the order in the first branch.
                Obj_Entrada.NavegaUltimaEncomenda(id_cab, NossaEncomenda)

                Obj_Entrada.procuraEntrada(id_cab, IdTipoErpOrigem, Fornecedor, tipoDocumento, NumeroDocumentoInterno, 0, Data, matricula, DepartamentoInt)

                TextBoxSolretorNossaEncomenda.Text = NossaEncomenda
                TextBoxSolretorNumDocumento.Text = NumeroDocumentoInterno
                DateTimePickerSolretor.Text = Data
                TextBoxSolretorMatricula.Text = matricula
                ComboBoxSolretorTiposDocumento.Items.Clear()
                ComboBoxSolretorTiposDocumento.Items.Add(tipoDocumento)
                ComboBoxSolretorTiposDocumento.Text = tipoDocumento
                LabelSolretorNumEntrada.Text = Fornecedor
                LabelSolretorIdCab.Text = id_cab
                LabelSolretorIdDepartamento.Text = DepartamentoInt
                LabelSolretorIdTipoDocumento.Text = IdTipoErpOrigem


            End If

        End If



        ' Unless the handler exited early, it ends by rebuilding the SSCC buttons for
        ' LabelSolretorIdCab and reloading the order.
        ListaSsccRecepcionados()
        CarregaEncomenda()


    End Sub

    Private Sub ButtonSolretorTools_Click(sender As Object, e As EventArgs) Handles ButtonSolretorTools.Click
        ' Only super users may delete an SSCC; anyone else gets the no-access alert.
        If Class_SolretorGlobais.GlobalSuperUtilizador = False Then

            Dim alerta2 As New obj_SolretorAlertaErros
            alerta2.MsgAlertaSemAcesso()

            Exit Sub

        End If

        ' LabelSolretorIdCab holds "0" when no reception is open.
        If LabelSolretorIdCab.Text = 0 Then
            MsgBox("Não e permitido eliminar SSCC sem que esteja a meio de uma Recepção", MsgBoxStyle.Exclamation, Class_SolretorGlobais.tituloMensagem)
            Exit Sub
        End If

        ' The label text is compared as a number here, so the deletion runs only for a positive
        ' header id.
        If LabelSolretorIdCab.Text > 0 Then

            Dim sscc As String = String.Empty
            Dim idParaEliminar As String = String.Empty
            ' InputBox returns an empty string both on Cancel and on blank input, and either one
            ' ends the handler.
            idParaEliminar = InputBox(" ID-SSCC a eliminar:", "Indique o ID a eliminar (últimos 3 dígitos do SSCC)", "")
            If idParaEliminar = "" Then
                Exit Sub
            Else

                Dim existe As Boolean = False
                Dim Integrado As Boolean = False
                Dim Eliminado As Boolean = False
                ' Get_SSCC receives the short id that was typed plus the empty sscc variable, and
                ' the checks below use sscc as it stands after that call.
                objTriagem.Get_SSCC(sscc, idParaEliminar)
                ' The three flags start False and are set ByRef. The SSCC is refused when it is
                ' not a line of this header, is already in the ERP, or is already deleted.
                VerificaSeExisteNaEntrada(existe, sscc, LabelSolretorIdCab.Text, Eliminado, Integrado)
                If existe = True Then
                    If Integrado = True Then
                        MsgBox("Não e permitido eliminar SSCC que já estejam gravados no ERP", MsgBoxStyle.Exclamation, Class_SolretorGlobais.tituloMensagem)
                        Exit Sub
                    End If
                    If Eliminado = True Then
                        MsgBox("Não e permitido eliminar SSCC que já estejam eliminados", MsgBoxStyle.Exclamation, Class_SolretorGlobais.tituloMensagem)
                        Exit Sub
                    End If

                    ' The SSCC record is removed first and then its reception line, both keyed by
                    ' the full SSCC.
                    Dim eliminaSS As New obj_SolretorMovSSCC
                    eliminaSS.eleminaSSCC(sscc, False)


                    Dim EliminaLin As New Obj_SolretorMovLin
                    EliminaLin.EliminaEntradaLin(sscc)

                    'Actualiza Quantidade De caixas no produto
                    ListaSsccRecepcionados()
                    AtualizaQuantidadesSSCCEliminado(sscc)
                    ' sscc is cleared so the next deletion starts from an empty value.
                    sscc = String.Empty
                Else
                    MsgBox("Não e permitido eliminar SSCC que não exista na lista de SSCC desta recepção", MsgBoxStyle.Exclamation, Class_SolretorGlobais.tituloMensagem)
                End If
            End If
        Else
        End If

    End Sub

    ''' <summary>
    ''' Looks for the line of header idcab that has this SSCC and reports through the ByRef flags
    ''' whether it exists, is integrated and is deleted. It uses its own parameterised connection
    ''' and reads only the first matching row. With no row, every column read throws: Existe becomes
    ''' False and the other two flags keep the caller's values. A NULL bit column also leaves its
    ''' flag unchanged. A failure to connect or query is swallowed, and all three flags stay as they
    ''' were passed in.
    ''' </summary>
    Private Sub VerificaSeExisteNaEntrada(ByRef Existe As Boolean, ByVal sscc As String, ByVal idcab As Integer, ByRef eliminado As Boolean, ByRef integrado As Boolean)
        Try
            Dim RstcmdLinha As String
            Dim RstsqlCon As New SqlConnection(Class_SolretorGlobais.conecçao)
            RstsqlCon.Open()

            RstcmdLinha = "SELECT strM2002SSCC,bitM2002Integrado,bitM2002Eliminado FROM dbo.USR_Solretor2_M2002_MovimentosEntrada_Lin where  strM2002SSCC = @sscc and intM2002IdMovimentoCab= @idcab"
            Dim RstcmdSelect As New SqlCommand(RstcmdLinha, RstsqlCon)
            RstcmdSelect.Parameters.AddWithValue("@sscc", If(sscc, String.Empty))
            RstcmdSelect.Parameters.AddWithValue("@idcab", idcab)
            Dim RstdrSelect As SqlDataReader
            Dim Erro As Integer
            RstdrSelect = RstcmdSelect.ExecuteReader()
            RstdrSelect.Read()

            Try
                integrado = RstdrSelect("bitM2002Integrado")
            Catch ex As Exception

            End Try
            Try
                eliminado = RstdrSelect("bitM2002Eliminado")
            Catch ex As Exception

            End Try
            Try
                ' sscc is ByVal, so this assignment serves only as the existence test, and a
                ' successful read sets Existe.
                sscc = RstdrSelect("strM2002SSCC")
                Existe = True
            Catch ex As Exception
                Existe = False
            End Try

            ' The query text is passed to InsereNoLog after the read.
            Erro = Class_SolretorGlobais.InsereNoLog(True, RstcmdSelect.CommandText, False)

            RstdrSelect.Close()
            RstsqlCon.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBoxSolretorNossaEncomenda_DoubleClick(sender As Object, e As EventArgs) Handles TextBoxSolretorNossaEncomenda.DoubleClick
        ' The on-screen keyboard opens modally only when Class_SolretorGlobais.Teclado is set.
        If Class_SolretorGlobais.Teclado = True Then
            Dim FormSolretor2Keyboard1 As New FormSolretor2Keyboard

            FormSolretor2Keyboard1.ShowDialog()
        End If

    End Sub

    Private Sub Timeretiquetapequena_Tick(sender As Object, e As EventArgs) Handles Timeretiquetapequena.Tick
        ' The timer turns itself off first so it fires only once, then closes the small label
        ' form.
        Timeretiquetapequena.Enabled = False
        FormSolretor9Etiqueta2.Close()
    End Sub

    Private Sub ButtonSolretorUser_Click(sender As Object, e As EventArgs) Handles ButtonSolretorGrava.Click
        ' SSCC_por_Integrar is the count of non-integrated SSCCs from the last
        ' ListaSsccRecepcionados; with none there is nothing to save to the ERP. The handler also
        ' stops when no order number is set.
        If SSCC_por_Integrar = 0 Then
            MsgBox("Por favor Imprima pelo menos uma etiqueta para gravar para o ERP.", MsgBoxStyle.Exclamation, Class_SolretorGlobais.tituloMensagem)
            Exit Sub
        End If
        If Me.TextBoxSolretorNossaEncomenda.Text = "" Then


            Exit Sub
        End If
        ' Every save starts the checklist from scratch: all six answers are set to "SIM" along
        ' with their radio buttons, the observations are blanked, the group highlights are
        ' cleared, and then Panel_Conformidades is shown.
        Parametro1 = "SIM"
        RadioButton1_sim.Checked = True
        Parametro2 = "SIM"
        RadioButton2_sim.Checked = True
        Parametro3 = "SIM"
        RadioButton3_sim.Checked = True
        Parametro4 = "SIM"
        RadioButton4_sim.Checked = True
        Parametro5 = "SIM"
        RadioButton5_sim.Checked = True
        Parametro6 = "SIM"
        RadioButton6_sim.Checked = True
        ParametroObs = ""
        Me.TextBox1.Text = ""
        Me.GroupBoxP1.BackColor = Color.Transparent
        Me.GroupBoxP2.BackColor = Color.Transparent
        Me.GroupBoxP3.BackColor = Color.Transparent
        Me.GroupBoxP4.BackColor = Color.Transparent
        Me.GroupBoxP5.BackColor = Color.Transparent
        Me.GroupBoxP6.BackColor = Color.Transparent

        Me.Panel_Conformidades.Visible = True


    End Sub

    '***********************************************
    'FUNCAO - QUE PROCURA OS SSCC EM RECEPÇÃO E OS MOSTRA NO BOTOES
    '***********************************************
    Private Sub ListaSsccRecepcionados()

        ' Rebuilds one button for each line of the open header whose bitM2002Eliminado is NULL,
        ' ordered by SSCC text descending, and recounts SSCC_por_Integrar from zero. Integrated
        ' lines are gray, disabled and not counted. Example: three lines with one integrated give
        ' three buttons, two of them clickable, and SSCC_por_Integrar 2.
        Try

            Dim konta As SqlConnection = New SqlConnection(Class_SolretorGlobais.conecçao)

            FlowLayoutPanelSolretorSSCCRecepcionados.Controls.Clear()
            SSCC_por_Integrar = 0
            konta.Open()

            ' The main form's progress bar moves to 20, 30 and 100 as the connection, the query
            ' and the list complete.
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20

            Dim kontacmds As SqlCommand = New SqlCommand("SELECT bitM2002Integrado,intM2002IdMovimentoCab, intM2002NumLinha, strM2002SSCC FROM USR_Solretor2_M2002_MovimentosEntrada_Lin WHERE intM2002IdMovimentoCab = @idcab and  bitM2002Eliminado is null  ORDER BY strM2002SSCC DESC", konta)
            ' The header id is passed as the label text, which is "0" while no reception is open.
            kontacmds.Parameters.AddWithValue("@idcab", LabelSolretorIdCab.Text)


            Dim kontadrs As SqlDataReader
            kontadrs = kontacmds.ExecuteReader
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            'reader
            Do
                While kontadrs.Read()
                    Dim Contentor As String = String.Empty
                    Dim contentor_fechado As Boolean = False

                    ' After these reads Contentor holds the row's SSCC and contentor_fechado its
                    ' Integrado flag. A NULL flag makes the conversion throw, which leaves it
                    ' False.
                    For i As Integer = 0 To kontadrs.FieldCount - 1 Step 1
                        Contentor = kontadrs("strM2002SSCC")

                        Try
                            contentor_fechado = kontadrs("bitM2002Integrado")
                        Catch ex As Exception

                        End Try

                    Next

                    Dim x = New System.Windows.Forms.Button()

                    x.Text = Contentor
                    x.Width = 138
                    x.Height = 20

                    If contentor_fechado = True Then
                        x.Enabled = False
                        x.BackColor = Color.Gray
                    Else
                        x.Enabled = True
                        SSCC_por_Integrar = SSCC_por_Integrar + 1
                    End If

                    x.FlatAppearance.BorderSize = 0
                    x.FlatStyle = Windows.Forms.FlatStyle.Popup
                    FlowLayoutPanelSolretorSSCCRecepcionados.Controls.Add(x)

                    ' Each enabled button opens the reprint form for its SSCC through
                    ' respondebotoesSscc.
                    AddHandler x.Click, AddressOf respondebotoesSscc

                End While
            Loop While kontadrs.NextResult()

            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            kontadrs.Close()
            konta.Close()

        Catch ex As Exception

            ' On failure the shared con is closed if it is open, and the message, source and stack
            ' trace are shown.
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If

            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)

        End Try


    End Sub
    '***********************************************
    'FUNCAO - RESPONDE AO CLICK NOS BOTOES DE contentor PARA REIMPRESsAO
    'PARAMETROS DE ENTRADA:SSCC todo clicavel
    '***********************************************
    Private Sub respondebotoesSscc(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Opens the reprint form as an MDI child of the main form and fills it with the clicked
        ' SSCC and the current supplier before CarregaSSCC loads it.
        FormSolretor9EtiquetaReimprimir.MdiParent = FormSolretor0Principal
        FormSolretor9EtiquetaReimprimir.Show()
        FormSolretor9EtiquetaReimprimir.BringToFront()

        Dim botao As Windows.Forms.Button = sender

        FormSolretor9EtiquetaReimprimir.LabelSolretorSSCC.Text = botao.Text
        FormSolretor9EtiquetaReimprimir.TextBoxSolretorSSCCConsulta.Text = botao.Text
        FormSolretor9EtiquetaReimprimir.lblForn.Text = LabelSolretorNumFornecedor.Text

        FormSolretor9EtiquetaReimprimir.CarregaSSCC(botao.Text)


    End Sub
    ''' <summary>
    ''' Lists the purchase orders of the supplier in LabelSolretorNumFornecedor as buttons. The
    ''' label is set to "0" before the query and restored only when a row with a NumDoc is read, so
    ''' a supplier with no orders leaves it at "0". TextBoxNumFornecedor_KeyDown compares against
    ''' this label.
    ''' </summary>
    Private Sub ListaEncomendas()
        FlowLayoutPanelEncomendas.Controls.Clear()


        Dim Numero As String = String.Empty
        Dim DataDoc As String = String.Empty
        Dim DataVencimento As String = String.Empty
        Dim Fornecedor As String = String.Empty

        Fornecedor = LabelSolretorNumFornecedor.Text

        Dim querylistaEncomendas As String = ("select NumDoc, DataDoc, DataVencimento, StatusCab from View_USR_Solretor2PRI_ENC_ComprasFornecedorCab where  Entidade =@Entidade ")

        LabelSolretorNumFornecedor.Text = 0

        Try
            con.Open()
            cmd = New SqlCommand(querylistaEncomendas, con)
            cmd.Parameters.AddWithValue("@Entidade", Fornecedor)
            dr = cmd.ExecuteReader

            While dr.Read()


                Try
                    ' Numero, DataDoc and DataVencimento are declared outside the loop, so a NULL
                    ' column keeps the value from the previous row.
                    Numero = dr("NumDoc")
                    LabelSolretorNumFornecedor.Text = Fornecedor
                Catch ex As Exception
                End Try

                Try
                    DataDoc = dr("DataDoc")
                Catch ex As Exception
                End Try

                Try
                    DataVencimento = dr("DataVencimento")
                Catch ex As Exception
                End Try

                Dim x = New Windows.Forms.Button()

                '#adiciona botoes
                x.Text = "ENC.: " & Numero & vbNewLine & DataDoc & " -> " & DataVencimento

                ' The Tag carries the order number that respondebotoesEncomenda copies into
                ' TextBoxSolretorNossaEncomenda, and the button for the current order is
                ' highlighted.
                x.Tag = Numero
                x.Width = 138
                x.Height = 40

                If Numero = TextBoxSolretorNossaEncomenda.Text Then x.BackColor = Color.Aqua

                x.FlatAppearance.BorderSize = 0
                x.FlatStyle = Windows.Forms.FlatStyle.Popup
                FlowLayoutPanelEncomendas.Controls.Add(x)
                AddHandler x.Click, AddressOf respondebotoesEncomenda


            End While

            dr.Close()
            con.Close()

        Catch ex As Exception
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
        End Try


    End Sub
    Private Sub ButtonSolretorPesquisa_Click(sender As Object, e As EventArgs) Handles ButtonSolretorPesquisa.Click
        ListaEncomendas()
    End Sub

    Private Sub respondebotoesEncomenda(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Clears the current order values, takes the order number from the button Tag, and reloads
        ' the order before rebuilding the SSCC list.
        LimpaValoresEncomenda()

        Dim botao As Windows.Forms.Button = sender

        Dim CodEncomenda As Integer = botao.Tag
        TextBoxSolretorNossaEncomenda.Text = botao.Tag


        CarregaEncomenda()
        ListaSsccRecepcionados()
        GroupBox1.Text = "SSCC Recepcionados"


    End Sub

    Private Sub respondebotoesArmazem(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim botao As Windows.Forms.Button = sender
        ' Copies the warehouse code held in the button Tag into the destination box.
        TextBoxSolretorArmazemDestino.Text = botao.Tag
    End Sub
    Private Sub TextBoxSolretorArmazemDestino_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBoxSolretorArmazemDestino.MouseClick
        ' Builds one button for each warehouse row, captioned "code - description", with the code
        ' in Tag and the click wired to respondebotoesArmazem. Any error is swallowed silently.
        Try

            Dim Armazem As String = String.Empty
            Dim Descricao As String = String.Empty

            Dim querylistaArmazens As String = ("select Descricao from View_USR_Solretor2PRI_Armazens")
            Dim konta As SqlConnection = New SqlConnection(Class_SolretorGlobais.conecçao)
            konta.Open()
            Dim kontacmds As SqlCommand = New SqlCommand(querylistaArmazens, konta)

            Dim kontadrs As SqlDataReader
            kontadrs = kontacmds.ExecuteReader
            While kontadrs.Read()


                Armazem = kontadrs("Armazem")
                Descricao = kontadrs("Descricao")
                Dim x = New System.Windows.Forms.Button()

                '#adiciona botoes
                x.Text = Armazem & " - " & Descricao
                x.Tag = Armazem
                x.Width = 140
                x.Height = 40
                x.FlatAppearance.BorderSize = 0
                x.FlatStyle = Windows.Forms.FlatStyle.Popup
                x.BackColor = Color.LightGray
                AddHandler x.Click, AddressOf respondebotoesArmazem



            End While

        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBoxNumFornecedor_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxNumFornecedor.KeyDown
        ' Only the Enter key acts. Re-entering the supplier already shown just relists its orders.
        ' A different supplier starts a new entry at once when entry number is 0, and otherwise
        ' only after the user confirms.
        If e.KeyCode = Keys.Enter Then
            If TextBoxNumFornecedor.Text = LabelSolretorNumFornecedor.Text Then
                ListaEncomendas()

            Else

                If LabelSolretorNumEntrada.Text = 0 Then
                    'cria nova entrada
                    Dim Fornecedor As String = TextBoxNumFornecedor.Text
                    NovaEntrada()

                    LabelSolretorNumFornecedor.Text = Fornecedor
                    ListaEncomendas()

                Else

                    Dim RESULT As Int32 = MessageBox.Show("Deseja Mudar de Fornecedor, criando uma nova Entrada?", "Mudança Fornecedor", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
                    If RESULT = DialogResult.Yes Then

                        Dim Fornecedor As String = TextBoxNumFornecedor.Text
                        NovaEntrada()

                        LabelSolretorNumFornecedor.Text = Fornecedor
                        ListaEncomendas()
                    ElseIf RESULT = DialogResult.No Then
                        ' No clears the typed supplier; Cancel leaves it in the box and changes
                        ' nothing.
                        TextBoxNumFornecedor.Text = ""
                    End If

                End If
            End If
        Else
        End If
    End Sub

    Private Sub TextBoxNumFornecedor_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBoxNumFornecedor.MouseClick
        ' Applies the same on-screen keyboard rule as the order box.
        If Class_SolretorGlobais.Teclado = True Then
            Dim FormSolretor2Keyboard1 As New FormSolretor2Keyboard

            FormSolretor2Keyboard1.ShowDialog()
        End If
    End Sub

    Private Sub TextBoxNumFornecedor_TextChanged(sender As Object, e As EventArgs) Handles TextBoxNumFornecedor.TextChanged


    End Sub

End Class
