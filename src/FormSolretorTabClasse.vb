''' <summary>
''' Edits the records of the table named "Classe" through a single Obj_Tabelas helper, showing them
''' in a grid and in id, description and class-interval text boxes. The navigation buttons keep a
''' 1-based row position in numeroLinha, fetch the record at that position, and write the returned
''' interval string into its own text box. Save, delete and new clear the fields, and save and
''' delete also reload the grid so it matches the table. Clicking a grid row loads that record and
''' sets numeroLinha so navigation continues from it.
''' </summary>
Public Class FormSolretorTabClasse

    ''' <summary>
    ''' One helper instance serves every handler, so any state it keeps between calls is shared by
    ''' navigation, editing and grid loading.
    ''' </summary>
    Dim objtab As New Obj_Tabelas
    Dim nometab As String = "Classe"
    Dim nomeColuna As String = "Intervalo Classe"
    ''' <summary>
    ''' Nothing assigned to an Integer gives 0, so the position starts at 0 until a button or grid
    ''' click sets it.
    ''' </summary>
    Dim numeroLinha As Integer = Nothing
    Dim obs As String = Nothing

    Private Sub btInicio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInicio.Click
        ' Resetting to 1 makes Previous stop here and Next advance from the first row.
        numeroLinha = 1
        obs = Nothing
        obs = objtab.PrimeiraPosicao(tbId, tbDescricao, nometab, 0)
        tbIntervaloClasse.Text = obs
        MsgBox("Primeiro Registo", MsgBoxStyle.Information)
    End Sub

    Private Sub btPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPrevious.Click
        obs = Nothing
        ' Keeps the position at 1 or above; at row 1 only the message is shown.
        If numeroLinha > 1 Then
            numeroLinha = numeroLinha - 1
            obs = objtab.ExibirRegisto(tbId, tbDescricao, tbIntervaloClasse.ToString, numeroLinha, nometab, 0)
            tbIntervaloClasse.Text = obs
        Else
            MsgBox("Primeiro Registo", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNext.Click
        Dim ultimo As Integer = 0
        obs = Nothing
        ' When Avancar returns the same position, the end is reached: at row 5 of 5 it gives 5 and
        ' the message shows instead of a record.
        ultimo = objtab.Avancar(numeroLinha)
        If ultimo <> numeroLinha Then
            numeroLinha = ultimo
            obs = objtab.ExibirRegisto(tbId, tbDescricao, tbIntervaloClasse.ToString, numeroLinha, nometab, 0)
            tbIntervaloClasse.Text = obs
        Else
            MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub btFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFim.Click
        obs = Nothing
        ' Taking the position from the helper lets a later Previous step back from the last row.
        numeroLinha = objtab.Fim()
        obs = objtab.ExibirRegisto(tbId, tbDescricao, tbIntervaloClasse.ToString, numeroLinha, nometab, 0)
        tbIntervaloClasse.Text = obs
        MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub FormSolretorClasse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objtab.CarregarLista(dgvClasse, nometab, "3", nomeColuna, 0)
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click
        objtab.LimpaForm(tbId, tbDescricao)
        tbIntervaloClasse.Text = ""
        tbDescricao.Focus()
    End Sub

    Private Sub btElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btElimina.Click
        Dim opc As Integer = MessageBox.Show("Deseja Eliminar este Item? ", "Edição Tabelas", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        ' Any answer other than No goes on to delete.
        If opc = vbNo Then
            Exit Sub
        Else
            objtab.EliminarRegisto(tbId, nometab)
            objtab.LimpaForm(tbId, tbDescricao)
            tbIntervaloClasse.Text = ""
            objtab.CarregarLista(dgvClasse, nometab, "3", nomeColuna, 0)
        End If
    End Sub

    Private Sub btSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSave.Click
        ' An empty id means the fields describe a new record to insert; otherwise the record with
        ' that id is updated.
        If tbId.Text = Nothing Then
            Dim tabela As String = nometab
            objtab.InserirRegisto(tbDescricao.Text, tabela, tbIntervaloClasse.Text)
        Else
            objtab.UpDateTable(tbId, tbDescricao, nometab, tbIntervaloClasse.Text)
        End If
        objtab.LimpaForm(tbId, tbDescricao)
        tbIntervaloClasse.Text = ""
        objtab.CarregarLista(dgvClasse, nometab, "3", nomeColuna, 0)
    End Sub

    Private Sub btSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSair.Click
        Close()
    End Sub

    Private Sub dgvClasse_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvClasse.CellClick
        Try
            ' This local hides the field of the same name, so the field keeps its earlier value.
            Dim obs As String = Nothing
            obs = objtab.CarregaGridView(tbId, tbDescricao, tbIntervaloClasse.ToString, CInt(dgvClasse.CurrentRow.Cells("Id").Value), nometab)
            tbIntervaloClasse.Text = obs
            ' Grid rows are 0-based, so adding 1 gives the form's position: the third row becomes
            ' 3.
            numeroLinha = dgvClasse.Rows.Item(e.RowIndex).Cells(e.ColumnIndex).RowIndex + 1
        Catch ex As Exception

        End Try
    End Sub
End Class
