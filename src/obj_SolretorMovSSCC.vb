Imports System.Data.SqlClient

''' <summary>
''' Pallet (SSCC) records in USR_Solretor2_M2003_SSCC_Cab (headers) and USR_Solretor2_M2004_SSCC_Lin (lines).
''' Each method opens its own connections and no step runs inside a transaction, so a failure part
''' way leaves earlier steps committed.
''' </summary>
Public Class obj_SolretorMovSSCC
    Inherits Class_SolretorArtigo
    ''' <summary>
    ''' The number after "Ia" is the GS1 application identifier the value belongs to; all values are
    ''' held as text.
    ''' </summary>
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
    ''' <summary>
    ''' Captured when the object is created; later changes to GlobalIDUtilizador do not reach it.
    ''' </summary>
    Public user As String = GlobalIDUtilizador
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
  
    Public TemErro As Boolean = False
    Public StrErro As String = String.Empty
    ''' <summary>
    ''' Fixed when the object is created, not when a record is saved. Dates here go to SQL as
    ''' month-first text, so the session must read month-day-year order.
    ''' </summary>
    Public DataRegisto As String = Format(Now, "MM-dd-yyyy HH:mm:ss")

    ''' <summary>
    ''' Creates a pallet header in three steps: insert the row with the SSCC as given, read back its
    ''' id, then overwrite strM2003IA_00_SSCC with a number built from that id. The id exists only
    ''' after the insert, so the order cannot change. The built SSCC goes back through
    ''' strM2003IA_00_SSCC; if the insert fails the method exits and the argument is left as passed.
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
                        ByVal strM2003Natureza As String, ByVal bitM2003SSCCMisto As Boolean, IntNumPalete As String, StrCodLocalizacao As String)

        Dim IdSSCC As Integer
        Dim SqlStr As String = String.Empty
        Dim StrLote As String = UCase(strM2003IA_10_Lote)
        Dim DataHoraEntArmazem As String = Format(Now, "MM-dd-yyyy HH:mm:ss")

        'Inseri o Cabeçalho do Sscc
        Try
            ' Abre ligaçao a BD e insere Artigo
            Dim Conn1 As New SqlConnection(conecçao)
            Conn1.Open()
            Dim Comand1 As New SqlCommand
            Comand1.Connection = Conn1

            Dim valueStart1 As String = "INSERT INTO dbo.USR_Solretor2_M2003_SSCC_Cab "
            Dim value1 As String = "(strM2003ArtigoCodigo,strM2003ArtigoDescricao,intM2003ArtigoId,dtmM2003DataMovimento," &
                      "strM2003IA_00_SSCC,strM2003IA_01_GTIN,strM2003IA_02_EAN,strM2003IA_03_,strM2003IA_04_,strM2003IA_10_Lote," &
                      "strM2003IA_11_DataProducao,strM2003IA_13_DataEmbalagem,strM2003IA_14_,strM2003IA_15_DataMinimaValidade," &
                      "strM2003IA_16_,strM2003IA_17_DataMaximaValidade,strM2003IA_18_,strM2003IA_19_,strM2003IA_20_VarianteDoProduto," &
                      "strM2003IA_21_NumeroSerie,strM2003IA_22_HIBCC,strM2003IA_30_Quantidade,strM2003IA_31_,strM2003IA_32_,strM2003IA_33_," &
                      "strM2003IA_34_,strM2003IA_35_,strM2003IA_36_,strM2003IA_37_QtdNumeroUnidades,strM2003IA_41_,strM2003IA_400_NumRequesicao,strM2003IA_401_NumConsignacao," &
                      "strM2003IA_402_NumEncomenda,strM2003IA_403_CodRota,strM2003IA_422_PaisOrigem,fltM2003QuantidadeInicial,fltM2003QtdReservada,fltM2003QtdActual,intM2003QtdEmUnidades," &
                      "intM2003QtdUnCx,intM2003CodLocalizacaoArmazem,intM2003CodTipoMovimento,fltM2003Peso,dtmM2003DataRegisto,strM2003User," &
                      "strM2003Modulo,strM2003LinhaProducao,strM2003TipoPalete,strM2003EstadoPalete,strM2003Natureza,bitM2003SSCCMisto,intM2003DocEntrySAP,StrM2003Localizacao,dtmM2003DataHoraEntArmazem,dtmM2003ValidadeLote) "
            ' Values follow the column list above one to one; a column added there needs its value
            ' at the same position here. The lot is upper-cased and the three quantities are
            ' rounded to 5 decimals.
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
            SqlStr = Comand1.CommandText
            Comand1.ExecuteNonQuery()

            Dim logmail As Integer = Class_SolretorGlobais.InsereNoLog(True, Comand1.CommandText, False)

            Conn1.Close()

        Catch ex As Exception
            ' The message box is modal, so the SMS and e-mail wait until the user closes it.
            MsgBox("Erro: " & ex.Message & Chr(10) & "Fonte:" & ex.Source & Chr(10) & "Detalhe:" & ex.StackTrace)
            Dim MensagemErros As New obj_SolretorAlertaErros
            Dim AlertStr As String = "Erro : " & ex.Message & " no modulo " & strM2003Modulo & ", CodArtigo: " & strM2003ArtigoCodigo & " User: " & strM2003User & "."
            Dim bodyStr As String = "Erro : " & ex.Message & " no modulo " & strM2003Modulo & ", CodArtigo: " & strM2003ArtigoCodigo & " User: " & strM2003User & "." & Chr(13) & Chr(10) & "------------------------------------------------" & Chr(13) & Chr(10) &
               ex.Message & Chr(10) & "Fonte:" & ex.Source & Chr(10) & "Detalhe:" & ex.StackTrace & Chr(13) & Chr(10) & "------------------------------------------------" & Chr(13) & Chr(10) & SqlStr & Chr(13) & Chr(10) & "------------------------------------------------"
            Dim SubjectStr As String = "Sir- " & BDados & " # " & Now & " # Erro no módulo: " & strM2003Modulo
            MensagemErros.EnviaSMS(AlertStr)
            MensagemErros.Enviaemail(SubjectStr, bodyStr)
            'LOG DE MENSAGEM DE ENVIO DE MAIL
            Dim logmail As Integer = Class_SolretorGlobais.InsereNoLog(True, bodyStr, True)
            Exit Sub

        End Try


        'Vai Buscar o numero do Sscc
        Try
            Dim Conn As New SqlConnection(conecçao)
            Conn.Open()
            ' The id is the highest header id recorded for strM2003User, so this relies on the
            ' insert above being that user's latest header. When no row comes back, reading idSSCC
            ' throws and the Catch builds a fallback number.
            Dim Comand As New SqlCommand("SELECT MAX(intM2003IdCabSSCC) AS idSSCC, strM2003User FROM dbo.USR_Solretor2_M2003_SSCC_Cab GROUP BY strM2003User HAVING (strM2003User = '" & SqlTexto(strM2003User) & "')", Conn)
           
            Dim reader As SqlDataReader = Comand.ExecuteReader()

            reader.Read()
            IdSSCC = reader("idSSCC")
            reader.Close()
            Conn.Close()
            strM2003IA_00_SSCC = IdSSCC
            Dim num, numZeros As Integer

            ' Left-pads the id to 9 digits, e.g. 1234 becomes 000001234. An id longer than 9
            ' digits gives a negative count, the loop does not run and the number comes out
            ' longer.
            num = Len(strM2003IA_00_SSCC)
            numZeros = 9 - num

            For i = 1 To numZeros
                strM2003IA_00_SSCC = 0 & strM2003IA_00_SSCC
            Next

            strM2003IA_00_SSCC = CodPaisEAN & CodRegCodipor & strM2003IA_00_SSCC
            ' The leading "3" is part of the check-digit input, so the digit covers every
            ' character before it.
            Dim TextCheckDiditSSCC As String = "3" & strM2003IA_00_SSCC
            Dim NovaSSCCLin As New obj_SolretorMovSSCC
            Dim NovoNumSSCC As Integer
            NovaSSCCLin.calculaCheckDiditSSCC(TextCheckDiditSSCC, NovoNumSSCC)
            ' Final layout: "3", CodPaisEAN, CodRegCodipor, the 9-digit id, then the check digit.
            strM2003IA_00_SSCC = TextCheckDiditSSCC & NovoNumSSCC


        Catch ex As Exception

            ' Fallback when the id could not be read: serial 000000001. IdSSCC then stays 0, so
            ' the update below targets header id 0.
            strM2003IA_00_SSCC = CodPaisEAN & CodRegCodipor & "000000001"
            Dim TextCheckDiditSSCC As String = "3" & strM2003IA_00_SSCC
            Dim NovaSSCCLin As New obj_SolretorMovSSCC

            Dim NovoNumSSCC As Integer
            NovaSSCCLin.calculaCheckDiditSSCC(TextCheckDiditSSCC, NovoNumSSCC)
            strM2003IA_00_SSCC = TextCheckDiditSSCC & NovoNumSSCC

        End Try

        'Update do cabeçalho do Sscc
        Try
            ' Unlike the insert, a failure here sends alerts without a message box and does not
            ' stop the method, so the caller still receives the built number.
            Dim Conn As New SqlConnection(conecçao)

            Dim Comand As New SqlCommand("update dbo.USR_Solretor2_M2003_SSCC_Cab set strM2003IA_00_SSCC = '" & SqlTexto(strM2003IA_00_SSCC) & "' where intM2003IdCabSSCC = " & IdSSCC & "", Conn)
            SqlStr = Comand.CommandText
            Conn.Open()
            Comand.Connection = Conn

            Comand.ExecuteNonQuery()

            Dim logmail As Integer = Class_SolretorGlobais.InsereNoLog(True, Comand.CommandText, False)

            Conn.Close()

        Catch ex As Exception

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
        Dim Conn1 As New SqlConnection(conecçao)
        ' Opened outside the Try, so a connection failure reaches the caller.
        Conn1.Open()

        Try
            Dim comand1 As New SqlCommand("select strM2003IA_00_SSCC,fltM2003QtdActual from USR_Solretor2_View_SSCCAbertos where strM2003IA_00_SSCC = '" & SqlTexto(sscc) & "' ", Conn1)
            Dim reader1 As SqlDataReader = comand1.ExecuteReader()
            reader1.Read()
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
    ''' Computes the mod-10 check digit of a digit string. Weights 3 and 1 alternate from the
    ''' leftmost digit, and the digit is whatever brings the weighted sum up to a multiple of ten.
    ''' Example "123": 1*3 + 2*1 + 3*3 = 14, last digit 4, digit 10 - 4 = 6.
    ''' </summary>
    Public Sub calculaCheckDiditSSCC(ByVal sscc As String, ByRef digito As Integer)


        Dim i As Integer = 1
        ' Digits are stored from index 1, so the input must have at most 99 characters or the
        ' arrays are overrun.
        Dim algarismo(99) As Integer
        Dim parcela(99) As Integer
        Dim CheckString As String = String.Empty
        Dim j As Integer
        Dim sscclen As Integer
        Dim posicao As Integer

        Dim somaTotal As Integer
        sscclen = Len(sscc)

        ' Weights start at 3 on the leftmost digit, so they match the GS1 scheme (weight 3 on the
        ' rightmost digit) only for an odd number of digits, such as the 17 digits before an SSCC
        ' check digit. An empty string gives sum 0 and digit 0.
        For j = 1 To sscclen
            posicao = sscclen + 1 - i
            ' Right then Left picks the i-th character counting from the left; CInt throws on any
            ' character that is not a digit.
            algarismo(j) = CInt(Left(Right(sscc, posicao), 1))
            ' 1 + 3 + 5 + 7 + 9.......
            If i = 1 Then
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

            somaTotal = somaTotal + parcela(j)
            ' Keeps i equal to the next j, so i is always the 1-based position from the left.
            i = j + 1
        Next


        ' Right on the integer sum takes its last decimal digit: sum 20 gives digit 0, sum 47
        ' gives 3.
        If CInt(Right(somaTotal, 1)) = 0 Then
            digito = 0
        Else
            digito = 10 - CInt(Right(somaTotal, 1))

        End If

    End Sub
    ''' <summary>
    ''' Records one line on pallet strM2003IA_00_SSCC taken from pallet strM2004SSCCOrigem. It then
    ''' lowers the origin header's quantity by fltM2004Quantidade and sets its state to 'B'. On
    ''' return intM2004NumItem is the next item number, intM2004IdLinSSCC the latest line id of the
    ''' target, and intM2003IdCabSSCC the origin header id.
    ''' </summary>
    Public Sub NovoSSCCLin(ByRef intM2004IdLinSSCC As Integer, ByRef intM2003IdCabSSCC As Integer, ByVal strM2003IA_00_SSCC As String, ByRef intM2004NumItem As Integer,
                           ByVal strM2004SSCCOrigem As String, ByVal strM2004CodArtigo As String, ByVal intM2004ArtigoId As Integer,
                           ByVal strM2004Lote As String, ByVal fltM2004Quantidade As Double, ByVal dtmM2004DataRegisto As String, ByVal strM2004User As String, IntNumLinha As Integer)

        Dim StrLote As String = UCase(strM2004Lote)

        ' Item numbers start at 1; a caller passing 0 gets 1 for the first line.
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

            Dim Conn11 As New SqlConnection(conecçao)
            Conn11.Open()

            ' If the target SSCC is not found, intM2003IdCabSSCC keeps the value passed in and the
            ' line is inserted with it.
            Dim Comand11 As New SqlCommand("SELECT intM2003IdCabSSCC,strM2003IA_00_SSCC FROM dbo.USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = '" & SqlTexto(strM2003IA_00_SSCC) & "'", Conn11)
            Dim reader11 As SqlDataReader = Comand11.ExecuteReader()
            reader11.Read()

            Try
                intM2003IdCabSSCC = reader11("intM2003IdCabSSCC")
            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try

        Try


            Dim Conn As New SqlConnection(conecçao)
            Conn.Open()

            Dim Comand As New SqlCommand("SELECT intM2003IdCabSSCC,strM2003IA_00_SSCC,strM2003IA_30_Quantidade,fltM2003QuantidadeInicial,fltM2003QtdActual, intM2003QtdUnCx FROM dbo.USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = '" & SqlTexto(strM2004SSCCOrigem) & "'", Conn)
            Dim reader As SqlDataReader = Comand.ExecuteReader()

            reader.Read()

            ' Each field is read in its own Try, so a NULL column or a missing row leaves that
            ' local at 0 or empty, and the update below works on those defaults.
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
                EmUnidades = reader("intM2003QtdUnCx")
            Catch ex As Exception

            End Try

            reader.Close()
            Conn.Close()

        Catch ex As Exception

        End Try

        Dim SqlstrLogNovoSSccLin As String = String.Empty
        Try
            Dim Conn_ As New SqlConnection(conecçao)
            Conn_.Open()
            Dim Comand_ As New SqlCommand


            ' Insere a linha do SSCC
            Dim valueStart As String = "INSERT INTO dbo.USR_Solretor2_M2004_SSCC_Lin "
            Dim value As String = "(intM2003IdCabSSCC,intM2004LineNum,strM2003SSCCCab,intM2004NumItem,strM2004SSCCOrigem,strM2004CodArtigo,intM2004ArtigoId,strM2004Lote,fltM2004Quantidade,dtmM2004DataRegisto,strM2004User) "
            Dim myValues As String = " values(" & intM2003IdCabSSCC & "," & IntNumLinha & ",'" & SqlTexto(strM2003IA_00_SSCC) & "'," & intM2004NumItem & ",'" & SqlTexto(strM2004SSCCOrigem) & "','" & SqlTexto(strM2004CodArtigo) & "'," &
                intM2004ArtigoId & ",'" & SqlTexto(strM2004Lote) & "'," & DoubleToQuery(Math.Round(fltM2004Quantidade, 5)) & ",'" & SqlTexto(dtmM2004DataRegisto) & "','" & SqlTexto(strM2004User) & "')"


            Comand_.CommandText = valueStart & value & myValues

            SqlstrLogNovoSSccLin = Comand_.CommandText

            Comand_.Connection = Conn_
            Comand_.ExecuteNonQuery()

            ' incrementa numero d linha
            intM2004NumItem = intM2004NumItem + 1

            Dim logenviaEtiqueta As Integer = Class_SolretorGlobais.InsereNoLog(True, Comand_.CommandText, False)


            Conn_.Close()
        Catch ex As Exception
            Dim MensagemErros As New obj_SolretorAlertaErros
            Dim AlertStr As String = "Erro : " & ex.Message & " no modulo  Expedição, CodArtigo: " & strM2004CodArtigo & " User: " & strM2004User & "."
            Dim bodyStr As String = "Erro : " & ex.Message & " no modulo Expedição, CodArtigo: " & strM2004CodArtigo & " User: " & strM2004User & "." & Chr(13) & Chr(10) & "------------------------------------------------" & Chr(13) & Chr(10) &
               ex.Message & Chr(10) & "Fonte:" & ex.Source & Chr(10) & "Detalhe:" & ex.StackTrace & Chr(13) & Chr(10) & "------------------------------------------------" & Chr(13) & Chr(10) & SqlstrLogNovoSSccLin & Chr(13) & Chr(10) & "------------------------------------------------"
            Dim SubjectStr As String = "Sir- " & BDados & " # " & Now & " # Erro no módulo: Expedição"
            MensagemErros.EnviaSMS(AlertStr)
            MensagemErros.Enviaemail(SubjectStr, bodyStr)
            'LOG DE MENSAGEM DE ENVIO DE MAIL
            Dim logmail As Integer = Class_SolretorGlobais.InsereNoLog(True, bodyStr, True)
            ' Leaving here skips the quantity update, so the origin keeps its full quantity when
            ' no line was written.
            Exit Sub

        End Try

        ' Opened outside any Try, so a failure here reaches the caller after the line is already
        ' inserted.
        Dim Conn1 As New SqlConnection(conecçao)
        Conn1.Open()

        ' Returns the highest line id for the target header; with no row in the view,
        ' intM2004IdLinSSCC keeps the caller's value.
        Dim Comand1 As New SqlCommand("SELECT idcabsscc, idlinsscc FROM dbo.USR_Solretor2SAP_View_UltimoIDLinSSCC where idcabsscc = " & intM2003IdCabSSCC & "", Conn1)
        Dim reader1 As SqlDataReader = Comand1.ExecuteReader()
        reader1.Read()

        Try
            intM2004IdLinSSCC = reader1("idlinsscc")
        Catch ex As Exception

        End Try

        Conn1.Close()
        reader1.Close()

        ' vai buscar o numero do novo id das linhas e actuliza a Qtd Actual
        QtdActual = QtdActual - fltM2004Quantidade
        ' calcula a nova quantidade a enviar nas unidades
        Dim NovaQtdString As Integer = QtdActual
        ' calcula a nova quantidade 
        EmUnidades = QtdActual * EmUnidades

        ' altera na cabeçalho a quantidade da palete.
        Try

            Dim Conn As New SqlConnection(conecçao)
            Conn.Open()
            Dim Comand As New SqlCommand
            Comand.Connection = Conn

            ' Targets the origin header by id; when the origin was not found that id is 0.
            Dim SqlstrLOg As String = "update dbo.USR_Solretor2_M2003_SSCC_Cab set  " &
                "strM2003IA_30_Quantidade = " & DoubleToQuery(Math.Round(NovaQtdString, 5)) & ", " &
                "strM2003IA_37_QtdNumeroUnidades = " & EmUnidades & ", fltM2003QtdActual = " & DoubleToQuery(Math.Round(QtdActual, 5)) & ", intM2003QtdEmUnidades = " & EmUnidades &
                ", strM2003EstadoPalete = 'B', dtmM2003DataAlteracao = '" & SqlTexto(dtmM2004DataRegisto) & "', strM2003UserAlteracao = '" & SqlTexto(strM2004User) & "' where intM2003IdCabSSCC = " & SSCCOrigem & ""

            Comand.CommandText = SqlstrLOg

            SqlstrLogNovoSSccLin = Comand.CommandText

            Comand.ExecuteNonQuery()

            Dim logSSCCCab As Integer = Class_SolretorGlobais.InsereNoLog(True, Comand.CommandText, False)

            Conn.Close()



            ' From here the caller's intM2003IdCabSSCC holds the origin header id, not the
            ' target's.
            intM2003IdCabSSCC = SSCCOrigem
            strM2004SSCCOrigem = SsccOrigemStr
        Catch ex As Exception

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
    ''' already 0 or the pallet is missing.
    ''' </summary>
    Public Sub eleminaSSCC(ByVal SSCC As String, ByVal GravaSAP As Boolean)

        ' eliminas a quantidade do sscc
        If GravaSAP = True Then alteraQtdStockSSCC(SSCC, 0, True, "") ' Eliminando o SSCC QtdSCCC = 0

        ' TemErro is an instance field, not a result of the call above; alteraQtdStockSSCC never
        ' sets it.
        If TemErro = False Then

            ' Any failure in the update or the e-mail is swallowed, so the caller gets no sign of
            ' it.
            Try
                Dim Conn1 As New SqlConnection(conecçao)
                Conn1.Open()
                Dim Comand1 As New SqlCommand
                Comand1.Connection = Conn1

                Dim Sql1 As String = "UPDATE dbo.USR_Solretor2_M2003_SSCC_Cab SET bitM2003Eliminado = 'TRUE',dtmM2003DataAlteracao = '" & Format(Now, "MM-dd-yyyy HH:mm:ss") & "', " &
                "strM2003UserAlteracao = '" & SqlTexto(GlobalUtilizador) & "' WHERE strM2003IA_00_SSCC = '" & SqlTexto(SSCC) & "'"

                Comand1.CommandText = Sql1

                Comand1.ExecuteNonQuery()

                Dim logelimina As Integer = Class_SolretorGlobais.InsereNoLog(True, Comand1.CommandText, False)

                Conn1.Close()

                Dim Msg As String = String.Empty

                Dim dadosmail As New Obj_EnviaEmails.ConfMail
                Obj_EnviaEmails.CarregaDadosEnvioMails()
                Obj_EnviaEmails.CarregaDestinatariosMail()
                Obj_EnviaEmails.EnviarMail(Mail_To, Mail_CC, Mail_BCC, "BeTrace - ALERTAS - Foi Eliminado o SSCC: " & SSCC, "ALERTA : Foi Eliminado o SSCC: " & SSCC & " - Alterou no SAP:" & GravaSAP, "BE TRACE - ALERTA", Msg)
                If Msg = String.Empty Then

                Else
                    MsgBox(Msg)

                End If
            Catch ex As Exception

            End Try
        End If


    End Sub

    ''' <summary>
    ''' Overwrites the location text of every header with this SSCC; errors reach the caller.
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
    ''' database and e-mail errors reach the caller.
    ''' </summary>
    Public Sub eleminaSSCCDesperdicio(ByVal SSCC As String, ByVal GravaSAP As Boolean) 

        ' eliminas a quantidade do sscc
        ' No desperdicio nao guardamos no SAP mas qdo for efectuada uma elctrofusao é que tem que ir desfazer.

        If GravaSAP = True Then alteraQtdStockSSCCDesperdicio(SSCC, 0, True, "") ' Eliminando o SSCC QtdSCCC = 0

        If TemErro = False Then


            Dim Conn1 As New SqlConnection(conecçao)
            Conn1.Open()
            Dim Comand1 As New SqlCommand
            Comand1.Connection = Conn1

            Dim Sql1 As String = "UPDATE dbo.USR_Solretor2_M2003_SSCC_Cab SET bitM2003Eliminado = 'TRUE',dtmM2003DataAlteracao = '" & Format(Now, "MM-dd-yyyy HH:mm:ss") & "', " &
            "strM2003UserAlteracao = '" & SqlTexto(GlobalUtilizador) & "' WHERE strM2003IA_00_SSCC = '" & SqlTexto(SSCC) & "'"

            Comand1.CommandText = Sql1

            Comand1.ExecuteNonQuery()

            Dim logelimina As Integer = Class_SolretorGlobais.InsereNoLog(True, Comand1.CommandText, False)

            Conn1.Close()

            Dim Msg As String = String.Empty

            Dim dadosmail As New Obj_EnviaEmails.ConfMail
            Obj_EnviaEmails.CarregaDadosEnvioMails()
            Obj_EnviaEmails.CarregaDestinatariosMail()
            Obj_EnviaEmails.EnviarMail(Mail_To, Mail_CC, Mail_BCC, "BeTrace - ALERTAS - Foi Eliminado o SSCC: " & SSCC, "ALERTA : Foi Eliminado por Desperdicio o SSCC: " & SSCC, "BE TRACE - ALERTA", Msg)
            If Msg = String.Empty Then

            Else
                MsgBox(Msg)

            End If
        End If
    End Sub
    ''' <summary>
    ''' Restores a soft-deleted pallet by setting the flag to NULL, not FALSE, so "not eliminated"
    ''' means NULL. The quantity is not touched, so a pallet zeroed on deletion stays at 0.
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
    ''' counts and strM2003IA_30_Quantidade stay as they are.
    ''' </summary>
    Public Sub eliminaLinhasSSCC(ByVal SsccCab As String, ByVal GravaSAP As Boolean)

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

        Do While ReaderStock.Read = True
            Dim SsccOrigem As String = ReaderStock("strM2004SSCCOrigem")
            ArtigoStr = ReaderStock("strM2004CodArtigo")
            LoteStr = ReaderStock("strM2004Lote")

            QtdLinha = ReaderStock("qtd")

            ' A second connection is needed because ReaderStock still holds ConnStock; a
            ' SqlConnection with an open reader cannot run another command unless MARS is enabled.
            Dim ConnStockOrig As New SqlConnection(Class_SolretorGlobais.conecçao)
            ConnStockOrig.Open()
            Dim ComandStockOrig As New SqlCommand
            ComandStockOrig.Connection = ConnStockOrig
            ' Each origin update commits on its own. If one fails part way, earlier origins keep
            ' the added quantity and no line gets flagged.
            ComandStockOrig.CommandText = "UPDATE dbo.USR_Solretor2_M2003_SSCC_Cab SET fltM2003QtdActual = fltM2003QtdActual + " & DoubleToQuery(Math.Round(QtdLinha, 5)) & ",dtmM2003DataAlteracao = '" & Format(Now, "MM-dd-yyyy HH:mm:ss") & "', " &
               "strM2003UserAlteracao = '" & SqlTexto(GlobalUtilizador) & "' WHERE strM2003IA_00_SSCC = '" & SqlTexto(SsccOrigem) & "'"
            ComandStockOrig.ExecuteNonQuery()
            ConnStockOrig.Close()

            ' retorna o armazem 
            ProcuraArmSSCC(SsccOrigem, ArmazemStr)

            SsccOrigem = String.Empty
        Loop

        If GravaSAP = True Then

        End If

        ReaderStock.Close()
        ConnStock.Close()

        Dim Conn_ As New SqlConnection(conecçao)
        Conn_.Open()

        Dim Comand_ As New SqlCommand
        Comand_.Connection = Conn_

        ' Runs only after every origin has been credited, so a flagged line means its quantity was
        ' returned.
        Dim Sql1 As String = "UPDATE dbo.USR_Solretor2_M2004_SSCC_Lin SET bitM2004Eliminado = 'TRUE',dtmM2004DataAlteracao = '" & Format(Now, "MM-dd-yyyy HH:mm:ss") & "', " &
                "strM2004UserAlteracao = '" & SqlTexto(GlobalUtilizador) & "' WHERE strM2003SSCCCab = '" & SqlTexto(SsccCab) & "'"

        Comand_.CommandText = Sql1

        Comand_.ExecuteNonQuery()

        Dim logelimina As Integer = Class_SolretorGlobais.InsereNoLog(True, Comand_.CommandText, False)


        Conn_.Close()


    End Sub
    ''' <summary>
    ''' QtdValida is the new absolute quantity, not an amount to subtract. The header is updated
    ''' only when QtdValida is strictly below the stored quantity: stored 50 with QtdValida 20 sets
    ''' 20; QtdValida 50 or 60 writes nothing.
    ''' </summary>
    Public Sub alteraQtdStockSSCC(ByVal SSCC As String, ByVal QtdValida As Double, GravaNoSAP As Boolean, ByVal EtiDoc As String)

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
                ' If the pallet is missing or the read fails, Qtd stays 0, so the check below
                ' leaves without writing.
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
        NovaQtd = Qtd - QtdValida

        Dim QtdEmUnidades As Integer

        ' Units follow the new quantity: 20 * 12 per box = 240, rounded to an Integer.
        QtdEmUnidades = QtdValida * EmUnidades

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
    ''' alteraQtdStockSSCC for the handheld terminals; flag tells whether the quantity was written.
    ''' </summary>
    Public Sub alteraQtdStockSSCC_X64(ByVal SSCC As String, ByVal QtdValida As Double, GravaNoSAP As Boolean, ByVal EtiDoc As String, ByRef flag As Boolean)
        Dim Qtd As Double
        Dim Conn1 As New SqlConnection(conecçao)
        Conn1.Open()
        Dim Comand1 As New SqlCommand("SELECT fltM2003QtdActual FROM dbo.USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = @sscc", Conn1)
        Comand1.Parameters.AddWithValue("@sscc", If(SSCC, ""))
        Try
            Qtd = Math.Round(CDbl(Comand1.ExecuteScalar()), 5)
        Catch ex As Exception
        End Try
        Conn1.Close()
        flag = Qtd - QtdValida > 0
        If flag Then alteraQtdStockSSCC(SSCC, QtdValida, GravaNoSAP, EtiDoc)
    End Sub

    ''' <summary>
    ''' Same reads, rules and writes as alteraQtdStockSSCC.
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
        NovaQtd = Qtd - QtdValida

        Dim QtdEmUnidades As Integer

        QtdEmUnidades = QtdValida * EmUnidades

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
    ''' Armazem keeps the caller's value when the pallet is missing or has no warehouse; errors are
    ''' swallowed.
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
    ''' <summary>
    ''' Sums fltM2003QtdActual over USR_Solretor2_View_SSCCEmStock for one article. When the article has
    ''' no rows, StockBeTrace keeps the caller's value instead of becoming 0, so callers need to
    ''' pass 0.
    ''' </summary>
    Public Sub ConsultaStockArtigo(ByVal CodArtigo As String, ByRef StockBeTrace As Double, ByRef StockSAP As Double)

        Try
            Dim ConnStock As New SqlConnection(conecçao)
            ConnStock.Open()

            FormSolretor0Principal.ToolStripProgressBar1.Value = 20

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

        ' Reset after the query whether or not it succeeded.
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0


        Try


        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Same as ConsultaStockArtigo, also filtered by lot. The filter uses Lote as passed, while
    ''' NovoSSCC stores lots upper-cased.
    ''' </summary>
    Public Sub ConsultaStockArtigoLote(ByVal CodArtigo As String, ByVal Lote As String, ByRef StkBeTrace As Double, ByRef StkSAP As Double)

        Dim StrLote As String = UCase(Lote)
        Try
            Dim ConnStock As New SqlConnection(conecçao)
            ConnStock.Open()

            FormSolretor0Principal.ToolStripProgressBar1.Value = 20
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
    ''' Same as ConsultaStockArtigo, also filtered by strCodArmazem.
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
    ''' number.
    ''' </summary>
    Public Sub DivideSSCC(ByVal SSCCOrigem As String, ByVal QtdRetirar As Double, ByRef NovoSSCC As String, ByVal Utilizador As String)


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
            Dim value1 As String = "     (strM2003ArtigoCodigo,strM2003ArtigoDescricao,intM2003ArtigoId,dtmM2003DataMovimento," &
                     "strM2003IA_01_GTIN,strM2003IA_02_EAN,strM2003IA_03_,strM2003IA_04_,strM2003IA_10_Lote," &
                      "strM2003IA_11_DataProducao,strM2003IA_13_DataEmbalagem,strM2003IA_14_,strM2003IA_15_DataMinimaValidade," &
                      "strM2003IA_16_,strM2003IA_17_DataMaximaValidade,strM2003IA_18_,strM2003IA_19_,strM2003IA_20_VarianteDoProduto," &
                      "strM2003IA_21_NumeroSerie,strM2003IA_22_HIBCC,strM2003IA_30_Quantidade,strM2003IA_31_,strM2003IA_32_,strM2003IA_33_," &
                      "strM2003IA_34_,strM2003IA_35_,strM2003IA_36_,strM2003IA_37_QtdNumeroUnidades,strM2003IA_41_,strM2003IA_400_NumRequesicao,strM2003IA_401_NumConsignacao," &
                      "strM2003IA_402_NumEncomenda,strM2003IA_403_CodRota,strM2003IA_422_PaisOrigem,fltM2003QuantidadeInicial,fltM2003QtdReservada,fltM2003QtdActual,intM2003QtdEmUnidades," &
                      "                   intM2003QtdUnCx,intM2003CodLocalizacaoArmazem,intM2003CodTipoMovimento,fltM2003Peso,dtmM2003DataRegisto,strM2003User," &
                      "                   strM2003Modulo,strM2003LinhaProducao,strM2003TipoPalete,strM2003EstadoPalete,strM2003Natureza,bitM2003SSCCMisto,strCodArmazem,StrM2003Localizacao,dtmM2003DataHoraEntArmazem) "
            ' INSERT ... SELECT copies each listed column from the origin except these: the
            ' quantities become QtdRetirar, intM2003QtdEmUnidades becomes QtdRetirar *
            ' intM2003QtdUnCx, and the user and times are the current ones.
            ' strM2003IA_37_QtdNumeroUnidades is copied unchanged. strM2003IA_00_SSCC is not in
            ' the list, so the new row has no SSCC until the update below. If no row has
            ' SSCCOrigem, nothing is inserted and no error is raised.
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
            Comand1.ExecuteNonQuery()

            Conn1.Close()

        Catch ex As Exception


            ' Failures in this method exit silently: no message box, SMS or e-mail.
            Exit Sub

        End Try


        'Vai Buscar o numero do Sscc
        Try
            Dim Conn As New SqlConnection(conecçao)
            Conn.Open()
            ' Same lookup as in NovoSSCC: the highest header id for Utilizador.
            Dim Comand As New SqlCommand("SELECT MAX(intM2003IdCabSSCC) AS idSSCC, strM2003User FROM dbo.USR_Solretor2_M2003_SSCC_Cab GROUP BY strM2003User HAVING (strM2003User = '" & SqlTexto(Utilizador) & "')", Conn)

            Dim reader As SqlDataReader = Comand.ExecuteReader()


            reader.Read()


            IdSSCC = reader("idSSCC")


            reader.Close()
            Conn.Close()
            NovoSSCC = IdSSCC
            Dim num, numZeros As Integer

            num = Len(NovoSSCC)
            ' Pads the id to 11 digits with no leading "3" and no check digit, unlike NovoSSCC: id
            ' 1234 gives the two prefixes followed by 00000001234.
            numZeros = 11 - num

            For i = 1 To numZeros
                NovoSSCC = 0 & NovoSSCC
            Next

            ' Depois de ter o novo SSCC vamos inserir as linhas na tabela 
            NovoSSCC = CodPaisEAN & CodRegCodipor & NovoSSCC

        Catch ex As Exception
            ' Fallback serial 00000000001. IdSSCC stays 0, so the update below targets header id
            ' 0.
            NovoSSCC = CodPaisEAN & CodRegCodipor & "00000000001"

        End Try

        'Update do cabeçalho do Sscc
        Try

            Dim Conn As New SqlConnection(conecçao)
            Dim Comand As New SqlCommand("update dbo.USR_Solretor2_M2003_SSCC_Cab set strM2003IA_00_SSCC = '" & SqlTexto(NovoSSCC) & "' where intM2003IdCabSSCC = " & IdSSCC & "", Conn)

            Conn.Open()
            Comand.Connection = Conn

            Comand.ExecuteNonQuery()

            Dim logmail As Integer = Class_SolretorGlobais.InsereNoLog(True, Comand.CommandText, False)

            Conn.Close()

        Catch ex As Exception
            Exit Sub
        End Try


        Dim ArtigoStr As String = String.Empty
        Dim LoteStr As String = String.Empty

            ' obtem o artigo e o lote do novo SSCC
            Try
                Dim ConnStock As New SqlConnection(conecçao)
                ConnStock.Open()
                ' If this read fails, an empty article and lot are passed on to the line.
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
        ' header id. Article id and line number are recorded as 0.
        NovoSSCCLin(IdLinha, NumLinhasSSCC, NovoSSCC, 0, SSCCOrigem, ArtigoStr, 0, LoteStr, QtdRetirar, DataRegisto, Utilizador, 0)

    End Sub

    ''' <summary>
    ''' Reads the pallet's lot, quantity, warehouse and article into locals. erro is cleared at the
    ''' start and read errors are swallowed, so it comes back empty.
    ''' </summary>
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
    ''' Doubles every single quote so a value can sit inside a '...' SQL literal: it's becomes
    ''' it''s. Only for quoted values; numbers are concatenated without it.
    ''' </summary>
    Private Shared Function SqlTexto(ByVal Valor As String) As String
        Return Replace(Valor, "'", "''")
    End Function
End Class
