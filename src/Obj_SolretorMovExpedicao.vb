' Records shipments of orders in SQL Server: headers and lines for ordinary shipments and for
' consignment transfers, supplier and customer returns, and the undoing of an SSCC's shipment. A
' header is written first, and its Id is then passed to each line insert. Each line insert
' advances its ByRef line number after a successful insert. Some methods open their own connection
' and build SQL partly by concatenation; the rest go through Corre, which opens a connection per
' statement, so no two statements share a transaction. Errors in the insert methods are reported
' by SMS, e-mail and log entry, through obj_SolretorAlertaErros and InsereNoLog.
Imports System.Data.SqlClient

Public Class Obj_SolretorMovExpedicao

    ''' <summary>
    ''' Acts only when intM2001NumDocumentoInterno is 0; otherwise nothing is inserted and the ByRef
    ''' arguments are left as they were. On success intM2001Id holds the id of the new header, which
    ''' keeps the order number intNumEncomenda when one is given.
    ''' </summary>
    Public Sub NovoBDMovCab(ByRef intM2001Id As Integer, ByVal intM2001TipoDocumentointerno As Integer, ByRef intM2001NumDocumentoInterno As Integer, ByVal strM2001TipoDocumentoExterno As String, ByVal intM2001NumDocumentoExterno As Integer, ByVal StrM2001CodCliente As String, ByVal intM2010IdDirecao As Integer, ByVal dtmM2001DataMovimento As String, ByVal strM2001Utilizador As String, ByVal strM2001Matricula As String, ByVal intM2001TipoDepartamento As Integer, ByVal dtmM2001DataRegisto As String, Optional ByVal intNumEncomenda As Integer = 0)

        If intM2001NumDocumentoInterno = 0 Then

            ' Reads the highest internal number and the highest header Id of this document type.
            ' If the type has no headers yet, that lookup sets the number to 0, so the first
            ' header gets 1. Example: a highest number of 41 gives 42 below.
            Call ProcuraNumDocInterno(intM2001TipoDocumentointerno, intM2001NumDocumentoInterno, intM2001Id)
            intM2001NumDocumentoInterno = intM2001NumDocumentoInterno + 1

            Try
                Dim Mycon As SqlConnection
                Mycon = New SqlConnection(conecçao)

                Mycon.Open()
                Dim cmdINS As SqlCommand
                cmdINS = New SqlCommand
                cmdINS.Connection = Mycon
                '*****************************************
                '*** SQL para inserir um novo registo
                '*****************************************
                Dim SqlInsert1 As String = "insert into USR_Solretor2_M2010_MovimentosExpedicao_Cab " + _
                "(intM2010NumDocumentoInterno,intM2010IdTipoDocumentoInterno, strM2010TipoDocumentoExterno,intM2010NumDocumentoExterno,strM2010CodCliente,intM2010IdDirecao,dtmM2010DataMovimento,strM2010Utilizador,strM2010Matricula, dtmM2010DataRegisto)"
                ' Numeric values are joined into the SQL text. Text values go in as parameters,
                ' with Nothing stored as an empty string. The order number is set by a separate
                ' update below.
                Dim SqlInsert2 As String = _
                " values(" & intM2001NumDocumentoInterno & "," & intM2001TipoDocumentointerno & ",@TipoDocumentoExterno," & intM2001NumDocumentoExterno & _
                ",@CodCliente," & intM2010IdDirecao & ",@DataMovimento,@Utilizador,@Matricula" & _
                ",@DataRegisto)"
                cmdINS.CommandText = SqlInsert1 & SqlInsert2
                cmdINS.Parameters.AddWithValue("@TipoDocumentoExterno", If(strM2001TipoDocumentoExterno, String.Empty))
                cmdINS.Parameters.AddWithValue("@CodCliente", If(StrM2001CodCliente, String.Empty))
                cmdINS.Parameters.AddWithValue("@DataMovimento", If(dtmM2001DataMovimento, String.Empty))
                cmdINS.Parameters.AddWithValue("@Utilizador", If(strM2001Utilizador, String.Empty))
                cmdINS.Parameters.AddWithValue("@Matricula", If(strM2001Matricula, String.Empty))
                cmdINS.Parameters.AddWithValue("@DataRegisto", If(dtmM2001DataRegisto, String.Empty))

                cmdINS.ExecuteNonQuery()
                ' InsereNoLog receives the SQL text with its parameter placeholders, not the
                ' values.
                Dim ExecutionTime As Integer = InsereNoLog(True, cmdINS.CommandText, False)
                Mycon.Close()
                ' Re-reads the header just inserted, by type and number among headers not yet
                ' integrated, to get its Id into intM2001Id. The zeros only fill the other ByRef
                ' slots. procuraExpedicao shows a message box instead of throwing, so a failed
                ' lookup does not reach the Catch below.
                Call procuraExpedicao(intM2001Id, intM2001TipoDocumentointerno, intM2001NumDocumentoInterno, 0, 0, 0, 0, 0, 0)
                ' The order number is stored only when one is given, keyed by the Id found above.
                If intNumEncomenda <> 0 Then Corre(False, "UPDATE USR_Solretor2_M2010_MovimentosExpedicao_Cab SET intM2010NumEncomenda = @NumEncomenda WHERE intM2010Id = @Id", "@NumEncomenda", intNumEncomenda, "@Id", intM2001Id)
            Catch ex As Exception



                ' By the time an error is caught, the number has already been incremented. The
                ' caller therefore gets a nonzero intM2001NumDocumentoInterno even if no header
                ' was written. The alert goes out by SMS and e-mail and is logged.
                Dim alertaerros As obj_SolretorAlertaErros = New obj_SolretorAlertaErros
                Dim mensagemSMS As String = "Erro : " + ex.Message + " no modulo Expedicao - NovoBDMovCab User: " + GlobalUtilizador + "."
                Dim mensagemEmailLog As String = "Erro : " + ex.Message + " no modulo Expedicao - NovoBDMovCab User: " + GlobalUtilizador + "." + vbNewLine + "------------------------------------------------" + vbNewLine + _
                ex.Message + _
                 vbLf & "Fonte:" & ex.Source + _
                 vbLf & "Detalhe:" & ex.StackTrace
                Dim subject As String = "Sir- " & BDados & " # " & Now & " # Erro no módulo: Expedicao - NovoBDMovCab"
                'Enviar SMS
                alertaerros.EnviaSMS(mensagemSMS)
                'Enviar EMAIL
                alertaerros.Enviaemail(subject, mensagemEmailLog)
                'Log
                Dim ExecutionTime As Integer = InsereNoLog(True, mensagemEmailLog, True)

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Returns through ByRef the highest internal document number and the highest header Id for the
    ''' given type. When no header of that type exists, Read finds no row and reading the columns
    ''' throws. The number then becomes 0 and idCab is left unchanged.
    ''' </summary>
    Public Sub ProcuraNumDocInterno(ByVal intM2001TipoDocumentointerno As Integer, ByRef intM2001NumDocumentoInterno As Integer, ByRef idCab As Integer)

        Try
            Dim Mycon As SqlConnection
            Mycon = New SqlConnection(conecçao)
            Mycon.Open()

            Dim cmdSEL As SqlCommand
            ' The HAVING on the grouping column keeps only the group of the requested type, so at
            ' most one row comes back.
            cmdSEL = New SqlCommand("SELECT intM2010IdTipoDocumentoInterno AS TipoDocumento, MAX(intM2010NumDocumentoInterno) AS UltimoNumDocInterno, MAX(intM2010Id) AS Id FROM dbo.USR_Solretor2_M2010_MovimentosExpedicao_Cab " + _
                                    "GROUP BY intM2010IdTipoDocumentoInterno having intM2010IdTipoDocumentoInterno = " & intM2001TipoDocumentointerno & "", Mycon)
            Dim MyReader As SqlDataReader = cmdSEL.ExecuteReader
            '*****************************************
            '*  Lê a informação da tabela USR_Solretor2_M2010_MovimentosExpedicao_Cab
            '*****************************************
            MyReader.Read()
            ' The type parameter is ByVal, so this assignment stays local.
            intM2001TipoDocumentointerno = CInt(MyReader("TipoDocumento"))
            intM2001NumDocumentoInterno = CInt(MyReader("UltimoNumDocInterno"))
            idCab = CInt(MyReader("Id"))
            MyReader.Close()
            Mycon.Close()
        Catch ex As Exception
            intM2001NumDocumentoInterno = 0
        End Try

    End Sub

    ''' <summary>
    ''' Finds a shipment for the order that is not yet integrated (bitM2010IntegradoEti is null).
    ''' Only the first row is read. No match, or any other error, sets blnTemExpedicao to False and
    ''' leaves intIdCab unchanged. intNumDocInterno gets the shipment's own number.
    ''' </summary>
    Public Sub ProcuraExpedicaoEncomenda(ByVal intNumEncomenda As Integer, ByRef intIdCab As Integer, ByRef blnTemExpedicao As Boolean, Optional ByRef intNumDocInterno As Integer = 0)

        Try
            Dim Mycon As SqlConnection
            Mycon = New SqlConnection(conecçao)
            Mycon.Open()

            Dim cmdSEL As SqlCommand
            ' Only shipments not yet integrated (bitM2010IntegradoEti null) are matched. The order
            ' number is joined into the SQL text.
            cmdSEL = New SqlCommand("SELECT intM2010Id, intM2011NumEncomenda  FROM dbo.USR_Solretor2SAP_View_ExpedicaoEncomendas WHERE bitM2010IntegradoEti is null and intM2011NumEncomenda = " & intNumEncomenda & "", Mycon)
            Dim MyReader As SqlDataReader = cmdSEL.ExecuteReader
            '*****************************************
            '*  Lê a informação da vista USR_Solretor2SAP_View_ExpedicaoEncomendas
            '*****************************************
            MyReader.Read()
            intIdCab = CInt(MyReader("intM2010Id"))
            ' intNumEncomenda is ByVal, so this assignment stays local.
            intNumEncomenda = CInt(MyReader("intM2011NumEncomenda"))
            MyReader.Close()
            Mycon.Close()
            ' The scalar comes back as Object and is converted to Integer on assignment.
            intNumDocInterno = Corre(True, "SELECT intM2010NumDocumentoInterno FROM USR_Solretor2_M2010_MovimentosExpedicao_Cab WHERE intM2010Id = @Id", "@Id", intIdCab)

            ' Set only after every read above succeeded; any failure leaves it False.
            blnTemExpedicao = True
        Catch ex As Exception

            blnTemExpedicao = False
        End Try
    End Sub

    ''' <summary>
    ''' Loads the not-yet-integrated header with the given type and internal number into the ByRef
    ''' arguments, reading only the first matching row. intM2001IdFornecedor and
    ''' intM2001TipoDepartamento are not written. Any error, including no match or a NULL text
    ''' column met by CStr, shows a message box instead of being thrown. Fields assigned before the
    ''' error keep their new values.
    ''' </summary>
    Public Sub procuraExpedicao(ByRef intM2001Id As Integer, ByRef intM2001TipoDocumentointerno As Integer, ByRef intM2001NumDocumentoInterno As Integer, ByRef strM2001TipoDocumentoExterno As String, ByRef intM2001NumDocumentoExterno As Integer, ByRef intM2001IdFornecedor As Integer, ByRef dtmM2001DataMovimento As String, ByRef strM2001Matricula As String, ByRef intM2001TipoDepartamento As Integer)

        Try
            Dim Mycon As SqlConnection
            Mycon = New SqlConnection(conecçao)
            Mycon.Open()


            Dim cmdSel As SqlCommand
            cmdSel = New SqlCommand("SELECT intM2010Id, intM2010NumDocumentoInterno, intM2010IdTipoDocumentoInterno, strM2010TipoDocumentoExterno, intM2010NumDocumentoExterno, strM2010Matricula, bitM2010IntegradoEti, intM2010TipoDepartamento, dtmM2010DataMovimento " + _
                                    "FROM dbo.USR_Solretor2_M2010_MovimentosExpedicao_Cab WHERE bitM2010IntegradoEti is null and intM2010IdTipoDocumentoInterno = " & intM2001TipoDocumentointerno & _
                                    " and intM2010NumDocumentoInterno = " & intM2001NumDocumentoInterno & "", Mycon)
            Dim MyReader As SqlDataReader = cmdSel.ExecuteReader
            '*****************************************
            '*  Lê a informação da tabela USR_Solretor2_M2010_MovimentosExpedicao_Cab
            '*****************************************
            MyReader.Read()
            ' Id is read first, so NovoBDMovCab still gets it when a later column fails.
            intM2001Id = CInt(MyReader("intM2010Id"))
            intM2001TipoDocumentointerno = CInt(MyReader("intM2010IdTipoDocumentoInterno"))
            intM2001NumDocumentoInterno = CInt(MyReader("intM2010NumDocumentoInterno"))
            strM2001TipoDocumentoExterno = CStr(MyReader("strM2010TipoDocumentoExterno"))
            intM2001NumDocumentoExterno = CInt(MyReader("intM2010NumDocumentoExterno"))
            dtmM2001DataMovimento = CStr(MyReader("dtmM2010DataMovimento"))
            strM2001Matricula = CStr(MyReader("strM2010Matricula"))

            MyReader.Close()
            Mycon.Close()

        Catch ex As Exception
            MsgBox("Erro: " + ex.Message + _
                      vbLf & "Fonte:" & ex.Source + _
                       vbLf & "Detalhe:" & ex.StackTrace)

        End Try

    End Sub

    ''' <summary>
    ''' Inserts one shipment line under header intM2011IdMovimentoCab and advances the ByRef line
    ''' number after a successful insert. modulo only labels the alert text on failure.
    ''' </summary>
    Public Sub NovoBDMovLin(ByRef intM2011IdMovimentoCab As Integer, ByRef intM2011NumLinha As Integer, ByVal intM2011IdEncLin As Integer, ByVal intM2011SSCCLinID As Integer, ByVal intM2011NumEncomenda As Integer, ByVal strM2011SSCC As String, ByVal strM2011LoteInterno As String, ByVal fltM2011Quantidade As Integer, ByVal dtmM2011DataRegisto As String, ByVal strM2011User As String, ByVal bitM2011Bonus As Boolean, Optional ByVal modulo As String = "")

        Dim strM2011LoteInternoMaiusculas As String = UCase(strM2011LoteInterno)

        Try
            ' A line number of 0 means the first line, numbered 1. The caller passes the same
            ' variable back each time, so lines come out as 1, 2, 3.
            If intM2011NumLinha = 0 Then
                intM2011NumLinha = intM2011NumLinha + 1
            End If

            Dim MyconInsertLinhas As SqlConnection
            MyconInsertLinhas = New SqlConnection(conecçao)

            MyconInsertLinhas.Open()


            Dim cmdINSLinha As SqlCommand
            cmdINSLinha = New SqlCommand
            cmdINSLinha.Connection = MyconInsertLinhas


            '*****************************************
            '*** SQL para inserir um novo registo
            '*****************************************
            Dim SqlInsert1 As String = "insert into USR_Solretor2_M2011_MovimentosExpedicao_Lin " + _
            "(intM2011IdMovimentoCab,intM2011IdEncLin,intM2011SSCCLinID,intM2011NumLinha, intM2011NumEncomenda,strM2011SSCC,strM2011LoteInterno,fltM2011Quantidade,dtmM2011DataRegisto,strM2011User,bitM2011Bonus )"
            ' The bonus flag is joined in as the text 'True' or 'False', which SQL Server converts
            ' to a bit. The Integer quantity is joined as digits.
            Dim SqlInsert2 As String = _
           " values(" & intM2011IdMovimentoCab & "," & intM2011IdEncLin & _
           "," & intM2011SSCCLinID & "," & intM2011NumLinha & "," & intM2011NumEncomenda & ",@SSCC,@LoteInterno" & _
           "," & fltM2011Quantidade & ",@DataRegisto,@User,'" & bitM2011Bonus & "')"
            cmdINSLinha.CommandText = SqlInsert1 & SqlInsert2
            cmdINSLinha.Parameters.AddWithValue("@SSCC", If(strM2011SSCC, String.Empty))
            cmdINSLinha.Parameters.AddWithValue("@LoteInterno", If(strM2011LoteInterno, String.Empty))
            cmdINSLinha.Parameters.AddWithValue("@DataRegisto", If(dtmM2011DataRegisto, String.Empty))
            cmdINSLinha.Parameters.AddWithValue("@User", If(strM2011User, String.Empty))
            cmdINSLinha.ExecuteNonQuery()
            Dim ExecutionTime As Integer = InsereNoLog(True, cmdINSLinha.CommandText, False)
            MyconInsertLinhas.Close()
            ' Advanced only after success, so a failed line's number is used again by the next
            ' call.
            intM2011NumLinha = intM2011NumLinha + 1

        Catch ex As Exception

            Dim alertaerros As obj_SolretorAlertaErros = New obj_SolretorAlertaErros
            ' The alert names the calling module when modulo is given.
            Dim mensagemSMS As String = "Erro : " + ex.Message + " no modulo Expedicao " + modulo + " - NovoBDMovLin User: " + GlobalUtilizador + "."
            Dim mensagemEmailLog As String = "Erro : " + ex.Message + " no modulo Expedicao " + modulo + " - NovoBDMovLin User: " + GlobalUtilizador + "." + vbNewLine + "------------------------------------------------" + vbNewLine + _
            ex.Message + _
             vbLf & "Fonte:" & ex.Source + _
             vbLf & "Detalhe:" & ex.StackTrace
            Dim subject As String = "Sir- " & BDados & " # " & Now & " # Erro no móduloExpedicao - : NovoBDMovLin"
            'Enviar SMS
            alertaerros.EnviaSMS(mensagemSMS)
            'Enviar EMAIL
            alertaerros.Enviaemail(subject, mensagemEmailLog)
            'Log
            Dim ExecutionTime As Integer = InsereNoLog(True, mensagemEmailLog, True)

        End Try

    End Sub


    ''' <summary>
    ''' Inserts one customer return line, stamped with the current user and time. There is no Try,
    ''' so errors from opening or executing reach the caller. erro is only set to False here.
    ''' </summary>
    Public Sub InsereDevolucaoLin(ByVal CodCliente As String, ByVal obs As String, ByVal SSCC As String, ByVal CodArtigo As String, ByVal DescArtigo As String, ByVal Lote As String, ByVal Validade As Date, ByVal Quantidade As Double, ByVal NaoConforme As Boolean, ByVal Armazem As String, ByRef erro As Boolean)
        Dim strLoteMaiusculas As String = UCase(Lote)

        erro = False

        Dim MyconInsertLinhas As SqlConnection
        MyconInsertLinhas = New SqlConnection(conecçao)

        MyconInsertLinhas.Open()

        Dim cmdINSLinha As SqlCommand
        cmdINSLinha = New SqlCommand
        cmdINSLinha.Connection = MyconInsertLinhas

        '*****************************************
        '*** SQL para inserir um novo registo
        '*****************************************
        Dim SqlInsert1 As String = "insert into USR_Solretor2_M2010_MovimentosDevolucao " + _
        "(strM2017CodCliente,strM2017Obs, strM2017SSCC,strM2017CodArtigo,strM2017Descricao,strM2017Lote,strM2017Validade,fltM2017Qtd,bitM2017NaoConforme,strM2017Armazem,strM2017User, dtmM2017DataRegisto)"
        ' The registration time is written as a 'MM-dd-yyyy HH:mm:ss' literal, and the
        ' non-conformity flag as 'True' or 'False' text. The quantity's SQL text comes from
        ' DoubleToQuery.
        Dim SqlInsert2 As String = _
        " values(@CodCliente,@Obs,@SSCC,@CodArtigo,@Descricao,@Lote,@Validade," & _
         DoubleToQuery(Quantidade) & ",'" & NaoConforme & "',@Armazem,@User,'" & Format(Now, "MM-dd-yyyy HH:mm:ss") & "')"
        cmdINSLinha.CommandText = SqlInsert1 & SqlInsert2
        cmdINSLinha.Parameters.AddWithValue("@CodCliente", If(CodCliente, String.Empty))
        cmdINSLinha.Parameters.AddWithValue("@Obs", If(obs, String.Empty))
        cmdINSLinha.Parameters.AddWithValue("@SSCC", If(SSCC, String.Empty))
        cmdINSLinha.Parameters.AddWithValue("@CodArtigo", If(CodArtigo, String.Empty))
        cmdINSLinha.Parameters.AddWithValue("@Descricao", If(DescArtigo, String.Empty))
        cmdINSLinha.Parameters.AddWithValue("@Lote", If(Lote, String.Empty))
        ' CStr turns the date into text in the current culture's format before it is sent.
        cmdINSLinha.Parameters.AddWithValue("@Validade", CStr(Validade))
        cmdINSLinha.Parameters.AddWithValue("@Armazem", If(Armazem, String.Empty))
        cmdINSLinha.Parameters.AddWithValue("@User", If(GlobalUtilizador, String.Empty))
        cmdINSLinha.ExecuteNonQuery()
        Dim ExecutionTime As Integer = InsereNoLog(True, cmdINSLinha.CommandText, False)
        MyconInsertLinhas.Close()

    End Sub

    ''' <summary>
    ''' Supplier counterpart of InsereDevolucaoLin: same flow, plus a return reason, and errors also
    ''' reach the caller.
    ''' </summary>
    Public Sub InsereDevolucaoLinFornecedor(ByVal CodFornecedor As String, ByVal obs As String, ByVal SSCC As String, ByVal CodArtigo As String, ByVal DescArtigo As String, ByVal Lote As String, ByVal Quantidade As Double, ByVal NaoConforme As Boolean, ByVal Armazem As String, ByVal CodMotivoDev As String, ByRef erro As Boolean)
        Dim strLoteMaiusculas As String = UCase(Lote)
        erro = False

        Dim MyconInsertLinhas As SqlConnection
        MyconInsertLinhas = New SqlConnection(conecçao)

        MyconInsertLinhas.Open()

        Dim cmdINSLinha As SqlCommand
        cmdINSLinha = New SqlCommand
        cmdINSLinha.Connection = MyconInsertLinhas

        '*****************************************
        '*** SQL para inserir um novo registo
        '*****************************************
        Dim SqlInsert1 As String = "insert into USR_Solretor2_M2018_MovimentosDevolucaoFornecedor " + _
        "(strM2018CodFornecedor,strM2018Obs, strM2018SSCC,strM2018CodArtigo,strM2018Descricao,strM2018Lote,fltM2018Qtd,bitM2018NaoConforme,strM2018CodArmazem,strM2018User, dtmM2018DataRegisto,bitM2018Integrado,bitM2018Eliminado,StrM2018CodMotivoDev)"
        ' Integrado and Eliminado start as 'false'. RemoveDevolucaoLinFornecedor later sets
        ' Eliminado to 'true'.
        Dim SqlInsert2 As String = _
        " values(@CodFornecedor,@Obs,@SSCC,@CodArtigo,@Descricao,@Lote," & _
         DoubleToQuery(Quantidade) & ",'" & NaoConforme & "',@Armazem,@User,'" & Format(Now, "MM-dd-yyyy HH:mm:ss") & "','false','false',@CodMotivoDev)"
        cmdINSLinha.CommandText = SqlInsert1 & SqlInsert2
        cmdINSLinha.Parameters.AddWithValue("@CodFornecedor", If(CodFornecedor, String.Empty))
        cmdINSLinha.Parameters.AddWithValue("@Obs", If(obs, String.Empty))
        cmdINSLinha.Parameters.AddWithValue("@SSCC", If(SSCC, String.Empty))
        cmdINSLinha.Parameters.AddWithValue("@CodArtigo", If(CodArtigo, String.Empty))
        cmdINSLinha.Parameters.AddWithValue("@Descricao", If(DescArtigo, String.Empty))
        cmdINSLinha.Parameters.AddWithValue("@Lote", If(Lote, String.Empty))
        cmdINSLinha.Parameters.AddWithValue("@Armazem", If(Armazem, String.Empty))
        cmdINSLinha.Parameters.AddWithValue("@User", If(GlobalUtilizador, String.Empty))
        cmdINSLinha.Parameters.AddWithValue("@CodMotivoDev", If(CodMotivoDev, String.Empty))
        cmdINSLinha.ExecuteNonQuery()
        Dim ExecutionTime As Integer = InsereNoLog(True, cmdINSLinha.CommandText, False)
        MyconInsertLinhas.Close()

    End Sub

    ''' <summary>
    ''' Flags every return line of this supplier with this SSCC as eliminated, recording user and
    ''' time, then calls RecuperaSSCC for the SSCC. RecuperaSSCC runs only if the update succeeded.
    ''' Any error is caught and dropped without alert, so the caller gets no sign of failure.
    ''' </summary>
    Public Sub RemoveDevolucaoLinFornecedor(ByVal CodFornecedor As String, ByVal SSCC As String)
        Dim MyConInsert As SqlConnection
        MyConInsert = New SqlConnection(conecçao)
        Try
            MyConInsert.Open()

            Dim cmdINS As SqlCommand
            cmdINS = New SqlCommand
            cmdINS.Connection = MyConInsert


            Dim sqlUpdate As String = "update USR_Solretor2_M2018_MovimentosDevolucaoFornecedor set bitM2018Eliminado = 'true', strM2018UserAlteracao = @User, dtmM2018DataAltercao= '" & Format(Now, "MM-dd-yyyy HH:mm:ss") & "' where strM2018CodFornecedor = @CodFornecedor and strM2018SSCC = @SSCC"
            cmdINS.CommandText = sqlUpdate
            cmdINS.Parameters.AddWithValue("@User", If(GlobalUtilizador, String.Empty))
            cmdINS.Parameters.AddWithValue("@CodFornecedor", If(CodFornecedor, String.Empty))
            cmdINS.Parameters.AddWithValue("@SSCC", If(SSCC, String.Empty))

            cmdINS.ExecuteNonQuery()

            Dim ExecutionTime As Integer = InsereNoLog(True, cmdINS.CommandText, False)

            MyConInsert.Close()

            Dim ObjSolretorMovSSCC As obj_SolretorMovSSCC = New obj_SolretorMovSSCC()
            ObjSolretorMovSSCC.RecuperaSSCC(SSCC)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Consignment twin of ProcuraExpedicaoEncomenda: the open (not integrated, not deleted)
    ''' consignment shipment of the transfer request, looked up by the request number its header keeps.
    ''' </summary>
    Public Sub ProcuraExpedicaoEncomendaConsig(ByVal intNumEncomenda As Integer, ByRef intIdCab As Integer, ByRef blnTemExpedicao As Boolean)
        Try
            ' MAX always yields one row: DBNull when no open header matches, otherwise the highest
            ' matching Id. When several headers are open, the newest is chosen.
            Dim id As Object = Corre(True, "SELECT MAX(intM2010Id) FROM USR_Solretor2_M2010_MovExpConsignacao_Cab WHERE bitM2010IntegradoEti IS NULL AND bitM2010Eliminado IS NULL AND intM2010NumEncomenda = @NumEncomenda", "@NumEncomenda", intNumEncomenda)
            ' Both DBNull and Nothing count as no shipment, and intIdCab is then left unchanged.
            blnTemExpedicao = Not IsDBNull(id) AndAlso id IsNot Nothing
            If blnTemExpedicao Then intIdCab = CInt(id)
        Catch ex As Exception
            blnTemExpedicao = False
        End Try
    End Sub

    ''' <summary>
    ''' Consignment twin of NovoBDMovCab (same arguments and rule: acts only when the number is 0),
    ''' writing USR_Solretor2_M2010_MovExpConsignacao_Cab with the transfer request's number.
    ''' </summary>
    Public Sub NovoBDMovCabExpConsig(ByRef intM2010Id As Integer, ByVal intTipoDocumentoInterno As Integer, ByRef intNumDocumentoInterno As Integer, ByVal strTipoDocumentoExterno As String, ByVal intNumDocumentoExterno As Integer, ByVal strCodCliente As String, ByVal intIdDirecao As Integer, ByVal dtmDataMovimento As String, ByVal strUtilizador As String, ByVal strMatricula As String, ByVal intTipoDepartamento As Integer, ByVal dtmDataRegisto As String, ByVal intNumEncomenda As Integer)
        If intNumDocumentoInterno <> 0 Then Exit Sub
        Try
            ' The next number is the highest for this type plus 1, counted only in the consignment
            ' table. With no header yet the MAX is DBNull and the number becomes 1. Example: a
            ' highest of 7 gives 8.
            Dim ultimo As Object = Corre(True, "SELECT MAX(intM2010NumDocumentoInterno) FROM USR_Solretor2_M2010_MovExpConsignacao_Cab WHERE intM2010IdTipoDocumentoInterno = @Tipo", "@Tipo", intTipoDocumentoInterno)
            Dim numero As Integer = If(IsDBNull(ultimo), 0, CInt(ultimo)) + 1
            Corre(False, "INSERT INTO USR_Solretor2_M2010_MovExpConsignacao_Cab (intM2010NumDocumentoInterno,intM2010IdTipoDocumentoInterno,strM2010TipoDocumentoExterno,intM2010NumDocumentoExterno,strM2010CodCliente,intM2010IdDirecao,dtmM2010DataMovimento,strM2010Utilizador,strM2010Matricula,dtmM2010DataRegisto,intM2010NumEncomenda) " &
                  "VALUES (@Num,@Tipo,@TipoExterno,@NumExterno,@CodCliente,@Direcao,@DataMovimento,@Utilizador,@Matricula,@DataRegisto,@NumEncomenda)",
                  "@Num", numero, "@Tipo", intTipoDocumentoInterno, "@TipoExterno", strTipoDocumentoExterno, "@NumExterno", intNumDocumentoExterno, "@CodCliente", strCodCliente, "@Direcao", intIdDirecao,
                  "@DataMovimento", dtmDataMovimento, "@Utilizador", strUtilizador, "@Matricula", strMatricula, "@DataRegisto", dtmDataRegisto, "@NumEncomenda", intNumEncomenda)
            ' The new Id is found again by type and number. MAX picks the latest if the number
            ' occurs twice.
            intM2010Id = Corre(True, "SELECT MAX(intM2010Id) FROM USR_Solretor2_M2010_MovExpConsignacao_Cab WHERE intM2010IdTipoDocumentoInterno = @Tipo AND intM2010NumDocumentoInterno = @Num", "@Tipo", intTipoDocumentoInterno, "@Num", numero)
            ' Set only after the insert and the lookup succeed, so on error the number stays 0,
            ' unlike in NovoBDMovCab.
            intNumDocumentoInterno = numero
        Catch ex As Exception
            AlertaErro("NovoBDMovCabExpConsig", "", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Consignment twin of NovoBDMovLin: bitDividido records that the SSCC was split off for the
    ''' transfer. The SSCC then stands in the destination warehouse, where saving expects it.
    ''' </summary>
    Public Sub NovoBDMovLinExpCons(ByRef intIdMovimentoCab As Integer, ByRef intNumLinha As Integer, ByVal intIdEncLin As Integer, ByVal intSSCCLinID As Integer, ByVal intNumEncomenda As Integer, ByVal strSSCC As String, ByVal strLoteInterno As String, ByVal fltQuantidade As Double, ByVal dtmDataRegisto As String, ByVal strUser As String, ByVal bitDividido As Boolean, ByVal strArmDestino As String, ByVal modulo As String)
        ' 0 means the first line, numbered 1.
        If intNumLinha = 0 Then intNumLinha = 1
        Try
            Corre(False, "INSERT INTO USR_Solretor2_M2010_MovExpConsignacao_Lin (intM2011IdMovimentoCab,intM2011IdEncLin,intM2011SSCCLinID,intM2011NumLinha,intM2011NumEncomenda,strM2011SSCC,strM2011LoteInterno,fltM2011Quantidade,dtmM2011DataRegisto,strM2011User,bitM2011SSCCDividido) " &
                  "VALUES (@Cab,@EncLin,@SSCCLin,@NumLinha,@NumEncomenda,@SSCC,@Lote,@Qtd,@DataRegisto,@User,@Dividido)",
                  "@Cab", intIdMovimentoCab, "@EncLin", intIdEncLin, "@SSCCLin", intSSCCLinID, "@NumLinha", intNumLinha, "@NumEncomenda", intNumEncomenda, "@SSCC", strSSCC,
                  "@Lote", strLoteInterno, "@Qtd", fltQuantidade, "@DataRegisto", dtmDataRegisto, "@User", strUser, "@Dividido", bitDividido)
            ' The SSCC moves to the destination warehouse only after its line is stored. The two
            ' statements run on separate connections, so a failure here leaves the line written.
            MudaArmazemSSCC(strSSCC, strArmDestino)
            ' Advanced only after both steps succeed.
            intNumLinha = intNumLinha + 1
        Catch ex As Exception
            AlertaErro("NovoBDMovLinExpCons", modulo, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the SSCC out of the consignment shipment (its lines not yet transferred are flagged
    ''' eliminated) and puts it back in its origin warehouse.
    ''' </summary>
    Public Sub RemoveSSCCExpConsignacao(ByVal intIdMovimentoCab As Integer, ByVal strSSCC As String, ByVal strArmOrigem As String, ByVal modulo As String)
        Try
            ' The warehouse goes back to origin only when at least one line was flagged. A repeat
            ' call, or an SSCC whose lines are all integrated, leaves the warehouse as it is.
            If Corre(False, "UPDATE USR_Solretor2_M2010_MovExpConsignacao_Lin SET bitM2011Eliminado = 1 WHERE intM2011IdMovimentoCab = @Cab AND strM2011SSCC = @SSCC AND bitM2011Eliminado IS NULL AND bitM2011Integrado IS NULL",
                     "@Cab", intIdMovimentoCab, "@SSCC", strSSCC) > 0 Then MudaArmazemSSCC(strSSCC, strArmOrigem)
        Catch ex As Exception
            AlertaErro("RemoveSSCCExpConsignacao", modulo, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Takes an SSCC split from a parent out of the order's shipment: the quantity shipped goes back
    ''' to the parent (the origin of SSCC line intIdLinSSCC), the emptied SSCC and that line are
    ''' flagged eliminated, and so are its shipment lines not yet integrated. The line must be one of
    ''' that SSCC: another's changes nothing.
    ''' </summary>
    Public Sub EliminaMovExpLinSSCC(ByVal intNumEncomenda As Integer, ByVal intIdLinSSCC As Integer, ByVal fltQtdExpedida As Double, ByVal strSSCC As String)
        Try
            ' Reads the origin SSCC of that line only if the line belongs to strSSCC. With no such
            ' line the scalar is Nothing and ToString throws, so the Catch reports it before
            ' anything is changed.
            Dim mae As String = Corre(True, "SELECT strM2004SSCCOrigem FROM USR_Solretor2_M2004_SSCC_Lin WHERE intM2004IdLinSSCC = @Lin AND strM2003SSCCCab = @SSCC", "@Lin", intIdLinSSCC, "@SSCC", strSSCC).ToString
            ' Adds the shipped quantity back to the origin SSCC. Example: an origin holding 40,
            ' with 10 shipped, ends at 50.
            Corre(False, "UPDATE USR_Solretor2_M2003_SSCC_Cab SET fltM2003QtdActual = fltM2003QtdActual + @Qtd, dtmM2003DataAlteracao = @Data, strM2003UserAlteracao = @User WHERE strM2003IA_00_SSCC = @SSCC",
                  "@Qtd", fltQtdExpedida, "@Data", Now, "@User", GlobalUtilizador, "@SSCC", mae)
            ' When the line's origin is the SSCC itself, that SSCC has just received the quantity
            ' back and stays active. Only an SSCC split from another is flagged eliminated.
            If mae <> strSSCC Then Corre(False, "UPDATE USR_Solretor2_M2003_SSCC_Cab SET bitM2003Eliminado = 1, dtmM2003DataAlteracao = @Data, strM2003UserAlteracao = @User WHERE strM2003IA_00_SSCC = @SSCC",
                                        "@Data", Now, "@User", GlobalUtilizador, "@SSCC", strSSCC)
            ' Each of these steps uses its own connection with no shared transaction, so an error
            ' midway leaves the earlier updates in place.
            Corre(False, "UPDATE USR_Solretor2_M2004_SSCC_Lin SET bitM2004Eliminado = 1, dtmM2004DataAlteracao = @Data, strM2004UserAlteracao = @User WHERE intM2004IdLinSSCC = @Lin", "@Data", Now, "@User", GlobalUtilizador, "@Lin", intIdLinSSCC)
            EliminaLinhasExpedicao(intNumEncomenda, strSSCC)
        Catch ex As Exception
            AlertaErro("EliminaMovExpLinSSCC", "", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Takes an SSCC out of the order's shipment and back into stock with the quantity shipped; the
    ''' line that recorded it shipped whole (AdicionaLinEnc) and its shipment lines not yet
    ''' integrated are flagged eliminated. A line recording a split is kept.
    ''' </summary>
    Public Sub EliminaMovExpSSCC(ByVal intNumEncomenda As Integer, ByVal strSSCC As String, ByVal fltQtdExpedida As Double, ByVal intIdLinSSCC As Integer)
        Try
            ' The quantity goes back to the SSCC itself. Example: 0 left and 12 shipped gives 12.
            Corre(False, "UPDATE USR_Solretor2_M2003_SSCC_Cab SET fltM2003QtdActual = fltM2003QtdActual + @Qtd, dtmM2003DataAlteracao = @Data, strM2003UserAlteracao = @User WHERE strM2003IA_00_SSCC = @SSCC",
                  "@Qtd", fltQtdExpedida, "@Data", Now, "@User", GlobalUtilizador, "@SSCC", strSSCC)
            ' Only a line whose origin equals its own SSCC matches, which is a line that recorded
            ' a whole shipment. A line with another origin is left as is.
            Corre(False, "UPDATE USR_Solretor2_M2004_SSCC_Lin SET bitM2004Eliminado = 1, dtmM2004DataAlteracao = @Data, strM2004UserAlteracao = @User WHERE intM2004IdLinSSCC = @Lin AND strM2004SSCCOrigem = strM2003SSCCCab",
                  "@Data", Now, "@User", GlobalUtilizador, "@Lin", intIdLinSSCC)
            EliminaLinhasExpedicao(intNumEncomenda, strSSCC)
        Catch ex As Exception
            AlertaErro("EliminaMovExpSSCC", "", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Flags the order's open lines for the SSCC as eliminated. Lines already eliminated or
    ''' integrated are untouched, so a repeat changes nothing more.
    ''' </summary>
    Private Sub EliminaLinhasExpedicao(ByVal intNumEncomenda As Integer, ByVal strSSCC As String)
        Corre(False, "UPDATE USR_Solretor2_M2011_MovimentosExpedicao_Lin SET bitM2011Eliminado = 1 WHERE intM2011NumEncomenda = @NumEncomenda AND strM2011SSCC = @SSCC AND bitM2011Eliminado IS NULL AND bitM2011Integrado IS NULL",
              "@NumEncomenda", intNumEncomenda, "@SSCC", strSSCC)
    End Sub

    ''' <summary>
    ''' Sets the SSCC's warehouse code and stamps the change with the current time and user.
    ''' </summary>
    Private Sub MudaArmazemSSCC(ByVal strSSCC As String, ByVal strArmazem As String)
        Corre(False, "UPDATE USR_Solretor2_M2003_SSCC_Cab SET strCodArmazem = @Armazem, dtmM2003DataAlteracao = @Data, strM2003UserAlteracao = @User WHERE strM2003IA_00_SSCC = @SSCC",
              "@Armazem", strArmazem, "@Data", Now, "@User", GlobalUtilizador, "@SSCC", strSSCC)
    End Sub

    ' Runs one statement with its parameters given as name, value, name, value...: the first
    ' value when Escalar, else the rows it changed (the change is logged).
    Private Function Corre(ByVal Escalar As Boolean, ByVal Sql As String, ByVal ParamArray Valores() As Object) As Object
        Using Mycon As New SqlConnection(conecçao)
            Mycon.Open()
            Dim cmd As New SqlCommand(Sql, Mycon)
            ' Values alternate name and value, so the loop steps by 2. An odd count makes
            ' Valores(i + 1) go out of range. Example: ("@Id", 5) adds one parameter.
            For i As Integer = 0 To Valores.Length - 1 Step 2
                ' A Nothing value is sent as an empty string, not as NULL.
                cmd.Parameters.AddWithValue(Valores(i), If(Valores(i + 1), String.Empty))
            Next
            ' Scalar calls return before logging, so reads are not logged. The Object returned may
            ' be Nothing when there is no row, or DBNull.
            If Escalar Then Return cmd.ExecuteScalar()
            ' Assigning to the function name sets the return value, so logging still runs before
            ' leaving. The log gets the SQL text with its placeholders.
            Corre = cmd.ExecuteNonQuery()
            InsereNoLog(True, Sql, False)
        End Using
    End Function

    ' Reports an error of the methods above as the ones before them do: SMS, e-mail and log.
    Private Sub AlertaErro(ByVal metodo As String, ByVal modulo As String, ByVal ex As Exception)
        Dim alertaerros As New obj_SolretorAlertaErros
        ' With modulo empty, the text has two spaces where the module name would be.
        Dim mensagem As String = "Erro : " + ex.Message + " no modulo Expedicao " + modulo + " - " + metodo + " User: " + GlobalUtilizador + "."
        Dim mensagemEmailLog As String = mensagem + vbNewLine + "------------------------------------------------" + vbNewLine + ex.Message + vbLf + "Fonte:" + ex.Source + vbLf + "Detalhe:" + ex.StackTrace
        ' The SMS gets the short text; the e-mail and the log get the long one with source and
        ' stack trace.
        alertaerros.EnviaSMS(mensagem)
        alertaerros.Enviaemail("Sir- " & BDados & " # " & Now & " # Erro no módulo: Expedicao - " & metodo, mensagemEmailLog)
        InsereNoLog(True, mensagemEmailLog, True)
    End Sub

End Class
