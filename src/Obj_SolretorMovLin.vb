' Stores and queries receipt lines in USR_Solretor2_M2002_MovimentosEntrada_Lin, carrying line
' fields on top of the inherited article class. GravaBDMovLin inserts one line and hands back the
' next line number through its ByRef argument, so a caller that feeds that value into each
' following call numbers its lines in sequence. Only GravaBDMovLin accepts a caller connection and
' transaction. EliminaEntradaLin marks lines deleted by SSCC and ConsultaQTDAcomulada reads an
' accumulated quantity from a view, each on its own connection and absorbing its errors.
Imports System.Data.SqlClient

Public Class Obj_SolretorMovLin
    Inherits RENLENO.Class_SolretorArtigo

    Public IdLinha As Integer
    Public NumeroDocumento As Integer
    Public TipoLinha As Integer
    Public CodTaxaIVA As Integer
    Public Quantidade As Double
    Public QuantidadePendente As Double
    Public QuantidadeAnulada As Double
    Public QuantidadeSatisfeita As Double
    Public PreçoUnitario As Double
    Public Desconto1 As Double
    Public Desconto2 As Double
    Public Desconto3 As Double
    Public TaxaIVA As Double
    Public CodArmazem As String
    Public Natureza As String

    ''' <summary>
    ''' Inserts one receipt line. A line number of 0 is saved as 1. After a successful insert the
    ''' caller's number is one past the saved line, so passing 0 returns 2 and passing 5 returns 6.
    ''' With the caller's connection and transaction the insert runs inside them, and an error goes
    ''' back to the caller.
    ''' </summary>
    Public Sub GravaBDMovLin(ByRef intM2002IdMovimentoLin As Integer, intM2002IdMovimentoCab As Integer, ByRef intM2002NumLinha As Integer, intM2002IdEncLin As Integer, intM2002NumEncomenda As Integer, strM2002SSCC As String, strM2002LoteFornecedor As String, strM2002LoteInterno As String, intM2002IdLoteInterno As Integer, fltM2002Quantidade As Double, bitM2002Integrado As Boolean, strM2002User As String, dtmM2002DataRegisto As String, strM2002CodArtigo As String, strM2002CodArmazem As String,
                             Optional ByVal Ligacao As SqlConnection = Nothing, Optional ByVal Transacao As SqlTransaction = Nothing)
        Dim cn As SqlConnection
        Dim cmd As SqlCommand
        Dim sql As String
        Dim lastid As Integer
        Dim oLog As Class_SolretorGlobais

        ' Both lot codes are stored upper case, so a lot typed as ab12 is saved as AB12.
        strM2002LoteInterno = UCase(strM2002LoteInterno)
        strM2002LoteFornecedor = UCase(strM2002LoteFornecedor)
        If intM2002NumLinha = 0 Then
            intM2002NumLinha += 1
        End If
        Try
            cn = If(Ligacao, New SqlConnection(RENLENO.Class_SolretorGlobais.conecçao))

            cmd = New SqlCommand()
            ' Ids, line number, order number and quantity are joined into the SQL text, the
            ' quantity through DoubleToQuery; the text fields are parameters, with Nothing sent as
            ' an empty string.
            cmd.CommandText = "insert into USR_Solretor2_M2002_MovimentosEntrada_Lin (intM2002IdMovimentoCab,strM2002CodArmazem,intM2002NumLinha,intM2002IdEncLin,intM2002NumEncomenda,strM2002SSCC,strM2002LoteFornecedor,strM2002LoteInterno,intM2002IdLoteInterno,fltM2002Quantidade,dtmM2002DataRegisto,strM2002User,strM2002CodArtigo) values(" & CStr(intM2002IdMovimentoCab) & ",@CodArmazem," & CStr(intM2002NumLinha) & "," & CStr(intM2002IdEncLin) & "," & CStr(intM2002NumEncomenda) & ",@SSCC,@LoteFornecedor,@LoteInterno," & CStr(intM2002IdLoteInterno) & "," & Class_SolretorGlobais.DoubleToQuery(fltM2002Quantidade) & ",@DataRegisto,@User,@CodArtigo)"
            cmd.Parameters.AddWithValue("@CodArmazem", If(strM2002CodArmazem, String.Empty))
            cmd.Parameters.AddWithValue("@SSCC", If(strM2002SSCC, String.Empty))
            cmd.Parameters.AddWithValue("@LoteFornecedor", If(strM2002LoteFornecedor, String.Empty))
            cmd.Parameters.AddWithValue("@LoteInterno", If(strM2002LoteInterno, String.Empty))
            cmd.Parameters.AddWithValue("@DataRegisto", If(dtmM2002DataRegisto, String.Empty))
            cmd.Parameters.AddWithValue("@User", If(strM2002User, String.Empty))
            cmd.Parameters.AddWithValue("@CodArtigo", If(strM2002CodArtigo, String.Empty))
            cmd.Connection = cn
            cmd.Transaction = Transacao
            ' Opened only when no caller connection was given, so a caller connection must already
            ' be open.
            If Ligacao Is Nothing Then cn.Open()
            ' The number advances before the insert runs, and each catch path below steps it back,
            ' so a failed insert numbered 3 hands back 3 rather than 4.
            intM2002NumLinha += 1
            cmd.ExecuteNonQuery()
            ' Logs the command text with its placeholders, not the values.
            lastid = RENLENO.Class_SolretorGlobais.InsereNoLog(1, cmd.CommandText, 0)
            If Ligacao Is Nothing Then cn.Close()
        Catch ex As Exception
            ' The colon keeps both the step back and the rethrow inside this single-line If, so
            ' within a transaction the caller sees the error.
            If Transacao IsNot Nothing Then intM2002NumLinha -= 1 : Throw
            MsgBox("Erro: " & ex.Message & Chr(10) + "Fonte:" + ex.Source & Chr(10) + "Detalhe:" + ex.StackTrace)
            ' Without a transaction the error is shown in a message box and not rethrown.
            intM2002NumLinha -= 1
        End Try

    End Sub
    Public Sub calcPendBdEncomendas(_IdEncLin As Integer, ByRef _QtdPendente As Double, _QtdEncomendada As Double, ByRef _QtdSatisfeita As Double, ByRef _QtdAnulada As Double, _QtdSSCC As Double, actualizaNaBd As Boolean)
    End Sub

    Public Sub EliminaEntradaLin(sscc As String)
        Dim cn As SqlConnection
        Dim cmd As SqlCommand
        Dim sql As String
        Dim lastid As Integer
        Try
            cn = New SqlConnection(RENLENO.Class_SolretorGlobais.conecçao)
            cn.Open()
            cmd = New SqlCommand
            cmd.Connection = cn
            ' Rows are flagged rather than removed, for every line with this SSCC whatever its
            ' header. The change time comes from the client clock and is inlined as a month-first
            ' literal.
            sql = "UPDATE dbo.USR_Solretor2_M2002_MovimentosEntrada_Lin SET bitM2002Eliminado = 'TRUE',dtmM2002DataAlteracao = '" & Format(DateAndTime.Now, "MM-dd-yyyy HH:mm:ss") & "', StrM2002UserAlteracao = @UserAlteracao WHERE strM2002SSCC = @SSCC"
            cmd.CommandText = sql
            cmd.Parameters.AddWithValue("@UserAlteracao", If(CStr(Class_SolretorGlobais.GlobalUtilizador), String.Empty))
            cmd.Parameters.AddWithValue("@SSCC", If(sscc, String.Empty))
            cmd.ExecuteNonQuery()
            ' Any failure here, including a failed log write, is absorbed silently by the empty
            ' handler.
            lastid = RENLENO.Class_SolretorGlobais.InsereNoLog(1, cmd.CommandText, 0)
            cn.Close()
        Catch ex As Exception
        End Try

    End Sub

    Public Sub ConsultaQTDAcomulada(_IdEntrada As Integer, _idLinEnc As Integer, ByRef _QtdAcomulada As Double)
        Dim cn As SqlConnection
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Try
            cn = New SqlConnection(RENLENO.Class_SolretorGlobais.conecçao)
            cn.Open()
            ' Both ids are joined into the SQL text, and the view gives the accumulated quantity
            ' for one order line within one header.
            cmd = New SqlCommand("select intM2002IdEncLin,intM2002IdMovimentoCab, fltM2002TotalQtd FROM USR_Solretor2_view_QtdEncAcomulado WHERE intM2002IdEncLin =" & CStr(_idLinEnc) & " AND intM2002IdMovimentoCab =" & CStr(_IdEntrada) & "", cn)
            dr = cmd.ExecuteReader()
            dr.Read()
            ' No row, a DBNull total or any connection error all end in the handler, which reports
            ' 0.
            _QtdAcomulada = dr.Item("fltM2002TotalQtd")
            dr.Close()
            cn.Close()
        Catch ex As Exception
            _QtdAcomulada = 0
        End Try

    End Sub

    Public Sub novolote(ByRef _loteInterno As String, _CodArtigo As String, ByRef _DataValidade As Date, _LoteFornecedor As String, _MaskLote As String, _GravaBd As Boolean)
        UCase(_LoteFornecedor)
        Dim tamMask As String = String.Empty
        Dim codCli As Integer = 0
        Dim mesDigitos As String = "07"

        Dim ultimologfornecedor As String = String.Empty
        Dim ultimonumlote As Integer = 0
        Dim letrasart As Integer = 0
        Dim randString As String = String.Empty
    End Sub


End Class
