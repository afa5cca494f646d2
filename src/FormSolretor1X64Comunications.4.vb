' Runs a form that drives a serial link and the inventory and order records kept in SQL Server.
' Button19 opens the port chosen in ComboBox1 and starts Timer1. Each tick then reads every
' message waiting on the link and hands it to ReceiveScreen or AskScreen according to its source.
' Several values are shared across the methods: the index T parsed from each message picks the
' slot in the X_ arrays that the SQL helpers read and write. CodInventario "00" with IdInventario
' 0 means no inventory is selected, and the inventory combo and the warehouse text box supply the
' values that insereStock records and logs to text files.
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Deployment.Application


Partial Public Class FormSolretor1X64Comunications
    Inherits System.Windows.Forms.Form


#Region "Variaveis"


    '
    ' VARIAVEIS DE PEDIDO DE EXPEDIÇÂO

#End Region

#Region "Form1_Load"
    ''' <summary>
    ''' Starts in the state meaning no inventory is selected. CheckBoxInventário restores the same
    ''' pair of values when it is unchecked.
    ''' </summary>
    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        WindowState = System.Windows.Forms.FormWindowState.Maximized
        CodInventario = "00"
        IdInventario = 0
    End Sub
#End Region

#Region "carrega Inventários"
    Private Sub carregaInventarios()
        ' These flags hold the values of the last row read. They decide whether that row is
        ' listed.
        Dim fechado, eliminado As Boolean

        Dim Con64 As New SqlClient.SqlConnection(conecçao)
        Con64.Open()
        FormSolretor0Principal.ToolStripProgressBar1.Value = 20
        ' Reads every inventory header for the current exercise (BdSolretor), ordered by code.
        ' Appending "" turns a Nothing value into an empty string.
        Dim cmD64 As New SqlClient.SqlCommand("select strM2013CodInventario, strM2013Descricao, bitM2013Fechado, bitM2013Eliminado, dtmM2013DataInventario,intM2013Id,strM2013Exercicio from USR_Solretor2_M2013_Inventarios_Cab where strM2013Exercicio = @exercicio ORDER BY strM2013CodInventario", Con64)
        cmD64.Parameters.AddWithValue("@exercicio", BdSolretor & "")
        Dim d64 As SqlClient.SqlDataReader = cmD64.ExecuteReader
        FormSolretor0Principal.ToolStripProgressBar1.Value = 30
        ' LISTBOX INVENTÁRIOS
        ComboBoxSolretorInventarios.Items.Clear()
        ' The outer loop walks every result set the reader returns, and the inner loop walks every
        ' row in each set.
        Do
            Do While d64.Read()
                Dim s As String
                Dim I, ano As Integer
                s = String.Empty
                ' Each pass of this loop assigns the same values, so after it ends s and the flags
                ' describe the current row only.
                For I = 0 To d64.FieldCount - 1
                    ' Adding 1000 to the id gives Right(…, 3) a zero-padded number. For example,
                    ' id 7 gives 1007, then "007", and the entry reads "INV1 <-> 007".
                    ano = d64("intM2013Id") + 1000
                    ' The entry format "code <-> NNN" is parsed back in
                    ' ComboBoxSolretorInventarios_SelectedValueChanged, so both places must change
                    ' together.
                    s = d64("strM2013CodInventario") & " <-> " & Strings.Right((ano), 3)
                    fechado = CBool(d64("bitM2013Fechado"))
                    eliminado = CBool(d64("bitM2013Eliminado"))
                Next
                ' Only rows that are neither eliminated nor closed are offered for selection.
                If eliminado Then
                Else

                    If fechado Then
                    Else
                        ComboBoxSolretorInventarios.Items.Add(s)
                    End If
                End If
            Loop
        Loop While d64.NextResult()
        FormSolretor0Principal.ToolStripProgressBar1.Value = 100
        'CLOSE CONNECTION SQL
        d64.Close()
        Con64.Close()
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
    End Sub
#End Region

