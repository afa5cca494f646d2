''' <summary>
''' Form for browsing and editing the "Categoria" table one record at a time, with an Obj_Tabelas
''' helper doing the reading and writing. Each display call fills tbId and tbDescricao and returns
''' the observations text, which the form then puts into tbObs. numeroLinha holds the 1-based
''' position of the shown record. It is set by the first, last, previous and next buttons and by
''' clicking a grid row, and it is the starting point for the next step. Saving inserts when tbId is
''' empty and updates otherwise. Both save and delete clear the fields and reload the grid.
''' </summary>
Public Class FormSolretorTabCategoria

    Dim objtab As New Obj_Tabelas
    Dim nometab As String = "Categoria"
    Dim nomeColuna As String = "Observações"
    ''' <summary>
    ''' Starts at 0, meaning no record is shown yet, so Previous only shows its message until a
    ''' record has been loaded.
    ''' </summary>
    Dim numeroLinha As Integer = 0
    Dim obs As String = Nothing

    'Buscar o 1ºregisto da tabela 
    Private Sub btInicio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInicio.Click

        'exibe na textbox os 2 elementos da 1º linha

        numeroLinha = 1
        obs = Nothing
        obs = objtab.PrimeiraPosicao(tbId, tbDescricao, nometab, 0)
        tbObs.Text = obs
        MsgBox("Primeiro Registo", MsgBoxStyle.Information)
        Exit Sub

    End Sub
    'buscar o registo anterior 
    Private Sub btPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPrevious.Click

        obs = Nothing
        
        ' Keeps the position at 1 or above; at 1, or at 0 before anything is shown, only the
        ' message appears.
        If numeroLinha > 1 Then

            numeroLinha = numeroLinha - 1

            obs = objtab.ExibirRegisto(tbId, tbDescricao, tbObs.ToString, numeroLinha, nometab, 0)

            tbObs.Text = obs
        Else
            MsgBox("Primeiro Registo", MsgBoxStyle.Information)
            Exit Sub
        End If

    End Sub
    'buscar o registo seguinte 
    Private Sub btNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNext.Click

        Dim resultado As Integer = 0
        obs = Nothing
        resultado = objtab.Avancar(numeroLinha)
        ' A value from Avancar equal to the current position is taken as the end of the table, so
        ' the position and fields stay unchanged.
        If resultado <> numeroLinha Then
            numeroLinha = resultado
            obs = objtab.ExibirRegisto(tbId, tbDescricao, tbObs.ToString, numeroLinha, nometab, 0)
            tbObs.Text = obs
        Else
            MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)
        End If
    End Sub
    'Buscar o ultimo registo da tabela 
    Private Sub btFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFim.Click
        ' The last position becomes current so that Previous can step back from it.
        numeroLinha = objtab.Fim()
        obs = Nothing
        obs = objtab.ExibirRegisto(tbId, tbDescricao, tbObs.ToString, numeroLinha, nometab, 0)
        tbObs.Text = obs
        MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)

    End Sub
    ' form para preencher com o conteudo da tabela
    Private Sub FormSolretorCategoria_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the grid as soon as the form opens, so rows can be picked at once.
        objtab.CarregarLista(dgvCategoria, nometab, "3", nomeColuna, 0)
        Me.WindowState = FormWindowState.Maximized
    End Sub
    ' limpa o form
    Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click
        objtab.LimpaForm(tbId, tbDescricao)
        tbObs.Text = ""
        tbDescricao.Focus()
    End Sub
    Private Sub btElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btElimina.Click
        Dim PodeEliminar As Integer

        ' Confirmação da eliminação
        PodeEliminar = MessageBox.Show("Deseja Eliminar este Item? ", "Edição Tabelas", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        ' 7 is the numeric value of DialogResult.No, so answering No leaves the record in place.
        If PodeEliminar = 7 Then
            Exit Sub
        Else
            objtab.EliminarRegisto(tbId, nometab)
            objtab.LimpaForm(tbId, tbDescricao)
            tbObs.Text = ""
            objtab.CarregarLista(dgvCategoria, nometab, "3", nomeColuna, 0)
        End If
    End Sub
    ' verifica se é um registo novo
    Private Sub btSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSave.Click
        ' An empty Id means the record has not been stored yet.
        If tbId.Text = "" Then ' novo registo

            'tabela
            Dim tabela As String = nometab


            'Inserir os dados na tabela
            objtab.InserirRegisto(tbDescricao.Text, tabela, tbObs.Text)
        Else 'actualizar registo
            objtab.UpDateTable(tbId, tbDescricao, nometab, tbObs.Text)
        End If

        ' Clearing and reloading after either branch keeps the grid in step with the table.
        objtab.LimpaForm(tbId, tbDescricao)
        tbObs.Text = ""
        objtab.CarregarLista(dgvCategoria, nometab, "3", nomeColuna, 0)

    End Sub
    'Fechar form
    Private Sub btSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSair.Click
        Me.Close()
    End Sub
    'obter a linha que seleccionamos na datagrid e visualiza os dados na form
    Private Sub dgvCategoria_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCategoria.CellClick
        Try
            Dim descricaoresultado As String = Nothing

            ' The record is found by the Id cell of the current row; any error here is swallowed
            ' and the fields stay as they were.
            descricaoresultado = objtab.CarregaGridView(tbId, tbDescricao, tbObs.ToString, CInt(dgvCategoria.CurrentRow.Cells.Item("Id").Value), nometab)

            tbObs.Text = descricaoresultado

            ' Grid rows are 0-based and numeroLinha is 1-based, so clicking row index 2 sets
            ' position 3 for the next step.
            numeroLinha = (dgvCategoria.Rows(e.RowIndex).Cells(e.ColumnIndex).RowIndex) + 1

        Catch ex As Exception
        End Try
    End Sub
End Class
