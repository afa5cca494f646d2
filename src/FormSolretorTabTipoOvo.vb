''' <summary>
''' A Windows form for browsing and editing the "TipoOvo" table through an Obj_Tabelas instance. A
''' grid lists the records, the two text boxes show one record, and buttons move between records,
''' create, save and delete them. numeroLinha holds the 1-based position of the record on show, and
''' navigation buttons and grid clicks keep it current before passing it to ExibirRegisto. After
''' each save or delete, the form clears the text boxes and reloads the grid.
''' </summary>
Public Class FormSolretorTabTipoOvo

    Dim objtab As New Obj_Tabelas   'Classe tabelas
    Dim nometab As String = "TipoOvo"
    ''' <summary>
    ''' 0 means no record has been shown yet, so Previous takes the "first record" branch until a
    ''' position is set.
    ''' </summary>
    Dim numeroLinha As Integer = 0

    Private Sub btInicio_Click(sender As Object, e As EventArgs) Handles btInicio.Click
        numeroLinha = 1

        objtab.PrimeiraPosicao(tbId, tbDescricao, nometab, 0)

        MsgBox("Primeiro Registo", MsgBoxStyle.Information)
    End Sub

    Private Sub btPrevious_Click(sender As Object, e As EventArgs) Handles btPrevious.Click
        If numeroLinha > 1 Then

            numeroLinha -= 1
            objtab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)

        Else

            MsgBox("Primeiro Registo", MsgBoxStyle.Information)

        End If


    End Sub

    Private Sub btNext_Click(sender As Object, e As EventArgs) Handles btNext.Click
        Dim newRow As Integer = 0

        ' Avancar returns the next position, and an unchanged value is taken as the end of the
        ' table.
        newRow = objtab.Avancar(numeroLinha)

        If newRow <> numeroLinha Then
            numeroLinha = newRow
            objtab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)

        Else
            MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)

        End If
    End Sub

    Private Sub btFim_Click(sender As Object, e As EventArgs) Handles btFim.Click
        numeroLinha = objtab.Fim

        objtab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)
        MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)

    End Sub

    Private Sub FormSolretorTipoOvo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        objtab.CarregarLista(dgvTipoOvo, nometab, "2", "", 0)
        Me.WindowState = FormWindowState.Maximized
    End Sub


    Private Sub btNovo_Click(sender As Object, e As EventArgs) Handles btNovo.Click
        objtab.LimpaForm(tbId, tbDescricao)
        tbDescricao.Focus()
    End Sub

    Private Sub btElimina_Click(sender As Object, e As EventArgs) Handles btElimina.Click

        Dim strResposta As Integer

        strResposta = MessageBox.Show("Deseja Eliminar este Item? ", "Edição Tabelas", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

        ' 7 is the numeric value of DialogResult.No, so any other answer goes on to delete.
        If strResposta = 7 Then      'Escolheu não
            Exit Sub
        End If

        objtab.EliminarRegisto(tbId, nometab)

        objtab.LimpaForm(tbId, tbDescricao)
        objtab.CarregarLista(dgvTipoOvo, nometab, "2", "", 0)


    End Sub

    Private Sub btSave_Click(sender As Object, e As EventArgs) Handles btSave.Click

        ' An empty Id means the record has no id yet, so it is inserted; otherwise the row with
        ' that id is updated.
        If tbId.Text = vbNullString Then
            Dim text As String = nometab
            objtab.InserirRegisto(tbDescricao.Text, text, "")
        Else
            objtab.UpDateTable(tbId, tbDescricao, nometab, "")
        End If

        objtab.LimpaForm(tbId, tbDescricao)
        objtab.CarregarLista(dgvTipoOvo, nometab, "2", "", 0)
    End Sub

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        Me.Close()
    End Sub

    Private Sub dgvTipoOvo_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvTipoOvo.CellClick

        Try
            objtab.CarregaGridView(tbId, tbDescricao, "", dgvTipoOvo.CurrentRow.Cells("id").Value(), nometab)
            ' The clicked row index plus one becomes the position, e.g. row 0 gives 1, so Next and
            ' Previous continue from the clicked record.
            numeroLinha = dgvTipoOvo.Rows(e.RowIndex).Cells(e.ColumnIndex).RowIndex + 1
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

End Class
