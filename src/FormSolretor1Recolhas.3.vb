Partial Public Class FormSolretor1Recolhas
    Inherits System.Windows.Forms.Form

    Private Sub FormSolretor1Recolhas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'declara formulario como maximizado
        Me.WindowState = FormWindowState.Maximized
        tbUtilizador.Text = Class_SolretorGlobais.GlobalUtilizador

        cbMaquina.Focus()

    End Sub

    Private Sub btLimpaDados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLimpaDados.Click
        Call LimpaDadosGeral()
        ComboBoxEnableTrue()
    End Sub

    Private Sub btInicioRecolha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInicioRecolha.Click
        'variaveis

        'numero de recolha
        Dim NumRecolha As String
        NumRecolha = String.Empty

        'verifica antes de proseguir, se existe maquina selecionada
        If cbMaquina.Text = "" Then
            MsgBox("Não indicou qual a Maquina de Recolha!", MsgBoxStyle.Exclamation, Class_SolretorGlobais.tituloMensagem)
            Exit Sub
        End If

        ' flag is set once a collection is started or resumed and cleared only after finalizing,
        ' so a second click cannot open another collection while one is in progress.
        If flag = True Then Exit Sub


        'Chama a função para fazer a leitura do RecolhasCab onde n tem DataFim nem DataInicio! 
        'assim garanto que o utilizador não retome uma recolha se esteja está já
        'a decorrer no mesmo momento!, para dê inicio de outra, tenha que a finalizar,
        'Caso Exista alguma recolha não finalizada(DataFim), o botão não deixa o operador retomar
        'posteriormente ter que clicar em finalizar

        Dim NumExisteFinalizar As Integer
        NumExisteFinalizar = 0

        ' Only a return value of 1 stops the start; any other value lets it continue.
        NumExisteFinalizar = VerificaRecolhasNaoFinalizadas()

        If NumExisteFinalizar = 1 Then
            Exit Sub
        End If


        'Verifica se existe um NumRecolha preenchido, se tiver preenchido, sai da função
        'Caso n exista, verifica se o campo data Fim está Vazio, 
        'caso esteja então permite que dê inicio a recolha que foi gravada, e que estava por finalizar

        If tbRecolha.Text = "" Then
            'Verifica se existe recolha iniciada e não finalizada - abre último numero recolha
            NumRecolha = objTri.GetIdRecolhaNaoUsado(NumRecolha, Convert.ToInt32(cbMaquina.Tag))

            ' A non-empty number is a collection started but not finalized for this machine; it is
            ' resumed and its pavilion, start date and machine come from its stored header.
            If NumRecolha <> "" Then
                'caso exista recolha iniciada, e não finalizada, envia resultado para 
                'FormSolretor1Recolhas
                tbRecolha.Text = NumRecolha
                'preenche form com os dados de recolhas_cab
                objTri.GetDadosRecolhasCab(NumRecolha, cbPavilhao, tbDataInicio, cbMaquina)
            Else

                'verifica antes de proseguir, se existe pavilhao selecionado
                If cbPavilhao.Text = "" Then
                    MsgBox("Não indicou qual o Pavilhao da Recolha!", MsgBoxStyle.Exclamation, Class_SolretorGlobais.tituloMensagem)
                    Exit Sub
                End If

                'verifica se existe utilizador
                If tbUtilizador.Text = "" Then
                    MsgBox("Utilizador não foi indicado!", MsgBoxStyle.Exclamation, Class_SolretorGlobais.tituloMensagem)
                    Exit Sub
                End If

                'verifica se existe um LoteDia
                If tbLote.Text = "" Then
                    MsgBox("Não indicou o LoteDia!", MsgBoxStyle.Exclamation, Class_SolretorGlobais.tituloMensagem)
                    Exit Sub
                End If

                'recebe valor de último Id RecolhasCab, para inserção de registo em RecolhasCab
                objTri.IdRecolhas_cab()

                'Devolve Id Recolhas e envia para tbRecolha
                objTri.DevolveIdR_Cab(tbRecolha)
                tbDataInicio.Text = Format(Now, "yyyy-MM-dd HH:mm:ss")
                'atualiza dados em recolhas com a data de Inicio e nome do operador.
                objTri.UpdateDataInicio(tbDataInicio.Text, cbPavilhao.Tag, tbUtilizador.Text, tbRecolha.Text, Convert.ToInt32(cbMaquina.Tag))
            End If
        End If

        'desativar os comboBox de seleção
        cbPavilhao.Enabled = False
        cbMaquina.Enabled = False

        flag = True
    End Sub

    Private Sub btFinalizarRecolha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFinalizarRecolha.Click

        Dim numLinhas As Integer = dgvRecolha_Lin.RowCount 'conta numero de linhas

        ' RowCount counts every grid row, so finalizing needs more than one row; with one row or
        ' none the click does nothing.
        If numLinhas > 1 Then

            If tbRecolha.Text = "" Then
                Exit Sub
            Else
                'variavel criada para guardar valor de mgsbox
                Dim resp As Integer
                resp = 0

                'caixa de mensagens com botões de escolher YES ou NO
                resp = MessageBox.Show("Pretende Finalizar a Recolha?", "Confirmação:", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                ' Compara a resposta da variável, caso tenha sido resposta = 6 quer dizer que foi premido YES
                If resp = 6 Then
                    tbDataFim.Text = Format(Now, "yyMMdd HH:mm:ss")
                    objTri.UpdateFimRecolha(tbDataFim.Text, tbRecolha.Text)
                    ' The summary reads the rows of dgvRecolha_Lin, so it must be built before
                    ' they are cleared below.
                    Call ListarResumoRecolha()
                    'impressora de etiquetas
                    FormSolretor9Etiqueta4.Show()
                    ' The timer only defers the print, and the form is cleared straight after, so
                    ' the summary must already be fully built on FormSolretor9Etiqueta4.
                    TimerPrintResumoRec.Enabled = True

                    'chama subrotina para limpar dados depois de finalizar
                    Call LimpaDadosGeral()
                    dgvRecolha_Lin.Rows.Clear()

                    'ativar os comboBox de seleção
                    Call ComboBoxEnableTrue()
                    tbDataValidade.Text = ""

                    flag = False
                    Exit Sub
                Else
                    Exit Sub
                End If

            End If
        Else
            Exit Sub
        End If


    End Sub

    'Função que ao finalizar uma determinada Recolha, permite ler todas linhas de  dgvRecolha_Lin
    'é chamada na subrotina btFinalizarRecolha_Click
    Private Sub ListarResumoRecolha()

        'iguala campos de data à da Recolha que está a ser finalizada
        FormSolretor9Etiqueta4.lbDataInicio.Text = tbDataInicio.Text
        ' This end time comes from a separate Now call, so it can differ slightly from the one
        ' already saved in tbDataFim.
        FormSolretor9Etiqueta4.lbDataFim.Text = Format(Now, "yyyy-MM-dd HH:mm:ss")
        FormSolretor9Etiqueta4.lbPAvilhao.Text = cbPavilhao.Text
        FormSolretor9Etiqueta4.lbdataemissao.Text = Format(Now, "dd-MM-yyyy")
        Dim IdL As String
        Dim IdIU As String
        Dim IdMov As String
        Dim IdLMov As String
        Dim DataMov As String
        Dim NumLin As String

        'distribui dados da origem por variáveis
        IdL = String.Empty
        IdIU = String.Empty
        IdMov = String.Empty
        IdLMov = String.Empty
        DataMov = String.Empty
        NumLin = String.Empty

        Dim SomaDz As Double = 0
        Dim SomaUni As Double = 0

        ' Each grid column goes into its own FlowLayoutPanel, so each printed line stays aligned
        ' only because every label has the same height of 20.
        For Each row As DataGridViewRow In dgvRecolha_Lin.Rows
            IdL = "" : IdIU = "" : IdMov = "" : IdLMov = "" : DataMov = "" : NumLin = ""
            ' Concatenating a Nothing cell with " -" gives just " -", so empty cells still take up
            ' their slot in the column.
            IdL = row.Cells(0).Value & " -"
            IdIU = row.Cells(1).Value & " -"
            IdMov = row.Cells(3).Value & " -"
            IdLMov = row.Cells(4).Value & " -"
            DataMov = row.Cells(5).Value & " -"
            NumLin = row.Cells(6).Value

            ' Column 5 is both shown and summed as dozens, and column 6 as units. A Nothing cell
            ' adds 0, but text that is not a number throws and stops the summary. For example,
            ' rows with 12 and 3 in column 5 give SomaDz = 15.
            SomaDz += Convert.ToDouble(row.Cells(5).Value)
            SomaUni += Convert.ToDouble(row.Cells(6).Value)

            Dim LblIdLin As New Label()
            LblIdLin.Text = IdL.ToString
            LblIdLin.TextAlign = ContentAlignment.BottomLeft
            LblIdLin.Width = 55
            LblIdLin.Height = 20
            LblIdLin.BackColor = Color.Transparent 'cor do label
            LblIdLin.FlatStyle = FlatStyle.Standard 'estilo do label
            FormSolretor9Etiqueta4.FlowLayoutPanel1.Controls.Add(LblIdLin)

            Dim LblIdIU As New Label()
            LblIdIU.Text = IdIU.ToString
            LblIdIU.TextAlign = ContentAlignment.BottomLeft
            LblIdIU.Width = 95
            LblIdIU.Height = 20
            LblIdIU.BackColor = Color.Transparent 'cor do label
            LblIdIU.FlatStyle = FlatStyle.Standard 'estilo do label
            FormSolretor9Etiqueta4.FlowLayoutPanel2.Controls.Add(LblIdIU)

            Dim LblIdMov As New Label()
            LblIdMov.Text = IdMov.ToString
            LblIdMov.TextAlign = ContentAlignment.BottomLeft
            LblIdMov.Width = 125
            LblIdMov.Height = 20
            LblIdMov.BackColor = Color.Transparent 'cor do label
            LblIdMov.FlatStyle = FlatStyle.Standard 'estilo do label
            FormSolretor9Etiqueta4.FlowLayoutPanel3.Controls.Add(LblIdMov)

            Dim LblIdLMov As New Label()
            LblIdLMov.Text = IdLMov.ToString
            LblIdLMov.TextAlign = ContentAlignment.BottomLeft
            LblIdLMov.Width = 55
            LblIdLMov.Height = 20
            LblIdLMov.BackColor = Color.Transparent 'cor do label
            LblIdLMov.FlatStyle = FlatStyle.Standard 'estilo do label
            FormSolretor9Etiqueta4.FlowLayoutPanel4.Controls.Add(LblIdLMov)

            Dim LblDataMov As New Label()
            LblDataMov.Text = DataMov.ToString
            LblDataMov.TextAlign = ContentAlignment.MiddleCenter
            LblDataMov.Width = 55
            LblDataMov.Height = 20
            LblDataMov.BackColor = Color.Transparent 'cor do label
            LblDataMov.FlatStyle = FlatStyle.Standard 'estilo do label
            FormSolretor9Etiqueta4.FlowLayoutPanel5.Controls.Add(LblDataMov)

            Dim LblNumLin As New Label()
            ' NumLin is Nothing when column 6 is empty; ToString then throws, and the catch leaves
            ' the label blank so the line is still added.
            Try
                LblNumLin.Text = NumLin.ToString
            Catch ex As Exception

            End Try
            LblNumLin.TextAlign = ContentAlignment.MiddleCenter
            LblNumLin.Width = 55
            LblNumLin.Height = 20
            LblNumLin.BackColor = Color.Transparent 'cor do label
            LblNumLin.FlatStyle = FlatStyle.Standard 'estilo do label
            FormSolretor9Etiqueta4.FlowLayoutPanel6.Controls.Add(LblNumLin)

        Next

        ' The Double totals are turned into text using the current culture's number format.
        FormSolretor9Etiqueta4.lbTotalDz.Text = SomaDz
        FormSolretor9Etiqueta4.lbTotalUni.Text = SomaUni

    End Sub

End Class
