' Fills a line-picker dialog with one button per production line and copies the chosen line back
' into this form. Clicking the line text box runs two queries against the production-line table:
' codes starting with E become buttons in the Vidro panel, and codes starting with d become
' buttons in the Pet panel. Each button's colour comes from the first two characters of its code.
' The dialog is then shown modally, and the shared click handler writes the chosen button's Tag
' into the text box and label before closing the dialog.
Imports System.Data.SqlClient
Imports System.Windows.Forms.Application
Imports System.Drawing.Printing

Partial Public Class FormSolretor1ProducaoPesagens


#Region ""
    'LISTAR VALORES CAMPOS NA TABLE
    Private Sub TextBoxSolretorLinha_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorLinha.MouseClick

        ' Both panels are emptied before they are rebuilt, so opening the list again does not add
        ' a second set of buttons.
        FormListaLinhasProd.FlowLayoutPanelSolretorPet.Controls.Clear()
        FormListaLinhasProd.FlowLayoutPanelSolretorVidro.Controls.Clear()
        Try
            Dim ConexaoTipoDoc As New SqlConnection(conecçao)
            FormSolretor2TiposDocumento.FlowLayoutPanelSolretorTiposDocumento.Controls.Clear()
            ConexaoTipoDoc.Open()
            ' The main form's progress bar goes to 20 after connecting, 30 after the query and 100
            ' when the buttons are built, and is reset to 0 once the dialog closes.
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20
            ' Sorting by button code makes the flow panel lay out the buttons in code order.
            Dim CommandTipoDoc As New SqlCommand("select intT2008idLinha, strT2008CodBotao,strT2008Abreviatura, strT2008Descricao from USR_Solretor2_T2008_LinhasDeProducao  where strT2008CodBotao like 'E%' order by strT2008CodBotao", ConexaoTipoDoc)
            Dim TipoDocDataReader As SqlDataReader = CommandTipoDoc.ExecuteReader()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30

            ' The outer loop moves through each result set the reader returns, and the inner loop
            ' builds one button per row.
            Do
                Do While TipoDocDataReader.Read()
                    Dim linha As String = String.Empty
                    Dim linha1 As String = String.Empty
                    Dim Num As String = String.Empty
                    ' Every pass through this loop assigns the same three values from the current
                    ' row, so after it ends they hold that row's abbreviation, its two-line
                    ' caption and its code prefix.
                    For intC = 0 To TipoDocDataReader.FieldCount - 1
                        linha = TipoDocDataReader("strT2008Abreviatura")
                        linha1 = TipoDocDataReader("strT2008Abreviatura") & vbNewLine & TipoDocDataReader("strT2008Descricao")
                        ' The first two characters of the code choose the colour, so code E10
                        ' gives E1 and gets LightSeaGreen.
                        Num = Microsoft.VisualBasic.Left(TipoDocDataReader("strT2008CodBotao"), 2)
                    Next
                    Dim botao As New Button
                    ' The Tag holds only the abbreviation, and respondebotoesLista reads it back,
                    ' while Text also shows the description under it.
                    botao.Tag = linha
                    botao.Text = linha1
                    botao.Width = 140
                    botao.Height = 40
                    ' A prefix outside E1 to E9 matches no case and leaves the button in its
                    ' default colour.
                    Select Case Num
                        Case "E1"
                            botao.BackColor = Color.LightSeaGreen
                        Case "E2"
                            botao.BackColor = Color.LightSalmon
                        Case "E3"
                            botao.BackColor = Color.LightBlue
                        Case "E4"
                            botao.BackColor = Color.LightCoral
                        Case "E5"
                            botao.BackColor = Color.LightCyan
                        Case "E6"
                            botao.BackColor = Color.LightGoldenrodYellow
                        Case "E7"
                            botao.BackColor = Color.LightGray
                        Case "E8"
                            botao.BackColor = Color.LightGreen
                        Case "E9"
                            botao.BackColor = Color.LightPink
                    End Select

                    botao.FlatAppearance.BorderSize = 0
                    botao.FlatStyle = FlatStyle.Popup

                    ' Lines whose code starts with E go into the Vidro panel.
                    FormListaLinhasProd.FlowLayoutPanelSolretorVidro.Controls.Add(botao)

                    ' All buttons share one handler, which tells them apart by the sender.
                    AddHandler botao.Click, AddressOf respondebotoesLista    'Adiciona manipulador de eventos
                Loop
            Loop While TipoDocDataReader.NextResult()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            TipoDocDataReader.Close()
            ConexaoTipoDoc.Close()
        Catch ex As Exception

        End Try

        ' This second block has its own Try, so the Pet buttons are still loaded if the first
        ' query throws.
        Try
            Dim ConexaoTipoDoc As New SqlConnection(conecçao)
            FormSolretor2TiposDocumento.FlowLayoutPanelSolretorTiposDocumento.Controls.Clear()
            ConexaoTipoDoc.Open()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20
            ' Codes starting with d are selected here, and they are coloured by the D1 to D9 cases
            ' below.
            Dim CommandTipoDoc As New SqlCommand("select intT2008idLinha,strT2008CodBotao, strT2008Abreviatura, strT2008Descricao from USR_Solretor2_T2008_LinhasDeProducao  where strT2008CodBotao like 'd%' ORDER BY strT2008CodBotao", ConexaoTipoDoc)
            Dim TipoDocDataReader As SqlDataReader = CommandTipoDoc.ExecuteReader()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30

            Do
                Do While TipoDocDataReader.Read()
                    Dim linha As String = String.Empty
                    Dim linha1 As String = String.Empty
                    Dim Num As String = String.Empty
                    For intC = 0 To TipoDocDataReader.FieldCount - 1
                        linha = TipoDocDataReader("strT2008Abreviatura")
                        linha1 = TipoDocDataReader("strT2008Abreviatura") & vbNewLine & TipoDocDataReader("strT2008Descricao")
                        Num = Microsoft.VisualBasic.Left(TipoDocDataReader("strT2008CodBotao"), 2)
                    Next
                    Dim botao As New Button
                    botao.Tag = linha
                    botao.Text = linha1
                    botao.Width = 140
                    botao.Height = 40
                    Select Case Num
                        Case "D1"
                            botao.BackColor = Color.LightSkyBlue
                        Case "D2"
                            botao.BackColor = Color.LightSlateGray
                        Case "D3"
                            botao.BackColor = Color.LightSteelBlue
                        Case "D4"
                            botao.BackColor = Color.LightYellow
                        Case "D5"
                            botao.BackColor = Color.Lime
                        Case "D6"
                            botao.BackColor = Color.LimeGreen
                        Case "D7"
                            botao.BackColor = Color.Linen
                        Case "D8"
                            botao.BackColor = Color.Magenta
                        Case "D9"
                            botao.BackColor = Color.MediumAquamarine
                    End Select

                    botao.FlatAppearance.BorderSize = 0
                    botao.FlatStyle = FlatStyle.Popup

                    ' Lines from this query go into the Pet panel.
                    FormListaLinhasProd.FlowLayoutPanelSolretorPet.Controls.Add(botao)

                    AddHandler botao.Click, AddressOf respondebotoesLista
                Loop
            Loop While TipoDocDataReader.NextResult()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            TipoDocDataReader.Close()
            ConexaoTipoDoc.Close()
        Catch ex As Exception

        End Try

        FormListaLinhasProd.Text = "Lista de Linhas Produção"
        ' ShowDialog blocks until the list form closes, either when a line button is clicked or
        ' when the user dismisses it.
        FormListaLinhasProd.ShowDialog()
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0

    End Sub

    'TERMINAR FORMLISTA AO CLICAR EM VIDRO OU PET
    Private Sub respondebotoesLista(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The cast relies on this handler being attached only to the line buttons built above.
        Dim botao As Button = DirectCast(sender, Button)

        ' Both the text box and the header label receive the chosen line's abbreviation.
        TextBoxSolretorLinha.Text = botao.Tag

        LabelSolretorGeralLinhaProducao.Text = botao.Tag
        ' Closing the list ends the ShowDialog call in the mouse-click handler, which then resets
        ' the progress bar.
        FormListaLinhasProd.Close()
    End Sub
#End Region


End Class
