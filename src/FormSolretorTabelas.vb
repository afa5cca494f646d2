' A form that lists either articles or production lines in one shared grid and opens the matching
' detail form for a chosen row. Both loaders rebuild the same three columns (Id, Codigo,
' Descrição) before filling rows from their own table. The active tab is not kept in a field: it
' is read back from which tab button has a Navy background, so the click handlers must recolour
' both buttons after each load. The double-click and edit handlers then use that colour to choose
' the detail form.
Imports System.Drawing.Printing
Imports System.Data.SqlClient

Public Class FormSolretorTabelas

    ''' <summary>
    ''' Columns are recreated on every call, so switching tables never leaves the other table's
    ''' columns behind. The Id column stays hidden but still holds the key that the detail forms
    ''' read.
    ''' </summary>
    Public Sub LimpaGrelhaArtigos()

        DataGridViewTabelas.Columns.Clear()

        DataGridViewTabelas.Columns.Add("Id", "Id")
        DataGridViewTabelas.Columns.Add("Codigo", "Codigo")
        DataGridViewTabelas.Columns.Add("Descrição", "Descrição")

        DataGridViewTabelas.Columns.Item("Id").Visible = False

        DataGridViewTabelas.Columns.Item("Codigo").Width = 100
        DataGridViewTabelas.Columns.Item("Descrição").Width = 350

    End Sub

    Public Sub CarregaListagemArtigos()

        ' Both the columns and the rows are reset, so a reload never shows rows twice.
        LimpaGrelhaArtigos()
        DataGridViewTabelas.Rows.Clear()


        Dim codigo As String = String.Empty
        Dim descricao As String = String.Empty
        Dim intid As Integer

        Try
            Dim Sqlcon As New SqlConnection(Class_SolretorGlobais.conecçao)
            Sqlcon.Open()
            ' Only rows whose BitEliminado is NULL are listed, sorted by code.
            Dim sqlcomm As New SqlCommand("select  IntId, Strcodigo,StrDescricao from USR_Solretor2_T2019_Artigos where BitEliminado IS NULL order by StrCodigo ", Sqlcon)

            Dim leitor As SqlDataReader
            leitor = sqlcomm.ExecuteReader()
            ' The outer loop walks every result set the reader returns, while the inner loop walks
            ' the rows of each set.
            Do
                Do While leitor.Read()

                    ' Each field is read in its own Try block. If a value is NULL or cannot be
                    ' cast, the variable keeps its value from the previous row, or 0 or an empty
                    ' string on the first row.
                    Try
                        intid = CInt(leitor("IntId"))
                    Catch ex As Exception

                    End Try


                    Try
                        codigo = CStr(leitor("StrCodigo"))
                    Catch ex As Exception

                    End Try

                    Try
                        descricao = CStr(leitor("StrDescricao"))
                    Catch ex As Exception

                    End Try

                    DataGridViewTabelas.Rows.Add(intid, codigo, descricao)
                    ' This relies on the grid's empty new-row entry staying last, which makes the
                    ' row just added second from the end. For example, after the first Add, Count
                    ' is 2 and the new row is at index 0.
                    DataGridViewTabelas.Rows(DataGridViewTabelas.Rows.Count - 2).ReadOnly = True


                Loop
            Loop While leitor.NextResult()
            leitor.Close()
            Sqlcon.Close()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub CarregaListagemLinhasProd()

        LimpaGrelhaArtigos()
        DataGridViewTabelas.Rows.Clear()

        Dim codigo As String = String.Empty
        Dim descricao As String = String.Empty
        Dim intid As Integer

        ' Any error, such as a failed connection, is swallowed here, and the grid keeps whatever
        ' rows were added before the failure.
        Try
            Dim Sqlcon As New SqlConnection(Class_SolretorGlobais.conecçao)
            Sqlcon.Open()
            ' Unlike the article query, this one applies no deletion filter and sorts by
            ' abbreviation.
            Dim sqlcomm As New SqlCommand("select  intT2008IdLinha, strT2008Abreviatura,strT2008Descricao from USR_Solretor2_T2008_LinhasDeProducao  order by strT2008Abreviatura ", Sqlcon)

            Dim leitor As SqlDataReader
            leitor = sqlcomm.ExecuteReader()
            Do
                Do While leitor.Read()

                    Try
                        intid = CInt(leitor("intT2008IdLinha"))
                    Catch ex As Exception

                    End Try


                    Try
                        codigo = CStr(leitor("strT2008Abreviatura"))
                    Catch ex As Exception

                    End Try

                    Try
                        descricao = CStr(leitor("strT2008Descricao"))
                    Catch ex As Exception

                    End Try

                    DataGridViewTabelas.Rows.Add(intid, codigo, descricao)
                    DataGridViewTabelas.Rows(DataGridViewTabelas.Rows.Count - 2).ReadOnly = True


                Loop
            Loop While leitor.NextResult()
            leitor.Close()
            Sqlcon.Close()
        Catch ex As Exception
        End Try


    End Sub

    Private Sub FormSolretorTabArtigos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Calling LimpaGrelhaArtigos before the loader is redundant, because the loader clears the
        ' grid itself.
        Me.WindowState = FormWindowState.Maximized
        LimpaGrelhaArtigos()
        CarregaListagemArtigos()
        ' These colours mark the articles tab as active, and the later handlers test for that.
        ButtonTabArtigos.BackColor = Color.Navy
        ButtonTabArtigos.ForeColor = Color.White
        ButtonTabLinhasProd.BackColor = Color.LightGray
        ButtonTabLinhasProd.ForeColor = Color.Black
    End Sub

    Private Sub ButtonTabArtigos_Click(sender As Object, e As EventArgs) Handles ButtonTabArtigos.Click
        LimpaGrelhaArtigos()
        CarregaListagemArtigos()
        ButtonTabArtigos.BackColor = Color.Navy
        ButtonTabArtigos.ForeColor = Color.White
        ButtonTabLinhasProd.BackColor = Color.LightGray
        ButtonTabLinhasProd.ForeColor = Color.Black
    End Sub

    Private Sub ButtonTabLinhasProd_Click(sender As Object, e As EventArgs) Handles ButtonTabLinhasProd.Click
        CarregaListagemLinhasProd()
        ButtonTabLinhasProd.BackColor = Color.Navy
        ButtonTabLinhasProd.ForeColor = Color.White
        ButtonTabArtigos.BackColor = Color.LightGray
        ButtonTabArtigos.ForeColor = Color.Black
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub DataGridViewTabelas_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewTabelas.CellDoubleClick

        ' The branch uses CurrentRow rather than e.RowIndex, so double-clicking a header acts on
        ' the selected row.
        If ButtonTabArtigos.BackColor = Color.Navy Then
            FormSolretorArtigos.MdiParent = FormSolretor0Principal
            ' The article form gets only the Id, while the production-line branch below copies Id,
            ' code and description from the grid.
            FormSolretorArtigos.TextBoxSolretorArtigoID.Text = CStr(DataGridViewTabelas.CurrentRow.Cells("id").Value)
            FormSolretorArtigos.Show()
        Else
            ' The production lines tab: the line's form shows the row.
            FormSolretorLinhasProd.MdiParent = FormSolretor0Principal
            FormSolretorLinhasProd.LabelSolretorArtigoID.Text = CStr(DataGridViewTabelas.CurrentRow.Cells("Id").Value)
            FormSolretorLinhasProd.TextBoxSolretorLPCodigo.Text = CStr(DataGridViewTabelas.CurrentRow.Cells("Codigo").Value)
            FormSolretorLinhasProd.TextBoxSolretorLPDescricao.Text = CStr(DataGridViewTabelas.CurrentRow.Cells("Descrição").Value)
            FormSolretorLinhasProd.Show()
        End If
    End Sub

    ''' <summary>
    ''' TextBoxSolretorArtigoID is not set here.
    ''' </summary>
    Private Sub ButtonNovoArt_Click(sender As Object, e As EventArgs) Handles ButtonNovoArt.Click
        FormSolretorArtigos.MdiParent = FormSolretor0Principal
        FormSolretorArtigos.Show()

    End Sub

    Private Sub ButtonEditaArtigo_Click(sender As Object, e As EventArgs) Handles ButtonEditaArtigo.Click
        ' This uses the same Navy test as the double-click handler.
        If ButtonTabArtigos.BackColor = Color.Navy Then
            FormSolretorArtigos.MdiParent = FormSolretor0Principal
            FormSolretorArtigos.TextBoxSolretorArtigoID.Text = CStr(DataGridViewTabelas.CurrentRow.Cells("id").Value)
            FormSolretorArtigos.Show()
        Else

            ' On the production lines tab, the article form opens with no ID assigned.
            FormSolretorArtigos.MdiParent = FormSolretor0Principal

            FormSolretorArtigos.Show()

        End If
    End Sub
End Class
