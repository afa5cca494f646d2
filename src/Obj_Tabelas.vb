' Provides insert, update, delete, grid listing and record-by-record display for a set of SQL
' Server lookup tables, each chosen by a table-name string such as "Base", "Caixa" or "Maquina".
' The insert, update, delete, list and display methods each map that name to a fixed SQL statement
' and the table's key column, then pass it to a private helper that opens a new SqlConnection from
' conecçao for that one statement. Listing fills a DataGridView and stores the row count in
' TotalLinha, which Avancar and Fim read later, so a list must be loaded before those helpers
' return useful limits. Display methods write the id and description into caller-supplied
' TextBoxes and return any third column (IntervaloClasse or Observacao) as a string. Errors are
' shown with MsgBox or ignored, and are not rethrown to the caller.
Imports System.Data.SqlClient

''' <summary>
''' Table names are matched as exact strings in each Select Case below, and a name with no Case runs
''' no statement. Each table's key column, such as TipoInterId or LinhaMId, is written out per case
''' rather than built from the table name.
''' </summary>
Public Class Obj_Tabelas

    Dim connection As New SqlConnection
    ''' <summary>
    ''' TotalLinha holds the row count from the latest ExecutaqueryListagem call, which resets it
    ''' and counts into it. It is the upper bound Avancar and Fim use, and because all tables share
    ''' it, it describes whichever table was listed last.
    ''' </summary>
    Dim numLinha, TotalLinha As Integer

    ''' <summary>
    ''' Insere um registo na tabela, recebe como parametros a descrição do registo, o nome da tabela e encaso de haver mais outro parametro
    ''' </summary>
    ''' <param name="descricao"></param>
    ''' <param name="nomeTab"></param>
    ''' <param name="outro"></param>
    ''' <remarks></remarks>
    Public Sub InserirRegisto(ByVal descricao As String, ByVal nomeTab As String, ByVal outro As String)

        Try

            ' Only Classe, Categoria, Maquina and LinhaMaquina use outro, storing it as
            ' IntervaloClasse, Observacao, Observacao and MaquinaId respectively. The other tables
            ' take just the description and ignore outro.
            Select Case nomeTab
                Case "Base"
                    ExecutaQueryGeral("insert into Base(Descricao) values(@descricao)", New SqlParameter("@descricao", descricao))
                Case "Caixa"
                    ExecutaQueryGeral("insert into Caixa(Descricao) values(@descricao)", New SqlParameter("@descricao", descricao))
                Case "Classe"
                    ExecutaQueryGeral("insert into Classe(Descricao, IntervaloClasse ) values(@descricao, @outro)", New SqlParameter("@descricao", descricao), New SqlParameter("@outro", outro))
                Case "Categoria"
                    ExecutaQueryGeral("insert into Categoria(Descricao, Observacao ) values(@descricao, @outro)", New SqlParameter("@descricao", descricao), New SqlParameter("@outro", outro))
                Case "TipoIntervencao"
                    ExecutaQueryGeral("insert into TipoIntervencao (Descricao) values(@descricao)", New SqlParameter("@descricao", descricao))
                Case "Destino"
                    ExecutaQueryGeral("insert into Destino(Descricao) values(@descricao)", New SqlParameter("@descricao", descricao))
                Case "TipoProducao"
                    ExecutaQueryGeral("insert into TipoProducao (Descricao) values(@descricao)", New SqlParameter("@descricao", descricao))
                Case "Pavilhao"
                    ExecutaQueryGeral("insert into Pavilhao(Descricao) values(@descricao)", New SqlParameter("@descricao", descricao))
                Case "Maquina"
                    ExecutaQueryGeral("insert into Maquina(Descricao, Observacao) values (@descricao, @outro)", New SqlParameter("@descricao", descricao), New SqlParameter("@outro", outro))
                Case "LinhaMaquina"
                    ' For LinhaMaquina, outro carries the parent machine id as text, for example
                    ' "7", and it is sent as a string parameter for the MaquinaId column.
                    ExecutaQueryGeral("insert into LinhaMaquina(Descricao, MaquinaId) values (@descricao, @outro)", New SqlParameter("@descricao", descricao), New SqlParameter("@outro", outro))
                Case "TipoOvo"
                    ExecutaQueryGeral("insert into TipoOvo(Descricao) values (@descricao)", New SqlParameter("@descricao", descricao))
                Case "TipoArtigo"
                    ExecutaQueryGeral("insert into TipoArtigo(Descricao) values (@descricao) ", New SqlParameter("@descricao", descricao))
                Case "Produtor"
                    ExecutaQueryGeral("insert into Produtor(Descricao) values(@descricao)", New SqlParameter("@descricao", descricao))


            End Select

        Catch ex As Exception
            ' ExecutaQueryGeral shows and absorbs its own database errors, so this handler is
            ' reached only by errors raised outside that call.
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try

    End Sub


    ''' <summary>
    ''' Elimina um registo de uma tabela, espera um parametro o id do objecto e de seguida invoca o método da query
    ''' </summary>
    ''' <param name="tbId"></param>
    ''' <remarks></remarks>
    Public Sub EliminarRegisto(ByVal tbId As TextBox, ByVal nometab As String)
        Try


            ' The id is taken from tbId.Text as a string parameter and compared with the table's
            ' own key column. An id that matches no row deletes nothing and produces no message.
            Select Case nometab

                Case "Base"
                    ExecutaQueryGeral("Delete from Base where BaseId = @id", New SqlParameter("@id", tbId.Text))
                Case "Caixa"
                    ExecutaQueryGeral("Delete from Caixa where CaixaId = @id", New SqlParameter("@id", tbId.Text))
                Case "Classe"
                    ExecutaQueryGeral("Delete from Classe where ClasseId = @id", New SqlParameter("@id", tbId.Text))
                Case "Categoria"
                    ExecutaQueryGeral("Delete from Categoria where CategoriaId = @id", New SqlParameter("@id", tbId.Text))
                Case "TipoIntervencao"
                    ExecutaQueryGeral("Delete from TipoIntervencao where TipoInterId = @id", New SqlParameter("@id", tbId.Text))
                Case "Destino"
                    ExecutaQueryGeral("Delete from Destino where DestinoId = @id", New SqlParameter("@id", tbId.Text))
                Case "Pavilhao"
                    ExecutaQueryGeral("Delete from Pavilhao where PavilhaoId = @id", New SqlParameter("@id", tbId.Text))
                Case "TipoProducao"
                    ExecutaQueryGeral("Delete from TipoProducao where TipoProducaoId = @id", New SqlParameter("@id", tbId.Text))
                Case "Maquina"
                    ExecutaQueryGeral("Delete from Maquina where MaquinaId =@id", New SqlParameter("@id", tbId.Text))
                Case "LinhaMaquina"
                    ExecutaQueryGeral("Delete from LinhaMaquina where LinhaMId =@id", New SqlParameter("@id", tbId.Text))
                Case "TipoOvo"
                    ExecutaQueryGeral("Delete from TipoOvo where TipoOvoId =@id", New SqlParameter("@id", tbId.Text))
                Case "TipoArtigo"
                    ExecutaQueryGeral("Delete from TipoArtigo where TipoArtigoId =@id", New SqlParameter("@id", tbId.Text))
                Case "Produtor"
                    ExecutaQueryGeral("Delete from Produtor where ProdutorId = @id", New SqlParameter("@id", tbId.Text))

            End Select


        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Actualiza os dados de um registo, espera um textbox para o id, outro para a descrição, o nome  da tabela e uma string para uma lista de parametros
    ''' Esta ultima string permite  guardar outros parametros no regist, ex: a categoria contem uma observaçao
    ''' </summary>
    ''' <param name="tbId"></param>
    ''' <param name="tbDescricao"></param>
    ''' <param name="nometab"></param>
    ''' <param name="obs"></param>
    ''' <remarks></remarks>
    Public Sub UpDateTable(ByVal tbId As TextBox, ByVal tbDescricao As TextBox, ByVal nometab As String, ByVal obs As String)
        Try


            ' obs is written only for Classe (IntervaloClasse), Categoria and Maquina
            ' (Observacao). LinhaMaquina updates only its Descricao, so the MaquinaId stored at
            ' insert stays as it was.
            Select Case nometab

                Case "Base"
                    ' Both values are read from the TextBoxes at call time, so the form must still
                    ' show the record being edited. An id that matches no row updates nothing,
                    ' without any message.
                    ExecutaQueryGeral("Update Base set Descricao=@descricao  where BaseId = @id", New SqlParameter("@descricao", tbDescricao.Text), New SqlParameter("@id", tbId.Text))
                Case "Caixa"
                    ExecutaQueryGeral("Update Caixa set Descricao=@descricao where CaixaId = @id", New SqlParameter("@descricao", tbDescricao.Text), New SqlParameter("@id", tbId.Text))
                Case "Classe"
                    ExecutaQueryGeral("Update Classe set Descricao=@descricao,IntervaloClasse= @obs where ClasseId = @id", New SqlParameter("@descricao", tbDescricao.Text), New SqlParameter("@obs", obs), New SqlParameter("@id", tbId.Text))
                Case "Categoria"
                    ExecutaQueryGeral("Update Categoria set Descricao=@descricao,Observacao= @obs where CategoriaId = @id", New SqlParameter("@descricao", tbDescricao.Text), New SqlParameter("@obs", obs), New SqlParameter("@id", tbId.Text))
                Case "TipoIntervencao"
                    ExecutaQueryGeral("Update TipoIntervencao  set Descricao=@descricao where TipoInterId = @id", New SqlParameter("@descricao", tbDescricao.Text), New SqlParameter("@id", tbId.Text))
                Case "Destino"
                    ExecutaQueryGeral("Update Destino  set Descricao=@descricao where DestinoId = @id", New SqlParameter("@descricao", tbDescricao.Text), New SqlParameter("@id", tbId.Text))
                Case "TipoProducao"
                    ExecutaQueryGeral("Update TipoProducao  set Descricao=@descricao where TipoProducaoId = @id", New SqlParameter("@descricao", tbDescricao.Text), New SqlParameter("@id", tbId.Text))
                Case "Pavilhao"
                    ExecutaQueryGeral("Update Pavilhao  set Descricao=@descricao where PavilhaoId = @id", New SqlParameter("@descricao", tbDescricao.Text), New SqlParameter("@id", tbId.Text))
                Case "Maquina"
                    ExecutaQueryGeral("Update Maquina set Descricao=@descricao,Observacao= @obs where MaquinaId = @id", New SqlParameter("@descricao", tbDescricao.Text), New SqlParameter("@obs", obs), New SqlParameter("@id", tbId.Text))
                Case "LinhaMaquina"
                    ExecutaQueryGeral("Update LinhaMaquina set Descricao=@descricao where LinhaMId = @id", New SqlParameter("@descricao", tbDescricao.Text), New SqlParameter("@id", tbId.Text))
                Case "TipoOvo"
                    ExecutaQueryGeral("Update TipoOvo set Descricao=@descricao where TipoOvoId = @id", New SqlParameter("@descricao", tbDescricao.Text), New SqlParameter("@id", tbId.Text))
                Case "TipoArtigo"
                    ExecutaQueryGeral("Update TipoArtigo set Descricao=@descricao where TipoArtigoId = @id", New SqlParameter("@descricao", tbDescricao.Text), New SqlParameter("@id", tbId.Text))
                Case "Produtor"
                    ExecutaQueryGeral("Update Produtor set Descricao=@descricao where ProdutorId = @id", New SqlParameter("@descricao", tbDescricao.Text), New SqlParameter("@id", tbId.Text))


            End Select


        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Métedo que realiza a query para inserir o registo
    ''' </summary>
    ''' <param name="query"></param>
    ''' <param name="parametros"></param>
    ''' <remarks></remarks>
    Private Sub ExecutaQueryGeral(ByVal query As String, ByVal ParamArray parametros() As SqlParameter)


        Try
            ' A fresh connection is built from the conecçao connection string on every call, and
            ' this local shadows the class-level connection field, so no connection state is
            ' shared between statements.
            Dim connection As New SqlConnection(conecçao)
            Dim command As New SqlCommand()
            command.CommandText = query
            command.Connection = connection
            For Each parametro As SqlParameter In parametros
                ' SqlClient does not send a parameter whose Value is Nothing, and the statement
                ' would then fail for a missing parameter, so Nothing becomes an empty string. For
                ' example, InserirRegisto(Nothing, "Base", Nothing) stores an empty Descricao.
                If parametro.Value Is Nothing Then parametro.Value = String.Empty
                command.Parameters.Add(parametro)
            Next
            connection.Open()


            ' The affected-row count from ExecuteNonQuery is discarded, so callers cannot tell
            ' whether a delete or update matched any row.
            command.ExecuteNonQuery()

            connection.Close()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try

    End Sub

#Region "Carregar Dados Da Tabela"


    ''' <summary>
    ''' Carrega os dados das tabelas
    ''' </summary>
    ''' <param name="dgv"></param>
    ''' <param name="nometab"></param>
    ''' <remarks></remarks>
    Public Sub CarregarLista(ByVal dgv As DataGridView, ByVal nometab As String, ByVal parametro As String, ByVal nomecoluna As String, Optional ByVal maquina As Integer = 0)
        ' Columns are rebuilt first because the rows added below are positional. parametro "2"
        ' gives Id and Descrição, "3" adds a third column, and any other value leaves the grid's
        ' current columns as they are. Classe, Categoria and Maquina add three values per row, so
        ' they go with the three-column layout.
        CarregaListagem(dgv, parametro, nomecoluna)

        Try
            Select Case nometab
                Case "Base"
                    ' The table name is passed again so ExecutaqueryListagem can choose which
                    ' extra column to read. The key column name tells it where to take the Id
                    ' value from.
                    ExecutaqueryListagem(dgv, "select * from Base", "Base", "BaseId")
                Case "Caixa"
                    ExecutaqueryListagem(dgv, "select * from Caixa", "Caixa", "CaixaId")
                Case "Classe"
                    ExecutaqueryListagem(dgv, "select * from Classe", "Classe", "ClasseId")
                Case "Categoria"
                    ExecutaqueryListagem(dgv, "select * from Categoria", "Categoria", "CategoriaId")
                Case "TipoIntervencao"
                    ExecutaqueryListagem(dgv, "select * from TipoIntervencao", "TipoIntervencao", "TipoInterId")
                Case "Destino"
                    ExecutaqueryListagem(dgv, "select * from Destino", "Destino", "DestinoId")
                Case "TipoProducao"
                    ExecutaqueryListagem(dgv, "select * from TipoProducao", "TipoProducao", "TipoProducaoId")
                Case "Pavilhao"
                    ExecutaqueryListagem(dgv, "select * from Pavilhao", "Pavilhao", "PavilhaoId")
                Case "Maquina"
                    ExecutaqueryListagem(dgv, "Select * from Maquina", "Maquina", "MaquinaId")
                Case "LinhaMaquina"
                    ' The LinhaMaquina listing is limited to one machine. With maquina = 5 the
                    ' filter reads L.MaquinaId ='5', and with the default 0 only lines stored
                    ' under MaquinaId 0 appear. Only LinhaMId and Descricao are selected, aliased
                    ' so the reader finds a column named Descricao.
                    ExecutaqueryListagem(dgv, "Select L.LinhaMId,l.Descricao 'Descricao'  from LinhaMaquina L inner join Maquina M on L.MaquinaId = M.MaquinaId where L.MaquinaId ='" + CStr(maquina) + "'", "LinhaMaquina", "LinhaMId")
                Case "TipoOvo"
                    ExecutaqueryListagem(dgv, "Select * from TipoOvo", "TipoOvo", "TipoOvoId")
                Case "TipoArtigo"
                    ExecutaqueryListagem(dgv, "Select * from TipoArtigo", "TipoArtigo", "TipoArtigoId")
                Case "Produtor"
                    ExecutaqueryListagem(dgv, "select * from Produtor", "Produtor", "ProdutorId")

            End Select
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Carrega a listagem das tabelas consoante o tipo de parametro
    ''' </summary>
    ''' <param name="dgv"></param>
    ''' <param name="tipoParametro"></param>
    ''' <remarks></remarks>
    Private Sub CarregaListagem(ByVal dgv As DataGridView, ByVal tipoParametro As String, ByVal nomecoluna As String)
        Try
            ' Only "2" and "3" build columns. Any other value skips the block and leaves the
            ' existing columns untouched.
            Select Case tipoParametro
                Case "2"
                    ' Clearing first lets one grid be reused for a different table without
                    ' leftover columns from the previous layout.
                    dgv.Columns.Clear()
                    dgv.Columns.Add("Id", "Id")
                    dgv.Columns.Add("Descricao", "Descrição")
                    ' Widths are in pixels: Id 40 and Descrição 250, plus 300 for the third column
                    ' in the "3" layout.
                    dgv.Columns("Id").Width = 40
                    dgv.Columns("Descricao").Width = 250

                Case "3"
                    dgv.Columns.Clear()
                    ' The caption comes from nomecoluna in both branches. "Intervalo Classe" only
                    ' changes the internal column name to IntervaloClasse instead of Observacao,
                    ' which matters to code that looks the column up by name, since rows are
                    ' filled by position.
                    If nomecoluna = "Intervalo Classe" Then
                        dgv.Columns.Add("Id", "Id")
                        dgv.Columns.Add("Descricao", "Descrição")
                        dgv.Columns.Add("IntervaloClasse", nomecoluna)
                        dgv.Columns("Id").Width = 40
                        dgv.Columns("Descricao").Width = 250
                        dgv.Columns("IntervaloClasse").Width = 300
                    Else
                        dgv.Columns.Add("Id", "Id")
                        dgv.Columns.Add("Descricao", "Descrição")
                        dgv.Columns.Add("Observacao", nomecoluna)
                        dgv.Columns("Id").Width = 40
                        dgv.Columns("Descricao").Width = 250
                        dgv.Columns("Observacao").Width = 300
                    End If

            End Select
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub


    ''' <summary>
    ''' Carrega a Lista consoante a query escolhia, dgv é o objecto invocado  (Datagridview), query é a instruçao SQL
    ''' </summary>
    ''' <param name="dgv"></param>
    ''' <param name="query"></param>
    ''' <param name="nomeColuna"></param>
    ''' <remarks></remarks>
    ' consoante o elemento chamado , chama um metodo ja existente nas classes
    Private Sub ExecutaqueryListagem(ByVal dgv As DataGridView, ByVal query As String, ByVal nometab As String, ByVal nomeColuna As String)


        ' id, descricao and obs are declared once outside the loop, so each row overwrites them.
        ' obs is read only for tables that have a third column.
        Dim id As Integer
        ' The counter restarts on every listing, so TotalLinha describes the last table loaded and
        ' is not a running total across calls.
        TotalLinha = 0
        Dim descricao As String = String.Empty
        Dim obs As String = ""
        ' temObs chooses between the two-value and three-value Rows.Add. Once set for Classe,
        ' Categoria or Maquina it stays True for the rest of the call, and nometab is fixed for
        ' the whole call.
        Dim temObs As Boolean = False
        ' existeClasse flags a row whose Descricao could not be read. Such a row is counted in
        ' TotalLinha but left out of the grid.
        Dim existeClasse As Boolean = False

        Try
            Dim connection As New SqlConnection(conecçao)
            Dim command As New SqlCommand(query, connection)
            connection.Open()

            Dim reader As SqlDataReader = command.ExecuteReader()


            ' The outer loop walks each result set through NextResult. The single SELECT
            ' statements passed here return one set, so it runs once.
            Do
                Do While reader.Read()
                    ' The row is counted before anything can fail, so TotalLinha covers every row
                    ' the query returned, including rows not shown in the grid.
                    TotalLinha += 1
                    Try
                        ' A missing Descricao column raises IndexOutOfRangeException, and a NULL
                        ' value cannot be converted to a String. Both are caught here and only
                        ' mark the row to be skipped.
                        descricao = reader("Descricao")
                    Catch ex As Exception
                        existeClasse = True
                    End Try

                    Select Case nometab

                        Case "Base"
                            ' reader(nomeColuna) returns an Object that is converted to Integer
                            ' implicitly, so the key column must hold an integer-compatible value.
                            id = reader(nomeColuna)

                        Case "Caixa"
                            id = reader(nomeColuna)

                        Case "Classe"
                            id = reader(nomeColuna)
                            ' A NULL IntervaloClasse or Observacao is not caught at row level. It
                            ' ends the read loop and reaches the outer Catch, so the grid keeps
                            ' only the rows added before that row.
                            obs = reader("IntervaloClasse")
                            temObs = True

                        Case "Categoria"
                            id = reader(nomeColuna)
                            obs = reader("Observacao")
                            temObs = True

                        Case "TipoIntervencao"
                            id = reader(nomeColuna)

                        Case "Destino"
                            id = reader(nomeColuna)

                        Case "TipoProducao"
                            id = reader(nomeColuna)

                        Case "Pavilhao"
                            id = reader(nomeColuna)

                        Case "Maquina"
                            id = reader(nomeColuna)
                            obs = reader("Observacao")
                            temObs = True

                        Case "LinhaMaquina"
                            id = reader(nomeColuna)

                        Case "TipoOvo"
                            id = reader(nomeColuna)

                        Case "TipoArtigo"
                            id = reader(nomeColuna)

                        Case "Produtor"
                            id = reader(nomeColuna)

                    End Select

                    ' Rows with a readable Descricao are added positionally: two values for plain
                    ' tables, and three when temObs is set, matching the columns CarregaListagem
                    ' built.
                    If existeClasse = False Then
                        If temObs = False Then
                            dgv.Rows.Add(id, descricao)
                            ' Count - 2 points at the row just added because the grid keeps its
                            ' new-row placeholder last. After the first Add, Count is 2, so index
                            ' 0 becomes read-only. This relies on AllowUserToAddRows being on, so
                            ' that the placeholder exists.
                            dgv.Rows(dgv.Rows.Count - 2).ReadOnly = True
                        Else
                            dgv.Rows.Add(id, descricao, obs)
                            dgv.Rows(dgv.Rows.Count - 2).ReadOnly = True
                        End If
                    End If

                    ' Reset for each row so that one skipped row does not hide the rows after it.
                    existeClasse = False
                Loop
            Loop While reader.NextResult()

            reader.Close()

            connection.Close()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try

    End Sub

