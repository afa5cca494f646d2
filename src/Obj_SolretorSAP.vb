Imports System.Data.SqlClient

''' <summary>
''' ERP look-ups and postings shared by the screens, through Module2.oCompany.
''' </summary>
Public Class Obj_SolretorSAP

    ''' <summary>
    ''' Gives in serie the number of the series named "section-code" (e.g. "24-PROD") for the
    ''' object type (15 delivery, 59 receipt, 60 issue, 67 transfer, 202 production order); 0 when
    ''' there is none.
    ''' </summary>
    Public Sub ProcuraSerie(ByVal seccao As String, ByVal codigo As String, ByVal tipoObjecto As Integer, ByRef serie As Integer)
        serie = 0
        Using con As New SqlConnection(conecçao)
            con.Open()
            Dim cmd As New SqlCommand("SELECT Series FROM NNM1 WHERE ObjectCode = @tipo AND SeriesName = @nome", con)
            cmd.Parameters.AddWithValue("@tipo", CStr(tipoObjecto))
            cmd.Parameters.AddWithValue("@nome", seccao & "-" & codigo)
            Dim v As Object = cmd.ExecuteScalar()
            If v IsNot Nothing AndAlso Not IsDBNull(v) Then serie = CInt(v)
        End Using
    End Sub

    ''' <summary>
    ''' 1 when the business partner is national (its country is Portugal or not set), 2 when it is
    ''' foreign, 0 when it does not exist.
    ''' </summary>
    Public Function VerificaTipoEntidade(ByVal codEntidade As String) As Integer
        Using con As New SqlConnection(conecçao)
            con.Open()
            Dim cmd As New SqlCommand("SELECT Country FROM OCRD WHERE CardCode = @cod", con)
            cmd.Parameters.AddWithValue("@cod", codEntidade)
            Using rd As SqlDataReader = cmd.ExecuteReader()
                If Not rd.Read() Then Return 0
                Dim pais As String = If(rd.IsDBNull(0), "", rd.GetString(0))
                Return If(pais = "" OrElse pais = "PT", 1, 2)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Undoes in the ERP the production that created the SSCC: the product of its receipt goes out
    ''' again and the components of its issue come back to their warehouses, with the reason and
    ''' the remarks. On failure erro is True and mensagem says why.
    ''' </summary>
    Public Sub EliminaSSCCProd_SAP(ByVal sscc As String, ByVal idMotivo As String, ByVal obs As String, ByVal utilizador As String, ByRef erro As Boolean, ByRef mensagem As String)
        erro = False
        Dim estornos As New List(Of SAPbobsCOM.Documents)
        Estorno(SAPbobsCOM.BoObjectTypes.oInventoryGenEntry, "OIGN", SAPbobsCOM.BoObjectTypes.oInventoryGenExit, sscc, idMotivo, obs, utilizador, estornos)
        Estorno(SAPbobsCOM.BoObjectTypes.oInventoryGenExit, "OIGE", SAPbobsCOM.BoObjectTypes.oInventoryGenEntry, sscc, idMotivo, obs, utilizador, estornos)
        If estornos.Count = 0 Then
            erro = True
            mensagem = "Não foram encontrados no SAP os documentos de produção do SSCC " & sscc
            Exit Sub
        End If
        oCompany.StartTransaction()
        For Each doc As SAPbobsCOM.Documents In estornos
            If doc.Add() <> 0 Then
                erro = True
                mensagem = oCompany.GetLastErrorDescription()
                oCompany.EndTransaction(SAPbobsCOM.BoWfTransOpt.wf_RollBack)
                Exit Sub
            End If
        Next
        oCompany.EndTransaction(SAPbobsCOM.BoWfTransOpt.wf_Commit)
    End Sub

    ' Prepares a document of the opposite kind with the lines and batches of the production
    ' document (receipt or issue) whose remarks hold the SSCC, when there is one.
    Private Sub Estorno(ByVal tipo As SAPbobsCOM.BoObjectTypes, ByVal tabela As String, ByVal tipoContrario As SAPbobsCOM.BoObjectTypes, ByVal sscc As String, ByVal idMotivo As String, ByVal obs As String, ByVal utilizador As String, ByVal estornos As List(Of SAPbobsCOM.Documents))
        Using con As New SqlConnection(conecçao)
            con.Open()
            Dim cmd As New SqlCommand("SELECT MAX(DocEntry) FROM " & tabela & " WHERE Comments = @sscc", con)
            cmd.Parameters.AddWithValue("@sscc", sscc)
            Dim docEntry As Object = cmd.ExecuteScalar()
            If docEntry Is Nothing OrElse IsDBNull(docEntry) Then Exit Sub
            Dim original As SAPbobsCOM.Documents = oCompany.GetBusinessObject(tipo)
            If Not original.GetByKey(CInt(docEntry)) Then Exit Sub
            Dim doc As SAPbobsCOM.Documents = oCompany.GetBusinessObject(tipoContrario)
            Dim serie As Integer
            ProcuraSerie(secçao, "PROD", tipoContrario, serie)
            doc.Series = serie
            doc.DocDate = Date.Today
            doc.Comments = obs
            doc.UserFields.Fields.Item("U_MG_CodUser").Value = utilizador
            For i As Integer = 0 To original.Lines.Count - 1
                original.Lines.SetCurrentLine(i)
                If i > 0 Then doc.Lines.Add()
                doc.Lines.ItemCode = original.Lines.ItemCode
                doc.Lines.WarehouseCode = original.Lines.WarehouseCode
                doc.Lines.Quantity = original.Lines.Quantity
                doc.Lines.UserFields.Fields.Item("U_XX_Motivo").Value = idMotivo
                Dim cmdLotes As New SqlCommand("SELECT BatchNum, Quantity FROM IBT1 WHERE BaseType = @tipo AND BaseEntry = @doc AND BaseLinNum = @linha", con)
                cmdLotes.Parameters.AddWithValue("@tipo", CInt(tipo))
                cmdLotes.Parameters.AddWithValue("@doc", CInt(docEntry))
                cmdLotes.Parameters.AddWithValue("@linha", original.Lines.LineNum)
                Using rd As SqlDataReader = cmdLotes.ExecuteReader()
                    Dim primeiro As Boolean = True
                    While rd.Read()
                        If Not primeiro Then doc.Lines.BatchNumbers.Add()
                        doc.Lines.BatchNumbers.BatchNumber = rd("BatchNum")
                        doc.Lines.BatchNumbers.Quantity = rd("Quantity")
                        primeiro = False
                    End While
                End Using
            Next
            estornos.Add(doc)
        End Using
    End Sub

    ''' <summary>
    ''' Closes the production order with the number the user sees (its DocNum). erro stays empty on
    ''' success and holds the reason otherwise.
    ''' </summary>
    Public Sub FechaOrdemProducao(ByVal ordem As String, ByRef erro As String)
        erro = String.Empty
        Dim docEntry As Object
        Using con As New SqlConnection(conecçao)
            con.Open()
            Dim cmd As New SqlCommand("SELECT DocEntry FROM OWOR WHERE DocNum = @num", con)
            cmd.Parameters.AddWithValue("@num", Val(ordem))
            docEntry = cmd.ExecuteScalar()
        End Using
        Dim oOrdem As SAPbobsCOM.ProductionOrders = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oProductionOrders)
        If docEntry Is Nothing OrElse IsDBNull(docEntry) OrElse Not oOrdem.GetByKey(CInt(docEntry)) Then
            erro = "A Ordem de Produção " & ordem & " não existe."
            Exit Sub
        End If
        oOrdem.ProductionOrderStatus = SAPbobsCOM.BoProductionOrderStatusEnum.boposClosed
        If oOrdem.Update() <> 0 Then erro = oCompany.GetLastErrorDescription()
    End Sub

End Class
