''' <summary>
''' Asks the user for a deletion reason and returns it to the caller through the public ok and
''' IdMotivo fields. On load it fills the reason combo box from the reasons table, filtered to
''' U_MG_ClienteForn = 'A', puts a blank "0" entry first, and advances the main form's progress bar.
''' OK validates the choice, stores the code and sets ok to True, while Cancel clears both fields.
''' The caller reads ok and IdMotivo after the form closes.
''' </summary>
Public Class FormSolretor3MotivoEliminacao

    Public ok As Boolean = False
    Public IdMotivo As Integer = 0


    Private Sub FormSolretor3MotivoEliminacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Reset on every load so a reused instance never reports an earlier choice.
        ok = False
        IdMotivo = 0

        'inicializar combobox de motivo
        ComboBoxMotivo.DataSource = Nothing
        ComboBoxMotivo.DisplayMember = "Value"
        ComboBoxMotivo.ValueMember = "Key"

        Try
            Dim oRecordSet As SAPbobsCOM.Recordset
            Dim sql As String


            oRecordSet = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)

            sql = "select code, name " &
                  "from [@XX_MOTIVODEVOLUCAO] where U_MG_ClienteForn = 'A' order by code"

            'barra de progresso
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20

            oRecordSet.DoQuery(sql)

            Dim dic As Dictionary(Of String, String) = New Dictionary(Of String, String)
            ' The placeholder key "0" with empty text is listed first, and OK rejects it.
            dic.Add("0", "")

            'parse no conteudo para pode-lo metr no combo
            Do Until oRecordSet.EoF
                ' A repeated code makes Add throw, and the empty Catch then leaves the combo with
                ' no data.
                dic.Add(oRecordSet.Fields.Item("code").Value, oRecordSet.Fields.Item("name").Value)
                oRecordSet.MoveNext()
            Loop

            'barra de progresso
            FormSolretor0Principal.ToolStripProgressBar1.Value = 50

            ComboBoxMotivo.DataSource = New System.Windows.Forms.BindingSource(dic, Nothing)


            'barra de progresso
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100


        Catch ex As Exception

        End Try

        ' Runs after both success and failure, so the progress bar is always cleared.
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0

    End Sub


    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click

        If ComboBoxMotivo.Text = "" Then
            MsgBox("Selecione o motivo primeiro.")
            Exit Sub

        ElseIf ComboBoxMotivo.SelectedValue.ToString = "0" Then

            MsgBox("Selecione o motivo primeiro.")
            Exit Sub

        ElseIf ComboBoxMotivo.SelectedValue.ToString = "35" Then
            If TextBoxObs.Text = "" Then
                MsgBox("Para o motivo " & ComboBoxMotivo.Text & " é obrigatório preencher o campo observações.", MsgBoxStyle.Exclamation, "Be-Trace")
                Exit Sub
            End If
        End If

        Try
            ' The string key is converted implicitly to Integer. A non-numeric key goes to the
            ' Catch, which closes the form with ok False.
            IdMotivo = ComboBoxMotivo.SelectedValue.ToString
        Catch ex As Exception
            IdMotivo = 0
            ok = False
            MsgBox("Erro ao validar motivo de eliminação." & vbCrLf & "O SSCC não será eliminado, por favor tente novamente.", MsgBoxStyle.Critical, "Be-Trace")
            Me.Close()
            Exit Sub
        End Try


        ok = True
        Me.Close()

    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click

        ' Confirmation is asked only when the combo shows no text, and otherwise Cancel closes at
        ' once.
        If ComboBoxMotivo.Text = "" Then
            Dim resp As Integer = MsgBox("Deseja realmente cancelar a operação?", MsgBoxStyle.YesNo, "Be-Trace")
            If resp = vbNo Then
                Exit Sub
            End If
        End If

        'os restantes casos
        IdMotivo = 0
        ok = False
        Me.Close()

    End Sub
End Class
