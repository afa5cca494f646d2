' Handles the triage screen's choice of production line and of product characteristics, and looks
' up their database ids. Picking a line runs VerificaProducaoLinha, which resolves the line id,
' loads the line's production into the article, lot and quantity boxes, and finds the lot's
' validity date; the component stock check then runs. Category, class, base and box are each
' chosen the same way: the handler fills a shared dialog with one button per database row, and the
' click handler copies the chosen text into a text box and highlights the button. The OberId*
' methods turn that text back into an id stored in the text box's Tag. All of them share the
' form-level connection conn.
Imports System.Data.SqlClient
Imports MPK_Calendar
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports RENLENO.Class_SolretorGlobais
Imports Neodynamic.WinControls.BarcodeProfessional
Imports System.Management

Partial Public Class FormSolretor1Triagens
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when a line button is clicked. The button's Tag is the key compared with nomelinha, and
    ''' its Text is what the operator sees in tbLinha. Article entry is enabled before any lookup,
    ''' so it stays enabled even if a later step fails.
    ''' </summary>
    Private Sub RespondeClickLinha(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lbDataMinValidade.Text = ""
        lbInformativa.Visible = False
        Dim Bt As Button
        Bt = CType(sender, Button)
        Dim Btn As String = Bt.Tag
        dgvListaArtigosProducao.Enabled = True
        tbQuantidade.Enabled = True
        tbArtigo.Enabled = True
        btProcuraArtigo.Enabled = True
        Try

            ' A VB string compared "= Nothing" is True both for Nothing and for "", so an empty
            ' nomelinha counts as "no line chosen yet". refLinha holds the highlighted button, so
            ' only one line is green at a time.
            If nomelinha = Nothing Then
                tbLinha.Text = Bt.Text
                Bt.BackColor = Color.Green
                nomelinha = Btn
                refLinha = CType(sender, Button)
            Else
                ' Clicking the line that is already selected only re-applies the highlight.
                ' tbLinha keeps its text, but the production lookup below still runs again.
                If nomelinha = Btn Then
                    Bt.BackColor = Color.Green
                    refLinha = CType(sender, Button)
                Else
                    tbLinha.Text = Bt.Text
                    refLinha.BackColor = Color.Transparent
                    Bt.BackColor = Color.Green
                    nomelinha = Btn
                    refLinha = CType(sender, Button)
                End If
            End If
            ' Must run after tbLinha.Text is set, because VerificaProducaoLinha looks up the line
            ' id by that text.
            VerificaProducaoLinha()

            ' When a box type is filled in, its text is parsed as a number and copied into the
            ' quantity. A non-numeric value throws here and is reported by the Catch below.
            If tbCaixa.Text = "" Then
            Else
                tbQuantidade.Text = (Convert.ToDouble(tbCaixa.Text))
            End If
            ' StockMP starts False. A True value after carregaOrdProdLin1 returns is what triggers
            ' the missing component warning.
            Dim StockMP As Boolean = False
            carregaOrdProdLin1(StockMP)

            If StockMP = True Then
                MsgBox("Stock de Componente em falta!", MsgBoxStyle.Exclamation, tituloMensagem)
            End If
            ' Clears the production grid colours first and then colours again, so no highlight
            ' from the previously selected line remains.
            LimpaCorDgvListaArtiogosProducao()
            MudacorLinhaDgvListaArtiogosProducao()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace, MsgBoxStyle.Exclamation, tituloMensagem)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the current production of the line named in tbLinha into the article, quantity,
    ''' characteristic and lot boxes. If the line has no production record, it resets the screen
    ''' instead.
    ''' </summary>
    Public Sub VerificaProducaoLinha()

        lbDataMinValidade.Text = ""
        Dim QtdProduzida As String = ""
        Dim DescArtigo As String = String.Empty
        Dim Lote As String = String.Empty
        Dim idtipodeproducao As String = lbIdTProducao.Text
        Dim iddestino As String = lbIdDestino.Text
        LimpaArtigo()

        Try

            ' Sets tbLinha.Tag to the line id. The CInt calls below depend on it, and
            ' tbArmazemMaquina.Tag must already hold the machine warehouse id.
            OberIdLinha()
            QtdProduzida = objTriagem.VerificaProducaoLinha(CInt(tbLinha.Tag), CInt(tbArmazemMaquina.Tag))
            ' An empty string from objTriagem.VerificaProducaoLinha means no production record was
            ' found, which sends control to the reset branch.
            If QtdProduzida <> "" Then

                Dim quantidade As String
                ' DescArtigo and Lote start empty and are read back afterwards to fill the
                ' description label and lot box. The type-of-production and destination ids come
                ' from hidden labels.
                quantidade = objTriagem.ProducaoLinha(QtdProduzida, _
                             tbArtigo, DescArtigo, Lote, tbQtdProduzir, tbQtdProduzida, _
                             tbQtdFalta, tbcat, tbClasse, tbBase, tbCaixa, _
                             idtipodeproducao, iddestino)
                lbDescricaoArtigo.Text = DescArtigo
                tbLote.Text = Lote
                ' The validity date is only looked up when a lot exists. lbDataMinValidade.Text
                ' goes to ProcuraValidade; if it is still empty afterwards, the date was not
                ' found, otherwise it is parsed into the date picker.
                If tbLote.Text <> "" Then
                    objMovLotes.ProcuraValidade(tbArtigo.Text, Lote, lbDataMinValidade.Text)
                    If lbDataMinValidade.Text = "" Then
                        MsgBox("Data de Validade não encontrada!", MsgBoxStyle.Exclamation, tituloMensagem)
                    Else
                        dtpValidadeLote.Value = CDate(lbDataMinValidade.Text)
                    End If

                End If
            Else
                MsgBox("Não foi encontrado qualquer Registo de produçao para esta Linha", MsgBoxStyle.Exclamation, tituloMensagem)
                ' Reset order: characteristics, article, destination combo and line highlight are
                ' cleared, and the validity picker goes back to today. Exit Sub then stops here.
                LimpaCaract_Produto()
                LimpaArtigo()
                LimpaCombobox()
                RemoveCorLinha()
                tbQuantidade.Clear()
                dtpValidadeLote.Text = DateTime.Now.ToShortDateString
                Exit Sub
            End If


        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace, MsgBoxStyle.Exclamation, tituloMensagem)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the LinhaMId of the row whose Descricao equals tbLinha.Text and stores it in
    ''' tbLinha.Tag. Only the first row read is used.
    ''' </summary>
    Private Sub OberIdLinha()
        Try
            Dim comm As SqlCommand = New SqlCommand("select LinhaMId from LinhaMaquina where Descricao=@Descricao", conn)
            comm.Parameters.AddWithValue("@Descricao", tbLinha.Text)
            ' Closing conn first lets the method reopen the shared connection whatever state an
            ' earlier call left it in.
            If conn.State <> ConnectionState.Closed Then conn.Close()
            conn.Open()
            Dim reader As SqlDataReader = comm.ExecuteReader()
            ' If no row matches, Read returns False and reading the column throws. The Catch shows
            ' the error, and tbLinha.Tag keeps its previous value.
            reader.Read()
            tbLinha.Tag = reader("LinhaMId")
            reader.Close()
            conn.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace, MsgBoxStyle.Exclamation, tituloMensagem)
        End Try

    End Sub

    ''' <summary>
    ''' Compares the characteristic boxes with the snapshot taken by PassaValorCarat (cat, cl, b,
    ''' cx). It only runs when a category is filled in, and each check shows an OK-only message.
    ''' </summary>
    Private Sub ComparaCaract()
        If tbcat.Text <> "" Then
            If tbcat.Text <> cat Then
                MsgBox("Alterou Categoria", MsgBoxStyle.OkOnly, tituloMensagem)
            End If
            If tbClasse.Text <> cl Or tbClasse.Text <> "" Then
                MsgBox("Alterou a Classe", MsgBoxStyle.OkOnly, tituloMensagem)
            End If
            If tbBase.Text <> b Or tbBase.Text <> "" Then
                MsgBox("Alterou o Tipo de Base", MsgBoxStyle.OkOnly, tituloMensagem)
            End If
            If tbCaixa.Text <> cx Or tbCaixa.Text <> "" Then
                MsgBox("Alterou o Tipo de Caixa", MsgBoxStyle.OkOnly, tituloMensagem)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the current category, class, base and box as the snapshot that ComparaCaract uses.
    ''' Nothing is saved while the category is empty.
    ''' </summary>
    Private Sub PassaValorCarat()
        If tbcat.Text <> "" Then
            cat = tbcat.Text
            cl = tbClasse.Text
            b = tbBase.Text
            cx = tbCaixa.Text
        End If
    End Sub

    ''' <summary>
    ''' Splits the base description on lowercase "x", takes the third piece and multiplies it by the
    ''' box count. For example, base "4x5x6" with box "10" gives pieces {"4","5","6"}, so 6 × 10 =
    ''' 60 goes into tbQuantidade.
    ''' </summary>
    Private Sub QuantidadeByCx()
        Dim quantidade As Integer = 0
        Dim s As String = tbBase.Text
        Dim words As String() = s.Split(New Char() {"x"c})
        ' A base with fewer than two "x" separators has no third piece, and indexing it throws. A
        ' non-numeric piece fails the conversion to Integer.
        quantidade = words(2)
        tbQuantidade.Text = quantidade * (Convert.ToInt32(tbCaixa.Text))
    End Sub

    ''' <summary>
    ''' Fills the shared button dialog with one button per category, in CategoriaId order, and shows
    ''' it modally. RespondeClickCategoria closes the dialog once a button is chosen.
    ''' </summary>
    Private Sub btCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCategoria.Click
        Dim lista As New List(Of String)
        Dim ligacao As SqlConnection
        Dim comm As SqlCommand
        Dim reader As SqlDataReader
        ' Uses its own connection from the connection string, not the shared conn. Every
        ' description is read into a list and the connection is closed before any button is built.
        ligacao = New SqlConnection(conecçao)
        comm = New SqlCommand("select * from Categoria order by CategoriaId", ligacao)
        ' The same dialog serves the category, class, base and box pickers, so any buttons left
        ' from the previous picker are removed first.
        FormSolretor2ListaBotoes2.FlowLayoutPanelSolretorListaBotoes.Controls.Clear()
        ligacao.Open()
        reader = comm.ExecuteReader()
        While reader.Read()
            lista.Add(CStr(reader("Descricao")))
        End While
        reader.Close()
        ligacao.Close()

        For Each item As String In lista
            Dim Bt As New Button
            Bt.Text = item.ToString
            ' The description is stored as the Tag too, because the click handler compares Tags to
            ' detect whether the same item was chosen again.
            Bt.Tag = item.ToString
            Bt.Width = 80
            Bt.Height = 60
            Bt.FlatAppearance.BorderSize = 0
            Bt.FlatStyle = FlatStyle.Popup
            Bt.BackColor = Color.Transparent
            FormSolretor2ListaBotoes2.FlowLayoutPanelSolretorListaBotoes.Controls.Add(Bt)
            AddHandler Bt.Click, AddressOf RespondeClickCategoria
        Next
        FormSolretor2ListaBotoes2.Text = "Lista Categoria"
        FormSolretor2ListaBotoes2.Label1.Text = "Escolha a categoria a usar:"
        FormSolretor2ListaBotoes2.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same selection pattern as RespondeClickLinha, but with nomeCategoria/refCategoria and tbcat.
    ''' The dialog is closed after the Try whether or not an error occurred.
    ''' </summary>
    Public Sub RespondeClickCategoria(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Bt As Button
        Bt = CType(sender, Button)
        Dim Btn As String = Bt.Tag

        Try

            If nomeCategoria = Nothing Then
                tbcat.Text = Bt.Text
                Bt.BackColor = Color.Green
                nomeCategoria = Btn
                refCategoria = CType(sender, Button)
            Else
                If nomeCategoria = Btn Then
                    Bt.BackColor = Color.Green
                    refCategoria = CType(sender, Button)
                Else
                    tbcat.Text = Bt.Text
                    ' refCategoria is the button highlighted last time. The dialog's buttons are
                    ' rebuilt each time it opens, so this may be a button from an earlier showing.
                    refCategoria.BackColor = Color.Transparent
                    Bt.BackColor = Color.Green
                    nomeCategoria = Btn
                    refCategoria = CType(sender, Button)
                End If
            End If
        Catch ex As Exception
            MsgBox("Error!" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, tituloMensagem)
        End Try
        FormSolretor2ListaBotoes2.Close()
    End Sub

    ''' <summary>
    ''' Reads every row whose Descricao matches tbcat.Text and leaves the last CategoriaId in
    ''' tbcat.Tag. With no match the Tag is left unchanged. There is no Try, so database errors
    ''' reach the caller.
    ''' </summary>
    Private Sub OberIdCategoria()
        Dim comm As SqlCommand = New SqlCommand("select CategoriaId from Categoria " & " where Descricao= @Descricao", conn)
        comm.Parameters.AddWithValue("@Descricao", tbcat.Text)
        If conn.State <> ConnectionState.Closed Then conn.Close()
        conn.Open()
        Dim reader As SqlDataReader = comm.ExecuteReader()
        While reader.Read()
            tbcat.Tag = reader("CategoriaId")
        End While
        reader.Close()
        conn.Close()
    End Sub

    Private Sub btClas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClas.Click
        Dim texto As String
        Dim lista As New List(Of String)
        Dim ligacao As SqlConnection
        Dim comm As SqlCommand
        Dim reader As SqlDataReader
        texto = Nothing
        ligacao = New SqlConnection(conecçao)
        comm = New SqlCommand("select * from Classe order by ClasseId", ligacao)
        FormSolretor2ListaBotoes2.FlowLayoutPanelSolretorListaBotoes.Controls.Clear()
        ligacao.Open()
        reader = comm.ExecuteReader()
        While reader.Read()
            ' Each class button shows its description and its interval on two lines. That combined
            ' text becomes the button's Tag and, when chosen, tbClasse.Text.
            texto = CStr(reader("Descricao") & vbCrLf & reader("IntervaloClasse"))
            lista.Add(texto)
        End While
        reader.Close()
        ligacao.Close()

        For Each item As String In lista
            Dim Bt As New Button
            Bt.Text = item.ToString
            Bt.Tag = item.ToString
            Bt.Width = 80
            Bt.Height = 60
            Bt.FlatAppearance.BorderSize = 0
            Bt.FlatStyle = FlatStyle.Popup
            Bt.BackColor = Color.Transparent
            FormSolretor2ListaBotoes2.FlowLayoutPanelSolretorListaBotoes.Controls.Add(Bt)
            AddHandler Bt.Click, AddressOf RespondeClikClasse
        Next
        FormSolretor2ListaBotoes2.Text = "Lista Classe"
        FormSolretor2ListaBotoes2.Label1.Text = "Escolha a Classe a usar:"
        FormSolretor2ListaBotoes2.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same selection pattern as the other pickers, using nomeClasse/refClasse and tbClasse. The
    ''' dialog is then closed.
    ''' </summary>
    Public Sub RespondeClikClasse(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Bt As Button
        Bt = CType(sender, Button)
        Dim Btn As String = Bt.Tag


        Try

            If nomeClasse = Nothing Then
                tbClasse.Text = Bt.Text
                Bt.BackColor = Color.Green
                nomeClasse = Btn
                refClasse = CType(sender, Button)
            Else
                If nomeClasse = Btn Then
                    Bt.BackColor = Color.Green
                    refClasse = CType(sender, Button)
                Else
                    tbClasse.Text = Bt.Text
                    refClasse.BackColor = Color.Transparent
                    Bt.BackColor = Color.Green
                    nomeClasse = Btn
                    refClasse = CType(sender, Button)
                End If
            End If
        Catch ex As Exception
            MsgBox("Error!" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, tituloMensagem)
        End Try
        FormSolretor2ListaBotoes2.Close()
    End Sub

    ''' <summary>
    ''' Looks up ClasseId for the exact text in tbClasse and stores it in the Tag. With no matching
    ''' row, the column read throws and the error is shown.
    ''' </summary>
    Private Sub OberIdClasse()
        Try
            Dim comm As SqlCommand = New SqlCommand("select ClasseId from Classe where Descricao=@Descricao", conn)
            comm.Parameters.AddWithValue("@Descricao", tbClasse.Text)
            If conn.State <> ConnectionState.Closed Then conn.Close()
            conn.Open()
            Dim reader As SqlDataReader = comm.ExecuteReader()
            reader.Read()
            tbClasse.Tag = reader("ClasseId")
            reader.Close()
            conn.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace, MsgBoxStyle.Exclamation, tituloMensagem)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the base picker the same way as the category picker, in BaseId order.
    ''' RespondeButtonBase handles the clicks.
    ''' </summary>
    Private Sub btBase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBase.Click
        Dim lista As New List(Of String)
        Dim ligacao As SqlConnection
        Dim comm As SqlCommand
        Dim reader As SqlDataReader
        ligacao = New SqlConnection(conecçao)
        comm = New SqlCommand("select * from Base order by BaseId", ligacao)
        FormSolretor2ListaBotoes2.FlowLayoutPanelSolretorListaBotoes.Controls.Clear()
        ligacao.Open()
        reader = comm.ExecuteReader()
        While reader.Read()
            lista.Add(CStr(reader("Descricao")))
        End While
        reader.Close()
        ligacao.Close()

        For Each item As String In lista
            Dim Bt As New Button
            Bt.Text = item.ToString
            Bt.Tag = item.ToString
            Bt.Width = 80
            Bt.Height = 60
            Bt.FlatAppearance.BorderSize = 0
            Bt.FlatStyle = FlatStyle.Popup
            Bt.BackColor = Color.Transparent
            FormSolretor2ListaBotoes2.FlowLayoutPanelSolretorListaBotoes.Controls.Add(Bt)
            AddHandler Bt.Click, AddressOf RespondeButtonBase
        Next
        FormSolretor2ListaBotoes2.Text = "Lista Bases"
        FormSolretor2ListaBotoes2.Label1.Text = "Escolha a Base a usar:"
        FormSolretor2ListaBotoes2.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same selection pattern as the other pickers, using nomeBase/refBase and tbBase. The dialog
    ''' is then closed.
    ''' </summary>
    Public Sub RespondeButtonBase(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Bt As Button
        Bt = CType(sender, Button)
        Dim Btn As String = Bt.Tag


        Try

            If nomeBase = Nothing Then
                tbBase.Text = Bt.Text
                Bt.BackColor = Color.Green
                nomeBase = Btn
                refBase = CType(sender, Button)
            Else
                If nomeBase = Btn Then
                    Bt.BackColor = Color.Green
                    refBase = CType(sender, Button)
                Else
                    tbBase.Text = Bt.Text
                    refBase.BackColor = Color.Transparent
                    Bt.BackColor = Color.Green
                    nomeBase = Btn
                    refBase = CType(sender, Button)
                End If
            End If
        Catch ex As Exception
            MsgBox("Error!" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, tituloMensagem)
        End Try
        FormSolretor2ListaBotoes2.Close()
    End Sub


    ''' <summary>
    ''' Looks up BaseId for tbBase.Text into tbBase.Tag. Any exception is caught with no message, so
    ''' a failed lookup leaves the previous Tag in place silently.
    ''' </summary>
    Private Sub OberIdBase()
        Try
            Dim comm As SqlCommand = New SqlCommand("select BaseId from Base where Descricao=@Descricao", conn)
            comm.Parameters.AddWithValue("@Descricao", tbBase.Text)
            If conn.State <> ConnectionState.Closed Then conn.Close()
            conn.Open()
            Dim reader As SqlDataReader = comm.ExecuteReader()
            reader.Read()
            tbBase.Tag = reader("BaseId")
            reader.Close()
            conn.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds the box picker the same way as the category picker, in CaixaId order.
    ''' RespondeButtonCaixa handles the clicks.
    ''' </summary>
    Private Sub btCaixa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCaixa.Click
        Dim lista As New List(Of String)
        Dim ligacao As SqlConnection
        Dim comm As SqlCommand
        Dim reader As SqlDataReader
        ligacao = New SqlConnection(conecçao)
        comm = New SqlCommand("select * from Caixa order by CaixaId", ligacao)
        FormSolretor2ListaBotoes2.FlowLayoutPanelSolretorListaBotoes.Controls.Clear()
        ligacao.Open()
        reader = comm.ExecuteReader()
        While reader.Read()
            lista.Add(CStr(reader("Descricao")))
        End While
        reader.Close()
        ligacao.Close()

        For Each item As String In lista
            Dim Bt As New Button
            Bt.Text = item.ToString
            Bt.Tag = item.ToString
            Bt.Width = 80
            Bt.Height = 60
            Bt.FlatAppearance.BorderSize = 0
            Bt.FlatStyle = FlatStyle.Popup
            Bt.BackColor = Color.Transparent
            FormSolretor2ListaBotoes2.FlowLayoutPanelSolretorListaBotoes.Controls.Add(Bt)
            AddHandler Bt.Click, AddressOf RespondeButtonCaixa
        Next
        FormSolretor2ListaBotoes2.Text = "Lista Caixas"
        FormSolretor2ListaBotoes2.Label1.Text = "Escolha o tipo de Caixa a usar:"
        FormSolretor2ListaBotoes2.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same selection pattern as the other pickers, using nomeCaixa/refCaixa and tbCaixa. The
    ''' dialog is then closed.
    ''' </summary>
    Public Sub RespondeButtonCaixa(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Bt As Button
        Bt = CType(sender, Button)
        Dim Btn As String = Bt.Tag
        Try

            If nomeCaixa = Nothing Then
                tbCaixa.Text = Bt.Text
                Bt.BackColor = Color.Green
                nomeCaixa = Btn
                refCaixa = CType(sender, Button)
            Else
                If nomeCaixa = Btn Then
                    Bt.BackColor = Color.Green
                    refCaixa = CType(sender, Button)
                Else
                    tbCaixa.Text = Bt.Text
                    refCaixa.BackColor = Color.Transparent
                    Bt.BackColor = Color.Green
                    nomeCaixa = Btn
                    refCaixa = CType(sender, Button)
                End If
            End If
        Catch ex As Exception
            MsgBox("Error!" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, tituloMensagem)
        End Try
        FormSolretor2ListaBotoes2.Close()
    End Sub

    ''' <summary>
    ''' Looks up CaixaId for tbCaixa.Text into tbCaixa.Tag. There is no Try, so a missing row or a
    ''' connection error is thrown to the caller.
    ''' </summary>
    Private Sub OberIdCaixa()
        Dim comm As SqlCommand = New SqlCommand("select CaixaId from Caixa where Descricao=@Descricao", conn)
        comm.Parameters.AddWithValue("@Descricao", tbCaixa.Text)
        If conn.State <> ConnectionState.Closed Then conn.Close()
        conn.Open()
        Dim reader As SqlDataReader = comm.ExecuteReader()
        reader.Read()
        tbCaixa.Tag = reader("CaixaId")
        reader.Close()
        conn.Close()
    End Sub

    'Limpa Informação Artigo
    Private Sub LimpaArtigo()
        ' Clears the article code and its quantity boxes. The description label and the lot box
        ' are left as they are.
        tbArtigo.Text = ""
        tbQtdFalta.Text = ""
        tbQtdProduzida.Text = ""
        tbQtdProduzir.Text = ""

    End Sub

    'Limpa Informação Maquinta 
    Private Sub LimpaMaquina()
        tbArmazemMaquina.Text = ""
        tbLinha.Text = ""
        tbLote.Text = ""
        ' Also removes every control from FlowLayoutPLinha, besides clearing the warehouse, line
        ' and lot boxes.
        FlowLayoutPLinha.Controls.Clear()
    End Sub

    'Limpa informação Caracterisiticas do Produto
    Private Sub LimpaCaract_Produto()
        ' The four boxes are cleared only when a category is present. With an empty category, any
        ' class, base or box text stays.
        If tbcat.Text <> "" Then
            tbcat.Text = ""
            tbClasse.Text = ""
            tbBase.Text = ""
            tbCaixa.Text = ""
        End If
    End Sub

    Private Sub LimpaCombobox()
        ' Clears the Tag as well as the text, so the old destination id does not remain after the
        ' text is cleared.
        cbArmazemDestino.Text = ""
        cbArmazemDestino.Tag = ""
    End Sub

    'Preenche Combobox Armazém Destino
    Private Sub cbTipoProducao_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbArmazemDestino.DropDown
        cbArmazemDestino.Items.Clear()


        Dim sql As String
        Try
            sql = "select Descricao from View_USR_Solretor2PRI_Armazens"

            objTriagem.CarregarComboBox(sql, cbArmazemDestino, "")

        Catch ex As Exception


            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace, MsgBoxStyle.Exclamation, tituloMensagem)
        End Try

    End Sub
End Class
