' Loads a production order from SAP Business One by the number typed in the order box and fills
' the form with the item, quantities, warehouse and barcodes. It then proposes a quantity, lot,
' expiry and line from the newest SQL Server record for that item. Pressing Enter in the order box
' starts carregaOrdProd, which ends by calling carregaOrdProdLin on the "S" path. The order box's
' Tag keeps the order's docentry for the SAP lookup. CarregaLotesSSCCDisponiveis builds one button
' per SSCC with stock, and clicking one writes that SSCC into the grid's current row and hands the
' row's values to CarregaSSCC.
Imports System.Data.SqlClient

Partial Public Class FormSolretor1ProducaoPesagens
    Inherits System.Windows.Forms.Form

    Private Sub TextBoxSolretorNumOrdemProducao_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBoxSolretorNumOrdemProducao.KeyDown
        ' Only Enter triggers a load, and other keys leave the form as it is.
        If e.KeyCode = Keys.Enter Then
            carregaOrdProd()


        End If
    End Sub
    ''' <summary>
    ''' Null arguments are sent as empty strings. Any exception while connecting or querying is
    ''' swallowed, so the panel may end up empty or partly filled.
    ''' </summary>
    Private Sub CarregaLotesSSCCDisponiveis(ByVal CodArtigo As String, ByVal CodArm As String)
        Dim QtdSQL As Double
        ' The panel is cleared before querying so it never mixes buttons from a previous item or
        ' warehouse.
        FlowLayoutPanelSolretor2Lotes.Controls.Clear()
        Try
            Dim consultSQL As SqlClient.SqlCommand
            Dim connectionSQL As SqlClient.SqlConnection
            Dim dataReadersql As SqlClient.SqlDataReader
            Dim SSCCSQL As String
            Dim LoteSQL As String
            Dim ValidadeSQL As String
            Dim ButtonLotesSSCC As Button
            connectionSQL = New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            SSCCSQL = String.Empty
            LoteSQL = String.Empty
            ValidadeSQL = String.Empty
            connectionSQL.Open()
            consultSQL = New SqlClient.SqlCommand("select strM2003IA_00_SSCC, strM2003ArtigoCodigo, fltM2003QtdActual,strM2003IA_15_DataMinimaValidade,strM2003IA_10_Lote  from USR_Solretor2SAP_View_ConsultaSSCCPorLoteEmArmazem where strM2003ArtigoCodigo = @CodArtigo and strCodArmazem = @CodArm and fltM2003QtdActual > 0 and bitM2003Eliminado is null ", connectionSQL)
            consultSQL.Parameters.AddWithValue("@CodArtigo", If(CodArtigo, String.Empty))
            consultSQL.Parameters.AddWithValue("@CodArm", If(CodArm, String.Empty))
            dataReadersql = consultSQL.ExecuteReader
            ' The outer loop walks every result set the reader returns; this single select gives
            ' one pass.
            Do
                'criar botões na flow panel
                Do While dataReadersql.Read
                    Try
                        ' Each column is read in its own Try. Because the variables are declared
                        ' outside the loop, a failed read keeps the value from the previous row
                        ' instead of clearing it.
                        ValidadeSQL = dataReadersql("strM2003IA_15_DataMinimaValidade")
                    Catch ex As Exception

                    End Try
                    Try
                        LoteSQL = dataReadersql("strM2003IA_10_Lote")
                    Catch ex As Exception

                    End Try
                    Try
                        QtdSQL = dataReadersql("fltM2003QtdActual")
                    Catch ex As Exception

                    End Try
                    Try
                        SSCCSQL = dataReadersql("strM2003IA_00_SSCC")
                    Catch ex As Exception

                    End Try
                    ButtonLotesSSCC = New Button
                    ' The caption puts the SSCC on the first line, then quantity, lot and expiry
                    ' separated by " - ".
                    ButtonLotesSSCC.Text = SSCCSQL & vbCrLf & QtdSQL & " - " & LoteSQL & " - " & ValidadeSQL
                    ' The Tag carries the bare SSCC so the click handler can use it without
                    ' parsing the caption.
                    ButtonLotesSSCC.Tag = SSCCSQL
                    ButtonLotesSSCC.Width = 140
                    ButtonLotesSSCC.Height = 80
                    ButtonLotesSSCC.FlatAppearance.BorderSize = 0
                    ButtonLotesSSCC.FlatStyle = System.Windows.Forms.FlatStyle.Popup
                    FlowLayoutPanelSolretor2Lotes.Controls.Add(ButtonLotesSSCC)
                    ' Every button shares one handler, and the sender tells which one was clicked.
                    AddHandler ButtonLotesSSCC.Click, AddressOf respondebotoesLotesSSCC
                Loop
            Loop While dataReadersql.NextResult
            connectionSQL.Close()
            dataReadersql.Close()
        Catch ex As Exception
        End Try

    End Sub
        ''' <summary>
        ''' Stores the chosen SSCC in the current row's "sscc" cell, then passes it to CarregaSSCC
        ''' with the row's QtdSSCC, validade, Lote, QtdPend, QtdUtilizada and Qtd cells in that
        ''' order.
        ''' </summary>
        Private Sub respondebotoesLotesSSCC(sender As System.Object, e As System.EventArgs)
        Dim obj As Button = sender
            DataGridView1.CurrentRow.Cells("sscc").Value = obj.Tag
            CarregaSSCC(obj.Tag, DataGridView1.CurrentRow.Cells("QtdSSCC").Value, DataGridView1.CurrentRow.Cells("validade").Value, DataGridView1.CurrentRow.Cells("Lote").Value, DataGridView1.CurrentRow.Cells("QtdPend").Value, DataGridView1.CurrentRow.Cells("QtdUtilizada").Value, DataGridView1.CurrentRow.Cells("Qtd").Value)
        End Sub

    Private Sub carregaOrdProd()
        ' An empty box returns before any field is cleared.
        If TextBoxSolretorNumOrdemProducao.Text = "" Then
            Exit Sub
        End If

        'limpar texbox qur nao seja necessarios
        LimpaParametrosSSCC()


        Dim oRS As SAPbobsCOM.Recordset
        Dim tipoOrd As String
        Dim numOrdem As Long
        ' Non-numeric text exits silently, so only a parsed Long is concatenated into the query.
        If Not Long.TryParse(TextBoxSolretorNumOrdemProducao.Text, numOrdem) Then
            Exit Sub
        End If
        oRS = Module2.oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
        oRS.DoQuery("select docentry, type from owor where docnum = " & numOrdem & "")

        'verifica se existe a OP
        If oRS.RecordCount <> 1 Then
            ' Exits when no order, or more than one, has that document number.
            Exit Sub
        End If
        ' The docentry saved here is the key that GetByKey uses below.
        TextBoxSolretorNumOrdemProducao.Tag = oRS.Fields.Item("docEntry").Value
        tipoOrd = oRS.Fields.Item("type").Value

        ' Only types "S" and "D" are handled, and any other type ends the load with no further
        ' change.
        Select Case tipoOrd
            Case "S"
                Dim oPP As SAPbobsCOM.ProductionOrders
                oPP = Module2.oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oProductionOrders)
                If oPP.GetByKey(TextBoxSolretorNumOrdemProducao.Tag) = True Then
                    LabelSolretor2CodigoArtigoProduzido.Text = oPP.ItemNo
                    If LabelSolretor2CodigoArtigoProduzido.Text = "" Then
                        MsgBox("Erro ao Carregar artigo na Ordem de Produçao", MsgBoxStyle.Critical, "SAP")
                        Exit Sub
                    End If
                    LabelSolretorQtdOrdemProd.Text = oPP.PlannedQuantity
                    LabelSolretorQtdConcluida.Text = oPP.CompletedQuantity
                    If LabelSolretorQtdConcluida.Text = "" Then
                        MsgBox("Erro ao Carregar a qtd concluida na Ordem de Produçao", MsgBoxStyle.Critical, "SAP")
                        Exit Sub
                    End If
                    ' The missing quantity is never negative. For example, planned 100 and
                    ' completed 40 shows 60, while planned 100 and completed 120 shows 0.
                    If oPP.PlannedQuantity - oPP.CompletedQuantity > 0 Then
                        LabelSolretorQtdEmFalta.Text = (oPP.PlannedQuantity - oPP.CompletedQuantity)
                    Else
                        LabelSolretorQtdEmFalta.Text = 0
                    End If

                Else
                    MsgBox("não existe enc", MsgBoxStyle.Information, "SAP")
                End If
                Dim ors2 As SAPbobsCOM.Recordset
                ors2 = Module2.oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
                ' Single quotes in the item code are doubled so the string literal stays intact.
                ors2.DoQuery("select itemname,DfltWH,U_XX_ITF14,CodeBars from oitm where itemcode = '" & Replace(oPP.ItemNo, "'", "''") & "'")
                LabelSolretor2DescArtProd.Text = ors2.Fields.Item("itemname").Value
                LabelSolretorGeral01GTIN.Text = ors2.Fields.Item("U_XX_ITF14").Value
                LabelSolretorGeral02EAN.Text = ors2.Fields.Item("CodeBars").Value
                If LabelSolretor2DescArtProd.Text = "" Then
                    MsgBox("Erro ao Carregar a Descriçao na Ordem de Produçao", MsgBoxStyle.Critical, "SAP")
                    Exit Sub
                End If
                TextBoxSolretor2CodArmazem.Text = oPP.Warehouse
                If TextBoxSolretor2CodArmazem.Text = "" Then
                    MsgBox("Erro ao Carregar o Armazem na Ordem de Produçao", MsgBoxStyle.Critical, "SAP")
                    Exit Sub
                End If
                Try
                    ' Production and packaging dates are both set to today as a six-digit year,
                    ' month, day string.
                    LabelSolretorGeral11DataProducao.Text = Format(Now(), "yyMMdd")
                    LabelSolretorGeral13DataEmbalagem.Text = Format(Now(), "yyMMdd")
                Catch ex As Exception

                End Try
                Dim connectionSql As SqlConnection
                Dim ordem As String
                connectionSql = New SqlConnection(Class_SolretorGlobais.conecçao)
                ordem = String.Empty
                connectionSql.Open()
                Dim consultasql As SqlClient.SqlCommand
                ' Rows are sorted by header id descending, so the single Read below picks the
                ' newest record for the item.
                consultasql = New SqlCommand("select  QtdSSCC,intM2003IdCabSSCC, Lote,Validade,LinhaProd,StrM2003Localizacao  from  USR_Solretor2SAP_View_LotesEmProducao where CodArtigo = @CodArtigo order  by  intM2003IdCabSSCC Desc", connectionSql)
                consultasql.Parameters.AddWithValue("@CodArtigo", LabelSolretor2CodigoArtigoProduzido.Text)
                consultasql.CommandTimeout = 30
                Dim readersql As SqlDataReader = consultasql.ExecuteReader
                ' The result of Read is ignored. With no rows, each following read throws and its
                ' Catch supplies the default: 0, an empty lot, today, or an empty line.
                readersql.Read()
                Try
                    ' The quantity is rounded to five decimals before display.
                    TextBoxSolretor2Qtd.Text = Math.Round(readersql("QtdSSCC"), 5)
                Catch ex As Exception
                    TextBoxSolretor2Qtd.Text = 0
                End Try
                Try
                    Dim lotheanoantgo As String = String.Empty
                    Dim ultem4letrasanogo As String = String.Empty
                    lotheanoantgo = readersql("Lote")
                    ' Characters 2 to 5 of the lot are read as the year, the two characters before
                    ' the last four as the day, and the last four are kept. For example,
                    ' "L2030150001" gives year 2030, day 15 and suffix "0001", and is proposed as
                    ' "L2031150001". Adding 10000 keeps the year at four digits.
                    Dim nAno As Integer = Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Left(lotheanoantgo, 5), 4)
                    ultem4letrasanogo = Microsoft.VisualBasic.Right(lotheanoantgo, 4)
                    Dim numDia As Integer = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(lotheanoantgo, 6), 2)
                    TextBoxSolretor2Lote.Text = "L" & Microsoft.VisualBasic.Right((nAno + 1 + 10000), 4) & numDia & ultem4letrasanogo
                Catch ex As Exception
                    TextBoxSolretor2Lote.Text = ""
                End Try
                Try
                    ' The same expiry fills the picker and both validity labels. If the read
                    ' fails, only the picker falls back to now and the labels keep their previous
                    ' text.
                    DateTimePickerSolretor2Validade.Value = readersql("Validade")
                    LabelSolretorGeral15DataMinValidade.Text = readersql("Validade")
                    LabelSolretorGeral17DataMaxValidade.Text = readersql("Validade")
                Catch ex As Exception
                    DateTimePickerSolretor2Validade.Value = Now()
                End Try
                Try
                    TextBoxSolretorLinha.Text = readersql("LinhaProd")
                Catch ex As Exception
                    TextBoxSolretorLinha.Text = ""
                End Try
                connectionSql.Close()
                readersql.Close()    'fecho a ligação á BD e a stream de dados

                ' The order lines load only after the header fields are filled, and only on paths
                ' that did not exit earlier.
                carregaOrdProdLin()

            Case "D"
                ' "D" orders only show this message and load nothing.
                MsgBox("Seleccionou uma Ordem de Desmontagem, de momento não é possivel dar seguimento a este pedido. Obrigado.", MsgBoxStyle.Information, "Be-Trace")
        End Select
    End Sub
  
End Class
