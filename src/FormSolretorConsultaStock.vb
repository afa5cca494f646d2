''' <summary>
''' Looks up stock: a scanned or typed code resolves to one SSCC row from the stock view, or, for a
''' 13-character barcode, to a list of items picked in a separate modal dialog. The row fills two
''' sets of detail labels. From the item code in LabelSolretorArtigoCodigo, actualizaBotoesArmazem
''' builds one button per warehouse with positive stock, and actualizaBotoesSSCC lists that
''' warehouse's SSCCs; clicking either kind of button drives the next load, giving a drill-down from
''' item to warehouse to SSCC. The field Armazem carries the warehouse between these steps, but
''' actualizaBotoesArmazem clears it on exit, so callers copy it first when they still need it. The
''' loaded SSCC can then be split through DivideSSCC or have labels printed, and each database step
''' swallows its own errors, keeping whatever was set before the failure.
''' </summary>
Public Class FormSolretorConsultaStock
    ''' <summary>
    ''' Warehouse code of the SSCC last loaded or of the warehouse button last clicked;
    ''' actualizaBotoesArmazem uses it to highlight the matching button and then resets it to an
    ''' empty string.
    ''' </summary>
    Dim Armazem As String = ""

    ''' <summary>
    ''' Does not reset Armazem, LabelSolretorArtigoCodigo or the scan box; callers clear those
    ''' themselves.
    ''' </summary>
    Public Sub limpa()
        FlowLayoutPanelArmazens.Controls.Clear()
        FlowLayoutPanelSolretorSSCCEmStock.Controls.Clear()
        LabelSolretorArtigoDescricao.Text = ""
        ' Assigning the number 0 stores the string "0", so the CInt on
        ' LabelSolretorStockActualSSCC in ButtonRetiraOK_Click still parses after a clear.
        LabelSolretorStockActual.Text = 0
        LabelSolretorStockActualSSCC.Text = 0
        LabelSolretorArtigoLote.Text = ""
        LabelSolretorSsccActual.Text = ""
        LabelSolretorDataProducao.Text = ""
        LabelSolretorDtValidade.Text = ""
    End Sub

    ''' <summary>
    ''' Loads one SSCC row by its numeric header ID, used for scans of nine characters or fewer, and
    ''' fills both label sets from it; on success LabelSolretorSsccActual is replaced by the real
    ''' SSCC code, which then also goes to the scan box.
    ''' </summary>
    Public Sub CarregaSSCCByID()


        '''' verifica se o SSCC existe em stock

        Dim bitEliminado As Boolean = False
        Try
            Dim myConnectionSap As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            myConnectionSap.Open()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20

            Dim cmdSap As New SqlClient.SqlCommand("select strM2003IA_00_SSCC, strM2003ArtigoCodigo,strM2003IA_01_GTIN,strM2003ArtigoDescricao,strM2003IA_10_Lote, fltM2003QtdActual,strM2003IA_11_DataProducao,strM2003IA_15_DataMinimaValidade, strCodArmazem from USR_Solretor2_View_SSCCEmStock  where intM2003IdCabSSCC = @IdCabSSCC ", myConnectionSap)
            ' CInt throws for a non-numeric or empty label, which skips the whole load through the
            ' outer Catch while the two statements after it still run.
            cmdSap.Parameters.AddWithValue("@IdCabSSCC", CInt(LabelSolretorSsccActual.Text))

            Dim readerSap As SqlClient.SqlDataReader = cmdSap.ExecuteReader()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            ' The Boolean from Read is not checked: with no matching row each Item access below
            ' throws, is swallowed by its own Try, and every label keeps its earlier value.
            readerSap.Read()
            Try
                ' Each column sits in its own Try so that one null column, which makes the string
                ' assignment throw, does not stop the remaining labels from filling.
                LabelSolretorArtigoCodigo.Text = readerSap.Item("strM2003ArtigoCodigo")
                LabelSolretorCodArtigo.Text = readerSap.Item("strM2003ArtigoCodigo")
            Catch ex As Exception

            End Try
            Try
                ' Replaces the typed ID with the SSCC code from the row, so the scan box set at
                ' the end shows the code, which actualizaBotoesSSCC matches against its buttons.
                LabelSolretorSsccActual.Text = readerSap.Item("strM2003IA_00_SSCC")
                LabelSolretorSSCC.Text = readerSap.Item("strM2003IA_00_SSCC")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorGTIN.Text = readerSap.Item("strM2003IA_01_GTIN")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorDataProducao.Text = readerSap.Item("strM2003IA_11_DataProducao")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorDtValidade.Text = readerSap.Item("strM2003IA_15_DataMinimaValidade")
                LabelSolretorDataValidade.Text = readerSap.Item("strM2003IA_15_DataMinimaValidade")
            Catch ex As Exception


            End Try
            Try
                LabelSolretorArtigoDescricao.Text = readerSap.Item("strM2003ArtigoDescricao")
                LabelSolretorDescritivo.Text = readerSap.Item("strM2003ArtigoDescricao")
            Catch ex As Exception
            End Try


            Try
                LabelSolretorStockActualSSCC.Text = readerSap.Item("fltM2003QtdActual")
                LabelSolretorQtd.Text = readerSap.Item("fltM2003QtdActual")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorArtigoLote.Text = readerSap.Item("strM2003IA_10_Lote")
                LabelSolretorLote.Text = readerSap.Item("strM2003IA_10_Lote")
            Catch ex As Exception

            End Try
            Try
                ' Stores the SSCC's warehouse so the following actualizaBotoesArmazem call
                ' highlights it; callers copy it before that call because the call clears it.
                Armazem = readerSap.Item("strCodArmazem")
            Catch ex As Exception

            End Try
            Try
                bitEliminado = readerSap.Item("bitM2003Eliminado")
            Catch ex As Exception

            End Try

            ' Button4 opens label printing in Button4_Click; it is enabled only while bitEliminado
            ' stays False, its starting value whenever the column cannot be read.
            If bitEliminado = True Then
                Button4.Enabled = False
            Else
                Button4.Enabled = True
            End If
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            readerSap.Close()
            myConnectionSap.Close()


        Catch ex As Exception

        End Try
        ' Runs whether or not the load succeeded, so the progress bar returns to zero and the scan
        ' box mirrors the SSCC label.
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
        TextBoxSolretorEAN.Text = LabelSolretorSsccActual.Text
    End Sub

    ''' <summary>
    ''' Same load as CarregaSSCCByID, but by the SSCC code in LabelSolretorSsccActual.
    ''' </summary>
    Public Sub CarregaSSCC()


        '''' verifica se o SSCC existe em stock

        Dim bitEliminado As Boolean = False
        Try
            Dim myConnectionSap As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            myConnectionSap.Open()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20

            ' Same column list as CarregaSSCCByID, filtered by the SSCC code string instead of the
            ' header ID.
            Dim cmdSap As New SqlClient.SqlCommand("select strM2003IA_00_SSCC, strM2003ArtigoCodigo,strM2003IA_01_GTIN,strM2003ArtigoDescricao,strM2003IA_10_Lote, fltM2003QtdActual,strM2003IA_11_DataProducao,strM2003IA_15_DataMinimaValidade, strCodArmazem from USR_Solretor2_View_SSCCEmStock  where strM2003IA_00_SSCC = @SSCC ", myConnectionSap)
            cmdSap.Parameters.AddWithValue("@SSCC", LabelSolretorSsccActual.Text)

            Dim readerSap As SqlClient.SqlDataReader = cmdSap.ExecuteReader()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            ' Unchecked Read as in CarregaSSCCByID: an unknown code leaves every label unchanged.
            readerSap.Read()
            Try
                LabelSolretorArtigoCodigo.Text = readerSap.Item("strM2003ArtigoCodigo")
                LabelSolretorCodArtigo.Text = readerSap.Item("strM2003ArtigoCodigo")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorSsccActual.Text = readerSap.Item("strM2003IA_00_SSCC")
                LabelSolretorSSCC.Text = readerSap.Item("strM2003IA_00_SSCC")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorGTIN.Text = readerSap.Item("strM2003IA_01_GTIN")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorDataProducao.Text = readerSap.Item("strM2003IA_11_DataProducao")
            Catch ex As Exception

            End Try
            Try

                LabelSolretorDtValidade.Text = readerSap.Item("strM2003IA_15_DataMinimaValidade")
                LabelSolretorDataValidade.Text = readerSap.Item("strM2003IA_15_DataMinimaValidade")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorArtigoDescricao.Text = readerSap.Item("strM2003ArtigoDescricao")
                LabelSolretorDescritivo.Text = readerSap.Item("strM2003ArtigoDescricao")
            Catch ex As Exception
            End Try


            Try
                LabelSolretorStockActualSSCC.Text = readerSap.Item("fltM2003QtdActual")
                LabelSolretorQtd.Text = readerSap.Item("fltM2003QtdActual")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorArtigoLote.Text = readerSap.Item("strM2003IA_10_Lote")
                LabelSolretorLote.Text = readerSap.Item("strM2003IA_10_Lote")

            Catch ex As Exception

            End Try
            Try
                Armazem = readerSap.Item("strCodArmazem")
            Catch ex As Exception

            End Try
            Try
                bitEliminado = readerSap.Item("bitM2003Eliminado")
            Catch ex As Exception

            End Try
            If bitEliminado = True Then
                Button4.Enabled = False
            Else
                Button4.Enabled = True
            End If
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            readerSap.Close()
            myConnectionSap.Close()


        Catch ex As Exception

        End Try
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
        ' actualizaBotoesSSCC compares each button's SSCC with this text to pick the highlighted
        ' one, and ButtonRetiraOK_Click splits the SSCC named here.
        TextBoxSolretorEAN.Text = LabelSolretorSsccActual.Text
    End Sub

    ''' <summary>
    ''' Click handler for the item buttons built for a 13-character barcode: the button's Tag holds
    ''' the item code, which becomes the current item before the modal list is closed and the
    ''' warehouse buttons are rebuilt.
    ''' </summary>
    Private Sub respondebotoesArtigosEAN2(ByVal sender As Object, ByVal e As EventArgs)
        Dim ArmazemSel As Button = CType(sender, Button)

        LabelSolretorArtigoCodigo.Text = ArmazemSel.Tag
        TextBoxSolretorEAN.Text = ""

        ' Closing the dialog lets ShowDialog in TextBox1_KeyDown return.
        FormSolretor2ArtigosEAN.Close()
        actualizaBotoesArmazem()

    End Sub

    ''' <summary>
    ''' Rebuilds one button per warehouse holding stock of LabelSolretorArtigoCodigo and sums their stock
    ''' into LabelSolretorStockActual.
    ''' </summary>
    Private Sub actualizaBotoesArmazem()

        Try
            ' Both panels are cleared before querying, so a failed query leaves them empty rather
            ' than showing the previous item.
            FlowLayoutPanelArmazens.Controls.Clear()
            FlowLayoutPanelSolretorSSCCEmStock.Controls.Clear()
            LabelSolretorArtigoDescricao.Text = ""
            Dim ArmazemSel As Button
            LabelSolretorStockActual.Text = 0
            Dim myConnectionSap As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            myConnectionSap.Open()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20

            ' Groups the stock view by warehouse and item and keeps only groups with a positive
            ' total; the item filter sits in HAVING, so it applies after grouping.
            Dim cmdSap As New SqlClient.SqlCommand("select strCodArmazem,strM2003ArtigoCodigo, SUM(dbo.USR_Solretor2sap_View_SSCCEmStock.fltM2003QtdActual) AS stock from USR_Solretor2sap_View_SSCCEmStock  Group by strCodArmazem, strM2003ArtigoCodigo having (SUM(dbo.USR_Solretor2sap_View_SSCCEmStock.fltM2003QtdActual) > 0) and strM2003ArtigoCodigo = @ArtigoCodigo", myConnectionSap)
            cmdSap.Parameters.AddWithValue("@ArtigoCodigo", LabelSolretorArtigoCodigo.Text)

            Dim readerSap As SqlClient.SqlDataReader = cmdSap.ExecuteReader()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            ' The outer loop walks further result sets through NextResult; this single SELECT
            ' returns one, so it runs once.
            Do
                While readerSap.Read()
                    Dim ArmazemSolretor2 As String = String.Empty
                    Dim StockArmazem As Double = 0
                    Try
                        ArmazemSolretor2 = readerSap.Item("strCodArmazem")
                        ' If the stock cannot be read, StockArmazem stays 0 and the button is
                        ' still added.
                        StockArmazem = readerSap.Item("stock")

                    Catch ex As Exception

                    End Try



                    ' Text holds a string, and VB's + with a Double operand adds numerically:
                    ' starting from "0", totals of 12 and 8.5 give 20.5.
                    LabelSolretorStockActual.Text += StockArmazem
                    ArmazemSel = New Button
                    ArmazemSel.Tag = ArmazemSolretor2
                    ArmazemSel.Text = ArmazemSolretor2 & "" & vbNewLine & " Stock: " & StockArmazem
                    ArmazemSel.Width = 150
                    ArmazemSel.Height = 50

                    ' Warehouse codes starting with NC are painted orange before the Armazem match
                    ' is checked, so such a warehouse is never shown as the selected one.
                    If Microsoft.VisualBasic.Left(readerSap.Item("strCodArmazem"), 2) = "NC" Then
                        ArmazemSel.BackColor = Color.Orange
                    Else
                        If ArmazemSolretor2 = Armazem Then
                            '' Actualiza Cor
                            ArmazemSel.BackColor = Color.LightYellow
                        Else
                            ArmazemSel.BackColor = Color.WhiteSmoke
                        End If
                    End If

                    FlowLayoutPanelArmazens.Controls.Add(ArmazemSel)
                    ' Clicking a warehouse button calls respondebotoesArmazens, which rebuilds
                    ' this panel and lists that warehouse's SSCCs.
                    AddHandler ArmazemSel.Click, AddressOf respondebotoesArmazens

                End While
            Loop While readerSap.NextResult()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            readerSap.Close()
            myConnectionSap.Close()


        Catch ex As Exception

        End Try
        ' Runs after success or failure: the selection is consumed by this rebuild, which is why
        ' callers that need it for actualizaBotoesSSCC copy Armazem into Armazem_ before the call.
        Armazem = ""
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
    End Sub

    ''' <summary>
    ''' Storing the Tag in Armazem makes the rebuild highlight this button; because the rebuild
    ''' clears Armazem, the SSCC list is then loaded from the Tag directly.
    ''' </summary>
    Private Sub respondebotoesArmazens(ByVal sender As Object, ByVal e As EventArgs)

        Dim ArmazemSel As Button = CType(sender, Button)
        Armazem = ArmazemSel.Tag

        actualizaBotoesArmazem()
        actualizaBotoesSSCC(ArmazemSel.Tag)
        TextBoxSolretorEAN.Text = ""
        ' Together with the emptied scan box, this makes ButtonRetiraOK_Click refuse a split until
        ' an SSCC is loaded again, while the other SSCC labels keep their last values.
        LabelSolretorStockActualSSCC.Text = "0"

    End Sub

    ''' <summary>
    ''' Lists every SSCC of the current item in the given warehouse, ordered by SSCC code, one
    ''' button each; the parameter shadows the Armazem field.
    ''' </summary>
    Private Sub actualizaBotoesSSCC(ByVal Armazem As String)
        Try
            Dim ArmazemSel As Button
            FlowLayoutPanelSolretorSSCCEmStock.Controls.Clear()


            Dim MyConnectionSap As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            MyConnectionSap.Open()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 20


            ' The query text is assembled from five fixed pieces, two of which are parameter
            ' names, so the item and warehouse reach the server only as bound parameters.
            Dim SSCC(4) As String

            SSCC(0) = "select strM2003IA_00_SSCC, strM2003ArtigoCodigo,strM2003IA_10_Lote, fltM2003QtdActual,strCodArmazem from USR_Solretor2sap_View_SSCCEmStock  where strM2003ArtigoCodigo = "
            SSCC(1) = "@ArtigoCodigo"
            SSCC(2) = " and strCodArmazem = "
            SSCC(3) = "@CodArmazem"
            SSCC(4) = " order by strM2003IA_00_SSCC asc"

            Dim SqlText As String
            SqlText = String.Concat(SSCC(0), SSCC(1), SSCC(2), SSCC(3), SSCC(4))

            Dim cmdSap As New SqlClient.SqlCommand(SqlText, MyConnectionSap)
            cmdSap.Parameters.AddWithValue("@ArtigoCodigo", LabelSolretorArtigoCodigo.Text)
            cmdSap.Parameters.AddWithValue("@CodArmazem", If(Armazem, ""))
            Dim readerSap As SqlClient.SqlDataReader = cmdSap.ExecuteReader()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30

            Do
                While readerSap.Read()
                    Dim SsccSolretor2 As String = String.Empty
                    Dim DescritivoBotao As String = String.Empty
                    Try
                        SsccSolretor2 = readerSap.Item("strM2003IA_00_SSCC")
                        ' The caption puts the SSCC, then quantity with warehouse, then lot on
                        ' three lines; a null in any of these throws and leaves the caption empty,
                        ' while the Tag may already hold the SSCC.
                        DescritivoBotao = readerSap.Item("strM2003IA_00_SSCC") & vbNewLine & readerSap.Item("fltM2003QtdActual") & " - " & readerSap.Item("strCodArmazem") & vbNewLine & "Lote: " & readerSap.Item("strM2003IA_10_Lote")

                    Catch ex As Exception

                    End Try

                    ArmazemSel = New Button

                    ArmazemSel.Tag = SsccSolretor2
                    ArmazemSel.Text = DescritivoBotao
                    ArmazemSel.Width = 130
                    ArmazemSel.Height = 50
                    ' SSCCs in NC warehouses are shown orange and disabled, so clicking cannot
                    ' load them.
                    If Microsoft.VisualBasic.Left(readerSap.Item("strCodArmazem"), 2) = "NC" Then
                        ArmazemSel.BackColor = Color.Orange
                        ArmazemSel.Enabled = False
                    Else
                        ' The button whose SSCC equals the scan box text is highlighted; NC
                        ' buttons skip this test.
                        If SsccSolretor2 = TextBoxSolretorEAN.Text Then
                            '' Actualiza Cor
                            ArmazemSel.BackColor = Color.YellowGreen
                        Else
                            ArmazemSel.BackColor = Color.WhiteSmoke
                        End If
                    End If
                    FlowLayoutPanelSolretorSSCCEmStock.Controls.Add(ArmazemSel)
                    AddHandler ArmazemSel.Click, AddressOf respondebotoesSsccEmStock
                End While
            Loop While readerSap.NextResult()
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            readerSap.Close()
            MyConnectionSap.Close()


        Catch ex As Exception

        End Try

        FormSolretor0Principal.ToolStripProgressBar1.Value = 0


        Dim obj_SSCC As New obj_SolretorMovSSCC


        ' Runs even when the listing failed, receiving the item code, the warehouse total built by
        ' actualizaBotoesArmazem, and 0.
        obj_SSCC.ConsultaStockArtigo(LabelSolretorArtigoCodigo.Text, LabelSolretorStockActual.Text, 0)

    End Sub


    ''' <summary>
    ''' Loads the clicked SSCC by code, then relists the SSCCs of the warehouse CarregaSSCC just
    ''' stored in Armazem so the clicked one is highlighted; the warehouse buttons are not rebuilt.
    ''' </summary>
    Private Sub respondebotoesSsccEmStock(ByVal sender As Object, ByVal e As EventArgs)
        Dim ArmazemSel As Button = CType(sender, Button)


        LabelSolretorSsccActual.Text = ArmazemSel.Tag
        CarregaSSCC()
        actualizaBotoesSSCC(Armazem)
    End Sub

    ''' <summary>
    ''' Enter dispatches on text length: 13 characters is a barcode matched against item codebars,
    ''' 20 or more and exactly 18 are SSCC codes, and 9 or fewer is a numeric header ID; lengths 10
    ''' to 12, 14 to 17 and 19 do nothing.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxSolretorEAN.KeyDown
        If e.KeyCode = Keys.Enter Then


            If Len(TextBoxSolretorEAN.Text) = 13 Then

                Dim numeroint_ As String = TextBoxSolretorEAN.Text

                LabelSolretorSsccActual.Text = Microsoft.VisualBasic.Left(numeroint_, 13)

                Try
                    FormSolretor2ArtigosEAN.FlowLayoutPanelSolretorArtigosEAN.Controls.Clear()
                    Dim myConnectionSap As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
                    myConnectionSap.Open()
                    FormSolretor0Principal.ToolStripProgressBar1.Value = 20

                    ' The lookup goes through the SAP Business One DI API recordset of
                    ' Module2.oCompany; codebars is matched as a prefix with LIKE, and single
                    ' quotes are doubled so the typed text stays inside the literal.
                    Dim oRecordSetSap As SAPbobsCOM.Recordset
                    oRecordSetSap = Module2.oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
                    oRecordSetSap.DoQuery("select itemcode, itemname from oitm where codebars like '" & Replace(TextBoxSolretorEAN.Text, "'", "''") & "%'")
                    While Not oRecordSetSap.EoF
                        Dim artEAN As String = String.Empty
                        Dim artEANdescri As String = String.Empty
                        Dim artEANdescri2 As String = String.Empty
                        artEAN = oRecordSetSap.Fields.Item("itemcode").Value
                        artEANdescri = oRecordSetSap.Fields.Item("itemcode").Value & vbNewLine & oRecordSetSap.Fields.Item("itemname").Value
                        artEANdescri2 = oRecordSetSap.Fields.Item("itemname").Value

                        Dim botao As New Button
                        botao.Tag = artEAN
                        botao.Text = artEANdescri

                        ' Overwritten on every row, so after the loop it holds the name of the
                        ' last item returned.
                        LabelSolretorArtigoDescricao.Text = artEANdescri2

                        botao.Width = 390

                        botao.Height = 60
                        botao.FlatAppearance.BorderSize = 0
                        botao.FlatStyle = FlatStyle.Popup
                        FormSolretor2ArtigosEAN.FlowLayoutPanelSolretorArtigosEAN.Controls.Add(botao)
                        oRecordSetSap.MoveNext()
                        AddHandler botao.Click, AddressOf respondebotoesArtigosEAN2

                    End While
                    FormSolretor0Principal.ToolStripProgressBar1.Value = 100
                Catch ex As Exception

                End Try
                FormSolretor0Principal.ToolStripProgressBar1.Value = 0
                ' The item list is shown modally even when no item matched; it closes when an item
                ' button runs respondebotoesArtigosEAN2.
                FormSolretor2ArtigosEAN.ShowDialog()

            ElseIf Len(TextBoxSolretorEAN.Text) >= 20 Then
                ' Keeps only the last 18 characters: a 20-character scan drops its first 2, and
                ' the remaining 18 are loaded as the SSCC code.
                LabelSolretorSsccActual.Text = Microsoft.VisualBasic.Right(TextBoxSolretorEAN.Text, 18)
                LabelSolretorStockActualSSCC.Text = 0
                CarregaSSCC()
                ' Armazem, set by CarregaSSCC, is copied because actualizaBotoesArmazem resets it;
                ' the copy then selects the warehouse whose SSCCs are listed, here and in the
                ' branches below.
                Dim Armazem_ As String = Armazem
                actualizaBotoesArmazem()
                actualizaBotoesSSCC(Armazem_)

            ElseIf Len(TextBoxSolretorEAN.Text) = 18 Then
                LabelSolretorSsccActual.Text = TextBoxSolretorEAN.Text
                LabelSolretorStockActualSSCC.Text = 0
                CarregaSSCC()
                Dim Armazem_ As String = Armazem
                actualizaBotoesArmazem()
                actualizaBotoesSSCC(Armazem_)

            ElseIf Len(TextBoxSolretorEAN.Text) <= 9 Then
                ''SSC 9 digitos
                LabelSolretorSsccActual.Text = TextBoxSolretorEAN.Text
                LabelSolretorStockActualSSCC.Text = 0
                ' Text of 9 characters or fewer is treated as the header ID; an empty scan also
                ' lands here and loads nothing because CInt fails.
                CarregaSSCCByID()
                Dim Armazem_ As String = Armazem
                actualizaBotoesArmazem()
                actualizaBotoesSSCC(Armazem_)

            End If
        End If

    End Sub

    Private Sub FormSolretorConsultaStock_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

    End Sub

    ''' <summary>
    ''' A click empties the scan box, the current item and the detail labels so a fresh code can be
    ''' scanned; Armazem is kept.
    ''' </summary>
    Private Sub TextBoxSolretorEAN_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorEAN.MouseClick
        TextBoxSolretorEAN.Text = ""
        LabelSolretorArtigoCodigo.Text = ""
        limpa()

    End Sub

    ''' <summary>
    ''' The virtual keyboard opens only when Class_SolretorGlobais.Teclado is set; the first click
    ''' of the double-click has already cleared the box.
    ''' </summary>
    Private Sub TextBoxSolretorEAN_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorEAN.MouseDoubleClick
        If Class_SolretorGlobais.Teclado = True Then


            Dim TecladoVirtual As New FormSolretor2Keyboard

            TecladoVirtual.ShowDialog()
        End If
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter takes a typed item code, clears the details and shows that item's warehouses; the SSCC
    ''' panel stays empty until a warehouse is clicked.
    ''' </summary>
    Private Sub TextBoxSolretorCodArtigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxSolretorCodArtigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            limpa()
            LabelSolretorArtigoCodigo.Text = TextBoxSolretorCodArtigo.Text
            actualizaBotoesArmazem()
            TextBoxSolretorCodArtigo.Text = ""
        Else

        End If


    End Sub

    ''' <summary>
    ''' Reloads the current SSCC: its code is copied to the scan box before limpa, then the SSCC and
    ''' the warehouse buttons are refreshed, and the SSCC panel is left empty.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        TextBoxSolretorEAN.Text = LabelSolretorSsccActual.Text
        limpa()
        CarregaSSCC()
        actualizaBotoesArmazem()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim Resposta As Integer
        ' MessageBox.Show returns a DialogResult whose values are Cancel 2, Yes 6 and No 7: Cancel
        ' does nothing, Yes prints the small label for LabelSolretorSsccActual, and No prints the
        ' standard label for LabelSolretorSSCC.
        Resposta = MessageBox.Show("Deseja Etiqueta Pequena Para Rotulos?", "Escolha a Etiqueta", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)

        If Resposta = 2 Then

        Else

            LabelSolretorEtiNomeEmpresa.Text = Class_SolretorGlobais.NomeEmpresa

            Dim impetiqueta As New Obj_SolretorImpressao

            If Resposta = 6 Then
                impetiqueta.ImprimeEtiquetaRotulos(LabelSolretorSsccActual.Text)
                FormSolretor9Etiqueta2.Show()
                ' Printing is left to Timeretiquetapequena_Tick, so FormSolretor9Etiqueta2 is
                ' already shown when its PrintForm1 runs.
                Timeretiquetapequena.Enabled = True

            Else
                impetiqueta.ImprimeEtiqueta(LabelSolretorSSCC.Text, "", "", "")
                FormSolretor9Etiqueta1.Show()
            End If
        End If
    End Sub

    Private Sub Timeretiquetapequena_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timeretiquetapequena.Tick
        ' Disabled first so the tick fires once per print request.
        Timeretiquetapequena.Enabled = False
        FormSolretor9Etiqueta2.PrintForm1.Print()
        FormSolretor9Etiqueta2.Close()
    End Sub

    ''' <summary>
    ''' Splits the loaded SSCC: the quantity typed in TextBoxQtdRetirar is moved to a new SSCC by
    ''' DivideSSCC, and on success the new SSCC becomes the one shown.
    ''' </summary>
    Private Sub ButtonRetiraOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRetiraOK.Click

        Dim obj_SSCC As New obj_SolretorMovSSCC
        Dim NovoSSCC As String = String.Empty
        Dim Novo_Quantidade_New_Sscc As Integer

        If TextBoxSolretorEAN.Text = "" Then
            MsgBox("Não Seleccionou nenhum SSCC Origem.", MsgBoxStyle.Exclamation, "Be-Trace")
            Exit Sub

        Else
            ' Dots become commas before CDbl, which follows the current culture, so under a
            ' comma-decimal culture both 2.5 and 2,5 read as 2.5.
            TextBoxQtdRetirar.Text = Replace(TextBoxQtdRetirar.Text, ".", ",")
            Dim Rps As Double
            Try
                Rps = CDbl(TextBoxQtdRetirar.Text)
            Catch ex As Exception
                MsgBox("A Quantidade que pretende retirar não é válida.", MsgBoxStyle.Exclamation, "Be-Trace")
                Exit Sub
            End Try


            If TextBoxQtdRetirar.Text = "" Then
                MsgBox("Por Favor indique a Quantidade que pretende retirar.", MsgBoxStyle.Exclamation, "Be-Trace")
                Exit Sub
            ElseIf Rps <= 0 Then
                MsgBox("A Quantidade que pretende retirar não é válida.", MsgBoxStyle.Exclamation, "Be-Trace")
                Exit Sub
            ElseIf Rps >= CInt(LabelSolretorStockActualSSCC.Text) Then
                MsgBox("A Quantidade que pretende retirar não é válida.", MsgBoxStyle.Exclamation, "Be-Trace")
                Exit Sub
            Else

                Dim returnValue As Boolean = False
                Dim msgDiagnostico As String = ""

                ' Me.Tag and the user globals are passed through; NovoSSCC is read afterwards as
                ' the new SSCC's code.
                obj_SSCC.DivideSSCC(TextBoxSolretorEAN.Text, Rps, NovoSSCC, Class_SolretorGlobais.GlobalUtilizador, Class_SolretorGlobais.GlobalUtilizadorNome, False, Me.Tag, Novo_Quantidade_New_Sscc, returnValue, msgDiagnostico)
                ' A returnValue of False is handled as success; any other result shows
                ' msgDiagnostico and leaves the screen unchanged.
                If returnValue = False Then
                    TextBoxSolretorEAN.Text = NovoSSCC
                    TextBoxQtdRetirar.Text = ""
                    Panel2.Visible = False

                    limpa()
                    LabelSolretorSsccActual.Text = NovoSSCC
                    CarregaSSCC()
                    ' Same copy of Armazem before actualizaBotoesArmazem as in the scan handler,
                    ' so the SSCC list is rebuilt for the new SSCC's warehouse.
                    Dim Armazem_ As String = Armazem
                    actualizaBotoesArmazem()
                    actualizaBotoesSSCC(Armazem_)

                Else
                    MsgBox(msgDiagnostico, MsgBoxStyle.Critical, "Be-Trace")
                End If
            End If
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Panel2 holds the split inputs; ButtonRetiraOK_Click on success and
        ' ButtonRetiraCancel_Click hide it again.
        Panel2.Visible = True
    End Sub

    Private Sub ButtonRetiraCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRetiraCancel.Click
        Panel2.Visible = False
        TextBoxQtdRetirar.Text = ""
    End Sub

    ''' <summary>
    ''' The quantity box, like the item code box below, opens the virtual keyboard on a single click
    ''' when Teclado is set, and neither is cleared by the click.
    ''' </summary>
    Private Sub TextBoxQtdRetirar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxQtdRetirar.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim TecladoVirtual As New FormSolretor2Keyboard
            TecladoVirtual.ShowDialog()
        End If
    End Sub

    Private Sub TextBoxSolretorCodArtigo_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorCodArtigo.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim TecladoVirtual As New FormSolretor2Keyboard

            TecladoVirtual.ShowDialog()
        End If
    End Sub
End Class
