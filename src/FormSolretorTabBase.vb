''' <summary>
''' A Windows form edits the "Base" table through one Obj_Tabelas instance. It lists the rows in
''' dgvBase on load and again after each save or delete. It steps through records with the first,
''' previous, next and last buttons and shows the current record in tbId and tbDescricao.
''' numeroLinha holds the 1-based position that the navigation buttons and grid clicks share.
''' </summary>
Public Class FormSolretorTabBase

    Dim objtab As New Obj_Tabelas
    Dim nometab As String = "Base"
    ''' <summary>
    ''' Starts at 0, so Previous reports the first record until Início, Next, Fim or a grid click
    ''' sets a position.
    ''' </summary>
    Dim numeroLinha As Integer = 0


    Private Sub btInicio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInicio.Click

        numeroLinha = 1
        objtab.PrimeiraPosicao(tbId, tbDescricao, nometab, 0)

        MsgBox("Primeiro Registo", MsgBoxStyle.Information)

    End Sub

    Private Sub btPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPrevious.Click

        If numeroLinha > 1 Then
            numeroLinha = numeroLinha - 1
            objtab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)

        Else
            MsgBox("Primeiro Registo", MsgBoxStyle.Information)

        End If
    End Sub

    Private Sub btNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNext.Click
        Dim retorno As Integer = 0

        ' The code treats an unchanged return value as being at the end, which shows the "last
        ' record" message instead of moving.
        retorno = objtab.Avancar(numeroLinha)

        If retorno <> numeroLinha Then
            numeroLinha = retorno
            objtab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)

        Else
            MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub btFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFim.Click

        numeroLinha = objtab.Fim
        objtab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)
        MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub FormSolretorTabBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        objtab.CarregarLista(dgvBase, nometab, "2", "", 0)
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click
        objtab.LimpaForm(tbId, tbDescricao)
        tbDescricao.Focus()
    End Sub

    Private Sub btElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btElimina.Click
        Dim resposta As Integer

        resposta = MessageBox.Show("Deseja Eliminar este Item? ", "Edição Tabelas", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

        ' MessageBox.Show returns a DialogResult, and the test works because DialogResult.No and
        ' MsgBoxResult.No share the value 7.
        If resposta = MsgBoxResult.No Then
            Exit Sub
        End If

        objtab.EliminarRegisto(tbId, nometab)
        objtab.LimpaForm(tbId, tbDescricao)

        objtab.CarregarLista(dgvBase, nometab, "2", "", 0)
    End Sub

    Private Sub btSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSave.Click

        ' An empty Id, as left by Novo or by clearing after a save, inserts a new row; otherwise
        ' the shown record is updated.
        If tbId.Text = vbNullString Then
            Dim tabela As String = nometab
            objtab.InserirRegisto(tbDescricao.Text, tabela, "")

        Else

            objtab.UpDateTable(tbId, tbDescricao, nometab, "")

        End If
        objtab.LimpaForm(tbId, tbDescricao)
        objtab.CarregarLista(dgvBase, nometab, "2", "", 0)

    End Sub

    Private Sub btSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSair.Click
        Me.Close()
    End Sub

    Private Sub dgvBase_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBase.CellClick

        ' Errors are swallowed, so a header click with RowIndex -1 leaves numeroLinha at its old
        ' value.
        Try
            objtab.CarregaGridView(tbId, tbDescricao, "", dgvBase.CurrentRow.Cells("id").Value, nometab)
            ' Converts the 0-based row index to the 1-based position; clicking the third row gives
            ' 3.
            numeroLinha = dgvBase.Rows(e.RowIndex).Cells(e.ColumnIndex).RowIndex + 1
        Catch ex As Exception

        End Try

    End Sub
End Class
