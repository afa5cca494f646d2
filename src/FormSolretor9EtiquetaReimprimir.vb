' Looks up a pallet's label record by SSCC and reprints it, either as the full label on
' FormSolretor9Etiqueta1 or as the small label on FormSolretor9Etiqueta2. The SSCC text box calls
' CarregaSSCC when Enter is pressed or once it holds 18 characters. CarregaSSCC reads one row from
' USR_Solretor2_M2003_SSCC_Cab into this form's labels. ButtonReimprime_Click copies those labels
' onto the label form, shows it, arms a timer whose tick prints and closes it, and then blanks
' this form's labels. A lookup has to run before reprinting, because the copied values come only
' from the labels CarregaSSCC fills.
Imports System
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports Neodynamic.WinControls.BarcodeProfessional
Public Class FormSolretor9EtiquetaReimprimir
    Private Sub FormSolretor9Etiqueta1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelSolretorDataValidade.Click

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' Runs on every repaint, so the company name shown always follows
    ''' Class_SolretorGlobais.NomeEmpresa.
    ''' </summary>
    Private Sub FormSolretor9Etiqueta1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        LabelSolretorNomeLicença.Text = Class_SolretorGlobais.NomeEmpresa
    End Sub

    Private Sub ButtonCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancelar.Click
        Me.Close()
    End Sub

    Private Sub TextBoxSolretorSSCCConsulta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxSolretorSSCCConsulta.KeyDown
        Dim ex As Exception

        ' Enter runs the lookup on demand, for example for a code shorter than 18 characters,
        ' which the TextChanged trigger never handles; any error is discarded.
        If e.KeyCode = Keys.Enter Then
            Try
                CarregaSSCC()
            Catch ex
            End Try
        End If
    End Sub

    Private Sub TextBoxSolretorSSCCConsulta_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorSSCCConsulta.MouseClick
        ' The field is cleared before the keyboard dialog opens. ShowDialog blocks until that
        ' dialog closes, and it only opens when Class_SolretorGlobais.Teclado is True.
        TextBoxSolretorSSCCConsulta.Text = ""
        If Class_SolretorGlobais.Teclado = True Then
            Dim TECLADO As New FormSolretor2Keyboard()
            TECLADO.ShowDialog()
        End If
    End Sub

    Private Sub TextBoxSolretorSSCCConsulta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSolretorSSCCConsulta.TextChanged
        Dim ex As Exception
        If TextBoxSolretorSSCCConsulta.Text = "" Then
            TextBoxSolretorSSCCConsulta.Focus()
        ElseIf Len(TextBoxSolretorSSCCConsulta.Text) = 18 Then
            Try
                CarregaSSCC()

            Catch ex
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Blanks the shown fields first so nothing from the previous pallet survives a failed or empty
    ''' lookup. Any error inside is swallowed and leaves the form partly filled. Without SSCC the
    ''' code typed in TextBoxSolretorSSCCConsulta is looked up.
    ''' </summary>
    Public Sub CarregaSSCC(Optional ByVal SSCC As String = Nothing)
        Dim ex As Exception
        LabelSolretorNomeLicença.Text = Class_SolretorGlobais.NomeEmpresa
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
        Dim bitM2003Eliminado As Boolean = False
        Dim bitM2003ArmSSCC As Boolean = False

        Try
            ' ligaçao à base de dados referente as etiquetas
            Dim ConsultaEtiquetaSOLRETOR9 As New SqlConnection(Class_SolretorGlobais.conecçao)
            ConsultaEtiquetaSOLRETOR9.Open()

            Dim L9M2003SSCC As New SqlCommand("select strM2003IA_00_SSCC, strM2003IA_20_VarianteDoProduto,strM2003ArtigoCodigo, strM2003ArtigoDescricao, fltM2003QtdActual,dtmM2003DataRegisto,strM2003IA_15_DataMinimaValidade," & _
                    "strM2003IA_402_NumEncomenda,strM2003IA_400_NumRequesicao,strM2003IA_10_Lote,strM2003IA_01_GTIN,strM2003EstadoPalete,strCodArmazem,bitM2003Eliminado " & _
                    " from USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = @sscc", ConsultaEtiquetaSOLRETOR9)
            ' If(SSCC, ...) falls back to the text box only when SSCC is Nothing, so an empty
            ' string passed in is queried as it is. The value is sent as a parameter, not joined
            ' into the SQL text.
            L9M2003SSCC.Parameters.AddWithValue("@sscc", If(SSCC, TextBoxSolretorSSCCConsulta.Text))
            Dim L9M2003LErtor As SqlDataReader = L9M2003SSCC.ExecuteReader

            'verifica se SSCC existe

            Try
                ' Read moves to the first matching row. When no row matches, Read returns False,
                ' and each Item access below throws into its own empty Catch, so those fields stay
                ' blank.
                L9M2003LErtor.Read()
            Catch ex
                MsgBox("SSCC Inexistente")
            End Try

            ' carrega label dos dados para a etiqueta
            Try
                LabelSolretorCodArtigo.Text = L9M2003LErtor.Item("strM2003ArtigoCodigo")
            Catch ex
            End Try
            Try
                LabelSolretorArmazem.Text = L9M2003LErtor.Item("strCodArmazem")
                ' A warehouse code whose first two characters are NC sets the flag behind
                ' LabelSolretorArtigoNaoConforme: "NC01" gives True and "A1" gives False. If the
                ' column is DBNull, the assignment above throws first and the flag stays False.
                If Strings.Left(L9M2003LErtor.Item("strCodArmazem"), 2) = "NC" Then
                    bitM2003ArmSSCC = True
                Else
                    bitM2003ArmSSCC = False
                End If
            Catch ex
            End Try
            Try
                LabelSolretorDataSSCC.Text = L9M2003LErtor.Item("dtmM2003DataRegisto")
            Catch ex
            End Try
            Try
                LabelSolretorDataValidade.Text = L9M2003LErtor.Item("strM2003IA_15_DataMinimaValidade")
            Catch ex
            End Try
            Try
                LabelSolretorDescritivo.Text = L9M2003LErtor.Item("strM2003ArtigoDescricao")
            Catch ex
            End Try
            Try
                LabelSolretorEncomenda.Text = L9M2003LErtor.Item("strM2003IA_402_NumEncomenda")
            Catch ex
            End Try
            Try
                LabelSolretorEstado.Text = L9M2003LErtor.Item("strM2003EstadoPalete")
            Catch ex
            End Try
            Try
                LabelSolretorGTIN.Text = L9M2003LErtor.Item("strM2003IA_01_GTIN")
            Catch ex
            End Try
            Try
                LabelSolretorLote.Text = L9M2003LErtor.Item("strM2003IA_10_Lote")
            Catch ex
            End Try
            Try
                LabelSolretorQtd.Text = L9M2003LErtor.Item("fltM2003QtdActual")
            Catch ex
            End Try

            Try
                LabelSolretorRequezição.Text = L9M2003LErtor.Item("strM2003IA_400_NumRequesicao")
            Catch ex
            End Try

            Try
                LabelSolretorSSCC.Text = L9M2003LErtor.Item("strM2003IA_00_SSCC")
            Catch ex
            End Try

            Try
                LabelSolretorCodBarSSCC.Text = L9M2003LErtor.Item("strM2003IA_00_SSCC")
            Catch ex
            End Try
            Try
                ' A DBNull value throws here and leaves the flag at its False default, so
                ' LabelSolretorEstadoSSCC stays hidden.
                bitM2003Eliminado = L9M2003LErtor.Item("bitM2003Eliminado")
            Catch ex
            End Try

            ConsultaEtiquetaSOLRETOR9.Close()

            L9M2003LErtor.Close()
            ' These visibility updates only run if nothing failed outside the per-field Try
            ' blocks. If the connection cannot be opened, the outer Catch skips them and both
            ' warning labels keep their previous state.
            If bitM2003Eliminado = True Then
                LabelSolretorEstadoSSCC.Visible = True
            Else
                LabelSolretorEstadoSSCC.Visible = False
            End If
            If bitM2003ArmSSCC = True Then
                LabelSolretorArtigoNaoConforme.Visible = True
            Else
                LabelSolretorArtigoNaoConforme.Visible = False
            End If
        Catch ex
        End Try
    End Sub

    Private Sub ButtonReimprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReimprime.Click

        Dim respota As Integer

        ' The DialogResult is compared as an integer: Cancel is 2, Yes is 6 and No is 7. Yes picks
        ' the small label, and No falls through to the full label.
        respota = MessageBox.Show("Deseja Etiqueta Pequena Para Rotulos?", "Escolha a Etiqueta", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)

        If respota = 2 Then
            Exit Sub
        Else

            LabelSolretorNomeLicença.Text = Class_SolretorGlobais.NomeEmpresa

            If respota = 6 Then
                ' The small-label path copies no fields here. It only starts the timer that prints
                ' FormSolretor9Etiqueta2.
                Timeretiquetapequena.Enabled = True
            Else

                ' The full label copies the values CarregaSSCC put on this form, while the order
                ' number and requisition are always printed blank.
                FormSolretor9Etiqueta1.LabelSolretorCodArtigo.Text = LabelSolretorCodArtigo.Text
                FormSolretor9Etiqueta1.LabelSolretorDataValidade.Text = LabelSolretorDataValidade.Text
                FormSolretor9Etiqueta1.LabelSolretorDescritivo.Text = LabelSolretorDescritivo.Text
                FormSolretor9Etiqueta1.LabelSolretorEncomenda.Text = ""
                FormSolretor9Etiqueta1.LabelSolretorGTIN.Text = LabelSolretorGTIN.Text
                FormSolretor9Etiqueta1.LabelSolretorLote.Text = LabelSolretorLote.Text
                FormSolretor9Etiqueta1.LabelSolretorQtd.Text = LabelSolretorQtd.Text
                FormSolretor9Etiqueta1.LabelSolretorRequisicao.Text = ""
                FormSolretor9Etiqueta1.LabelSolretorSSCC.Text = LabelSolretorSSCC.Text
                ' 00 is the GS1 application identifier for an SSCC and matches the column name
                ' strM2003IA_00_SSCC, so the barcode holds "Ê00" followed by the looked-up code.
                FormSolretor9Etiqueta1.BarcodeProfessional1.Code = "Ê00" & LabelSolretorSSCC.Text
                FormSolretor9Etiqueta1.LabelSolretorDataSSCC.Text = LabelSolretorDataSSCC.Text
                FormSolretor9Etiqueta1.escondeNomeLicenca = CheckBox1.Checked
                FormSolretor9Etiqueta1.Show()

                ' Printing waits for the timer tick, which can only run after this handler returns
                ' and the message loop resumes, so the label form shown above gets to paint before
                ' it is printed.
                TimerPrint.Enabled = True

            End If
            'esvazia Labels Quando imprime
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
            LabelSolretorEstadoSSCC.Visible = False
            LabelSolretorArtigoNaoConforme.Visible = False

        End If
    End Sub

    Private Sub TimerPrint_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPrint.Tick
        ' Disabling the timer first makes it fire once per click. Clearing the text box afterwards
        ' raises TextChanged, which puts focus back on it for the next scan.
        TimerPrint.Enabled = False

        FormSolretor9Etiqueta1.PrintForm1.Print()
        FormSolretor9Etiqueta1.Close()
        TextBoxSolretorSSCCConsulta.Text = ""

    End Sub

    Private Sub Timeretiquetapequena_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timeretiquetapequena.Tick
        ' This fires once like TimerPrint_Tick, but the SSCC text box is left unchanged.
        Timeretiquetapequena.Enabled = False
        FormSolretor9Etiqueta2.PrintForm1.Print()
        FormSolretor9Etiqueta2.Close()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Only visibility changes here. The Paint handler rewrites the label's text on every
        ' repaint, so hiding the label is what keeps the name off the form.
        If CheckBox1.Checked = True Then
            LabelSolretorNomeLicença.Visible = False
        Else
            LabelSolretorNomeLicença.Visible = True
        End If
    End Sub
End Class
