' Handles goods receipt on this form. CriaEtiqueta validates the quantity and saves the lot. It
' then writes the entry header, the SSCC record and the movement line in one named transaction on
' the shared connection `con`. GerarEtiqueta fills the label form and arms TimerPrint, whose tick
' prints and closes that form. The quantity routines reread the order line's satisfied amounts
' into the satisfied and pending labels. The Button3 handler steps back to the previous entry
' header. All methods share the fields `con`, `cmd`, `dr` and `Transacao`, and each closes `con`
' before reopening it, so only one reader is open at a time.
Imports System.Data
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic


Partial Public Class FormSolretor1Entradas
    Inherits System.Windows.Forms.Form


    #Region "Funcoes"

    ''' <summary>
    ''' The lot is saved through GravaLote before the transaction opens, so it stays saved even when
    ''' the later writes roll back.
    ''' </summary>
    Private Sub CriaEtiqueta()
        'Funcoes da nova etiqueta(GS1)
        Dim NumEncomendar As Integer
        Dim Depart As String
        Dim Num1 As Double
        Dim SqlconAux As New SqlConnection(conecçao)

        Try
            ' Turns any dot in TextBoxGrau into a comma; this method does not read that value
            ' again.
            TextBoxGrau.Text = TextBoxGrau.Text.Replace(".", ",")
        Catch ex As Exception

        End Try

        Try
            ' The assignment converts the text to Double implicitly, using the current culture.
            ' Empty or non-numeric text throws, the user is warned and nothing is written.
            Num1 = TextBoxSolretorQtdSSCC.Text
        Catch
            MsgBox("Introduza uma Quantidade Valida.", 48, Class_SolretorGlobais.tituloMensagem)
            Exit Sub
        End Try

        Dim LinhaCab As New Obj_SolretorMovFornecedorCab
        Dim LinhaLin As New Obj_SolretorMovLin
        Dim ObjLotes As New obj_SolretorMovLotes

        ' A blank entry number means no entry is loaded yet, so the header date becomes now and
        ' the number 0, which is what NovoBDMovCab receives.
        If LabelSolretorNumEntrada.Text = "" Then
            DateTimePickerSolretor.Value = Now
            LabelSolretorNumEntrada.Text = CInt(0)
        End If

        'Cria lote
        LabelSolretorLoteInterno.Text = TextBoxSolretorLoteFor.Text
        ' The validity date goes in twice as a yyMMdd string, and the lot text is upper-cased here
        ' and everywhere else it is written or printed.
        ObjLotes.GravaLote(LabelSolretorLoteInterno.Tag, UCase(LabelSolretorLoteInterno.Text), LabelSolretorCodigoArtigo.Text, Format(DateTimePickerSolretorDataValidade.Value, "yyMMdd"), Format(DateTimePickerSolretorDataValidade.Value, "yyMMdd"))

        'Cria Cab

        Depart = "default"
        ' NumEncomendar starts at 0 and is handed to NovoSSCC after this call; Depart starts as
        ' "default".
        objGeral.GetDefaultProdutor(NumEncomendar, Depart)

        Try

            ' Closing first guarantees Open does not fail on a connection left open by another
            ' routine. The transaction name is reused by the Rollback below.
            If Not con.State = ConnectionState.Closed Then con.Close()
            con.Open()
            'começa uma Transação
            Transacao = con.BeginTransaction("TransacaoEntradas")

            'Grav Cabecalho entrada

            LinhaCab.NovoBDMovCab(LabelSolretorIdCab.Text, LabelSolretorIdTipoDocumento.Text, LabelSolretorNumEntrada.Text, ComboBoxSolretorTiposDocumento.Text, TextBoxSolretorNumDocumento.Text, LabelSolretorNumFornecedor.Text, Format(DateTimePickerSolretor.Value, "MM-dd-yyyy HH:mm:ss"), GlobalUtilizador, TextBoxSolretorMatricula.Text, LabelSolretorIdDepartamento.Text, Format(Now, "MM-dd-yyyy HH:mm:ss"), con, Transacao)

            'grava Documento Linha de SSCC
            Dim ObjSSCC As New obj_SolretorMovSSCC

            ' Built from the GTIN label. Text shorter than 13 characters gives 0; otherwise the
            ' rightmost 13 characters are converted with CInt, and a failure there lands in the
            ' Catch and rolls the whole entry back.
            Dim cd As Integer


            If Len(LabelSolretorGTIN.Text) < 13 Then
                cd = 0
            Else
                cd = CInt(Strings.Right(LabelSolretorGTIN.Text, 13))
            End If

            ' Quantity Num1 appears three times in the SSCC record, alongside the fixed "560", the
            ' form's Tag, the destination warehouse Tag, the current location code and the text
            ' "Recepção". It shares `con` and `Transacao`, so it commits or rolls back together
            ' with the header and the line.
            ObjSSCC.NovoSSCC(LabelSolretorCodigoArtigo.Text, LabelSolretorDescrição.Text, LabelSolretorArtigoId.Text, Format(Now, "MM-dd-yyyy HH:mm:ss"), LabelSolretorSSCC.Text, LabelSolretorGTIN.Text, cd, "", "", UCase(LabelSolretorLoteInterno.Text), Format(Now, "yyMMdd"), "", "", Format(DateTimePickerSolretorDataValidade.Value, "yyMMdd"), 0, Format(DateTimePickerSolretorDataValidade.Value, "yyMMdd"), "", "", "", "", "", Num1, "", "", "", "", "", "", 0, "", "", "", "", "", "560", Me.Tag, Num1, 0, Num1, TextBoxSolretorArmazemDestino.Tag, 0, 0, 0, 1, 0, Format(Now, "MM-dd-yyyy HH:mm:ss"), GlobalUtilizador, False, "", "", "", "", False, LabelSolretorGeralCodLocalArm.Text, "Recepção", "", "", 0, 0, 0, 0, 0, 0, "", NumEncomendar, 0, "", "", con, Transacao)
            'grava Documento Linha
            LinhaLin.GravaBDMovLin(1, LabelSolretorIdCab.Text, LabelSolretorNumLinha.Text, LabelSolretorIdLinEnc.Text, TextBoxSolretorNossaEncomenda.Text, LabelSolretorSSCC.Text, UCase(TextBoxSolretorLoteFor.Text), UCase(LabelSolretorLoteInterno.Text), CInt(LabelSolretorLoteInterno.Tag), Num1, False, GlobalUtilizador, Format(Now, "MM-dd-yyyy HH:mm:ss"), LabelSolretorCodigoArtigo.Text, TextBoxSolretorArmazemDestino.Tag, con, Transacao)


            ' Reached only when the header, SSCC and line writes all succeeded.
            Transacao.Commit()

        Catch ex As Exception
            ' The full exception, source and stack trace are shown before rolling back the named
            ' transaction.
            MsgBox("Erro: " + ex.Message + Chr(10) & "Fonte:" + ex.Source + Chr(10) & "Detalhe:" + ex.StackTrace, 48, Class_SolretorGlobais.tituloMensagem)
            Transacao.Rollback("TransacaoEntradas")
        Finally
            con.Close()
        End Try

        ' These two calls sit after the Try block, so the label is built and the quantities
        ' refreshed whether the writes committed or rolled back.
        GerarEtiqueta()
        AtualizaQuantidades()
    End Sub

    ''' <summary>
    ''' Reverses one reception in the labels. It reads the newest movement line for this SSCC and
    ''' order line, subtracts its quantity from satisfied and adds it to pending. Example: satisfied
    ''' 50, pending 50, row quantity 20 gives satisfied 30, pending 70.
    ''' </summary>
    Private Sub AtualizaQuantidadesSSCCEliminado(ByVal sscc As String)
        Dim Quantidade As Double = 0

        'copiar para remover entrada

        Dim Sql As String
        Sql = "select top(1)  * from USR_Solretor2_M2002_MovimentosEntrada_Lin where strM2002SSCC=@sscc AND  intM2002IdEncLin=@idEncLin ORDER BY intM2002IdMovimentoLin DESC"

        If Not con.State = ConnectionState.Closed Then
            con.Close()
        End If

        con.Open()
        cmd = New SqlCommand(Sql, con)
        ' A Nothing SSCC is sent as an empty string, so the parameter always has a value.
        cmd.Parameters.AddWithValue("@sscc", If(sscc, ""))
        cmd.Parameters.AddWithValue("@idEncLin", LabelSolretorIdLinEnc.Text)
        dr = cmd.ExecuteReader

        ' When no row matches, Read returns False and the field access below throws. The empty
        ' Catch then leaves Quantidade at 0, so the labels keep their values.
        dr.Read()

        Try
            Quantidade = dr("fltM2002Quantidade")
        Catch ex As Exception

        End Try

        dr.Close()
        con.Close()

        LabelSolretorQtdSat.Text = (Convert.ToDouble(LabelSolretorQtdSat.Text) - Quantidade)
        LabelSolretorQtdPend.Text = (Convert.ToDouble(LabelSolretorQtdPend.Text) + Quantidade)

    End Sub

    ''' <summary>
    ''' Applies only the newest row of the satisfied-quantity view for this order line. It adds that
    ''' row's value to satisfied and subtracts it from pending. Example: satisfied 30, pending 70,
    ''' newest row 10 gives 40 and 60.
    ''' </summary>
    Private Sub AtualizaQuantidades()
        Dim Quantidade As Double = 0
        Dim Sql As String
        Sql = "select top(1)  * from USR_Solretor2PRI_View_ConsultaQtdSatisfeita_MovEntrdasLin where intM2002IdEncLin=@idEncLin ORDER BY intM2002IdMovimentoLin DESC"

        If Not con.State = ConnectionState.Closed Then
            con.Close()
        End If

        con.Open()
        cmd = New SqlCommand(Sql, con)
        cmd.Parameters.AddWithValue("@idEncLin", LabelSolretorIdLinEnc.Text)
        dr = cmd.ExecuteReader

        dr.Read()

        Try
            ' A missing row or a null value throws here; the empty Catch leaves Quantidade at 0,
            ' leaving the labels numerically unchanged.
            Quantidade = dr("Qtd.Satisfeita")
        Catch ex As Exception

        End Try

        dr.Close()
        con.Close()

        LabelSolretorQtdSat.Text = (Convert.ToDouble(LabelSolretorQtdSat.Text) + Quantidade)
        LabelSolretorQtdPend.Text = (Convert.ToDouble(LabelSolretorQtdPend.Text) - Quantidade)
    End Sub


    ''' <summary>
    ''' Sums Qtd.Satisfeita over every row of the view for the order line, unlike
    ''' AtualizaQuantidades, which takes only the newest row.
    ''' </summary>
    Private Sub CarregaQuantidadesAtuais()
        Dim sSQL As String

        Dim SatisfeitaSSCC = 0.0
        Dim ValorSatisfeito As Double = 0

        sSQL = _
               "select  * from USR_Solretor2PRI_View_ConsultaQtdSatisfeita_MovEntrdasLin where intM2002IdEncLin=@idEncLin"

        If Not con.State = ConnectionState.Closed Then con.Close()

        con.Open()

        cmd = New SqlCommand(sSQL, con)
        cmd.Parameters.AddWithValue("@idEncLin", LabelSolretorIdLinEnc.Text)
        dr = cmd.ExecuteReader

        ' Each readable row adds to the total. A row whose value cannot be converted to Double
        ' throws inside the Try and is skipped without stopping the loop.
        While dr.Read

            Try
                SatisfeitaSSCC = dr("Qtd.Satisfeita")
                ValorSatisfeito += SatisfeitaSSCC
            Catch ex As Exception

            End Try

        End While
        'data readerr

        dr.Close()
        con.Close()

        'preenchimento dos campos de quantidades
        If ValorSatisfeito = 0 Then
        Else
            ' The sum is added to the current satisfied value, so this expects LabelSolretorQtdSat at
            ' its starting value. Pending is recomputed from the ordered quantity rather than
            ' adjusted, e.g. ordered 100, satisfied 0, sum 30 gives satisfied 30 and pending 70.
            LabelSolretorQtdSat.Text = Convert.ToDouble(LabelSolretorQtdSat.Text) + ValorSatisfeito
            LabelSolretorQtdPend.Text = Convert.ToDouble(LabelSolretorQtdEnc.Text) - Convert.ToDouble(LabelSolretorQtdSat.Text)
        End If
    End Sub


    ''' <summary>
    ''' Clears every text label on the label form first, so no value from a previous label survives
    ''' when a source field is empty.
    ''' </summary>
    Private Sub GerarEtiqueta()
        FormSolretor9Etiqueta1.LabelSolretorCodArtigo.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorDataValidade.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorDescritivo.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorEncomenda.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorGTIN.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorLote.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorQtd.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorRequisicao.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorSSCC.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorNomeCliente.Text = ""

        ' Hides Label2 and shows the supplier title, which is the supplier variant of the label.
        FormSolretor9Etiqueta1.Label2.Visible = False
        FormSolretor9Etiqueta1.LabelTituloFornecedor.Visible = True


        FormSolretor9Etiqueta1.LabelSolretorCodArtigo.Text = LabelSolretorCodigoArtigo.Text
        FormSolretor9Etiqueta1.LabelSolretorDataValidade.Text = Format(DateTimePickerSolretorDataValidade.Value, "dd-MM-yyyy")
        FormSolretor9Etiqueta1.LabelSolretorDescritivo.Text = LabelSolretorDescrição.Text
        FormSolretor9Etiqueta1.LabelSolretorEncomenda.Text = TextBoxSolretorNossaEncomenda.Text
        FormSolretor9Etiqueta1.LabelSolretorGTIN.Text = LabelSolretorGTIN.Text
        FormSolretor9Etiqueta1.LabelSolretorLote.Text = UCase(LabelSolretorLoteInterno.Text)
        FormSolretor9Etiqueta1.LabelSolretorQtd.Text = TextBoxSolretorQtdSSCC.Text
        FormSolretor9Etiqueta1.LabelSolretorRequisicao.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorSSCC.Text = LabelSolretorSSCC.Text
        ' The client-name label receives the supplier number shown on this form.
        FormSolretor9Etiqueta1.LabelSolretorNomeCliente.Text = LabelSolretorNumFornecedor.Text
        ' Builds the GS1 data string in the fixed order of application identifiers 02 (GTIN), 37
        ' (quantity as typed), 17 (validity date as yyMMdd) and 10 (upper-cased lot). Each
        ' identifier is preceded by the same marker character the barcode control receives.
        FormSolretor9Etiqueta1.BarcodeProfessional2.Code = "Ê02" + LabelSolretorGTIN.Text + "Ê37" & TextBoxSolretorQtdSSCC.Text & "Ê17" & Format(DateTimePickerSolretorDataValidade.Value, "yyMMdd") & "Ê10" + UCase(LabelSolretorLoteInterno.Text)
        ' The second barcode carries the SSCC under application identifier (00).
        FormSolretor9Etiqueta1.BarcodeProfessional1.Code = "(00)" + LabelSolretorSSCC.Text

        FormSolretor9Etiqueta1.LabelSolretorDataSSCC.Text = Format(Now, "dd-MM-yyyy")
        FormSolretor9Etiqueta1.Show()
        ' Printing is left to TimerPrint_Tick, which runs only after the label form has been
        ' shown.
        TimerPrint.Enabled = True

        'bloqueia campos padrao da fatura
        TextBoxSolretorMatricula.Enabled = False
        TextBoxSolretorNumDocumento.Enabled = False
        ComboBoxSolretorTiposDocumento.Enabled = False

    End Sub

    ''' <summary>
    ''' Disables the timer before printing, so each GerarEtiqueta call yields one print, then closes
    ''' the label form. Errors are only shown.
    ''' </summary>
    Private Sub TimerPrint_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPrint.Tick
        Try
            TimerPrint.Enabled = False
            FormSolretor9Etiqueta1.PrintForm1.Print()
            FormSolretor9Etiqueta1.Close()
        Catch ex As Exception
            MsgBox("Erro: " + ex.Message + Chr(10) & "Fonte:" + ex.Source + Chr(10) & "Detalhe:" + ex.StackTrace)
        End Try

    End Sub

    Private Sub ButtonCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancela.Click
        ' Cancelling discards the screen state by starting a new entry.
        NovaEntrada()
    End Sub


    ''' <summary>
    ''' Resets the form for a new entry. It empties the three panels and the text fields, sets the
    ''' numeric labels to 0 and the label count to 1. It disables the detail inputs and re-enables
    ''' the header inputs locked by GerarEtiqueta, and finishes with FormEntradasLimpaValores.
    ''' </summary>
    Private Sub NovaEntrada()
        'limpa os valores do anterior
        FlowLayoutPanelSolretorLinhasEncomenda.Controls.Clear()
        FlowLayoutPanelSolretorSSCCRecepcionados.Controls.Clear()
        FlowLayoutPanelEncomendas.Controls.Clear()

        LabelSolretorNumEntrada.Text = CInt(0)
        TextBoxSolretorNossaEncomenda.Text = ""
        TextBoxSolretorLoteFor.Text = ""
        TextBoxSolretorDeposito.Text = ""
        TextBoxSolretorMatricula.Text = ""
        TextBoxSolretorNumDocumento.Text = ""
        TextBoxSolretorQtdSSCC.Text = ""
        TextBoQtdEtiq.Text = "1"
        ' Formatting to dd-MM-yyyy and converting back drops the time of day, so the picker holds
        ' today's date at midnight.
        DateTimePickerSolretorDataValidade.Value = Format(Now, "dd-MM-yyyy")
        ComboBoxSolretorTiposDocumento.Text = ""
        LabelSolretorObs.Text = ""
        LabelSolretorIdCab.Text = CInt(0)
        TextBoxSolretorLoteFor.Enabled = False
        DateTimePickerSolretorDataValidade.Enabled = False
        TextBoxSolretorQtdSSCC.Enabled = False
        TextBoxSolretorDeposito.Enabled = False
        TextBoxGrau.Enabled = False
        ComboBoxLocalizacao.Enabled = False
        TextBoxSolretorArmazemDestino.Enabled = False

        TextBoxSolretorMatricula.Enabled = True
        TextBoxSolretorNumDocumento.Enabled = True
        ComboBoxSolretorTiposDocumento.Enabled = True

        LabelSolretorObs.BackColor = Color.Transparent
        LabelSolretorNumFornecedor.Text = CInt(0)
        FormEntradasLimpaValores()
    End Sub

    Private Sub ButtonSolretorSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorSair.Click
        Me.Close()
    End Sub

#End Region


    ''' <summary>
    ''' Moves the screen to the previous entry header. With entry number 0 it loads the latest
    ''' entry; otherwise it walks IdCab downward to a header with a non-zero internal number. It
    ''' then reloads the SSCC list and the order.
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        FlagNavega = True

        Dim Data As Date
        Dim TipoDoc As Integer
        Dim TipoDocTexto As String
        Dim IdCab As Integer
        Dim Departamento As Integer
        Dim NumEntrada As Integer
        Dim NumDoc As String
        Dim Matricula As String

        Dim Navega_Minino As Integer
        Dim auxMinimo As String
        Dim LinhaCab As New Obj_SolretorMovFornecedorCab
        Dim NossaEnc As Integer


        TextBoxSolretorMatricula.Enabled = False 'bloqueia campos padrao da fatura
        TextBoxSolretorNumDocumento.Enabled = False
        ComboBoxSolretorTiposDocumento.Enabled = False

        ' The lowest header id in the table, used as the floor for backward navigation; it stays 0
        ' when the query yields no value.
        Navega_Minino = 0

        auxMinimo = "select MIN (intM2001Id) as Minimo from USR_Solretor2_M2001_MovimentosEntrada_Cab"

        If Not con.State = ConnectionState.Closed Then con.Close()

        con.Open()
        cmd = New SqlCommand(auxMinimo, con)
        dr = cmd.ExecuteReader
        dr.Read()
        Try
            Navega_Minino = dr("Minimo")
        Catch ex As Exception
        End Try
        dr.Close()
        con.Close()


        ' Each blank field below is set to "0" before the implicit conversion that follows, so the
        ' conversions do not fail on empty text.
        If LabelSolretorNumEntrada.Text = "" Then
            LabelSolretorNumEntrada.Text = CInt(0)
        End If

        NumEntrada = LabelSolretorNumEntrada.Text

        If LabelSolretorIdCab.Text = "" Then
            LabelSolretorIdCab.Text = CInt(0)
        End If

        IdCab = LabelSolretorIdCab.Text

        If LabelSolretorIdTipoDocumento.Text = "" Then
            LabelSolretorIdTipoDocumento.Text = CInt(0)
        End If

        TipoDoc = LabelSolretorIdTipoDocumento.Text


        If DateTimePickerSolretor.Text = "" Then
            DateTimePickerSolretor.Text = CInt(0)
        End If

        Data = DateTimePickerSolretor.Text


        If ComboBoxSolretorTiposDocumento.Text = "" Then
            ComboBoxSolretorTiposDocumento.Text = CInt(0)
        End If

        TipoDocTexto = ComboBoxSolretorTiposDocumento.Text

        If TextBoxSolretorNumDocumento.Text = "" Then
            TextBoxSolretorNumDocumento.Text = CInt(0)
        End If

        NumDoc = TextBoxSolretorNumDocumento.Text


        If TextBoxSolretorMatricula.Text = "" Then
            TextBoxSolretorMatricula.Text = CInt(0)
        End If

        Matricula = TextBoxSolretorMatricula.Text

        If TextBoxSolretorDepartamento.Tag = "" Then
            TextBoxSolretorDepartamento.Tag = CInt(0)
        End If

        Departamento = TextBoxSolretorDepartamento.Tag

        ' Compares the text to the number 0 by implicit conversion.
        If LabelSolretorNumEntrada.Text = 0 Then

            ' NossaEnc gets a value only when the order box is empty; otherwise it is still 0 when
            ' NavegaUltimaEncomenda is called.
            If TextBoxSolretorNossaEncomenda.Text = "" Then
                TextBoxSolretorNossaEncomenda.Text = CInt(0)
                NossaEnc = TextBoxSolretorNossaEncomenda.Text
            End If

            LinhaCab.ProcuraNumDocInterno(TipoDoc, NumEntrada, IdCab)   'inicializa os val das var. numEntrada e Id
            LinhaCab.procuraEntrada(IdCab, TipoDoc, NumEntrada, TipoDocTexto, NumDoc, 0, Data, Matricula, Departamento)
            LinhaCab.NavegaUltimaEncomenda(IdCab, NossaEnc)

            LabelSolretorIdCab.Text = IdCab
            TextBoxSolretorNossaEncomenda.Text = NossaEnc
            LabelSolretorNumEntrada.Text = NumEntrada

            TextBoxSolretorNumDocumento.Text = NumDoc
            DateTimePickerSolretor.Text = Data
            TextBoxSolretorMatricula.Text = Matricula
            ComboBoxSolretorTiposDocumento.Items.Clear()
            ComboBoxSolretorTiposDocumento.Items.Add(TipoDocTexto)
            ComboBoxSolretorTiposDocumento.Text = TipoDocTexto
        Else
            Dim NumDocInt As Integer
            'obtem o num do doc
            LinhaCab.ProcuraNumDocInterno(TipoDoc, 0, NumDocInt)

            ' An entry number of 1 or less does not move; the SSCC list and order are still
            ' reloaded below.
            If NumEntrada - 1 < 1 Then
            Else

                IdCab = IdCab - 1

                ' Stops before any screen change when the previous id is below the lowest existing
                ' header.
                If Navega_Minino > IdCab Then
                    Exit Sub
                End If

                Dim aux As Boolean = False

                ' Each pass reads the internal document number for IdCab and moves one id lower
                ' while that number is 0 or absent. Example: IdCab 10 becomes 9; if 9 has 0 and 8
                ' has 5, the loop ends with IdCab 8 and NumEntrada 5.
                While aux = False

                    'obter o numdocinterno
                    Dim auxNumDoc As String
                    Dim ValorNumDocInt As Integer

                    ' IdCab is an Integer, so the concatenated text holds only its digits.
                    auxNumDoc = "select intM2001NumDocumentoInterno from USR_Solretor2_M2001_MovimentosEntrada_Cab where intM2001Id ='" + CStr(IdCab) + "'"

                    If Not con.State = ConnectionState.Closed Then con.Close()

                    con.Open()
                    cmd = New SqlCommand(auxNumDoc, con)
                    dr = cmd.ExecuteReader
                    dr.Read()

                    Try
                        ValorNumDocInt = dr("intM2001NumDocumentoInterno")
                    Catch ex As Exception
                        ValorNumDocInt = 0

                    End Try

                    con.Close()

                    If ValorNumDocInt = 0 Then
                        IdCab = IdCab - 1
                    Else
                        NumEntrada = ValorNumDocInt
                        aux = True
                    End If

                End While

                ' The order and header fields are read for the IdCab the loop settled on, not the
                ' one first computed.
                LinhaCab.NavegaUltimaEncomenda(IdCab, NossaEnc)

                LinhaCab.procuraEntrada(IdCab, TipoDoc, NumEntrada, TipoDocTexto, NumDoc, 0, Data, Matricula, Departamento)

                TextBoxSolretorNossaEncomenda.Text = NossaEnc

                TextBoxSolretorNumDocumento.Text = NumDoc
                DateTimePickerSolretor.Text = Data
                TextBoxSolretorMatricula.Text = Matricula

                ComboBoxSolretorTiposDocumento.Items.Clear()
                ComboBoxSolretorTiposDocumento.Items.Add(TipoDocTexto)
                ComboBoxSolretorTiposDocumento.Text = TipoDocTexto
                LabelSolretorNumEntrada.Text = NumEntrada
                LabelSolretorIdCab.Text = IdCab
                LabelSolretorIdTipoDocumento.Text = TipoDoc

            End If

        End If

        'Nova 
        ListaSsccRecepcionados()

        ' Runs after either branch, so the panels always show the SSCCs and order of the entry now
        ' displayed, except after the early exit above.
        CarregaEncomenda()
    End Sub

End Class
