' Drives a stock-lookup and palletising screen. The search button either lists every article with
' nonzero stock from one database view into the grid, or looks up a single article code in another
' view and fills the header labels. Both lookups share the class-level con, cmd and dr fields;
' they open the connection only when it is closed and close it when done. flagArtigo records that
' the full list was loaded, and the save button reads it to pick the list save or the
' single-article save; LimpaEcra resets it along with every label and input.
Imports System
Imports System.Data.SqlClient
Partial Public Class FormSolretor1Paletizacao1
    Inherits System.Windows.Forms.Form

    Private Sub FormSolretor1Paletizacao1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' An empty search box means "list everything" and sets flagArtigo so a later save takes the
    ''' list path. Any text is treated as one article code. This branch leaves flagArtigo as it was,
    ''' so only LimpaEcra clears it.
    ''' </summary>
    Private Sub btSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSearchArtigo.Click

        If (tbCodArtigoConsStock.Text = "") Then
            'procura todos os artigos
            Tab_MovArmazem.SelectTab(0)
            flagArtigo = True
            CarregaTodosArtigos()
        Else

            'Efectua pesquisa mediante texto colocado na caixa ( em principio e um codigo de artigo)
            Tab_MovArmazem.SelectTab(1)
            CarregaTabela()
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the grid with a five-column stock-comparison layout and removes all rows. Column
    ''' names here differ from the CarregaColunasDGV layout, so cell lookups by name depend on which
    ''' layout was built last.
    ''' </summary>
    Private Sub LimpaTabela()
        DataGridView1.Columns.Clear()
        DataGridView1.Columns.Add("codigo", "Codigo Artigo")
        DataGridView1.Columns.Add("LoteArtigo", "Lote")
        DataGridView1.Columns.Add("Arm", "Arm")
        DataGridView1.Columns.Add("StockBE", "Stock BeTrace")
        DataGridView1.Columns.Add("StockSAP", "Stock ERP")

        DataGridView1.Columns.Item("codigo").Width = 100
        DataGridView1.Columns.Item("LoteArtigo").Width = 100
        DataGridView1.Columns.Item("Arm").Width = 50
        DataGridView1.Columns.Item("StockBE").Width = 100
        DataGridView1.Columns.Item("StockSAP").Width = 100
        DataGridView1.Rows.Clear()
    End Sub
    ''' <summary>
    ''' Builds the fourteen-column layout whose order must match the argument order of Rows.Add in
    ''' CarregaTodosArtigos; adding, removing or reordering a column here shifts every value after
    ''' it.
    ''' </summary>
    Private Sub CarregaColunasDGV()
        DataGridView1.Columns.Clear()
        DataGridView1.Columns.Add("Artigo", "Cod.Artigo")
        DataGridView1.Columns.Add("Descricao", "Artigo")
        DataGridView1.Columns.Add("CodBarras", "EAM")
        DataGridView1.Columns.Add("Lote", "Lote")
        DataGridView1.Columns.Add("Armazem", "Arm")
        DataGridView1.Columns.Add("Localizacao", "Localização")
        DataGridView1.Columns.Add("Validade", "Validade")
        DataGridView1.Columns.Add("DataFabrico", "Data Fabrico")
        DataGridView1.Columns.Add("StkActual", "Qtd")
        DataGridView1.Columns.Add("cat", "Cat")
        DataGridView1.Columns.Add("cls", "Cls")
        DataGridView1.Columns.Add("c", "Cx")
        DataGridView1.Columns.Add("b", "B")
        DataGridView1.Columns.Add("Peso", "Peso")

        DataGridView1.Columns.Item("Artigo").Width = 80
        DataGridView1.Columns.Item("Descricao").Width = 250
        DataGridView1.Columns.Item("CodBarras").Width = 100
        DataGridView1.Columns.Item("Lote").Width = 50
        DataGridView1.Columns.Item("Armazem").Width = 50
        DataGridView1.Columns.Item("Localizacao").Width = 80
        DataGridView1.Columns.Item("Validade").Width = 80
        DataGridView1.Columns.Item("DataFabrico").Width = 80
        DataGridView1.Columns.Item("StkActual").Width = 50
        DataGridView1.Columns.Item("cat").Width = 30
        DataGridView1.Columns.Item("cls").Width = 30
        DataGridView1.Columns.Item("c").Width = 80
        DataGridView1.Columns.Item("b").Width = 30
        DataGridView1.Columns.Item("Peso").Width = 30
    End Sub


    ''' <summary>
    ''' The row variables are declared outside the read loop, so a field that fails to read keeps
    ''' the previous row's value. For example, if row 2 has no readable Lote, it is shown with row
    ''' 1's Lote.
    ''' </summary>
    Private Sub CarregaTodosArtigos()
        Dim Codigo As String = String.Empty
        Dim Descricao As String = String.Empty
        Dim CodBarras As String = String.Empty
        Dim Lote As String = String.Empty
        Dim Armazem As String = String.Empty

        Dim Localizacao As String = String.Empty
        Dim Validade As String = String.Empty
        Dim DataFabrico As String = String.Empty
        Dim StkActual As Double
        Dim cat As String
        Dim cls As String
        Dim c As String
        Dim b As String
        Dim Peso As Double



        ' Columns are rebuilt before reading so the grid has exactly the cells that Rows.Add below
        ' fills.
        CarregaColunasDGV()
        Dim sqlstring As String = "select * from USR_SOLRETOR2PRI_View_Integracao_Artigos"
        ' Reuses an already open shared connection and opens it only when closed; it is closed
        ' again after the reader finishes.
        If con.State <> ConnectionState.Closed Then


        Else
            con.Open()
        End If

        cmd = New SqlCommand(sqlstring, con)

        dr = cmd.ExecuteReader
        ' Each field has its own Try so that one missing or unconvertible column skips only that
        ' value instead of aborting the whole list.
        While dr.Read
            Try
                Codigo = dr.Item("Artigo")
            Catch ex As Exception
            End Try
            Try

                Descricao = dr.Item("Descricao")

            Catch ex As Exception
            End Try
            Try
                CodBarras = dr.Item("CodBarras")

            Catch ex As Exception
            End Try

            Try
                Lote = dr.Item("Lote")

            Catch ex As Exception
            End Try

            Try
                Armazem = dr.Item("Armazem")

            Catch ex As Exception
            End Try

            Try
                Localizacao = dr.Item("Localizacao")

            Catch ex As Exception
            End Try

            Try
                Validade = dr.Item("Validade")

            Catch ex As Exception
            End Try

            Try
                DataFabrico = dr.Item("DataFabrico")

            Catch ex As Exception
            End Try

            Try
                ' Stock is rounded to the globally configured number of decimals. With 2 decimals,
                ' 12.3456 becomes 12.35.
                StkActual = Math.Round(dr.Item("StkActual"), Class_SolretorGlobais.numCasasDecimais)


            Catch ex As Exception

            End Try

            Try
                cat = dr.Item("cat")
            Catch ex As Exception
            End Try

            Try
                cls = dr.Item("cls")
            Catch ex As Exception
            End Try

            Try
                c = dr.Item("c")
            Catch ex As Exception
            End Try

            Try
                b = dr.Item("b")
            Catch ex As Exception
            End Try

            Try
                Peso = dr.Item("Peso")
            Catch ex As Exception
            End Try

            ' Rows whose rounded stock is exactly zero are not added. Because StkActual carries
            ' over, a row whose stock read fails takes the previous row's stock for this test.
            If StkActual = 0 Then

            Else
                DataGridView1.Rows.Add(Codigo, Descricao, CodBarras, Lote, Armazem, Localizacao, Validade, DataFabrico, StkActual, cat, cls, c, b, Peso)
                ' With the grid's trailing new-row entry last, Count - 2 is the row just added.
                ' After the first add Count is 2 and index 0 is locked.
                DataGridView1.Rows(DataGridView1.Rows.Count - 2).ReadOnly = True
            End If




        End While
        ' The reader is closed before the connection, leaving the shared connection free for the
        ' next query.
        dr.Close()
        con.Close()

    End Sub
    ''' <summary>
    ''' Looks up the code typed in tbCodArtigoConsStock and copies the matching row's fields into
    ''' the header labels. If several rows match, the last one's values remain on screen.
    ''' </summary>
    Private Sub CarregaTabela()
        Try


            Dim codigo As String
            Dim enc As Boolean
            Dim StkActual As Double

            Dim STR As String

            codigo = String.Empty
            enc = False
            ' The code is passed as the @Artigo parameter rather than concatenated into the SQL
            ' text.
            STR = "select * from View_Solretor2PRI_Artigos where Artigo= @Artigo  "
            If con.State <> ConnectionState.Closed Then


            Else
                con.Open()
            End If

            cmd = New SqlCommand(STR, con)
            cmd.Parameters.AddWithValue("@Artigo", tbCodArtigoConsStock.Text)

            dr = cmd.ExecuteReader


            While dr.Read

                ' enc marks that at least one row came back; it decides the not-found message
                ' after the loop.
                enc = True

                Try
                    codigo = dr.Item("Artigo")
                    lbArtigo.Text = codigo
                    ' The search box is cleared only once the article code has been read
                    ' successfully.
                    tbCodArtigoConsStock.Text = ""
                Catch ex As Exception
                    MsgBox("Artigo não encontrado!", MsgBoxStyle.Exclamation, Class_SolretorGlobais.tituloMensagem)
                    ' A failed read of Artigo shows the message and jumps past the loop to the
                    ' shared cleanup at sair.
                    GoTo sair
                End Try
                Try
                    lbDescricaoArtigo.Text = dr.Item("Descricao")

                Catch ex As Exception
                End Try
                Try
                    lbEAM.Text = dr.Item("CodBarras")

                Catch ex As Exception
                    ' Unlike the other fields, a failed barcode read blanks its label rather than
                    ' leaving the previous article's text.
                    lbEAM.Text = ""
                End Try

                Try
                    lbCodArm.Text = dr.Item("ArmazemSugestao")
                Catch ex As Exception
                End Try


                Try
                    lbDescricaoArm.Text = dr.Item("DescArm")
                Catch ex As Exception
                End Try

                Try
                    StkActual = dr.Item("PrecoMedio")

                Catch ex As Exception

                End Try

                Try
                    lbCat.Text = dr.Item("cat")
                Catch ex As Exception
                End Try

                Try
                    lbCl.Text = dr.Item("cl")
                Catch ex As Exception
                End Try

                Try
                    lbCx.Text = dr.Item("cx")

                Catch ex As Exception
                End Try
                Try
                    lbBase.Text = dr.Item("b")

                Catch ex As Exception
                End Try

            End While
