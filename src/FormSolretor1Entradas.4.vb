' Loads a supplier purchase order into a goods-receipt form and prepares one stock entry per order
' line. Pressing Enter in the order-number box checks that the text is numeric and calls
' CarregaEncomenda. That method reads the order header and lines from SQL Server views, adds one
' coloured button per line, lists orders, and then either resolves the document id or looks up an
' existing internal receipt through VerificaIdEntrada. Clicking a line button runs respondebotoes,
' which fills the article, quantities and destination warehouse and resets the entry fields.
' Button1 validates quantity, expiry, lot, grade and the required fields before enabling
' TimerEtiquetasMultiplas. All methods share the form-level con, cmd and dr, and each closes con
' before it returns.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Data.SqlTypes
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Imports Neodynamic.WinControls.BarcodeProfessional

Partial Public Class FormSolretor1Entradas
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Rebuilds the order view from scratch, keyed by the order number text and the series in
    ''' cbSerie. The header is read first, and TestValor is set to 1 only if its Nome column could
    ''' be read. Line buttons are added only while the header or navigation mode allows it. The
    ''' method ends with ListaEncomendas and then a document-id lookup.
    ''' </summary>
    Private Sub CarregaEncomenda()
        FlowLayoutPanelSolretorLinhasEncomenda.Controls.Clear()
        FormEntradasLimpaValores()
        FormEntradasLimpavaloresArtigo()
        LabelDocumento.Text = ""
        Dim banco As String = String.Empty
        Dim sSQL As String = String.Empty
        banco = String.Empty
        Dim query As String
        Dim NumLinha As String = String.Empty
        Dim Artigo As String = String.Empty
        Dim Descricao As String = String.Empty
        Dim Quantidade As Double
        Dim QtdPendente As Double
        Dim Notas As String = String.Empty
        Dim EstadoCab As Integer
        Dim QtdNormalStr As String
        Dim Row As String()
        Dim Armazem As String

        Dim Qtd As Double
        Dim PrecoUni As Double

        If TextBoxSolretorNossaEncomenda.Text <> "" Then
            Try

                query = "select * from View_USR_Solretor2PRI_ENC_ComprasFornecedorCab where NumDoc=@NumDoc and Serie=@Serie"

                ' The connection is opened here without checking its state. If con is already
                ' open, Open throws and control jumps to the outer Catch.
                con.Open()
                cmd = New SqlCommand(query, con)
                cmd.Parameters.AddWithValue("@NumDoc", TextBoxSolretorNossaEncomenda.Text)
                cmd.Parameters.AddWithValue("@Serie", cbSerie.Text)
                dr = cmd.ExecuteReader()
                Dim TestValor As Integer = 0

                ' The result of Read is not checked. When no header row exists, each column access
                ' below throws, and the empty Catch blocks swallow the error, so the labels keep
                ' their cleared values.
                dr.Read()
                Try
                    LabelSolretorNomeFornecedor.Text = dr("Nome")
                    TestValor = TestValor + 1
                Catch exN As Exception
                    TestValor = 0
                End Try
                Try
                    LabelSolretorNumFornecedor.Text = dr("Entidade")
                Catch exN As Exception
                End Try
                Try
                    LabelSolretorDataEntrega.Text = dr("DataVencimento")
                Catch exN As Exception
                End Try
                Try
                    LabelSolretorMoradaLin1.Text = dr("Morada")
                Catch ex4 As Exception
                End Try
                Try
                    LabelSolretorObs.Text = dr("Observacoes")
                Catch ex5 As Exception
                End Try
                dr.Close()
                con.Close()
                ' A found header continues with the lines. A missing header shows the warning only
                ' outside navigation mode, and Exit Sub then also skips ListaEncomendas, the
                ' progress-bar reset and the id lookup at the end.
                If TestValor > 0 Then
                Else
                    If FlagNavega = True Then
                    Else


                        MsgBox("O Número que inseriu não existe como Encomenda a Fornecedor", MsgBoxStyle.Exclamation, tituloMensagem)
                        TextBoxSolretorNossaEncomenda.Focus()
                        Exit Sub
                    End If

                End If

                '------------LINHAS DA ENCOMENDA A FORNECEDOR-------------------------
                Dim encodificada As String = String.Empty
                Dim EncMedicada As String = String.Empty
                Dim Medicada As String = String.Empty
                Dim IdLin As String = String.Empty
                Dim EstadoLin As Boolean = False
                Dim Estado As Integer = 0
                Dim QtdPendEncFornecedor As Double = 0

                query = "select IdLin, Artigo, Descricao, Quantidade, PrecUnit, QtdPendenteEncLin, DataDoc, DataVencimento, DataEntrada, Nome, Observacoes, StatusCab, Armazem from View_USR_Solretor2PRI_ENC_ComprasFornecedorLin where NumDoc=@NumDoc and Serie=@Serie"
                con.Open()
                cmd = New SqlCommand(query, con)
                cmd.Parameters.AddWithValue("@NumDoc", TextBoxSolretorNossaEncomenda.Text)
                cmd.Parameters.AddWithValue("@Serie", cbSerie.Text)
                dr = cmd.ExecuteReader()

                ' The row variables are declared outside the loop, so a column that fails to read
                ' keeps the value from the previous row.
                While dr.Read

                    Try
                        IdLin = Convert.ToString(dr("IdLin"))
                    Catch exN As Exception
                    End Try
                    Try
                        Artigo = dr("Artigo")
                    Catch exN As Exception
                    End Try
                    Try
                        Descricao = dr("Descricao")
                    Catch exN As Exception
                    End Try
                    Try
                        Quantidade = dr("Quantidade")
                    Catch exN As Exception
                    End Try
                    Try
                        QtdPendente = dr("QtdPendenteEncLin")
                    Catch exN As Exception
                    End Try
                    Try
                        PrecoUni = dr("PrecUnit")
                    Catch exN As Exception
                    End Try
                    Try
                        EstadoCab = dr("StatusCab")
                    Catch exN As Exception
                    End Try


                    ' The button caption has three lines: article, description and ordered
                    ' quantity.
                    QtdNormalStr = Artigo & vbNewLine & Descricao & vbNewLine & Quantidade

                    ' Only a header status of 0 leaves the line clickable. Any other status
                    ' disables every button of the order.
                    If EstadoCab = 0 Then
                        EstadoLin = True
                    Else
                        EstadoLin = False
                    End If

                    ' Tag carries IdLin as a string. respondebotoes sends it back as the @Id
                    ' parameter, so the view's Id column must match this text form.
                    Dim b As Button = New Button
                    b.Tag = IdLin
                    b.Text = QtdNormalStr
                    b.Width = 240
                    b.FlatAppearance.BorderSize = 0
                    b.FlatStyle = FlatStyle.Standard
                    b.Height = 50
                    ' Colours are applied in order, so later ones win. Red marks a zero unit
                    ' price. Orange, on disabled lines, replaces red. Yellow replaces red when
                    ' some quantity was already received. For example, Quantidade 10 with
                    ' QtdPendente 4 gives yellow, and 10 with 10 pending keeps red or the default
                    ' colour.
                    If PrecoUni = 0 Then
                        b.BackColor = Color.Red
                    End If
                    If EstadoLin = False Then
                        b.Enabled = False
                        b.BackColor = Color.Orange
                    Else
                        If Quantidade > QtdPendente Then
                            b.BackColor = Color.Yellow
                        End If
                    End If
                    FlowLayoutPanelSolretorLinhasEncomenda.Controls.Add(b)
                    ' Every line button shares the same handler, which tells lines apart only by
                    ' the sender's Tag.
                    AddHandler b.Click, AddressOf Me.respondebotoes
                End While
                dr.Close()
                con.Close()
                ' Observations are highlighted only when the header supplied text.
                If LabelSolretorObs.Text = "" Then
                    LabelSolretorObs.BackColor = Color.Transparent
                Else
                    LabelSolretorObs.BackColor = Color.AntiqueWhite
                End If

                FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            Catch Ex As Exception
                ' Any failure in the header or line loading ends here, and the line buttons
                ' already added stay in the panel.
                MsgBox(banco)

            End Try



        End If
        ' The progress bar set to 100 above is reset at once, so it shows no lasting progress.
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
        ' ListaEncomendas runs even when the order-number box was empty and nothing was loaded.
        ListaEncomendas()
        ' In navigation mode the flag is cleared and the id comes from the current document type.
        ' Otherwise an existing internal receipt for this order is looked up first.
        If FlagNavega = True Then
            FlagNavega = False
            GetIdDocumento(ComboBoxSolretorTiposDocumento.Text)
        Else
            VerificaIdEntrada()
        End If

    End Sub

    ''' <summary>
    ''' Finds the internal receipt already linked to the order number and copies its entry number,
    ''' header id, licence plate and external document type and number into the form. The
    ''' document-type combo is then reduced to a single item, and GetIdDocumento is called with that
    ''' type.
    ''' </summary>
    Private Sub VerificaIdEntrada()
        If ComboBoxSolretorTiposDocumento.Text = "" Then
            ' An empty combo gets the text "0", which becomes the fallback TipoDoc when no stored
            ' document type is read.
            ComboBoxSolretorTiposDocumento.Text = 0
        End If



        Dim TipoDoc As String = ComboBoxSolretorTiposDocumento.Text

        Dim query As String = "select  * from USR_Solretor2_GetNumDocInterno where intM2002NumEncomenda =@NumEncomenda"

        ' The connection is opened only if it is closed, so this method works whether or not the
        ' caller left it open.
        If con.State <> ConnectionState.Closed Then
        Else
            con.Open()
        End If


        cmd = New SqlCommand(query, con)
        cmd.Parameters.AddWithValue("@NumEncomenda", TextBoxSolretorNossaEncomenda.Text)
        dr = cmd.ExecuteReader()
        ' Only the first matching row is used. With no row every read fails silently and the
        ' fields keep their previous contents.
        dr.Read()

        Try
            LabelSolretorNumEntrada.Text = dr("intM2001NumDocumentoInterno")
        Catch exN As Exception
        End Try
        Try
            LabelSolretorIdCab.Text = dr("intM2002IdMovimentoCab")
        Catch exN As Exception
        End Try
        Try
            TextBoxSolretorMatricula.Text = dr("strM2001Matricula")
        Catch exN As Exception
        End Try
        Try
            TipoDoc = dr("strM2001TipoDocumentoExterno")
        Catch exN As Exception
        End Try
        ' The locking of the three header fields and ListaSsccRecepcionados run only if the
        ' external document number was read, because they sit after that read in the same Try.
        ' This happens while dr is still open.
        Try
            TextBoxSolretorNumDocumento.Text = dr("intM2001NumDocumentoExterno")
            TextBoxSolretorMatricula.Enabled = False
            TextBoxSolretorNumDocumento.Enabled = False
            ComboBoxSolretorTiposDocumento.Enabled = False
            ListaSsccRecepcionados()
        Catch ex1 As Exception
        End Try
        dr.Close()
        con.Close()

        ' The combo is left with exactly one item: either the stored document type or the text it
        ' had before.
        ComboBoxSolretorTiposDocumento.Items.Clear()
        ComboBoxSolretorTiposDocumento.Items.Add(TipoDoc)
        ComboBoxSolretorTiposDocumento.Text = TipoDoc


        GetIdDocumento(TipoDoc)
    End Sub


    ''' <summary>
    ''' Parses the string into a SqlGuid. A string that is not in GUID format makes the constructor
    ''' throw to the caller.
    ''' </summary>
    Private Function ConvertGuid(ByVal numLin As String) As SqlGuid
        Dim myGuid = New SqlGuid(numLin)
        Return myGuid
    End Function

    ''' <summary>
    ''' Handles KeyDown on the order-number box and reacts only to Enter. The assignment to an
    ''' Integer is the numeric check: "123" passes, while "12A" or an empty box throw and show the
    ''' warning.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As KeyEventArgs) Handles TextBoxSolretorNossaEncomenda.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                Dim test As Integer = TextBoxSolretorNossaEncomenda.Text
            Catch ex As Exception
                MsgBox("O numero que inseriu não existe. Por Favor Verifique e volte a inserir." & vbNewLine & "Não são permitidos caracteres Alfanumericos.", MsgBoxStyle.Exclamation, tituloMensagem)
                Exit Sub
            End Try

            CarregaEncomenda()
            ' Focus moves to the order list only when a supplier name was loaded, which means the
            ' header was found.
            If Not LabelSolretorNomeFornecedor.Text = "" Then
                FlowLayoutPanelEncomendas.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The order number text is compared numerically with 0. Line details are read from the
    ''' per-line view by line Id and order number, and they fill the article and quantity labels.
    ''' CarregaQuantidadesAtuais then runs, and all entry fields are reset and enabled for a new
    ''' entry.
    ''' </summary>
    Private Sub respondebotoes(ByVal sender As Object, ByVal e As System.EventArgs)
        If TextBoxSolretorNossaEncomenda.Text > 0 Then
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20
            'Obtem Qtds da Encomenda---------------------------------------------------------
            Dim b As Button = CType(sender, Button)
            LabelSolretorIdLinEnc.Text = b.Tag ' ID da Linha da Encomenda
            Dim banco As String = String.Empty
            Dim sSQL As String = String.Empty
            Dim query As String
            banco = String.Empty
            query = "select * from USR_Solretor2PRI_View_Qtds_Encomenda_por_Linha where Id =@Id and NumDoc=@NumDoc"
            If con.State <> ConnectionState.Closed Then
            Else
                con.Open()
            End If


            cmd = New SqlCommand(query, con)
            cmd.Parameters.AddWithValue("@Id", b.Tag)
            cmd.Parameters.AddWithValue("@NumDoc", TextBoxSolretorNossaEncomenda.Text)
            dr = cmd.ExecuteReader()
            dr.Read()

            ' These three reads are not guarded, so the handler needs the view to return a row for
            ' this line.
            LabelSolretorCodigoArtigo.Text = dr("Artigo")
            LabelSolretorDescrição.Text = dr("Descricao")
            LabelSolretorQtdEnc.Text = dr("Qtd.Dz")
            Try
                ' A null or missing satisfied quantity is shown as 0, so the pending quantity then
                ' equals the ordered one.
                LabelSolretorQtdSat.Text = dr("Qtd.Satisfeita")
            Catch exN As Exception
                LabelSolretorQtdSat.Text = 0

            End Try
            Try
                ' The text box shows "code - description", while Tag keeps only the warehouse code
                ' for later use.
                TextBoxSolretorArmazemDestino.Text = dr("Armazem") & " - " & dr("DescArm")
                TextBoxSolretorArmazemDestino.Tag = dr("Armazem")
            Catch exN As Exception
            End Try

            dr.Close()
            con.Close()

            Dim ValorPendente As Double = 0

            ' Pending is ordered minus satisfied, read back from the label texts. For example, 120
            ' - 45 gives 75.
            ValorPendente = Convert.ToDouble(LabelSolretorQtdEnc.Text) - Convert.ToDouble(LabelSolretorQtdSat.Text)

            LabelSolretorQtdPend.Text = ValorPendente
            FormSolretor0Principal.ToolStripProgressBar1.Value = 60
            'Obtem Quantidades ja entradas com a Encomenda em causa-------------------------------------------------------
            CarregaQuantidadesAtuais()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 0

            TextBoxSolretorLoteFor.Text = ""
            ' The formatted string converts back to today's date at midnight. Button1 later
            ' rejects that value, because expiry must be later than now.
            DateTimePickerSolretorDataValidade.Value = Format(Now, "dd-MM-yyyy")
            TextBoxSolretorQtdSSCC.Text = ""
            ' The label count starts at 1 for each newly selected line.
            TextBoQtdEtiq.Text = "1"
            TextBoxSolretorDeposito.Text = ""
            TextBoxSolretorLoteFor.Enabled = True
            ComboBoxLocalizacao.Enabled = True

            Dim CodBarras As String = String.Empty
            Dim Localizacao As String = String.Empty
            FormSolretor0Principal.ToolStripProgressBar1.Value = 80
            TextBoxSolretorArmazemDestino.Enabled = True
            DateTimePickerSolretorDataValidade.Enabled = True
            TextBoxSolretorQtdSSCC.Enabled = True
            TextBoxSolretorDeposito.Enabled = True
            TextBoxGrau.Enabled = True
            CheckBoxSolretorConfirmaEncomenda.Checked = True
            TextBoxGrau.Enabled = True
            If CDbl(LabelSolretorNumEntrada.Text) = 0 Then
            End If
        Else

        End If
        ' This runs even when the order number is not above 0, so the bar shows 100 without any
        ' line being loaded.
        FormSolretor0Principal.ToolStripProgressBar1.Value = 100
    End Sub

    Private Sub respondebotoesTiposDocumento(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Lets the user choose a printer through PrintDialog1. The dialog result is not checked here.
    ''' </summary>
    Private Sub ButtonSolretorPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrintDialog1.ShowDialog()
    End Sub

    Private Sub ButtonSolretorImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorImprimir.Click

        ' Without a selected article the handler returns at once.
        If LabelSolretorCodigoArtigo.Text = "" Then

            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Checks run in a fixed order, and the first failure stops the handler. The order is: numeric
    ''' parse of the quantity labels and box, the over-order confirmation, a positive quantity, an
    ''' expiry later than now, the lot, the decimal and grade parsing, and then the chain of
    ''' required fields. Only a fully valid entry enables TimerEtiquetasMultiplas.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBoxSolretorNossaEncomenda.Text = "" Or TextBoxSolretorNossaEncomenda.Text = "0" Then
        Else
            Dim ValorEncomenda As Double

            Dim Finalidade As Integer
            Dim QuantidadeEncomendada As Double
            Dim QuantidadeSatisfeita As Double
            Dim QuantidadePendente As Double
            Dim QuantidadeEntrada As Double
            ' Any quantity that does not convert, such as an empty entry box, leaves the handler
            ' silently.
            Try
                QuantidadeEncomendada = LabelSolretorQtdEnc.Text
                QuantidadeSatisfeita = LabelSolretorQtdSat.Text
                QuantidadePendente = LabelSolretorQtdPend.Text
                QuantidadeEntrada = TextBoxSolretorQtdSSCC.Text

            Catch ex As Exception
                Exit Sub
            End Try

            Dim ResutladoQuestao As Integer = 0
            ' Confirmation is asked when the line is already fully satisfied or when the entry
            ' exceeds the pending quantity. For example, ordered 100, satisfied 80, pending 20 and
            ' entering 25 asks first.
            If QuantidadeSatisfeita = LabelSolretorQtdEnc.Text Or QuantidadeEntrada > QuantidadePendente Then


                ResutladoQuestao = MessageBox.Show("A quantidade que pretende inserir ira ultrapasar a quantidade da encomanda." & vbNewLine & " Deseja dar entrada de stock superior a encomendada?", "Confirmação:", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                ' 6 is the numeric value of DialogResult.Yes. Any other answer cancels the entry.
                If ResutladoQuestao = 6 Then

                Else
                    Exit Sub
                End If
            End If
            Dim QtdNormalStr As Double

            Try
                QtdNormalStr = TextBoxSolretorQtdSSCC.Text
            Catch ex As Exception
                MsgBox("Insira uma quantidade valida")
                Exit Sub
            End Try

            '------------------Data da Validade----------------------
            Dim Datavalidadeteste As Date
            Try
                Datavalidadeteste = DateTimePickerSolretorDataValidade.Value
            Catch ex As Exception
                MsgBox("Por favor seleccione uma Validade")
                Exit Sub
            End Try

            ' The expiry must be strictly later than the current moment, so a date of today always
            ' fails.
            If Datavalidadeteste > Now Then
            Else

                MsgBox("Não é permitido dar entrada de artigos com validade igual ou inferior à data atual")
                Exit Sub

            End If

            ' Verifica Quantidades
            If QtdNormalStr > 0 Then

            Else
                MsgBox("Insira uma quantidade superior a 0")
                Exit Sub
            End If
            ' A missing lot only shows the message. The Else branch is skipped and the handler
            ' ends.
            If TextBoxSolretorLoteFor.Text = "" Then
                MsgBox("Por favor insira o Lote do Artigo")

            Else

                Dim Grau As Double
                Dim QtdRestanteSsccAbertos As Double
                Dim QtdNaoPrint As Boolean
                Dim Unidade As String = ""
                Dim FlagParaDefinirOrigemUnidade As Boolean

                Try
                    ' Dots become commas so that decimals typed with a dot convert under a
                    ' comma-decimal culture. For example, "12.5" becomes "12,5".
                    TextBoxGrau.Text = TextBoxGrau.Text.Replace(".", ",")
                Catch ex As Exception
                End Try
                Try

                    TextBoxSolretorQtdSSCC.Text = TextBoxSolretorQtdSSCC.Text.Replace(".", ",")
                Catch ex As Exception
                End Try
                Try
                    ' An empty or non-numeric grade throws here, so a grade is required before
                    ' labels can be made.
                    Grau = TextBoxGrau.Text
                Catch ex As Exception
                    MsgBox("Introduza um valor valido para o grau.")
                    Exit Sub
                End Try

                Try
                    QtdNormalStr = TextBoxSolretorQtdSSCC.Text
                Catch ex As Exception
                    MsgBox("Introduza uma Quantidade Valida.", MsgBoxStyle.Exclamation, tituloMensagem)
                    Exit Sub
                End Try

                ' Only the first missing field is reported. Each failure also disables the timer,
                ' so labels from an earlier valid entry stop.
                If TextBoxSolretorNossaEncomenda.Text = "" Then
                    TimerEtiquetasMultiplas.Enabled = False
                    MsgBox(" Falta Inserir o Numero da Encomenda ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, tituloMensagem)

                ElseIf ComboBoxSolretorTiposDocumento.Text = "" Then
                    TimerEtiquetasMultiplas.Enabled = False
                    MsgBox(" Falta Escolher o Tipo de Documento ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, tituloMensagem)
                ElseIf TextBoxSolretorNumDocumento.Text = "" Then
                    TimerEtiquetasMultiplas.Enabled = False
                    MsgBox(" Falta Inserir o Numero do Documento ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, tituloMensagem)
                ElseIf LabelSolretorCodigoArtigo.Text = "" Then
                    TimerEtiquetasMultiplas.Enabled = False
                    MsgBox(" Falta Escolher o Artigo ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, tituloMensagem)
                ElseIf TextBoxSolretorLoteFor.Text = "" Then
                    TimerEtiquetasMultiplas.Enabled = False
                    MsgBox(" Falta inserir o Lote do Fornecedor ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, tituloMensagem)
                ElseIf DateTimePickerSolretorDataValidade.Value = Format(Now, "dd-MM-yyyy") Then
                    TimerEtiquetasMultiplas.Enabled = False
                    MsgBox(" Falta inserir a Data de Validade ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, tituloMensagem)
                ElseIf TextBoxSolretorQtdSSCC.Text = "" Then
                    TimerEtiquetasMultiplas.Enabled = False
                    MsgBox(" Falta inserir a Quantidade ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, tituloMensagem)
                ElseIf TextBoxSolretorArmazemDestino.Text = "" Then
                    TimerEtiquetasMultiplas.Enabled = False
                    MsgBox(" Falta inserir o Armazem ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, tituloMensagem)


                Else
                    ' Enabling the timer is the only effect of a fully valid entry. The rest of
                    ' the work continues on the timer.
                    TimerEtiquetasMultiplas.Enabled = True

                End If
            End If
        End If
    End Sub

End Class
