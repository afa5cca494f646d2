' Maintains article records in USR_Solretor2_T2019_Artigos, together with each article's GTIN rows
' from USR_Solretor2_T2020_GTIN, which are shown in DataGridViewGTIN. The navigation buttons find
' the lowest or highest Id that is not deleted (ConsultaPrimeiroId, ConsultaUltimoId). They then
' load that record with CarregaId, which fills the text boxes and rebuilds the grid for whatever
' code ends up in the code box. Entering or leaving the code box looks the article up by code
' through CarregaArtigo. Button4 validates the boxes and the grid, then inserts or updates the
' article, writes the GTIN rows and refreshes the list on FormSolretorTabelas; every write is
' logged through Class_SolretorGlobais.InsereNoLog. The ID text box is the shared state: it names
' the current record, and when it is empty the next save is an insert.
Imports System.Data.SqlClient


Public Class FormSolretorArtigos


    ''' <summary>
    ''' Closes the form without saving, so unsaved edits in the boxes and the grid are dropped.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Jumps to the lowest Id that is not deleted. If the table has no such row, Id stays at its
    ''' default 0, and CarregaId(0) then finds nothing and empties the fields.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim Id As Integer
        Dim existe As Boolean = False
        ConsultaPrimeiroId(Id)
        CarregaId(Id, existe)
    End Sub

    ''' <summary>
    ''' Returns through Id the smallest IntId whose BitEliminado is NULL. Only the first row of the
    ''' ascending result is read. When there is no row, or the connection fails, the read error is
    ''' swallowed and Id keeps the value the caller passed in.
    ''' </summary>
    Private Sub ConsultaPrimeiroId(ByRef Id As Integer)
        Try
            Dim conn As New System.Data.SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            conn.Open()
            Dim sqlString As String = "select  Intid from USR_Solretor2_T2019_Artigos where BitEliminado is Null order  by IntId  "
            Dim comm As New System.Data.SqlClient.SqlCommand(sqlString, conn)
            Dim myReader As SqlDataReader = comm.ExecuteReader()
            myReader.Read()
            Try
                Id = myReader("IntId")
            Catch ex As Exception

            End Try
            FormSolretor0Principal.ToolStripProgressBar1.Value = 0

            myReader.Close()

            conn.Close()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Loads one live article by Id into the text boxes. Each column is read in its own Try, so a
    ''' missing row blanks the field instead of stopping the load. On return existe tells whether
    ''' the IntId read succeeded. Example: Id 7 is soft-deleted, so Read finds no row, every box
    ''' becomes empty and existe ends False.
    ''' </summary>
    Private Sub CarregaId(Id As Integer, ByRef existe As Boolean)
        existe = True
        Try
            Dim conn As New System.Data.SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            conn.Open()
            ' The BitEliminado filter makes a soft-deleted Id behave exactly like an Id that does
            ' not exist.
            Dim sqlString As String = "select  * from USR_Solretor2_T2019_Artigos  where IntId = " & Id & " and BitEliminado is Null"
            Dim comm As New System.Data.SqlClient.SqlCommand(sqlString, conn)
            Dim myReader As SqlDataReader = comm.ExecuteReader()
            myReader.Read()
            Try
                TextBoxSolretorArtigoCodigo.Text = myReader("StrCodigo")
            Catch ex As Exception
                TextBoxSolretorArtigoCodigo.Text = ""
                existe = False
            End Try
            Try
                TextBoxSolretorArtigoDescricao.Text = myReader("StrDescricao")
            Catch ex As Exception
                TextBoxSolretorArtigoDescricao.Text = ""
            End Try
            Try
                TextBoxSolretorArtigoEAN13.Text = myReader("StrEAN13")
            Catch ex As Exception
                TextBoxSolretorArtigoEAN13.Text = ""
            End Try
            Try
                TextBoxSolretorArtigosObs.Text = myReader("StrObs")
            Catch ex As Exception
                TextBoxSolretorArtigosObs.Text = ""
            End Try
            Try
                TextBoxSolretorCodInterno.Text = myReader("StrCodInt")
            Catch ex As Exception
                TextBoxSolretorCodInterno.Text = ""
            End Try
            Try
                TextBoxSolretorArtigoID.Text = myReader("IntId")
                ' This is the only place that decides the final value of existe. The earlier
                ' StrCodigo failure only sets it early.
                existe = True
            Catch ex As Exception
                existe = False
            End Try

            FormSolretor0Principal.ToolStripProgressBar1.Value = 0

            myReader.Close()

            conn.Close()

        Catch ex As Exception

        End Try

        ' The grid is rebuilt from the code box just filled, whether or not the record was found;
        ' when nothing was found it loads GTIN rows for an empty code.
        LimpaGrelhaGTIN()
        CarregaGrelhaGTIN()
    End Sub

    ''' <summary>
    ''' Steps back to the previous live article, skipping deleted Ids one at a time. Example: the ID
    ''' box shows 10, the first live Id is 3, and Ids 9 and 8 are deleted. CarregaId(9) and
    ''' CarregaId(8) fail, CarregaId(7) succeeds and the loop stops at 7. When the box already holds
    ''' 3, nothing is reloaded.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Id As Integer
        Dim existe As Boolean = False
        Dim IdPrimeiro As Integer
        ConsultaPrimeiroId(IdPrimeiro)
        ' An empty ID box (new or cleared form) has no position to step from, so the first article
        ' is loaded directly.
        If TextBoxSolretorArtigoID.Text = "" Then
            CarregaId(IdPrimeiro, existe)
        Else
            Id = CInt(TextBoxSolretorArtigoID.Text)
            Do While existe = False
                ' The lower bound guarantees the loop ends even if every Id below the current one
                ' is deleted, because it stops at IdPrimeiro, which is live.
                If Id > IdPrimeiro Then
                    Id = Id - 1
                    CarregaId(Id, existe)
                Else
                    existe = True
                End If
            Loop
            ' Writes back the final Id. CarregaId has already set it on success; this also covers
            ' the case where the loop did not move.
            TextBoxSolretorArtigoID.Text = Id
        End If
    End Sub

    ''' <summary>
    ''' Mirror of Button1 toward the highest live Id. Example: the box shows 4, the last live Id is
    ''' 9 and Id 5 is deleted, so CarregaId(5) fails and CarregaId(6) is shown. At 9 nothing
    ''' changes.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim Id As Integer
        Dim existe As Boolean = False
        Dim idUltimo As Integer

        ConsultaUltimoId(idUltimo)

        If TextBoxSolretorArtigoID.Text = "" Then
            CarregaId(idUltimo, existe)
        Else
            Id = CInt(TextBoxSolretorArtigoID.Text)
            Do While existe = False
                If Id < idUltimo Then
                    Id = Id + 1
                    CarregaId(Id, existe)
                Else
                    existe = True
                End If
            Loop
            TextBoxSolretorArtigoID.Text = Id
        End If
    End Sub

    ''' <summary>
    ''' Jumps straight to the highest live Id, loaded the same way as Button6.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim Id As Integer
        Dim existe As Boolean = False
        ConsultaUltimoId(Id)
        CarregaId(Id, existe)
    End Sub

    ''' <summary>
    ''' Same as ConsultaPrimeiroId but in descending order, so the first row is the highest live
    ''' IntId. Button4 also uses it to read back the Id of a freshly inserted article.
    ''' </summary>
    Private Sub ConsultaUltimoId(ByRef Id As Integer)
        Try
            Dim conn As New System.Data.SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            conn.Open()
            Dim sqlString As String = "select  Intid from USR_Solretor2_T2019_Artigos where BitEliminado is Null order  by IntId DESC "
            Dim comm As New System.Data.SqlClient.SqlCommand(sqlString, conn)
            Dim myReader As SqlDataReader = comm.ExecuteReader()
            myReader.Read()
            Try
                Id = myReader("IntId")
            Catch ex As Exception

            End Try
            FormSolretor0Principal.ToolStripProgressBar1.Value = 0

            myReader.Close()

            conn.Close()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prepares the form for a new article. Emptying the ID box is what turns the next save into an
    ''' insert. The GTIN grid is not cleared here.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        LimpaForm()
        TextBoxSolretorArtigoCodigo.Text = ""
        TextBoxSolretorArtigoCodigo.Focus()
    End Sub

    ''' <summary>
    ''' An empty ID box after this call is the marker Button4 and the navigation buttons test for.
    ''' </summary>
    Private Sub LimpaForm()
        TextBoxSolretorArtigoID.Text = ""

        TextBoxSolretorArtigoDescricao.Text = ""
        TextBoxSolretorArtigoEAN13.Text = ""
        TextBoxSolretorCodInterno.Text = ""
        TextBoxSolretorArtigosObs.Text = ""
    End Sub

    ''' <summary>
    ''' Saves the article. Checks run in this order: code, description and EAN13 must be non-empty,
    ''' EAN13 must be exactly 13 characters long, then the grid is validated. The first failure
    ''' shows a message and saves nothing.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim Id As Integer
        If TextBoxSolretorArtigoCodigo.Text = "" Then
            MsgBox("Insira por favor o Codigo do Artigo. Campo Obrigatorio", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBoxSolretorArtigoDescricao.Text = "" Then
            MsgBox("Insira por favor a Descrição do Artigo. Campo Obrigatorio", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBoxSolretorArtigoEAN13.Text = "" Then
            MsgBox("Insira por favor o EAN13 do Artigo. Campo Obrigatorio", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Only the length is tested, so any 13 characters pass this check.
        If Not Len(TextBoxSolretorArtigoEAN13.Text) = 13 Then
            MsgBox("Numero de Caracteres do EAN13 Invalido. Devera ter 13 Digitos", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim ErroGrelha As Boolean = False
        Dim StrErroGrelha As String = String.Empty
        ' ErroGrelha starts False because ValidaGrelhaGTIN only ever sets it to True.
        ValidaGrelhaGTIN(ErroGrelha, StrErroGrelha)
        If ErroGrelha = True Then
            MsgBox(StrErroGrelha, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The ID box decides the branch: empty means insert, any value means update of that IntId.
        If TextBoxSolretorArtigoID.Text = "" Then
            'Estamos a inserir
            Try
                Dim oConn As New SqlConnection(Class_SolretorGlobais.conecçao)
                Dim oCmd As New SqlCommand
                oCmd.CommandText = "insert into USR_Solretor2_T2019_Artigos (StrCodigo,StrDescricao,StrCodInt,StrEAN13,StrObs) values(@StrCodigo,@StrDescricao,@StrCodInt,@StrEAN13,@StrObs)"
                oCmd.Parameters.AddWithValue("@StrCodigo", TextBoxSolretorArtigoCodigo.Text)
                oCmd.Parameters.AddWithValue("@StrDescricao", TextBoxSolretorArtigoDescricao.Text)
                oCmd.Parameters.AddWithValue("@StrCodInt", TextBoxSolretorCodInterno.Text)
                oCmd.Parameters.AddWithValue("@StrEAN13", TextBoxSolretorArtigoEAN13.Text)
                oCmd.Parameters.AddWithValue("@StrObs", TextBoxSolretorArtigosObs.Text)
                oCmd.Connection = oConn
                oConn.Open()
                oCmd.ExecuteNonQuery()
                ' The log receives the command text with its @ parameter names, not the values
                ' that were sent.
                Dim res As Integer = Class_SolretorGlobais.InsereNoLog(True, oCmd.CommandText, False)
                oConn.Close()
            Catch ex As Exception
                MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
                Exit Sub
            End Try
            ' The new article's Id is taken as the highest live IntId, so the box points at the
            ' row just inserted as long as it received the highest Id.
            ConsultaUltimoId(Id)
            TextBoxSolretorArtigoID.Text = Id


        Else
            'estamos a editar 
            Try
                Dim oConn As New SqlConnection(Class_SolretorGlobais.conecçao)
                Dim oCmd As New SqlCommand
                oCmd.CommandText = "Update USR_Solretor2_T2019_Artigos set StrCodigo=@StrCodigo ,StrDescricao= @StrDescricao,StrCodInt= @StrCodInt,StrEAN13= @StrEAN13,StrObs= @StrObs   where IntId = @IntId"
                oCmd.Parameters.AddWithValue("@StrCodigo", TextBoxSolretorArtigoCodigo.Text)
                oCmd.Parameters.AddWithValue("@StrDescricao", TextBoxSolretorArtigoDescricao.Text)
                oCmd.Parameters.AddWithValue("@StrCodInt", TextBoxSolretorCodInterno.Text)
                oCmd.Parameters.AddWithValue("@StrEAN13", TextBoxSolretorArtigoEAN13.Text)
                oCmd.Parameters.AddWithValue("@StrObs", TextBoxSolretorArtigosObs.Text)
                oCmd.Parameters.AddWithValue("@IntId", TextBoxSolretorArtigoID.Text)
                oCmd.Connection = oConn
                oConn.Open()
                oCmd.ExecuteNonQuery()
                Dim res As Integer = Class_SolretorGlobais.InsereNoLog(True, oCmd.CommandText, False)
                oConn.Close()

            Catch ex As Exception
                MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
                Exit Sub
            End Try
        End If
        ' GTIN rows are saved after the article, keyed by the current code box text. Editing the
        ' article code and saving therefore attaches the grid's rows to the new code.
        GravaGrelhaGTIN()
        LimpaGrelhaGTIN()
        ' LimpaForm keeps the code box, so it is cleared separately before the list in
        ' FormSolretorTabelas is refreshed.
        LimpaForm()
        TextBoxSolretorArtigoCodigo.Text = ""
        FormSolretorTabelas.LimpaGrelhaArtigos()
        FormSolretorTabelas.CarregaListagemArtigos()
        TextBoxSolretorArtigoCodigo.Focus()
    End Sub

    ''' <summary>
    ''' Checks every grid row but the last. For each row only the first failure is reported, in this
    ''' order: GTIN length 14, QtdCx &gt; 0, QtdPal &gt; 0. Failing rows turn light salmon and
    ''' passing rows white. Messages number rows from 1, so grid index 2 appears as "LN-3". Erro is
    ''' only ever set to True here, never back to False.
    ''' </summary>
    Private Sub ValidaGrelhaGTIN(ByRef Erro As Boolean, ByRef StrErro As String)
        Dim strGTIN(0 To 99) As String
        Dim strQtdCX(0 To 99) As Double
        Dim strQtdPal(0 To 99) As Double
        StrErro = "    !!! A T E N Ç Ã O !!!" & vbNewLine

        ' With a RowCount of 0 or 1 there is no row to check. The banner is dropped so the caller
        ' gets an empty message.
        If DataGridViewGTIN.RowCount - 2 < 0 Then
            StrErro = ""
            Exit Sub
        End If
        For I = 0 To DataGridViewGTIN.RowCount - 2
            strGTIN(I) = DataGridViewGTIN.Item("GTIN", I).Value
            strQtdCX(I) = DataGridViewGTIN.Item("QtdCx", I).Value
            strQtdPal(I) = DataGridViewGTIN.Item("QtdPal", I).Value

            If Not strGTIN(I).Length = 14 Then
                Erro = True
                StrErro = StrErro & "LN-" & I + 1 & " GTIN: " & strGTIN(I) & " - GTIN invalido. Devera ter 14 Digitos" & vbNewLine

                DataGridViewGTIN.Rows(I).DefaultCellStyle.BackColor = Color.LightSalmon

            Else

                If strQtdCX(I) <= 0 Then
                    Erro = True
                    StrErro = StrErro & "LN-" & I + 1 & " QtdCx: " & strQtdCX(I) & " - Qtd Caixa Invalida. Devera ser superior a 0" & vbNewLine

                    DataGridViewGTIN.Rows(I).DefaultCellStyle.BackColor = Color.LightSalmon

                Else
                    If strQtdPal(I) <= 0 Then
                        Erro = True
                        StrErro = StrErro & "LN-" & I + 1 & " QtdPal: " & strQtdPal(I) & " - Qtd Palete Invalida. Devera ser superior a 0" & vbNewLine

                        DataGridViewGTIN.Rows(I).DefaultCellStyle.BackColor = Color.LightSalmon
                    Else
                        DataGridViewGTIN.Rows(I).DefaultCellStyle.BackColor = Color.White
                    End If
                End If
            End If
        Next


    End Sub

    ''' <summary>
    ''' Writes each grid row but the last. A row with a hidden Id greater than 0 came from
    ''' CarregaGrelhaGTIN and is updated by that IntId. A row typed in by the user has no Id, which
    ''' does not compare greater than 0, so it is inserted. On the first database error a message is
    ''' shown and the loop stops; rows written before it stay saved.
    ''' </summary>
    Private Sub GravaGrelhaGTIN()

        Dim strGTIN(0 To 99) As String
        Dim strQtdCX(0 To 99) As Double
        Dim strQtdPal(0 To 99) As Double
        Dim intID(0 To 99) As Integer
        For I = 0 To DataGridViewGTIN.RowCount - 2
            strGTIN(I) = DataGridViewGTIN.Item("GTIN", I).Value
            strQtdCX(I) = DataGridViewGTIN.Item("QtdCx", I).Value
            strQtdPal(I) = DataGridViewGTIN.Item("QtdPal", I).Value
            intID(I) = DataGridViewGTIN.Item("Id", I).Value
            If DataGridViewGTIN.Item("Id", I).Value > 0 Then
                'Esta na BD tem q fazer Update

                Try
                    Dim oConn As New SqlConnection(Class_SolretorGlobais.conecçao)
                    Dim oCmd As New SqlCommand
                    ' StrCodArtigo is rewritten on every update, so existing rows follow a changed
                    ' article code.
                    oCmd.CommandText = "Update USR_Solretor2_T2020_GTIN set StrCodArtigo=@StrCodArtigo ,StrGTIN= @StrGTIN,FltQtdCX= @FltQtdCX,FltQtdPalete= @FltQtdPalete   where IntId = @IntId"
                    oCmd.Parameters.AddWithValue("@StrCodArtigo", TextBoxSolretorArtigoCodigo.Text)
                    oCmd.Parameters.AddWithValue("@StrGTIN", strGTIN(I))
                    oCmd.Parameters.AddWithValue("@FltQtdCX", strQtdCX(I))
                    oCmd.Parameters.AddWithValue("@FltQtdPalete", strQtdPal(I))
                    oCmd.Parameters.AddWithValue("@IntId", intID(I))
                    oCmd.Connection = oConn
                    oConn.Open()
                    oCmd.ExecuteNonQuery()
                    Dim res As Integer = Class_SolretorGlobais.InsereNoLog(True, oCmd.CommandText, False)
                    oConn.Close()

                Catch ex As Exception
                    MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
                    Exit For
                End Try

            Else
                'é um registo novo na BD tem q ser Insert
                Try
                    Dim oConn As New SqlConnection(Class_SolretorGlobais.conecçao)
                    Dim oCmd As New SqlCommand
                    oCmd.CommandText = "insert into USR_Solretor2_T2020_GTIN (StrCodArtigo,StrGTIN,FltQtdCX,FltQtdPalete) values(@StrCodArtigo,@StrGTIN,@FltQtdCX,@FltQtdPalete)"
                    oCmd.Parameters.AddWithValue("@StrCodArtigo", TextBoxSolretorArtigoCodigo.Text)
                    oCmd.Parameters.AddWithValue("@StrGTIN", strGTIN(I))
                    oCmd.Parameters.AddWithValue("@FltQtdCX", strQtdCX(I))
                    oCmd.Parameters.AddWithValue("@FltQtdPalete", strQtdPal(I))
                    oCmd.Connection = oConn
                    oConn.Open()
                    oCmd.ExecuteNonQuery()
                    Dim res As Integer = Class_SolretorGlobais.InsereNoLog(True, oCmd.CommandText, False)
                    oConn.Close()
                Catch ex As Exception
                    MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
                    Exit For
                End Try

            End If

        Next

    End Sub

    ''' <summary>
    ''' Pressing Return in the code box looks the article up by code. When found, CarregaId reloads
    ''' the full record by the Id that CarregaArtigo put in the ID box. When not found, the other
    ''' fields are cleared but the typed code is kept, so it can be saved as a new article; focus
    ''' moves to the description unless the code is empty.
    ''' </summary>
    Private Sub TextBoxSolretorArtigoCodigo_Enter(sender As Object, e As KeyEventArgs) Handles TextBoxSolretorArtigoCodigo.KeyDown

        If e.KeyCode = Keys.Return Then
            Dim existe As Boolean = True
            CarregaArtigo(TextBoxSolretorArtigoCodigo.Text, existe)
            If existe = False Then
                LimpaForm()
                If TextBoxSolretorArtigoCodigo.Text = "" Then
                    TextBoxSolretorArtigoCodigo.Focus()
                Else
                    TextBoxSolretorArtigoDescricao.Focus()
                End If
            Else
                ' The ID text is converted to Integer implicitly for CarregaId.
                CarregaId(TextBoxSolretorArtigoID.Text, existe)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same lookup as pressing Return, run whenever focus leaves the code box, but without moving
    ''' focus.
    ''' </summary>
    Private Sub TextBoxSolretorArtigoCodigo_Leave(sender As Object, e As EventArgs) Handles TextBoxSolretorArtigoCodigo.Leave
        Dim existe As Boolean = True
        CarregaArtigo(TextBoxSolretorArtigoCodigo.Text, existe)
        If existe = False Then
            LimpaForm()
        Else
            CarregaId(TextBoxSolretorArtigoID.Text, existe)
        End If

    End Sub

    ''' <summary>
    ''' Looks an article up by code and fills the EAN13, ID and internal code boxes. The query has
    ''' no BitEliminado filter, so deleted articles match too; CarregaId then finds nothing for them
    ''' and empties the fields. The caller presets Existe to True, and any failed column read sets
    ''' it False. A NULL in one of these columns also counts as a failure, because DBNull cannot be
    ''' assigned to the text.
    ''' </summary>
    Private Sub CarregaArtigo(CodigoArtigo As String, ByRef Existe As Boolean)

        Try
            Dim conn As New System.Data.SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            conn.Open()
            Dim sqlString As String = "select  * from USR_Solretor2_T2019_Artigos  where StrCodigo = @StrCodigo"
            Dim comm As New System.Data.SqlClient.SqlCommand(sqlString, conn)
            comm.Parameters.AddWithValue("@StrCodigo", CodigoArtigo)
            Dim myReader As SqlDataReader = comm.ExecuteReader()
            myReader.Read()
            Try
                ' CodigoArtigo is passed ByVal, so this assignment only tests whether a row was
                ' read.
                CodigoArtigo = myReader("StrCodigo")
            Catch ex As Exception
                Existe = False
            End Try
            Try
                TextBoxSolretorArtigoEAN13.Text = myReader("StrEAN13")
            Catch ex As Exception
                Existe = False
            End Try
            Try
                TextBoxSolretorArtigoID.Text = myReader("IntId")
            Catch ex As Exception
                Existe = False
            End Try
            Try
                TextBoxSolretorCodInterno.Text = myReader("StrCodInt")
            Catch ex As Exception

                Existe = False
            End Try

            FormSolretor0Principal.ToolStripProgressBar1.Value = 0

            myReader.Close()

            conn.Close()

        Catch ex As Exception

        End Try
        ' The grid is refreshed for the code box text, whether or not the lookup matched.
        LimpaGrelhaGTIN()
        CarregaGrelhaGTIN()
    End Sub

    ''' <summary>
    ''' Opens maximized. If the ID box already holds a value other than empty or 0 when the form
    ''' loads, that article is shown. The grid is then rebuilt for the current code box.
    ''' </summary>
    Private Sub FormSolretorArtigos_Load(sender As Object, e As EventArgs) Handles Me.Load
        WindowState = FormWindowState.Maximized
        Dim existe As Boolean = False
        If TextBoxSolretorArtigoID.Text = "" Then
        Else
            If TextBoxSolretorArtigoID.Text = 0 Then
            Else
                CarregaId(TextBoxSolretorArtigoID.Text, existe)
            End If
        End If
        LimpaGrelhaGTIN()
        CarregaGrelhaGTIN()
    End Sub

    ''' <summary>
    ''' Soft delete: BitEliminado is set, so the row drops out of every query here that filters on
    ''' NULL, though CarregaArtigo can still match it by code. The article's GTIN rows are not
    ''' touched.
    ''' </summary>
    Private Sub ButtonSolretorEliminaArtigo_Click(sender As Object, e As EventArgs) Handles ButtonSolretorEliminaArtigo.Click
        Dim Resposta As DialogResult = MessageBox.Show("    !!! A T E N Ç Ã O !!!" & vbNewLine & vbNewLine & "Deseja Eliminar este Item? ", "Edição Tabelas", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If Resposta = DialogResult.No Then
            Exit Sub
        End If
        Try
            Dim oConn As New SqlConnection(Class_SolretorGlobais.conecçao)
            Dim oCmd As New SqlCommand
            oCmd.CommandText = "Update USR_Solretor2_T2019_Artigos set BitEliminado = 'True'   where IntId = @IntId"
            oCmd.Parameters.AddWithValue("@IntId", TextBoxSolretorArtigoID.Text)
            oCmd.Connection = oConn
            oConn.Open()
            oCmd.ExecuteNonQuery()
            Dim res As Integer = Class_SolretorGlobais.InsereNoLog(True, oCmd.CommandText, False)
            oConn.Close()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
            Exit Sub
        End Try
        ' The form is cleared and FormSolretorTabelas' list is reloaded so the deleted article
        ' disappears from it.
        LimpaForm()

        TextBoxSolretorArtigoCodigo.Text = ""
        FormSolretorTabelas.LimpaGrelhaArtigos()
        FormSolretorTabelas.CarregaListagemArtigos()

    End Sub

    ''' <summary>
    ''' Recreates the four grid columns. Clearing the columns also drops every row. The column names
    ''' are the keys that ValidaGrelhaGTIN and GravaGrelhaGTIN read cells by, and Id is hidden
    ''' because it only tells update from insert.
    ''' </summary>
    Public Sub LimpaGrelhaGTIN()

        DataGridViewGTIN.Columns.Clear()

        DataGridViewGTIN.Columns.Add("Id", "Id")
        DataGridViewGTIN.Columns.Add("GTIN", "GTIN")
        DataGridViewGTIN.Columns.Add("QtdCx", "Qtd Caixa")
        DataGridViewGTIN.Columns.Add("QtdPal", "Qtd Palete")

        DataGridViewGTIN.Columns("Id").Visible = False
        DataGridViewGTIN.Columns("GTIN").Width = 150
        DataGridViewGTIN.Columns("QtdCx").Width = 100
        DataGridViewGTIN.Columns("QtdPal").Width = 100

    End Sub

    ''' <summary>
    ''' Fills the grid with the GTIN rows that are not deleted for the article in the code box,
    ''' sorted by GTIN. Each column is read in its own Try. If a column read fails, for example on a
    ''' NULL, the variable keeps the previous row's value, or its initial value on the first row.
    ''' </summary>
    Public Sub CarregaGrelhaGTIN()
        LimpaGrelhaGTIN()
        DataGridViewGTIN.Rows.Clear()
        Dim strCodigoArtigo As String = String.Empty
        Dim strGTIN As String = String.Empty
        Dim ID As Integer
        Dim Qtd_Cx As Double
        Dim Qtd_Pal As Double

        Try

            Dim conn As New System.Data.SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            conn.Open()
            Dim sqlString As String = "select  * from USR_Solretor2_T2020_GTIN where BitEliminado IS NULL and StrCodArtigo=@StrCodArtigo order by StrGTIN "
            Dim comm As New System.Data.SqlClient.SqlCommand(sqlString, conn)
            comm.Parameters.AddWithValue("@StrCodArtigo", TextBoxSolretorArtigoCodigo.Text)
            Dim myReader As SqlDataReader = comm.ExecuteReader()
            ' The outer loop walks every result set the reader returns; this single SELECT yields
            ' one.
            Do
                Do While myReader.Read()
                    Try
                        ID = myReader("IntId")

                    Catch ex As Exception
                    End Try

                    Try
                        strCodigoArtigo = myReader("StrCodArtigo")
                    Catch ex As Exception
                    End Try

                    Try
                        strGTIN = myReader("StrGTIN")

                    Catch ex As Exception
                    End Try

                    Try
                        Qtd_Cx = myReader("FltQtdCX")

                    Catch ex As Exception

                    End Try

                    Try
                        Qtd_Pal = myReader("FltQtdPalete")

                    Catch ex As Exception

                    End Try

                    ' The values are added in the column order built by LimpaGrelhaGTIN: Id, GTIN,
                    ' QtdCx, QtdPal.
                    DataGridViewGTIN.Rows.Add(ID, strGTIN, Qtd_Cx, Qtd_Pal)
                Loop
            Loop While myReader.NextResult()
            myReader.Close()
            conn.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBoxSolretorArtigoCodigo_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBoxSolretorArtigoCodigo.MouseClick
        ' When Teclado is set, each editable field opens FormSolretor2Keyboard modally on click.
        If Class_SolretorGlobais.Teclado = True Then
            Dim formTeclado As New FormSolretor2Keyboard
            formTeclado.ShowDialog()
        End If
    End Sub

    Private Sub TextBoxSolretorArtigoEAN13_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBoxSolretorArtigoEAN13.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim formTeclado As New FormSolretor2Keyboard
            formTeclado.ShowDialog()
        End If
    End Sub

    Private Sub TextBoxSolretorArtigosObs_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBoxSolretorArtigosObs.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim formTeclado As New FormSolretor2Keyboard
            formTeclado.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Same Teclado check as the text boxes, here triggered by double-clicking any grid cell.
    ''' </summary>
    Private Sub DataGridViewGTIN_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridViewGTIN.CellMouseDoubleClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim formTeclado As New FormSolretor2Keyboard
            formTeclado.ShowDialog()
        End If
    End Sub
End Class
