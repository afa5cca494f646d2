''' <summary>
''' A Windows form for maintaining the "TipoArtigo" table through an Obj_Tabelas helper. It lists
''' the rows in dgvTipoArtigo and shows one record at a time in tbId and tbDescricao. The navigation
''' buttons change a 1-based position held in numeroLinha and ask the helper to display the record
''' at that position, and a grid click sets the same position. Save inserts a record when tbId is
''' empty and updates it otherwise. Both save and delete clear the fields and reload the grid so the
''' list matches the table.
''' </summary>
Public Class FormSolretorTabTipoArtigo
    Dim objtab As New Obj_Tabelas
    Dim nometab As String = "TipoArtigo"
    ''' <summary>
    ''' Holds the current 1-based record position, which is 0 until the user navigates. Only the
    ''' navigation buttons and grid clicks change it, so saving or deleting leaves it where it was.
    ''' </summary>
    Dim numeroLinha As Integer = 0
    Private Sub btInicio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInicio.Click
        numeroLinha = 1
        objtab.PrimeiraPosicao(tbId, tbDescricao, nometab, 0)
        MsgBox("Primeiro Registo", MsgBoxStyle.Information)
    End Sub

    Private Sub btPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPrevious.Click
        ' Position 1 is the first record, so going back stops here and never reaches 0.
        If numeroLinha > 1 Then
            numeroLinha -= 1
            objtab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)
        Else
            MsgBox("Primeiro Registo", MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub btNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNext.Click
        Dim proximonum As Integer = 0
        ' Avancar returns the next position. If it returns the same value the form is already at
        ' the end: for example, at 5 it returns 5 and the user sees the last-record message.
        proximonum = objtab.Avancar(numeroLinha)
        If proximonum <> numeroLinha Then
            numeroLinha = proximonum
            objtab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)
        Else
            MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub btFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFim.Click
        numeroLinha = objtab.Fim()
        objtab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)
        MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)

    End Sub

    Private Sub FormSolretorTipoArtigo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objtab.CarregarLista(dgvTipoArtigo, nometab, "2", "", 0)
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click
        objtab.LimpaForm(tbId, tbDescricao)
        tbDescricao.Focus()
    End Sub

    Private Sub btElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btElimina.Click
        Dim resposta As Integer = MessageBox.Show("Deseja Eliminar este Item? ", "Edição Tabelas", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        ' 7 is the value of DialogResult.No, so answering No cancels the delete.
        If resposta = 7 Then
            Exit Sub
        End If

        objtab.EliminarRegisto(tbId, nometab)
        objtab.LimpaForm(tbId, tbDescricao)
        objtab.CarregarLista(dgvTipoArtigo, nometab, "2", "", 0)

    End Sub

    Private Sub btSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSave.Click
        ' In VB an empty string equals Nothing, so a blank id is treated as a new record and
        ' inserted.
        If tbId.Text = Nothing Then
            Dim tabela As String = nometab
            objtab.InserirRegisto(tbDescricao.Text, tabela, "")
        Else
            objtab.UpDateTable(tbId, tbDescricao, nometab, "")
        End If
        objtab.LimpaForm(tbId, tbDescricao)
        objtab.CarregarLista(dgvTipoArtigo, nometab, "2", "", 0)
    End Sub

    Private Sub btSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSair.Click
        Me.Close()
    End Sub

    Private Sub dgvTipoArtigo_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvTipoArtigo.CellClick
        Try
            objtab.CarregaGridView(tbId, tbDescricao, "", dgvTipoArtigo.CurrentRow.Cells("id").Value, nometab)

            ' Grid row indexes start at 0 and the position starts at 1, so clicking the third row
            ' (index 2) sets the position to 3. If an exception occurs, the position is left
            ' unchanged.
            numeroLinha = dgvTipoArtigo.Rows(e.RowIndex).Cells(e.ColumnIndex).RowIndex + 1
        Catch ex As Exception

        End Try
    End Sub
End Class
