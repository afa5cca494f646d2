' Stand-in for the SAP Business One DI API (SAPbobsCOM): Company, Recordset and the field collections. The ERP tables live in the company database, reached through System.Data.SqlClient.
Imports System.Data.SqlClient

Namespace SAPbobsCOM

    Public Class Company
        Public Property Server As String
        Public Property CompanyDB As String
        Public Property DbUserName As String
        Public Property DbPassword As String
        Friend Ligacao As SqlConnection
        Friend Transacao As SqlTransaction
        Private ErroCodigo As Integer
        Private ErroTexto As String = ""
        Friend NovaChave As String = ""
        Private ReadOnly Colunas As New Dictionary(Of String, Registo)(StringComparer.OrdinalIgnoreCase)

        Public Function Connect() As Integer
            Try
                Dim cs As New SqlConnectionStringBuilder
                If Ligacao IsNot Nothing Then Ligacao.Close()
                Transacao = Nothing
                cs.DataSource = Server : cs.InitialCatalog = CompanyDB : cs.UserID = DbUserName : cs.Password = DbPassword
                Ligacao = New SqlConnection(cs.ConnectionString)
                Ligacao.Open()
                Return 0
            Catch ex As Exception
                Ligacao = Nothing
                ' Every failure gives -1 with the exception's message, where the DI API's Connect
                ' returns a code that depends on the cause.
                Return Falha(-1, ex.Message)
            End Try
        End Function

        Public Sub StartTransaction()
            Transacao = Ligacao.BeginTransaction()
        End Sub

        Public ReadOnly Property InTransaction As Boolean
            Get
                Return Transacao IsNot Nothing
            End Get
        End Property

        Public Sub EndTransaction(ByVal opcao As BoWfTransOpt)
            If Transacao Is Nothing Then Exit Sub
            Try
                If opcao = BoWfTransOpt.wf_Commit Then Transacao.Commit() Else Transacao.Rollback()
            Finally
                Transacao = Nothing
            End Try
        End Sub

        Public Function GetBusinessObject(ByVal tipo As BoObjectTypes) As Object
            Select Case tipo
                Case BoObjectTypes.BoRecordset : Return New Recordset(Me)
                Case BoObjectTypes.oStockTransfer, BoObjectTypes.oInventoryTransferRequest : Return New StockTransfer(Me, tipo)
                Case BoObjectTypes.oProductionOrders : Return New ProductionOrders(Me)
                Case BoObjectTypes.oItems : Return New Items(Me)
                Case BoObjectTypes.oBusinessPartners : Return New BusinessPartners(Me)
                Case BoObjectTypes.oWarehouses : Return New Warehouses()
                Case Else : Return New Documents(Me, tipo)
            End Select
        End Function

        Public Sub GetLastError(ByRef codigo As Integer, ByRef texto As String)
            codigo = ErroCodigo : texto = ErroTexto
        End Sub

        Public Function GetLastErrorDescription() As String
            Return ErroTexto
        End Function

        Public Sub GetNewObjectCode(ByRef chave As String)
            chave = NovaChave
        End Sub

        Friend Function Falha(ByVal codigo As Integer, ByVal texto As String) As Integer
            ErroCodigo = codigo : ErroTexto = texto
            Return codigo
        End Function

        Friend Sub Limpa()
            ErroCodigo = 0 : ErroTexto = ""
        End Sub

        Friend Function Comando(ByVal sql As String, ByVal ParamArray valores() As Object) As SqlCommand
            Dim cmd As New SqlCommand(sql, Ligacao, Transacao)
            For i As Integer = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(valores(i), DBNull.Value))
            Next
            Return cmd
        End Function

        ' Runs a query and gives its rows (column names kept even when no row comes back).
        Friend Function Le(ByVal sql As String, ByVal ParamArray valores() As Object) As List(Of Registo)
            Dim linhas As New List(Of Registo)
            Using rd As SqlDataReader = Comando(sql, valores).ExecuteReader()
                Dim colunas As New Registo ' first entry: the column names
                For i As Integer = 0 To rd.FieldCount - 1
                    colunas.Item(rd.GetName(i)) = Nothing
                Next
                linhas.Add(colunas)
                While rd.Read()
                    Dim r As New Registo
                    For i As Integer = 0 To rd.FieldCount - 1
                        ' A NULL text column reads as "", as in the DI API, but a NULL of any
                        ' other type reads as Nothing, where the DI API's Recordset gives 0 for a
                        ' NULL number.
                        r.Item(rd.GetName(i)) = If(rd.IsDBNull(i), If(rd.GetFieldType(i) Is GetType(String), "", Nothing), rd.GetValue(i))
                    Next
                    linhas.Add(r)
                End While
            End Using
            Return linhas
        End Function

        Friend Function Executa(ByVal sql As String, ByVal ParamArray valores() As Object) As Integer
            Return Comando(sql, valores).ExecuteNonQuery()
        End Function

        Friend Function Escalar(ByVal sql As String, ByVal ParamArray valores() As Object) As Object
            Dim v As Object = Comando(sql, valores).ExecuteScalar()
            Return If(IsDBNull(v), Nothing, v)
        End Function

        ' The columns of a table, read once.
        Friend Function ColunasDe(ByVal tabela As String) As Registo
            If Not Colunas.ContainsKey(tabela) Then Colunas(tabela) = Le("SELECT * FROM " & tabela & " WHERE 1 = 0")(0)
            Return Colunas(tabela)
        End Function
    End Class

    ' One row: column names in order, values by name (case-insensitive, as SQL Server names are).
    Public Class Registo
        Friend ReadOnly Nomes As New List(Of String)
        Private ReadOnly V As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Default Friend Property Item(ByVal nome As String) As Object
            Get
                Dim r As Object = Nothing
                V.TryGetValue(nome, r)
                Return r
            End Get
            Set(ByVal value As Object)
                If Not V.ContainsKey(nome) Then Nomes.Add(nome)
                V(nome) = value
            End Set
        End Property

        Friend Function Tem(ByVal nome As String) As Boolean
            Return V.ContainsKey(nome)
        End Function
    End Class

    Public Class Field
        Private ReadOnly Linha As Registo
        Private ReadOnly Nome As String
        Friend Sub New(ByVal r As Registo, ByVal n As String)
            Linha = r : Nome = n
        End Sub
        Public Property Value As Object
            Get
                Return Linha(Nome)
            End Get
            Set(ByVal v As Object)
                Linha(Nome) = v
            End Set
        End Property
    End Class

    Public Class Fields
        Friend Linha As Registo
        Private ReadOnly Colunas As Registo
        Friend Sub New(ByVal r As Registo, Optional ByVal colunasValidas As Registo = Nothing)
            Linha = r : Colunas = colunasValidas
        End Sub
        Public ReadOnly Property Item(ByVal indice As Object) As Field
            Get
                If TypeOf indice Is String Then
                    Dim nome As String = indice
                    If Not Linha.Tem(nome) AndAlso (Colunas Is Nothing OrElse Not Colunas.Tem(nome)) Then Throw New Exception("Invalid field name: " & nome)
                    Return New Field(Linha, nome)
                End If
                Return New Field(Linha, Linha.Nomes(CInt(indice)))
            End Get
        End Property
    End Class

    Public Class UserFields
        Private ReadOnly Campos As Fields
        Friend Sub New(ByVal r As Registo, ByVal colunas As Registo)
            Campos = New Fields(r, colunas)
        End Sub
        Public ReadOnly Property Fields As Fields
            Get
                Return Campos
            End Get
        End Property
    End Class

    Public Class Recordset
        Private ReadOnly Empresa As Company
        Private Linhas As New List(Of Registo)
        Private Posicao As Integer

        Friend Sub New(ByVal c As Company)
            Empresa = c
        End Sub

        Public Sub DoQuery(ByVal sql As String)
            Empresa.Limpa()
            Try
                Linhas = Empresa.Le(sql)
            Catch ex As Exception
                Linhas = New List(Of Registo)
                ' As with Connect, any failed query is recorded as -1 with the exception's message
                ' rather than a DI API error code, and the exception is still rethrown to the
                ' caller.
                Empresa.Falha(-1, ex.Message)
                Throw
            End Try
            Posicao = 1
        End Sub

        Public ReadOnly Property RecordCount As Integer
            Get
                Return Math.Max(Linhas.Count - 1, 0)
            End Get
        End Property

        Public ReadOnly Property EoF As Boolean
            Get
                Return Posicao >= Linhas.Count
            End Get
        End Property

        Public Sub MoveNext()
            If Posicao < Linhas.Count Then Posicao += 1
        End Sub

        Public ReadOnly Property Fields As Fields
            Get
                ' At the end (or with no rows) the fields read empty, as the column row holds Nothing.
                Return New Fields(If(EoF, If(Linhas.Count > 0, Linhas(0), New Registo), Linhas(Posicao)))
            End Get
        End Property
    End Class

End Namespace