#Region "Recebe Timer Tick"
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Dim source As Byte
        Dim nbytes As Integer
        Dim DataIn As String
        Dim Check As String
        Dim CheckOK As String
        Dim CheckIf As String
        Dim StrLenTok As String

        ' The bar advances by 25 on each tick: 0, 25, 50, 75, 100, then back to 0. This shows that
        ' polling is running.
        If ProgressBar1.Value = 100 Then
            ProgressBar1.Value = 0
        Else
            ProgressBar1.Value = ProgressBar1.Value + 25
        End If

        ' The strings are pre-sized to 8, 50 and 2000 spaces before they are passed to
        ' T_CheckIfReceiveData.
        CheckIf = Space(8) 'check if do SOLRETOR
        Check = Space(50) 'check
        DataIn = Space(2000)  'buffer in

        ' check if any data is sent without waiting by the StrListener
        Do While T_CheckIfReceiveData(CheckIf, Check, source, nbytes, DataIn)

            Debug.WriteLine("Receive CheckIf" & Check & " " & CheckIf)

            'remove any terminating blank
            Check = Trim(Check)
            ' The last two characters of CheckIf become T. For example, "...03" gives 3, and the
            ' handlers called below use that slot.
            T = CInt(Strings.Right(CheckIf, 2))

            'remove the checksum if

            If Len(Check) > 0 Then Check = Strings.Left(Check, Len(Check) - 1)


            ' Sources 1 and 4 go to ReceiveScreen and source 2 goes to AskScreen. Sources 3 and 7,
            ' and any other value, are read and dropped.
            Select Case source
                Case 3
                Case 1
                    ReceiveScreen(CheckIf, Check)
                Case 4
                    ReceiveScreen(CheckIf, Check)
                Case 2
                    AskScreen(CheckIf, Check)
                Case 7

            End Select
            ' Check is reset to 50 spaces so the next call gets a buffer of the same size.
            Check = Space(50)
        Loop

    End Sub
#End Region

