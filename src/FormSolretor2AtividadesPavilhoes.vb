''' <summary>
''' A Windows form for recording interventions in pavilions. Users pick an intervention type and a
''' pavilion from combo boxes, type a reason and observations, pick a date on the calendar and save,
''' all through the shared Obj_Triagem object. Each combo list is refilled from its table every time
''' it drops down. Committing a choice looks up that row's id, and saving later reads the id from
''' the combo's Tag. The grid dgvIntervencoes shows records and can be filtered by the two search
''' boxes, and a row must be clicked before deleting so that its IntervencaoId is remembered.
''' </summary>
Public Class FormSolretor2AtividadesPavilhoes

    'Objeto
    Private objTri As Obj_Triagem
    ''' <summary>
    ''' Holds the IntervencaoId of the last clicked grid row for Button4_Click; it stays empty until
    ''' a row is clicked.
    ''' </summary>
    Private Id As String
    Public Sub New()
        objTri = New Obj_Triagem()
        Id = String.Empty
        InitializeComponent()
    End Sub
    Private Sub FormSolretor1AtividadesPavilhoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' Fills the grid with every record when the form opens, before any filter is applied.
        objTri.GetAllRows(dgvIntervencoes)

    End Sub

    Private Sub cbIntervencao_DropDown_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbIntervencao.DropDown
        ' Clearing first keeps the entries from being added again each time the list is opened.
        Me.cbIntervencao.Items.Clear()

        Try
            Dim sql As String = "select  * from TipoIntervencao"
            objTri.CarregarComboBox(sql, Me.cbIntervencao, "")
        Catch ex As Exception
            MsgBox("Erro: " + ex.Message + "" & Chr(10) & "Fonte:" + ex.Source + "" & Chr(10) & "Detalhe:" + ex.StackTrace)
        End Try
    End Sub


    Private Sub cbIntervencao_SelectionChangeCommitted_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbIntervencao.SelectionChangeCommitted
        Dim selection As String = Nothing
        selection = Me.cbIntervencao.SelectedItem
        ' Doubling apostrophes keeps the description inside the SQL literal, so a description
        ' O'Neil is sent as 'O''Neil'. The id column name is passed along, and
        ' ButtonSolretorPrint_Click later reads cbIntervencao.Tag as the type id.
        Dim QueryString As String = "select TipoInterId  from TipoIntervencao where Descricao='" & Replace(selection, "'", "''") & "' "
        objTri.DevolveIdDescricaoCbox(QueryString, Me.cbIntervencao, "TipoInterId")
    End Sub

    Private Sub cbPavilhao_DropDown_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPavilhao.DropDown
        Me.cbPavilhao.Items.Clear()
        Try
            Dim sql As String = "select * from Pavilhao"
            objTri.CarregarComboBox(sql, Me.cbPavilhao, "")
        Catch ex As Exception
            MsgBox("Erro: " + ex.Message + "" & Chr(10) & "Fonte:" + ex.Source + "" & Chr(10) & "Detalhe:" + ex.StackTrace)
        End Try

    End Sub

    Private Sub cbPavilhao_SelectionChangeCommitted_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPavilhao.SelectionChangeCommitted
        Dim selection As String = Nothing
        selection = Me.cbPavilhao.SelectedItem
        ' Same lookup as for the intervention type; ButtonSolretorPrint_Click later reads the
        ' pavilion id from cbPavilhao.Tag.
        Dim QueryString As String = "select PavilhaoId from Pavilhao where Descricao='" + Replace(selection, "'", "''") + "'"
        objTri.DevolveIdDescricaoCbox(QueryString, Me.cbPavilhao, "PavilhaoId")
    End Sub

    Private Sub MpK_Calendar1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MpK_Calendar1.Load
        ' Starts the calendar on the current date.
        Me.MpK_Calendar1.SelectedDate = Today
    End Sub

    Private Sub MpK_Calendar1_SelectedDateChanged(ByVal sender As System.Object, ByVal e As MPK_Calendar.SelectedDateChangedEventArgs) Handles MpK_Calendar1.SelectedDateChanged
        ' The selected date goes through its short string form and back to a Date. It is then
        ' shown month first, so the fifth day of the third month appears as 03-05 followed by the
        ' four-digit year. That label text is what gets saved as the intervention date.
        Dim data As Date = e.SelectedDate.ToShortDateString()
        Dim newData As String = Format$(data, "MM-dd-yyyy")
        lbDataIntervencao.Text = newData
    End Sub

    Private Sub btTabIntervencoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTabIntervencoes.Click
        FormSolretorTabTipoIntervencao.ShowDialog()
    End Sub

    Private Sub ButtonSolretorPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorPrint.Click
        Try
            Dim Result As Integer = 0
            'verificar se os dados introduzidos
            If (Me.cbIntervencao.Text = "" And Me.cbIntervencao.Tag = 0) Then
                MsgBox("Dados Referente ao Tipo de intervenção estão em falta!", MsgBoxStyle.Exclamation, "SOLRETOR2 BE-TRACE")
                Exit Sub
            End If
            If Me.cbPavilhao.Text = "" And Me.cbPavilhao.Tag = 0 Then
                MsgBox("Dados Referente ao Pavilhão estão em falta!", MsgBoxStyle.Exclamation, "SOLRETOR2 BE-TRACE")
                Exit Sub
            End If
            If Me.tbMotivo.Text = "" Then
                MsgBox("Dados Referente ao Motivo da Intervenção estão em falta!", MsgBoxStyle.Exclamation, "SOLRETOR2 BE-TRACE")
                Exit Sub
            End If
            'Check if observações has text
            If Me.tbObs.Text = "" Then
                Dim resp As Integer = 0
                resp = MessageBox.Show("Pretende guardar o registo sem qualquer observação sobre a  intervenção?", "SOLRETOR2 BE_TRACE", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                ' A value of 7 is DialogResult.No, so answering No cancels the save when there are
                ' no observations.
                If resp = 7 Then
                    Exit Sub
                End If

            End If
            'Inserir registo na base de dados
            Result = objTri.InserirIntervencao(Convert.ToInt32(Me.cbIntervencao.Tag), Convert.ToInt32(Me.cbPavilhao.Tag), Me.tbMotivo.Text, Me.lbDataIntervencao.Text, Me.tbObs.Text)
            'Validação inserção
            If Result = 1 Then
                MsgBox("Registo efetuado com sucesso!", MsgBoxStyle.Information, "SOLRETOR2 BE_TRACE")
            Else
                MsgBox("Falhou inserção do Registo!", MsgBoxStyle.Exclamation, "SOLRETOR2 BE_TRACE")
                Exit Sub
            End If
            'Refresh to datagridview on insert on BD
            Call objTri.SearchByPavilion(dgvIntervencoes, Me.cbPavilhao.Text)

            'Limpar campos
            tbObs.Text = ""
            tbMotivo.Text = ""

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call Limpar()
        Call objTri.GetAllRows(dgvIntervencoes)
    End Sub
    Private Sub Limpar()
        Me.cbIntervencao.Text = ""
        Me.cbIntervencao.Tag = ""
        Me.cbPavilhao.Text = ""
        Me.cbPavilhao.Tag = ""
        Me.tbMotivo.Text = ""
        Me.tbObs.Text = ""
    End Sub

    Private Sub tbPesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPesquisa.TextChanged
        Try
            objTri.Pesquisa(dgvIntervencoes, tbPesquisa.Text)
        Catch ex As Exception
            MsgBox("Error: " + ex.Message)
        End Try
    End Sub

    Private Sub ButtonSolretorSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorSair.Click
        Me.Close()
    End Sub

    Private Sub tbPesquisaPavilhao_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPesquisaPavilhao.TextChanged
        Try
            objTri.SearchByPavilion(dgvIntervencoes, tbPesquisaPavilhao.Text)
        Catch ex As Exception
            MsgBox("Error: " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by all four text boxes. When the global Teclado flag is on, it opens the on-screen
    ''' keyboard as a modal dialog.
    ''' </summary>
    Private Sub tbMotivo_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbMotivo.MouseClick, tbPesquisa.MouseClick, tbObs.MouseClick, tbPesquisaPavilhao.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim frmTeclado = New FormSolretor2Keyboard()
            frmTeclado.ShowDialog()
        Else

        End If

    End Sub

    Private Sub dgvIntervencoes_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvIntervencoes.CellClick
        ' Reads the id from the current row, which the cell click has already moved to.
        Id = Me.dgvIntervencoes.CurrentRow.Cells("IntervencaoId").Value
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim s As Integer = MsgBox("Tem a certeza que pretende eliminar o registo?", MsgBoxStyle.YesNo)
        ' The record is deleted and the whole grid reloaded only on Yes, using the Id kept from
        ' the last cell click.
        If s = vbYes Then
            objTri.EliminaRegisto(Id)
            objTri.GetAllRows(dgvIntervencoes)

        Else
            Exit Sub
        End If


    End Sub

    Private Sub tbPesquisa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPesquisa.KeyPress

        ' KeyPress fires before the typed character is inserted, so the box is emptied and then
        ' holds just the new character.
        tbPesquisa.Text = ""
    End Sub

    Private Sub tbPesquisaPavilhao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPesquisaPavilhao.KeyPress

        tbMotivo.Text = ""
    End Sub
End Class
