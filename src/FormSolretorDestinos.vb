''' <summary>
''' A Windows form for browsing and editing the "Destino" table through an Obj_Tabelas helper. On
''' load it fills the grid and maximises the window. First, previous, next and last buttons move
''' through the records and show the current one in tbId and tbDescricao. The navigation buttons and
''' grid clicks share a 1-based position in numeroLinha. After a save or delete, the form clears the
''' fields and reloads the grid.
''' </summary>
Public Class FormSolretorDestinos
    Dim objtab As New Obj_Tabelas
    Dim nometab As String = "Destino"
    ''' <summary>
    ''' Current 1-based record position; it stays 0 until the user navigates or clicks a grid row.
    ''' </summary>
    Dim numeroLinha As Integer = 0

    Private Sub btInicio_Click(sender As Object, e As EventArgs) Handles btInicio.Click
        numeroLinha = 1
        objtab.PrimeiraPosicao(tbId, tbDescricao, nometab, 0)
        MsgBox("Primeiro Registo", MsgBoxStyle.Information)
    End Sub

    Private Sub btPrevious_Click(sender As Object, e As EventArgs) Handles btPrevious.Click
        If numeroLinha > 1 Then
            numeroLinha = numeroLinha - 1
            objtab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)
        Else
            MsgBox("Primeiro Registo", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btNext_Click(sender As Object, e As EventArgs) Handles btNext.Click
        Dim proximalinha As Integer = 0
        ' If Avancar returns the current position unchanged, the form treats this as the end and
        ' shows a message instead of moving.
        proximalinha = objtab.Avancar(numeroLinha)
        If proximalinha <> numeroLinha Then
            numeroLinha = proximalinha
            objtab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)
        Else
            MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub btFim_Click(sender As Object, e As EventArgs) Handles btFim.Click
        ' Fim supplies the last position, so later Previous clicks step back from there.
        numeroLinha = objtab.Fim()
        objtab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)
        MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub FormSolretorDestinos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objtab.CarregarLista(dgvDestino, nometab, "2", "", 0)
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub btNovo_Click(sender As Object, e As EventArgs) Handles btNovo.Click
        objtab.LimpaForm(tbId, tbDescricao)
        tbDescricao.Focus()
    End Sub

    Private Sub btElimina_Click(sender As Object, e As EventArgs) Handles btElimina.Click
        Dim msg As Integer
        msg = MessageBox.Show("Deseja Eliminar este Item? ", "Edição Tabelas", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        ' 7 is DialogResult.No, so only a Yes answer deletes the record, clears the fields and
        ' reloads the grid.
        If msg = 7 Then
        Else
            objtab.EliminarRegisto(tbId, nometab)
            objtab.LimpaForm(tbId, tbDescricao)
            objtab.CarregarLista(dgvDestino, nometab, "2", "", 0)
        End If
    End Sub

    Private Sub btSave_Click(sender As Object, e As EventArgs) Handles btSave.Click
        ' An empty Id, as left by btNovo, means a new record to insert; otherwise the shown Id is
        ' updated.
        If tbId.Text = Nothing Then
            Dim nome As String = nometab
            objtab.InserirRegisto(tbDescricao.Text, nome, "")
        Else
            objtab.UpDateTable(tbId, tbDescricao, nometab, "")
        End If
        objtab.LimpaForm(tbId, tbDescricao)
        objtab.CarregarLista(dgvDestino, nometab, "2", "", 0)
    End Sub

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        Me.Close()
    End Sub

    Private Sub dgvDestino_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDestino.CellClick
        Try
            ' The record is fetched by the row's "id" value, and the position then follows the
            ' clicked row. Any exception, such as from a header click where RowIndex is -1, is
            ' ignored.
            objtab.CarregaGridView(tbId, tbDescricao, "", CInt(dgvDestino.CurrentRow.Cells("id").Value), nometab)
            numeroLinha = dgvDestino.Rows(e.RowIndex).Cells(e.ColumnIndex).RowIndex + 1
        Catch ex As Exception
        End Try
    End Sub
End Class
