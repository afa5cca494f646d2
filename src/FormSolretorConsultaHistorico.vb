' Shows history records from a database view in a grid, filtered by action, module, user, a start
' date and an optional SSCC text. On load the three filter combo boxes are filled from lookup
' tables, and each list starts with an empty entry that means "any value". Button2 runs the search
' and refills the grid. Clicking a grid row copies that row's SSCC back into the text box, so the
' next search narrows to it. Each query opens its own SqlConnection and moves the progress bar on
' FormSolretor0Principal through 20, 30 and 100, then back to 0.
Imports System.Data.SqlClient

Public Class FormSolretorConsultaHistorico

    Private Sub FormSolretorConsultaHistorico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized

        ' The combo lists are filled before any search can run, and each loader leaves the shared
        ' progress bar at 0 when it ends.
        CarregaAccoes()
        CarregaModulos()
        CarregaUsers()

    End Sub

    ''' <summary>
    ''' Builds one of three SELECTs from the filter controls, runs it and fills
    ''' DataGridViewHistorico with one row per record, ordered by registration time.
    ''' </summary>
    Private Sub CarregaHistorico()

        Dim varAccao As String

        ' Empty text, including the blank first item added by the loaders, becomes "%", which LIKE
        ' matches against any non-null value. Typed text without wildcards matches only the exact
        ' value.
        If ComboBoxSolretorAcoes.Text = "" Then
            varAccao = "%"
        Else
            varAccao = ComboBoxSolretorAcoes.Text
        End If

        Dim varModulo As String
        If ComboBoxSolretorModulos.Text = "" Then
            varModulo = "%"
        Else
            varModulo = ComboBoxSolretorModulos.Text
        End If

        Dim varUSer As String
        If ComboBoxSolretorUser.Text = "" Then
            varUSer = "%"
        Else
            varUSer = ComboBoxSolretorUser.Text
        End If


        Dim varData As String

        ' The date is sent as zero-padded year.month.day text, and DataRegStr is compared with >=
        ' as text rather than as a date. The time part of the picker is dropped.
        varData = Format(DateTimePicker1.Value, "yyyy.MM.dd")

        Dim strquery0 As String

        ' Three query shapes. With no SSCC there is no SSCC condition. Text shorter than 9
        ' characters, such as "12345", is compared for equality with the integer column
        ' intM2021IdSSCC. Text of 9 or more characters goes through LIKE on strM2003IA_00_SSCC.
        ' Short text that SQL Server cannot convert to an integer makes the query throw, and the
        ' empty Catch below leaves the grid empty.
        If TextBoxSolretorSSCC.Text = "" Then
            strquery0 = "SELECT [intM2021IdSSCC],[strM2003IA_00_SSCC],[str2021DescricaoAcao],[strM2021Posto],[strM2021Versao],[strT2010Descrição],[dtmM2021Registo],[strM2021user] FROM [USR_Talnozo_View_ConsultaHistorico] WHERE ([str2021DescricaoAcao] Like @Accao) AND ([strT2010Descrição] Like @Modulo) AND ([strM2021user] Like @User AND [DataRegStr] >= @Data) ORDER BY [dtmM2021Registo]"
        Else
            If Len(TextBoxSolretorSSCC.Text) < 9 Then
                strquery0 = "SELECT [intM2021IdSSCC],[strM2003IA_00_SSCC],[str2021DescricaoAcao],[strM2021Posto],[strM2021Versao],[strT2010Descrição],[dtmM2021Registo],[strM2021user] FROM [USR_Talnozo_View_ConsultaHistorico] WHERE ([intM2021IdSSCC] = @SSCC) AND ([str2021DescricaoAcao] Like @Accao) AND ([strT2010Descrição] Like @Modulo) AND ([strM2021user] Like @User AND [DataRegStr] >= @Data) ORDER BY [dtmM2021Registo]"
            Else

                strquery0 = "SELECT [intM2021IdSSCC],[strM2003IA_00_SSCC],[str2021DescricaoAcao],[strM2021Posto],[strM2021Versao],[strT2010Descrição],[dtmM2021Registo],[strM2021user] FROM [USR_Talnozo_View_ConsultaHistorico] WHERE ([strM2003IA_00_SSCC] Like @SSCC) AND ([str2021DescricaoAcao] Like @Accao) AND ([strT2010Descrição] Like @Modulo) AND ([strM2021user] Like @User AND [DataRegStr] >= @Data) ORDER BY [dtmM2021Registo]"

            End If

        End If

        Try

            ' The grid is cleared before connecting, so a failed query leaves it empty rather than
            ' showing the old results.
            DataGridViewHistorico.Rows.Clear()

            Dim DbConn As New SqlConnection(Class_SolretorGlobais.conecçao)
            DbConn.Open()

            FormSolretor0Principal.ToolStripProgressBar1.Value = 20

            Dim Dbcomm0 As New SqlCommand(strquery0, DbConn)
            ' @SSCC is added in every case, including the first query shape, which does not
            ' reference it.
            Dbcomm0.Parameters.AddWithValue("@SSCC", TextBoxSolretorSSCC.Text)
            Dbcomm0.Parameters.AddWithValue("@Accao", varAccao)
            Dbcomm0.Parameters.AddWithValue("@Modulo", varModulo)
            Dbcomm0.Parameters.AddWithValue("@User", varUSer)
            Dbcomm0.Parameters.AddWithValue("@Data", varData)
            Dim Dbread0 As SqlDataReader = Dbcomm0.ExecuteReader()

            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            ' The outer loop walks every result set through NextResult, and the inner loop reads
            ' every row of the current one.
            If Dbread0.HasRows Then
                Do
                    Do While Dbread0.Read

                        Dim StrSSCC As String = String.Empty
                        Dim StrAcao As String = String.Empty
                        Dim StrPosto As String = String.Empty
                        Dim StrVersao As String = String.Empty
                        Dim StrModulo As String = String.Empty
                        Dim StrData As String = String.Empty
                        Dim StrUtilizador As String = String.Empty

                        ' Each column is read in its own Try. A DBNull value cannot be cast to
                        ' String, so it becomes "" instead of dropping the whole row.
                        Try
                            StrSSCC = Dbread0("strM2003IA_00_SSCC")
                        Catch ex As Exception
                            StrSSCC = ""
                        End Try

                        Try
                            StrAcao = Dbread0("str2021DescricaoAcao")
                        Catch ex As Exception
                            StrAcao = ""
                        End Try

                        Try
                            StrPosto = Dbread0("strM2021Posto")
                        Catch ex As Exception
                            StrPosto = ""
                        End Try

                        Try
                            StrVersao = Dbread0("strM2021Versao")
                        Catch ex As Exception
                            StrVersao = ""
                        End Try

                        Try
                            StrModulo = Dbread0("strT2010Descrição")
                        Catch ex As Exception
                            StrModulo = ""
                        End Try


                        Try
                            ' ToString formats the date with the current culture. A DBNull here
                            ' gives "" without throwing.
                            StrData = Dbread0("dtmM2021Registo").ToString
                        Catch ex As Exception
                            StrData = ""
                        End Try

                        Try
                            StrUtilizador = Dbread0("strM2021user")
                        Catch ex As Exception
                            StrUtilizador = ""
                        End Try
                        ' The array order must match the grid's column order. intM2021IdSSCC is
                        ' selected but never shown.
                        DataGridViewHistorico.Rows.Add(New Object() {StrSSCC, StrAcao, StrPosto, StrVersao, StrModulo, StrData, StrUtilizador})

                    Loop
                Loop While Dbread0.NextResult
            End If
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            Dbread0.Close()
            DbConn.Close()


        Catch ex As Exception

        End Try

        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the action list from USR_Solretor2_T2021_TiposAcoes with a leading "" entry. A null
    ''' description is added as "".
    ''' </summary>
    Private Sub CarregaAccoes()

        Try

            ComboBoxSolretorAcoes.Items.Clear()
            ComboBoxSolretorAcoes.Items.Add("")
            Dim DbConn As New SqlConnection(Class_SolretorGlobais.conecçao)
            DbConn.Open()

            FormSolretor0Principal.ToolStripProgressBar1.Value = 20

            ' There is no ORDER BY, so the actions appear in whatever order the server returns
            ' them.
            Dim Dbcomm0 As New SqlCommand("SELECT [str2021DescricaoAcao] FROM [USR_Solretor2_T2021_TiposAcoes]", DbConn)
            Dim Dbread0 As SqlDataReader = Dbcomm0.ExecuteReader()

            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            If Dbread0.HasRows Then
                Do
                    Do While Dbread0.Read
                        Dim StrAcao As String = String.Empty
                        Try
                            StrAcao = Dbread0("str2021DescricaoAcao")
                        Catch ex As Exception
                        End Try
                        ComboBoxSolretorAcoes.Items.Add(StrAcao)
                    Loop
                Loop While Dbread0.NextResult
            End If
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            Dbread0.Close()
            DbConn.Close()


        Catch ex As Exception

        End Try

        FormSolretor0Principal.ToolStripProgressBar1.Value = 0

    End Sub

    ''' <summary>
    ''' Rebuilds the module list with a leading "" entry. The items are sorted by strT2010Codigo,
    ''' not by the description that is shown.
    ''' </summary>
    Private Sub CarregaModulos()

        Try

            ComboBoxSolretorModulos.Items.Clear()
            ComboBoxSolretorModulos.Items.Add("")
            Dim DbConn As New SqlConnection(Class_SolretorGlobais.conecçao)
            DbConn.Open()

            FormSolretor0Principal.ToolStripProgressBar1.Value = 20

            Dim Dbcomm0 As New SqlCommand("SELECT [strT2010Descrição] FROM [USR_Solretor2_T2010_ModulosRastreio] ORDER BY [strT2010Codigo] ASC", DbConn)
            Dim Dbread0 As SqlDataReader = Dbcomm0.ExecuteReader()

            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            If Dbread0.HasRows Then
                Do
                    Do While Dbread0.Read
                        Dim StrModulo As String = String.Empty
                        Try
                            StrModulo = Dbread0("strT2010Descrição")
                        Catch ex As Exception
                        End Try
                        ComboBoxSolretorModulos.Items.Add(StrModulo)

                    Loop
                Loop While Dbread0.NextResult
            End If
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            Dbread0.Close()
            DbConn.Close()


        Catch ex As Exception

        End Try

        FormSolretor0Principal.ToolStripProgressBar1.Value = 0

    End Sub

    Private Sub CarregaUsers()

        Try

            ComboBoxSolretorUser.Items.Clear()
            ComboBoxSolretorUser.Items.Add("")
            ' Logins are read over the conecçaolog connection string, not conecçao, so this list
            ' can come from a different database than the history view.
            Dim DbConn As New SqlConnection(Class_SolretorGlobais.conecçaolog)
            DbConn.Open()

            FormSolretor0Principal.ToolStripProgressBar1.Value = 20

            Dim Dbcomm0 As New SqlCommand("SELECT [StrT1001Login] FROM [USR_Solretor2_T1001Utilizadores] ORDER BY [StrT1001Login] ASC", DbConn)
            Dim Dbread0 As SqlDataReader = Dbcomm0.ExecuteReader()

            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            If Dbread0.HasRows Then
                Do
                    Do While Dbread0.Read
                        Dim StrUser As String = String.Empty
                        Try
                            StrUser = Dbread0("StrT1001Login")
                        Catch ex As Exception
                        End Try
                        ComboBoxSolretorUser.Items.Add(StrUser)

                    Loop
                Loop While Dbread0.NextResult
            End If
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            Dbread0.Close()
            DbConn.Close()


        Catch ex As Exception

        End Try

        FormSolretor0Principal.ToolStripProgressBar1.Value = 0

    End Sub

    ''' <summary>
    ''' Any single click empties the box, including the clicks that come before a double-click and a
    ''' click after a grid row has filled it.
    ''' </summary>
    Private Sub TextBoxSolretorSSCC_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorSSCC.MouseClick
        TextBoxSolretorSSCC.Text = ""
    End Sub

    Private Sub TextBoxSolretorSSCC_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorSSCC.MouseDoubleClick


        ' The on-screen keyboard opens only when Class_SolretorGlobais.Teclado is set.
        If Class_SolretorGlobais.Teclado Then
            ' The keyboard form is shown modally, and this handler reads nothing back from it.
            Dim formTeclado As New FormSolretor2Keyboard
            formTeclado.ShowDialog()
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Button2 is the only place that runs the history search.
        CarregaHistorico()

    End Sub

    Private Sub DataGridViewHistorico_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewHistorico.CellClick

        ' A RowIndex of -1 is the column header row, so it is ignored.
        If e.RowIndex < 0 Then
        Else
            ' The value comes from the grid column named "SSCC", which holds the
            ' strM2003IA_00_SSCC text. On the next search its length decides between the LIKE
            ' condition and the integer-id condition.
            TextBoxSolretorSSCC.Text = DataGridViewHistorico.Rows.Item(e.RowIndex).Cells("SSCC").Value
        End If
    End Sub

End Class
