' Resolves the batch id for a product code and batch code pair in USR_Solretor2_M2005_Lotes,
' creating the row on first use, and reads a batch's maximum validity. GravaLote runs a lookup
' first. Only when that lookup raises an exception does it run an insert and then the same lookup
' again, each on its own connection opened from conecçao. A missing row is detected by the column
' read that fails after an empty Read, not by checking what Read returns. An insert failure is
' reported through SqlErr or a message box, then by SMS, email and InsereNoLog, while
' ProcuraValidade reports only by message box.
Imports System.Data.SqlClient

''' <summary>
''' Reads and creates batch rows in USR_Solretor2_M2005_Lotes, keyed by product code and batch code.
''' </summary>
Public Class obj_SolretorMovLotes

    ''' <summary>
    ''' Returns the batch id through intM2005IdLote. An existing product and batch pair is reused.
    ''' Otherwise it is inserted and then read back. If neither step finds a row, the caller's value
    ''' is left unchanged. A caller that gives SqlErr gets the error there instead of a message box.
    ''' </summary>
    Sub GravaLote(ByRef intM2005IdLote As Integer, ByVal strM2005Lote As String, ByVal strM2005CodArtigo As String, ByVal dtmM2005DataValidadeMin As String, ByVal dtmM2005DataValidadeMax As String, Optional ByRef SqlErr As String = Nothing)

        Dim strUCLote As String = UCase(strM2005Lote)
        ' The time part is literal zeros, so every insert records the current day at midnight, as
        ' text with the month first, then the day, then a four-digit year.
        Dim strData As String = Format(Now, "MM-dd-yyyy 00:00:00")
        Dim blnLoteExiste As Boolean
        Dim i As Integer = 0
        Dim comandotext As String
        'Verifico Se o Lote Ja Existe
        Try
            Dim SQLLote As New SqlConnection(conecçao)
            Dim cmdverifica As New SqlCommand("select intM2005IdLote,strM2005Lote, strM2005CodArtigo FROM USR_Solretor2_M2005_Lotes" & " WHERE strM2005CodArtigo = @CodArtigo and strM2005Lote = @Lote", SQLLote)
            cmdverifica.Parameters.AddWithValue("@CodArtigo", strM2005CodArtigo)
            cmdverifica.Parameters.AddWithValue("@Lote", strM2005Lote)
            SQLLote.Open()
            Dim reader As SqlDataReader = cmdverifica.ExecuteReader
            ' When no row matches, Read returns False and the column read below throws, so the
            ' catch marks the batch as new. When several rows match, the first row the server
            ' returns supplies the id.
            reader.Read()

            'Passo Referência do Lote
            intM2005IdLote = reader("intM2005IdLote")
            reader.Close()
            SQLLote.Close()
            blnLoteExiste = True
        Catch ex As Exception
            ' Any failure in the lookup, including a connection that cannot open, leads to the
            ' insert being attempted.
            blnLoteExiste = False
        End Try
        ' Reset here so that the alert text below carries no command when the failure happens
        ' before the command text is captured.
        comandotext = String.Empty
        If blnLoteExiste = False Then
            Try
                Dim SQLGravaProduçao As New SqlConnection(conecçao)
                Dim cmdinsertfinalizaproduçao As New SqlCommand
                cmdinsertfinalizaproduçao.CommandText = "insert into USR_Solretor2_M2005_Lotes " & "(strM2005Lote,strM2005CodArtigo,dtmM2005DataValidadeMin,dtmM2005DataValidadeMax,dtmM2005DataRegisto,strM2005User)" & " values(@Lote,@CodArtigo,@DataValidadeMin,@DataValidadeMax,@DataRegisto,@User)"
                cmdinsertfinalizaproduçao.Parameters.AddWithValue("@Lote", strM2005Lote)
                cmdinsertfinalizaproduçao.Parameters.AddWithValue("@CodArtigo", strM2005CodArtigo)
                cmdinsertfinalizaproduçao.Parameters.AddWithValue("@DataValidadeMin", dtmM2005DataValidadeMin)
                cmdinsertfinalizaproduçao.Parameters.AddWithValue("@DataValidadeMax", dtmM2005DataValidadeMax)
                cmdinsertfinalizaproduçao.Parameters.AddWithValue("@DataRegisto", strData)
                cmdinsertfinalizaproduçao.Parameters.AddWithValue("@User", GlobalUtilizador)

                cmdinsertfinalizaproduçao.Connection = SQLGravaProduçao
                ' Captured before Open so that a failed Open or ExecuteNonQuery still puts the SQL
                ' in the alert email and the log. The text holds the @ placeholders, not the
                ' parameter values.
                comandotext = cmdinsertfinalizaproduçao.CommandText
                SQLGravaProduçao.Open()
                cmdinsertfinalizaproduçao.ExecuteNonQuery()
                ' The log entry is written only after ExecuteNonQuery returns without error.
                i = InsereNoLog(True, cmdinsertfinalizaproduçao.CommandText, False)
                SQLGravaProduçao.Close()

            Catch ex As Exception
                ' With the default Nothing the error goes to a message box, and any non-Nothing
                ' string passed by the caller receives ex.Message instead. In both cases the SMS,
                ' email and log steps below still run.
                If SqlErr IsNot Nothing Then SqlErr = ex.Message Else MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
                Dim AlertaErros = New obj_SolretorAlertaErros
                Dim strErroText = "Erro : " & ex.Message & " no modulo Lotes - GravaLote User: " & GlobalUtilizador & "."
                Dim strMensagem As String = "Erro : " & ex.Message & " no modulo Lotes - GravaLote User: " & GlobalUtilizador & "." & vbNewLine & "------------------------------------------------" & vbNewLine & _
                                            ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace & vbNewLine & _
                                            "------------------------------------------------" & vbNewLine & comandotext & vbNewLine & "------------------------------------------------"
                ' The email subject joins BDados and the current time. The SMS gets only the short
                ' text, while the email gets the full detail including the command text.
                Dim strObjecto As String = "Sir- " & BDados & " # " & Now() & " # Erro no módulo: Lotes - GravaLote"
                AlertaErros.EnviaSMS(strErroText)
                AlertaErros.Enviaemail(strObjecto, strMensagem)
                i = InsereNoLog(True, strMensagem, True)

            End Try


            ' Runs whether or not the insert succeeded, so a matching row that exists by now still
            ' yields its id. If none is found, the caller's value stays as it was passed.
            Try
                'Verifico Se o Lote foi Criado e Passo a Referencia do Lote para Variavel
                Dim SQLLoteVerifica As New SqlConnection(conecçao)
                Dim cmdverifica As New SqlCommand("select intM2005IdLote,strM2005Lote, strM2005CodArtigo FROM USR_Solretor2_M2005_Lotes" & " WHERE strM2005CodArtigo = @CodArtigo and strM2005Lote = @Lote", SQLLoteVerifica)
                cmdverifica.Parameters.AddWithValue("@CodArtigo", strM2005CodArtigo)
                cmdverifica.Parameters.AddWithValue("@Lote", strM2005Lote)
                SQLLoteVerifica.Open()
                Dim reader As SqlDataReader = cmdverifica.ExecuteReader
                reader.Read()

                'Passo Referência do Lote
                intM2005IdLote = reader("intM2005IdLote")
                reader.Close()
                SQLLoteVerifica.Close()

            Catch ex As Exception
                ' A failure here overwrites any insert error already placed in SqlErr, and it
                ' sends no alert or log entry.
                If SqlErr IsNot Nothing Then SqlErr = ex.Message Else MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)


            End Try
        End If
    End Sub

    ''' <summary>
    ''' Copies dtmM2005DataValidadeMax from the first row matching the product and batch into the
    ''' ByRef argument. With no matching row the column read throws, a message box appears and the
    ''' argument keeps its prior value. A database NULL in that column also ends in the message box,
    ''' because DBNull cannot be converted to String.
    ''' </summary>
    Sub ProcuraValidade(ByVal strM2005CodArtigo As String, ByVal strM2005Lote As String, ByRef dtmM2005DataValidadeMax As String)

        Try
            Dim SQLLote As New SqlConnection(conecçao)
            Dim cmdverifica As New SqlCommand("select * FROM USR_Solretor2_M2005_Lotes" & " WHERE  strM2005CodArtigo = @CodArtigo and strM2005Lote = @Lote", SQLLote)
            cmdverifica.Parameters.AddWithValue("@CodArtigo", strM2005CodArtigo)
            cmdverifica.Parameters.AddWithValue("@Lote", strM2005Lote)
            SQLLote.Open()
            Dim reader As SqlDataReader = cmdverifica.ExecuteReader
            reader.Read()

            'Passo Validade do Lote
            dtmM2005DataValidadeMax = reader("dtmM2005DataValidadeMax")
            reader.Close()
            SQLLote.Close()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)


        End Try

    End Sub


    Sub AlteraValidade(ByVal StrM2005CodArtigo As String, ByVal strM2005Lote As String, ByRef dtmM2005DataValidadeMax As String, ByRef StrErro As String)

    End Sub

End Class



Public Class Obj_SolretorMovProducao
    Sub NovoBDMovProducao(ByRef intM2008Id As Integer,
                          ByVal intM2008IdTipoDocumentoInterno As Integer,
                          ByRef intM2008NumDocumentoInterno As Integer,
                          ByVal strM2008TipoDocumentoExterno As String,
                          ByVal intM2008NumDocumentoExterno As Integer,
                          ByVal intM2008LinhaDeProducao As Integer,
                          ByVal dtmM2008DataMovimento As String,
                          ByVal strM2008Utilizador As String,
                          ByVal bitM2008IntegradoEti As String,
                          ByVal bitM2008Eleminado As String,
                          ByVal intM2001TipoDepartamento As Integer,
                          ByVal dtmM2001DataRegisto As String)

    End Sub

End Class