#End Region

#Region "Carrega Form"

    ''' <summary>
    ''' Carrega os dados para o form, consoante as letras q existem
    ''' </summary>
    ''' <param name="tbId"></param>
    ''' <param name="tbDescricao"></param>
    ''' <param name="tbObs"></param>
    ''' <param name="id"></param>
    ''' <param name="nometab"></param>
    ''' <remarks></remarks>
    Public Function CarregaGridView(ByVal tbId As TextBox, ByVal tbDescricao As TextBox, ByVal tbObs As String, ByVal id As Integer, ByVal nometab As String) As String

        ' obs stays Nothing for TipoIntervencao, Destino, TipoProducao, Pavilhao and Produtor,
        ' whose calls discard the helper's result, so the caller gets Nothing for those tables.
        Dim obs As String = Nothing

        Try

            Select Case nometab

                Case "Base"
                    ' id is an Integer concatenated into the text. For example, id = 12 gives
                    ' "select  * from Base  where BaseId = 12", selecting the row with that key.
                    obs = ExecutQueryGridView("select  * from Base  where BaseId = " & id & "", tbId, tbDescricao, tbObs, nometab, "BaseId")
                Case "Caixa"
                    obs = ExecutQueryGridView("select  * from Caixa  where CaixaId = " & id & "", tbId, tbDescricao, tbObs, nometab, "CaixaId")
                Case "Classe"
                    obs = ExecutQueryGridView("select  * from Classe  where ClasseId = " & id & "", tbId, tbDescricao, tbObs, nometab, "ClasseId")
                Case "Categoria"
                    obs = ExecutQueryGridView("select  * from Categoria  where CategoriaId = " & id & "", tbId, tbDescricao, tbObs, nometab, "CategoriaId")
                Case "TipoIntervencao"
                    ExecutQueryGridView("select  * from TipoIntervencao  where TipoInterId = " & id & "", tbId, tbDescricao, tbObs, nometab, "TipoInterId")
                Case "Destino"
                    ExecutQueryGridView("select  * from Destino where DestinoId = " & id & "", tbId, tbDescricao, tbObs, nometab, "DestinoId")
                Case "TipoProducao"
                    ExecutQueryGridView("select * from TipoProducao where TipoProducaoId =" & id & "", tbId, tbDescricao, tbObs, nometab, "TipoProducaoId")
                Case "Pavilhao"
                    ExecutQueryGridView("select * from Pavilhao where PavilhaoId =" & id & "", tbId, tbDescricao, tbObs, nometab, "PavilhaoId")
                Case "Maquina"
                    obs = ExecutQueryGridView("select * from Maquina where MaquinaId =" & id & "", tbId, tbDescricao, tbObs, nometab, "MaquinaId")
                Case "LinhaMaquina"
                    obs = ExecutQueryGridView("select * from LinhaMaquina where LinhaMId =" & id & "", tbId, tbDescricao, tbObs, nometab, "LinhaMId")
                Case "TipoOvo"
                    obs = ExecutQueryGridView("select * from TipoOvo where TipoOvoId =" & id & "", tbId, tbDescricao, tbObs, nometab, "TipoOvoId")
                Case "TipoArtigo"
                    obs = ExecutQueryGridView("select * from TipoArtigo where TipoArtigoId =" & id & "", tbId, tbDescricao, tbObs, nometab, "TipoArtigoId")
                Case "Produtor"
                    ExecutQueryGridView("select * from Produtor where  ProdutorId=" & id & "", tbId, tbDescricao, tbObs, nometab, "ProdutorId")

            End Select
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try


        Return obs

    End Function

    ''' <summary>
    ''' Reads one record by key into the form: Descricao goes into tbDescricao, the key column into
    ''' tbId, and IntervaloClasse or Observacao into the returned string.
    ''' </summary>
    Private Function ExecutQueryGridView(ByVal query As String, ByVal tbId As TextBox, ByVal tbDescricao As TextBox, ByVal tbObs As String, ByVal nometab As String, ByVal nomeColuna As String) As String

        Dim obs As String = Nothing

        Try

            Dim connection As New SqlConnection(conecçao)
            Dim command As New SqlCommand(query, connection)
            connection.Open()

            Dim reader As SqlDataReader = command.ExecuteReader()


            ' The result of Read is not checked. When no row has that id, reading Descricao
            ' throws, and the empty outer Catch leaves the TextBoxes as they were and returns
            ' tbObs unchanged.
            reader.Read()
            tbDescricao.Text = reader("Descricao")

            ' The inner Try keeps a NULL IntervaloClasse or Observacao from undoing the id and
            ' description already written. tbObs then keeps the value the caller passed.
            Try
                Select Case nometab

                    Case "Base"
                        tbId.Text = reader(nomeColuna)

                    Case "Caixa"
                        tbId.Text = reader(nomeColuna)

                    Case "Classe"
                        tbId.Text = reader(nomeColuna)
                        ' tbObs is a String passed ByVal, so this assignment changes only the
                        ' local copy. The value reaches the caller solely through the return at
                        ' the end.
                        tbObs = reader("IntervaloClasse")

                    Case "Categoria"
                        tbId.Text = reader(nomeColuna)
                        tbObs = reader("Observacao")

                    Case "TipoIntervencao"
                        tbId.Text = reader(nomeColuna)

                    Case "Destino"
                        tbId.Text = reader(nomeColuna)

                    Case "TipoProducao"
                        tbId.Text = reader(nomeColuna)

                    Case "Pavilhao"
                        tbId.Text = reader(nomeColuna)

                    Case "Maquina"
                        tbId.Text = reader(nomeColuna)
                        tbObs = reader("Observacao")

                    Case "LinhaMaquina"
                        tbId.Text = reader(nomeColuna)

                    Case "TipoOvo"
                        tbId.Text = reader(nomeColuna)

                    Case "TipoArtigo"
                        tbId.Text = reader(nomeColuna)

                    Case "Produtor"
                        tbId.Text = reader(nomeColuna)

                End Select
            Catch ex As Exception

            End Try

            reader.Close()

            connection.Close()
        Catch ex As Exception

        End Try
        ' Every path, including swallowed errors, ends here with tbObs. It holds the third column
        ' for Classe, Categoria and Maquina, and otherwise the caller's own value.
        obs = tbObs

        Return obs
    End Function

#End Region

#Region "Navegação DATA CONTROL"

    ''' <summary>
    ''' Coloca os dados da primeira posição no form
    ''' </summary>
    ''' <param name="id"></param>
    ''' <param name="tbDescricao"></param>
    ''' <param name="nometab"></param>
    ''' <remarks></remarks>
    Public Function PrimeiraPosicao(ByVal id As TextBox, ByVal tbDescricao As TextBox, ByVal nometab As String, Optional ByVal maquina As Integer = 0) As String
        ' There is no Try here. ExecuteQueryPrimeiraPosicao reports its own errors with a message
        ' box.
        Dim obs As String = Nothing

        Select Case nometab

            Case "Base"
                ' Each query returns the whole table and only its first row is used. ExibirRegisto
                ' with numl = 1 reads the first row of the same query, so both land on the same
                ' record as long as the server returns the rows in the same order.
                obs = ExecuteQueryPrimeiraPosicao("select * from Base ", "BaseId", id, tbDescricao, nometab)
            Case "Caixa"
                obs = ExecuteQueryPrimeiraPosicao("select * from Caixa ", "CaixaId", id, tbDescricao, nometab)
            Case "Classe"
                obs = ExecuteQueryPrimeiraPosicao("select * from Classe ", "ClasseId", id, tbDescricao, nometab)
            Case "Categoria"
                obs = ExecuteQueryPrimeiraPosicao("select * from Categoria", "CategoriaId", id, tbDescricao, nometab)
            Case "TipoIntervencao"
                ExecuteQueryPrimeiraPosicao("select * from TipoIntervencao", "TipoInterId", id, tbDescricao, nometab)
            Case "Destino"
                ExecuteQueryPrimeiraPosicao("select  * from Destino", "DestinoId", id, tbDescricao, nometab)
            Case "Pavilhao"
                ExecuteQueryPrimeiraPosicao("select * from Pavilhao", "PavilhaoId", id, tbDescricao, nometab)
            Case "TipoProducao"
                ExecuteQueryPrimeiraPosicao("select * from TipoProducao ", "TipoProducaoId", id, tbDescricao, nometab)
            Case "Maquina"
                obs = ExecuteQueryPrimeiraPosicao("select * from Maquina", "MaquinaId", id, tbDescricao, nometab)
            Case "LinhaMaquina"
                ' This is the same machine-filtered query as the LinhaMaquina listing, so position
                ' 1 here is the first line of that machine as the grid shows it.
                obs = ExecuteQueryPrimeiraPosicao("Select L.LinhaMId,l.Descricao 'Descricao'  from LinhaMaquina L inner join Maquina M on L.MaquinaId = M.MaquinaId where L.MaquinaId ='" + CStr(maquina) + "'", "LinhaMId", id, tbDescricao, nometab)
            Case "TipoOvo"
                obs = ExecuteQueryPrimeiraPosicao("select * from TipoOvo", "TipoOvoId", id, tbDescricao, nometab)
            Case "TipoArtigo"
                obs = ExecuteQueryPrimeiraPosicao("select * from TipoArtigo", "TipoArtigoId", id, tbDescricao, nometab)
            Case "Produtor"
                ExecuteQueryPrimeiraPosicao("select  * from Produtor", "ProdutorId", id, tbDescricao, nometab)

        End Select
        Return obs
    End Function

    ''' <summary>
    ''' Works like ExecutQueryGridView but takes the first row of an unfiltered query. On an outer
    ''' error it shows a short message box instead of ignoring the error.
    ''' </summary>
    Private Function ExecuteQueryPrimeiraPosicao(ByVal query As String, ByVal nomeColuna As String, ByVal tbId As TextBox, ByVal tbDescricao As TextBox, ByVal nometab As String) As String
        Dim obs As String = Nothing
        ' aux collects the third column. It stays Nothing when the table has none, the table is
        ' empty or the read fails, and that is what the caller then receives.
        Dim aux As String = Nothing
        Try
            Dim connection As New SqlConnection(conecçao)
            Dim command As New SqlCommand(query, connection)
            connection.Open()

            Dim reader As SqlDataReader = command.ExecuteReader()


            ' An empty table makes Read return False, so the TextBoxes keep their contents and
            ' Nothing is returned.
            If reader.Read() Then

                tbDescricao.Text = reader("Descricao")
                ' Failures in the id or third-column reads are ignored, so the description already
                ' written stays on the form.
                Try
                    Select Case nometab
                        Case "Base"
                            tbId.Text = reader(nomeColuna)

                        Case "Caixa"
                            tbId.Text = reader(nomeColuna)

                        Case "Classe"
                            tbId.Text = reader(nomeColuna)
                            aux = reader("IntervaloClasse")

                        Case "Categoria"
                            tbId.Text = reader(nomeColuna)
                            aux = reader("Observacao")

                        Case "TipoIntervencao"
                            tbId.Text = reader(nomeColuna)

                        Case "Destino"
                            tbId.Text = reader(nomeColuna)

                        Case "TipoProducao"
                            tbId.Text = reader(nomeColuna)

                        Case "Pavilhao"
                            tbId.Text = reader(nomeColuna)

                        Case "Pavilhao"
                            tbId.Text = reader(nomeColuna)

                        Case "Maquina"
                            tbId.Text = reader(nomeColuna)
                            aux = reader("Observacao")

                        Case "LinhaMaquina"
                            tbId.Text = reader(nomeColuna)
                            aux = reader("Observacao")

                        Case "TipoOvo"
                            tbId.Text = reader(nomeColuna)

                        Case "TipoArtigo"
                            tbId.Text = reader(nomeColuna)

                        Case "Produtor"
                            tbId.Text = reader(nomeColuna)
                    End Select
                Catch ex As Exception

                End Try
            End If

            reader.Close()

            connection.Close()
        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try

        obs = aux

        Return obs

    End Function

    ''' <summary>
    ''' Coloca os dados do data control conssoante o valor do contador (num)
    ''' </summary>
    ''' <param name="tbId"></param>
    ''' <param name="tbDescricao"></param>
    ''' <param name="nometab"></param>
    ''' <remarks></remarks>
    Public Function ExibirRegisto(ByVal tbId As TextBox, ByVal tbDescricao As TextBox, ByVal obs As String, ByVal numl As Integer,
                         ByVal nometab As String, Optional ByVal maquina As Integer = 0) As String
        ' linConsulta is assigned only for Classe, Categoria, Maquina and LinhaMaquina. For the
        ' other tables the helper's result is dropped and Nothing is returned.
        Dim linConsulta As String = Nothing
        Try


            ' Each case runs the same query as PrimeiraPosicao and the listing for that table, so
            ' the position counted here lines up with the first record and with the grid's row
            ' order.
            Select Case nometab
                Case "Base"
                    ExecutaQueryExibir("select * from Base", tbId, tbDescricao, obs, numl, "BaseId", nometab)
                Case "Caixa"
                    ExecutaQueryExibir("select * from Caixa", tbId, tbDescricao, obs, numl, "CaixaId", nometab)
                Case "Classe"
                    linConsulta = ExecutaQueryExibir("select * from Classe", tbId, tbDescricao, obs, numl, "ClasseId", nometab)
                Case "Categoria"
                    linConsulta = ExecutaQueryExibir("select * from Categoria", tbId, tbDescricao, obs, numl, "CategoriaId", nometab)
                Case "TipoIntervencao"
                    ExecutaQueryExibir("select * from TipoIntervencao", tbId, tbDescricao, obs, numl, "TipoInterId", nometab)
                Case "Destino"
                    ExecutaQueryExibir("select * from Destino", tbId, tbDescricao, obs, numl, "DestinoId", nometab)
                Case "TipoProducao"
                    ExecutaQueryExibir("select * from TipoProducao", tbId, tbDescricao, obs, numl, "TipoProducaoId", nometab)
                Case "Pavilhao"
                    ExecutaQueryExibir("select * from Pavilhao", tbId, tbDescricao, obs, numl, "PavilhaoId", nometab)
                Case "Maquina"
                    linConsulta = ExecutaQueryExibir("select * from Maquina", tbId, tbDescricao, obs, numl, "MaquinaId", nometab)
                Case "LinhaMaquina"
                    linConsulta = ExecutaQueryExibir("Select L.LinhaMId,l.Descricao 'Descricao'  from LinhaMaquina L inner join Maquina M on L.MaquinaId = M.MaquinaId where L.MaquinaId ='" + CStr(maquina) + "'", tbId, tbDescricao, obs, numl, "LinhaMId", nometab)
                Case "TipoOvo"
                    ExecutaQueryExibir("select * from TipoOvo", tbId, tbDescricao, obs, numl, "TipoOvoId", nometab)
                Case "TipoArtigo"
                    ExecutaQueryExibir("select * from TipoArtigo", tbId, tbDescricao, obs, numl, "TipoArtigoId", nometab)
                Case "Produtor"
                    ExecutaQueryExibir("select * from Produtor", tbId, tbDescricao, obs, numl, "ProdutorId", nometab)

            End Select
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try

        Return linConsulta
    End Function

    ''' <summary>
    ''' Finds a record by position rather than by key. numl is 1-based, so numl = 3 stops on the
    ''' third row read, and every earlier row is fetched and discarded on the way.
    ''' </summary>
    Private Function ExecutaQueryExibir(ByVal query As String, ByVal tbId As TextBox, ByVal tbDescricao As TextBox, ByVal obs As String, ByVal numl As Integer,
                         ByVal nomeColuna As String, ByVal nometab As String) As String
        ' i starts at 0 and is incremented before the comparison, so the first row is position 1,
        ' matching the positions used by Avancar and Fim.
        Dim i As Integer
        Dim temp As String = ""

        Try
            Dim connection As New SqlConnection(conecçao)
            ' The connection opens before the command is built. This order is harmless because the
            ' command needs the open connection only when ExecuteReader runs.
            connection.Open()
            Dim command As New SqlCommand(query, connection)

            Dim reader As SqlDataReader = command.ExecuteReader()


            While reader.Read()
                i += 1
                ' A numl of 0 or below, or above the row count, matches no row. The loop then ends
                ' normally, the TextBoxes stay untouched and obs comes back as passed in.
                If i = numl Then
                    tbDescricao.Text = reader("Descricao")
                    tbId.Text = reader(nomeColuna)

                    Try
                        Select Case nometab
                            Case "Base"
                                tbId.Text = reader(nomeColuna)
                            Case "Classe"
                                tbId.Text = reader(nomeColuna)
                            Case "Classe"
                                tbId.Text = reader(nomeColuna)
                                obs = reader("IntervaloClasse")
                            Case "Categoria"
                                tbId.Text = reader(nomeColuna)
                                obs = reader("Observacao")
                            Case "TipoIntervencao"
                                tbId.Text = reader(nomeColuna)
                            Case "Destino"
                                tbId.Text = reader(nomeColuna)
                            Case "TipoProducao"
                                tbId.Text = reader(nomeColuna)
                            Case "Pavilhao"
                                tbId.Text = reader(nomeColuna)
                            Case "Pavilhao"
                                tbId.Text = reader(nomeColuna)
                            Case "Maquina"
                                tbId.Text = reader(nomeColuna)
                                obs = reader("Observacao")
                            Case "LinhaMaquina"
                                tbId.Text = reader(nomeColuna)
                                obs = reader("Observacao")
                            Case "TipoOvo"
                                tbId.Text = reader(nomeColuna)
                            Case "TipoArtigo"
                                tbId.Text = reader(nomeColuna)
                            Case "Produtor"
                                tbId.Text = reader(nomeColuna)
                        End Select
                    Catch ex As Exception

                    End Try
                    ' Exit While stops reading once the target row is shown, so the remaining rows
                    ' are not fetched.
                    Exit While
                End If


            End While

            reader.Close()
            connection.Close()
            ' temp copies obs only after a successful read. On an error the method returns an
            ' empty string rather than the caller's obs.
            temp = obs
        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try

        Return temp


    End Function

#End Region

#Region "Navegação pelos registos"

    ''' <summary>
    ''' pelo programa é invocado primeiro o metodo avançar que como parametro de entrada recebe o num (index da tabela) e faz a verificaçao se a tabela atingiu o minimo 
    ''' caso isso aconteça nao se faz nada, senao incrementa 
    ''' </summary>
    ''' <param name="num"></param>
    ''' <remarks></remarks>
    Public Function Avancar(ByVal num As Integer) As Integer
        Dim total As Integer = 0
        ' Moves a 1-based position one step forward but not past TotalLinha. With TotalLinha = 5,
        ' num = 4 gives 5 and num = 5 stays 5. Before any listing has run, TotalLinha is 0, so any
        ' num of 0 or more is returned unchanged.
        If num < TotalLinha Then
            num += 1
            total = num
        Else
            total = num
        End If

        Return total
    End Function

    ''' <summary>
    ''' Gives the position of the last record as counted by the latest listing, for use as numl in
    ''' ExibirRegisto. The count includes rows left out of the grid.
    ''' </summary>
    Public Function Fim() As Integer

        Dim total As Integer = 0

        total = TotalLinha

        Return total

    End Function

    ''' <summary>
    ''' Clears only the id and description boxes. This class does not write the third column to any
    ''' TextBox, so the caller clears its own field for it.
    ''' </summary>
    Public Sub LimpaForm(ByVal tbId As TextBox, ByVal tbDescricao As TextBox)
        tbId.Text = ""
        tbDescricao.Text = ""


    End Sub

#End Region


    ''' <summary>
    ''' Builds its own command rather than using ExecutaQueryGeral, and stores a Decimal Quantidade
    ''' beside the description in TipoAgrupamento.
    ''' </summary>
    Public Sub InserirTipoAgrupamento(ByVal descricao As String, ByVal qtd As Decimal)
        Dim connection As SqlConnection
        Dim command As SqlCommand
        Dim recordsAffected As Integer
        Dim Ex2 As Exception

        Try
            connection = New SqlConnection(conecçao)

            command = New SqlCommand()
            command.CommandText = "insert into TipoAgrupamento (Descricao, Quantidade) values(@descricao, @quantidade)"
            ' If(descricao, String.Empty) turns Nothing into an empty string, because a parameter
            ' with a Nothing value is not sent. AddWithValue infers the parameter type from the
            ' value, so qtd goes out as a decimal.
            command.Parameters.AddWithValue("@descricao", If(descricao, String.Empty))
            command.Parameters.AddWithValue("@quantidade", qtd)
            command.Connection = connection
            connection.Open()

            recordsAffected = command.ExecuteNonQuery()
            connection.Close()
        Catch Ex2
            MsgBox("Error: " & Ex2.Message)
        End Try

    End Sub


End Class
