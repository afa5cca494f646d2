' Stand-in for the SAP Business One DI API (SAPbobsCOM): the business objects the program reads and posts (documents, transfers, production orders, items, business partners), kept in the ERP tables of the company database.
Namespace SAPbobsCOM

    ' Header row, line rows and their batches of one object, with GetByKey/Add/Update over its tables.
    Public MustInherit Class ObjetoNegocio
        Friend Empresa As Company
        Friend Tipo As Integer
        Friend Tabela As String
        Friend TabelaLin As String
        Friend Chave As String = "DocEntry"
        Friend Cab As New Registo
        Friend Lin As New List(Of Registo) From {New Registo}
        Friend Lotes As New List(Of List(Of Registo)) From {New List(Of Registo) From {New Registo}}
        Friend Atual As Integer

        Friend Sub Inicia(ByVal c As Company, ByVal t As Integer)
            Empresa = c : Tipo = t
            Dim tabs() As String = Tabelas(t)
            Tabela = tabs(0) : TabelaLin = tabs(1)
        End Sub

        Friend Shared Function Tabelas(ByVal t As Integer) As String()
            Select Case t
                Case 2 : Return {"OCRD", Nothing}
                Case 4 : Return {"OITM", Nothing}
                Case 13 : Return {"OINV", "INV1"}
                Case 15 : Return {"ODLN", "DLN1"}
                Case 17 : Return {"ORDR", "RDR1"}
                Case 59 : Return {"OIGN", "IGN1"}
                Case 60 : Return {"OIGE", "IGE1"}
                Case 67 : Return {"OWTR", "WTR1"}
                Case 202 : Return {"OWOR", "WOR1"}
                Case 1250000001 : Return {"OWTQ", "WTQ1"}
            End Select
            Throw New ArgumentException("Object type " & t)
        End Function

        Friend ReadOnly Property L As Registo
            Get
                Return Lin(Atual)
            End Get
        End Property

        Public ReadOnly Property UserFields As UserFields
            Get
                Return New UserFields(Cab, Empresa.ColunasDe(Tabela))
            End Get
        End Property

        Public Function GetByKey(ByVal chaveValor As Object) As Boolean
            Empresa.Limpa()
            If Chave = "DocEntry" Then chaveValor = CInt(Numero(chaveValor))
            Dim r As List(Of Registo) = Empresa.Le("SELECT * FROM " & Tabela & " WHERE " & Chave & " = @p0", chaveValor)
            If r.Count < 2 Then
                Empresa.Falha(-2028, "No matching records found")
                Return False
            End If
            Cab = r(1)
            If TabelaLin IsNot Nothing Then
                Lin = Empresa.Le("SELECT * FROM " & TabelaLin & " WHERE DocEntry = @p0 ORDER BY LineNum", chaveValor)
                Lin.RemoveAt(0)
                Lotes = New List(Of List(Of Registo))
                For Each x As Registo In Lin
                    Lotes.Add(New List(Of Registo) From {New Registo})
                Next
                Atual = 0
            End If
            Return True
        End Function

        Public Function Add() As Integer
            Empresa.Limpa()
            Empresa.NovaChave = ""
            Dim propria As Boolean = Not Empresa.InTransaction
            If propria Then Empresa.StartTransaction()
            Try
                For Each x As Registo In Lin
                    DoDocumentoBase(x)
                    If Texto(x, "ItemCode") <> "" AndAlso CInt(Empresa.Escalar("SELECT COUNT(*) FROM OITM WHERE ItemCode = @p0", x("ItemCode"))) = 0 Then Throw New Exception("Invalid item code '" & Texto(x, "ItemCode") & "'")
                Next
                If Texto(Cab, "CardCode") <> "" AndAlso CInt(Empresa.Escalar("SELECT COUNT(*) FROM OCRD WHERE CardCode = @p0", Cab("CardCode"))) = 0 Then Throw New Exception("Invalid BP code '" & Texto(Cab, "CardCode") & "'")
                Dim entrada As Integer = Numero(Empresa.Escalar("SELECT MAX(DocEntry) FROM " & Tabela)) + 1
                Dim num As Object = Nothing
                If Numero(Cab("Series")) > 0 Then
                    num = Empresa.Escalar("SELECT NextNumber FROM NNM1 WHERE Series = @p0 AND ObjectCode = @p1", Cab("Series"), CStr(Tipo))
                    If num Is Nothing Then Throw New Exception("Invalid series " & Cab("Series"))
                    Empresa.Executa("UPDATE NNM1 SET NextNumber = NextNumber + 1 WHERE Series = @p0", Cab("Series"))
                Else
                    ' With no series set, the number is one above the table's highest DocNum. SAP
                    ' Business One would instead take it from the object's default series in NNM1.
                    num = Numero(Empresa.Escalar("SELECT MAX(DocNum) FROM " & Tabela)) + 1
                End If
                Cab("DocEntry") = entrada : Cab("DocNum") = num
                If Cab("DocDate") Is Nothing AndAlso Empresa.ColunasDe(Tabela).Tem("DocDate") Then Cab("DocDate") = Date.Today
                If Tipo = 202 Then
                    If Cab("Status") Is Nothing Then Cab("Status") = "P"
                    Cab("CmpltQty") = 0
                ElseIf Cab("DocStatus") Is Nothing Then
                    Cab("DocStatus") = "O"
                End If
                Insere(Tabela, Cab)
                Dim n As Integer = 0
                For i As Integer = 0 To Lin.Count - 1
                    Dim x As Registo = Lin(i)
                    If Texto(x, "ItemCode") = "" Then Continue For
                    x("DocEntry") = entrada : x("LineNum") = n
                    If Tipo = 202 Then
                        x("PlannedQty") = Numero(x("BaseQty")) * Numero(Cab("PlannedQty")) : x("IssuedQty") = 0
                    Else
                        x("OpenQty") = x("Quantity") : x("LineStatus") = "O"
                    End If
                    Insere(TabelaLin, x)
                    Efeitos(x)
                    For Each b As Registo In Lotes(i)
                        If Texto(b, "BatchNum") = "" Then Continue For
                        b("BaseType") = Tipo : b("BaseEntry") = entrada : b("BaseLinNum") = n : b("ItemCode") = x("ItemCode") : b("WhsCode") = x("WhsCode")
                        Insere("IBT1", b)
                    Next
                    n += 1
                Next
                If propria Then Empresa.EndTransaction(BoWfTransOpt.wf_Commit)
                Empresa.NovaChave = CStr(entrada)
                Return 0
            Catch ex As Exception
                If propria Then Empresa.EndTransaction(BoWfTransOpt.wf_RollBack)
                ' Every failure is reported with the one code -5002 and the exception text,
                ' whatever its cause. SAP Business One returns a code specific to each error.
                Return Empresa.Falha(-5002, ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Only the header row is written back, so changed or added lines and their batches are not
        ''' saved. The DI API's Update also updates the document lines.
        ''' </summary>
        Public Function Update() As Integer
            Empresa.Limpa()
            Try
                Dim nomes As New List(Of String)
                Dim valores As New List(Of Object)
                For Each c As String In Cab.Nomes
                    If String.Compare(c, Chave, True) = 0 Then Continue For
                    nomes.Add("[" & c & "] = @p" & valores.Count) : valores.Add(Cab(c))
                Next
                valores.Add(Cab(Chave))
                Empresa.Executa("UPDATE " & Tabela & " SET " & String.Join(", ", nomes) & " WHERE " & Chave & " = @p" & (valores.Count - 1), valores.ToArray())
                Return 0
            Catch ex As Exception
                Return Empresa.Falha(-5002, ex.Message)
            End Try
        End Function

        Private Sub Insere(ByVal t As String, ByVal r As Registo)
            Dim colunas As Registo = Empresa.ColunasDe(t)
            Dim nomes As New List(Of String)
            Dim valores As New List(Of Object)
            For Each c As String In r.Nomes
                If Not colunas.Tem(c) Then Continue For
                nomes.Add("[" & c & "]") : valores.Add(r(c))
            Next
            Dim p As New List(Of String)
            For i As Integer = 0 To valores.Count - 1
                p.Add("@p" & i)
            Next
            Empresa.Executa("INSERT INTO " & t & " (" & String.Join(", ", nomes) & ") VALUES (" & String.Join(", ", p) & ")", valores.ToArray())
        End Sub

        ' What posting a line does: stock in the warehouses, and the open quantity of the line it is based on.
        Private Sub Efeitos(ByVal x As Registo)
            Dim q As Double = Numero(x("Quantity"))
            ' Only deliveries, goods issues, goods receipts and transfers change stock here, so an
            ' invoice (13) moves none. In SAP Business One an invoice not based on a delivery does
            ' reduce stock.
            Select Case Tipo
                Case 15, 60 : Stock(x("ItemCode"), x("WhsCode"), -q)
                Case 59 : Stock(x("ItemCode"), x("WhsCode"), q)
                Case 67
                    Stock(x("ItemCode"), Cab("Filler"), -q)
                    Stock(x("ItemCode"), x("WhsCode"), q)
            End Select
            Dim tipoBase As Integer = Numero(x("BaseType"))
            If Numero(x("BaseEntry")) = 0 OrElse tipoBase <= 0 Then Exit Sub
            Dim b() As String = Tabelas(tipoBase)
            If tipoBase = 202 Then
                If Tipo = 59 Then Empresa.Executa("UPDATE OWOR SET CmpltQty = COALESCE(CmpltQty, 0) + @p1 WHERE DocEntry = @p0", x("BaseEntry"), q)
                If Tipo = 60 Then Empresa.Executa("UPDATE WOR1 SET IssuedQty = COALESCE(IssuedQty, 0) + @p2 WHERE DocEntry = @p0 AND LineNum = @p1", x("BaseEntry"), x("BaseLine"), q)
                Exit Sub
            End If
            Empresa.Executa("UPDATE " & b(1) & " SET OpenQty = OpenQty - @p2 WHERE DocEntry = @p0 AND LineNum = @p1", x("BaseEntry"), x("BaseLine"), q)
            Empresa.Executa("UPDATE " & b(1) & " SET LineStatus = 'C' WHERE DocEntry = @p0 AND LineNum = @p1 AND OpenQty <= 0", x("BaseEntry"), x("BaseLine"))
            If CInt(Empresa.Escalar("SELECT COUNT(*) FROM " & b(1) & " WHERE DocEntry = @p0 AND LineStatus = 'O'", x("BaseEntry"))) = 0 Then
                Empresa.Executa("UPDATE " & b(0) & " SET DocStatus = 'C' WHERE DocEntry = @p0", x("BaseEntry"))
            End If
        End Sub

        ' A line based on another document takes its item and warehouse from it when they are not set.
        Private Sub DoDocumentoBase(ByVal x As Registo)
            Dim tipoBase As Integer = Numero(x("BaseType"))
            If Texto(x, "ItemCode") <> "" OrElse Numero(x("BaseEntry")) = 0 OrElse tipoBase <= 0 Then Exit Sub
            Dim r As List(Of Registo)
            If tipoBase = 202 AndAlso Tipo = 59 Then
                r = Empresa.Le("SELECT ItemCode, Warehouse AS WhsCode FROM OWOR WHERE DocEntry = @p0", x("BaseEntry"))
            Else
                r = Empresa.Le("SELECT ItemCode, WhsCode FROM " & Tabelas(tipoBase)(1) & " WHERE DocEntry = @p0 AND LineNum = @p1", x("BaseEntry"), Numero(x("BaseLine")))
            End If
            If r.Count < 2 Then Throw New Exception("Base document line not found")
            x("ItemCode") = r(1)("ItemCode")
            If Texto(x, "WhsCode") = "" Then x("WhsCode") = r(1)("WhsCode")
        End Sub

        Private Sub Stock(ByVal artigo As Object, ByVal armazem As Object, ByVal q As Double)
            ' A warehouse code with no OITW row gets one inserted, so any code is accepted. SAP
            ' Business One rejects a warehouse that is not defined.
            If Empresa.Executa("UPDATE OITW SET OnHand = COALESCE(OnHand, 0) + @p2 WHERE ItemCode = @p0 AND WhsCode = @p1", artigo, armazem, q) = 0 Then
                Empresa.Executa("INSERT INTO OITW (ItemCode, WhsCode, OnHand) VALUES (@p0, @p1, @p2)", artigo, armazem, q)
            End If
            Empresa.Executa("UPDATE OITM SET OnHand = COALESCE(OnHand, 0) + @p1 WHERE ItemCode = @p0", artigo, q)
        End Sub

        Friend Shared Function Texto(ByVal r As Registo, ByVal n As String) As String
            Return If(r(n) Is Nothing, "", CStr(r(n)))
        End Function

        Friend Shared Function Numero(ByVal v As Object) As Double
            If v Is Nothing OrElse TypeOf v Is String AndAlso v = "" Then Return 0
            Return CDbl(v)
        End Function

        Friend Shared Function Data(ByVal v As Object) As Date
            Return If(v Is Nothing, Date.MinValue, CDate(v))
        End Function

        Friend Sub NovaLinha()
            Lin.Add(New Registo) : Lotes.Add(New List(Of Registo) From {New Registo})
            Atual = Lin.Count - 1
        End Sub

        Friend Sub Linha(ByVal i As Integer)
            If i < 0 OrElse i >= Lin.Count Then Throw New ArgumentOutOfRangeException("LineNum")
            Atual = i
        End Sub
    End Class

    ' Header of documents and stock transfers.
    Public MustInherit Class DocumentoBase
        Inherits ObjetoNegocio
        Public Property DocEntry As Integer
            Get
                Return Numero(Cab("DocEntry"))
            End Get
            Set(ByVal v As Integer)
                Cab("DocEntry") = v
            End Set
        End Property
        Public Property Series As Integer
            Get
                Return Numero(Cab("Series"))
            End Get
            Set(ByVal v As Integer)
                Cab("Series") = v
            End Set
        End Property
        Public Property CardCode As String
            Get
                Return Texto(Cab, "CardCode")
            End Get
            Set(ByVal v As String)
                Cab("CardCode") = v
            End Set
        End Property
        Public Property CardName As String
            Get
                Return Texto(Cab, "CardName")
            End Get
            Set(ByVal v As String)
                Cab("CardName") = v
            End Set
        End Property
        Public Property Address As String
            Get
                Return Texto(Cab, "Address")
            End Get
            Set(ByVal v As String)
                Cab("Address") = v
            End Set
        End Property
        Public Property Comments As String
            Get
                Return Texto(Cab, "Comments")
            End Get
            Set(ByVal v As String)
                Cab("Comments") = v
            End Set
        End Property
        Public Property ElecCommStatus As ElecCommStatusEnum
            Get
                Return Numero(Cab("EDocStatus"))
            End Get
            Set(ByVal v As ElecCommStatusEnum)
                Cab("EDocStatus") = CInt(v)
            End Set
        End Property
    End Class

    Public Class Documents
        Inherits DocumentoBase
        Private ReadOnly Linhas As Document_Lines
        Friend Sub New(ByVal c As Company, ByVal t As Integer)
            Inicia(c, t)
            Linhas = New Document_Lines(Me)
        End Sub
        Public ReadOnly Property Lines As Document_Lines
            Get
                Return Linhas
            End Get
        End Property
        Public Property DocDate As Date
            Get
                Return Data(Cab("DocDate"))
            End Get
            Set(ByVal v As Date)
                Cab("DocDate") = v
            End Set
        End Property
        Public Property DocDueDate As Date
            Get
                Return Data(Cab("DocDueDate"))
            End Get
            Set(ByVal v As Date)
                Cab("DocDueDate") = v
            End Set
        End Property
        Public ReadOnly Property DocumentStatus As BoStatus
            Get
                Return If(Texto(Cab, "DocStatus") = "C", BoStatus.bost_Close, BoStatus.bost_Open)
            End Get
        End Property
        Public Property PaymentGroupCode As Integer
            Get
                Return Numero(Cab("GroupNum"))
            End Get
            Set(ByVal v As Integer)
                Cab("GroupNum") = v
            End Set
        End Property
        Public Property SalesPersonCode As Integer
            Get
                Return Numero(Cab("SlpCode"))
            End Get
            Set(ByVal v As Integer)
                Cab("SlpCode") = v
            End Set
        End Property
        Public Property ShipToCode As String
            Get
                Return Texto(Cab, "ShipToCode")
            End Get
            Set(ByVal v As String)
                Cab("ShipToCode") = v
            End Set
        End Property
    End Class

    Public Class StockTransfer
        Inherits DocumentoBase
        Private ReadOnly Linhas As StockTransfer_Lines
        Friend Sub New(ByVal c As Company, ByVal t As Integer)
            Inicia(c, t)
            Linhas = New StockTransfer_Lines(Me)
        End Sub
        Public ReadOnly Property Lines As StockTransfer_Lines
            Get
                Return Linhas
            End Get
        End Property
        Public Property FromWarehouse As String
            Get
                Return Texto(Cab, "Filler")
            End Get
            Set(ByVal v As String)
                Cab("Filler") = v
            End Set
        End Property
    End Class

    ' The lines of documents and transfers; each member works on the current line.
    Public MustInherit Class LinhasBase
        Protected Pai As ObjetoNegocio
        Protected ReadOnly Property L As Registo
            Get
                Return Pai.L
            End Get
        End Property
        Public Sub Add()
            Pai.NovaLinha()
        End Sub
        Public Sub SetCurrentLine(ByVal i As Integer)
            Pai.Linha(i)
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Pai.Lin.Count
            End Get
        End Property
        Public ReadOnly Property LineNum As Integer
            Get
                Return If(L("LineNum") Is Nothing, Pai.Atual, ObjetoNegocio.Numero(L("LineNum")))
            End Get
        End Property
        Public Property ItemCode As String
            Get
                Return ObjetoNegocio.Texto(L, "ItemCode")
            End Get
            Set(ByVal v As String)
                L("ItemCode") = v
            End Set
        End Property
        Public Property ItemDescription As String
            Get
                Return ObjetoNegocio.Texto(L, "Dscription")
            End Get
            Set(ByVal v As String)
                L("Dscription") = v
            End Set
        End Property
        Public Property Quantity As Double
            Get
                Return ObjetoNegocio.Numero(L("Quantity"))
            End Get
            Set(ByVal v As Double)
                L("Quantity") = v
            End Set
        End Property
        Public Property WarehouseCode As String
            Get
                Return ObjetoNegocio.Texto(L, "WhsCode")
            End Get
            Set(ByVal v As String)
                L("WhsCode") = v
            End Set
        End Property
        Public Property BaseType As Integer
            Get
                Return ObjetoNegocio.Numero(L("BaseType"))
            End Get
            Set(ByVal v As Integer)
                L("BaseType") = v
            End Set
        End Property
        Public Property BaseEntry As Integer
            Get
                Return ObjetoNegocio.Numero(L("BaseEntry"))
            End Get
            Set(ByVal v As Integer)
                L("BaseEntry") = v
            End Set
        End Property
        Public Property BaseLine As Integer
            Get
                Return ObjetoNegocio.Numero(L("BaseLine"))
            End Get
            Set(ByVal v As Integer)
                L("BaseLine") = v
            End Set
        End Property
        Public ReadOnly Property UserFields As UserFields
            Get
                Return New UserFields(L, Pai.Empresa.ColunasDe(Pai.TabelaLin))
            End Get
        End Property
        Public ReadOnly Property BatchNumbers As BatchNumbers
            Get
                Return New BatchNumbers(Pai.Lotes(Pai.Atual))
            End Get
        End Property
    End Class

    Public Class Document_Lines
        Inherits LinhasBase
        Friend Sub New(ByVal p As ObjetoNegocio)
            Pai = p
        End Sub
        Public ReadOnly Property LineStatus As BoStatus
            Get
                Return If(ObjetoNegocio.Texto(L, "LineStatus") = "C", BoStatus.bost_Close, BoStatus.bost_Open)
            End Get
        End Property
        Public Property LineTotal As Double
            Get
                Return ObjetoNegocio.Numero(L("LineTotal"))
            End Get
            Set(ByVal v As Double)
                L("LineTotal") = v
            End Set
        End Property
        Public ReadOnly Property RemainingOpenQuantity As Double
            Get
                Return ObjetoNegocio.Numero(L("OpenQty"))
            End Get
        End Property
        Public Property SalesPersonCode As Integer
            Get
                Return ObjetoNegocio.Numero(L("SlpCode"))
            End Get
            Set(ByVal v As Integer)
                L("SlpCode") = v
            End Set
        End Property
    End Class

    Public Class StockTransfer_Lines
        Inherits LinhasBase
        Friend Sub New(ByVal p As ObjetoNegocio)
            Pai = p
        End Sub
    End Class

    ' The batches of the current line; members work on the last one added.
    Public Class BatchNumbers
        Private ReadOnly Lista As List(Of Registo)
        Friend Sub New(ByVal l As List(Of Registo))
            Lista = l
        End Sub
        Private ReadOnly Property B As Registo
            Get
                Return Lista(Lista.Count - 1)
            End Get
        End Property
        Public Sub Add()
            Lista.Add(New Registo)
        End Sub
        Public Property BatchNumber As String
            Get
                Return ObjetoNegocio.Texto(B, "BatchNum")
            End Get
            Set(ByVal v As String)
                B("BatchNum") = v
            End Set
        End Property
        Public Property Quantity As Double
            Get
                Return ObjetoNegocio.Numero(B("Quantity"))
            End Get
            Set(ByVal v As Double)
                B("Quantity") = v
            End Set
        End Property
        Public Property ExpiryDate As Date
            Get
                Return ObjetoNegocio.Data(B("ExpDate"))
            End Get
            Set(ByVal v As Date)
                B("ExpDate") = v
            End Set
        End Property
    End Class

    Public Class ProductionOrders
        Inherits ObjetoNegocio
        Private ReadOnly Linhas As ProductionOrders_Lines
        Friend Sub New(ByVal c As Company)
            Inicia(c, 202)
            Linhas = New ProductionOrders_Lines(Me)
        End Sub
        Public ReadOnly Property Lines As ProductionOrders_Lines
            Get
                Return Linhas
            End Get
        End Property
        Public ReadOnly Property AbsoluteEntry As Integer
            Get
                Return Numero(Cab("DocEntry"))
            End Get
        End Property
        Public Property Series As Integer
            Get
                Return Numero(Cab("Series"))
            End Get
            Set(ByVal v As Integer)
                Cab("Series") = v
            End Set
        End Property
        Public Property ItemNo As String
            Get
                Return Texto(Cab, "ItemCode")
            End Get
            Set(ByVal v As String)
                Cab("ItemCode") = v
            End Set
        End Property
        Public Property Warehouse As String
            Get
                Return Texto(Cab, "Warehouse")
            End Get
            Set(ByVal v As String)
                Cab("Warehouse") = v
            End Set
        End Property
        Public Property PlannedQuantity As Double
            Get
                Return Numero(Cab("PlannedQty"))
            End Get
            Set(ByVal v As Double)
                Cab("PlannedQty") = v
            End Set
        End Property
        Public ReadOnly Property CompletedQuantity As Double
            Get
                Return Numero(Cab("CmpltQty"))
            End Get
        End Property
        Public Property DueDate As Date
            Get
                Return Data(Cab("DueDate"))
            End Get
            Set(ByVal v As Date)
                Cab("DueDate") = v
            End Set
        End Property
        Public Property ProductionOrderType As BoProductionOrderTypeEnum
            Get
                ' Reads always give standard, and the setter ignores its argument and stores 'S'.
                ' The DI API keeps special and disassembly types as set.
                Return BoProductionOrderTypeEnum.bopotStandard
            End Get
            Set(ByVal v As BoProductionOrderTypeEnum)
                Cab("Type") = "S"
            End Set
        End Property
        Public Property ProductionOrderStatus As BoProductionOrderStatusEnum
            Get
                Return Math.Max(0, "PRL".IndexOf((Texto(Cab, "Status") & "P")(0)))
            End Get
            Set(ByVal v As BoProductionOrderStatusEnum)
                Cab("Status") = "PRL".Substring(v, 1)
            End Set
        End Property
    End Class

    Public Class ProductionOrders_Lines
        Private ReadOnly Pai As ProductionOrders
        Friend Sub New(ByVal p As ProductionOrders)
            Pai = p
        End Sub
        Public Sub Add()
            Pai.NovaLinha()
        End Sub
        Public Sub SetCurrentLine(ByVal i As Integer)
            Pai.Linha(i)
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Pai.Lin.Count
            End Get
        End Property
        Public ReadOnly Property LineNumber As Integer
            Get
                Return If(Pai.L("LineNum") Is Nothing, Pai.Atual, ObjetoNegocio.Numero(Pai.L("LineNum")))
            End Get
        End Property
        Public Property ItemNo As String
            Get
                Return ObjetoNegocio.Texto(Pai.L, "ItemCode")
            End Get
            Set(ByVal v As String)
                Pai.L("ItemCode") = v
            End Set
        End Property
        Public Property Warehouse As String
            Get
                Return ObjetoNegocio.Texto(Pai.L, "WhsCode")
            End Get
            Set(ByVal v As String)
                Pai.L("WhsCode") = v
            End Set
        End Property
        Public Property BaseQuantity As Double
            Get
                Return ObjetoNegocio.Numero(Pai.L("BaseQty"))
            End Get
            Set(ByVal v As Double)
                Pai.L("BaseQty") = v
            End Set
        End Property
        Public Property ProductionOrderIssueType As BoIssueMethod
            Get
                Return If(ObjetoNegocio.Texto(Pai.L, "IssueType") = "B", BoIssueMethod.im_Backflush, BoIssueMethod.im_Manual)
            End Get
            Set(ByVal v As BoIssueMethod)
                Pai.L("IssueType") = If(v = BoIssueMethod.im_Backflush, "B", "M")
            End Set
        End Property
    End Class

    Public Class Items
        Inherits ObjetoNegocio
        Friend Sub New(ByVal c As Company)
            Inicia(c, 4) : Chave = "ItemCode"
        End Sub
        Public ReadOnly Property ManageBatchNumbers As BoYesNoEnum
            Get
                Return If(Texto(Cab, "ManBtchNum") = "Y", BoYesNoEnum.tYES, BoYesNoEnum.tNO)
            End Get
        End Property
        Public ReadOnly Property QuantityOnStock As Double
            Get
                Return Numero(Cab("OnHand"))
            End Get
        End Property
    End Class

    Public Class BusinessPartners
        Inherits ObjetoNegocio
        Friend Sub New(ByVal c As Company)
            Inicia(c, 2) : Chave = "CardCode"
        End Sub
        Public ReadOnly Property CardName As String
            Get
                Return Texto(Cab, "CardName")
            End Get
        End Property
    End Class

    ' Created by the program and never used further.
    Public Class Warehouses
    End Class

End Namespace
