Imports System.Data.SqlClient
Public Class Obj_SolretorERP
    Dim objMovLotes As New obj_SolretorMovLotes
    Dim OBJdocstock As GcpBE800.GcpBEDocumentoStock
    Dim ObjTabStock As GcpBE800.GcpBETabStock
    Dim strErro, strAvisos As String
    Private con As New SqlConnection(conecçao)
    Private cmd As SqlCommand

#Region " Métodos "

#Region " Acertos de stocks "

    Public Sub GetTipoDocByMoticoAcerto(ByRef bitSaida As Boolean, ByRef bitEntrda As Boolean, ByRef docSaida As String, ByRef docEntrada As String, ByVal motivoAcerto As String)
        Dim strSQL As String = "select  bitT2020Negativo as bitSaida, bitT2020Positivo as bitEntrada, strT2020TipoDocSaida as docS, strT2020TipoDocEntrada as docE from USR_Solretor2PRI_View_ConsultaTipoDocMotivoAcertoStock where strT2020Descritivo = @motivoAcerto"
        Dim dr As SqlDataReader
        ' The connection is shared by the class, opened only when closed, and closed again at the
        ' end.
        If con.State = ConnectionState.Closed Then

            con.Open()

        End If

        cmd = New SqlCommand(strSQL, con)
        ' Nothing is sent as "" so the parameter always carries a value.
        cmd.Parameters.AddWithValue("@motivoAcerto", If(motivoAcerto, ""))
        dr = cmd.ExecuteReader
        ' Read's result is not checked. With no matching row or a null column, each read below
        ' throws and is caught: the two flags keep the caller's values, and the document types
        ' become "".
        dr.Read()
        Try
            bitSaida = dr("bitSaida")
        Catch ex As Exception

        End Try
        Try
            bitEntrda = dr("bitEntrada")
        Catch ex As Exception

        End Try
        Try
            docSaida = dr("docS")
        Catch ex As Exception
            docSaida = ""
        End Try
        Try
            docEntrada = dr("docE")
        Catch ex As Exception
            docEntrada = ""
        End Try

        dr.Close()
        con.Close()


    End Sub
    Public Sub GetCodArtigoByEAN(ByVal EAN13 As String, ByRef codArtigo As String)
        Dim strSQL As String = "select * from USR_Solretor2PRI_View_GetArtigoByEAN where CodBarras = @EAN13"
        Dim dr As SqlDataReader
        If con.State = ConnectionState.Closed Then

            con.Open()

        End If

        cmd = New SqlCommand(strSQL, con)
        cmd.Parameters.AddWithValue("@EAN13", If(EAN13, ""))
        dr = cmd.ExecuteReader
        ' Only the first matching row is used. With no row, codArtigo is "".
        dr.Read()

        Try
            codArtigo = dr("Artigo")
        Catch ex As Exception
            codArtigo = ""
        End Try


        dr.Close()
        con.Close()


    End Sub

#End Region
#End Region

End Class