' Both normal loop exit and the GoTo land here, so the connection and reader are closed on either
' path.
sair:
            con.Close()
            dr.Close()
            ' No rows means the code is unknown. The box is cleared and refocused so the operator
            ' can type again.
            If enc = False Then
                MsgBox("Artigo não encontrado!", MsgBoxStyle.Exclamation, Class_SolretorGlobais.tituloMensagem)
                tbCodArtigoConsStock.Text = ""
                tbCodArtigoConsStock.Focus()

            Else
                enc = False
            End If


        Catch erro As Exception
            ' Any other failure, such as opening the connection, is reported with the exception
            ' text.
            MsgBox("Error:" + erro.Message)
        End Try
    End Sub

    Private Sub TextBoxCodArtigoConsStock_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbCodArtigoConsStock.MouseClick
        ' Clicking the search box first wipes the screen and flagArtigo, so each new search starts
        ' from empty labels and grid.
        LimpaEcra()
        ' The on-screen keyboard is shown only when Class_SolretorGlobais.Teclado is set.
        If Class_SolretorGlobais.Teclado = True Then
            Dim Teclado As FormSolretor2Keyboard = New FormSolretor2Keyboard()
            ' ShowDialog blocks until the keyboard form closes.
            Teclado.ShowDialog()
        Else

        End If


    End Sub
    ''' <summary>
    ''' Returns every header label, input and the grid rows to blank. Both date pickers are reset to
    ''' the current date and time. The grid columns are kept.
    ''' </summary>
    Private Sub LimpaEcra()
        flagArtigo = False
        tbCodArtigoConsStock.Text = ""

        DataGridView1.Rows.Clear()

        lbArtigo.Text = ""
        lbDescricaoArtigo.Text = ""
        lbEAM.Text = ""
        lbLote.Text = ""
        lbCodArm.Text = ""
        lbDescricaoArm.Text = ""
        lbCat.Text = ""
        lbCl.Text = ""
        lbBase.Text = ""
        lbCx.Text = ""

        TextBoxSolretorQtdSSCC.Text = ""
        tbLote.Text = ""
        tbPeso.Text = ""
        cbArmazemDestino.Text = ""
        DateTimePickerSolretorDataValidade.Value = Now
        DateTimePickerDataEmbalamento.Value = Now
    End Sub

    Private Sub cbArmazemDestino_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbArmazemDestino.TextChanged

        ' The warehouse code label takes the combo box's Tag while the description label takes its
        ' visible text.
        lbCodArm.Text = cbArmazemDestino.Tag
        lbDescricaoArm.Text = cbArmazemDestino.Text
    End Sub
    ''' <summary>
    ''' Copies article code, description and barcode from the grid's selected row into the header
    ''' labels. It needs a current row and columns with these names.
    ''' </summary>
    Private Sub CarregaDadosPainelTopo()

        lbArtigo.Text = DataGridView1.CurrentRow.Cells.Item("codigo").Value
        lbDescricaoArtigo.Text = DataGridView1.CurrentRow.Cells.Item("Descricao").Value
        lbEAM.Text = DataGridView1.CurrentRow.Cells.Item("CodBarras").Value

    End Sub

    Private Sub TimerPrint_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPrint.Tick
        ' Disabling the timer first makes each enable produce a single print.
        TimerPrint.Enabled = False
        ' Prints the first label form, then closes it.
        FormSolretor9Etiqueta1.PrintForm1.Print()
        FormSolretor9Etiqueta1.Close()
    End Sub

    Private Sub Timeretiquetapequena_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timeretiquetapequena.Tick
        ' Same one-shot pattern as TimerPrint, applied to the second label form.
        Timeretiquetapequena.Enabled = False
        FormSolretor9Etiqueta2.PrintForm1.Print()
        FormSolretor9Etiqueta2.Close()
    End Sub
    Private Sub TextBoxSolretorEAN_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Class_SolretorGlobais.Teclado = True Then
            Dim Teclado As FormSolretor2Keyboard = New FormSolretor2Keyboard()
            Teclado.ShowDialog()
        Else

        End If

    End Sub


    Private Sub tbLote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLote.TextChanged
        ' Keeps both lot labels in step with the lot text box on every keystroke.
        lbLote.Text = tbLote.Text
        lbSolretorLote.Text = tbLote.Text

    End Sub

    Private Sub btLimpaEcra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLimpaEcra.Click
        LimpaEcra()

    End Sub

    Private Sub btGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGuardar.Click
        Try

            ' True only after a full-list search that has not been followed by LimpaEcra.
            ' Otherwise the single article in the header is saved.
            If flagArtigo = True Then
                GravaListaArtigos()
            Else
                GravaArtigo()

            End If

        Catch ex As Exception

        End Try

    End Sub
End Class