#Region "Handles de Botões"
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Stores the port number from the combo text. Button19 and Button18 use it.
        com = CInt(ComboBox1.Text)
    End Sub
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ' The link opens at 38400 baud. Timer1 is enabled only afterwards, so polling never starts
        ' before the port is initialised.
        InitializeComm(com, 38400)
        Label4.Text = "ON"
        Label4.BackColor = Drawing.Color.GreenYellow
        FormSolretor0Principal.Botao_X64.BackColor = Drawing.Color.LightGreen

        Timer1.Enabled = True
    End Sub
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' If TerminateComm throws, the rest of this block is skipped. The labels stay "ON" and the
        ' timer keeps running.
        Try
            TerminateComm(com)
            Label4.Text = "OFF"
            Label4.BackColor = Drawing.Color.Linen
            FormSolretor0Principal.Botao_X64.BackColor = Drawing.Color.Transparent
            Timer1.Enabled = False
        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "comunicações X64"
    '
    Private Sub LeSSCC(ByRef SSCC As String, ByRef CodArtigo As String, ByRef DescArtigo As String, ByRef QtdActual As Double, ByRef lote As String, ByRef eliminado As Boolean)

        ' Loads the first row whose SSCC matches. SSCC itself is never changed here.
        Dim conLeitura As New SqlClient.SqlConnection(conecçao)
        conLeitura.Open()
        Try
            Dim cmdLeitura As New SqlClient.SqlCommand("select strM2003IA_00_SSCC, strM2003IA_10_Lote, strM2003ArtigoCodigo, fltM2003QuantidadeActual,strCodArmazem, strM2003ArtigoDescricao,bitM2003Eliminado from USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = @sscc ", conLeitura)
            cmdLeitura.Parameters.AddWithValue("@sscc", If(SSCC, ""))
            Dim d As SqlClient.SqlDataReader = cmdLeitura.ExecuteReader
            ' When no row matches, each column read below throws and is caught on its own.
            ' CodArtigo then becomes "" and eliminado False, while the quantity, description and
            ' lot keep the caller's values.
            d.Read()
            Try
                CodArtigo = d("strM2003ArtigoCodigo")
            Catch ex As Exception
                CodArtigo = ""
            End Try
            Try
                QtdActual = d("fltM2003QuantidadeActual")
            Catch ex As Exception
            End Try
            Try
                DescArtigo = d("strM2003ArtigoDescricao")
            Catch ex As Exception
            End Try
            Try
                lote = d("strM2003IA_10_Lote")
            Catch ex As Exception
            End Try
            Try
                ' lê o armazem da SSCC
                X_CodArmazem(T) = d("strCodArmazem")
            Catch ex As Exception
            End Try
            Try
                eliminado = d("bitM2003Eliminado")
            Catch ex As Exception
                eliminado = 0
            End Try



            d.Close()
            conLeitura.Close()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The third argument is True only when no inventory is selected (code "00"). The flag is
    ''' passed through to alteraQtdStockSSCC_X64.
    ''' </summary>
    Private Sub ActualizaQtdSSCC(ByRef flag As Boolean)
        Dim movSSCC As New obj_SolretorMovSSCC
        'VERIFICAR SE FOI SELECIONADO O INVENTÁRIO
        If CodInventario = "00" Then
            movSSCC.alteraQtdStockSSCC_X64(X_Sscc(T), X_Qtd(T), True, "sai_s", flag)
        Else
            movSSCC.alteraQtdStockSSCC_X64(X_Sscc(T), X_Qtd(T), False, "sai_s", flag)
        End If

        ' Appends a line with the old quantity (X_QtdActual) and the new one (X_Qtd) to a file
        ' named after the inventory. With no inventory selected, the file is C:\Alter_00.txt.
        My.Computer.FileSystem.WriteAllText("C:\Alter_" & CodInventario & ".txt", Format(Now, "MM-dd-yyyy HH:mm:ss") & " - " & x_login(T) & " - " & X_Sscc(T) & " - Qtd: " & X_QtdActual(T) & " -> " & X_Qtd(T) & vbNewLine, True)
    End Sub
    Private Sub insereStock(ByVal SSCCemStock As String)

        Dim conLeitura As New SqlClient.SqlConnection(conecçao)
        conLeitura.Open()
        Dim cmdLeitura As New SqlClient.SqlCommand("select strM2003IA_00_SSCC,fltM2003QuantidadeActual,bitM2003Eliminado  from USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = @sscc", conLeitura)
        cmdLeitura.Parameters.AddWithValue("@sscc", If(SSCCemStock, ""))
        Dim d As SqlClient.SqlDataReader = cmdLeitura.ExecuteReader
        Dim bitM2003Eliminado As Boolean
        Dim quantidade As Double
        ' If the SSCC is unknown, the reads fail quietly and the line is recorded with quantity 0
        ' and eliminado False.
        Try
            d.Read()
        Catch ex As Exception
        End Try
        Try
            quantidade = d("fltM2003QuantidadeActual")
        Catch ex As Exception
        End Try
        Try
            bitM2003Eliminado = d("bitM2003Eliminado")
        Catch ex As Exception
        End Try
        conLeitura.Close()
        d.Close()

        Try


            'ABRIR NO QUERY
            Dim conQ As New SqlClient.SqlConnection(conecçao)
            conQ.Open()
            'INICIAR COMANDO
            Dim cmd As New SqlClient.SqlCommand
            ' Records the SSCC against the selected inventory header (IdInventario). It stores the
            ' login of slot T, the warehouse chosen through TextBoxArmazem, and the time as text
            ' in month-day-year form.
            cmd.CommandText = "INSERT INTO dbo.USR_Solretor2_M2014_Inventarios_Lin (intM2014IdCab,strM2014SSCC,fltM2014QtdActual,strM2014User,strM2014CodArmazem,dtmM2014DataPicking,bitSSCCEliminado) VALUES(@idCab,@sscc,@qtd,@user,@armazem,@data,@eliminado)"
            cmd.Parameters.AddWithValue("@idCab", IdInventario)
            cmd.Parameters.AddWithValue("@sscc", If(SSCCemStock, ""))
            cmd.Parameters.AddWithValue("@qtd", DoubleToQuery(quantidade))
            cmd.Parameters.AddWithValue("@user", If(x_login(T), ""))
            cmd.Parameters.AddWithValue("@armazem", TextBoxArmazem.Text)
            cmd.Parameters.AddWithValue("@data", Format(Now, "MM-dd-yyyy HH:mm:ss"))
            cmd.Parameters.AddWithValue("@eliminado", bitM2003Eliminado)
            cmd.Connection = conQ
            'EXECUÇÃO QUERY
            cmd.ExecuteNonQuery()
            ' After the insert, the statement and its values are also written through InsereNoLog.
            Dim erro As Integer = InsereNoLog(True, "X64 | " & x_login(T) & " | " & X_Nome(T) & " -> " & cmd.CommandText & " | " & IdInventario & ", " & SSCCemStock & ", " & quantidade & ", " & TextBoxArmazem.Text & ", " & bitM2003Eliminado, False)
            conQ.Close()

        Catch ex As Exception
        End Try

        ' This block runs even if the insert above failed, because that exception is caught. The
        ' newest entry is put at the top of the text box and appended to C:\<code>.txt, with "-
        ' Eliminado" added for eliminated SSCCs.
        If bitM2003Eliminado = True Then
            TextBoxSolretorSCCPicking.Text = x_login(T) & " - " & SSCCemStock & " - Qtd: " & quantidade & "- Eliminado" & vbNewLine & TextBoxSolretorSCCPicking.Text
            My.Computer.FileSystem.WriteAllText("C:\" & CodInventario & ".txt", Format(Now, "MM-dd-yyyy HH:mm:ss") & " - " & x_login(T) & " - " & SSCCemStock & " - Qtd: " & quantidade & "- Eliminado" & vbNewLine, True)
        Else
            TextBoxSolretorSCCPicking.Text = x_login(T) & " - " & SSCCemStock & " - Qtd: " & quantidade & vbNewLine & TextBoxSolretorSCCPicking.Text
            My.Computer.FileSystem.WriteAllText("C:\" & CodInventario & ".txt", Format(Now, "MM-dd-yyyy HH:mm:ss") & " - " & x_login(T) & " - " & SSCCemStock & " - Qtd: " & quantidade & vbNewLine, True)
        End If
    End Sub
    Private Sub LeEncomenda(ByRef NumEnc As Integer, ByRef CodCliente As String, ByRef nomeCliente As String, ByRef EncCabID As Integer, ByRef docentry As Integer)
        Dim QUERY As String
        ' NumEnc is an Integer, so only digits reach this concatenated query.
        QUERY = " select * from   USR_Solretor2PRI_View_GetDadosCliente_By_Enco where [Num Doc]=" & NumEnc & ""

        ' Uses the shared con, cmd and dr fields. The connection is opened only when it is closed,
        ' and it is closed again at the end.
        If Not con.State = ConnectionState.Closed Then
        Else
            con.Open()
        End If
        cmd = New SqlClient.SqlCommand(QUERY, con)
        dr = cmd.ExecuteReader()
        dr.Read()


        Try
            ' If the order is not found, NumEnc is set to 0 and docentry keeps its previous value.
            ' EncCabID is never assigned here.
            docentry = dr("Num Doc")
        Catch ex As Exception
            NumEnc = 0
        End Try

        Try
            nomeCliente = dr("Nome")
        Catch ex As Exception
            nomeCliente = ""
        End Try

        Try
            CodCliente = dr("Entidade")
        Catch ex As Exception
            CodCliente = ""
        End Try
        dr.Close()
        con.Close()
    End Sub
    Private Sub VerificaArtEnc(ByRef codArtigo As String, ByRef NumEnc As String, ByRef DocEntry As Integer, ByRef EncLinID As String, ByRef QtdPendente As Double, ByRef artExiste As Boolean)
        Dim qtdDocument, qtdentreg, qtdacomulada As Double
        ' Stays False when no order line matches the document, series and article.
        artExiste = 0
        Dim QUERY2 As String
        QUERY2 = String.Empty
        Dim QUERY As String
        QUERY = "select * from USR_Solretor2PRI_View_GetLinhasEncomenda where NumDoc = @numDoc and Serie = @serie and Artigo = @artigo "



        If Not con.State = ConnectionState.Closed Then
        Else
            con.Open()
        End If
        cmd = New SqlClient.SqlCommand(QUERY, con)
        cmd.Parameters.AddWithValue("@numDoc", CStr(DocEntry))
        cmd.Parameters.AddWithValue("@serie", Serie & "")
        cmd.Parameters.AddWithValue("@artigo", If(codArtigo, ""))
        dr = cmd.ExecuteReader

        ' Every matching line overwrites EncLinID and QtdPendente, so after the loop they hold the
        ' last line's values.
        Do While dr.Read()
            EncLinID = dr("Id").ToString
            artExiste = 1
            FormSolretor0Principal.ToolStripProgressBar1.Value = 0

            ' If a quantity column can't be read, its variable keeps the value from the previous
            ' row, or 0 on the first row.
            Try
                qtdDocument = dr("Qtd.Dz")
            Catch ex As Exception
            End Try
            Try
                qtdentreg = dr("Qtd.Satisfeita")
            Catch ex As Exception
            End Try

            ' lerAcomulado opens its own connection, which lets it run while dr is still open on
            ' con.
            lerAcomulado(DocEntry, EncLinID, qtdacomulada)
            ' Pending equals ordered minus delivered minus already accumulated in shipments. For
            ' example, 100 - 30 - 20 = 50.
            QtdPendente = qtdDocument - qtdentreg - qtdacomulada

        Loop
        dr.Close()
        con.Close()
    End Sub
    Private Sub lerAcomulado(ByVal docEntry As Integer, ByVal IdLinhaEnc As String, ByRef QtdAcumulado As Double)
        Dim Con64 As New SqlClient.SqlConnection(conecçao)
        Con64.Open()

        Try
            'LER LINHAS DE EXPEDIÇÃO
            Dim cmD64 As New SqlClient.SqlCommand("select intM2011IdEncLin, QtdTotal  from USR_Solretor2PRI_View_QtdExpAcomulada where intM2011NumEncomenda = @numEncomenda and intM2011IdEncLin = @idEncLin", Con64)
            cmD64.Parameters.AddWithValue("@numEncomenda", docEntry)
            cmD64.Parameters.AddWithValue("@idEncLin", If(IdLinhaEnc, ""))
            Dim d64 As SqlClient.SqlDataReader = cmD64.ExecuteReader
            'SOMA DAS QUANTIDADES ACUMULADAS 
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            d64.Read()
            Try
                ' No row or a null total leads here: QtdAcumulado becomes 0.
                QtdAcumulado = d64("QtdTotal")
                FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            Catch ex As Exception
                QtdAcumulado = 0
            End Try
            FormSolretor0Principal.ToolStripProgressBar1.Value = 0
            d64.Close()
        Catch ex As Exception
        End Try
        Con64.Close()
    End Sub
    Private Sub LimpaVarSSCC()
        ' Clears slot T after an SSCC is handled. The destination is reset to "0" rather than an
        ' empty string.
        X_Sscc(T) = ""
        X_SsccDestino(T) = "0"
        X_ArtigoCod(T) = ""
        X_ArtigoDescricao(T) = ""
        X_Lote(T) = ""
        X_QtdActual(T) = 0
        X_Eliminado(T) = 0
        X_ExpediçãoCab(T) = 0
    End Sub
    Private Sub LimpaVarEncomenda()

        ' Clears the order data of slot T, including the warehouse that LeSSCC stored.
        X_Encomenda(T) = ""
        X_DocEntry(T) = 0
        X_CodCliente(T) = 0
        X_NomeCliente(T) = ""
        X_EncCabID(T) = 0

        X_QtdPend(T) = 0
        X_artNaEncomenda(T) = 0
        X_EncL_ID(T) = 0
        X_CodArmazem(T) = ""
    End Sub
#End Region

#Region "Respondebotoes"




    ''' <summary>
    ''' Each of the 16 buttons carries its slot number in Tag. The display reads that slot without
    ''' changing T.
    ''' </summary>
    Private Sub RespondeBotoes(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button10.Click, Button11.Click, Button12.Click, Button13.Click, Button14.Click, Button15.Click, Button16.Click
        Dim b As Button = sender
        Dim I As Integer = b.Tag
        TextBoxX64.Text = "Utilizador: " & X_Nome(I) & vbNewLine & "Encomenda: " & X_Encomenda(I) & vbNewLine & "Cliente: " & X_NomeCliente(I) & vbNewLine & "Codigo Artigo: " & X_ArtigoCod(I) & vbNewLine & "Descrição: " & X_ArtigoDescricao(I) & vbNewLine & "Qtd Pendente: " & X_QtdPend(I) & vbNewLine & "---------------------------------------------" & vbNewLine & "SSCC: " & X_Sscc(I) & vbNewLine & "SSCC Destino: " & X_SsccDestino(I) & vbNewLine & "lote: " & X_Lote(I) & vbNewLine & "Quantidade: " & X_Qtd(I) & vbNewLine & "Quantidade Bonus: " & X_QtdBONUS(I) & vbNewLine & "Quantidade Actual SSCC: " & X_QtdActual(I) & vbNewLine & "---------------------------------------------"
    End Sub
#End Region

#Region "carrega Inventários"
    Private Sub CheckBoxInventário_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxInventário.CheckedChanged
        ' Checking the box enables the combo and reloads the open inventories. Unchecking it
        ' returns to the "00"/0 state, in which ActualizaQtdSSCC passes True.
        If CheckBoxInventário.Checked = True Then
            ComboBoxSolretorInventarios.Enabled = 1
            carregaInventarios()
        Else
            ComboBoxSolretorInventarios.Enabled = 0
            IdInventario = 0
            CodInventario = "00"
        End If
    End Sub
#End Region

#Region "Escolha de Inventário"
    Private Sub ComboBoxSolretorInventarios_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSolretorInventarios.SelectedValueChanged
        ' Reverses the entry format built in carregaInventarios. "INV1 <-> 007" gives id 7, and
        ' removing the last 8 characters (" <-> 007") leaves the code "INV1".
        IdInventario = CInt(Strings.Right(ComboBoxSolretorInventarios.Text, 3))
        CodInventario = Strings.Left(ComboBoxSolretorInventarios.Text, Len(ComboBoxSolretorInventarios.Text) - 8)

    End Sub
#End Region

#Region "selecionar Armazem"
    Private Sub TextBoxArmazem_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxArmazem.MouseClick

        ' A local connection, separate from the shared con field.
        Dim con As New SqlClient.SqlConnection(conecçao)
        FormSolretor2TiposDocumento.FlowLayoutPanelSolretorTiposDocumento.Controls.Clear()
        FormSolretor2TiposDocumento.Text = "Lista de Armazens"
        con.Open()
        FormSolretor0Principal.ToolStripProgressBar1.Value = 20

        Dim cmd As New SqlClient.SqlCommand("select strCodigo, strDescricao from Tbl_Gce_Armazens ", con)
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        FormSolretor0Principal.ToolStripProgressBar1.Value = 30
        ' Adds one button per warehouse to the shared dialog's panel. Each button carries the
        ' warehouse code in Tag and shows the code and description.
        Do
            Do While dr.Read()
                Dim I As Integer
                Dim Codigo As String
                Dim sSearch As String
                Codigo = String.Empty
                sSearch = String.Empty
                For I = 0 To dr.FieldCount - 1
                    Codigo = dr("strCodigo")
                    sSearch = dr("strCodigo") & vbNewLine & dr("strDescricao")
                Next
                Dim btn As New Button()
                btn.Tag = Codigo
                btn.Text = sSearch
                btn.Width = 140
                btn.Height = 60
                btn.FlatAppearance.BorderSize = 0
                btn.FlatStyle = FlatStyle.Popup
                FormSolretor2TiposDocumento.FlowLayoutPanelSolretorTiposDocumento.Controls.Add(btn)
                AddHandler btn.Click, AddressOf respondebotoesArmazem
            Loop
        Loop While dr.NextResult()
        FormSolretor0Principal.ToolStripProgressBar1.Value = 100
        'CLOSE CONNECTION SQL

        dr.Close()
        con.Close()
        ' The title is reset before the modal dialog opens. ShowDialog blocks until
        ' respondebotoesArmazem closes the dialog or the user closes it.
        FormSolretor2TiposDocumento.Text = "Tipos de Documento"
        FormSolretor2TiposDocumento.ShowDialog()
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0

    End Sub

    Private Sub respondebotoesArmazem(ByVal sender2 As System.Object, ByVal e2 As System.EventArgs)
        Dim b As Button = sender2
        ' The chosen code becomes the warehouse that insereStock records on each inventory line.
        TextBoxArmazem.Text = b.Tag
        FormSolretor2TiposDocumento.Close()
    End Sub
#End Region

#Region "X64"
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ' Closing this form doesn't call TerminateComm. The link is closed only by Button18.
        Me.Close()
    End Sub
#End Region

End Class
