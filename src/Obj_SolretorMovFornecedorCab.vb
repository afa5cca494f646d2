' Creates and reads receipt headers in USR_Solretor2_M2001_MovimentosEntrada_Cab and reads the
' highest order number from the matching lines table. NovoBDMovCab drives the creation:
' ProcuraNumDocInterno returns the highest internal number for a type, NovoBDMovCab adds one and
' inserts the header, then procuraEntrada reads the row back by type and number to return its id.
' The three header methods share one pattern: a caller's connection and transaction are used as
' given and left open, otherwise each method opens and closes its own connection. Only
' NovoBDMovCab rethrows errors, and only when a transaction was passed; the other methods absorb
' them.
Imports System.Data.SqlClient

Public Class Obj_SolretorMovFornecedorCab
    Inherits Class_SolretorFornecedor
    Public numeroDocumento As Integer
    Public condPag As String
    Public moeda As String
    Public obsDoc As String
    Public TipoDocumento As String
    Public urgente As Boolean
    Public dataDocumento As Date
    Public dataEntrega As Date

    ''' <summary>
    ''' Creates a receipt header only when intM2001NumDocumentoInterno is 0. It returns the new
    ''' number and, through procuraEntrada, the new id in the ByRef arguments. If the last number
    ''' for the internal type is 41, the new header gets 42. With the caller's connection and
    ''' transaction every step runs inside them, and an error goes back to the caller.
    ''' </summary>
    Public Sub NovoBDMovCab(ByRef intM2001Id As Integer, intM2001TipoDocumentointerno As Integer, ByRef intM2001NumDocumentoInterno As Integer, strM2001TipoDocumentoExterno As String, intM2001NumDocumentoExterno As String, StrM2001CodFornecedor As String, dtmM2001DataMovimento As String, strM2001Utilizador As String, strM2001Matricula As String, intM2001TipoDepartamento As Integer, dtmM2001DataRegisto As String,
                            Optional ByVal Ligacao As SqlConnection = Nothing, Optional ByVal Transacao As SqlTransaction = Nothing)
        Dim cn As SqlConnection
        Dim cmd As SqlCommand
        Dim sql As String
        Dim lastid As Integer
        Dim oLog As Class_SolretorGlobais
        If intM2001NumDocumentoInterno = 0 Then
            ' If the type has no headers yet, the lookup finds no row, so the number stays 0 and
            ' the first document becomes 1.
            ProcuraNumDocInterno(intM2001TipoDocumentointerno, intM2001NumDocumentoInterno, intM2001Id, Ligacao, Transacao)
            ' Besides the number, the lookup wrote the type's highest existing id into intM2001Id;
            ' only the procuraEntrada call below replaces it with the new row's id.
            intM2001NumDocumentoInterno += 1

            Try
                ' Uses the caller's connection when one is passed, otherwise a new one from the
                ' global connection string, which only then is opened here and closed after the
                ' insert.
                cn = If(Ligacao, New SqlConnection(RENLENO.Class_SolretorGlobais.conecçao))
                If Ligacao Is Nothing Then cn.Open()
                cmd = New SqlCommand()
                cmd.Connection = cn
                ' A Nothing transaction leaves the command outside any transaction, which is what
                ' the own-connection case needs.
                cmd.Transaction = Transacao
                sql = "insert into USR_Solretor2_M2001_MovimentosEntrada_Cab (intM2001NumDocumentoInterno,intM2001IdTipoDocumentoInterno, strM2001TipoDocumentoExterno,intM2001NumDocumentoExterno,StrM2001CodFornecedor,dtmM2001DataMovimento,strM2001Utilizador,strM2001Matricula, dtmM2001DataRegisto)"
                ' The internal number and type are integers joined into the SQL text, while every
                ' other value goes through a parameter, with Nothing sent as an empty string.
                ' Example: number 42 of type 3 gives values(42,3,@TipoDocExterno,...).
                sql = sql + " values(" & CStr(intM2001NumDocumentoInterno) & "," & CStr(intM2001TipoDocumentointerno) & ",@TipoDocExterno,@NumDocExterno,@CodFornecedor,@DataMovimento,@Utilizador,@Matricula,@DataRegisto)"
                cmd.CommandText = sql
                cmd.Parameters.AddWithValue("@TipoDocExterno", If(strM2001TipoDocumentoExterno, String.Empty))
                cmd.Parameters.AddWithValue("@NumDocExterno", If(intM2001NumDocumentoExterno, String.Empty))
                cmd.Parameters.AddWithValue("@CodFornecedor", If(StrM2001CodFornecedor, String.Empty))
                cmd.Parameters.AddWithValue("@DataMovimento", If(dtmM2001DataMovimento, String.Empty))
                cmd.Parameters.AddWithValue("@Utilizador", If(strM2001Utilizador, String.Empty))
                cmd.Parameters.AddWithValue("@Matricula", If(strM2001Matricula, String.Empty))
                cmd.Parameters.AddWithValue("@DataRegisto", If(dtmM2001DataRegisto, String.Empty))
                cmd.ExecuteNonQuery()
                ' The log receives the command text with its @ placeholders, not the parameter
                ' values; the error path below passes 1 instead of 0 as the last argument.
                lastid = RENLENO.Class_SolretorGlobais.InsereNoLog(1, cmd.CommandText, 0)
                ' The own connection is closed before the read-back, so in that case
                ' procuraEntrada opens a fresh one.
                If Ligacao Is Nothing Then cn.Close()
                ' The read-back matches the new row by type and number only where
                ' bitM2001IntegradoEti is null, a column this insert does not set. The literal
                ' zeros fill ByRef slots whose read-back values are discarded, and the new number
                ' travels as a string and comes back into the Integer argument.
                procuraEntrada(intM2001Id, intM2001TipoDocumentointerno, intM2001NumDocumentoInterno, 0, 0, 0, 0, 0, 0, Ligacao, Transacao)
            Catch exp As Exception
                ' With a transaction the exception is rethrown unchanged, skipping the message
                ' box, SMS, e-mail and error log below.
                If Transacao IsNot Nothing Then Throw
                MsgBox("Erro: " & exp.Message & Chr(10) + "Fonte:" + exp.Source & Chr(10) + "Detalhe:" + exp.StackTrace)
                Dim objSMS As New obj_SolretorAlertaErros()
                Dim assunto As String
                Dim body As String
                Dim msg As String
                assunto = "Erro : " & exp.Message & " no modulo Entradas - NovoBDMovCab User: " & RENLENO.Class_SolretorGlobais.GlobalUtilizador & "."
                body = "Erro : " & exp.Message & " no modulo Entradas - NovoBDMovCab User: " & RENLENO.Class_SolretorGlobais.GlobalUtilizador & "." & Chr(13) + Chr(10) + "------------------------------------------------" & Chr(13) + Chr(10) & exp.Message & Chr(10) + "Fonte:" + exp.Source & Chr(10) + "Detalhe:" + exp.StackTrace
                msg = "Sir- " & Class_SolretorGlobais.BDados & " # " & Now & " # " & "Erro no módulo: Entradas - NovoBDMovCab"
                ' The short subject goes to EnviaSMS, while msg, with the database name and
                ' current time, and the full body with the stack trace go to Enviaemail.
                objSMS.EnviaSMS(assunto)
                objSMS.Enviaemail(msg, body)
                lastid = RENLENO.Class_SolretorGlobais.InsereNoLog(1, body, 1)
            End Try
        End If
    End Sub

    Public Sub ProcuraNumDocInterno(intM2001TipoDocumentointerno As Integer, ByRef intM2001NumDocumentoInterno As Integer, ByRef idCab As Integer, Optional ByVal Ligacao As SqlConnection = Nothing, Optional ByVal Transacao As SqlTransaction = Nothing)
        Dim cn As SqlConnection
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Try
            cn = If(Ligacao, New SqlConnection(RENLENO.Class_SolretorGlobais.conecçao))
            If Ligacao Is Nothing Then cn.Open()


            ' Grouping by type and filtering with HAVING yields at most one row, holding the
            ' type's highest number and highest id, each taken on its own. Example: numbers 1 to
            ' 41 with ids up to 120 return 41 and 120.
            cmd = New SqlCommand("SELECT intM2001IdTipoDocumentoInterno AS TipoDocumento, MAX(intM2001NumDocumentoInterno) AS UltimoNumDocInterno, MAX(intM2001Id) AS Id FROM dbo.USR_Solretor2_M2001_MovimentosEntrada_Cab GROUP BY intM2001IdTipoDocumentoInterno having intM2001IdTipoDocumentoInterno = " & CStr(intM2001TipoDocumentointerno) & "", cn, Transacao)
            dr = cmd.ExecuteReader()
            ' With no row for the type, both ByRef arguments keep the values passed in.
            If dr.Read() Then
                intM2001TipoDocumentointerno = dr.Item("TipoDocumento")
                intM2001NumDocumentoInterno = dr.Item("UltimoNumDocInterno")
                idCab = dr.Item("Id")
            End If

            dr.Close()
            If Ligacao Is Nothing Then cn.Close()
        Catch ex As Exception
            ' Errors show a message box and are not rethrown, even when a transaction was passed.
            MsgBox("Erro: " & ex.Message & Chr(10) + "Fonte:" + ex.Source & Chr(10) + "Detalhe:" + ex.StackTrace)
        End Try
        Exit Sub
    End Sub

    Public Sub procuraEntrada(ByRef intM2001Id As Integer, ByRef intM2001TipoDocumentointerno As Integer, ByRef intM2001NumDocumentoInterno As String, ByRef strM2001TipoDocumentoExterno As String, ByRef intM2001NumDocumentoExterno As String, ByRef StrM2001CodFornecedor As String, ByRef dtmM2001DataMovimento As String, ByRef strM2001Matricula As String, ByRef intM2001TipoDepartamento As Integer,
                              Optional ByVal Ligacao As SqlConnection = Nothing, Optional ByVal Transacao As SqlTransaction = Nothing)
        Dim cn As SqlConnection
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Try
            cn = If(Ligacao, New SqlConnection(RENLENO.Class_SolretorGlobais.conecçao))
            If Ligacao Is Nothing Then cn.Open()

            ' Only headers with bitM2001IntegradoEti null are matched. The type is joined into the
            ' text, while the number goes in as a parameter with Nothing sent as an empty string.
            ' With no ORDER BY, a duplicate type and number returns whichever matching row the
            ' server yields first.
            cmd = New SqlCommand("SELECT intM2001Id, intM2001NumDocumentoInterno, intM2001IdTipoDocumentoInterno, strM2001TipoDocumentoExterno, intM2001NumDocumentoExterno, strM2001Matricula, bitM2001IntegradoEti, intM2001TipoDepartamento, dtmM2001DataMovimento FROM dbo.USR_Solretor2_M2001_MovimentosEntrada_Cab WHERE bitM2001IntegradoEti is null and intM2001IdTipoDocumentoInterno = " & CStr(intM2001TipoDocumentointerno) & " and intM2001NumDocumentoInterno = @NumDocInterno", cn)
            cmd.Parameters.AddWithValue("@NumDocInterno", If(intM2001NumDocumentoInterno, String.Empty))
            ' A command on a connection that holds an open SqlClient transaction must be given
            ' that transaction or ExecuteReader throws; with Nothing it runs on its own.
            cmd.Transaction = Transacao
            dr = cmd.ExecuteReader()
            ' When no row matches, reading the item throws and the handler closes the reader,
            ' leaving every ByRef argument as passed.
            dr.Read()

            ' A DBNull in any column throws at its assignment, so the fields before it keep the
            ' new values and those after it keep the passed ones.
            intM2001Id = dr.Item("intM2001Id")
            intM2001TipoDocumentointerno = dr.Item("intM2001IdTipoDocumentoInterno")
            intM2001NumDocumentoInterno = dr.Item("intM2001NumDocumentoInterno")
            strM2001TipoDocumentoExterno = dr.Item("strM2001TipoDocumentoExterno")
            intM2001NumDocumentoExterno = dr.Item("intM2001NumDocumentoExterno")
            dtmM2001DataMovimento = dr.Item("dtmM2001DataMovimento")
            strM2001Matricula = dr.Item("strM2001Matricula")
            dr.Close()
            If Ligacao Is Nothing Then cn.Close()
        Catch ex As Exception
            ' The error is absorbed here, and closing the reader first lets a shared caller
            ' connection run further commands.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
        End Try
        Exit Sub
    End Sub
    Public Sub NavegaUltimaEncomenda(ByRef idcab As Integer, ByRef NumEncomenda As Integer)

        Dim cn As SqlConnection
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Try
            ' Always uses its own connection with no transaction, whatever the caller holds.
            cn = New SqlConnection(RENLENO.Class_SolretorGlobais.conecçao)
            cn.Open()
            ' The HAVING filter gives at most one row, holding the highest order number among the
            ' header's lines.
            cmd = New SqlCommand("SELECT intM2002IdMovimentoCab AS intEntradaMovimentoCab, MAX(intM2002NumEncomenda) AS intEntradaEncomenda FROM dbo.USR_Solretor2_M2002_MovimentosEntrada_Lin GROUP BY intM2002IdMovimentoCab HAVING(intM2002IdMovimentoCab = " & CStr(idcab) & ")", cn)
            dr = cmd.ExecuteReader
            dr.Read()
            ' When the header has no lines, Read returns False and this read throws; the empty
            ' handler leaves NumEncomenda as passed, and idcab is never written.
            NumEncomenda = dr.Item("intEntradaEncomenda")
            dr.Close()
            cn.Close()
        Catch ex As Exception
        End Try
    End Sub


End Class
