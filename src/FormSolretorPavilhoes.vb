''' <summary>
''' Maintains the records of the "Pavilhao" table through a grid and two text boxes, passing each
''' data operation in this class to one Obj_Tabelas instance. The 1-based row position in
''' numeroLinha is moved by the navigation buttons and set by a grid click, and ExibirRegisto shows
''' the record at that position. Save inserts when the id box is empty and updates otherwise; save
''' and delete then clear the boxes and reload the grid.
''' </summary>
Public Class FormSolretorPavilhoes

    Dim objTab As New Obj_Tabelas
    ''' <summary>
    ''' Stays 0 until a navigation button or grid click sets a position.
    ''' </summary>
    Dim numeroLinha As Integer = 0
    Dim nometab As String = "Pavilhao"

    Private Sub btInicio_Click(sender As System.Object, e As System.EventArgs) Handles btInicio.Click
        numeroLinha = 1
        objTab.PrimeiraPosicao(tbId, tbDescricao, nometab, 0)
        MsgBox("Primeiro Registo", MsgBoxStyle.Information)
    End Sub

    Private Sub btPrevious_Click(sender As System.Object, e As System.EventArgs) Handles btPrevious.Click
        ' Both 0 and 1 count as the first record, so the position never goes below 1.
        If numeroLinha <= 1 Then
            MsgBox("Primeiro Registo", MsgBoxStyle.Information)
        Else
            numeroLinha = numeroLinha - 1
            objTab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)
        End If
    End Sub

    Private Sub btNext_Click(sender As System.Object, e As System.EventArgs) Handles btNext.Click

        Dim lin As Integer = 0
        lin = objTab.Avancar(numeroLinha)
        ' Avancar returning the unchanged position means there is no next row, so the current
        ' record stays shown.
        If lin = numeroLinha Then
            MsgBox("Ultimo Registo", vbExclamation)
            Exit Sub
        Else
            numeroLinha = lin
            objTab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)
        End If

    End Sub

    Private Sub btFim_Click(sender As System.Object, e As System.EventArgs) Handles btFim.Click
        ' Fim supplies the last row's position, so Previous can step back from there.
        numeroLinha = objTab.Fim()
        objTab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)
        MsgBox("Ultimo Registo", vbExclamation)
    End Sub

    Private Sub FormSolretorPavilhoes_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        objTab.CarregarLista(dgvPavilhao, "Pavilhao", "2", "", 0)
        Me.WindowState = FormWindowState.Maximized

    End Sub

    Private Sub btNovo_Click(sender As Object, e As EventArgs) Handles btNovo.Click
        objTab.LimpaForm(tbId, tbDescricao)
        tbDescricao.Focus()
    End Sub

    Private Sub btEliminar_Click(sender As Object, e As EventArgs) Handles btEliminar.Click

        Dim message As Integer
        message = MessageBox.Show("Deseja Eliminar este Item? ", "Edição Tabelas", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        ' Only an explicit No cancels; Yes goes on to delete.
        If message = vbNo Then
        Else
            objTab.EliminarRegisto(tbId, nometab)
            objTab.LimpaForm(tbId, tbDescricao)
            objTab.CarregarLista(dgvPavilhao, nometab, "2", "", 0)
        End If

    End Sub

    Private Sub btSave_Click(sender As Object, e As EventArgs) Handles btSave.Click
        ' In VB a String compared to Nothing is also equal when it is "", so an empty id box means
        ' a new record.
        If tbId.Text = Nothing Then
            objTab.InserirRegisto(tbDescricao.Text, nometab, "")
        Else
            objTab.UpDateTable(tbId, tbDescricao, nometab, "")
        End If
        objTab.LimpaForm(tbId, tbDescricao)
        objTab.CarregarLista(dgvPavilhao, "Pavilhao", "2", "", 0)
    End Sub

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        Me.Close()
    End Sub

    Private Sub dgvPavilhao_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvPavilhao.CellClick
        Try
            objTab.CarregaGridView(tbId, tbDescricao, "", dgvPavilhao.CurrentRow.Cells("id").Value, nometab)
            ' Turns the 0-based grid row into the 1-based position, so clicking row index 2 sets
            ' numeroLinha to 3. A header click gives RowIndex -1, so Rows.Item throws and the
            ' catch leaves numeroLinha unchanged.
            numeroLinha = dgvPavilhao.Rows.Item(e.RowIndex).Cells(e.ColumnIndex).RowIndex + 1
        Catch ex As Exception

        End Try
    End Sub
End Class
