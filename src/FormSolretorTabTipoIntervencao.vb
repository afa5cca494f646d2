''' <summary>
''' Browses and edits the "TipoIntervencao" table through one Obj_Tabelas helper, passing the table
''' name to every call. The first, previous, next and last buttons share numeroLinha, a 1-based
''' record position, with the grid click handler, so navigation continues from whichever row was
''' last shown or clicked. Loading the form fills the grid. Saving and deleting clear the fields and
''' reload the grid.
''' </summary>
Public Class FormSolretorTabTipoIntervencao

    Dim objTab As New Obj_Tabelas
    Dim nometab As String = "TipoIntervencao"
    ''' <summary>
    ''' Stays 0 until a navigation button or grid click sets a position.
    ''' </summary>
    Dim numeroLinha As Integer = 0

    Private Sub btInicio_Click(sender As System.Object, e As System.EventArgs) Handles btInicio.Click
        numeroLinha = 1
        Call objTab.PrimeiraPosicao(tbId, tbDescricao, nometab, 0)
        MsgBox("Primeiro Registo", MsgBoxStyle.Information)
    End Sub

    Private Sub btPrevious_Click(sender As System.Object, e As System.EventArgs) Handles btPrevious.Click
        ' Keeps the position at 1 or above; at position 1 only the message is shown.
        If (numeroLinha > 1) Then
            numeroLinha = numeroLinha - 1
            Call objTab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)
        Else
            MsgBox("Primeiro Registo", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btNext_Click(sender As System.Object, e As System.EventArgs) Handles btNext.Click


        Dim nextPosicao As Integer = 0
        ' If Avancar returns the current position unchanged, that counts as the end of the records
        ' and numeroLinha is kept.
        nextPosicao = objTab.Avancar(numeroLinha)
        If Not (nextPosicao = numeroLinha) Then
            numeroLinha = nextPosicao
            Call objTab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)
        Else
            MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub btFim_Click(sender As System.Object, e As System.EventArgs) Handles btFim.Click
        ' The value returned by Fim becomes the current position, so Previous steps back from the
        ' last record.
        numeroLinha = objTab.Fim()
        Call objTab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)
        MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub FormSolretorTabTipoIntervencao_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call objTab.CarregarLista(dgvTipoIntervencoes, nometab, "2", "", 0)

        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub btNovoRegisto_Click(sender As System.Object, e As System.EventArgs) Handles btNovoRegisto.Click
        Call objTab.LimpaForm(tbId, tbDescricao)
        tbDescricao.Focus()
    End Sub

    Private Sub btGravar_Click(sender As System.Object, e As System.EventArgs) Handles btGravar.Click
        ' An empty Id, as left by the New button, means an insert. Otherwise the record is updated
        ' by its Id.
        If tbId.Text = Nothing Then
            Dim ntab As String = nometab
            Call objTab.InserirRegisto(tbDescricao.Text, ntab, "")
        Else
            Call objTab.UpDateTable(tbId, tbDescricao, nometab, "")
        End If

        Call objTab.LimpaForm(tbId, tbDescricao)

        ' numeroLinha is not reset here, so navigation continues from the old position against the
        ' reloaded list.
        Call objTab.CarregarLista(dgvTipoIntervencoes, nometab, "2", "", 0)
    End Sub

    Private Sub btSair_Click(sender As System.Object, e As System.EventArgs) Handles btSair.Click

        Me.Close()
    End Sub

    Private Sub btEliminar_Click(sender As System.Object, e As System.EventArgs) Handles btEliminar.Click
        Dim opcao As Integer
        opcao = MessageBox.Show("Deseja Eliminar este Item? ", "Edição Tabelas", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        ' Only an explicit No cancels; Yes deletes the record and refreshes the grid.
        If (opcao = Windows.Forms.DialogResult.No) Then
            Return
        Else
            Call objTab.EliminarRegisto(tbId, nometab)
            Call objTab.LimpaForm(tbId, tbDescricao)
            Call objTab.CarregarLista(dgvTipoIntervencoes, nometab, "2", "", 0)
        End If

    End Sub

    Private Sub dgvTipoIntervemcoes_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvTipoIntervencoes.CellClick
        ' If CurrentRow is Nothing, or a header click gives RowIndex -1, the call throws and the
        ' click is ignored.
        Try
            Call objTab.CarregaGridView(tbId, tbDescricao, "", CInt(dgvTipoIntervencoes.CurrentRow.Cells("Id").Value), nometab)
            ' Converts the zero-based grid row to the 1-based position, so the third row (index 2)
            ' becomes 3.
            numeroLinha = dgvTipoIntervencoes.Rows(e.RowIndex).Cells(e.ColumnIndex).RowIndex + 1
        Catch ex As Exception

        End Try
    End Sub
End Class
