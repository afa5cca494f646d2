' This partial form class runs a daily triage screen. It bolds every delivery date found in the
' order calendar view on MonthCalendar1, and selecting a date clears the product inputs and has
' objTriagem fill the day total, the order grid and the statistics grid. A text search fills
' dgvArtigo with matching articles. Clicking the machine box opens a modal list of machine
' buttons; picking one stores the machine name and id on tbArmazemMaquina and builds that
' machine's line buttons. The date handling depends on the shared fields primeiraVez and flag, and
' on conn being closed before it is reopened.
Imports System.Data.Sql
Imports System.Data.SqlClient

Partial Public Class FormSolretor1Triagens
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the quantity boxes and then bolds the order dates, which also runs the first date
    ''' selection.
    ''' </summary>
    Private Sub FormSolretor1Triagens_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        WindowState = FormWindowState.Maximized
        tbQtdFalta.Text = ""
        tbQtdProduzida.Text = ""
        tbQtdProduzir.Text = ""


        BoldDatesOfOrders()

    End Sub
    ''' <summary>
    ''' Reads one row per DataEntrega, since the query groups on it, and sends those dates to
    ''' BoldedDates. It then fires the date-selection logic directly. Any exception is swallowed, so
    ''' a failed query leaves the calendar unchanged.
    ''' </summary>
    Private Sub BoldDatesOfOrders()
        Try

            Dim DataEND As String
            Dim DOM1 As DateTime = dataAtual
            DataEND = (Format(DOM1.AddMonths(1), "yyyy-MM-dd"))

            Dim cmd As SqlCommand
            Dim reader As SqlDataReader

            Dim s1 As String = "Select DataEntrega, SUM([Qtd.Unid])as TotalUnid, SUM([Qtd.Dz]) as TotalDz from USR_SOLRETOR2PRI_View_ListarEncomendas_Calendario group by DataEntrega"

            cmd = New SqlCommand(s1, conn)
            ' Closing first lets Open succeed even if conn was left open elsewhere, because
            ' opening an already open SqlConnection throws.
            conn.Close()
            conn.Open()
            Dim d As New List(Of Date)

            reader = cmd.ExecuteReader

            While (reader.Read())
                d.Add(CDate(reader("DataEntrega")))
            End While

            reader.Close()
            conn.Close()

            MonthCalendar1.BoldedDates = d.ToArray()
            ' Passes Nothing for the event args. The handler only reads e.Start when flag is True;
            ' with flag False it uses today's date.
            MonthCalendar1_DateSelected(Nothing, Nothing)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Every call clears the article, product and combo inputs, but the data only reloads when
    ''' primeiraVez is not 1. Trace from the start with flag False: the first call loads today, then
    ''' sets flag True and primeiraVez to 1. The next call, for example from Button1, only resets
    ''' primeiraVez to 0. After that, a user click loads e.Start.
    ''' </summary>
    Private Sub MonthCalendar1_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        Me.LimpaArtigo()
        Me.LimpaCaract_Produto()
        Me.LimpaCombobox()
        tbQuantidade.Clear()

        lbInformativa.Visible = True

        If primeiraVez = 1 Then
            primeiraVez = 0
        Else

            FormSolretor0Principal.ToolStripProgressBar1.Value = 20

            Dim dataClic As DateTime
            If flag = True Then
                dataClic = e.Start
            Else
                dataClic = DateTime.Now.Date
                flag = True
                primeiraVez = 1
            End If
            dgvEncOriginouTotalByArtigo.Rows.Clear()

            ' objTriagem and DataAuxiliar receive the month-first string. DataAuxiliar1 is parsed
            ' from a day-first string by CDate, which uses the current culture, so for 5 March the
            ' text passed is "05-03-yyyy".
            Dim dataString As String = Format(dataClic, "MM-dd-yyyy")

            DataAuxiliar = dataString
            DataAuxiliar1 = CDate(Format(dataClic, "dd-MM-yyyy"))

            ' The progress bar steps through 30, 50, 70 and 100 as each query finishes. Errors are
            ' swallowed, and the bar is always reset to 0 afterwards.
            Try
                FormSolretor0Principal.ToolStripProgressBar1.Value = 30
                objTriagem.TotalDia(tbTotalDia, dataString)
                FormSolretor0Principal.ToolStripProgressBar1.Value = 50
                objTriagem.EncomendaHoje(dgvListaArtigosProducao, dataString)
                FormSolretor0Principal.ToolStripProgressBar1.Value = 70
                objTriagem.QueryDgvEstatisticaHoje(dgvEstatistica, dataString)
                TabControl1.SelectTab(0)
                FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            Catch ex As Exception

            End Try
            FormSolretor0Principal.ToolStripProgressBar1.Value = 0
        End If
    End Sub

    Private Sub btProcuraArtigo_Click(sender As System.Object, e As System.EventArgs) Handles btProcuraArtigo.Click
        Dim refArtigo, descArtigo, Categoria, Classe, Base, Caixa As String
        Dim ArmazemSugestao As String
        Dim DescArm As String
        Dim CodBarras As String
        ' The panel is hidden for empty input, but the query still runs. In that case LIKE '%' +
        ' '' + '%' matches every article with a non-null Artigo.
        If tbArtigo.TextLength = 0 Then
            PanelListaArtigos.Visible = False
        Else
            PanelListaArtigos.Visible = True
        End If

        Try

            ' The parameter is wrapped in wildcards, so typing "AB" matches any article code
            ' containing AB.
            Dim myQueryProcuraArtigo As String = "select Artigo, Descricao, cat, cl, b, cx, CodBarras, ArmazemSugestao, DescArm from USR_Solretor2PRI_View_ConsultaArtigoTriagem " &
                                                " where  (Artigo LIKE N'%' + @Artigo + N'%')"

            ' Rebuilding the columns on each search also discards the rows from the previous
            ' search.
            dgvArtigo.Columns.Clear()
            dgvArtigo.Columns.Add("Artigo", "Artigo")
            dgvArtigo.Columns.Add("CodBarras", "EAN")
            dgvArtigo.Columns.Add("Descricao", "Descrição")
            dgvArtigo.Columns.Add("cat", "Categoria")
            dgvArtigo.Columns.Add("cl", "Classe")
            dgvArtigo.Columns.Add("b", "Base")
            dgvArtigo.Columns.Add("cx", "Caixa")
            dgvArtigo.Columns.Add("ArmazemSugestao", "ArmId")
            dgvArtigo.Columns.Add("DescArm", "DescArm")

            dgvArtigo.Columns.Item("Artigo").Width = 100
            dgvArtigo.Columns.Item("CodBarras").Width = 100
            dgvArtigo.Columns.Item("Descricao").Width = 350
            dgvArtigo.Columns.Item("cat").Width = 60
            dgvArtigo.Columns.Item("cl").Width = 50
            dgvArtigo.Columns.Item("b").Width = 60
            dgvArtigo.Columns.Item("cx").Width = 50
            dgvArtigo.Columns.Item("ArmazemSugestao").Width = 50
            dgvArtigo.Columns.Item("DescArm").Width = 50

            ' The warehouse columns stay in the grid as hidden data for the selected row, but the
            ' user never sees them.
            dgvArtigo.Columns.Item("ArmazemSugestao").Visible = False
            dgvArtigo.Columns.Item("DescArm").Visible = False

            Dim Conn As New SqlConnection(Class_SolretorGlobais.conecçao)

            Dim myCommand As New SqlCommand(myQueryProcuraArtigo, Conn)
            myCommand.Parameters.AddWithValue("@Artigo", tbArtigo.Text)
            Conn.Open()
            Dim reader As SqlDataReader = myCommand.ExecuteReader()
            Do While reader.Read()

                ' Each field is read in its own Try because converting a DB null to String throws.
                ' When a read fails, CodBarras falls back to "0" and the other fields fall back to
                ' an empty string.
                Try
                    refArtigo = reader("Artigo")
                Catch ex As Exception

                End Try
                Try
                    CodBarras = reader("CodBarras")

                Catch ex As Exception
                    CodBarras = "0"
                End Try
                Try
                    descArtigo = reader("Descricao")

                Catch ex As Exception
                    descArtigo = ""
                End Try
                Try
                    Categoria = reader("cat")

                Catch ex As Exception
                    Categoria = ""
                End Try
                Try
                    Classe = reader("cl")

                Catch ex As Exception
                    Classe = ""
                End Try
                Try
                    Base = reader("b")

                Catch ex As Exception
                    Base = ""
                End Try
                Try
                    Caixa = reader("cx")
                Catch ex As Exception
                    Caixa = ""
                End Try

                Try
                    ArmazemSugestao = reader("ArmazemSugestao")
                Catch ex As Exception
                    ArmazemSugestao = ""
                End Try
                Try
                    DescArm = reader("DescArm")
                Catch ex As Exception
                    DescArm = ""
                End Try

                dgvArtigo.Rows.Add(refArtigo, CodBarras, descArtigo, Categoria, Classe, Base, Caixa, ArmazemSugestao, DescArm)
                ' If the grid keeps its trailing new-row placeholder, index Count - 2 is the row
                ' just added.
                dgvArtigo.Rows(dgvArtigo.Rows.Count - 2).DefaultCellStyle.BackColor = Drawing.Color.Bisque

            Loop

            reader.Close()
            Conn.Close()
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Exclamation, Class_SolretorGlobais.tituloMensagem)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the screen by clearing the inputs and re-bolding the dates, which re-runs the date
    ''' selection, and then recomputes the total for dd.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Me.LimpaArtigo()
        Me.LimpaCaract_Produto()
        Me.LimpaCombobox()
        tbQuantidade.Clear()
        BoldDatesOfOrders()
        objTriagem.TotalDia(tbTotalDia, dd)
    End Sub

    Private Sub bt1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Appends the caption of whichever control raised the event to the quantity box.
        tbQuantidade.Text += sender.text
    End Sub

    Private Sub ButtonSolretorSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSolretorSair.Click
        Close()
    End Sub

    ''' <summary>
    ''' Opens a modal picker with one button per machine, in MaquinaId order.
    ''' </summary>
    Private Sub tbArmazemMaquina_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbArmazemMaquina.MouseClick

        Try

            Dim MaquinaList As New List(Of String)
            Dim MaquinaResp As String = Nothing

            Dim Conn As New SqlConnection(Class_SolretorGlobais.conecçao)

            'Limpa flowlayoutpanel antes de mostrar novas listas
            FormSolretor2ListaBotoes2.FlowLayoutPanelSolretorListaBotoes.Controls.Clear()


            ' All descriptions are read and the connection is closed before any buttons are built,
            ' so no connection stays open while the dialog is shown.
            Dim cmd As New SqlCommand("select * from Maquina order by MaquinaId", Conn)
            Conn.Open()
            Dim reader As SqlDataReader = cmd.ExecuteReader()
            Do While reader.Read()
                MaquinaResp = reader("Descricao")
                MaquinaList.Add(MaquinaResp)
            Loop
            reader.Close()
            Conn.Close()

            For Each Maquina In MaquinaList

                Dim b As New Button()
                b.Text = Maquina.ToString
                b.Tag = Maquina.ToString
                b.Width = 80
                b.Height = 60
                b.FlatAppearance.BorderSize = 0
                b.FlatStyle = FlatStyle.Popup
                b.BackColor = Color.Transparent

                FormSolretor2ListaBotoes2.FlowLayoutPanelSolretorListaBotoes.Controls.Add(b)
                ' Each button carries its description in Tag, which RespondeButtonMaquina uses to
                ' look up the id.
                AddHandler b.Click, AddressOf RespondeButtonMaquina

            Next
            FormSolretor2ListaBotoes2.Text = "Lista Maquinas disponiveis"
            FormSolretor2ListaBotoes2.Label1.Text = "Escolha a maquina a usar:"
            ' ShowDialog blocks until RespondeButtonMaquina closes the picker.
            FormSolretor2ListaBotoes2.ShowDialog()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace, MsgBoxStyle.Critical, Class_SolretorGlobais.tituloMensagem)
        End Try

    End Sub
    ''' <summary>
    ''' Resolves the clicked description to its MaquinaId. If no row matches, the id stays 0; if
    ''' several match, the last one read wins.
    ''' </summary>
    Private Sub RespondeButtonMaquina(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim bID As Button = sender
        Dim nomeMaquina As String = ""
        Dim MaquinaId As Integer = 0
        nomeMaquina = bID.Tag
        Try
            Dim Conn As New SqlConnection(Class_SolretorGlobais.conecçao)

            Dim cmd As New SqlCommand("select MaquinaId from Maquina where Descricao=@Descricao", Conn)
            cmd.Parameters.AddWithValue("@Descricao", nomeMaquina)

            Conn.Open()
            Dim reader As SqlDataReader = cmd.ExecuteReader()
            Do While reader.Read()
                MaquinaId = reader("MaquinaId")
            Loop
            reader.Close()
            Conn.Close()

            tbArmazemMaquina.Text = nomeMaquina
            ' CarregaLinha reads the machine id from this Tag, so it must be set before that call.
            tbArmazemMaquina.Tag = MaquinaId
            'Limpa flowlayoutpanel antes de mostrar novas listas
            FlowLayoutPLinha.Controls.Clear()
            CarregaLinha()

        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Exclamation, Class_SolretorGlobais.tituloMensagem)
        End Try

        ' Runs even after an error, so the modal picker always closes and ShowDialog returns.
        FormSolretor2ListaBotoes2.Close()
    End Sub
    ''' <summary>
    ''' Adds one button per line of the machine whose id is in tbArmazemMaquina.Tag. It does not
    ''' clear FlowLayoutPLinha itself, which is why RespondeButtonMaquina clears it first.
    ''' </summary>
    Private Sub CarregaLinha()
        Dim LinhaList As New List(Of String)
        Dim MaquinaId As Integer
        MaquinaId = tbArmazemMaquina.Tag

        Dim Conn As New SqlConnection(Class_SolretorGlobais.conecçao)

        Dim cmd As New SqlCommand("select * from LinhaMaquina where MaquinaId=" & MaquinaId & "", Conn)

        Conn.Open()
        Dim reader As SqlDataReader = cmd.ExecuteReader()
        Do While reader.Read()
            LinhaList.Add(reader("Descricao"))
        Loop
        reader.Close()
        Conn.Close()

        ' Each line button keeps its description in Tag and routes clicks to RespondeClickLinha.
        For Each Linha In LinhaList
            Dim b As New Button()
            b.Text = Linha.ToString
            b.Tag = Linha.ToString
            b.Width = 55
            b.Height = 37
            b.FlatAppearance.BorderSize = 1
            b.FlatAppearance.BorderColor = Color.Cyan
            b.FlatStyle = FlatStyle.Popup
            b.BackColor = Color.Transparent
            FlowLayoutPLinha.Controls.Add(b)
            AddHandler b.Click, AddressOf RespondeClickLinha
        Next

    End Sub
End Class
