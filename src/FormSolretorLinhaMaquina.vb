''' <summary>
''' Manages LinhaMaquina records for the machine chosen in cbMaquina, using the tbId and tbDescricao
''' boxes, record navigation buttons and the dgvLinhaMaquina grid. Every data call goes through
''' objTab with nometab as the table and the machine id from cbMaquina.Tag; Convert.ToInt32 turns a
''' Tag of Nothing into 0. numeroLinha holds the 1-based position of the shown record and is shared
''' by the navigation buttons and the grid click. Picking a machine runs DevolveIdDescricaoCbox
''' before the list reloads, so a machine should be chosen before navigating or saving.
''' </summary>
Public Class FormSolretorLinhaMaquina

    Dim objtri As New Obj_Triagem
    Dim objTab As New Obj_Tabelas
    ''' <summary>
    ''' Starts at 0, so Previous only shows the first-record message until another handler sets a
    ''' position.
    ''' </summary>
    Dim numeroLinha As Integer = 0
    Dim nomeColuna As String = "Descrição"
    Dim nometab As String = "LinhaMaquina"

    Private Sub btInicio_Click(sender As System.Object, e As System.EventArgs) Handles btInicio.Click
        numeroLinha = 1
        objTab.PrimeiraPosicao(tbId, tbDescricao, nometab, Convert.ToInt32(cbMaquina.Tag))
        MsgBox("Primeiro Registo", MsgBoxStyle.Information)
    End Sub

    Private Sub btPrevious_Click(sender As System.Object, e As System.EventArgs) Handles btPrevious.Click
        ' Steps back only while above 1, so the position never drops below the first record.
        If numeroLinha > 1 Then
            numeroLinha = numeroLinha - 1
            objTab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, Convert.ToInt32(cbMaquina.Tag))
        Else
            MsgBox("Primeiro Registo", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btNext_Click(sender As System.Object, e As System.EventArgs) Handles btNext.Click
        Dim numero As Integer = 0

        ' Avancar returns the next position; getting the same value back means there is no later
        ' record. For example, at 5 of 5 it returns 5 and the last-record message appears.
        numero = objTab.Avancar(numeroLinha)

        If numero <> numeroLinha Then
            numeroLinha = numero
            objTab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, Convert.ToInt32(cbMaquina.Tag))
        Else
            MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub btFim_Click(sender As System.Object, e As System.EventArgs) Handles btFim.Click
        ' Stores the last position so that Previous can step back from the end.
        numeroLinha = objTab.Fim()
        objTab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, Convert.ToInt32(cbMaquina.Tag))
        MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub FormSolretorLinhaMaquina_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub
    
    Private Sub btNovo_Click(sender As System.Object, e As System.EventArgs) Handles btNovo.Click
        objTab.LimpaForm(tbId, tbDescricao)
        tbDescricao.Focus()
    End Sub

    Private Sub btEliminar_Click(sender As System.Object, e As System.EventArgs) Handles btEliminar.Click
        Dim simNao As Integer
        simNao = MessageBox.Show("Deseja Eliminar este Item? ", "Edição Tabelas", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If simNao = vbNo Then
            Exit Sub
        End If
        objTab.EliminarRegisto(tbId, nometab)
        ' Clears the boxes and reloads the grid so the deleted row no longer shows.
        objTab.LimpaForm(tbId, tbDescricao)
        objTab.CarregarLista(dgvLinhaMaquina, nometab, "2", nomeColuna, Convert.ToInt32(cbMaquina.Tag))
    End Sub

    Private Sub btSave_Click(sender As System.Object, e As System.EventArgs) Handles btSave.Click
        ' An empty tbId, as left by btNovo, means a new row for the chosen machine; otherwise the
        ' shown id is updated.
        If tbId.Text = "" Then
            objTab.InserirRegisto(tbDescricao.Text, nometab, cbMaquina.Tag)

        Else
            objTab.UpDateTable(tbId, tbDescricao, nometab, "")
        End If
        objTab.LimpaForm(tbId, tbDescricao)
        objTab.CarregarLista(dgvLinhaMaquina, nometab, "2", nomeColuna, Convert.ToInt32(cbMaquina.Tag))
    End Sub

    Private Sub btSair_Click(sender As System.Object, e As System.EventArgs) Handles btSair.Click
        Me.Close()
    End Sub

    Private Sub dgvLinhaMaquina_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvLinhaMaquina.CellClick
        Try
            objTab.CarregaGridView(tbId, tbDescricao, "", CInt(dgvLinhaMaquina.CurrentRow.Cells("id").Value), nometab)
            ' Turns the zero-based grid row into the 1-based numeroLinha, so the third row
            ' (RowIndex 2) gives 3. A header click (RowIndex -1) or a missing id throws and leaves
            ' numeroLinha unchanged.
            numeroLinha = dgvLinhaMaquina.Rows(e.RowIndex).Cells(e.ColumnIndex).RowIndex + 1
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub cbMaquina_DropDown(sender As Object, e As System.EventArgs) Handles cbMaquina.DropDown
        ' Items are cleared before reloading so repeated drop-downs don't duplicate entries.
        cbMaquina.Items.Clear()
        objTab.LimpaForm(tbId, tbDescricao)
        Dim strSQL1 As String

        Try
            strSQL1 = "select * from Maquina"
            objtri.CarregarComboBox(strSQL1, cbMaquina, "")

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
            Exit Sub
        End Try
    End Sub

    Private Sub cbMaquina_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cbMaquina.SelectionChangeCommitted
        Dim strId As String = Nothing
        Dim strSQl As String

        strId = cbMaquina.SelectedItem

        ' Doubles single quotes so a description with an apostrophe stays inside the SQL string
        ' literal.
        strSQl = "select MaquinaId  from Maquina where Descricao='" & Replace(strId, "'", "''") & "' "
        objtri.DevolveIdDescricaoCbox(strSQl, cbMaquina, "MaquinaId")
        ' Reloads the grid filtered by the machine id just looked up.
        objTab.CarregarLista(dgvLinhaMaquina, "LinhaMaquina", "2", nomeColuna, Convert.ToInt32(cbMaquina.Tag))

    End Sub


End Class
