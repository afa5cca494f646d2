''' <summary>
''' Windows form for browsing and editing records of the "Produtor" table, with an id box, a
''' description box and a grid. All data access goes through one shared Obj_Tabelas instance, and
''' every call passes it the table name held in nometab. numeroLinha is a 1-based record position
''' shared by the four navigation buttons and the grid click, so each of them moves on from wherever
''' another one left it. Save and delete clear the form and reload the grid, so the grid shows the
''' changed data.
''' </summary>
Public Class FormSolretorProdutor

  Private objtab As New Obj_Tabelas

  Dim nometab As String = "Produtor"
  ''' <summary>
  ''' Stays 0 until a navigation button or a grid click sets a position.
  ''' </summary>
  Dim numeroLinha As Integer = 0

  Private Sub btInicio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInicio.Click

    ' Set to 1 so that Previous and Next step from the first record that is now shown.
    numeroLinha = 1

    objtab.PrimeiraPosicao(tbId, tbDescricao, nometab, 0)
    MsgBox("Primeiro Registo", MsgBoxStyle.Information)

  End Sub

  Private Sub btPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPrevious.Click


    ' Stepping back happens only above 1, so the position never goes below 1; at 0 the button just
    ' shows the message.
    If numeroLinha > 1 Then
      numeroLinha -= 1

      objtab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)

    Else

      MsgBox("Primeiro Registo", MsgBoxStyle.Information)
    End If

  End Sub

  Private Sub btNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNext.Click

    Dim nextPos As Integer = 0

    nextPos = objtab.Avancar(numeroLinha)

    ' An unchanged position from Avancar is treated as the end, e.g. if it is at 5 and returns 5,
    ' the message shows; if it returns 6, record 6 is displayed.
    If nextPos = numeroLinha Then
      MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)

    Else
      numeroLinha = nextPos
      objtab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)

    End If

  End Sub

  Private Sub btFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFim.Click

    ' The position from Fim becomes the start point for later Previous/Next clicks.
    numeroLinha = objtab.Fim()
    objtab.ExibirRegisto(tbId, tbDescricao, "", numeroLinha, nometab, 0)

    MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)
  End Sub

  Private Sub FormSolretorDestinos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    'Carrega grelha
    objtab.CarregarLista(dgvProdutor, nometab, "2", "", 0)

    Me.WindowState = FormWindowState.Maximized

  End Sub

  Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click

    objtab.LimpaForm(tbId, tbDescricao)

    tbDescricao.Focus()

  End Sub

  Private Sub btElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btElimina.Click

    Dim result As Integer = MessageBox.Show("Deseja Eliminar este Item? ", "Edição Tabelas", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

    ' Only an explicit No cancels; any other result deletes the record named by tbId.
    If result = DialogResult.No Then
    Else
      objtab.EliminarRegisto(tbId, nometab)
      objtab.LimpaForm(tbId, tbDescricao)
      'carrega grid
      objtab.CarregarLista(dgvProdutor, nometab, "2", "", 0)

    End If

  End Sub

  Private Sub btSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSave.Click

    'Id vazio->novo Registo
    If tbId.Text = Nothing Then
      Dim nomeCampo As String
      nomeCampo = nometab

      objtab.InserirRegisto(tbDescricao.Text, nomeCampo, "")

    Else
      objtab.UpDateTable(tbId, tbDescricao, nometab, "")

    End If

    objtab.LimpaForm(tbId, tbDescricao)

    'carrega grid
    objtab.CarregarLista(dgvProdutor, nometab, "2", "", 0)


  End Sub

  Private Sub btSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSair.Click

    Me.Close()
  End Sub

  Private Sub dgvProdutor_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvProdutor.CellClick

    ' If either step throws, the exception is discarded and numeroLinha keeps its previous value.
    Try
      objtab.CarregaGridView(tbId, tbDescricao, "", CInt(dgvProdutor.CurrentRow.Cells("id").Value), nometab)
      ' Grid row indexes are 0-based, so +1 converts to the shared position, e.g. clicking the
      ' third row (index 2) sets 3.
      numeroLinha = dgvProdutor.Rows(e.RowIndex).Cells(e.ColumnIndex).RowIndex + 1

    Catch ex As Exception

    End Try

  End Sub
End Class
