' Plans and releases production orders in SAP Business One through the DI API, driven from one
' WinForms screen. Pressing Enter on the article code fills its description and default warehouse,
' then loads its bill of materials into DataGridViewComponentes as quantities per single unit of
' the parent. The component entry fields edit, append or delete grid rows, and
' TextBoxCodComponente.Tag holds the index of the row being worked on. Button13 turns the grid
' rows into production order lines, adds the order, reloads it by its new key and sets it to
' released. Warehouse pickers reuse the FormSolretor2ArtigosEAN dialog as a list of buttons.
Imports SAPbobsCOM
Public Class FormSolretor1Planeamento

    ''' <summary>
    ''' Rebuilds the four grid columns and empties the component entry fields; clearing the columns
    ''' also drops any existing rows, which is why it is called before each reload or reset. Other
    ''' methods look cells up by the names Arm, codigo, Desc and Qtd, and cell lookup by name
    ''' ignores case, so lowercase spellings such as "qtd" still match.
    ''' </summary>
    Private Sub CriaDataGridView()
        '------------------------------------------------
        '   Cria aas colunas do DataGridViewComponentes
        '------------------------------------------------
        DataGridViewComponentes.Columns.Clear()
        DataGridViewComponentes.Columns.Add("Arm", "Arm")                       '   coluna 0           
        DataGridViewComponentes.Columns.Add("codigo", "Codigo Artigo")             '   coluna 1
        DataGridViewComponentes.Columns.Add("Desc", "Descrição Artigo")                 '   coluna 2
        DataGridViewComponentes.Columns.Add("Qtd", "Qtd")                           '   coluna 3
        DataGridViewComponentes.Columns("Arm").Width = 70                           '   coluna 0
        DataGridViewComponentes.Columns("codigo").Width = 120                       '   coluna 1
        DataGridViewComponentes.Columns("Desc").Width = 320                             '   coluna 2
        DataGridViewComponentes.Columns("Qtd").Width = 70                           '   coluna 3

        TextBoxArmazemComponente.Text = ""
        TextBoxCodComponente.Text = ""
        TextBoxQtdComponente.Text = ""
        TextBoxQtdComponenteTotal.Text = ""
        LabelProdDescComponente.Text = ""

    End Sub


    ''' <summary>
    ''' Reads the base quantity of the article's BOM header first, then appends one read-only row
    ''' per component, so each row's Qtd is the amount needed for one unit of the parent. Rows are
    ''' appended to what the grid already holds.
    ''' </summary>
    Private Sub CarregaListaMateriais()
        '--------------------------------------
        ' Procedimento que carrega (visualiza) a lista de materiais na DataGridView
        '--------------------------------------

        Dim codigoArtigo As String = String.Empty   ' guarda o codigo do artigo
        Dim DescArtigo As String = String.Empty     ' guarda a descrição do artigo
        Dim armazem As String = String.Empty       ' guarda o armazem do artigo
        Dim Quantidade As Double = 0.0
        Dim Qtd_Base As Double = 0.0

        '-------------------------
        'Prepara a consulta ao SGBD
        '-------------------------
        Dim oRecordSet01 As SAPbobsCOM.Recordset
        'Set new Instance of the Recordset Object
        oRecordSet01 = oCompany.GetBusinessObject(BoObjectTypes.BoRecordset)

        '-------------------------
        '       QUANTIDADE BASE DO ARTIGO
        '-------------------------
        oRecordSet01.DoQuery("SELECT oitt.qauntity FROM dbo.oitt " & _
                                " where oitt.Code  = '" & TextBoxCodArtigo.Text.Replace("'", "''") & "'")
        ' Errors from reading the base quantity are swallowed, so Qtd_Base keeps its initial value
        ' when the read fails. If several rows came back, the last one read would win.
        Try
            While Not oRecordSet01.EoF
                Qtd_Base = oRecordSet01.Fields.Item("Qauntity").Value
                oRecordSet01.MoveNext()
            End While
        Catch ex As Exception
        End Try


        '-------------------------
        '   Carrega a lista de materiais na DataGridView
        '-------------------------
        oRecordSet01.DoQuery("SELECT itt1.Father, oitm.ItemCode, oitm.ItemName, itt1.Quantity, itt1.Warehouse " & _
                                " FROM dbo.ITT1  itt1 " & _
                                " INNER JOIN dbo.OITM  oitm " & _
                                " ON itt1.Code = oitm.ItemCode " & _
                                " where itt1.Father  = '" & TextBoxCodArtigo.Text.Replace("'", "''") & "'")

        Try
            While Not oRecordSet01.EoF
                codigoArtigo = oRecordSet01.Fields.Item("ItemCode").Value
                ' Component quantity divided by the BOM base quantity gives the per-unit figure:
                ' 12 per batch of 4 gives 3 per unit.
                Quantidade = oRecordSet01.Fields.Item("Quantity").Value / Qtd_Base
                armazem = oRecordSet01.Fields.Item("Warehouse").Value
                DescArtigo = oRecordSet01.Fields.Item("ItemName").Value
                DataGridViewComponentes.Rows.Add(armazem, codigoArtigo, DescArtigo, Quantidade)
                ' The grid keeps an empty new-row placeholder as its last row, so the row just
                ' added sits at Count - 2. Making it read-only means it can only be changed
                ' through the entry fields and Button10.
                DataGridViewComponentes.Rows(DataGridViewComponentes.Rows.Count - 2).ReadOnly = True
                oRecordSet01.MoveNext()
            End While
        Catch ex As Exception
        End Try

        '-------------------------
        '   Termina
        '-------------------------
        Return


    End Sub


    ''' <summary>
    ''' Opens the shared picker dialog listing only the warehouses where this article has a stock
    ''' record (OITW joined to OWHS for the name). Clicking a button writes that warehouse code into
    ''' TextBoxArmazem1.
    ''' </summary>
    Private Sub TextBoxArmazem1_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxArmazem1.MouseClick

        Try
            Dim oWarehouse As SAPbobsCOM.Warehouses = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oWarehouses)
            Dim myBtn As Button
            ' The dialog form is shared with other pickers, so its old buttons are removed before
            ' the new ones are built.
            FormSolretor2ArtigosEAN.FlowLayoutPanelSolretorArtigosEAN.Controls.Clear()
            Dim armazemcod As String = String.Empty
            Dim Armazemdesc As String = String.Empty
            '-------------------------
            'Prepara a consulta ao SGBD
            '-------------------------
            Dim oRecordSet01 As SAPbobsCOM.Recordset
            'Set new Instance of the Recordset Object
            oRecordSet01 = oCompany.GetBusinessObject(BoObjectTypes.BoRecordset)

            ''-------------------------
            ''   Carrega os armazens do artigo
            ''-------------------------
            oRecordSet01 = oCompany.GetBusinessObject(BoObjectTypes.BoRecordset)
            ' Quotes in the article code are doubled so that the code stays inside the SQL string
            ' literal.
            oRecordSet01.DoQuery("select ItemCode, OITW.WhsCode, OWHS.WHSNAME from OITW INNER JOIN OWHS ON OITW.WHSCODE = OWHS.WHSCODE WHERE ITEMCODE = '" & TextBoxCodArtigo.Text.Replace("'", "''") & "'")
            FormSolretor2ArtigosEAN.Text = "Lista de Armazens"
            FormSolretor2ArtigosEAN.Label1.Text = "Escolha o Armazem de Destino"
            ' Each warehouse becomes a button whose Tag carries the bare code, while the caption
            ' shows "code - name". The click handler reads the Tag, not the caption.
            While Not oRecordSet01.EoF
                myBtn = New Button()
                Armazemdesc = oRecordSet01.Fields.Item("whsname").Value
                armazemcod = oRecordSet01.Fields.Item("whscode").Value
                myBtn.Text = armazemcod & " - " & Armazemdesc
                myBtn.Tag = armazemcod
                myBtn.Width = 140
                myBtn.Height = 40
                myBtn.FlatAppearance.BorderSize = 0
                myBtn.FlatStyle = FlatStyle.Popup
                myBtn.BackColor = Color.LightGray
                FormSolretor2ArtigosEAN.FlowLayoutPanelSolretorArtigosEAN.Controls.Add(myBtn)
                AddHandler myBtn.Click, AddressOf respondebotoesArmazemArtigo
                oRecordSet01.MoveNext()
            End While
        Catch ex As Exception

        End Try
        ' These two lines run outside the Try, so the dialog opens even when the query fails, in
        ' which case it has no buttons.
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
        FormSolretor2ArtigosEAN.ShowDialog()

    End Sub
    ''' <summary>
    ''' Click handler for the article warehouse buttons: copies the button's Tag into
    ''' TextBoxArmazem1 and closes the picker, which ends the ShowDialog call in
    ''' TextBoxArmazem1_MouseClick.
    ''' </summary>
    Private Sub respondebotoesArmazemArtigo(ByVal sender As Object, ByVal e As EventArgs)
        '--------------------------------------------------------------------------
        '   Procedimento que responde aos botões de seleção do Armazem do Artigo.
        '------------------------------------------------------
        Dim sourceButton As Button = CType(sender, Button)
        Me.TextBoxArmazem1.Text = sourceButton.Tag
        FormSolretor2ArtigosEAN.Close()
    End Sub

    ''' <summary>
    ''' Same as respondebotoesArmazemArtigo, but the target is the component warehouse field. Which
    ''' handler is attached decides which field the choice lands in.
    ''' </summary>
    Private Sub respondebotoesArmazemComponente(ByVal sender As Object, ByVal e As EventArgs)
        '--------------------------------------------------------------------------
        '   Procedimento que responde aos botões de seleção do Armazem do Componente.
        '------------------------------------------------------
        Dim sourceButton As Button = CType(sender, Button)
        Me.TextBoxArmazemComponente.Text = sourceButton.Tag
        FormSolretor2ArtigosEAN.Close()
    End Sub

    ''' <summary>
    ''' On load, the form is maximised, the grid columns are built and the series combo is filled.
    ''' Errors in either step are swallowed, so the form still opens when the SAP query fails.
    ''' </summary>
    Private Sub FormSolretor1Vinagreira_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized

        Try        ' corta os azelhices
            CriaDataGridView()
        Catch ex As Exception
        End Try
        TextBoxCodArtigo.Focus()
        '-----
        Try
            CarregaSeries()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Fills ComboBoxSeries with the names of the document series for object code 202 whose names
    ''' start with the global secçao value. Button13 later takes the chosen name apart again.
    ''' </summary>
    Private Sub CarregaSeries()
        '-------------------------------------
        '   Carrega as Series Disponiveis 
        '-------------------------------------

        Dim objectcode As String = "202"                'Ordens de Produção
        Dim SerieOutra As String = Class_SolretorGlobais.secçao
        Dim code As Integer
        Dim serie As String = String.Empty
        Dim oRecordSet01 As SAPbobsCOM.Recordset
        oRecordSet01 = oCompany.GetBusinessObject(BoObjectTypes.BoRecordset)
        Try
            ' LIKE with a trailing % matches by prefix only: a secçao of "AB" matches "AB01" and
            ' "ABX" but not "XAB". An empty secçao matches every series of that object.
            oRecordSet01.DoQuery("select series,SeriesName from nnm1 where objectcode='" & objectcode & "' AND SeriesName like N'" & SerieOutra.Replace("'", "''") & "%'")
        Catch ex As Exception
        End Try
        ' This loop is outside the Try. If DoQuery failed, the recordset is read as it stands.
        While Not oRecordSet01.EoF
            code = oRecordSet01.Fields.Item("series").Value
            serie = oRecordSet01.Fields.Item("SeriesName").Value
            Me.ComboBoxSeries.Items.Add(serie)
            oRecordSet01.MoveNext()
        End While

        '-------------------------------------
        '   Termina
        '-------------------------------------
        Return

    End Sub

    ''' <summary>
    ''' Reloads the bill of materials from scratch. Recreating the columns first empties the grid,
    ''' so the rows are not appended twice.
    ''' </summary>
    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs) Handles Button12.Click

        '-------------------------------------
        '   recria as colunas para elimiar eventuais erros
        '-------------------------------------
        CriaDataGridView()
        CarregaListaMateriais()
    End Sub

    ''' <summary>
    ''' Same picker as TextBoxArmazem1_MouseClick, but it lists warehouses for the code typed in
    ''' TextBoxCodComponente and wires the buttons to respondebotoesArmazemComponente.
    ''' </summary>
    Private Sub TextBoxArmazemComponente_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxArmazemComponente.MouseClick
        '-----
        Try
            Dim oWarehouse As SAPbobsCOM.Warehouses = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oWarehouses)
            Dim myBtn As Button
            FormSolretor2ArtigosEAN.FlowLayoutPanelSolretorArtigosEAN.Controls.Clear()
            Dim armazemcod As String = String.Empty
            Dim Armazemdesc As String = String.Empty
            '-------------------------
            'Prepara a consulta ao SGBD
            '-------------------------
            Dim oRecordSet01 As SAPbobsCOM.Recordset
            'Set new Instance of the Recordset Object
            oRecordSet01 = oCompany.GetBusinessObject(BoObjectTypes.BoRecordset)

            ''-------------------------
            ''   Carrega os armazens do componente
            ''-------------------------
            oRecordSet01 = oCompany.GetBusinessObject(BoObjectTypes.BoRecordset)
            oRecordSet01.DoQuery("select ItemCode, OITW.WhsCode, OWHS.WHSNAME from OITW INNER JOIN OWHS ON OITW.WHSCODE = OWHS.WHSCODE WHERE ITEMCODE = '" & TextBoxCodComponente.Text.Replace("'", "''") & "'")
            FormSolretor2ArtigosEAN.Text = "Lista de Armazens"
            FormSolretor2ArtigosEAN.Label1.Text = "Escolha o Armazem de Destino"
            While Not oRecordSet01.EoF
                myBtn = New Button()
                Armazemdesc = oRecordSet01.Fields.Item("whsname").Value
                armazemcod = oRecordSet01.Fields.Item("whscode").Value
                myBtn.Text = armazemcod & " - " & Armazemdesc
                myBtn.Tag = armazemcod
                myBtn.Width = 140
                myBtn.Height = 40
                myBtn.FlatAppearance.BorderSize = 0
                myBtn.FlatStyle = FlatStyle.Popup
                myBtn.BackColor = Color.LightGray
                FormSolretor2ArtigosEAN.FlowLayoutPanelSolretorArtigosEAN.Controls.Add(myBtn)
                AddHandler myBtn.Click, AddressOf respondebotoesArmazemComponente
                oRecordSet01.MoveNext()
            End While
        Catch ex As Exception

        End Try
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
        FormSolretor2ArtigosEAN.ShowDialog()

    End Sub

    ''' <summary>
    ''' Copies the clicked row into the component entry fields and remembers its index, so Button10
    ''' can update the row and Button6 can delete it.
    ''' </summary>
    Private Sub DataGridViewComponentes_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewComponentes.CellClick

        Try
            ' The total is per-unit quantity times the planned article quantity, using VB's
            ' late-bound conversion of the text: 0.5 per unit times "10" gives 5. Non-numeric or
            ' empty text is silently skipped.
            TextBoxQtdComponenteTotal.Text = DataGridViewComponentes.CurrentRow.Cells("Qtd").Value * TextBoxQtdArtigo.Text
        Catch ex As Exception
        End Try

        ' Setting the total above fires TextBoxQtdComponenteTotal_TextChanged, which writes total
        ' divided by article quantity into TextBoxQtdComponente. The next lines then overwrite
        ' that field with the row's own Qtd value.
        TextBoxArmazemComponente.Text = DataGridViewComponentes.CurrentRow.Cells("Arm").Value
        TextBoxCodComponente.Text = DataGridViewComponentes.CurrentRow.Cells("codigo").Value
        TextBoxQtdComponente.Text = DataGridViewComponentes.CurrentRow.Cells("Qtd").Value
        LabelProdDescComponente.Text = DataGridViewComponentes.CurrentRow.Cells("Desc").Value
        ' The row index is stored in the Tag as an object. Button6 and Button10 convert it back to
        ' an index, and an empty Tag means no row is selected.
        TextBoxCodComponente.Tag = DataGridViewComponentes.CurrentRow.Index
    End Sub
    '-------------------------------------
    '   Procedimento que coloca uma descrição de um codigo de artigo ou retorna "" se nao o encontrar
    '-------------------------------------
    Private Sub ConsultaDescricao(ByVal codigo As String, ByRef Descricao As String)

        Dim oRecordSet01 As SAPbobsCOM.Recordset
        'Set new Instance of the Recordset Object
        oRecordSet01 = oCompany.GetBusinessObject(BoObjectTypes.BoRecordset)

        oRecordSet01 = oCompany.GetBusinessObject(BoObjectTypes.BoRecordset)
        oRecordSet01.DoQuery("select ItemCode, ItemName from OITM  WHERE ITEMCODE = '" & codigo.Replace("'", "''") & "'")
        ' Reads the first row without checking EoF. carregaComponente treats an empty description
        ' as meaning the code was not found.
        Descricao = oRecordSet01.Fields.Item("ItemName").Value

    End Sub
    ''' <summary>
    ''' Looks up the item's default warehouse (OITM.Dfltwh) and returns it through the ByRef
    ''' argument, which is written back to the caller's Text property just as in ConsultaDescricao.
    ''' </summary>
    Private Sub ConsultaArmazemPredefenido(ByVal codigo As String, ByRef Armazem As String)

        Dim oRecordSet01 As SAPbobsCOM.Recordset
        'Set new Instance of the Recordset Object
        oRecordSet01 = oCompany.GetBusinessObject(BoObjectTypes.BoRecordset)

        oRecordSet01 = oCompany.GetBusinessObject(BoObjectTypes.BoRecordset)
        oRecordSet01.DoQuery("select ItemCode, Dfltwh from OITM  WHERE ITEMCODE = '" & codigo.Replace("'", "''") & "'")
        Armazem = oRecordSet01.Fields.Item("Dfltwh").Value

    End Sub
    ''' <summary>
    ''' Keys other than Enter are ignored, so lookups run only when the user confirms the code.
    ''' </summary>
    Private Sub TextBoxCodArtigo_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBoxCodArtigo.KeyDown
        If e.KeyCode <> Keys.Enter Then
            Exit Sub
        End If
        '-------------------------------------
        '   popula a descrição do artigo ara a Producao
        '-------------------------------------
        ConsultaDescricao(TextBoxCodArtigo.Text, LabelProdDescArtigo.Text)
        ' Fills the default warehouse before the BOM is loaded. The user can still replace it
        ' through the warehouse picker.
        ConsultaArmazemPredefenido(TextBoxCodArtigo.Text, TextBoxArmazem1.Text)
        '-------------------------------------
        '   Carrega a lista de materiais
        '-------------------------------------
        CarregaListaMateriais()
    End Sub
    ''' <summary>
    ''' Looks up a typed component code. The fields are cleared first so that a failed lookup leaves
    ''' nothing stale behind. An unknown code also clears the code and the row Tag, so Button10 and
    ''' Button11 refuse it.
    ''' </summary>
    Private Sub carregaComponente()

        LabelProdDescComponente.Text = ""
        TextBoxQtdComponente.Text = ""
        TextBoxArmazemComponente.Text = ""

        ConsultaDescricao(TextBoxCodComponente.Text, LabelProdDescComponente.Text)
        ConsultaArmazemPredefenido(TextBoxCodComponente.Text, TextBoxArmazemComponente.Text)
        If LabelProdDescComponente.Text = "" Then
            MsgBox("não foi possivel encontrar o artigo inserido", MsgBoxStyle.Information, "Be-Trace")
            TextBoxCodComponente.Tag = ""
            TextBoxCodComponente.Text = ""
        End If
        ' Focus moves to the quantity field, because that is the next value needed before the row
        ' can be added or updated.
        TextBoxQtdComponente.Focus()

    End Sub

    ''' <summary>
    ''' Checks the form, builds a standard production order from the header fields and the grid
    ''' rows, and adds it through the DI API. On success it reloads the order by its new key,
    ''' switches it from planned to released, shows the new document number and clears the screen.
    ''' </summary>
    Private Sub Button13_Click(sender As System.Object, e As System.EventArgs) Handles Button13.Click

        '-------------------------------------
        '   Gera Uma Ordem de Produção
        '-------------------------------------
        Dim series As Integer
        ' The checks run in screen order and stop at the first missing value, with one message
        ' each.
        If Me.ComboBoxSeries.Text = "" Then
            MsgBox("Não Seleccionou nenhuma Série. P.F. Seleccione uma e volte a gravar.")
            Exit Sub
        End If

        If Me.TextBoxCodArtigo.Text = "" Then
            MsgBox("Por Favor Insira o Codigo do Artigo que pretende Produzir.")
            Exit Sub
        End If

        If Me.TextBoxQtdArtigo.Text = "" Then
            MsgBox("Por Favor Insira a Quantidade do Artigo que pretende Produzir.")
            Exit Sub
        End If

        If Me.TextBoxArmazem1.Text = "" Then
            MsgBox("Por Favor Insira o Armazem do Artigo que pretende Produzir.")
            Exit Sub
        End If

        ' A row count of 1 means only the empty new-row placeholder is present, so there are no
        ' components.
        If Me.DataGridViewComponentes.RowCount = 1 Then
            MsgBox("Por Favor Insira os Componentes do Artigo que pretende Produzir.")
            Exit Sub
        End If

        Dim indexer As Integer = 0
        Dim enddoc As String = String.Empty             ' guarda o docum = o que esta para o mes
        Dim oPrr As SAPbobsCOM.ProductionOrders        ' cria o objecto ordem de produção

        oPrr = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oProductionOrders)
        ' The due date is set to today's date with no time part.
        oPrr.DueDate = DateTime.Today
        Dim objeto As New Obj_SolretorSAP

        '-------------------------------------
        '   define o tipo de ordem de produção
        '-------------------------------------
        oPrr.ProductionOrderType = SAPbobsCOM.BoProductionOrderTypeEnum.bopotStandard
        '-------------------------------------
        '   Define a numeração da Planilha de Produção
        '-------------------------------------
        Dim docNum As String = Me.ComboBoxSeries.Text
        ' Drops the first three characters of the chosen series name, keeping the rest. A
        ' 7-character name gives its last 4 characters.
        docNum = Microsoft.VisualBasic.Right(docNum, Len(Me.ComboBoxSeries.Text) - 3)
        ' series is read right after this call to set oPrr.Series, so the order's series depends
        ' on this call filling it in.
        objeto.ProcuraSerie(Class_SolretorGlobais.secçao, docNum, 202, series)
        oPrr.Series = series
        oPrr.ProductionOrderStatus = SAPbobsCOM.BoProductionOrderStatusEnum.boposPlanned
        oPrr.ItemNo = Me.TextBoxCodArtigo.Text
        oPrr.Warehouse = Me.TextBoxArmazem1.Text
        ' The text is converted implicitly to the planned quantity, so non-numeric text raises an
        ' error here, before anything is added.
        oPrr.PlannedQuantity = Me.TextBoxQtdArtigo.Text

        '-------------------------------------
        '   Colocação dos Componentes
        '-------------------------------------
        Dim indLn As Integer = 0
        Dim empilhador = String.Empty   ' guarda o numero do empilhador da ordem de carga
        ' Stops at Count - 2 to skip the new-row placeholder. indLn counts order lines on its own,
        ' apart from the grid index.
        For indexer = 0 To Me.DataGridViewComponentes.Rows.Count - 2
            ' The DI API lines collection starts with one empty line, so Add is called only from
            ' the second component on. SetCurrentLine then moves to the line that is being filled.
            If indLn <> 0 Then
                oPrr.Lines.Add()            ' Add an empty line
            End If
            Dim quantidade As Double = 0.0
            oPrr.Lines.SetCurrentLine(indLn)                                                    ' define a linha actual
            oPrr.Lines.ItemNo = Me.DataGridViewComponentes.Rows(indexer).Cells("codigo").Value           ' define o codigo do componente
            oPrr.Lines.Warehouse = Me.DataGridViewComponentes.Rows(indexer).Cells("arm").Value           ' define o armazem do componente
            quantidade = Me.DataGridViewComponentes.Rows(indexer).Cells("qtd").Value
            ' The grid value is per unit of the parent, so it goes into BaseQuantity, and SAP
            ' scales it by the planned quantity.
            oPrr.Lines.BaseQuantity = quantidade                                                        ' define a quantidade de componente à base
            indLn += 1
        Next


        Dim DocEntry As Long
        ' For DI API Add, 0 means success and any other value is an error code. The message is
        ' then read from GetLastErrorDescription.
        DocEntry = oPrr.Add()
        ' obtém o numero da chave primaria
        Dim Ordem_DocEntry As String = String.Empty
        ' Gets the key of the object just added, as a string. It is used to reload the order and
        ' to look up its document number.
        oCompany.GetNewObjectCode(Ordem_DocEntry)
        'If error code = 0 everything was OK
        If DocEntry <> 0 Then
            ' error code = -1 then the object was not added
            Dim sErrMsg As String = oCompany.GetLastErrorDescription
            MsgBox("ERRO Ao Gerar Ordem de Produção - POR FAVOR VERIFIQUE  - > " & Chr(13) & Chr(10) & sErrMsg, MsgBoxStyle.Critical, "SAP")
        Else
            ' The order is reloaded by its key so that the Update below applies to the stored
            ' document.
            If oPrr.GetByKey(Ordem_DocEntry) = True Then
            End If

            oPrr.ProductionOrderStatus = SAPbobsCOM.BoProductionOrderStatusEnum.boposReleased
            oPrr.Update()

            If DocEntry <> 0 Then

                ' error code = -1 then the object was not added
                Dim sErrMsg As String = oCompany.GetLastErrorDescription
                MsgBox("ERRO Ao Gerar Ordem de Produção - POR FAVOR VERIFIQUE  - > " & Chr(13) & Chr(10) & sErrMsg, MsgBoxStyle.Critical, "SAP")
            Else
                Dim oRecordSet01 As SAPbobsCOM.Recordset
                'Set new Instance of the Recordset Object
                oRecordSet01 = oCompany.GetBusinessObject(BoObjectTypes.BoRecordset)
                ' OWOR is queried by DocEntry to get DocNum, the number users see, which is what
                ' the success message shows.
                oRecordSet01.DoQuery("select docnum, docentry from owor where docentry = '" & Ordem_DocEntry & "'")
                Ordem_DocEntry = oRecordSet01.Fields.Item("docnum").Value
                MsgBox("Foi Criada com Sucesso uma Nova Ordem de Produção " & Chr(13) & Chr(10) & "Com o Numero:" & Ordem_DocEntry)
                ' Clearing the screen after success means pressing the button again cannot quietly
                ' add the same order twice.
                LimpaOrdemProducao()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any click in the article code field discards the whole order being planned, including the
    ''' component grid.
    ''' </summary>
    Private Sub TextBoxCodArtigo_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxCodArtigo.MouseClick
        LimpaOrdemProducao()
    End Sub
    ''' <summary>
    ''' Resets the header fields and the order number field, and rebuilds the grid, which removes
    ''' every component row.
    ''' </summary>
    Private Sub LimpaOrdemProducao()
        '------------------------------------------------
        '   Limpa a ordem de Produção na Area de Produção
        '------------------------------------------------
        TextBoxCodArtigo.Text = ""
        TextBoxArmazem1.Text = ""
        TextBoxQtdArtigo.Text = ""
        LabelProdDescArtigo.Text = ""
        TextBoxNumOrdProd.Text = ""
        CriaDataGridView()        '---------
    End Sub

    Private Sub ButtonSolretorSair_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSolretorSair.Click
        Close()

    End Sub

    ''' <summary>
    ''' Writes the entry fields back into the row whose index is in TextBoxCodComponente.Tag.
    ''' LightCoral marks the row as edited by hand, apart from the rows loaded from the BOM.
    ''' </summary>
    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click

        If TextBoxCodComponente.Text = "" Then
            TextBoxCodComponente.Tag = ""
            MsgBox("Não seleccionou qual a linha a actualizar")
            Exit Sub
        End If
        Me.DataGridViewComponentes.Rows(TextBoxCodComponente.Tag).Cells("codigo").Value = TextBoxCodComponente.Text
        ' Qtd receives the raw text, so it is stored as a string. Later readers in Button13 and
        ' the CellClick handler convert it back to a number implicitly.
        Me.DataGridViewComponentes.Rows(TextBoxCodComponente.Tag).Cells("qtd").Value = TextBoxQtdComponente.Text
        Me.DataGridViewComponentes.Rows(TextBoxCodComponente.Tag).Cells("desc").Value = LabelProdDescComponente.Text
        Me.DataGridViewComponentes.Rows(TextBoxCodComponente.Tag).Cells("arm").Value = TextBoxArmazemComponente.Text
        Me.DataGridViewComponentes.Rows(TextBoxCodComponente.Tag).DefaultCellStyle.BackColor = Color.LightCoral
    End Sub

    ''' <summary>
    ''' Enter in the component code field runs the lookup, matching how the article code field
    ''' behaves.
    ''' </summary>
    Private Sub TextBoxCodComponente_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBoxCodComponente.KeyDown

        If e.KeyCode = Keys.Enter Then
            carregaComponente()
        End If

    End Sub

    ''' <summary>
    ''' Clicking the component code starts a new component: every entry field and the selected-row
    ''' Tag are cleared, so Button10 and Button6 no longer target the earlier row.
    ''' </summary>
    Private Sub TextBoxCodComponente_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxCodComponente.MouseClick
        Me.TextBoxCodComponente.Text = ""
        Me.LabelProdDescComponente.Text = ""
        Me.TextBoxArmazemComponente.Text = ""
        Me.TextBoxQtdComponente.Text = ""
        Me.TextBoxCodComponente.Tag = ""
    End Sub

    ''' <summary>
    ''' Appends a component row by hand after checking code, quantity and warehouse. Beige marks
    ''' rows added this way, and the entry fields are cleared so the next component starts empty.
    ''' </summary>
    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs) Handles Button11.Click
        If TextBoxCodComponente.Text = "" Then
            TextBoxCodComponente.Tag = ""
            MsgBox("Não seleccionou qual Artigo a Inserir")
            Exit Sub
        End If
        If TextBoxQtdComponente.Text = "" Then
            MsgBox("Não seleccionou qual a Quantidade do Componente a Inserir")
            Exit Sub
        End If
        If TextBoxArmazemComponente.Text = "" Then
            MsgBox("Não seleccionou qual o Armazem do Componente")
            Exit Sub
        End If
        Me.DataGridViewComponentes.Rows.Add(Me.TextBoxArmazemComponente.Text, Me.TextBoxCodComponente.Text, Me.LabelProdDescComponente.Text, Me.TextBoxQtdComponente.Text)
        ' As in CarregaListaMateriais, the new row sits just above the placeholder, at Count - 2.
        Me.DataGridViewComponentes.Rows(DataGridViewComponentes.Rows.Count - 2).ReadOnly = True
        Me.DataGridViewComponentes.Rows(DataGridViewComponentes.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Beige
        Me.TextBoxArmazemComponente.Text = ""
        Me.TextBoxCodComponente.Text = ""
        Me.TextBoxQtdComponente.Text = ""
        Me.TextBoxCodComponente.Tag = ""
        Me.LabelProdDescComponente.Text = ""

    End Sub

    ''' <summary>
    ''' Deletes the row whose index is held in the Tag. An empty Tag fails to convert to Integer,
    ''' and the Catch then returns without deleting anything.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click

        Dim linha As Integer

        Try
            linha = TextBoxCodComponente.Tag
        Catch
            Return
        End Try

        DataGridViewComponentes.Rows.RemoveAt(linha)
        Me.TextBoxArmazemComponente.Text = ""
        Me.TextBoxCodComponente.Text = ""
        Me.TextBoxQtdComponente.Text = ""
        Me.TextBoxCodComponente.Tag = ""
        Me.LabelProdDescComponente.Text = ""
    End Sub

    ''' <summary>
    ''' Turns a total quantity back into a per-unit quantity: a total of 5 for an article quantity
    ''' of 10 gives 0.5. Empty or non-numeric text, or a zero article quantity, ends in the Catch
    ''' with the field unchanged.
    ''' </summary>
    Private Sub TextBoxQtdComponenteTotal_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxQtdComponenteTotal.TextChanged
        Try
            TextBoxQtdComponente.Text = TextBoxQtdComponenteTotal.Text / TextBoxQtdArtigo.Text
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBoxQtdComponente_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxQtdComponente.TextChanged

    End Sub

    ''' <summary>
    ''' Closes an existing production order through Obj_SolretorSAP. When no order number is filled
    ''' in, it asks for one, and cancelling the prompt leaves the field empty and exits.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim objeto As New Obj_SolretorSAP
        Dim ordem As String = TextBoxNumOrdProd.Text
        Dim erro As String = String.Empty

        If TextBoxNumOrdProd.Text = "" Then
            ordem = InputBox("Insira o numero da Ordem de Produção que pretende Fechar.")
            TextBoxNumOrdProd.Text = ordem
        End If

        If TextBoxNumOrdProd.Text = "" Then
            Exit Sub
        End If
        ' An empty erro after the call is treated as success, and only then is the order number
        ' field cleared.
        objeto.FechaOrdemProducao(ordem, erro)
        If erro = "" Then
        Else
            MsgBox("Não Foi possivel Fechar a Ordem de Produção" & Chr(13) & Chr(10) & erro, MsgBoxStyle.Critical, "SAP")
            Exit Sub

        End If
        TextBoxNumOrdProd.Text = ""

    End Sub

    ''' <summary>
    ''' Shows the on-screen keyboard dialog, but only when the global Teclado flag is set.
    ''' </summary>
    Private Sub ComboBox1_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        If Class_SolretorGlobais.Teclado = True Then
            Dim tesclado As New FormSolretor2Keyboard()
            tesclado.ShowDialog()
        End If
    End Sub


End Class
