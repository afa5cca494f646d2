Imports System.Management
Imports System.Windows.Forms.DataGridViewCell

Public Class FormSolretorTabMaquina

    Dim objtab As New Obj_Tabelas
    Dim nometab As String = "Maquina"
    Dim nomeColuna As String = "Observações"
    ''' <summary>
    ''' Current one-based record position; 0 means no record has been shown yet.
    ''' </summary>
    Dim numeroLinha As Integer = 0
    Dim obs As String = Nothing

    Private Sub btInicio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInicio.Click
        '
        ' DESCRICAO:Coloca valor informacões apartir do primeiro registo
        ' Data: 15/10/2015
        ' Ultima Alteracao: 15/10/2015
        '
        numeroLinha = 1
        obs = Nothing
        obs = objtab.PrimeiraPosicao(tbId, tbDescricao, nometab, 0)
        tbObs.Text = obs
        MsgBox("Primeiro Registo", MsgBoxStyle.Information)
    End Sub

    Private Sub btPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPrevious.Click
        '
        ' DESCRICAO:Coloca valor informacões apartir do registo anterior
        ' Data: 15/10/2015
        ' Ultima Alteracao: 15/10/2015
        '
        obs = Nothing
        ' Keeps the position at 1 or above; with 0, when no record has been shown yet, only the
        ' message appears.
        If numeroLinha > 1 Then
            numeroLinha = numeroLinha - 1
            obs = objtab.ExibirRegisto(tbId, tbDescricao, tbObs.ToString, numeroLinha, nometab, 0)
            tbObs.Text = obs
        Else
            MsgBox("Primeiro Registo", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNext.Click
        '
        ' DESCRICAO:Coloca valor informacões apartir do proximo registo
        ' Data: 15/10/2015
        ' Ultima Alteracao: 15/10/2015
        '
        Dim total As Integer = 0
        obs = Nothing
        ' An unchanged value from Avancar is treated as the end of the table.
        total = objtab.Avancar(numeroLinha)
        If total <> numeroLinha Then
            numeroLinha = total
            obs = objtab.ExibirRegisto(tbId, tbDescricao, tbObs.ToString, numeroLinha, nometab, 0)
            tbObs.Text = obs
        Else
            MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub btFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFim.Click
        '
        ' DESCRICAO:Coloca valor informacões apartir do ultimo registo
        ' Data: 15/10/2015
        ' Ultima Alteracao: 15/10/2015
        '
        numeroLinha = objtab.Fim
        obs = Nothing
        obs = objtab.ExibirRegisto(tbId, tbDescricao, tbObs.ToString, numeroLinha, nometab, 0)
        tbObs.Text = obs
        MsgBox("Ultimo Registo", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub FormSolretorMaquina_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '
        ' DESCRICAO:Coloca o formulario no ecra como maximizado e carrega toda a tabela
        ' Data: 15/10/2015
        ' Ultima Alteracao: 15/10/2015
        '
        objtab.CarregarLista(dgvMaquina, nometab, "3", nomeColuna, 0)
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click
        '
        ' DESCRICAO:Limpa os campos para uma nova insercao de informacoes
        ' Data: 15/10/2015
        ' Ultima Alteracao: 15/10/2015
        '
        objtab.LimpaForm(tbId, tbDescricao)
        ' LimpaForm receives only tbId and tbDescricao, so the notes box is cleared separately
        ' here and after delete and save.
        tbObs.Text = ""
        tbDescricao.Focus()
    End Sub

    Private Sub btElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btElimina.Click
        '
        ' DESCRICAO:Elimina registo da tabela
        ' Data: 15/10/2015
        ' Ultima Alteracao: 15/10/2015
        '
        Dim resp As Integer
        resp = MessageBox.Show("Deseja Eliminar este Item? ", "Edição Tabelas", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        ' DialogResult.No and vbNo share the value 7, so the integer comparison holds.
        If resp = vbNo Then
            Exit Sub
        End If
        objtab.EliminarRegisto(tbId, nometab)
        objtab.LimpaForm(tbId, tbDescricao)
        tbObs.Text = ""
        ' Reloading makes the deleted row disappear from the grid.
        objtab.CarregarLista(dgvMaquina, nometab, "3", nomeColuna, 0)
    End Sub

    Private Sub btSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSave.Click
        '
        ' DESCRICAO:Metodo utilizado para gravar um novo registo ou actualizar um ja existente
        '           ao verificar se o codido do produto e nothing o metodo cambia de maneira a 
        '           saber que e a saber que e um novo registo
        ' Data: 15/10/2015
        ' Ultima Alteracao: 15/10/2015
        '
        If tbId.Text = Nothing Then
            'insercao de novo registo
            objtab.InserirRegisto(tbDescricao.Text, nometab, tbObs.Text)
        Else
            'update do registo
            objtab.UpDateTable(tbId, tbDescricao, nometab, tbObs.Text)
        End If
        ' Clearing tbId means the next save inserts unless a record is loaded again; tbId is
        ' disabled, so only navigation or the grid can fill it.
        objtab.LimpaForm(tbId, tbDescricao)
        tbObs.Text = ""
        objtab.CarregarLista(dgvMaquina, nometab, "3", nomeColuna, 0)
    End Sub

    Private Sub btSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSair.Click
        '
        ' DESCRICAO:Fecha a janela.
        ' Data: 15/10/2015
        ' Ultima Alteracao: 15/10/2015
        '
        Me.Close()
    End Sub

    Private Sub dgvMaquina_CellClick_1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvMaquina.CellClick
        '
        ' DESCRICAO:Verifica a linha corrente da datagridview e mapeia as informações na tabela
        ' Data: 15/10/2015
        ' Ultima Alteracao: 15/10/2015
        '
        Try
            Dim obs As String = Nothing
            ' The grid must expose a column named "Id"; its value is converted with CInt, so an
            ' empty or non-numeric cell throws and the empty Catch leaves the fields as they were.
            obs = objtab.CarregaGridView(tbId, tbDescricao, tbObs.ToString, CInt(dgvMaquina.CurrentRow.Cells("Id").Value), nometab)
            tbObs.Text = obs

            ' Grid rows are zero-based and numeroLinha is one-based, so the third row (RowIndex 2)
            ' becomes position 3, keeping the navigation buttons in step with the grid.
            numeroLinha = dgvMaquina.Rows.Item(e.RowIndex).Cells(e.ColumnIndex).RowIndex
            numeroLinha = numeroLinha + 1
        Catch ex As Exception

        End Try
    End Sub
    'fim
End Class
