Imports System.Data.SqlClient

''' <summary>
''' Pallet (SSCC) records in USR_Solretor2_M2003_SSCC_Cab (headers) and USR_Solretor2_M2004_SSCC_Lin (lines).
''' Each method opens its own connections and no step runs inside a transaction, so a failure part
''' way leaves earlier steps committed.
''' </summary>
Public Class obj_SolretorMovSSCC
    Inherits Class_SolretorArtigo
    Public Ia00_SSCC As String
    Public Ia01_GTIN As String
    Public Ia02_EAN As String
    Public Ia03_ As String
    Public Ia04_ As String
    Public Ia10_Lote As String
    Public Ia11_DataProducao As String
    Public Ia13_DataEmbalagem As String
    Public Ia14_ As String
    Public Ia15_DataMinimaValidade As String
    Public Ia16_ As String
    Public Ia17_DataMaximaValidade As String
    Public Ia18_ As String
    Public Ia19_ As String
    Public Ia20_ As String
    Public Ia21_NumeroSerie As String
    Public Ia22_HIBCC As String
    Public Ia30_Quantidade As String
    Public Ia31_ As String
    Public Ia32_ As String
    Public Ia33_ As String
    Public Ia34_ As String
    Public Ia35_ As String
    Public Ia36_ As String
    Public Ia37_QtdNumeroUnidades As String
    Public Ia41_ As String
    Public Ia400_NumRequesicao As String
    Public Ia401_NumConsignacao As String
    Public Ia402_NumEncomenda As String
    Public Ia403_CodRota As String
    Public Ia422_PaisOrigem As String
    Public user As String = GlobalIDUtilizador
    ''' <summary>
    ''' Module code that the four-argument alteraQtdStockSSCC puts in front of its logged statement;
    ''' it stays Nothing, and so logs an empty prefix, unless a caller sets it.
    ''' </summary>
    Public modulo As String

    Public QtdInicial As Double
    Public QtdReservada As Double
    Public QtdActual As Double
    Public QtdEmUnidades As Integer
    Public QtdUnCx As Integer
    Public CodLocalizacaoArmazem As Integer
    Public TipoMovimento As Integer
    Public Peso As Double
    Public ContemLinhasSSCC As Boolean
  
    ''' <summary>
    ''' Set True by the nine-argument alteraQtdStockSSCC when the ERP refuses a movement, and
    ''' assigned by AcertosStockSSCC; eleminaSSCC and eleminaSSCCDesperdicio skip flagging the
    ''' pallet while it is True. No other method here sets it back to False, so a True left by one
    ''' call carries over to later calls on the same instance.
    ''' </summary>
    Public TemErro As Boolean = False
    ''' <summary>
    ''' Passed to the ERP movement call in alteraQtdStockSSCC and shown in its message box when that
    ''' call fails; nothing here clears it between calls.
    ''' </summary>
    Public StrErro As String = String.Empty
    ''' <summary>
    ''' Fixed once, when the object is built, as MM-dd-yyyy HH:mm:ss text; it does not move forward
    ''' on later calls with the same instance.
    ''' </summary>
    Public DataRegisto As String = Format(Now, "MM-dd-yyyy HH:mm:ss")

    ''' <summary>
    ''' Inserts the header with the values given, then finds its id as the highest intM2003IdCabSSCC
    ''' carrying strM2003User, builds the pallet number from that id and writes it back; the number
    ''' returns through strM2003IA_00_SSCC and the id through IdSSCCNovo. With Ligacao and Transacao
    ''' every step joins the caller's transaction and errors are rethrown; without them each step
    ''' opens its own connection through Comando and closes it, and errors are alerted instead. A
    ''' StrCodArmazem that is not Nothing is stored by a second update.
    ''' </summary>
    Public Sub NovoSSCC(ByRef strM2003ArtigoCodigo As String, ByRef strM2003ArtigoDescricao As String, ByRef intM2003ArtigoId As Integer,
                        ByRef dtmM2003DataMovimento As String, ByRef strM2003IA_00_SSCC As String, ByVal strM2003IA_01_GTIN As String,
                        ByVal strM2003IA_02_EAN As String, ByVal strM2003IA_03_ As String, ByVal strM2003IA_04_ As String,
                        ByVal strM2003IA_10_Lote As String, ByVal strM2003IA_11_DataProducao As String, ByVal strM2003IA_13_DataEmbalagem As String,
                        ByVal strM2003IA_14_ As String, ByVal strM2003IA_15_DataMinimaValidade As String, ByVal strM2003IA_16_ As String,
                        ByVal strM2003IA_17_DataMaximaValidade As String, ByVal strM2003IA_18_ As String, ByVal strM2003IA_19_ As String,
                        ByVal strM2003IA_20_VarianteDoProduto As String, ByVal strM2003IA_21_NumeroSerie As String, ByVal strM2003IA_22_HIBCC As String,
                        ByVal strM2003IA_30_Quantidade As String, ByVal strM2003IA_31_ As String, ByVal strM2003IA_32_ As String,
                        ByVal strM2003IA_33_ As String, ByVal strM2003IA_34_ As String, ByVal strM2003IA_35_ As String, ByVal strM2003IA_36_ As String,
                        ByVal strM2003IA_37_QtdNumeroUnidades As String, ByVal strM2003IA_41_ As String, ByVal strM2003IA_400_NumRequesicao As String, ByVal strM2003IA_401_NumConsignacao As String,
                        ByVal strM2003IA_402_NumEncomenda As String, ByVal strM2003IA_403_CodRota As String, ByVal strM2003IA_422_PaisOrigem As String,
                        ByVal strM2003Modulo As String, ByVal fltM2003QuantidadeInicial As Double, ByVal fltM2003QtdReservada As Double, ByVal fltM2003QtdActual As Double,
                        ByVal intM2003QtdEmUnidades As Integer, ByVal intM2003QtdUnCx As Integer, ByVal intM2003CodLocalizacaoArmazem As Integer,
                        ByVal intM2003CodTipoMovimento As Integer, ByVal fltM2003Peso As Double, ByVal dtmM2003DataRegisto As String, ByVal strM2003User As String,
                        ByVal ContemLinhasSSCC As Boolean, ByVal strM2003LinhaProducao As String, ByVal strM2003TipoSSCC As String, ByVal strM2003EstadoSSCC As String,
                        ByVal strM2003Natureza As String, ByVal bitM2003SSCCMisto As Boolean, IntNumPalete As String, StrCodLocalizacao As String,
                        Optional ByVal Ligacao As SqlConnection = Nothing, Optional ByVal Transacao As SqlTransaction = Nothing, Optional ByVal StrCodArmazem As String = Nothing, Optional ByRef IdSSCCNovo As Integer = 0)

        ' Stays 0 when the id lookup below fails before assigning it, since the fallback number
        ' built in that Catch does not touch it.
        Dim IdSSCC As Integer
        Dim SqlStr As String = String.Empty
        Dim StrLote As String = UCase(strM2003IA_10_Lote)
        ' Warehouse entry time, taken from the clock rather than from any argument, as MM-dd-yyyy
        ' HH:mm:ss text for dtmM2003DataHoraEntArmazem.
        Dim DataHoraEntArmazem As String = Format(Now, "MM-dd-yyyy HH:mm:ss")

        'Inseri o Cabeçalho do Sscc
        Try
            ' Abre ligaçao a BD e insere Artigo
            Dim Comand1 As SqlCommand = Comando("", Ligacao, Transacao)

            Dim valueStart1 As String = "INSERT INTO dbo.USR_Solretor2_M2003_SSCC_Cab "
            ' Columns are matched to myValues purely by position, so adding, removing or moving
            ' one here needs the same change there. strM2003IA_00_SSCC takes the caller's value
            ' for now; the update further down overwrites it.
            Dim value1 As String = "(strM2003ArtigoCodigo,strM2003ArtigoDescricao,intM2003ArtigoId,dtmM2003DataMovimento," &
                      "strM2003IA_00_SSCC,strM2003IA_01_GTIN,strM2003IA_02_EAN,strM2003IA_03_,strM2003IA_04_,strM2003IA_10_Lote," &
                      "strM2003IA_11_DataProducao,strM2003IA_13_DataEmbalagem,strM2003IA_14_,strM2003IA_15_DataMinimaValidade," &
                      "strM2003IA_16_,strM2003IA_17_DataMaximaValidade,strM2003IA_18_,strM2003IA_19_,strM2003IA_20_VarianteDoProduto," &
                      "strM2003IA_21_NumeroSerie,strM2003IA_22_HIBCC,strM2003IA_30_Quantidade,strM2003IA_31_,strM2003IA_32_,strM2003IA_33_," &
                      "strM2003IA_34_,strM2003IA_35_,strM2003IA_36_,strM2003IA_37_QtdNumeroUnidades,strM2003IA_41_,strM2003IA_400_NumRequesicao,strM2003IA_401_NumConsignacao," &
                      "strM2003IA_402_NumEncomenda,strM2003IA_403_CodRota,strM2003IA_422_PaisOrigem,fltM2003QuantidadeInicial,fltM2003QtdReservada,fltM2003QtdActual,intM2003QtdEmUnidades," &
                      "intM2003QtdUnCx,intM2003CodLocalizacaoArmazem,intM2003CodTipoMovimento,fltM2003Peso,dtmM2003DataRegisto,strM2003User," &
                      "strM2003Modulo,strM2003LinhaProducao,strM2003TipoPalete,strM2003EstadoPalete,strM2003Natureza,bitM2003SSCCMisto,intM2003DocEntrySAP,StrM2003Localizacao,dtmM2003DataHoraEntArmazem,dtmM2003ValidadeLote) "
            ' Text values go in quoted after SqlTexto doubles their single quotes; integers and
            ' the weight are concatenated as they are, and the three quantities go through
            ' DoubleToQuery after rounding to 5 places. The lot is upper-cased. The Boolean
            ' becomes the text True or False, which SQL Server converts for a bit column. By
            ' position, IntNumPalete fills the column after bitM2003SSCCMisto, DataHoraEntArmazem
            ' the entry time, and strM2003IA_17_DataMaximaValidade the last column,
            ' dtmM2003ValidadeLote.
            Dim myValues As String = " VALUES('" & SqlTexto(strM2003ArtigoCodigo) & "','" & SqlTexto(strM2003ArtigoDescricao) & "'," & intM2003ArtigoId & ",'" & SqlTexto(dtmM2003DataMovimento) & "','" &
                SqlTexto(strM2003IA_00_SSCC) & "','" & SqlTexto(strM2003IA_01_GTIN) & "','" & SqlTexto(strM2003IA_02_EAN) & "','" &
                SqlTexto(strM2003IA_03_) & "','" & SqlTexto(strM2003IA_04_) & "','" & SqlTexto(UCase(strM2003IA_10_Lote)) & "','" &
                SqlTexto(strM2003IA_11_DataProducao) & "','" & SqlTexto(strM2003IA_13_DataEmbalagem) & "','" & SqlTexto(strM2003IA_14_) & "','" &
                SqlTexto(strM2003IA_15_DataMinimaValidade) & "','" & SqlTexto(strM2003IA_16_) & "','" & SqlTexto(strM2003IA_15_DataMinimaValidade) & "','" &
                SqlTexto(strM2003IA_18_) & "','" & SqlTexto(strM2003IA_19_) & "','" & SqlTexto(strM2003IA_20_VarianteDoProduto) & "','" &
                SqlTexto(strM2003IA_21_NumeroSerie) & "','" & SqlTexto(strM2003IA_22_HIBCC) & "','" & SqlTexto(strM2003IA_30_Quantidade) & "','" &
                SqlTexto(strM2003IA_31_) & "','" & SqlTexto(strM2003IA_32_) & "','" & SqlTexto(strM2003IA_33_) & "','" &
                SqlTexto(strM2003IA_34_) & "','" & SqlTexto(strM2003IA_35_) & "','" & SqlTexto(strM2003IA_36_) & "','" &
                SqlTexto(strM2003IA_37_QtdNumeroUnidades) & "','" & SqlTexto(strM2003IA_41_) & "','" & SqlTexto(strM2003IA_400_NumRequesicao) & "','" & SqlTexto(strM2003IA_401_NumConsignacao) & "','" &
                SqlTexto(strM2003IA_402_NumEncomenda) & "','" & SqlTexto(strM2003IA_403_CodRota) & "','" & SqlTexto(strM2003IA_422_PaisOrigem) & "'," &
                DoubleToQuery(Math.Round(fltM2003QuantidadeInicial, 5)) & "," & DoubleToQuery(Math.Round(fltM2003QtdReservada, 5)) & "," & DoubleToQuery(Math.Round(fltM2003QtdActual, 5)) & "," &
                intM2003QtdEmUnidades & "," & intM2003QtdUnCx & "," & intM2003CodLocalizacaoArmazem & "," &
                intM2003CodTipoMovimento & "," & fltM2003Peso & ",'" & SqlTexto(dtmM2003DataRegisto) & "','" & SqlTexto(strM2003User) & "','" &
                SqlTexto(strM2003Modulo) & "','" & SqlTexto(strM2003LinhaProducao) & "','" & SqlTexto(strM2003TipoSSCC) & "','" &
                SqlTexto(strM2003EstadoSSCC) & "','" & SqlTexto(strM2003Natureza) & "','" & bitM2003SSCCMisto & "','" & SqlTexto(IntNumPalete) & "','" & SqlTexto(StrCodLocalizacao) & "','" &
                DataHoraEntArmazem & "','" & SqlTexto(strM2003IA_17_DataMaximaValidade) & "' )"

            ' Monta Query 
            SqlStr = valueStart1 & value1 & myValues
            Comand1.CommandText = valueStart1 & value1 & myValues
            ' SqlStr keeps the executed statement so that a failure's e-mail body can include it.
            SqlStr = Comand1.CommandText
            Comand1.ExecuteNonQuery()

            ' The statement is logged only after it has run without error.
            Dim logmail As Integer = Class_SolretorGlobais.InsereNoLog(True, Comand1.CommandText, False)

            ' A connection that Comando opened for this step is closed at once; a connection the
            ' caller gave stays open for the later steps and the caller's commit.
            If Ligacao Is Nothing Then Comand1.Connection.Close()

        Catch ex As Exception
            ' Inside the caller's transaction the error goes back to the caller, which rolls back.
            If Transacao IsNot Nothing Then Throw
            ' Outside a caller's transaction the error first appears in a modal message box, so
            ' the alerts below wait until the user closes it.
            MsgBox("Erro: " & ex.Message & Chr(10) & "Fonte:" & ex.Source & Chr(10) & "Detalhe:" & ex.StackTrace)
            Dim MensagemErros As New obj_SolretorAlertaErros
            Dim AlertStr As String = "Erro : " & ex.Message & " no modulo " & strM2003Modulo & ", CodArtigo: " & strM2003ArtigoCodigo & " User: " & strM2003User & "."
            Dim bodyStr As String = "Erro : " & ex.Message & " no modulo " & strM2003Modulo & ", CodArtigo: " & strM2003ArtigoCodigo & " User: " & strM2003User & "." & Chr(13) & Chr(10) & "------------------------------------------------" & Chr(13) & Chr(10) &
               ex.Message & Chr(10) & "Fonte:" & ex.Source & Chr(10) & "Detalhe:" & ex.StackTrace & Chr(13) & Chr(10) & "------------------------------------------------" & Chr(13) & Chr(10) & SqlStr & Chr(13) & Chr(10) & "------------------------------------------------"
            Dim SubjectStr As String = "Sir- " & BDados & " # " & Now & " # Erro no módulo: " & strM2003Modulo
            ' EnviaSMS gets only the short text; the body for Enviaemail adds source, stack trace
            ' and the statement kept in SqlStr.
            MensagemErros.EnviaSMS(AlertStr)
            MensagemErros.Enviaemail(SubjectStr, bodyStr)
            'LOG DE MENSAGEM DE ENVIO DE MAIL
            Dim logmail As Integer = Class_SolretorGlobais.InsereNoLog(True, bodyStr, True)
            ' Without a header there is nothing to number, so the method ends here and
            ' strM2003IA_00_SSCC and IdSSCCNovo keep the caller's values.
            Exit Sub

        End Try


        'Vai Buscar o numero do Sscc
        Try
            ' Finds the header just inserted as the highest id among rows whose strM2003User
            ' equals the user given. The insert above wrote that same user, so this picks it as
            ' long as no other header for the same user is inserted in between.
            Dim Comand As SqlCommand = Comando("SELECT MAX(intM2003IdCabSSCC) AS idSSCC, strM2003User FROM dbo.USR_Solretor2_M2003_SSCC_Cab GROUP BY strM2003User HAVING (strM2003User = '" & SqlTexto(strM2003User) & "')", Ligacao, Transacao)
           
            Dim reader As SqlDataReader = Comand.ExecuteReader()

            ' With no matching row Read returns False and the read of idSSCC below throws, which
            ' sends control to the fallback number in the Catch.
            reader.Read()
            IdSSCC = reader("idSSCC")
            reader.Close()
            If Ligacao Is Nothing Then Comand.Connection.Close()
            ' IdSSCCNovo gets the id before the number is built, so the caller has it even if a
            ' later step fails.
            IdSSCCNovo = IdSSCC
            ' The Integer id becomes text here so that its length can be measured for padding.
            strM2003IA_00_SSCC = IdSSCC
            Dim num, numZeros As Integer

            num = Len(strM2003IA_00_SSCC)
            ' Left-pads the id with zeros to 9 characters: id 4521 has 4 digits, gets 5 zeros and
            ' becomes 000004521. An id of more than 9 digits makes numZeros negative, so the loop
            ' does not run and the id is kept whole.
            numZeros = 9 - num

            For i = 1 To numZeros
                strM2003IA_00_SSCC = 0 & strM2003IA_00_SSCC
            Next

            ' CodPaisEAN and CodRegCodipor go in front of the padded id, in that order.
            strM2003IA_00_SSCC = CodPaisEAN & CodRegCodipor & strM2003IA_00_SSCC
            ' The check digit is computed over the whole text including the leading "3", so that
            ' character must be in place before calculaCheckDiditSSCC is called.
            Dim TextCheckDiditSSCC As String = "3" & strM2003IA_00_SSCC
            ' calculaCheckDiditSSCC reads no instance state, so calling it on a fresh instance
            ' gives the same digit as calling it on this one.
            Dim NovaSSCCLin As New obj_SolretorMovSSCC
            Dim NovoNumSSCC As Integer
            NovaSSCCLin.calculaCheckDiditSSCC(TextCheckDiditSSCC, NovoNumSSCC)
            ' The digit is appended as the last character; a weighted sum ending in 4, for
            ' example, appends 6.
            strM2003IA_00_SSCC = TextCheckDiditSSCC & NovoNumSSCC


        Catch ex As Exception

            ' Numbers the pallet as if its id were 1, with the same prefixes and check digit as
            ' the normal path.
            strM2003IA_00_SSCC = CodPaisEAN & CodRegCodipor & "000000001"
            Dim TextCheckDiditSSCC As String = "3" & strM2003IA_00_SSCC
            Dim NovaSSCCLin As New obj_SolretorMovSSCC

            Dim NovoNumSSCC As Integer
            NovaSSCCLin.calculaCheckDiditSSCC(TextCheckDiditSSCC, NovoNumSSCC)
            strM2003IA_00_SSCC = TextCheckDiditSSCC & NovoNumSSCC

        End Try

        'Update do cabeçalho do Sscc
        Try
            ' Matches the header by id, not by SSCC, because its SSCC column still holds the value
            ' the caller passed to the insert.
            Dim Comand As SqlCommand = Comando("update dbo.USR_Solretor2_M2003_SSCC_Cab set strM2003IA_00_SSCC = '" & SqlTexto(strM2003IA_00_SSCC) & "' where intM2003IdCabSSCC = " & IdSSCC & "", Ligacao, Transacao)
            SqlStr = Comand.CommandText

            Comand.ExecuteNonQuery()

            Dim logmail As Integer = Class_SolretorGlobais.InsereNoLog(True, Comand.CommandText, False)

            ' The pallet's warehouse, when the caller gives one.
            If StrCodArmazem IsNot Nothing Then
                ' The same command is reused with new text; the two parameters added below are the
                ' only ones it carries, since the update above used none.
                Comand.CommandText = "UPDATE dbo.USR_Solretor2_M2003_SSCC_Cab SET strCodArmazem = @Armazem WHERE intM2003IdCabSSCC = @Id"
                Comand.Parameters.AddWithValue("@Armazem", StrCodArmazem)
                Comand.Parameters.AddWithValue("@Id", IdSSCC)
                Comand.ExecuteNonQuery()
            End If

            If Ligacao Is Nothing Then Comand.Connection.Close()

        Catch ex As Exception
            ' Outside a transaction this path passes the error to EnviaSMS, Enviaemail and the log
            ' with no message box. strM2003IA_00_SSCC already holds the new number even though
            ' storing it may have failed.
            If Transacao IsNot Nothing Then Throw

            Dim MensagemErros As New obj_SolretorAlertaErros
            Dim AlertStr As String = "Erro : " & ex.Message & " no modulo " & strM2003Modulo & ", CodArtigo: " & strM2003ArtigoCodigo & " User: " & strM2003User & "."
            Dim bodyStr As String = "Erro : " & ex.Message & " no modulo " & strM2003Modulo & ", CodArtigo: " & strM2003ArtigoCodigo & " User: " & strM2003User & "." & Chr(13) & Chr(10) & "------------------------------------------------" & Chr(13) & Chr(10) &
               ex.Message & Chr(10) & "Fonte:" & ex.Source & Chr(10) & "Detalhe:" & ex.StackTrace & Chr(13) & Chr(10) & "------------------------------------------------" & Chr(13) & Chr(10) & SqlStr & Chr(13) & Chr(10) & "------------------------------------------------"
            Dim SubjectStr As String = "Sir- " & BDados & " # " & Now & " # Erro no módulo: " & strM2003Modulo
            MensagemErros.EnviaSMS(AlertStr)
            MensagemErros.Enviaemail(SubjectStr, bodyStr)
            'LOG DE MENSAGEM DE ENVIO DE MAIL
            Dim logmail As Integer = Class_SolretorGlobais.InsereNoLog(True, bodyStr, True)

        End Try

    End Sub
    ''' <summary>
    ''' Reads the current quantity of an open pallet and sets TemStock when it covers QtdRetirada;
    ''' an equal amount counts as enough, e.g. stock 10 and withdrawal 10 gives True. If the pallet
    ''' is not in USR_Solretor2_View_SSCCAbertos, the error is swallowed and QtdStockSscc keeps the
    ''' caller's value.
    ''' </summary>
    Public Sub VerificaStockSscc(ByVal sscc As String, ByRef QtdStockSscc As Double, ByVal QtdRetirada As Double, ByRef TemStock As Boolean)
        ' The connection is opened outside the Try, so a failure to open reaches the caller; only
        ' the query and the read are guarded.
        Dim Conn1 As New SqlConnection(conecçao)
        Conn1.Open()

        Try
            Dim comand1 As New SqlCommand("select strM2003IA_00_SSCC,fltM2003QtdActual from USR_Solretor2_View_SSCCAbertos where strM2003IA_00_SSCC = '" & SqlTexto(sscc) & "' ", Conn1)
            Dim reader1 As SqlDataReader = comand1.ExecuteReader()
            reader1.Read()
            ' An empty result makes this read throw, so the log line below is skipped and the
            ' comparison uses the caller's QtdStockSscc.
            QtdStockSscc = reader1("fltM2003QtdActual")

            'LOG DE VERIFICAÇAO DE STOCK
            Dim logStock As Integer = Class_SolretorGlobais.InsereNoLog(True, comand1.CommandText, False)

            reader1.Close()

        Catch ex As Exception
        End Try


        Conn1.Close()
        If QtdStockSscc < QtdRetirada Then TemStock = False Else TemStock = True

    End Sub

    ''' <summary>
    ''' An SSCC shipped whole gets a line of its own (it is its own origin) recording the quantity
    ''' taken; IdLinSSCC gives its id, which the shipment line keeps. The quantity is left alone.
    ''' </summary>
    Public Sub AdicionaLinEnc(ByVal SSCC As String, ByVal CodArtigo As String, ByVal Lote As String, ByVal Qtd As Double, ByVal Utilizador As String, ByRef IdLinSSCC As Integer)
        Try
            Using Conn As New SqlConnection(conecçao)
                Conn.Open()
                ' Inserts through a SELECT on the header with that SSCC, so the line takes the
                ' header's id and article id. With no such header nothing is inserted,
                ' SCOPE_IDENTITY() returns NULL, CInt throws and the error is only logged, leaving
                ' IdLinSSCC as passed. With several such headers one line per header is inserted
                ' and the id of the last one returns. Line number 0 and item 1 are literal, and
                ' the SSCC fills both strM2003SSCCCab and strM2004SSCCOrigem.
                Dim Comand As New SqlCommand("INSERT INTO dbo.USR_Solretor2_M2004_SSCC_Lin (intM2003IdCabSSCC,intM2004LineNum,strM2003SSCCCab,intM2004NumItem,strM2004SSCCOrigem,strM2004CodArtigo,intM2004ArtigoId,strM2004Lote,fltM2004Quantidade,dtmM2004DataRegisto,strM2004User) " &
                    "SELECT intM2003IdCabSSCC,0,@SSCC,1,@SSCC,@Artigo,intM2003ArtigoId,@Lote,@Qtd,@Data,@User FROM dbo.USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @SSCC; SELECT SCOPE_IDENTITY()", Conn)
                ' @SSCC appears three times in the statement but needs one parameter; a Nothing
                ' argument becomes empty text.
                Comand.Parameters.AddWithValue("@SSCC", If(SSCC, ""))
                Comand.Parameters.AddWithValue("@Artigo", If(CodArtigo, ""))
                Comand.Parameters.AddWithValue("@Lote", If(Lote, ""))
                Comand.Parameters.AddWithValue("@Qtd", Math.Round(Qtd, 5))
                Comand.Parameters.AddWithValue("@Data", Now)
                Comand.Parameters.AddWithValue("@User", If(Utilizador, ""))
                IdLinSSCC = CInt(Comand.ExecuteScalar())
                Class_SolretorGlobais.InsereNoLog(True, Comand.CommandText, False)
            End Using
        Catch ex As Exception
            Class_SolretorGlobais.InsereNoLog(True, "AdicionaLinEnc " & SSCC & ": " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Takes Qtd out of the SSCC's current quantity, units in step (an SSCC shipped whole ends at
    ''' 0). Nothing is written when the SSCC holds less than Qtd. Obs goes to the log.
    ''' </summary>
    Public Sub alteraQtdStockSSCCAtual(ByVal SSCC As String, ByVal Qtd As Double, ByVal EtiDoc As String, ByVal Obs As String)
        Try
            Using Conn As New SqlConnection(conecçao)
                Conn.Open()
                ' Reads the current quantity and the box size first; the update below needs both.
                Dim Comand As New SqlCommand("SELECT fltM2003QtdActual, intM2003QtdUnCx FROM dbo.USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @SSCC", Conn)
                Comand.Parameters.AddWithValue("@SSCC", If(SSCC, ""))
                ' -1 marks "not found": with no row it stays -1 and the check below leaves without
                ' writing.
                Dim NovaQtd As Double = -1
                Dim UnCx As Integer = 0
                Using reader As SqlDataReader = Comand.ExecuteReader()
                    If reader.Read() Then
                        ' The difference is rounded to 5 places, the same precision the other
                        ' quantity writes in this class use.
                        NovaQtd = Math.Round(CDbl(reader("fltM2003QtdActual")) - Qtd, 5)
                        ' A NULL box size leaves UnCx at 0, so the unit count written becomes 0.
                        If Not IsDBNull(reader("intM2003QtdUnCx")) Then UnCx = reader("intM2003QtdUnCx")
                    End If
                End Using
                ' Covers both a missing pallet and a withdrawal larger than the stock; taking
                ' exactly the stored amount gives 0, which is written.
                If NovaQtd < 0 Then Exit Sub
                ' The @SSCC parameter of the SELECT stays on the reused command and is matched
                ' again in this WHERE; @Unidades feeds two columns.
                Comand.CommandText = "UPDATE dbo.USR_Solretor2_M2003_SSCC_Cab SET fltM2003QtdActual = @Qtd, strM2003IA_30_Quantidade = @QtdTexto, intM2003QtdEmUnidades = @Unidades, strM2003IA_37_QtdNumeroUnidades = @Unidades, " &
                    "dtmM2003DataAlteracao = @Data, strM2003UserAlteracao = @User WHERE strM2003IA_00_SSCC = @SSCC"
                Comand.Parameters.AddWithValue("@Qtd", NovaQtd)
                ' The text column receives CStr of the double, so its decimal separator follows
                ' the current culture.
                Comand.Parameters.AddWithValue("@QtdTexto", CStr(NovaQtd))
                ' CInt rounds half to even: 10.25 left with 2 units per box gives 20.5 units,
                ' written as 20.
                Comand.Parameters.AddWithValue("@Unidades", CInt(NovaQtd * UnCx))
                Comand.Parameters.AddWithValue("@Data", Now)
                Comand.Parameters.AddWithValue("@User", If(GlobalUtilizador, ""))
                Comand.ExecuteNonQuery()
                ' Obs is placed in front of the logged statement, on its own line.
                Class_SolretorGlobais.InsereNoLog(True, Obs & vbNewLine & Comand.CommandText, False)
            End Using
        Catch ex As Exception
            Class_SolretorGlobais.InsereNoLog(True, "alteraQtdStockSSCCAtual " & SSCC & ": " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Writes an event of the SSCC's history (USR_Solretor2_M2021_Historico): the action, the
    ''' module (form Tag), this machine, the program's version, now and the user.
    ''' </summary>
    Public Sub CriaHistorico(ByVal SSCC As String, ByVal IdAcao As Integer, ByVal Modulo As String, ByVal Utilizador As String)
        Try
            Using Conn As New SqlConnection(conecçao)
                Conn.Open()
                ' INSERT through SELECT: an SSCC with no header inserts nothing and raises no
                ' error, and one with several headers inserts one event per header.
                Dim Comand As New SqlCommand("INSERT INTO dbo.USR_Solretor2_M2021_Historico (intM2021IdSSCC,intM2021IdAcao,strM2021Modulo,strM2021Posto,strM2021Versao,dtmM2021Registo,strM2021User) " &
                    "SELECT intM2003IdCabSSCC,@Acao,@Modulo,@Posto,@Versao,@Data,@User FROM dbo.USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @SSCC", Conn)
                Comand.Parameters.AddWithValue("@Acao", IdAcao)
                Comand.Parameters.AddWithValue("@Modulo", If(Modulo, ""))
                Comand.Parameters.AddWithValue("@Posto", Environment.MachineName)
                ' The version is that of the assembly running this code, not of the database.
                Comand.Parameters.AddWithValue("@Versao", Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString)
                Comand.Parameters.AddWithValue("@Data", Now)
                Comand.Parameters.AddWithValue("@User", If(Utilizador, ""))
                Comand.Parameters.AddWithValue("@SSCC", If(SSCC, ""))
                Comand.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            Class_SolretorGlobais.InsereNoLog(True, "CriaHistorico " & SSCC & ": " & ex.Message, True)
        End Try
    End Sub
    ''' <summary>
    ''' Returns in digito the mod-10 check digit of sscc: digits in odd positions counting from the
    ''' left are weighted 3, even positions 1, and the digit brings the weighted sum up to the next
    ''' multiple of 10. sscc must hold only digits, at most 99 of them, since each character goes
    ''' through CInt and the arrays end at index 99. For an odd-length input the rightmost digit is
    ''' weighted 3, as in the GS1 check digit.
    ''' </summary>
    Public Sub calculaCheckDiditSSCC(ByVal sscc As String, ByRef digito As Integer)


        Dim i As Integer = 1
        Dim algarismo(99) As Integer
        Dim parcela(99) As Integer
        Dim CheckString As String = String.Empty
        Dim j As Integer
        Dim sscclen As Integer
        Dim posicao As Integer

        Dim somaTotal As Integer
        sscclen = Len(sscc)

        For j = 1 To sscclen
            ' Right keeps the last len+1−i characters and Left takes the first of them, which is
            ' the i-th character from the left; i equals j on every pass, so digit j is read. For
            ' "123" and j = 2, Right gives "23" and Left "2".
            posicao = sscclen + 1 - i
            algarismo(j) = CInt(Left(Right(sscc, posicao), 1))
            ' 1 + 3 + 5 + 7 + 9.......
            If i = 1 Then
                ' The first position is odd, so its digit is weighted 3 like every other odd
                ' position.
                parcela(j) = algarismo(j) * 3

            Else
                ' se for par
                If i Mod 2 = 0 Then
                    parcela(j) = algarismo(j) * 1
                Else
                    ' se for impar
                    parcela(j) = algarismo(j) * 3
                End If
            End If
            CheckString = CheckString & vbCrLf & i & " - " & algarismo(j) & " - " & parcela(j)

            ' Running total of the weighted digits.
            somaTotal = somaTotal + parcela(j)
            ' Sets i for the next pass, where it equals the new j.
            i = j + 1
        Next


        ' Right of the sum's text gives its last decimal digit; a sum ending in 0 is already a
        ' multiple of 10, so the digit is 0 rather than 10.
        If CInt(Right(somaTotal, 1)) = 0 Then
            digito = 0
        Else
            ' Worked: "123" gives 1×3 + 2×1 + 3×3 = 14, last digit 4, check digit 10 − 4 = 6.
            digito = 10 - CInt(Right(somaTotal, 1))

        End If

    End Sub
    ''' <summary>
    ''' Adds a line that moves fltM2004Quantidade from the origin pallet strM2004SSCCOrigem into the
    ''' pallet strM2003IA_00_SSCC, then lowers the origin's quantity and units by the same amount
    ''' and gives it state 'B'. On return intM2004IdLinSSCC holds the new line id, intM2004NumItem
    ''' the next item number and intM2003IdCabSSCC the origin header's id, no longer the target's.
    ''' Lookups that find nothing are ignored and leave defaults; only a failed insert sets bitError
    ''' and stops before the origin is touched. No lower limit is applied to the origin's quantity
    ''' here; the overload taking the user's name checks it beforehand.
    ''' </summary>
    Public Sub NovoSSCCLin(ByRef intM2004IdLinSSCC As Integer, ByRef intM2003IdCabSSCC As Integer, ByVal strM2003IA_00_SSCC As String, ByRef intM2004NumItem As Integer,
                           ByVal strM2004SSCCOrigem As String, ByVal strM2004CodArtigo As String, ByVal intM2004ArtigoId As Integer,
                           ByVal strM2004Lote As String, ByVal fltM2004Quantidade As Double, ByVal dtmM2004DataRegisto As String, ByVal strM2004User As String, IntNumLinha As Integer,
                           Optional ByVal Ligacao As SqlConnection = Nothing, Optional ByVal Transacao As SqlTransaction = Nothing, Optional ByRef bitError As Boolean = False)

        Dim StrLote As String = UCase(strM2004Lote)

        ' A caller starting from 0 gets item 1 for the first line; any other value is used as it
        ' is.
        If (intM2004NumItem = 0) Then
            ' inicializa a primeira linha.
            intM2004NumItem = intM2004NumItem + 1
        End If


        Dim SSCCOrigem As Integer
        Dim SsccOrigemStr As String = String.Empty
        Dim QtdInicial As Double
        Dim QtdActual As Double
        Dim EmUnidades As Integer
        Dim NumUnidades As Integer
        Try

            ' Finds the target header's id by its SSCC for the line's intM2003IdCabSSCC; when not
            ' found, the caller's value is kept.
            Dim Comand11 As SqlCommand = Comando("SELECT intM2003IdCabSSCC,strM2003IA_00_SSCC FROM dbo.USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = '" & SqlTexto(strM2003IA_00_SSCC) & "'", Ligacao, Transacao)
            Dim reader11 As SqlDataReader = Comand11.ExecuteReader()
            reader11.Read()

            Try
                intM2003IdCabSSCC = reader11("intM2003IdCabSSCC")
            Catch ex As Exception

            End Try
            reader11.Close()
            If Ligacao Is Nothing Then Comand11.Connection.Close()

        Catch ex As Exception

        End Try

        Try


            ' Reads the origin header; each field has its own Try, so a NULL or missing column
            ' leaves only that variable at its default. With no origin row every variable stays 0
            ' or empty, and the origin update further down targets id 0.
            Dim Comand As SqlCommand = Comando("SELECT intM2003IdCabSSCC,strM2003IA_00_SSCC,strM2003IA_30_Quantidade,fltM2003QuantidadeInicial,fltM2003QtdActual, intM2003QtdUnCx FROM dbo.USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = '" & SqlTexto(strM2004SSCCOrigem) & "'", Ligacao, Transacao)
            Dim reader As SqlDataReader = Comand.ExecuteReader()

            reader.Read()

            Try
                SSCCOrigem = reader("intM2003IdCabSSCC")
            Catch ex As Exception

            End Try

            Try
                SsccOrigemStr = reader("strM2003IA_00_SSCC")
            Catch ex As Exception

            End Try

            Try
                NumUnidades = reader("strM2003IA_30_Quantidade")
            Catch ex As Exception

            End Try

            Try
                QtdInicial = reader("fltM2003QuantidadeInicial")
            Catch ex As Exception

            End Try


            Try
                QtdActual = reader("fltM2003QtdActual")
            Catch ex As Exception

            End Try

            Try
                ' Holds the units per box here; further down the same variable is overwritten with
                ' the total units.
                EmUnidades = reader("intM2003QtdUnCx")
            Catch ex As Exception

            End Try

            reader.Close()
            If Ligacao Is Nothing Then Comand.Connection.Close()

        Catch ex As Exception

        End Try

        Dim SqlstrLogNovoSSccLin As String = String.Empty
        Try
            Dim Comand_ As SqlCommand = Comando("", Ligacao, Transacao)


            ' Insere a linha do SSCC
            Dim valueStart As String = "INSERT INTO dbo.USR_Solretor2_M2004_SSCC_Lin "
            Dim value As String = "(intM2003IdCabSSCC,intM2004LineNum,strM2003SSCCCab,intM2004NumItem,strM2004SSCCOrigem,strM2004CodArtigo,intM2004ArtigoId,strM2004Lote,fltM2004Quantidade,dtmM2004DataRegisto,strM2004User) "
            ' IntNumLinha goes to intM2004LineNum and the item number to intM2004NumItem; the
            ' quantity is rounded to 5 places before DoubleToQuery.
            Dim myValues As String = " values(" & intM2003IdCabSSCC & "," & IntNumLinha & ",'" & SqlTexto(strM2003IA_00_SSCC) & "'," & intM2004NumItem & ",'" & SqlTexto(strM2004SSCCOrigem) & "','" & SqlTexto(strM2004CodArtigo) & "'," &
                intM2004ArtigoId & ",'" & SqlTexto(strM2004Lote) & "'," & DoubleToQuery(Math.Round(fltM2004Quantidade, 5)) & ",'" & SqlTexto(dtmM2004DataRegisto) & "','" & SqlTexto(strM2004User) & "')"


            Comand_.CommandText = valueStart & value & myValues

            SqlstrLogNovoSSccLin = Comand_.CommandText

            ' The item number rises only after this insert succeeds, so a caller adding several
            ' lines with the same variable gets consecutive items 1, 2, 3.
            Comand_.ExecuteNonQuery()

            ' incrementa numero d linha
            intM2004NumItem = intM2004NumItem + 1

            Dim logenviaEtiqueta As Integer = Class_SolretorGlobais.InsereNoLog(True, Comand_.CommandText, False)


            If Ligacao Is Nothing Then Comand_.Connection.Close()
        Catch ex As Exception
            ' bitError is set on every failure of the insert, inside or outside a caller's
            ' transaction.
            bitError = True
            If Transacao IsNot Nothing Then Throw
            Dim MensagemErros As New obj_SolretorAlertaErros
            Dim AlertStr As String = "Erro : " & ex.Message & " no modulo  Expedição, CodArtigo: " & strM2004CodArtigo & " User: " & strM2004User & "."
            Dim bodyStr As String = "Erro : " & ex.Message & " no modulo Expedição, CodArtigo: " & strM2004CodArtigo & " User: " & strM2004User & "." & Chr(13) & Chr(10) & "------------------------------------------------" & Chr(13) & Chr(10) &
               ex.Message & Chr(10) & "Fonte:" & ex.Source & Chr(10) & "Detalhe:" & ex.StackTrace & Chr(13) & Chr(10) & "------------------------------------------------" & Chr(13) & Chr(10) & SqlstrLogNovoSSccLin & Chr(13) & Chr(10) & "------------------------------------------------"
            Dim SubjectStr As String = "Sir- " & BDados & " # " & Now & " # Erro no módulo: Expedição"
            MensagemErros.EnviaSMS(AlertStr)
            MensagemErros.Enviaemail(SubjectStr, bodyStr)
            'LOG DE MENSAGEM DE ENVIO DE MAIL
            Dim logmail As Integer = Class_SolretorGlobais.InsereNoLog(True, bodyStr, True)
            ' Ends before the origin update, so a line that was not written takes nothing from its
            ' origin.
            Exit Sub

        End Try

        ' Opened outside any Try, so a failure here reaches the caller after the line is already
        ' inserted.
        ' Returns the highest line id for the target header; with no row in the view,
        ' intM2004IdLinSSCC keeps the caller's value.
        Dim Comand1 As SqlCommand = Comando("SELECT idcabsscc, idlinsscc FROM dbo.USR_Solretor2SAP_View_UltimoIDLinSSCC where idcabsscc = " & intM2003IdCabSSCC & "", Ligacao, Transacao)
        Dim reader1 As SqlDataReader = Comand1.ExecuteReader()
        reader1.Read()

        Try
            intM2004IdLinSSCC = reader1("idlinsscc")
        Catch ex As Exception

        End Try

        reader1.Close()
        If Ligacao Is Nothing Then Comand1.Connection.Close()

        ' vai buscar o numero do novo id das linhas e actuliza a Qtd Actual
        QtdActual = QtdActual - fltM2004Quantidade
        ' calcula a nova quantidade a enviar nas unidades
        Dim NovaQtdString As Integer = QtdActual
        ' calcula a nova quantidade 
        EmUnidades = QtdActual * EmUnidades

        ' altera na cabeçalho a quantidade da palete.
        Try

            Dim Comand As SqlCommand = Comando("", Ligacao, Transacao)

            ' Before this, the origin's quantity read earlier has the line's taken off, e.g. 100 −
            ' 30 = 70, without re-reading it after the insert. NovaQtdString, an Integer, rounds
            ' that half to even, so 70.5 would reach the text quantity as 70 while
            ' fltM2003QtdActual keeps 70.5. EmUnidades turns from units per box into the total,
            ' e.g. 70 × 12 = 840.
            Dim SqlstrLOg As String = "update dbo.USR_Solretor2_M2003_SSCC_Cab set  " &
                "strM2003IA_30_Quantidade = " & DoubleToQuery(Math.Round(NovaQtdString, 5)) & ", " &
                "strM2003IA_37_QtdNumeroUnidades = " & EmUnidades & ", fltM2003QtdActual = " & DoubleToQuery(Math.Round(QtdActual, 5)) & ", intM2003QtdEmUnidades = " & EmUnidades &
                ", strM2003EstadoPalete = 'B', dtmM2003DataAlteracao = '" & SqlTexto(dtmM2004DataRegisto) & "', strM2003UserAlteracao = '" & SqlTexto(strM2004User) & "' where intM2003IdCabSSCC = " & SSCCOrigem & ""

            ' The text quantity and unit count go in unquoted as numbers; the origin is found by
            ' the id read earlier, gets state 'B', and records the line's date and user as its
            ' change.
            Comand.CommandText = SqlstrLOg

            SqlstrLogNovoSSccLin = Comand.CommandText

            Comand.ExecuteNonQuery()

            Dim logSSCCCab As Integer = Class_SolretorGlobais.InsereNoLog(True, Comand.CommandText, False)

            If Ligacao Is Nothing Then Comand.Connection.Close()



            ' From here intM2003IdCabSSCC returns the origin's id to the caller.
            intM2003IdCabSSCC = SSCCOrigem
            strM2004SSCCOrigem = SsccOrigemStr
        Catch ex As Exception
            ' This path neither sets bitError nor ends early; outside a transaction it alerts and
            ' the method returns normally with the line already written.
            If Transacao IsNot Nothing Then Throw

            Dim MensagemErros As New obj_SolretorAlertaErros
            Dim AlertStr As String = "Erro : " & ex.Message & " no modulo  Expedição, CodArtigo: " & strM2004CodArtigo & " User: " & strM2004User & "."
            Dim bodyStr As String = "Erro : " & ex.Message & " no modulo Expedição, CodArtigo: " & strM2004CodArtigo & " User: " & strM2004User & "." & Chr(13) & Chr(10) & "------------------------------------------------" & Chr(13) & Chr(10) &
               ex.Message & Chr(10) & "Fonte:" & ex.Source & Chr(10) & "Detalhe:" & ex.StackTrace & Chr(13) & Chr(10) & "------------------------------------------------" & Chr(13) & Chr(10) & SqlstrLogNovoSSccLin & Chr(13) & Chr(10) & "------------------------------------------------"
            Dim SubjectStr As String = "Sir- " & BDados & " # " & Now & " # Erro no módulo: Expedição"
            MensagemErros.EnviaSMS(AlertStr)
            MensagemErros.Enviaemail(SubjectStr, bodyStr)
            'LOG DE MENSAGEM DE ENVIO DE MAIL
            Dim logmail As Integer = Class_SolretorGlobais.InsereNoLog(True, bodyStr, False)

        End Try


    End Sub
    ''' <summary>
    ''' Soft delete: sets bitM2003Eliminado to TRUE and keeps the row. With GravaSAP the quantity is
    ''' first set to 0 through alteraQtdStockSSCC, which writes nothing when the stored quantity is
    ''' already 0 or the pallet is missing. The alert e-mail goes only with EnviaAlerta; its error
    ''' comes back in Retorno when the caller gives one, otherwise in a message box. Utilizador
    ''' (default the logged user) is recorded as the one who changed it; AlteradoSAP says the ERP
    ''' was already changed by the caller.
    ''' </summary>
    Public Sub eleminaSSCC(ByVal SSCC As String, ByVal GravaSAP As Boolean, Optional ByRef Retorno As String = Nothing, Optional ByVal EnviaAlerta As Boolean = True,
                           Optional ByVal Modulo As String = "", Optional ByVal Utilizador As String = Nothing, Optional ByVal UtilizadorNome As String = "", Optional ByVal AlteradoSAP As Boolean = False)

        ' eliminas a quantidade do sscc
        If GravaSAP = True Then alteraQtdStockSSCC(SSCC, 0, True, "") ' Eliminando o SSCC QtdSCCC = 0

        ' The zeroing above uses the four-argument form, which never posts to the ERP and so never
        ' sets TemErro; a True here comes from an earlier call on the same instance.
        If TemErro = False Then

            Try
                ' All steps, the e-mail included, sit in one Try with an empty Catch, so any
                ' failure from here on is silent to the caller.
                Dim Conn1 As New SqlConnection(conecçao)
                Conn1.Open()
                Dim Comand1 As New SqlCommand
                Comand1.Connection = Conn1

                ' SQL Server converts 'TRUE' to bit 1, which ValidaSSCCProdEliminado tests for.
                ' strM2003UserAlteracao takes GlobalUtilizador, and an SSCC with no header changes
                ' no row without notice.
                Dim Sql1 As String = "UPDATE dbo.USR_Solretor2_M2003_SSCC_Cab SET bitM2003Eliminado = 'TRUE',dtmM2003DataAlteracao = '" & Format(Now, "MM-dd-yyyy HH:mm:ss") & "', " &
                "strM2003UserAlteracao = '" & SqlTexto(GlobalUtilizador) & "' WHERE strM2003IA_00_SSCC = '" & SqlTexto(SSCC) & "'"

                Comand1.CommandText = Sql1

                Comand1.ExecuteNonQuery()

                Dim logelimina As Integer = Class_SolretorGlobais.InsereNoLog(True, Comand1.CommandText, False)

                Conn1.Close()

                ' With EnviaAlerta False the method ends right after the flag and the log, and
                ' Retorno is not touched.
                If Not EnviaAlerta Then Exit Sub
                Dim Msg As String = String.Empty

                Dim dadosmail As New Obj_EnviaEmails.ConfMail
                ' Mail_To, Mail_CC and Mail_BCC are used as they stand after these two loading
                ' calls, so the loads must come first.
                Obj_EnviaEmails.CarregaDadosEnvioMails()
                Obj_EnviaEmails.CarregaDestinatariosMail()
                ' The body states whether the ERP was changed as the text True or False from
                ' GravaSAP Or AlteradoSAP, and adds module and user name only when Modulo is not
                ' empty; Msg receives any sending error.
                Obj_EnviaEmails.EnviarMail(Mail_To, Mail_CC, Mail_BCC, "BeTrace - ALERTAS - Foi Eliminado o SSCC: " & SSCC, "ALERTA : Foi Eliminado o SSCC: " & SSCC & " - Alterou no SAP:" & (GravaSAP Or AlteradoSAP) & If(Modulo = "", "", " - Módulo: " & Modulo & " - " & UtilizadorNome), "BE TRACE - ALERTA", Msg)
                ' Any string the caller passes, even an empty one, counts as given, so the error
                ' goes to Retorno; only a caller omitting it gets the message box, and then only
                ' when Msg is not empty.
                If Retorno IsNot Nothing Then
                    Retorno = Msg
                ElseIf Msg = String.Empty Then

                Else
                    MsgBox(Msg)

                End If
            Catch ex As Exception

            End Try
        End If


    End Sub

    ''' <summary>
    ''' Sets StrM2003Localizacao, the change time and GlobalUtilizador on the header with that SSCC.
    ''' There is no Try, so errors reach the caller, and an unknown SSCC changes no row without
    ''' notice.
    ''' </summary>
    Public Sub AlteraLocalizacaoSSCC(ByVal SSCC As String, ByVal NovaLocalizacao As String)

        ' Altera a localização do SSCC

        Dim Conn1 As New SqlConnection(conecçao)
        Conn1.Open()
        Dim Comand1 As New SqlCommand
        Comand1.Connection = Conn1

        Dim Sql1 As String = "UPDATE dbo.USR_Solretor2_M2003_SSCC_Cab SET StrM2003Localizacao = '" & SqlTexto(NovaLocalizacao) & "',dtmM2003DataAlteracao = '" & Format(Now, "MM-dd-yyyy HH:mm:ss") & "', " &
       "strM2003UserAlteracao = '" & SqlTexto(GlobalUtilizador) & "' WHERE strM2003IA_00_SSCC = '" & SqlTexto(SSCC) & "'"

        Comand1.CommandText = Sql1

        Comand1.ExecuteNonQuery()

        Dim logelimina As Integer = Class_SolretorGlobais.InsereNoLog(True, Comand1.CommandText, False)

        Conn1.Close()

    End Sub

    ''' <summary>
    ''' Same steps as eleminaSSCC, but using alteraQtdStockSSCCDesperdicio and with no Try, so
    ''' database and e-mail errors reach the caller. Motivo goes into the alert e-mail; the user and
    ''' module into the log.
    ''' </summary>
    Public Sub eleminaSSCCDesperdicio(ByVal SSCC As String, ByVal GravaSAP As Boolean, Optional ByVal Motivo As String = "", Optional ByVal Utilizador As String = "", Optional ByVal modulo As String = "")

        ' eliminas a quantidade do sscc
        ' No desperdicio nao guardamos no SAP mas qdo for efectuada uma elctrofusao é que tem que ir desfazer.

        If GravaSAP = True Then alteraQtdStockSSCCDesperdicio(SSCC, 0, True, "") ' Eliminando o SSCC QtdSCCC = 0

        ' Same rule as in eleminaSSCC: the zeroing above never sets TemErro, so only an earlier
        ' ERP refusal on this instance skips the flag.
        If TemErro = False Then


            Dim Conn1 As New SqlConnection(conecçao)
            Conn1.Open()
            Dim Comand1 As New SqlCommand
            Comand1.Connection = Conn1

            Dim Sql1 As String = "UPDATE dbo.USR_Solretor2_M2003_SSCC_Cab SET bitM2003Eliminado = 'TRUE',dtmM2003DataAlteracao = '" & Format(Now, "MM-dd-yyyy HH:mm:ss") & "', " &
            "strM2003UserAlteracao = '" & SqlTexto(GlobalUtilizador) & "' WHERE strM2003IA_00_SSCC = '" & SqlTexto(SSCC) & "'"

            Comand1.CommandText = Sql1

            Comand1.ExecuteNonQuery()

            ' The log line starts with the module and user passed in; the row itself records
            ' GlobalUtilizador.
            Dim logelimina As Integer = Class_SolretorGlobais.InsereNoLog(True, modulo & " " & Utilizador & ": " & Comand1.CommandText, False)

            Conn1.Close()

            Dim Msg As String = String.Empty

            Dim dadosmail As New Obj_EnviaEmails.ConfMail
            Obj_EnviaEmails.CarregaDadosEnvioMails()
            Obj_EnviaEmails.CarregaDestinatariosMail()
            ' A sending error comes back in Msg and is shown in a message box; nothing is returned
            ' to the caller.
            Obj_EnviaEmails.EnviarMail(Mail_To, Mail_CC, Mail_BCC, "BeTrace - ALERTAS - Foi Eliminado o SSCC: " & SSCC, "ALERTA : Foi Eliminado por Desperdicio o SSCC: " & SSCC & vbNewLine & Motivo, "BE TRACE - ALERTA", Msg)
            If Msg = String.Empty Then

            Else
                MsgBox(Msg)

            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears the eliminated flag to NULL, not FALSE, because the queries here treat a pallet as
    ''' live only when bitM2003Eliminado IS NULL. The quantity is not restored, and with no Try
    ''' errors reach the caller.
    ''' </summary>
    Public Sub RecuperaSSCC(ByVal SSCC As String)

            Dim Conn1 As New SqlConnection(conecçao)
            Conn1.Open()
            Dim Comand1 As New SqlCommand
            Comand1.Connection = Conn1

            Dim Sql1 As String = "UPDATE dbo.USR_Solretor2_M2003_SSCC_Cab SET bitM2003Eliminado = NULL,dtmM2003DataAlteracao = '" & Format(Now, "MM-dd-yyyy HH:mm:ss") & "', " &
            "strM2003UserAlteracao = '" & SqlTexto(GlobalUtilizador) & "' WHERE strM2003IA_00_SSCC = '" & SqlTexto(SSCC) & "'"

            Comand1.CommandText = Sql1

            Comand1.ExecuteNonQuery()

            Dim logelimina As Integer = Class_SolretorGlobais.InsereNoLog(True, Comand1.CommandText, False)

            Conn1.Close()

    End Sub

    ''' <summary>
    ''' Undoes a pallet's lines: adds each line's quantity back to its origin pallet, then flags
    ''' every line of SsccCab as eliminated. Only the origin's fltM2003QtdActual rises; its unit
    ''' counts and strM2003IA_30_Quantidade stay as they are. Modulo (the caller's form) goes to
    ''' the log.
    ''' </summary>
    Public Sub eliminaLinhasSSCC(ByVal SsccCab As String, ByVal GravaSAP As Boolean, Optional ByVal Modulo As String = "")

        ' The lines are read on this connection while each origin is updated on a connection of
        ' its own, because a connection with an open SqlDataReader cannot run another command
        ' unless its connection string enables multiple active result sets.
        Dim ConnStock As New SqlConnection(Class_SolretorGlobais.conecçao)
        ConnStock.Open()
        'vai buscar as linhas

        FormSolretor0Principal.ToolStripProgressBar1.Value = 20
        Dim ComandStock As New SqlCommand("select StrM2003SSCCCab,strM2004SSCCOrigem,strM2004CodArtigo,strM2004Lote, qtd from USR_Solretor2SAP_View_ConsultaSSCCLin  where StrM2003SSCCCab = '" & SqlTexto(SsccCab) & "'", ConnStock)
        Dim ReaderStock As SqlDataReader = ComandStock.ExecuteReader()
        FormSolretor0Principal.ToolStripProgressBar1.Value = 30
        Dim j = 0
        Dim ArtigoStr As String = String.Empty
        Dim ArmazemStr As String = String.Empty
        Dim LoteStr As String = String.Empty

        Dim EtiEncontrada As Boolean = False

        Dim QtdLinha As Double

        ' Each line adds its quantity back to its origin: a line of 30 taken from an origin now at
        ' 70 brings it to 100, and lines sharing an origin each add their own amount.
        Do While ReaderStock.Read = True
            Dim SsccOrigem As String = ReaderStock("strM2004SSCCOrigem")
            ArtigoStr = ReaderStock("strM2004CodArtigo")
            LoteStr = ReaderStock("strM2004Lote")

            QtdLinha = ReaderStock("qtd")

            Dim ConnStockOrig As New SqlConnection(Class_SolretorGlobais.conecçao)
            ConnStockOrig.Open()
            Dim ComandStockOrig As New SqlCommand
            ComandStockOrig.Connection = ConnStockOrig
            ' The addition is done in SQL on the stored value, so it does not depend on any
            ' quantity read earlier.
            ComandStockOrig.CommandText = "UPDATE dbo.USR_Solretor2_M2003_SSCC_Cab SET fltM2003QtdActual = fltM2003QtdActual + " & DoubleToQuery(Math.Round(QtdLinha, 5)) & ",dtmM2003DataAlteracao = '" & Format(Now, "MM-dd-yyyy HH:mm:ss") & "', " &
               "strM2003UserAlteracao = '" & SqlTexto(GlobalUtilizador) & "' WHERE strM2003IA_00_SSCC = '" & SqlTexto(SsccOrigem) & "'"
            ' There is no Try: a failure stops the loop, origins restored so far stay restored,
            ' and no line is flagged.
            ComandStockOrig.ExecuteNonQuery()
            ConnStockOrig.Close()

            ' retorna o armazem 
            ProcuraArmSSCC(SsccOrigem, ArmazemStr)

            SsccOrigem = String.Empty
        Loop

        If GravaSAP = True Then

        End If

        ' The reader and its connection are closed only after the loop, since every pass reads
        ' from them.
        ReaderStock.Close()
        ConnStock.Close()

        Dim Conn_ As New SqlConnection(conecçao)
        Conn_.Open()

        Dim Comand_ As New SqlCommand
        Comand_.Connection = Conn_

        ' All lines of the header are flagged in one statement, after every origin has been
        ' restored.
        Dim Sql1 As String = "UPDATE dbo.USR_Solretor2_M2004_SSCC_Lin SET bitM2004Eliminado = 'TRUE',dtmM2004DataAlteracao = '" & Format(Now, "MM-dd-yyyy HH:mm:ss") & "', " &
                "strM2004UserAlteracao = '" & SqlTexto(GlobalUtilizador) & "' WHERE strM2003SSCCCab = '" & SqlTexto(SsccCab) & "'"

        Comand_.CommandText = Sql1

        Comand_.ExecuteNonQuery()

        Dim logelimina As Integer = Class_SolretorGlobais.InsereNoLog(True, Modulo & " " & Comand_.CommandText, False)


        Conn_.Close()


    End Sub
    ''' <summary>
    ''' The older four-argument form: the same change, never posted to SAP.
    ''' </summary>
    Public Sub alteraQtdStockSSCC(ByVal SSCC As String, ByVal QtdValida As Double, GravaNoSAP As Boolean, ByVal EtiDoc As String)
        ' The instance field modulo prefixes the log and GlobalUtilizador stands in for the user;
        ' GravaNoSAP is not passed on.
        alteraQtdStockSSCC(SSCC, QtdValida, "", False, EtiDoc, "", modulo, GlobalUtilizador, GlobalUtilizadorNome)
    End Sub

    ''' <summary>
    ''' QtdValida is the new absolute quantity, not an amount to subtract: stored 50 with QtdValida
    ''' 20 sets 20. Nothing is written when the pallet is missing, QtdValida is negative or equal to
    ''' the stored quantity. With GravaNoSAP the difference is first posted to SAP (goods issue when
    ''' lowering, goods receipt when raising) with reason idMotivo, series EtiDoc and the remarks
    ''' Motivo; if SAP refuses it, TemErro is set and the pallet is left as it was.
    ''' </summary>
    Public Sub alteraQtdStockSSCC(ByVal SSCC As String, ByVal QtdValida As Double, ByVal idMotivo As String, GravaNoSAP As Boolean, ByVal EtiDoc As String, ByVal Motivo As String, ByVal modulo As String, ByVal Utilizador As String, ByVal UtilizadorNome As String)

        ' obtem a quntidade inicial da palete
        ' Calcula a nova quantidade na palete

        Dim strLote As String = String.Empty
        Dim Qtd As Double
        Dim EmUnidades As Integer
        Dim Artigo As String = String.Empty
        Dim TemStock As Boolean = True
        Dim Armazem As String = String.Empty
        Try

            Dim Conn1 As New SqlConnection(conecçao)
            Conn1.Open()

            Dim Comand1 As New SqlCommand("SELECT strM2003IA_00_SSCC,strM2003IA_10_Lote,strCodArmazem,strM2003ArtigoCodigo,fltM2003QtdActual,intM2003QtdUnCx FROM dbo.USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = '" & SqlTexto(SSCC) & "'", Conn1)
            Dim reader1 As SqlDataReader = Comand1.ExecuteReader()
            ' Only the first row is used; each field below has its own Try, so a NULL column
            ' leaves just that variable at its default.
            reader1.Read()

            Try
                strLote = reader1("strM2003IA_10_Lote")
            Catch ex As Exception

            End Try

            Try
                Armazem = reader1("strCodArmazem")
            Catch ex As Exception

            End Try
            Try
                ' If the pallet is missing, Artigo stays empty and the check below leaves without
                ' writing.
                Qtd = Math.Round(reader1("fltM2003QtdActual"), 5)
            Catch ex As Exception

            End Try
            Try
                EmUnidades = reader1("intM2003QtdUnCx")
            Catch ex As Exception
            End Try
            Try
                Artigo = reader1("strM2003ArtigoCodigo")
            Catch ex As Exception
            End Try


            reader1.Close()
            Conn1.Close()

        Catch ex As Exception

        End Try



        Dim NovaQtd As Double
        ' Positive when lowering: stored 50 with QtdValida 20 gives 30 to issue; stored 20 with
        ' QtdValida 50 gives −30, a receipt of 30.
        NovaQtd = Qtd - QtdValida

        Dim QtdEmUnidades As Integer

        ' Units come from the new absolute quantity, e.g. 20 × 12 per box = 240; the Double result
        ' is rounded half to even into the Integer.
        QtdEmUnidades = QtdValida * EmUnidades

        ' Or evaluates all three tests; this exit leaves TemErro untouched, so TemErro alone
        ' cannot tell the caller whether anything was written.
        If Artigo = "" Or QtdValida < 0 Or NovaQtd = 0 Then
            TemStock = False
            Exit Sub
        End If

        Dim ErroSAP As Boolean = False
        If GravaNoSAP = True Then
            Dim DocERP As String = String.Empty
            ' The first argument is True only when raising; the ERP gets the positive size of the
            ' difference, the lot and warehouse as read and the series upper-cased, and its error
            ' text lands in StrErro.
            ErroSAP = Not New Obj_SolretorERP().MovimentoStockERP(NovaQtd < 0, Artigo, strLote, Armazem, Math.Abs(NovaQtd), Motivo, UCase(EtiDoc), DocERP, StrErro, idMotivo, Utilizador)
            If ErroSAP Then
                ' TemErro is set here and nothing in this method clears it, so later calls on the
                ' instance still see it.
                TemErro = True
                MsgBox("Erro ao gravar no SAP: " & StrErro, MsgBoxStyle.Critical, "SAP")
            End If
        End If
        ' With no ERP posting requested, ErroSAP stays False and the write goes ahead.
        If ErroSAP = False Then

            Dim Conn1 As New SqlConnection(conecçao)
            Conn1.Open()
            Dim Comand1 As New SqlCommand
            Comand1.Connection = Conn1


            ' Only the rounded quantity goes through DoubleToQuery; the text column gets QtdValida
            ' as plain text, and both unit columns get the integer unit count.
            Dim Sql1 As String = "UPDATE dbo.USR_Solretor2_M2003_SSCC_Cab SET fltM2003QtdActual = " & DoubleToQuery(Math.Round(QtdValida, 5)) &
                ",intM2003QtdEmUnidades = " & QtdEmUnidades &
                ",strM2003IA_30_Quantidade = '" & QtdValida &
                "',strM2003IA_37_QtdNumeroUnidades = " & QtdEmUnidades &
                ",dtmM2003DataAlteracao = '" & Format(Now, "MM-dd-yyyy HH:mm:ss") & "', " &
                "strM2003UserAlteracao = '" & SqlTexto(GlobalUtilizador) & "' WHERE strM2003IA_00_SSCC = '" & SqlTexto(SSCC) & "'"

            Comand1.CommandText = Sql1

            Comand1.ExecuteNonQuery()

            Dim logelimina As Integer = Class_SolretorGlobais.InsereNoLog(True, modulo & ": " & Comand1.CommandText, False)

            Conn1.Close()

        End If

        If ErroSAP = True Then TemStock = False Else TemStock = True

    End Sub

    ''' <summary>
    ''' Quantity reserved on the pallets of the article and lot that are not eliminated (0 when
    ''' there is none).
    ''' </summary>
    Public Sub ConsultaStockAExpedir(ByVal CodArtigo As String, ByVal Lote As String, ByRef StockAExpedir As Double)
        Using con As New SqlConnection(conecçao)
            con.Open()
            ' SUM over no matching rows returns one NULL, hence the DBNull test below that gives
            ' 0.
            Dim cmd As New SqlCommand("SELECT SUM(fltM2003QtdReservada) FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003ArtigoCodigo = @artigo AND strM2003IA_10_Lote = @lote AND bitM2003Eliminado IS NULL", con)
            cmd.Parameters.AddWithValue("@artigo", If(CodArtigo, ""))
            cmd.Parameters.AddWithValue("@lote", If(Lote, ""))
            Dim v As Object = cmd.ExecuteScalar()
            StockAExpedir = If(v Is Nothing OrElse IsDBNull(v), 0, v)
        End Using
    End Sub

    ''' <summary>
    ''' Stock reconciliation on Be-Trace: the pallet takes the counted quantity Qtd, up or down.
    ''' The ERP side is posted by the screen's own ERP adjustment, so nothing goes to SAP here.
    ''' TemErro is set when the change is refused (see AcertaQtdSSCC).
    ''' </summary>
    Public Sub AcertosStockSSCC(ByVal SSCC As String, ByVal Qtd As Double, ByVal GravaSAP As Boolean, ByVal EtiDoc As String, ByVal DescMov As String)
        ' Sentido 0 accepts any count of zero or more; the article, lot and warehouse outputs go
        ' to temporaries and are dropped.
        TemErro = Not AcertaQtdSSCC(SSCC, Qtd, 0, DescMov, "", "", "")
    End Sub

    ''' <summary>
    ''' Lowers the pallet to Qtd; FlagCorrecao comes back True, and nothing is written, when Qtd is
    ''' above the pallet's quantity or negative, or the pallet is missing or eliminated. The
    ''' pallet's article, lot and warehouse come back for the ERP document.
    ''' </summary>
    Public Sub AlteraQtdStockSSCCByAcertosNegativos(ByVal SSCC As String, ByVal Qtd As Double, ByRef Artigo As String, ByRef Lote As String, ByRef FlagCorrecao As Boolean, ByRef Armazem As String)
        ' Sentido −1 refuses any Qtd above the current quantity; the description prefixes the log
        ' line.
        FlagCorrecao = Not AcertaQtdSSCC(SSCC, Qtd, -1, "Acerto negativo", Artigo, Lote, Armazem)
    End Sub

    ''' <summary>
    ''' Raises the pallet to Qtd; same results as AlteraQtdStockSSCCByAcertosNegativos, refused
    ''' when Qtd is below the pallet's quantity.
    ''' </summary>
    Public Sub AlteraQtdStockSSCCByAcertosPositivos(ByVal SSCC As String, ByVal Qtd As Double, ByRef Artigo As String, ByRef Lote As String, ByRef FlagCorrecao As Boolean, ByRef Armazem As String)
        ' Sentido 1 refuses any Qtd below the current quantity; an equal Qtd is accepted and
        ' written again.
        FlagCorrecao = Not AcertaQtdSSCC(SSCC, Qtd, 1, "Acerto positivo", Artigo, Lote, Armazem)
    End Sub

    ''' <summary>
    ''' Sets both quantity columns, the GS1 quantity and the units of a pallet that is not
    ''' eliminated to Qtd. Sentido -1 allows only lowering, 1 only raising, 0 both; a negative Qtd
    ''' is never written. Returns False when nothing was written.
    ''' </summary>
    Private Function AcertaQtdSSCC(ByVal SSCC As String, ByVal Qtd As Double, ByVal Sentido As Integer, ByVal Descricao As String, ByRef Artigo As String, ByRef Lote As String, ByRef Armazem As String) As Boolean
        Dim Actual As Double, UnCx As Integer
        Using con As New SqlConnection(conecçao)
            con.Open()
            ' Only a live pallet (bitM2003Eliminado IS NULL) is read, so an eliminated one is
            ' treated as missing.
            Dim cmd As New SqlCommand("SELECT strM2003ArtigoCodigo, strM2003IA_10_Lote, strCodArmazem, fltM2003QtdActual, intM2003QtdUnCx FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @sscc AND bitM2003Eliminado IS NULL", con)
            cmd.Parameters.AddWithValue("@sscc", If(SSCC, ""))
            Using rd As SqlDataReader = cmd.ExecuteReader()
                ' Returning inside the Using blocks still closes both the reader and the
                ' connection.
                If Not rd.Read() Then Return False
                ' The outputs are filled before the direction check, so a refused change still
                ' returns the pallet's article, lot and warehouse; ToString turns NULL into empty
                ' text.
                Artigo = rd("strM2003ArtigoCodigo").ToString : Lote = rd("strM2003IA_10_Lote").ToString : Armazem = rd("strCodArmazem").ToString
                If Not IsDBNull(rd("fltM2003QtdActual")) Then Actual = rd("fltM2003QtdActual")
                If Not IsDBNull(rd("intM2003QtdUnCx")) Then UnCx = rd("intM2003QtdUnCx")
            End Using
            ' Sentido times the change must not be negative: current 40, Qtd 25 and Sentido −1
            ' give −1 × (25 − 40) = 15, accepted; Sentido 1 gives −15, refused. With Sentido 0 the
            ' product is 0, so only a negative Qtd is refused.
            If Qtd < 0 Or Sentido * (Qtd - Actual) < 0 Then Return False
            cmd = New SqlCommand("UPDATE USR_Solretor2_M2003_SSCC_Cab SET fltM2003QtdActual = @qtd, fltM2003QuantidadeActual = @qtd, strM2003IA_30_Quantidade = @texto, intM2003QtdEmUnidades = @un, " &
                                 "strM2003IA_37_QtdNumeroUnidades = @un, dtmM2003DataAlteracao = @data, strM2003UserAlteracao = @user WHERE strM2003IA_00_SSCC = @sscc", con)
            cmd.Parameters.AddWithValue("@qtd", Math.Round(Qtd, 5))
            cmd.Parameters.AddWithValue("@texto", CStr(Math.Round(Qtd, 5)))
            ' Units are Qtd times the box size, rounded half to even, e.g. 25 × 12 = 300; a NULL
            ' box size gives 0.
            cmd.Parameters.AddWithValue("@un", CInt(Qtd * UnCx))
            cmd.Parameters.AddWithValue("@data", Now)
            cmd.Parameters.AddWithValue("@user", GlobalUtilizador)
            cmd.Parameters.AddWithValue("@sscc", SSCC)
            cmd.ExecuteNonQuery()
        End Using
        ' Logged after the connection is closed, as old -> new, e.g. 40 -> 25.
        Class_SolretorGlobais.InsereNoLog(True, Descricao & " - SSCC " & SSCC & ": " & Actual & " -> " & Qtd, False)
        Return True
    End Function

    ''' <summary>
    ''' Creates a pallet from stock entered by hand, inside the caller's transaction: the header is
    ''' inserted with the values given (NovoSSCC's, plus the warehouse, the lot's expiry and the
    ''' production fields), then numbered as NovoSSCC does ("3", CodPaisEAN, CodRegCodipor, the id
    ''' in 9 digits, check digit), the number coming back in strM2003IA_00_SSCC. Errors reach the
    ''' caller, which rolls the transaction back.
    ''' </summary>
    Public Sub NovoSSCCInsercaoStock(ByVal strM2003ArtigoCodigo As String, ByVal strM2003ArtigoDescricao As String, ByVal intM2003ArtigoId As Integer,
                        ByVal dtmM2003DataMovimento As String, ByRef strM2003IA_00_SSCC As String, ByVal strM2003IA_01_GTIN As String,
                        ByVal strM2003IA_02_EAN As String, ByVal strM2003IA_03_ As String, ByVal strM2003IA_04_ As String,
                        ByVal strM2003IA_10_Lote As String, ByVal strM2003IA_11_DataProducao As String, ByVal strM2003IA_13_DataEmbalagem As String,
                        ByVal strM2003IA_14_ As String, ByVal strM2003IA_15_DataMinimaValidade As String, ByVal strM2003IA_16_ As String,
                        ByVal strM2003IA_17_DataMaximaValidade As String, ByVal strM2003IA_18_ As String, ByVal strM2003IA_19_ As String,
                        ByVal strM2003IA_20_VarianteDoProduto As String, ByVal strM2003IA_21_NumeroSerie As String, ByVal strM2003IA_22_HIBCC As String,
                        ByVal strM2003IA_30_Quantidade As String, ByVal strM2003IA_31_ As String, ByVal strM2003IA_32_ As String,
                        ByVal strM2003IA_33_ As String, ByVal strM2003IA_34_ As String, ByVal strM2003IA_35_ As String, ByVal strM2003IA_36_ As String,
                        ByVal strM2003IA_37_QtdNumeroUnidades As String, ByVal strM2003IA_41_ As String, ByVal strM2003IA_400_NumRequesicao As String, ByVal strM2003IA_401_NumConsignacao As String,
                        ByVal strM2003IA_402_NumEncomenda As String, ByVal strM2003IA_403_CodRota As String, ByVal strM2003IA_422_PaisOrigem As String,
                        ByVal strM2003Modulo As String, ByVal fltM2003QuantidadeInicial As Double, ByVal fltM2003QtdReservada As Double, ByVal fltM2003QtdActual As Double,
                        ByVal intM2003QtdEmUnidades As Integer, ByVal intM2003QtdUnCx As Integer, ByVal strCodArmazem As String, ByVal intM2003CodLocalizacaoArmazem As Integer,
                        ByVal intM2003CodTipoMovimento As Integer, ByVal fltM2003Peso As Double, ByVal dtmM2003DataRegisto As String, ByVal strM2003User As String,
                        ByVal ContemLinhasSSCC As Boolean, ByVal strM2003LinhaProducao As String, ByVal strM2003TipoSSCC As String, ByVal strM2003EstadoSSCC As String,
                        ByVal strM2003Natureza As String, ByVal bitM2003SSCCMisto As Boolean, ByVal IntNumPalete As String, ByVal StrCodLocalizacao As String,
                        ByVal dtmM2003ValidadeLote As String, ByVal Categoria As String, ByVal Classe As String, ByVal DestinoId As Integer, ByVal maquina As Integer,
                        ByVal linhaProducao_Maquina As Integer, ByVal tipoProduto As Integer, ByVal intTipoOvo As Integer, ByVal intPavilhao As Integer,
                        ByVal dtm_DataPostura As String, ByVal intProdutor As Integer, ByVal intLoteId As Integer, ByVal Caixa As String, ByVal Base As String,
                        ByVal con As SqlConnection, ByVal trans As SqlTransaction)

        ' Colunas and Valores are paired by index and must keep the same length and order; each
        ' value becomes the parameter @p followed by its index.
        Dim Colunas() As String = {"strM2003ArtigoCodigo", "strM2003ArtigoDescricao", "intM2003ArtigoId", "dtmM2003DataMovimento", "strM2003IA_00_SSCC", "strM2003IA_01_GTIN", "strM2003IA_02_EAN",
            "strM2003IA_03_", "strM2003IA_04_", "strM2003IA_10_Lote", "strM2003IA_11_DataProducao", "strM2003IA_13_DataEmbalagem", "strM2003IA_14_", "strM2003IA_15_DataMinimaValidade",
            "strM2003IA_16_", "strM2003IA_17_DataMaximaValidade", "strM2003IA_18_", "strM2003IA_19_", "strM2003IA_20_VarianteDoProduto", "strM2003IA_21_NumeroSerie", "strM2003IA_22_HIBCC",
            "strM2003IA_30_Quantidade", "strM2003IA_31_", "strM2003IA_32_", "strM2003IA_33_", "strM2003IA_34_", "strM2003IA_35_", "strM2003IA_36_", "strM2003IA_37_QtdNumeroUnidades",
            "strM2003IA_41_", "strM2003IA_400_NumRequesicao", "strM2003IA_401_NumConsignacao", "strM2003IA_402_NumEncomenda", "strM2003IA_403_CodRota", "strM2003IA_422_PaisOrigem",
            "strM2003Modulo", "fltM2003QuantidadeInicial", "fltM2003QtdReservada", "fltM2003QtdActual", "fltM2003QuantidadeActual", "intM2003QtdEmUnidades", "intM2003QtdUnCx", "strCodArmazem",
            "intM2003CodLocalizacaoArmazem", "intM2003CodTipoMovimento", "fltM2003Peso", "dtmM2003DataRegisto", "strM2003User", "strM2003LinhaProducao", "strM2003TipoPalete",
            "strM2003EstadoPalete", "strM2003Natureza", "bitM2003SSCCMisto", "intM2003DocEntrySAP", "StrM2003Localizacao", "dtmM2003DataHoraEntArmazem", "dtmM2003ValidadeLote",
            "Categoria", "Classe", "DestinoId", "maquina", "linhaProducao_Maquina", "tipoProduto", "intTipoOvo", "intPavilhao", "dtm_DataPostura", "intProdutor", "intLoteId", "Caixa", "Base"}
        ' The current quantity is given twice, for fltM2003QtdActual and fltM2003QuantidadeActual.
        ' Date texts go through DataSql, so one it cannot parse is stored as NULL; the entry time
        ' is Now; the SSCC given is inserted as it is and replaced below.
        Dim Valores() As Object = {strM2003ArtigoCodigo, strM2003ArtigoDescricao, intM2003ArtigoId, DataSql(dtmM2003DataMovimento), strM2003IA_00_SSCC, strM2003IA_01_GTIN, strM2003IA_02_EAN,
            strM2003IA_03_, strM2003IA_04_, UCase(strM2003IA_10_Lote), strM2003IA_11_DataProducao, strM2003IA_13_DataEmbalagem, strM2003IA_14_, strM2003IA_15_DataMinimaValidade,
            strM2003IA_16_, strM2003IA_17_DataMaximaValidade, strM2003IA_18_, strM2003IA_19_, strM2003IA_20_VarianteDoProduto, strM2003IA_21_NumeroSerie, strM2003IA_22_HIBCC,
            strM2003IA_30_Quantidade, strM2003IA_31_, strM2003IA_32_, strM2003IA_33_, strM2003IA_34_, strM2003IA_35_, strM2003IA_36_, strM2003IA_37_QtdNumeroUnidades,
            strM2003IA_41_, strM2003IA_400_NumRequesicao, strM2003IA_401_NumConsignacao, strM2003IA_402_NumEncomenda, strM2003IA_403_CodRota, strM2003IA_422_PaisOrigem,
            strM2003Modulo, Math.Round(fltM2003QuantidadeInicial, 5), Math.Round(fltM2003QtdReservada, 5), Math.Round(fltM2003QtdActual, 5), Math.Round(fltM2003QtdActual, 5), intM2003QtdEmUnidades, intM2003QtdUnCx, strCodArmazem,
            intM2003CodLocalizacaoArmazem, intM2003CodTipoMovimento, fltM2003Peso, DataSql(dtmM2003DataRegisto), strM2003User, strM2003LinhaProducao, strM2003TipoSSCC,
            strM2003EstadoSSCC, strM2003Natureza, bitM2003SSCCMisto, IntNumPalete, StrCodLocalizacao, Now, DataSql(dtmM2003ValidadeLote),
            Categoria, Classe, DestinoId, maquina, linhaProducao_Maquina, tipoProduto, intTipoOvo, intPavilhao, DataSql(dtm_DataPostura), intProdutor, intLoteId, Caixa, Base}
        ' The command runs on the caller's connection and transaction; nothing here opens, commits
        ' or closes them.
        Dim Cmd As New SqlCommand("", con, trans)
        For i As Integer = 0 To Colunas.Length - 1
            ' Nothing becomes empty text, but DBNull.Value from DataSql is not Nothing and stays
            ' NULL.
            Cmd.Parameters.AddWithValue("@p" & i, If(Valores(i), ""))
        Next
        ' String.Join over the index range gives "0,@p1,@p2,…", which after the leading "@p" reads
        ' "@p0,@p1,@p2,…". SCOPE_IDENTITY() in the same batch returns the id of this insert.
        Cmd.CommandText = "INSERT INTO USR_Solretor2_M2003_SSCC_Cab (" & String.Join(",", Colunas) & ") VALUES (@p" & String.Join(",@p", Enumerable.Range(0, Colunas.Length)) & "); SELECT SCOPE_IDENTITY()"
        ' The identity comes back as a decimal, which CInt converts to the header id.
        Dim IdSSCC As Integer = CInt(Cmd.ExecuteScalar())

        ' Format pads the id to 9 digits, e.g. 4521 becomes 000004521, the same text NovoSSCC's
        ' loop produces.
        Dim TextCheckDiditSSCC As String = "3" & CodPaisEAN & CodRegCodipor & Format(IdSSCC, "000000000")
        Dim Digito As Integer
        calculaCheckDiditSSCC(TextCheckDiditSSCC, Digito)
        strM2003IA_00_SSCC = TextCheckDiditSSCC & Digito

        ' Runs in the same transaction, so the number and the header commit or roll back together.
        Cmd = New SqlCommand("UPDATE USR_Solretor2_M2003_SSCC_Cab SET strM2003IA_00_SSCC = @sscc WHERE intM2003IdCabSSCC = @id", con, trans)
        Cmd.Parameters.AddWithValue("@sscc", strM2003IA_00_SSCC)
        Cmd.Parameters.AddWithValue("@id", IdSSCC)
        Cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' A date written as text by the screens ("MM-dd-yyyy HH:mm:ss" or "yyyy-MM-dd") as a Date;
    ''' NULL when empty or in another form.
    ''' </summary>
    Private Shared Function DataSql(ByVal Texto As String) As Object
        Dim d As Date
        ' Text matching neither pattern exactly, including Nothing or empty text, makes
        ' TryParseExact fail and the result NULL. The invariant culture keeps the parse the same
        ' on every machine.
        If Date.TryParseExact(Texto, {"MM-dd-yyyy HH:mm:ss", "yyyy-MM-dd"}, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
        Return DBNull.Value
    End Function
    ''' <summary>
    ''' alteraQtdStockSSCC for the handheld terminals; flag tells whether the quantity was written.
    ''' </summary>
    Public Sub alteraQtdStockSSCC_X64(ByVal SSCC As String, ByVal QtdValida As Double, GravaNoSAP As Boolean, ByVal EtiDoc As String, ByRef flag As Boolean)
        Dim Qtd As Double
        Dim Conn1 As New SqlConnection(conecçao)
        Conn1.Open()
        ' The connection opens outside the Try, so a failure to open reaches the caller.
        Dim Comand1 As New SqlCommand("SELECT fltM2003QtdActual FROM dbo.USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = @sscc", Conn1)
        Comand1.Parameters.AddWithValue("@sscc", If(SSCC, ""))
        Try
            ' With no row ExecuteScalar returns Nothing, which CDbl turns into 0; a NULL quantity
            ' makes CDbl throw, and Qtd also stays 0.
            Qtd = Math.Round(CDbl(Comand1.ExecuteScalar()), 5)
        Catch ex As Exception
        End Try
        Conn1.Close()
        ' flag is True only for a strictly lower quantity: stored 10 with QtdValida 4 gives True,
        ' QtdValida 10 gives False, and a missing pallet, read as 0, gives False for any QtdValida
        ' of 0 or more.
        flag = Qtd - QtdValida > 0
        ' The four-argument form is called, so nothing is posted to the ERP whatever GravaNoSAP
        ' says. That form can still skip the write, e.g. when the pallet has no article, while
        ' flag stays True.
        If flag Then alteraQtdStockSSCC(SSCC, QtdValida, GravaNoSAP, EtiDoc)
    End Sub

    ''' <summary>
    ''' Same reads and writes as the older alteraQtdStockSSCC: only a lower quantity is written.
    ''' </summary>
    Public Sub alteraQtdStockSSCCDesperdicio(ByVal SSCC As String, ByVal QtdValida As Double, GravaNoSAP As Boolean, ByVal EtiDoc As String)

        ' obtem a quntidade inicial da palete
        ' Calcula a nova quantidade na palete

        Dim strLote As String = String.Empty
        Dim Qtd As Double
        Dim EmUnidades As Integer
        Dim Artigo As String = String.Empty
        Dim TemStock As Boolean = True
        Dim Armazem As String = String.Empty
        Try

            Dim Conn1 As New SqlConnection(conecçao)
            Conn1.Open()

            Dim Comand1 As New SqlCommand("SELECT strM2003IA_00_SSCC,strM2003IA_10_Lote,strCodArmazem,strM2003ArtigoCodigo,fltM2003QtdActual,intM2003QtdUnCx FROM dbo.USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = '" & SqlTexto(SSCC) & "'", Conn1)
            Dim reader1 As SqlDataReader = Comand1.ExecuteReader()
            reader1.Read()

            Try
                strLote = reader1("strM2003IA_10_Lote")
            Catch ex As Exception

            End Try

            Try
                Armazem = reader1("strCodArmazem")
            Catch ex As Exception

            End Try
            Try
                Qtd = Math.Round(reader1("fltM2003QtdActual"), 5)
            Catch ex As Exception

            End Try
            Try
                EmUnidades = reader1("intM2003QtdUnCx")
            Catch ex As Exception
            End Try
            Try
                Artigo = reader1("strM2003ArtigoCodigo")
            Catch ex As Exception
            End Try


            reader1.Close()
            Conn1.Close()

        Catch ex As Exception

        End Try



        Dim NovaQtd As Double
        ' Positive when the new quantity is lower: stored 10 with QtdValida 0 gives 10, and the
        ' pallet is set to 0.
        NovaQtd = Qtd - QtdValida

        Dim QtdEmUnidades As Integer

        QtdEmUnidades = QtdValida * EmUnidades

        ' Only a strict lowering is written; an equal or higher QtdValida, or a missing pallet
        ' read as 0 with QtdValida of 0 or more, ends here.
        If NovaQtd > 0 Then ' Se não existir stock será negativo será necessário alertar
        Else
            TemStock = False
            Exit Sub
        End If

        Dim ErroSAP As Boolean = False
        If ErroSAP = False Then

            Dim Conn1 As New SqlConnection(conecçao)
            Conn1.Open()
            Dim Comand1 As New SqlCommand
            Comand1.Connection = Conn1


            Dim Sql1 As String = "UPDATE dbo.USR_Solretor2_M2003_SSCC_Cab SET fltM2003QtdActual = " & DoubleToQuery(Math.Round(QtdValida, 5)) &
                ",intM2003QtdEmUnidades = " & QtdEmUnidades &
                ",strM2003IA_30_Quantidade = '" & QtdValida &
                "',strM2003IA_37_QtdNumeroUnidades = " & QtdEmUnidades &
                ",dtmM2003DataAlteracao = '" & Format(Now, "MM-dd-yyyy HH:mm:ss") & "', " &
                "strM2003UserAlteracao = '" & SqlTexto(GlobalUtilizador) & "' WHERE strM2003IA_00_SSCC = '" & SqlTexto(SSCC) & "'"

            Comand1.CommandText = Sql1

            Comand1.ExecuteNonQuery()

            Dim logelimina As Integer = Class_SolretorGlobais.InsereNoLog(True, Comand1.CommandText, False)

            Conn1.Close()

        End If

        If ErroSAP = True Then TemStock = False Else TemStock = True

    End Sub


    ''' <summary>
    ''' Returns the pallet's warehouse in Armazem. When the SSCC is missing, the column is NULL or
    ''' anything fails, Armazem keeps the caller's value and no error is raised.
    ''' </summary>
    Public Sub ProcuraArmSSCC(ByVal SSCC As String, ByRef Armazem As String)


        Try
            Dim Conn1 As New SqlConnection(conecçao)
            Conn1.Open()

            Dim Comand1 As New SqlCommand("SELECT strM2003IA_00_SSCC,strCodArmazem FROM dbo.USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = '" & SqlTexto(SSCC) & "'", Conn1)
            Dim reader1 As SqlDataReader = Comand1.ExecuteReader()
            reader1.Read()

            Try
                Armazem = reader1("strCodArmazem")
            Catch ex As Exception

            End Try

            reader1.Close()
            Conn1.Close()

        Catch ex As Exception

        End Try

    End Sub

    ' A command on the caller's connection and transaction, or on a new open connection of its own.
    Private Function Comando(ByVal Sql As String, ByVal Ligacao As SqlConnection, ByVal Transacao As SqlTransaction) As SqlCommand
        ' Without a caller connection a new one is opened for the command, and the calling methods
        ' close it through its Connection when they passed none. A transaction given without its
        ' connection ends up on the new connection, which SqlCommand rejects when the command
        ' runs.
        If Ligacao Is Nothing Then
            Ligacao = New SqlConnection(conecçao)
            Ligacao.Open()
        End If
        Return New SqlCommand(Sql, Ligacao, Transacao)
    End Function

    ''' <summary>
    ''' Production weighing's form of NovoSSCC: the new header's id comes back first, and the
    ''' pallet's warehouse comes where the pallet number was.
    ''' </summary>
    Public Sub NovoSSCC(ByRef IdSSCC As Integer, ByRef Codigo As String, ByRef Descricao As String, ByRef ArtigoId As Integer, ByRef DataMovimento As String, ByRef SSCC As String,
                        GTIN As String, EAN As String, Ia03 As String, Ia04 As String, Lote As String, Ia11 As String, Ia13 As String, Ia14 As String, Ia15 As String, Ia16 As String,
                        Ia17 As String, Ia18 As String, Ia19 As String, Ia20 As String, Ia21 As String, Ia22 As String, Ia30 As String, Ia31 As String, Ia32 As String, Ia33 As String,
                        Ia34 As String, Ia35 As String, Ia36 As String, Ia37 As String, Ia41 As String, Ia400 As String, Ia401 As String, Ia402 As String, Ia403 As String, Ia422 As String,
                        Modulo As String, QtdInicial As Double, QtdReservada As Double, QtdActual As Double, QtdEmUnidades As Integer, QtdUnCx As Integer, CodLocalArm As Integer,
                        CodTipoMovimento As Integer, Peso As Double, DataRegisto As String, User As String, ContemLinhas As Boolean, LinhaProducao As String, TipoSSCC As String,
                        EstadoSSCC As String, Natureza As String, SSCCMisto As Boolean, Armazem As String, Localizacao As String)
        ' The weight passes through unchanged and the pallet number is "0". With no connection or
        ' transaction each step opens its own, and failures are alerted rather than thrown. IdSSCC
        ' is handed on as IdSSCCNovo and so returns the new header's id.
        NovoSSCC(Codigo, Descricao, ArtigoId, DataMovimento, SSCC, GTIN, EAN, Ia03, Ia04, Lote, Ia11, Ia13, Ia14, Ia15, Ia16, Ia17, Ia18, Ia19, Ia20, Ia21, Ia22, Ia30, Ia31, Ia32, Ia33,
                 Ia34, Ia35, Ia36, Ia37, Ia41, Ia400, Ia401, Ia402, Ia403, Ia422, Modulo, QtdInicial, QtdReservada, QtdActual, QtdEmUnidades, QtdUnCx, CodLocalArm, CodTipoMovimento,
                 Peso, DataRegisto, User, ContemLinhas, LinhaProducao, TipoSSCC, EstadoSSCC, Natureza, SSCCMisto, "0", Localizacao, Nothing, Nothing, Armazem, IdSSCC)
    End Sub

    ''' <summary>
    ''' Receipt's form of NovoSSCC (the sorting screen's NovoSSCC1 shape): the warehouse after the
    ''' current quantity and the caller's connection and transaction at the end. The sorting fields
    ''' (category to base) are NovoSSCC1's and are not kept here; the pallet number column is a
    ''' number, so text that is not one counts as 0.
    ''' </summary>
    Public Sub NovoSSCC(ByRef Codigo As String, ByRef Descricao As String, ByRef ArtigoId As Integer, ByRef DataMovimento As String, ByRef SSCC As String,
                        GTIN As String, EAN As String, Ia03 As String, Ia04 As String, Lote As String, Ia11 As String, Ia13 As String, Ia14 As String, Ia15 As String, Ia16 As String,
                        Ia17 As String, Ia18 As String, Ia19 As String, Ia20 As String, Ia21 As String, Ia22 As String, Ia30 As String, Ia31 As String, Ia32 As String, Ia33 As String,
                        Ia34 As String, Ia35 As String, Ia36 As String, Ia37 As String, Ia41 As String, Ia400 As String, Ia401 As String, Ia402 As String, Ia403 As String, Ia422 As String,
                        Modulo As String, QtdInicial As Double, QtdReservada As Double, QtdActual As Double, Armazem As String, QtdEmUnidades As Integer, QtdUnCx As Integer,
                        CodLocalArm As Integer, CodTipoMovimento As Integer, Peso As Double, DataRegisto As String, User As String, ContemLinhas As Boolean, LinhaProducao As String,
                        TipoSSCC As String, EstadoSSCC As String, Natureza As String, SSCCMisto As Boolean, NumPalete As String, Localizacao As String,
                        Categoria As String, Classe As String, Destino As Integer, Maquina As Integer, LinhaMaquina As Integer, TipoProducao As Integer, TipoOvo As Integer,
                        Pavilhao As Integer, DataCriacao As String, Produtor As Integer, LoteId As Integer, Caixa As String, Base As String, Ligacao As SqlConnection, Transacao As SqlTransaction)
        ' Val keeps only the pallet number's leading number, e.g. "12A" becomes "12" and "A12"
        ' becomes "0". Armazem is passed as StrCodArmazem, so NovoSSCC's second update stores it
        ' in the same transaction.
        NovoSSCC(Codigo, Descricao, ArtigoId, DataMovimento, SSCC, GTIN, EAN, Ia03, Ia04, Lote, Ia11, Ia13, Ia14, Ia15, Ia16, Ia17, Ia18, Ia19, Ia20, Ia21, Ia22, Ia30, Ia31, Ia32, Ia33,
                 Ia34, Ia35, Ia36, Ia37, Ia41, Ia400, Ia401, Ia402, Ia403, Ia422, Modulo, QtdInicial, QtdReservada, QtdActual, QtdEmUnidades, QtdUnCx, CodLocalArm, CodTipoMovimento,
                 Peso, DataRegisto, User, ContemLinhas, LinhaProducao, TipoSSCC, EstadoSSCC, Natureza, SSCCMisto, CStr(Val(NumPalete)), Localizacao, Ligacao, Transacao, Armazem)
    End Sub

    ''' <summary>
    ''' Production weighing's form of NovoSSCCLin: the user's name and the module come with the line
    ''' (the line keeps only the user's code); bitError comes back True when the line was not
    ''' written, as when the origin pallet holds less than the quantity.
    ''' </summary>
    Public Sub NovoSSCCLin(ByRef IdLin As Integer, ByRef IdCab As Integer, ByVal SSCC As String, ByRef NumItem As Integer, ByVal Origem As String, ByVal CodArtigo As String,
                           ByVal ArtigoId As Integer, ByVal Lote As String, ByVal Qtd As Double, ByVal Data As String, ByVal User As String, ByVal UserNome As String,
                           ByVal NumLinha As Integer, ByVal Modulo As String, ByRef bitError As Boolean)
        ' A line cannot take more than its origin pallet holds: nothing is written and bitError
        ' tells the caller.
        Using con As New SqlConnection(conecçao)
            con.Open()
            Dim cmd As New SqlCommand("SELECT fltM2003QtdActual FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @sscc", con)
            cmd.Parameters.AddWithValue("@sscc", If(Origem, ""))
            Dim v As Object = cmd.ExecuteScalar()
            ' No origin row gives Nothing and a NULL quantity gives DBNull; both count as failure.
            ' Quantities are compared at 5 decimals, so an origin of 10 and a Qtd of 10.000001
            ' round to the same value and the line is allowed.
            bitError = v Is Nothing OrElse IsDBNull(v) OrElse Math.Round(CDbl(v), 5) < Math.Round(Qtd, 5)
        End Using
        If bitError Then Exit Sub
        ' Called without connection or transaction, so each step of the line uses its own
        ' connection; bitError is passed on and set again if the insert fails.
        NovoSSCCLin(IdLin, IdCab, SSCC, NumItem, Origem, CodArtigo, ArtigoId, Lote, Qtd, Data, User, NumLinha, Nothing, Nothing, bitError)
    End Sub

    ''' <summary>
    ''' Numbers again header IdSSCC when NovoSSCC could not: the number is built from the id as
    ''' NovoSSCC builds it and comes back in SSCC. SqlErr says why when it cannot be done.
    ''' </summary>
    Public Sub RecriaSSCC(ByRef IdSSCC As Integer, ByRef SSCC As String, ByRef SqlErr As String)
        ' Id 0 is refused before anything is built. SqlErr is written only on failure, so callers
        ' need it empty beforehand to test it.
        If IdSSCC = 0 Then
            SqlErr = "Não foi possível criar o SSCC."
            Exit Sub
        End If
        ' Built as in NovoSSCCInsercaoStock: id 4521 gives 000004521 after the two prefixes,
        ' followed by the check digit.
        Dim Numero As String = "3" & CodPaisEAN & CodRegCodipor & Format(IdSSCC, "000000000")
        Dim Digito As Integer
        calculaCheckDiditSSCC(Numero, Digito)
        Try
            Using Conn As New SqlConnection(conecçao)
                Conn.Open()
                Dim Comand As New SqlCommand("UPDATE dbo.USR_Solretor2_M2003_SSCC_Cab SET strM2003IA_00_SSCC = @SSCC WHERE intM2003IdCabSSCC = @Id", Conn)
                Comand.Parameters.AddWithValue("@SSCC", Numero & Digito)
                Comand.Parameters.AddWithValue("@Id", IdSSCC)
                ' Zero rows affected means no header has that id; SSCC is left as passed.
                If Comand.ExecuteNonQuery() = 0 Then
                    SqlErr = "Não existe o SSCC com o id " & IdSSCC & "."
                    Exit Sub
                End If
                Class_SolretorGlobais.InsereNoLog(True, "RecriaSSCC " & IdSSCC & ": " & Numero & Digito, False)
            End Using
            ' SSCC changes only after the row was updated and the log written.
            SSCC = Numero & Digito
        Catch ex As Exception
            SqlErr = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' The module (form Tag) that made the SSCC, its description with the date (ModData) and its
    ''' user; they stay as passed when the SSCC is not found.
    ''' </summary>
    Public Sub ValidaModulo(ByVal SSCC As String, ByRef Modulo As String, ByRef ModData As String, ByRef ModUser As String)
        Try
            Using Conn As New SqlConnection(conecçao)
                Conn.Open()
                ' The LEFT JOIN keeps the pallet when its module code has no description row; the
                ' description is then NULL.
                Dim Comand As New SqlCommand("SELECT C.strM2003Modulo, M.[strT2010Descrição] AS Descricao, C.dtmM2003DataRegisto, C.strM2003User FROM dbo.USR_Solretor2_M2003_SSCC_Cab C " &
                    "LEFT JOIN dbo.USR_Solretor2_T2010_ModulosRastreio M ON M.strT2010Codigo = C.strM2003Modulo WHERE C.strM2003IA_00_SSCC = @SSCC", Conn)
                Comand.Parameters.AddWithValue("@SSCC", If(SSCC, ""))
                Using reader As SqlDataReader = Comand.ExecuteReader()
                    ' No row: the three outputs keep their passed values.
                    If Not reader.Read() Then Exit Sub
                    ' Concatenating with "" turns a NULL column into empty text instead of
                    ' throwing.
                    Modulo = reader("strM2003Modulo") & ""
                    ' Module, description and registration date joined by spaces; Trim removes
                    ' only the spaces at the ends left by empty parts.
                    ModData = Trim(Modulo & " " & reader("Descricao") & " " & reader("dtmM2003DataRegisto"))
                    ModUser = reader("strM2003User") & ""
                End Using
            End Using
        Catch ex As Exception
            Class_SolretorGlobais.InsereNoLog(True, "ValidaModulo " & SSCC & ": " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' True when the SSCC is already flagged eliminated; Erro is True when it could not be read.
    ''' </summary>
    Public Function ValidaSSCCProdEliminado(ByVal SSCC As String, ByRef Erro As Boolean) As Boolean
        Erro = False
        Try
            Using Conn As New SqlConnection(conecçao)
                Conn.Open()
                ' The 'TRUE' written by the eliminate methods is stored as bit 1, so = 1 finds
                ' those pallets; a NULL flag, as RecuperaSSCC leaves it, is not counted.
                Dim Comand As New SqlCommand("SELECT COUNT(*) FROM dbo.USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @SSCC AND bitM2003Eliminado = 1", Conn)
                Comand.Parameters.AddWithValue("@SSCC", If(SSCC, ""))
                Return CInt(Comand.ExecuteScalar()) > 0
            End Using
        Catch ex As Exception
            ' A failure returns False with Erro True, so callers check Erro before taking False as
            ' "not eliminated".
            Erro = True
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True when the SSCC has moved since it was made: taken into another pallet or shipped (lines
    ''' not eliminated).
    ''' </summary>
    Public Function VerificaMovimentos(ByVal SSCC As String) As Boolean
        Using Conn As New SqlConnection(conecçao)
            Conn.Open()
            ' Adds the live lines that take from this SSCC as their origin and the live shipment
            ' lines naming it; a whole-pallet line from AdicionaLinEnc has the SSCC as its own
            ' origin and so counts. Lines received by this SSCC as header do not count. There is
            ' no Try, so errors reach the caller.
            Dim Comand As New SqlCommand("SELECT (SELECT COUNT(*) FROM dbo.USR_Solretor2_M2004_SSCC_Lin WHERE strM2004SSCCOrigem = @SSCC AND bitM2004Eliminado IS NULL) + " &
                "(SELECT COUNT(*) FROM dbo.USR_Solretor2_M2011_MovimentosExpedicao_Lin WHERE strM2011SSCC = @SSCC AND bitM2011Eliminado IS NULL)", Conn)
            Comand.Parameters.AddWithValue("@SSCC", If(SSCC, ""))
            ' E.g. 2 origin lines plus 0 shipment lines gives 2, so True.
            Return CInt(Comand.ExecuteScalar()) > 0
        End Using
    End Function

    ''' <summary>
    ''' Records why a production SSCC is undone (USR_Solretor2_M2022_SSCCProdEliminados): the reason
    ''' id, the user and now.
    ''' </summary>
    Public Sub AdicionaMotivoEliminacaoSSCCProd(ByVal SSCC As String, ByVal IdMotivo As Integer, ByVal Utilizador As String)
        Try
            Using Conn As New SqlConnection(conecçao)
                Conn.Open()
                ' Each call adds a row, so calling twice for the same SSCC records two reasons.
                Dim Comand As New SqlCommand("INSERT INTO dbo.USR_Solretor2_M2022_SSCCProdEliminados (strM2022SSCC, intM2022IdMotivo, strM2022User, dtmM2022DataRegisto) VALUES (@SSCC, @Motivo, @User, @Data)", Conn)
                Comand.Parameters.AddWithValue("@SSCC", If(SSCC, ""))
                Comand.Parameters.AddWithValue("@Motivo", IdMotivo)
                Comand.Parameters.AddWithValue("@User", If(Utilizador, ""))
                Comand.Parameters.AddWithValue("@Data", Now)
                Comand.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            Class_SolretorGlobais.InsereNoLog(True, "AdicionaMotivoEliminacaoSSCCProd " & SSCC & ": " & ex.Message, True)
        End Try
    End Sub
    ''' <summary>
    ''' Sums fltM2003QtdActual over USR_Solretor2_View_SSCCEmStock for one article. When the article has
    ''' no rows, StockBeTrace keeps the caller's value instead of becoming 0, so callers need to
    ''' pass 0.
    ''' </summary>
    Public Sub ConsultaStockArtigo(ByVal CodArtigo As String, ByRef StockBeTrace As Double, ByRef StockSAP As Double)

        Try
            Dim ConnStock As New SqlConnection(conecçao)
            ConnStock.Open()

            ' Sets a progress bar on the main form, so this must run on the thread that owns that
            ' form.
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20

            ' Grouping by article and filtering in HAVING leaves at most one row, the article's
            ' total.
            Dim ComandStock As New SqlCommand("select strM2003ArtigoCodigo, SUM(fltM2003QtdActual) AS Stock from USR_Solretor2_View_SSCCEmStock  GROUP BY strM2003ArtigoCodigo HAVING strM2003ArtigoCodigo ='" & SqlTexto(CodArtigo) & "'", ConnStock)
            Dim ReaderStock As SqlDataReader = ComandStock.ExecuteReader()

            FormSolretor0Principal.ToolStripProgressBar1.Value = 30

            ReaderStock.Read()

            Try
                StockBeTrace = ReaderStock("Stock")
            Catch ex As Exception

            End Try

            FormSolretor0Principal.ToolStripProgressBar1.Value = 100

            ReaderStock.Close()
            ConnStock.Close()

        Catch ex As Exception

        End Try

        ' The bar goes back to 0 whether or not the query succeeded.
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0


        Try


        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Sums the current quantity in USR_Solretor2_View_SSCCEmStock for one article and lot into
    ''' StkBeTrace, stepping the main form's progress bar and resetting it to 0 at the end. With no
    ''' rows, or on any error, StkBeTrace keeps the caller's value, so callers pass 0.
    ''' </summary>
    Public Sub ConsultaStockArtigoLote(ByVal CodArtigo As String, ByVal Lote As String, ByRef StkBeTrace As Double, ByRef StkSAP As Double)

        Dim StrLote As String = UCase(Lote)
        Try
            Dim ConnStock As New SqlConnection(conecçao)
            ConnStock.Open()

            FormSolretor0Principal.ToolStripProgressBar1.Value = 20
            ' Article and lot must both match for the single grouped row to come back.
            Dim ComandStock As New SqlCommand("select strM2003ArtigoCodigo,strM2003IA_10_Lote, SUM(fltM2003QtdActual) AS Stock from USR_Solretor2_View_SSCCEmStock  GROUP BY strM2003ArtigoCodigo, strM2003IA_10_Lote " &
                "HAVING (strM2003ArtigoCodigo ='" & SqlTexto(CodArtigo) & "') and  (strM2003IA_10_Lote = '" & SqlTexto(Lote) & "')", ConnStock)
            Dim ReaderStock As SqlDataReader = ComandStock.ExecuteReader()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30

            ReaderStock.Read()

            Try
                StkBeTrace = ReaderStock("Stock")
            Catch ex As Exception

            End Try

            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            ReaderStock.Close()
            ConnStock.Close()

        Catch ex As Exception

        End Try
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0


        Try


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same as ConsultaStockArtigoLote, with the warehouse in place of the lot: StkBeTrace keeps
    ''' the caller's value when the article has nothing in that warehouse or the query fails.
    ''' </summary>
    Public Sub ConsultaStockArtigoArmazem(ByVal CodArtigo As String, ByVal Armazem As String, ByRef StkBeTrace As Double, ByRef StkSAP As Double)


        Try
            Dim ConnStock As New SqlConnection(conecçao)
            ConnStock.Open()

            FormSolretor0Principal.ToolStripProgressBar1.Value = 20
            Dim ComandStock As New SqlCommand("select strM2003ArtigoCodigo,strCodArmazem, SUM(fltM2003QtdActual) AS Stock from USR_Solretor2_View_SSCCEmStock  GROUP BY strM2003ArtigoCodigo, strCodArmazem " &
                "HAVING (strM2003ArtigoCodigo ='" & SqlTexto(CodArtigo) & "') and (strCodArmazem = '" & SqlTexto(Armazem) & "')", ConnStock)
            Dim ReaderStock As SqlDataReader = ComandStock.ExecuteReader()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30

            ReaderStock.Read()

            Try
                StkBeTrace = ReaderStock("Stock")
            Catch ex As Exception

            End Try

            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            ReaderStock.Close()
            ConnStock.Close()

        Catch ex As Exception

        End Try
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0


        Try


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Splits a pallet: copies the origin header into a new one holding QtdRetirar, numbers it,
    ''' then records a line that moves QtdRetirar out of the origin. Example: origin 100 and
    ''' QtdRetirar 30 give a new pallet of 30 and leave the origin at 70. NovoSSCC returns the new
    ''' number, IdLinhaNova the id of the line it records. The origin must exist, not be eliminated
    ''' and hold the quantity: taking more, nothing, or (unless Bonus) all of it is refused. Any
    ''' refusal or failure comes back as erro True with the reason in msg.
    ''' </summary>
    Public Sub DivideSSCC(ByVal SSCCOrigem As String, ByVal QtdRetirar As Double, ByRef NovoSSCC As String, ByVal Utilizador As String, Optional ByVal UtilizadorNome As String = "", Optional ByVal Bonus As Boolean = False,
                          Optional ByVal modulo As String = "", Optional ByRef IdLinhaNova As Integer = 0, Optional ByRef erro As Boolean = False, Optional ByRef msg As String = "")

        ' Outputs are reset first, so a caller reusing its variables does not see an earlier
        ' call's error.
        erro = False : msg = ""
        Dim QtdOrigem As Double = -1
        Using con As New SqlConnection(conecçao)
            con.Open()
            ' Only a live origin counts; an eliminated or missing one leaves QtdOrigem at −1.
            Dim cmd As New SqlCommand("SELECT fltM2003QtdActual FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = @sscc AND bitM2003Eliminado IS NULL", con)
            cmd.Parameters.AddWithValue("@sscc", If(SSCCOrigem, ""))
            Dim v As Object = cmd.ExecuteScalar()
            If v IsNot Nothing AndAlso Not IsDBNull(v) Then QtdOrigem = v
        End Using
        If QtdOrigem < 0 Then
            erro = True : msg = "O SSCC " & SSCCOrigem & " não existe ou foi eliminado."
            Exit Sub
        End If
        ' Origin 100: taking 30 passes, 0 or 120 is refused, and 100 is refused unless Bonus is
        ' True.
        If QtdRetirar <= 0 Or QtdRetirar > QtdOrigem Or (QtdRetirar = QtdOrigem And Not Bonus) Then
            erro = True : msg = "Não é possível retirar " & QtdRetirar & " do SSCC " & SSCCOrigem & " com " & QtdOrigem & "."
            Exit Sub
        End If

        ' Vai criar uma cabeçalho de um SSCC a partir de uma ja existente com a quantidade a retirar

        Dim DataRegisto As String = Format(Now, "MM-dd-yyyy HH:mm:ss")
        Dim DataHoraEntArmazem As String = Format(Now, "MM-dd-yyyy HH:mm:ss")
        Dim IdSSCC As Integer

        'Inseri o Cabeçalho do Sscc
        Try
            Dim Conn1 As New SqlConnection(conecçao)
            Conn1.Open()
            Dim Comand1 As New SqlCommand
            Comand1.Connection = Conn1

            Dim valueStart1 As String = "INSERT INTO dbo.USR_Solretor2_M2003_SSCC_Cab "
            ' The column list and the SELECT below are matched by position. The SSCC column is
            ' left out, so the copy has no number until the update further down.
            Dim value1 As String = "     (strM2003ArtigoCodigo,strM2003ArtigoDescricao,intM2003ArtigoId,dtmM2003DataMovimento," &
                     "strM2003IA_01_GTIN,strM2003IA_02_EAN,strM2003IA_03_,strM2003IA_04_,strM2003IA_10_Lote," &
                      "strM2003IA_11_DataProducao,strM2003IA_13_DataEmbalagem,strM2003IA_14_,strM2003IA_15_DataMinimaValidade," &
                      "strM2003IA_16_,strM2003IA_17_DataMaximaValidade,strM2003IA_18_,strM2003IA_19_,strM2003IA_20_VarianteDoProduto," &
                      "strM2003IA_21_NumeroSerie,strM2003IA_22_HIBCC,strM2003IA_30_Quantidade,strM2003IA_31_,strM2003IA_32_,strM2003IA_33_," &
                      "strM2003IA_34_,strM2003IA_35_,strM2003IA_36_,strM2003IA_37_QtdNumeroUnidades,strM2003IA_41_,strM2003IA_400_NumRequesicao,strM2003IA_401_NumConsignacao," &
                      "strM2003IA_402_NumEncomenda,strM2003IA_403_CodRota,strM2003IA_422_PaisOrigem,fltM2003QuantidadeInicial,fltM2003QtdReservada,fltM2003QtdActual,intM2003QtdEmUnidades," &
                      "                   intM2003QtdUnCx,intM2003CodLocalizacaoArmazem,intM2003CodTipoMovimento,fltM2003Peso,dtmM2003DataRegisto,strM2003User," &
                      "                   strM2003Modulo,strM2003LinhaProducao,strM2003TipoPalete,strM2003EstadoPalete,strM2003Natureza,bitM2003SSCCMisto,strCodArmazem,StrM2003Localizacao,dtmM2003DataHoraEntArmazem) "
            ' The copy takes the other values from the origin, but the quantity text, initial and
            ' current quantity become QtdRetirar, and the units QtdRetirar times the origin's box
            ' size computed in SQL, e.g. 30 × 12 = 360. Registration time and user become now and
            ' Utilizador; fltM2003QtdReservada and strM2003IA_37_QtdNumeroUnidades are copied
            ' unchanged.
            Dim myValues As String = "SELECT strM2003ArtigoCodigo,strM2003ArtigoDescricao,intM2003ArtigoId,dtmM2003DataMovimento," &
                        "strM2003IA_01_GTIN,strM2003IA_02_EAN,strM2003IA_03_,strM2003IA_04_,strM2003IA_10_Lote," &
                        "strM2003IA_11_DataProducao,strM2003IA_13_DataEmbalagem,strM2003IA_14_,strM2003IA_15_DataMinimaValidade," &
                        "strM2003IA_16_,strM2003IA_17_DataMaximaValidade,strM2003IA_18_,strM2003IA_19_,strM2003IA_20_VarianteDoProduto," &
                        "strM2003IA_21_NumeroSerie,strM2003IA_22_HIBCC, " & Math.Round(QtdRetirar, 5) & ",     strM2003IA_31_,strM2003IA_32_,strM2003IA_33_," &
                        "strM2003IA_34_,strM2003IA_35_,strM2003IA_36_,strM2003IA_37_QtdNumeroUnidades,strM2003IA_41_,strM2003IA_400_NumRequesicao,strM2003IA_401_NumConsignacao," &
                        "strM2003IA_402_NumEncomenda,strM2003IA_403_CodRota,strM2003IA_422_PaisOrigem, " & Math.Round(QtdRetirar, 5) & ",      fltM2003QtdReservada," & Math.Round(QtdRetirar, 5) & ", " & Math.Round(QtdRetirar, 5) & " * intM2003QtdUnCx , intM2003QtdUnCx,intM2003CodLocalizacaoArmazem,intM2003CodTipoMovimento,fltM2003Peso,'" & DataRegisto & "','" & SqlTexto(Utilizador) & "'," &
                        " strM2003Modulo,strM2003LinhaProducao,strM2003TipoPalete,strM2003EstadoPalete,strM2003Natureza,bitM2003SSCCMisto,strCodArmazem,StrM2003Localizacao,'" & DataHoraEntArmazem & "' FROM USR_Solretor2_M2003_SSCC_Cab WHERE (strM2003IA_00_SSCC = '" & SqlTexto(SSCCOrigem) & "')"


            ' Monta Query 
            Comand1.CommandText = valueStart1 & value1 & myValues
            ' This insert does not touch the origin; NovoSSCCLin lowers its quantity later.
            Comand1.ExecuteNonQuery()

            Conn1.Close()

        Catch ex As Exception


            ' Failures end the method with erro and msg set: no message box, SMS or e-mail.
            erro = True : msg = ex.Message
            Exit Sub

        End Try


        'Vai Buscar o numero do Sscc
        Try
            Dim Conn As New SqlConnection(conecçao)
            Conn.Open()
            ' Finds the copy as the highest header id whose strM2003User is Utilizador, the user
            ' the copy was just given.
            Dim Comand As New SqlCommand("SELECT MAX(intM2003IdCabSSCC) AS idSSCC, strM2003User FROM dbo.USR_Solretor2_M2003_SSCC_Cab GROUP BY strM2003User HAVING (strM2003User = '" & SqlTexto(Utilizador) & "')", Conn)

            Dim reader As SqlDataReader = Comand.ExecuteReader()


            reader.Read()


            ' With no row this read throws and the fallback number below is used.
            IdSSCC = reader("idSSCC")


            reader.Close()
            Conn.Close()
            NovoSSCC = IdSSCC
            Dim num, numZeros As Integer

            num = Len(NovoSSCC)
            ' Pads the id to 11 digits, e.g. 4521 becomes 00000004521; the number is then
            ' CodPaisEAN, CodRegCodipor and those 11 digits, with no leading "3" and no check
            ' digit.
            numZeros = 11 - num

            For i = 1 To numZeros
                NovoSSCC = 0 & NovoSSCC
            Next

            ' Depois de ter o novo SSCC vamos inserir as linhas na tabela 
            NovoSSCC = CodPaisEAN & CodRegCodipor & NovoSSCC

        Catch ex As Exception
            NovoSSCC = CodPaisEAN & CodRegCodipor & "00000000001"

        End Try

        'Update do cabeçalho do Sscc
        Try

            Dim Conn As New SqlConnection(conecçao)
            ' Written by id, because the copy's SSCC column is still NULL.
            Dim Comand As New SqlCommand("update dbo.USR_Solretor2_M2003_SSCC_Cab set strM2003IA_00_SSCC = '" & SqlTexto(NovoSSCC) & "' where intM2003IdCabSSCC = " & IdSSCC & "", Conn)

            Conn.Open()
            Comand.Connection = Conn

            Comand.ExecuteNonQuery()

            Dim logmail As Integer = Class_SolretorGlobais.InsereNoLog(True, Comand.CommandText, False)

            Conn.Close()

        Catch ex As Exception
            ' A failure here ends the split after the copy exists but before any line takes
            ' quantity from the origin.
            erro = True : msg = ex.Message
            Exit Sub
        End Try


        Dim ArtigoStr As String = String.Empty
        Dim LoteStr As String = String.Empty

            ' obtem o artigo e o lote do novo SSCC
            Try
                Dim ConnStock As New SqlConnection(conecçao)
                ConnStock.Open()
                ' Reads back the article and lot the copy inherited, for its line; on failure both
                ' stay empty.
                Dim ComandStock As New SqlCommand("SELECT intM2003IdCabSSCC, strM2003ArtigoCodigo,strM2003IA_10_Lote FROM dbo.USR_Solretor2_M2003_SSCC_Cab " &
                                                      " WHERE (intM2003IdCabSSCC = '" & IdSSCC & "')", ConnStock)
                Dim ReaderStock As SqlDataReader = ComandStock.ExecuteReader()


                ReaderStock.Read()

                ArtigoStr = ReaderStock("strM2003ArtigoCodigo")
                LoteStr = ReaderStock("strM2003IA_10_Lote")
                ReaderStock.Close()
                ConnStock.Close()

            Catch
            End Try

        '   Caso contrario coloca um string vazio

        Dim IdLinha As Integer = 0
        Dim NumLinhasSSCC As Integer = 0
        ' The literal 0 passed ByRef is copied to a temporary, so the item number starts at 0,
        ' becomes 1, and the increment is discarded. NumLinhasSSCC ends up holding the origin
        ' header id. Article id and line number are recorded as 0. The new line's id goes back to
        ' the caller, which stores it as the shipment line's SSCC line.
        NovoSSCCLin(IdLinha, NumLinhasSSCC, NovoSSCC, 0, SSCCOrigem, ArtigoStr, 0, LoteStr, QtdRetirar, DataRegisto, Utilizador, 0)
        ' 0 when the view had no line for the header.
        IdLinhaNova = IdLinha

        ' The copy above leaves out fltM2003QuantidadeActual, which the newer screens read; both
        ' pallets get it equal to their quantity.
        Using con As New SqlConnection(conecçao)
            con.Open()
            ' Runs after NovoSSCCLin has lowered the origin, so the origin's column gets the
            ' reduced value, e.g. 70, and the copy's gets 30. This step is outside every Try, so
            ' its errors reach the caller.
            Dim cmd As New SqlCommand("UPDATE USR_Solretor2_M2003_SSCC_Cab SET fltM2003QuantidadeActual = fltM2003QtdActual WHERE strM2003IA_00_SSCC = @origem OR strM2003IA_00_SSCC = @novo", con)
            cmd.Parameters.AddWithValue("@origem", SSCCOrigem)
            cmd.Parameters.AddWithValue("@novo", NovoSSCC)
            cmd.ExecuteNonQuery()
        End Using

    End Sub

    Public Sub TransfereArmazem(ByVal SSCC As String, ByVal ArmDestino As String, ByVal Utilizador As String, ByVal GravaSAP As Boolean, ByRef erro As String)

        Dim Armazem As String = String.Empty
        Dim Artigo As String = String.Empty
        Dim Lote As String = String.Empty
        Dim Qtd As Double
        Dim QtdDestino As Double = 0

        erro = ""

        Try
            Dim ConnSSCCOrigem As New SqlConnection(conecçao)
            ConnSSCCOrigem.Open()
            Dim ComandSSCCOrigem As New SqlCommand("select strM2003IA_00_SSCC, strM2003ArtigoCodigo, fltM2003QtdActual,strM2003IA_10_Lote,strCodArmazem" &
                                                   "  from USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = '" & SqlTexto(SSCC) & "'", ConnSSCCOrigem)
            Dim ReaderSSCCOrigem As SqlDataReader = ComandSSCCOrigem.ExecuteReader()

            Dim ExisteLinha As Boolean = False

            ReaderSSCCOrigem.Read()
            ExisteLinha = True

            Try
                Lote = ReaderSSCCOrigem("strM2003IA_10_Lote")
            Catch ex As Exception
            End Try
            Try
                Qtd = ReaderSSCCOrigem("fltM2003QtdActual")

            Catch ex As Exception

            End Try
            Try
                Armazem = ReaderSSCCOrigem("strCodArmazem")
            Catch ex As Exception

            End Try
            Try
                Artigo = ReaderSSCCOrigem("strM2003ArtigoCodigo")
            Catch ex As Exception

            End Try


            ConnSSCCOrigem.Close()
            ReaderSSCCOrigem.Close()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sorting's form of NovoSSCC: the pallet's warehouse after the unit counts, then the sorting
    ''' fields (category, class, box and base by description, their ids looked up from the tables of
    ''' the same names), destination, machine and its line, production and egg type, poultry house,
    ''' laying date, producer and lot id, all in the caller's transaction. The current quantity also
    ''' goes to fltM2003QuantidadeActual, which sorting reads to pick and withdraw pallets; the
    ''' weight goes as a parameter (NovoSSCC writes it as text, which a decimal comma breaks).
    ''' IdSSCCNovo comes back with the new header's id.
    ''' </summary>
    Public Sub NovoSSCC1(ByRef Codigo As String, ByRef Descricao As String, ByRef ArtigoId As Integer, ByRef DataMovimento As String, ByRef SSCC As String,
                         GTIN As String, EAN As String, Ia03 As String, Ia04 As String, Lote As String, Ia11 As String, Ia13 As String, Ia14 As String, Ia15 As String, Ia16 As String,
                         Ia17 As String, Ia18 As String, Ia19 As String, Ia20 As String, Ia21 As String, Ia22 As String, Ia30 As String, Ia31 As String, Ia32 As String, Ia33 As String,
                         Ia34 As String, Ia35 As String, Ia36 As String, Ia37 As String, Ia41 As String, Ia400 As String, Ia401 As String, Ia402 As String, Ia403 As String, Ia422 As String,
                         Modulo As String, QtdInicial As Double, QtdReservada As Double, QtdActual As Double, QtdEmUnidades As Integer, QtdUnCx As Integer, Armazem As String,
                         CodLocalArm As Integer, CodTipoMovimento As Integer, Peso As Double, DataRegisto As String, User As String, ContemLinhas As Boolean, LinhaProducao As String,
                         TipoSSCC As String, EstadoSSCC As String, Natureza As String, SSCCMisto As Boolean, NumPalete As String, Localizacao As String,
                         Categoria As String, Classe As String, Destino As Integer, Maquina As Integer, LinhaMaquina As Integer, TipoProducao As Integer, TipoOvo As Integer,
                         Pavilhao As Integer, DataCriacao As String, Produtor As Integer, LoteId As Integer, Caixa As String, Base As String, Ligacao As SqlConnection, Transacao As SqlTransaction,
                         Optional ByRef IdSSCCNovo As Integer = 0)
        ' The weight goes in as 0 and is set through a parameter in the update below; the pallet
        ' number is cut by Val as in the receipt overload. NovoSSCC must run first, because the
        ' update finds the header by the id it returns in IdSSCCNovo.
        NovoSSCC(Codigo, Descricao, ArtigoId, DataMovimento, SSCC, GTIN, EAN, Ia03, Ia04, Lote, Ia11, Ia13, Ia14, Ia15, Ia16, Ia17, Ia18, Ia19, Ia20, Ia21, Ia22, Ia30, Ia31, Ia32, Ia33,
                 Ia34, Ia35, Ia36, Ia37, Ia41, Ia400, Ia401, Ia402, Ia403, Ia422, Modulo, QtdInicial, QtdReservada, QtdActual, QtdEmUnidades, QtdUnCx, CodLocalArm, CodTipoMovimento,
                 0, DataRegisto, User, ContemLinhas, LinhaProducao, TipoSSCC, EstadoSSCC, Natureza, SSCCMisto, CStr(Val(NumPalete)), Localizacao, Ligacao, Transacao, Armazem, IdSSCCNovo)
        ' Each id is the highest one whose Descricao equals the text given; a text with no match
        ' stores NULL.
        Dim cmd As SqlCommand = Comando("UPDATE USR_Solretor2_M2003_SSCC_Cab SET fltM2003Peso = @Peso, fltM2003QuantidadeActual = @Qtd, Categoria = @Cat, Classe = @Classe, Caixa = @Caixa, Base = @Base, " &
            "intCategoria = (SELECT MAX(CategoriaId) FROM Categoria WHERE Descricao = @Cat), intClasse = (SELECT MAX(ClasseId) FROM Classe WHERE Descricao = @Classe), " &
            "intCaixa = (SELECT MAX(CaixaId) FROM Caixa WHERE Descricao = @Caixa), intBase = (SELECT MAX(BaseId) FROM Base WHERE Descricao = @Base), DestinoId = @Destino, " &
            "maquina = @Maquina, linhaProducao_Maquina = @Linha, tipoProduto = @TipoProducao, intTipoOvo = @TipoOvo, intPavilhao = @Pavilhao, dtm_DataPostura = @Postura, " &
            "intProdutor = @Produtor, intLoteId = @LoteId WHERE intM2003IdCabSSCC = @Id", Ligacao, Transacao)
        ' Names and values alternate: even indexes hold parameter names, each followed by its
        ' value. An empty or Nothing DataCriacao becomes NULL.
        Dim valores As Object() = {"@Peso", Peso, "@Qtd", Math.Round(QtdActual, 5), "@Cat", Categoria, "@Classe", Classe, "@Caixa", Caixa, "@Base", Base, "@Destino", Destino, "@Maquina", Maquina,
            "@Linha", LinhaMaquina, "@TipoProducao", TipoProducao, "@TipoOvo", TipoOvo, "@Pavilhao", Pavilhao, "@Postura", If(DataCriacao = "", CObj(DBNull.Value), DataCriacao),
            "@Produtor", Produtor, "@LoteId", LoteId, "@Id", IdSSCCNovo}
        For i As Integer = 0 To valores.Length - 1 Step 2
            ' Nothing values become empty text; DBNull.Value is not Nothing and stays NULL.
            cmd.Parameters.AddWithValue(valores(i), If(valores(i + 1), String.Empty))
        Next
        cmd.ExecuteNonQuery()
        ' Closes only a connection Comando opened here; a caller's stays open for its transaction.
        If Ligacao Is Nothing Then cmd.Connection.Close()
    End Sub

    ''' <summary>
    ''' One egg collection weighing as a pallet, in the caller's transaction: Qtd30 dozens (the
    ''' pallet's quantity, QtdDz) and Qtd37 eggs, its expiry (yyMMdd) as both validity dates, today
    ''' (yyMMdd) as production and laying date, DataPostura (yyyy-MM-dd) as the laying day, with the
    ''' destination, production and egg type, warehouse, producer and poultry house sorting reads
    ''' back. SSCC comes back with the pallet's number; the result is the header's id.
    ''' </summary>
    Public Function SSCC_Recolha(ByVal Lote As String, ByVal Descricao As String, ByVal Codigo As String, ByRef SSCC As String, ByVal GTIN As String, ByVal EAN As String,
                                 ByVal Qtd30 As String, ByVal Qtd37 As String, ByVal QtdInicial As Double, ByVal QtdDz As Double, ByVal QtdUnCx As Integer, ByVal Peso As Double,
                                 ByVal PaisOrigem As String, ByVal User As String, ByVal Modulo As String, ByVal Destino As Integer, ByVal TipoProducao As Integer, ByVal TipoOvo As Integer,
                                 ByVal DataRegisto As String, ByVal Validade As String, ByVal DataProducao As String, ByVal DataPostura As String, ByVal Armazem As String,
                                 ByVal Produtor As Integer, ByVal Pavilhao As Integer, ByVal Localizacao As String, ByVal Ligacao As SqlConnection, ByVal Transacao As SqlTransaction) As String
        Dim Id As Integer
        ' By position, Validade fills both IA 15 and IA 17, DataProducao IA 11 and IA 18, and
        ' DataRegisto both movement and registration dates. QtdDz becomes the current quantity and
        ' the leading number of Qtd37 the unit count, e.g. "360" gives 360. Article id, reserved
        ' quantity, location code, movement type, machine, machine line and lot id are 0; the
        ' empty pallet number becomes "0" through Val.
        NovoSSCC1(Codigo, Descricao, 0, DataRegisto, SSCC, GTIN, EAN, "", "", Lote, DataProducao, "", "", Validade, "", Validade, DataProducao, "", "", "", "", Qtd30,
                  "", "", "", "", "", "", Qtd37, "", "", "", "", "", PaisOrigem, Modulo, QtdInicial, 0, QtdDz, CInt(Val(Qtd37)), QtdUnCx, Armazem, 0, 0, Peso, DataRegisto, User,
                  False, "", "", "", "", False, "", Localizacao, "", "", Destino, 0, 0, TipoProducao, TipoOvo, Pavilhao, DataPostura, Produtor, 0, "", "", Ligacao, Transacao, Id)
        ' Returns as text the id that NovoSSCC found as the highest header id for User.
        Return CStr(Id)
    End Function

    ''' <summary>
    ''' Doubles every single quote so that a value can sit inside a quoted SQL literal, e.g. a'b
    ''' becomes a''b.
    ''' </summary>
    Private Shared Function SqlTexto(ByVal Valor As String) As String
        Return Replace(Valor, "'", "''")
    End Function
End Class
