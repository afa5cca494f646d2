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

    ''' <summary>
    ''' Posts the ERP side of a pallet correction: QuantidadeAcerto of the article (Artigo) and lot
    ''' (Lote) in the warehouse (Armazem) goes in with a goods receipt when tipoDoc is an entry
    ''' document of a correction reason (USR_Solretor2_T2020_MotivosDeAcertoStock), out with a goods
    ''' issue otherwise, in tipoDoc's series. FlagConcluido False means posted, numDocErp then
    ''' holds the document number; True means it failed, with the reason in ErrorGravaDocErp.
    ''' </summary>
    Public Sub AcertosStockERP(ByRef numDocErp As String, ByRef ErrorGravaDocErp As String, ByRef FlagConcluido As Boolean, ByVal sscc As String, ByVal Artigo As String,
                               ByVal QuantidadeAcerto As Double, ByVal Lote As String, ByVal Armazem As String, ByVal tipoDoc As String, ByVal modulo As String)
        Dim entrada As Boolean
        Using ligacao As New SqlConnection(conecçao)
            ligacao.Open()
            Dim c As New SqlCommand("SELECT COUNT(*) FROM USR_Solretor2_T2020_MotivosDeAcertoStock WHERE strT2020TipoDocEntrada = @tipo", ligacao)
            c.Parameters.AddWithValue("@tipo", If(tipoDoc, ""))
            entrada = CInt(c.ExecuteScalar()) > 0
        End Using
        FlagConcluido = Not MovimentoStockERP(entrada, Artigo, Lote, Armazem, QuantidadeAcerto, modulo & " - SSCC: " & sscc, tipoDoc, numDocErp, ErrorGravaDocErp)
    End Sub

    ''' <summary>
    ''' Takes a pallet's stock out of the ERP before the pallet is deleted: a goods issue of Qtd of the
    ''' article and lot in its warehouse. Erro comes back True when it could not be posted (the
    ''' reason in ErrorGravaDocErp, also shown); numDocErp holds the document.
    ''' </summary>
    Public Sub RetirarProdutoAcabadoERP(ByRef numDocErp As String, ByRef ErrorGravaDocErp As String, ByRef Erro As Boolean, ByVal sscc As String, ByVal Artigo As String,
                                        ByVal Lote As String, ByVal Qtd As String, ByVal Armazem As String, ByVal modulo As String)
        Erro = Not MovimentoStockERP(False, Artigo, Lote, Armazem, CDbl(Qtd), modulo & " - SSCC: " & sscc, "", numDocErp, ErrorGravaDocErp)
        If Erro Then MsgBox("Erro ao gravar no ERP: " & ErrorGravaDocErp, MsgBoxStyle.Exclamation, tituloMensagem)
    End Sub

    ''' <summary>
    ''' Puts back into the ERP the components a pallet was made of (its lines, by article, lot and
    ''' origin warehouse), one goods receipt each, before the pallet is deleted. Erro comes back True
    ''' at the first that fails, with the reason in ErrorGravaDocErp (also shown).
    ''' </summary>
    Public Sub EntradaStockERP(ByRef numDocErp As String, ByRef ErrorGravaDocErp As String, ByRef Erro As Boolean, ByVal sscc As String, ByVal modulo As String)
        Dim linhas As New List(Of Object())
        Using ligacao As New SqlConnection(conecçao)
            ligacao.Open()
            Dim c As New SqlCommand("SELECT strM2004CodArtigo, strM2004Lote, strCodArmazem, Qtd FROM USR_Solretor2SAP_View_ConsultaSSCCLinAgrupado_Lotes WHERE StrM2003SSCCCab = @sscc", ligacao)
            c.Parameters.AddWithValue("@sscc", If(sscc, ""))
            Using rd As SqlDataReader = c.ExecuteReader()
                While rd.Read()
                    Dim v(3) As Object
                    rd.GetValues(v)
                    linhas.Add(v)
                End While
            End Using
        End Using
        For Each v As Object() In linhas
            If Not MovimentoStockERP(True, v(0).ToString, v(1).ToString, v(2).ToString, CDbl(v(3)), modulo & " - SSCC: " & sscc, "", numDocErp, ErrorGravaDocErp) Then
                Erro = True
                MsgBox("Erro ao gravar no ERP: " & ErrorGravaDocErp, MsgBoxStyle.Exclamation, tituloMensagem)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' One SAP goods receipt (entrada) or goods issue of qtd of an article, lot and warehouse, in the
    ''' series named serie for this section, with the remarks obs and, when given, the reason code.
    ''' Returns True when posted (numDoc = its DocNum), False with the reason in erro.
    ''' </summary>
    Public Function MovimentoStockERP(ByVal entrada As Boolean, ByVal artigo As String, ByVal lote As String, ByVal armazem As String, ByVal qtd As Double, ByVal obs As String,
                                      ByVal serie As String, ByRef numDoc As String, ByRef erro As String, Optional ByVal motivo As String = "", Optional ByVal utilizador As String = "") As Boolean
        Dim tipo As SAPbobsCOM.BoObjectTypes = If(entrada, SAPbobsCOM.BoObjectTypes.oInventoryGenEntry, SAPbobsCOM.BoObjectTypes.oInventoryGenExit)
        Dim doc As SAPbobsCOM.Documents = oCompany.GetBusinessObject(tipo)
        Dim numSerie As Integer
        Dim objSAP As New Obj_SolretorSAP
        objSAP.ProcuraSerie(secçao, serie, tipo, numSerie)
        doc.Series = numSerie
        doc.DocDate = Date.Today
        doc.Comments = Left(obs, 254)
        doc.UserFields.Fields.Item("U_MG_CodUser").Value = If(utilizador = "", GlobalUtilizador, utilizador)
        doc.Lines.ItemCode = artigo
        doc.Lines.WarehouseCode = armazem
        doc.Lines.Quantity = Math.Round(qtd, 5)
        If motivo <> "" Then doc.Lines.UserFields.Fields.Item("U_XX_Motivo").Value = motivo
        doc.Lines.BatchNumbers.BatchNumber = UCase(lote)
        doc.Lines.BatchNumbers.Quantity = Math.Round(qtd, 5)
        If doc.Add() <> 0 Then
            erro = oCompany.GetLastErrorDescription()
            Return False
        End If
        Dim chave As String = String.Empty
        oCompany.GetNewObjectCode(chave)
        Using ligacao As New SqlConnection(conecçao)
            ligacao.Open()
            Dim c As New SqlCommand("SELECT DocNum FROM " & If(entrada, "OIGN", "OIGE") & " WHERE DocEntry = @doc", ligacao)
            c.Parameters.AddWithValue("@doc", CInt(chave))
            numDoc = CStr(c.ExecuteScalar())
        End Using
        Return True
    End Function

#End Region
#End Region

End Class
