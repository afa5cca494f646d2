' Event handlers and lot helpers for a screen where an article is picked, a quantity entered and a
' lot with its validity date chosen. Picking a grid row fills the article fields and quantity, and
' the stock-check button is enabled only while both article and quantity hold text. The lot code
' is checked against USR_Solretor2_M2005_Lotes by lot and article. An unknown lot can be
' registered through objMovLotes.GravaLote with a date the user confirms or one 28 days ahead. An
' existing lot's validity is read back and can't be changed in the date picker. Each query opens
' its own connection and closes it straight after its scalar or reader call.
Imports System.Data.SqlClient

Partial Public Class FormSolretor1Triagens
    Inherits System.Windows.Forms.Form

#Region "Eventos"

    ''' <summary>
    ''' Emptying the article or the quantity resets the dependent fields. Clearing tbQuantidade here
    ''' fires tbQuantidade_TextChanged, which keeps the button disabled.
    ''' </summary>
    Private Sub tbArtigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbArtigo.TextChanged
        If tbArtigo.Text <> "" And tbQuantidade.Text <> "" Then
            btVerificaStkComponentes.Enabled = True
        Else
            btVerificaStkComponentes.Enabled = False
            TabControl1.SelectTab(0)
            PanelListaArtigos.Visible = False
            tbcat.Text = ""
            tbClasse.Text = ""
            tbBase.Text = ""
            tbCaixa.Text = ""
            tbLote.Text = ""
            tbQuantidade.Text = ""
            tbQtdCaixas.Text = ""
            lbDataMinValidade.Text = ""
            ' The shortage field goes back to "0" rather than empty, unlike the fields around it.
            tbQtdFalta.Text = "0"
            tbQtdProduzir.Text = ""
            tbQtdProduzida.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' This applies the same enabling rule as the article handler but clears nothing, so removing
    ''' the quantity alone keeps the other fields.
    ''' </summary>
    Private Sub tbQuantidade_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbQuantidade.TextChanged
        If tbArtigo.Text <> "" And tbQuantidade.Text <> "" Then
            btVerificaStkComponentes.Enabled = True
        Else
            btVerificaStkComponentes.Enabled = False
        End If
    End Sub

    Private Sub dgvArtigo_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvArtigo.CellClick
        ' The article is set first. If the quantity is still empty, tbArtigo_TextChanged clears
        ' the other fields, and only then do the lines below fill them from the same row.
        tbArtigo.Text = dgvArtigo.CurrentRow.Cells("Artigo").Value
        lbDescricaoArtigo.Text = dgvArtigo.CurrentRow.Cells("Descricao").Value
        tbcat.Text = dgvArtigo.CurrentRow.Cells("cat").Value
        tbClasse.Text = dgvArtigo.CurrentRow.Cells("cl").Value
        tbBase.Text = dgvArtigo.CurrentRow.Cells("b").Value
        tbCaixa.Text = dgvArtigo.CurrentRow.Cells("cx").Value
        EAN = dgvArtigo.CurrentRow.Cells("CodBarras").Value
        ' The Tag keeps the suggested warehouse code and the Text shows its description.
        cbArmazemDestino.Tag = dgvArtigo.CurrentRow.Cells("ArmazemSugestao").Value
        cbArmazemDestino.Text = dgvArtigo.CurrentRow.Cells("DescArm").Value
        If tbCaixa.Text = "" Then
        Else
            tbQuantidade.Text = Convert.ToDouble(tbCaixa.Text)
        End If
        ' stkAbate starts False. If carregaOrdProdLin returns it as True, the missing-component
        ' warning is shown before the list is hidden.
        Dim stkAbate As Boolean
        stkAbate = False
        carregaOrdProdLin(stkAbate)
        If stkAbate = True Then MsgBox("Stock de Componente em falta!", MsgBoxStyle.Exclamation, Class_SolretorGlobais.tituloMensagem)
        PanelListaArtigos.Visible = False
    End Sub
    ''' <summary>
    ''' Clicking the article box empties it, which triggers the full reset in tbArtigo_TextChanged.
    ''' </summary>
    Private Sub tbArtigo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbArtigo.Click
        tbArtigo.Text = ""
    End Sub

    Private Sub tbQuantidade_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbQuantidade.KeyPress
        Dim asc As Short
        'o KeyAscii que estava no VB6 passou a ser o e.KeyChar
        asc = Microsoft.VisualBasic.Asc(e.KeyChar)
        'valida a tecla
        asc = SoNumeros(asc)
        'se asc retornar 0, a tecla pressionada não é válida
        If asc = 0 Then
            'este comando evitará que o caracter seja impresso no textbox
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Shared by four boxes, so a click on any of them, the quantity box included, clears the lot
    ''' and its shown validity. The keyboard dialog opens modally only when Teclado is set.
    ''' </summary>
    Private Sub tbQuantidade_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbArtigo.MouseClick, tbLote.MouseClick, tbQuantidade.MouseClick, tbQtdCaixas.MouseClick
        tbLote.Text = ""
        lbDataMinValidade.Text = ""

        If Class_SolretorGlobais.Teclado = True Then
            Dim frmK As New FormSolretor2Keyboard
            frmK.ShowDialog()
        Else
        End If
    End Sub

    ''' <summary>
    ''' This only hides the article list and leaves the form open.
    ''' </summary>
    Private Sub btSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSair.Click
        PanelListaArtigos.Visible = False
    End Sub

    ''' <summary>
    ''' Checks the lot and article passed in rather than the text boxes, with Nothing bound as an
    ''' empty string. existe and validade are outputs. When the user declines to create the lot,
    ''' existe is False and validade is left as it was.
    ''' </summary>
    Private Sub VerificaValidadeLote(ByVal lote As String, ByVal artigo As String, ByRef validade As String, ByRef existe As Boolean)
        Dim sValidade As String
        Dim cmd As SqlCommand
        Dim conn As SqlConnection
        conn = New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
        If Not (conn.State = ConnectionState.Closed) Then
        Else
            conn.Open()
        End If

        Dim sql As String
        sql = "select Count(1) from USR_Solretor2_M2005_Lotes where strM2005Lote= @lote and StrM2005CodArtigo= @artigo"
        cmd = New SqlCommand(sql, conn)
        cmd.Parameters.AddWithValue("@lote", If(lote, String.Empty))
        cmd.Parameters.AddWithValue("@artigo", If(artigo, String.Empty))
        Dim Result As Integer = cmd.ExecuteScalar
        ' The connection is closed before any dialog, so it isn't held open while the user
        ' answers.
        conn.Close()
        If Result < 1 Then
            Dim result1 As Object
            result1 = (MessageBox.Show("Artigo/Lote não existe! Pretende Inserir novo lote", "Be- Trace", MessageBoxButtons.YesNo, MessageBoxIcon.Question))
            If result1 = DialogResult.Yes Then
                ' The label is set before the picker. When the picker's text then matches the
                ' label, dtpValidadeLote_ValueChanged exits early instead of querying the lot.
                lbDataMinValidade.Text = ""
                lbDataMinValidade.Text = Date.Now.AddDays(28).ToShortDateString
                dtpValidadeLote.Value = Date.Now.AddDays(28).ToShortDateString
                sValidade = Format(dtpValidadeLote.Value, "")
                ' Both date arguments get the same month-day-year value with a zero time. For a
                ' new lot, that is today plus 28 days.
                objMovLotes.GravaLote(tbLote.Tag, lote, artigo, Format(dtpValidadeLote.Value, "MM-dd-yyyy 00:00:00"), Format(dtpValidadeLote.Value, "MM-dd-yyyy 00:00:00"))
                objMovLotes.ProcuraValidade(artigo, lote, validade)
                existe = True
            Else
                existe = False
            End If
        Else

            objMovLotes.ProcuraValidade(artigo, lote, validade)
            existe = True
        End If
    End Sub

    ''' <summary>
    ''' This guards manual date changes. A value equal to today's short date, or one whose text
    ''' matches the label, is ignored. A lot not yet stored may take any date. An existing lot gets
    ''' a warning and its stored validity back.
    ''' </summary>
    Private Sub dtpValidadeLote_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpValidadeLote.ValueChanged
        Dim sValidade As String
        Dim cmd As SqlCommand
        Dim conn As SqlConnection
        If dtpValidadeLote.Value = Date.Now.ToShortDateString Then

        Else
            If dtpValidadeLote.Text = lbDataMinValidade.Text Then
                Exit Sub
            End If
            sValidade = String.Empty
            conn = New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            If Not (conn.State = ConnectionState.Closed) Then
            Else
                conn.Open()
            End If
            Dim sql As String
            sql = "select Count(1) from USR_Solretor2_M2005_Lotes where strM2005Lote= @lote and StrM2005CodArtigo= @artigo"
            cmd = New SqlCommand(sql, conn)
            cmd.Parameters.AddWithValue("@lote", tbLote.Text)
            cmd.Parameters.AddWithValue("@artigo", tbArtigo.Text)
            Dim Result As Integer = cmd.ExecuteScalar
            conn.Close()
            If Result < 1 Then
                Exit Sub
                'Lote novo, não há problema
            Else
                MsgBox("Não é permitido alterar a data de validade do lote existente!", MsgBoxStyle.Exclamation, Class_SolretorGlobais.tituloMensagem)
                objMovLotes.ProcuraValidade(tbArtigo.Text, tbLote.Text, sValidade)
                lbDataMinValidade.Text = ""
                lbDataMinValidade.Text = sValidade
                ' Restoring the text fires this handler again, but the label already holds the
                ' same value, so the second pass leaves at the label check.
                dtpValidadeLote.Text = sValidade


            End If

        End If
    End Sub

    ''' <summary>
    ''' flagLote comes back True when no row has this lot code for any article, and False when at
    ''' least one row does.
    ''' </summary>
    Private Sub ExisteLote(ByRef flagLote As Boolean)
        Dim txt As String
        Dim cmd As SqlCommand
        Dim conn As SqlConnection
        txt = "select Count(1) from USR_Solretor2_M2005_Lotes where strM2005Lote= @lote"
        conn = New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
        If Not (conn.State = ConnectionState.Closed) Then
        Else
            conn.Open()
        End If

        cmd = New SqlCommand(txt, conn)
        cmd.Parameters.AddWithValue("@lote", tbLote.Text)
        Dim Result As Integer = (cmd.ExecuteScalar)
        conn.Close()

        If Result < 1 Then
            flagLote = True
        Else
            flagLote = False
        End If
    End Sub
    Private Sub GetValidadeLote(ByRef valid As String)
        Dim txt As String
        Dim dr As SqlDataReader
        Dim cmd As SqlCommand
        Dim sValidade As String = String.Empty
        Dim conn As SqlConnection
        conn = New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
        If Not (conn.State = ConnectionState.Closed) Then
        Else
            conn.Open()
        End If
        ' TOP(1) has no ORDER BY, so when several rows share the lot code, which row's date is
        ' returned isn't fixed.
        txt = "select TOP(1) dtmM2005DataValidadeMax   from USR_Solretor2_M2005_Lotes where strM2005Lote= @lote"

        cmd = New SqlCommand(txt, conn)
        cmd.Parameters.AddWithValue("@lote", tbLote.Text)
        dr = cmd.ExecuteReader
        dr.Read()
        valid = dr("dtmM2005DataValidadeMax")
        dr.Close()
        conn.Close()
    End Sub
    ''' <summary>
    ''' flagValidade is only ever set to True here, meaning the user chose to enter the date by
    ''' hand. Resetting it falls to the caller.
    ''' </summary>
    Private Sub ValidarDataNewLote(ByRef flagValidade As Boolean)
        ' CDate parses the picker text, and the check needs a date strictly after Now, so today's
        ' date at midnight falls into the "not allowed" branch.
        If CDate(dtpValidadeLote.Text) > Now Then
            Dim result As Object
            result = (MessageBox.Show("Pretende inserir Validade Lote Atual:'" & dtpValidadeLote.Text & "'?", "Be- Trace", MessageBoxButtons.YesNo, MessageBoxIcon.Question))
            ' Confirming the current future date leaves both the flag and the picker unchanged.
            If result = DialogResult.Yes Then
                Exit Sub
            Else
                Dim result1 As Object
                result1 = (MessageBox.Show("Pretende atribuir Validade Lote Manualmente?", "Be- Trace", MessageBoxButtons.YesNo, MessageBoxIcon.Question))
                If result1 = DialogResult.Yes Then
                    flagValidade = True
                Else
                    ' Declining manual entry falls back to today plus 28 days, with the label
                    ' updated first so the picker's change handler exits early.
                    lbDataMinValidade.Text = ""
                    lbDataMinValidade.Text = Date.Now.AddDays(28).ToShortDateString
                    dtpValidadeLote.Value = Date.Now.AddDays(28).ToShortDateString
                End If
            End If
        Else
            Dim result As Object
            result = (MessageBox.Show("Não é permitido atribuir Validade Lote inferiror ou igual a data atual!Pretende atribuir Validade Lote Manualmente?", "Be- Trace", MessageBoxButtons.YesNo, MessageBoxIcon.Question))
            If result = DialogResult.Yes Then
                flagValidade = True
            Else
                lbDataMinValidade.Text = ""
                lbDataMinValidade.Text = Date.Now.AddDays(28).ToShortDateString
                dtpValidadeLote.Value = Date.Now.AddDays(28).ToShortDateString
            End If
        End If
    End Sub
    ''' <summary>
    ''' The lot is checked when the pointer leaves the box, and an empty lot does nothing.
    ''' </summary>
    Private Sub tbLote_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbLote.MouseLeave
        Dim sValidade As String
        Dim cmd As SqlCommand
        Dim conn As SqlConnection
        If tbLote.Text = "" Then
            Exit Sub
        Else
            sValidade = String.Empty
            conn = New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            If Not (conn.State = ConnectionState.Closed) Then
            Else
                conn.Open()
            End If
            Dim sql As String
            sql = "select Count(1) from USR_Solretor2_M2005_Lotes where strM2005Lote= @lote and StrM2005CodArtigo= @artigo"
            cmd = New SqlCommand(sql, conn)
            cmd.Parameters.AddWithValue("@lote", tbLote.Text)
            cmd.Parameters.AddWithValue("@artigo", tbArtigo.Text)
            Dim Result As Integer = cmd.ExecuteScalar
            conn.Close()
            If Result < 1 Then
                Dim result1 As Object
                result1 = (MessageBox.Show("Artigo/Lote não existe! Pretende Inserir novo lote", "Be- Trace", MessageBoxButtons.YesNo, MessageBoxIcon.Question))
                If result1 = DialogResult.Yes Then
                    ' When the user chose manual entry, the flag is reset so the next check starts
                    ' False, and the lot isn't registered yet.
                    ValidarDataNewLote(flagValidade)
                    If flagValidade = True Then
                        flagValidade = False
                        Exit Sub
                    End If
                    ' This registers the lot with the picker's current date, either the confirmed
                    ' one or today plus 28 days.
                    objMovLotes.GravaLote(tbLote.Tag, tbLote.Text, tbArtigo.Text, Format(dtpValidadeLote.Value, "MM-dd-yyyy 00:00:00"), Format(dtpValidadeLote.Value, "MM-dd-yyyy 00:00:00"))
                    objMovLotes.ProcuraValidade(tbArtigo.Text, tbLote.Text, sValidade)
                    lbDataMinValidade.Text = ""
                    lbDataMinValidade.Text = sValidade
                    ' The text returned by ProcuraValidade is assigned to the picker's Value. The
                    ' label already holds it, so the change handler exits early.
                    dtpValidadeLote.Value = sValidade
                Else
                    ' Declining restores the lot shown in lbSolretorGeralLote.
                    tbLote.Text = lbSolretorGeralLote.Text
                    Exit Sub
                End If
            Else
                ' For an existing lot, the stored validity is shown in the label and picker, with
                ' the label set first for the same reason.
                objMovLotes.ProcuraValidade(tbArtigo.Text, tbLote.Text, sValidade)
                lbDataMinValidade.Text = ""
                lbDataMinValidade.Text = sValidade
                dtpValidadeLote.Value = sValidade
            End If
        End If
    End Sub
#End Region


End Class
