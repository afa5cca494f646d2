''' <summary>
''' Form for browsing and editing records of the "Caixa" table through an Obj_Tabelas helper. A grid
''' lists the rows, and two text boxes hold the id and description of one record. The navigation
''' buttons move a 1-based row position, numeroLinha, which grid clicks also set. Each save or
''' delete clears the boxes and reloads the grid.
''' </summary>
Public Class FormSolretorTabCaixa

    Dim objtab As New Obj_Tabelas
    Dim nometab As String = "Caixa"
    ''' <summary>
    ''' Holds the 1-based position of the record on display, and stays 0 until a navigation button
    ''' or a grid click sets it.
    ''' </summary>
    Dim numeroLinha As Integer = 0

    Private Sub btInicio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInicio.Click
        numeroLinha = 1
        objtab.PrimeiraPosicao(tbId, tbDescricao, nometab, 0)
        MsgBox("Primeiro Registo", MsgBoxStyle.Information)
    End Sub

    Private Sub btPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPrevious.Click

        ' This guard keeps the position from dropping below 1.
        If numeroLinha > 1 Then
            numeroLinha -= 1
            objtab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)
        Else
            MsgBox("Primeiro Registo", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNext.Click
        Dim linha As Integer = 0
        ' Avancar returns the next position. An unchanged value is how the end of the records is
        ' detected.
        linha = objtab.Avancar(numeroLinha)
        If linha <> numeroLinha Then
            numeroLinha = linha
            objtab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)
        Else
            MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub btFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFim.Click

        ' Fim supplies the last position, which is then shown.
        numeroLinha = objtab.Fim()
        objtab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)
        MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub FormSolretorTabCaixa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objtab.CarregarLista(dgvCaixa, nometab, "2", "", 0)
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click
        objtab.LimpaForm(tbId, tbDescricao)
        tbDescricao.Focus()
    End Sub

    Private Sub btElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btElimina.Click
        Dim result As Integer
        result = MessageBox.Show("Deseja Eliminar este Item? ", "Edição Tabelas", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If result = DialogResult.No Then
            Exit Sub 'sair do prog
        End If

        ' Deletion runs only after the user answers Yes. The grid is then reloaded so the removed
        ' row disappears.
        objtab.EliminarRegisto(tbId, nometab)
        objtab.LimpaForm(tbId, tbDescricao)
        objtab.CarregarLista(dgvCaixa, nometab, "2", "", 0)
    End Sub

    Private Sub btSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSave.Click
        'Verificar se existe registo com este ID
        If tbId.Text = Nothing Then
            'Inserir Registo
            Dim stri As String = nometab
            ' An empty id, as left by btNovo, means a new record to insert. A filled id, from the
            ' grid or navigation, updates that record instead.
            objtab.InserirRegisto(tbDescricao.Text, stri, "")
        Else
            'Update Registo
            objtab.UpDateTable(tbId, tbDescricao, nometab, "")
        End If
        'Limpa Form
        objtab.LimpaForm(tbId, tbDescricao)
        objtab.CarregarLista(dgvCaixa, nometab, "2", "", 0)
    End Sub

    Private Sub btSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSair.Click
        Me.Close()
    End Sub

    Private Sub dgvCaixa_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCaixa.CellClick
        ' Any exception is caught and ignored, so a header click (row index -1) or a failed lookup
        ' shows no error.
        Try
            objtab.CarregaGridView(tbId, tbDescricao, "", CInt(dgvCaixa.CurrentRow.Cells("id").Value), nometab)

            ' Converts the 0-based row index to a 1-based position, so row index 2 gives 3 and
            ' Previous/Next continue from the clicked record.
            numeroLinha = dgvCaixa.Rows(e.RowIndex).Cells(e.ColumnIndex).RowIndex + 1
        Catch ex As Exception

        End Try

    End Sub
End Class
