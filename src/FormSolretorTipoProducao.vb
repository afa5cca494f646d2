''' <summary>
''' Edits the "TipoProducao" table through an Obj_Tabelas helper: the grid lists the records, and
''' tbId and tbDescricao show the record being worked on. The navigation buttons and grid clicks
''' share numeroLinha as the 1-based position of the shown record. Save, delete and new clear the
''' text boxes, and save and delete then reload the grid so it shows the change.
''' </summary>
Public Class FormSolretorTipoProducao

    Dim objTab As New Obj_Tabelas
    Dim nometab As String = "TipoProducao"
    ''' <summary>
    ''' Stays 0 until the first navigation or grid click; Previous only moves while it is above 1.
    ''' </summary>
    Dim numeroLinha As Integer = 0

    Private Sub btInicio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInicio.Click
        ' Set to 1 to match PrimeiraPosicao, so a later Previous reports the first record instead
        ' of moving.
        numeroLinha = 1
        objTab.PrimeiraPosicao(tbId, tbDescricao, nometab, 0)
        MsgBox("Primeiro Registo", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)

    End Sub

    Private Sub btPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPrevious.Click
        If numeroLinha > 1 Then
            numeroLinha -= 1
            objTab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)
        Else
            MsgBox("Primeiro Registo", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
    End Sub

    Private Sub btNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNext.Click
        Dim numLin As Integer = 0
        ' Avancar returns the next position; getting back the same number means there was no next
        ' record.
        numLin = objTab.Avancar(numeroLinha)

        If numLin <> numeroLinha Then
            numeroLinha = numLin
            objTab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)
        Else
            MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        End If
    End Sub

    Private Sub btFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFim.Click
        ' Fim supplies the last position, which is then shown like any other row.
        numeroLinha = objTab.Fim()
        objTab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)
        MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
    End Sub

    Private Sub FormSolretorTipoProducao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objTab.CarregarLista(dgvTipoProducao, nometab, "2", "", 0)
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click
        objTab.LimpaForm(tbId, tbDescricao)
        tbDescricao.Focus()
    End Sub

    Private Sub btEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEliminar.Click
        Dim result1 As Integer = MessageBox.Show("Deseja Eliminar este Item? ", "Edição Tabelas", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        ' Only an explicit No stops the deletion.
        If result1 = DialogResult.No Then
            Exit Sub
        End If
        objTab.EliminarRegisto(tbId, nometab)
        objTab.LimpaForm(tbId, tbDescricao)
        objTab.CarregarLista(dgvTipoProducao, nometab, "2", "", 0)
    End Sub

    Private Sub btGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGuardar.Click
        ' An empty id (in VB "" equals Nothing) means a new record, so only the description is
        ' inserted; otherwise the shown id is updated.
        If tbId.Text = Nothing Then
            Dim tabela As String = nometab
            objTab.InserirRegisto(tbDescricao.Text, tabela, "")
        Else
            objTab.UpDateTable(tbId, tbDescricao, nometab, "")
        End If
        objTab.LimpaForm(tbId, tbDescricao)
        objTab.CarregarLista(dgvTipoProducao, nometab, "2", "", 0)
    End Sub

    Private Sub btSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSair.Click
        Me.Close()
    End Sub

    Private Sub dgvTipoProducao_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvTipoProducao.CellClick
        Try
            ' The record is loaded by the row's "id" cell. Clicking the third row sets numeroLinha
            ' to 3. A header click gives an index of -1, so the lookup throws, the exception is
            ' swallowed and numeroLinha is left unchanged.
            objTab.CarregaGridView(tbId, tbDescricao, "", CType(dgvTipoProducao.CurrentRow.Cells("id").Value, Integer), nometab)
            numeroLinha = dgvTipoProducao.Rows(e.RowIndex).Cells(e.ColumnIndex).RowIndex + 1
        Catch ex As Exception

        End Try
    End Sub


End Class
