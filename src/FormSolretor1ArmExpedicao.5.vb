' Builds the warehouse shipping screen's button panels from SQL Server views, one button per
' returned row, and fills the removal panel when a pallet line is picked. Each click handler reads
' the clicked button's Tag and refreshes the next panel down: shipped pallet, then the articles on
' that pallet, then that article's pallet lines, then the removal labels. State passes between
' methods only through control Text and Tag values, mainly LabelSolretorSSCCCab,
' LabelSolretorNumExpedicao and TextBoxSolretorNumEncomenda. Each method opens its own
' SqlConnection from conecçao and closes it before returning.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Management

Partial Public Class FormSolretor1ArmExpedicao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds one button per pallet shipped for the order in TextBoxSolretorNumEncomenda. Only pallets
    ''' of the shipment in LabelSolretorNumExpedicao.Tag that are not yet invoiced stay enabled, and
    ''' their Tag carries the SSCC for respondebotoesssccexp.
    ''' </summary>
    Private Sub actualizaSSCCExpedidos()
        Dim Reader As SqlDataReader
        Dim ValorStr As String
        Dim ValorStr2 As String
        Dim IntegradoSAP As Boolean

        'Apagar todos botoes antes de actualizar

        FlowLayoutPanelSolretorSSCCExpedidos.Controls.Clear()
        Dim myButton As Button

        'Contar sscc
        Dim Myconnection5 As SqlConnection
        ' Open is outside the Try, so a connection failure reaches the caller instead of being
        ' swallowed by the empty Catch below.
        Myconnection5 = New SqlConnection(conecçao)
        Myconnection5.Open()

        Try
            Dim SqlQuerry5 As New SqlCommand("select strM2011SSCC,bitM2011Integrado, intM2011IdMovimentoCab,intM2011NumEncomenda from USR_Solretor2PRI_View_SSCCExpedidos where intM2011NumEncomenda = @NumEncomenda ", Myconnection5)
            SqlQuerry5.Parameters.AddWithValue("@NumEncomenda", TextBoxSolretorNumEncomenda.Text)
            ' The order number goes in as text from the box, and the view filters it against
            ' intM2011NumEncomenda.
            Reader = SqlQuerry5.ExecuteReader()

            Dim myBoleano As Boolean
            Dim ValorInt As Integer
            myBoleano = False

            ' The outer loop walks every result set the reader returns; this single select returns
            ' one set, so the inner While does the row work.
            Do
                While Reader.Read()


                    ValorStr = String.Empty 'vaaloarmos pq port, naqo pode estar vzio
                    ValorStr2 = String.Empty 'vaaloarmos pq port, naqo pode estar vzio
                    ' Reset per row so the previous pallet's shipment check cannot carry over.
                    myBoleano = False
                    ' Each pass reads the same columns of the current row, so the values after the
                    ' loop are that row's values whatever FieldCount is.
                    For ValorInt = 0 To Reader.FieldCount - 1
                        ValorStr = Reader("strM2011SSCC")
                        ValorStr2 = Reader("strM2011SSCC")
                        ' A DBNull in bitM2011Integrado makes the Boolean conversion throw, and
                        ' the pallet is then treated as not invoiced.
                        Try
                            IntegradoSAP = Reader("bitM2011Integrado")
                        Catch ex As Exception
                            IntegradoSAP = False
                        End Try
                        Try
                            ' Late-bound compare against the loaded shipment id. A match keeps the
                            ' button enabled, any other id marks it as another shipment, and a
                            ' compare that throws leaves myBoleano False from the reset above.
                            ' Example: with Tag 17, a row with 17 stays active and a row with 18
                            ' becomes "Outra Expediçao".
                            If Reader("intM2011IdMovimentoCab") = LabelSolretorNumExpedicao.Tag Then
                                myBoleano = False
                            Else
                                myBoleano = True
                            End If
                        Catch ex As Exception
                            'nada
                        End Try
                    Next
                    myButton = New Button
                    ' Tag keeps the bare SSCC, because respondebotoesssccexp copies it into the
                    ' SSCC labels that later queries filter on.
                    myButton.Tag = ValorStr
                    myButton.Width = 140
                    ' The invoiced check comes first, so an invoiced pallet of the current
                    ' shipment still shows "Facturado" and stays disabled.
                    If IntegradoSAP = True Then
                        myButton.Text = ValorStr2 & vbCrLf & "Facturado"
                        myButton.BackColor = Color.LightGray
                        myButton.FlatStyle = FlatStyle.Flat
                        myButton.Enabled = False
                    Else
                        If myBoleano = True Then
                            myButton.Text = ValorStr2 & vbCrLf & "Outra Expediçao"
                            myButton.BackColor = Color.LightGray
                            myButton.FlatStyle = FlatStyle.Flat
                            myButton.Enabled = False
                        Else
                            myButton.Text = ValorStr2
                            myButton.FlatStyle = FlatStyle.Popup
                        End If

                    End If
                    myButton.Height = 40
                    myButton.FlatAppearance.BorderSize = 0
                    FlowLayoutPanelSolretorSSCCExpedidos.Controls.Add(myButton)
                    ' The handler is attached to every button, but disabled ones do not raise
                    ' Click, so only active pallets reach respondebotoesssccexp.
                    AddHandler myButton.Click, AddressOf respondebotoesssccexp

                End While
            Loop While Reader.NextResult()


            Reader.Close()
        Catch ex As Exception
        End Try

        ' Closed outside the Try, so the connection is also released when a read fails.
        Myconnection5.Close()

    End Sub

    ''' <summary>
    ''' Lists the articles on the pallet in LabelSolretorSSCCCab, one button per article with its grouped
    ''' quantity. The button Tag is the article code that respondebotoessscclin filters on.
    ''' </summary>
    Private Sub actualizaBotoesLinhaSSCC()
        Dim Varstr As String
        Dim Varstr2 As String


        'Apagar todos botoes antes de actualizar

        FlowLayoutPanelSSCC.Controls.Clear()

        'abre cinexao

        Dim MyButton As Button

        Dim Myconnection2 As SqlConnection
        Myconnection2 = New SqlConnection(conecçao)
        Myconnection2.Open()

        'limpa valoras de qtd by sscc

        LabelSolretorStockSSCCAberto.Text = CInt(0)
        LabelSolretorStockArm.Text = CInt(0)


        Try
            'PROCURAR PRODUCAO ABERTA
            Dim SqlQuerry As New SqlCommand("select strM2003IA_00_SSCC, strM2004CodArtigo, Qtd_Agrupada from USR_Rts2PRI_View_QtdAgrupadaSSCCMisto where strM2003IA_00_SSCC = @SSCC ", Myconnection2)
            ' Only rows of the pallet currently shown in LabelSolretorSSCCCab are listed.
            SqlQuerry.Parameters.AddWithValue("@SSCC", LabelSolretorSSCCCab.Text)

            Dim Reader2 As SqlDataReader
            Reader2 = SqlQuerry.ExecuteReader()
            Do
                While Reader2.Read()

                    Dim ValorInt As Integer
                    Varstr = String.Empty 'vaaloarmos pq port
                    Varstr2 = String.Empty 'vaaloarmos pq port
                    ' qtdEtiqueta is overwritten for every row, so once the reader is done it
                    ' holds the grouped quantity of the last article read.
                    For ValorInt = 0 To Reader2.FieldCount - 1
                        Varstr = Reader2("strM2004CodArtigo")
                        ' Button text is the article code over its grouped quantity, for example
                        ' "A100" on one line and "24" below it.
                        Varstr2 = CType(Reader2("strM2004CodArtigo") & vbCrLf & Reader2("Qtd_Agrupada"), String)
                        qtdEtiqueta = CType(CStr(Reader2("Qtd_Agrupada")), String)

                    Next

                    MyButton = New Button
                    MyButton.Tag = Varstr
                    MyButton.Text = Varstr2
                    MyButton.Width = 105
                    MyButton.Height = 40
                    MyButton.FlatAppearance.BorderSize = 0
                    MyButton.FlatStyle = FlatStyle.Popup
                    FlowLayoutPanelSSCC.Controls.Add(MyButton)
                    AddHandler MyButton.Click, AddressOf respondebotoessscclin

                End While
            Loop While Reader2.NextResult()
            Reader2.Close()
            Myconnection2.Close()

        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Runs when an article button is clicked. It shows and clears the removal panel, then lists
    ''' every line of that article on the current pallet as a button that leads to
    ''' respondebotoesEliminasscclin.
    ''' </summary>
    Private Sub respondebotoessscclin(ByVal sender As System.Object, ByVal e As System.EventArgs)


        '1 limpa painel 
        PanelEliminaLinSSCC.Visible = True
        LimpaValoresEliminaSSCC()

        'apago botons
        FlowLayoutPanelSSCCLin.Controls.Clear()


        'Autro botao
        Dim Reader As SqlDataReader
        Dim MyButton As Button
        Dim Myconnection As SqlConnection
        'boto pressionado
        Myconnection = New SqlConnection(conecçao)
        ' The sender is the article button, whose Tag is the article code set in
        ' actualizaBotoesLinhaSSCC.
        MyButton = CType(sender, Button)
        Myconnection.Open()

        Try


            Dim SqlQuerry As New SqlCommand("select intM2004IdLinSSCC, intM2003IdCabSSCC, strM2003IA_00_SSCC,strM2004SSCCOrigem,strM2004CodArtigo,strM2004Lote,fltM2004Quantidade from USR_Solretor2PRI_View_MovimentosSSCCLin where strM2003IA_00_SSCC = @SSCC and strM2004CodArtigo = @CodArtigo", Myconnection)
            SqlQuerry.Parameters.AddWithValue("@SSCC", LabelSolretorSSCCCab.Text)
            ' The Tag is read here, before MyButton is reused below for the new buttons, so later
            ' rows do not change the filter.
            SqlQuerry.Parameters.AddWithValue("@CodArtigo", CStr(MyButton.Tag))
            Reader = SqlQuerry.ExecuteReader()

            Do
                While Reader.Read()

                    Dim ValorStr As String
                    Dim ValorStr2 As String

                    ValorStr = String.Empty 'valor moade acceder a campo
                    ValorStr2 = String.Empty 'valor criado para butom
                    ' The line id becomes the Tag, and respondebotoesEliminasscclin looks the line
                    ' up by it.
                    ValorStr = CType(Reader("intM2004IdLinSSCC"), String)
                    ' Text reads origin SSCC - article, then quantity - lot on the second line,
                    ' for example "X - A100" over "4 - L1".
                    ValorStr2 = CType(Reader("strM2004SSCCOrigem") & " - " & Reader("strM2004CodArtigo") & vbCrLf & Reader("fltM2004Quantidade") & " - " & Reader("strM2004Lote"), String)


                    MyButton = New Button
                    MyButton.Tag = ValorStr
                    MyButton.Text = ValorStr2
                    MyButton.Width = 220
                    MyButton.Height = 40
                    MyButton.FlatAppearance.BorderSize = 0
                    MyButton.FlatStyle = FlatStyle.Popup
                    FlowLayoutPanelSSCCLin.Controls.Add(MyButton)
                    AddHandler MyButton.Click, AddressOf respondebotoesEliminasscclin

                End While
            Loop While Reader.NextResult()

            Reader.Close()
            Myconnection.Close()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Runs when a pallet line button is clicked. It reads that line, then the header of the pallet
    ''' the line came from, and fills the removal labels with the quantities that origin pallet
    ''' would hold if the line went back to it.
    ''' </summary>
    Private Sub respondebotoesEliminasscclin(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim MyButton As Button
        Dim Myconexao As SqlConnection
        Myconexao = New SqlConnection(conecçao)
        MyButton = CType(sender, Button)
        '1 verificaç qt em falta no sscc

        'para ler
        Dim ValorStr As String
        Dim QtdLinSscb As Double

        Dim CodArtLinSSCC As String
        Dim SSCCLido As String
        Dim IntLidoLin As Integer
        Dim QtdCxStr As Double

        Dim ForaStr As String
        ValorStr = String.Empty
        CodArtLinSSCC = String.Empty
        SSCCLido = String.Empty
        ' Assigning Nothing to numeric variables gives 0, so a failed lookup leaves zeros in the
        ' labels.
        IntLidoLin = Nothing
        QtdCxStr = Nothing

        ForaStr = String.Empty

        '----------conexçao exta
        Myconexao.Open()
        'agora dada da linha
        Try
            Dim myReaFora As SqlDataReader
            ' The line is fetched by the id held in the clicked button's Tag. When several rows
            ' come back, the last one read wins, and with no rows the defaults above stay.
            Dim MySqlQuerryFora As New SqlCommand("select intM2004IdLinSSCC, intM2003IdCabSSCC, strM2003IA_00_SSCC,strM2004SSCCOrigem,strM2004CodArtigo,strM2004Lote,fltM2004Quantidade from USR_Solretor2PRI_View_MovimentosSSCCLin where intM2004IdLinSSCC = @IdLinSSCC", Myconexao)
            MySqlQuerryFora.Parameters.AddWithValue("@IdLinSSCC", CStr(MyButton.Tag))


            myReaFora = MySqlQuerryFora.ExecuteReader()
            Do
                While myReaFora.Read()

                    ValorStr = CType(myReaFora("intM2004IdLinSSCC"), String)
                    SSCCLido = CType(myReaFora("strM2004SSCCOrigem"), String)
                    QtdLinSscb = myReaFora("fltM2004Quantidade")
                    CodArtLinSSCC = myReaFora("strM2004CodArtigo")
                End While
            Loop While myReaFora.NextResult()

            myReaFora.Close()

            ' Closing here lets the same SqlConnection object be opened again for the header query
            ' below.
            Myconexao.Close()
        Catch ex As Exception
        End Try

        'Pega em Sscc actual
        Dim QtdSSCCsacola As Double

        Try

            'abre cinexao

            Myconexao.Open()
            ' SSCCLido is the line's origin SSCC, not the pallet on screen, so this reads the
            ' pallet the goods came from.
            Dim SqlQuerryFora As New SqlCommand("select strM2003IA_00_SSCC, fltM2003QuantidadeActual,strM2003ArtigoDescricao, intM2003QtdAgrupamento, intM2003QtdEmUnidades from USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = @SSCC ", Myconexao)
            SqlQuerryFora.Parameters.AddWithValue("@SSCC", SSCCLido)
            Dim ReaderFora As SqlDataReader
            ReaderFora = SqlQuerryFora.ExecuteReader()
            ' The Read result is not checked. With no header row, the field reads below throw and
            ' the outer Catch leaves QtdSSCCsacola at 0.
            ReaderFora.Read()


            ' This value is replaced at the recalculation below, so only the header read's success
            ' matters here.
            IntLidoLin = ReaderFora("intM2003QtdEmUnidades")
            QtdSSCCsacola = ReaderFora("fltM2003QuantidadeActual")
            ' Inner Try, so a DBNull grouping or description does not discard the quantities
            ' already read.
            Try
                QtdCxStr = ReaderFora("intM2003QtdAgrupamento")
                ForaStr = ReaderFora("strM2003ArtigoDescricao")
            Catch ex As Exception
            End Try



            ReaderFora.Close()
            Myconexao.Close()
        Catch ex As Exception
        End Try

        QtdSSCCsacola = QtdSSCCsacola + QtdLinSscb
        ' The Double product is converted to Integer, which rounds any fraction.
        IntLidoLin = QtdSSCCsacola * QtdCxStr

        LabelSolretorEliminaIdLinha.Text = ValorStr
        LabelSolretorEliminaqtdunidades.Text = IntLidoLin
        LabelSolretorEliminaqtdcx.Text = QtdCxStr
        LabelSolretorEliminaQTD.Text = QtdSSCCsacola
        LabelSolretorEliminaDescricao.Text = ForaStr
        LabelSolretorEliminaCodigoart.Text = CodArtLinSSCC
        LabelSolretorEliminaSSCC.Text = SSCCLido


        ' Article buttons and then the order or reserve-invoice lines are refreshed so they
        ' reflect the pallet after the selection.
        actualizaBotoesLinhaSSCC()

        If CheckBoxFacturaReserva.CheckState = CheckState.Checked Then
            actualizaLinhasFactReserva()
        Else
            actualizaLinhasEncomenda()
        End If
    End Sub


    ''' <summary>
    ''' Reads the accumulated shipped quantity of one order line into LabelSolretorSSCCAcomulado.
    ''' IdLinha is passed ByRef but is only read.
    ''' </summary>
    Private Sub lerAcomulado2(ByRef IdLinha As String)

        Dim Myconnection3 As SqlConnection
        Myconnection3 = New SqlConnection(conecçao)
        Myconnection3.Open()

        Try
            'ler linhas         
            Dim myReaderAcomulado As SqlDataReader

            Dim MySqlQuerryAcomulado As New SqlCommand("select intM2011IdEncLin, QtdTotal  from USR_Solretor2PRI_View_QtdExpAcomulada where intM2011NumEncomenda = @NumEncomenda and intM2011IdEncLin = @IdEncLin", Myconnection3)
            MySqlQuerryAcomulado.Parameters.AddWithValue("@NumEncomenda", TextBoxSolretorNumEncomenda.Text)
            ' A Nothing IdLinha is sent as an empty string.
            MySqlQuerryAcomulado.Parameters.AddWithValue("@IdEncLin", If(IdLinha, String.Empty))

            myReaderAcomulado = MySqlQuerryAcomulado.ExecuteReader()
            ' The progress bar on the FormSolretor0Principal default instance goes to 30 after the
            ' query, to 100 on success and back to 0 on both paths.
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30



            ' The Read result is ignored. When no row exists, or QtdTotal is DBNull, the read
            ' below throws and the label shows 0.
            myReaderAcomulado.Read()


            Try


                LabelSolretorSSCCAcomulado.Text = myReaderAcomulado("QtdTotal")
                FormSolretor0Principal.ToolStripProgressBar1.Value = 100

            Catch ex As Exception
                LabelSolretorSSCCAcomulado.Text = CInt(0)
            End Try

            FormSolretor0Principal.ToolStripProgressBar1.Value = 0


            myReaderAcomulado.Close()

        Catch ex As Exception
        End Try


        Myconnection3.Close()


    End Sub

    ''' <summary>
    ''' Same read as lerAcomulado2, with the line id taken from LabelSolretorGeralIdLinhaEnc.
    ''' </summary>
    Private Sub lerAcomulado()

        Dim Myconnection3 As SqlConnection
        Myconnection3 = New SqlConnection(conecçao)
        Myconnection3.Open()


        Try
            'ler linhas
            Dim myReaderAcomulado As SqlDataReader


            Dim MySqlQuerryAcomulado As New SqlCommand("select intM2011IdEncLin, QtdTotal  from USR_Solretor2PRI_View_QtdExpAcomulada where intM2011NumEncomenda = @NumEncomenda and intM2011IdEncLin = @IdEncLin", Myconnection3)
            MySqlQuerryAcomulado.Parameters.AddWithValue("@NumEncomenda", TextBoxSolretorNumEncomenda.Text)
            ' After LimpaValoresGeralSSCCMistoLin this label holds "0".
            MySqlQuerryAcomulado.Parameters.AddWithValue("@IdEncLin", LabelSolretorGeralIdLinhaEnc.Text)


            myReaderAcomulado = MySqlQuerryAcomulado.ExecuteReader()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30


            myReaderAcomulado.Read()


            Try


                LabelSolretorSSCCAcomulado.Text = myReaderAcomulado("QtdTotal")
                FormSolretor0Principal.ToolStripProgressBar1.Value = 100

            Catch ex As Exception
                LabelSolretorSSCCAcomulado.Text = CInt(0)
            End Try

            FormSolretor0Principal.ToolStripProgressBar1.Value = 0


            myReaderAcomulado.Close()


        Catch ex As Exception
        End Try


        Myconnection3.Close()


    End Sub

    ''' <summary>
    ''' LabelSolretorSSCCCab must be set before the refresh, since actualizaBotoesLinhaSSCC and the line
    ''' buttons query by it.
    ''' </summary>
    Private Sub respondebotoesssccexp(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim myButton As Button
        myButton = CType(sender, Button)

        ' Tag holds the SSCC string set in actualizaSSCCExpedidos. The two labels feed the line
        ' queries and the general header fields.
        LabelSolretorSSCCCab.Text = myButton.Tag
        LabelSolretorGeral00SSCC.Text = myButton.Tag


        actualizaBotoesLinhaSSCC()
    End Sub

    ''' <summary>
    ''' While CheckBoxGravar is checked, only a warning is shown and no document field is cleared.
    ''' </summary>
    Private Sub limpaValoresDocumento()

        ''verifica se Dados Estao Por Gravar
        If CheckBoxGravar.Checked = True Then
            MsgBox("Existem Dados Por Gravar")
        Else
            'limpa valores do Documento
            LabelDataEntrega.Text = ""
            LabelRslDescricao.Text = ""
            LabelSolretorNomeCliente.Text = ""
            LabelSolretorMoradaLin1.Text = ""
            LabelSolretorMoradaLin2.Text = ""
            LabelSolretorCodigoPostal.Text = ""
            LabelSolretorNumCliente.Text = ""
            LabelSolretorObs.Text = ""
            ' Removing the order line buttons also drops their click handlers along with the
            ' controls.
            FlowLayoutPanelSolretorLinEnc.Controls.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Resets the mixed pallet header labels to their starting values: type "M", state "X",
    ''' movement type 3, module from the form's Tag and user from GlobalUtilizador. It is skipped
    ''' while data is pending save.
    ''' </summary>
    Private Sub LimpaValoresGeralSSCCMistoCab()
        'labels cab
        'verifica se Dados Estao Por Gravar
        If CheckBoxGravar.Checked = True Then
            MsgBox("Existem Dados Por Gravar")
        Else

            ' CInt(0) assigned to Text shows as "0".
            LabelSolretorGeral00SSCC.Text = CInt(0)
            LabelSolretorGeral400NumRequesicao.Text = CInt(0)
            LabelSolretorGeral402NumEncomenda.Text = ""
            LabelSolretorGeral403CodRota.Text = ""
            LabelSolretorGeral422PaisOrigem.Text = ""
            LabelSolretorGeralModulo.Text = Me.Tag
            LabelSolretorGeralPeso.Text = CInt(0)
            LabelSolretorGeralDataRegisto.Text = "" 'linha real
            LabelSolretorGeralUser.Text = GlobalUtilizador
            LabelSolretorGeralIdCabSSCC.Text = "" 'linha real
            LabelSolretorGeralCodTipoMovimento.Text = CInt(3)
            LabelSolretorGeralTipoSSCC.Text = "M"
            LabelSolretorGeralEstadoSSCC.Text = "X"
        End If
    End Sub
    ''' <summary>
    ''' Resets the mixed pallet line labels under the same pending-save guard.
    ''' </summary>
    Private Sub LimpaValoresGeralSSCCMistoLin()
        'Labels Lin
        'verifica se Dados Estao Por Gravar
        If CheckBoxGravar.Checked = True Then
            MsgBox("Existem Dados Por Gravar")
        Else

            LabelSolretorGeralIdLinhaSSCC.Text = CInt(0)
            LabelSolretorGeralIdLinhaSSCC.Text = CInt(0)
            LabelSolretorGeralNumItem.Text = CInt(0)
            LabelSolretorGeralCodArtigo.Text = ""
            LabelSolretorGeralArtigoId.Text = CInt(0)
            LabelSolretorGeralLote.Text = ""
            LabelSolretorGeralQuantidade.Text = CInt(0)
            LabelSolretorGeralIdLinhaEnc.Text = CInt(0)
            LabelSolretorCodArtigo.Text = ""
            LabelRslDescricao.Text = ""
        End If
    End Sub

    Private Sub LimpaValoresEncomenda()
        'verifica se Dados Estao Por Gravar
        If CheckBoxGravar.Checked = True Then
            MsgBox("Existem Dados Por Gravar")
        Else

        End If
    End Sub

    Private Sub LimpaValoresMovCab()

        LabelSolretorGeralNumItemMovimento.Text = CInt(0)
    End Sub

    ''' <summary>
    ''' Zeroes the quantity and stock labels and empties TextBoxMatricula and the order number box,
    ''' without the pending-save check.
    ''' </summary>
    Private Sub LimpaValoresSSCCQtdEnc()
        LabelSolretorQtd.Text = CInt(0)
        LabelSolretorQtdEmFalta.Text = CInt(0)
        LabelSolretorStockSSCCAberto.Text = CInt(0)
        LabelSolretorStockArm.Text = CInt(0)

        TextBoxMatricula.Text = ""

        TextBoxSolretorNumEncomenda.Text = ""

    End Sub

    ''' <summary>
    ''' When the active pallet panel is shown, clears that SSCC's opening date, logs the statement
    ''' and refreshes the pallet buttons. In every case it then zeroes the selected SSCC labels.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If PanelSSCCActivo.Visible = True Then
            Dim MySqlCommand As SqlCommand
            Dim Myconnection As SqlConnection
            Myconnection = New SqlConnection(conecçao)
            Myconnection.Open()
            MySqlCommand = New SqlCommand
            MySqlCommand.Connection = Myconnection


            Dim WsqlString As String
            WsqlString = "UPDATE dbo.USR_Solretor2_M2003_SSCC_Cab SET dtmM2003Abertura = NULL WHERE strM2003IA_00_SSCC = @SSCC"

            MySqlCommand.CommandText = WsqlString
            MySqlCommand.Parameters.AddWithValue("@SSCC", LabelSolretorSSCCActivo.Text)
            ' The SSCC value is passed as a parameter, and the same value is appended to the
            ' logged text below as " [@SSCC = value]", because CommandText alone holds only the
            ' placeholder.
            MySqlCommand.ExecuteNonQuery()
            Dim isvalid As Integer
            isvalid = InsereNoLog(True, MySqlCommand.CommandText & " [@SSCC = " & LabelSolretorSSCCActivo.Text & "]", False)

            Myconnection.Close()
            ' The connection is closed before actualizaSSCCbotons runs.
            actualizaSSCCbotons()
        End If

        'apaga label, para nao fazer pesquisas de botao

        LabelSolretorSSCCCab.Text = CInt(0)
        LabelSolretorGeral00SSCC.Text = CInt(0)
        ' The accumulated quantity is zeroed together with the SSCC labels, so it does not
        ' describe a pallet no longer selected.
        LabelSolretorSSCCAcomulado.Text = CInt(0)

    End Sub


    ''' <summary>
    ''' Saving only goes ahead with an order number and a loaded shipment. "0" in
    ''' LabelSolretorNumExpedicao is what Button6 leaves when none is loaded.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorGravar.Click

        'Porguntar se encomendo existe
        If TextBoxSolretorNumEncomenda.Text = "" Then
            Exit Sub
        End If

        If LabelSolretorNumExpedicao.Text = CStr(0) Then
            Exit Sub
        End If
        Dim resposta As Integer
        resposta = MessageBox.Show("Contem Paletes ?", "Confirmação de Paletes", MessageBoxButtons.YesNoCancel, _
        MessageBoxIcon.Warning)

        ' Yes requires a pallet type and a confirmed pallet total, No records that there are no
        ' pallets, and Cancel or closing the box stops the save.
        If resposta = DialogResult.Yes Then
            CheckBoxSolretorPaletes.Checked = True

            If LabelSolretorPalete.Text = "" Then
                MsgBox("Por favor Escolha o Tipo de Palete")
                Exit Sub
            End If


            Dim resposta2 As Integer
            resposta2 = MessageBox.Show("Confirma O Total de Paletes = " + TextBoxSolretorQtdPalete.Text + " ?", "Confirmação de Total Paletes", MessageBoxButtons.YesNoCancel, _
            MessageBoxIcon.Warning)


            ' The empty Yes branch lets control fall through to show Panel5.
            If resposta2 = DialogResult.Yes Then
            ElseIf resposta2 = DialogResult.No Then
                ' No sends the user back to the total box to correct it before saving again.
                TextBoxSolretorQtdPalete.Focus()
                Exit Sub
            Else
                Exit Sub
            End If

        ElseIf resposta = DialogResult.No Then
            CheckBoxSolretorPaletes.Checked = False
        Else
            Exit Sub
        End If

        ' Panel5 is reached only after the pallet questions are answered as Yes then Yes, or as
        ' No.
        Panel5.Visible = True


    End Sub

    ''' <summary>
    ''' Clears the whole document, sets the shipment label to "0", and fills the pallet panel with
    ''' shipments pending integration, one button per row with the client name looked up separately.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        limpaValoresDocumento()
        LimpaValoresEncomenda()
        LimpaValoresGeralSSCCMistoCab()
        LimpaValoresGeralSSCCMistoLin()
        LimpaValoresMovCab()
        ' "0" is the no-shipment marker that Button4_Click checks before saving.
        LabelSolretorNumExpedicao.Text = CStr(0)
        FlowLayoutPanelSolretorSSCCExpedidos.Controls.Clear()
        TextBoxSolretorNumEncomenda.Text = ""

        Dim Reader As SqlDataReader
        Dim MyButton As Button
        Dim Myconnection As SqlConnection
        Dim MySqlQuerry As SqlCommand
        Dim NomeClienteStr As String
        Dim MySqlQuerryC1 As SqlCommand

        Dim MyReaconnectionC1 As SqlConnection
        Dim ClienteStr As String
        Dim ReaderC1 As SqlDataReader
        Dim ValorStr As String
        Dim ValorStr2 As String
        Dim betaVALOR As Integer

        Myconnection = New SqlConnection(conecçao)
        Myconnection.Open()
        Try

            MySqlQuerry = New SqlCommand("select intM2011NumEncomenda,StrM2010CodCliente, intM2010NumDocumentoInterno, intT2007IdDocumento from USR_Solretor2PRI_View_ConsultaExpediçoesPorIntergrar", Myconnection)
            Reader = MySqlQuerry.ExecuteReader()
            Do
                While Reader.Read()

                    ValorStr = String.Empty 'valor moade acceder a campo
                    ValorStr2 = String.Empty 'valor criado para butom
                    NomeClienteStr = String.Empty
                    ClienteStr = String.Empty
                    ClienteStr = CType(Reader("StrM2010CodCliente"), String)

                    ' A second connection is used because the first one still has Reader open
                    ' while the name is fetched.
                    MyReaconnectionC1 = New SqlConnection(conecçao)
                    MyReaconnectionC1.Open()
                    'ir buscar nome
                    MySqlQuerryC1 = New SqlCommand("select * from USR_Solretor2PRI_View_GetNomeCliente where Cliente=@Cliente", MyReaconnectionC1)
                    MySqlQuerryC1.Parameters.AddWithValue("@Cliente", ClienteStr)
                    ReaderC1 = MySqlQuerryC1.ExecuteReader()
                    ' The Read result is not checked. A client with no row in the name view makes
                    ' the next line throw, which ends the listing through the outer Catch.
                    ReaderC1.Read()
                    NomeClienteStr = CType(ReaderC1("Nome"), String)

                    ReaderC1.Close()
                    MyReaconnectionC1.Close()

                    For betaVALOR = 0 To Reader.FieldCount - 1
                        ValorStr = CType(Reader("intM2010NumDocumentoInterno"), String)
                        ' Button text is document number - client, then the order number, then the
                        ' client name, each on its own line.
                        ValorStr2 = CType(Reader("intM2010NumDocumentoInterno") & " - " & Reader("StrM2010CodCliente") & vbCrLf & Reader("intM2011NumEncomenda") & vbCrLf & NomeClienteStr, String)


                    Next

                    MyButton = New Button
                    ' Tag holds the internal document number for respondebotoesExpPendentes.
                    MyButton.Tag = ValorStr
                    MyButton.Text = ValorStr2
                    MyButton.Width = 150
                    MyButton.Height = 50
                    MyButton.FlatAppearance.BorderSize = 0
                    MyButton.FlatStyle = FlatStyle.Popup
                    FlowLayoutPanelSolretorSSCCExpedidos.Controls.Add(MyButton)
                    AddHandler MyButton.Click, AddressOf respondebotoesExpPendentes

                End While
            Loop While Reader.NextResult()


            Reader.Close()
        Catch ex As Exception
        End Try

        Myconnection.Close()

    End Sub

End Class
