' Lets an operator pick SSCC pallets of one article from an origin warehouse and record them
' against a consignment expedition order. actualizaSSCCbotons lists the open SSCCs as buttons, and
' respondebotoessscc loads the clicked one into the active panel with a default quantity.
' Button9_Click confirms the quantity, creates the expedition header when needed, splits the SSCC
' on a partial withdrawal, writes the line and refreshes every view. State passes between these
' methods through form labels and textboxes, such as the expedition number in
' LabelSolretorNumExpedicao (Text and Tag). On load, the form fills the SAP series list, resets
' values and flags stale expedition headers as eliminated.
Option Explicit On
Imports System.Data.SqlClient


Partial Public Class FormSolretor2TransfConsignacao
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds the SSCC button panel from scratch, one button per row of the open-SSCC view for
    ''' the current article and origin warehouse, then reads the warehouse stock total. It runs
    ''' again after each confirmation so the buttons show the new quantities.
    ''' </summary>
    Private Sub actualizaSSCCbotons()
        Dim DAcodArtigo As Integer
        Dim VAstock As Double
        FlowLayoutPanelSolretorSCCStock.Controls.Clear()
        FlowLayoutPanelExpPendentes.Visible = False
        ' One connection serves both queries, so the first block closes it before the second
        ' reopens it. If the first block fails before closing, the second Open throws
        ' InvalidOperationException on the still-open connection, its Catch skips the stock query
        ' and the label stays at 0.
        Dim SqlConnection1 As New SqlClient.SqlConnection(conecçao)
        SqlConnection1.Open()

        ' Resetting both labels lets the running sum below start from zero, and leaves 0 showing
        ' when a query returns nothing.
        LabelSolretorStockSSCCAberto.Text = CInt(0)
        LabelSolretorStockArm.Text = CInt(0)
        Try
            Dim cmder As New SqlClient.SqlCommand("select strM2003IA_00_SSCC, strM2003IA_10_Lote, intM2003ArtigoId," _
                          & "strM2003ArtigoCodigo, fltM2003QtdActual, intM2003QtdUnCx from USR_Solretor2SAP_View_SSCCAbertos" _
                          & " where strM2003ArtigoCodigo = @CodArtigo" _
                          & " and strCodArmazem = @CodArmazem", SqlConnection1)
            cmder.Parameters.AddWithValue("@CodArtigo", LabelSolretorGeralCodArtigo.Text)
            cmder.Parameters.AddWithValue("@CodArmazem", LabelArmOrigemCodigo.Text)
            Dim DataReader As SqlClient.SqlDataReader = cmder.ExecuteReader
            ' The Do…Loop While NextResult walks every result set, and the single SELECT yields
            ' one.
            Do
                While DataReader.Read
                    Dim VAsscc As String = String.Empty
                    Dim VAlote As String = String.Empty
                    ' VAsscc and VAlote start empty on each row, but VAstock and DAcodArtigo are
                    ' declared outside the loop. A failed conversion therefore keeps the previous
                    ' row's values in them, and that value is added again to the total.
                    Try
                        VAsscc = CStr(DataReader.Item("strM2003IA_00_SSCC"))
                        ' CInt rounds half to even, so a quantity of 12.7 shows as "13" and 12.5
                        ' shows as "12". The lot goes on a second line of the button text.
                        VAlote = CStr(CInt(DataReader.Item("fltM2003QtdActual"))) & vbNewLine & DataReader.Item("strM2003IA_10_Lote")
                        VAstock = CDbl(DataReader.Item("fltM2003QtdActual"))
                        DAcodArtigo = CInt(DataReader.Item("intM2003ArtigoId"))

                    Catch ex As System.Exception
                    End Try
                    Dim ButtonSscc As New Button
                    ButtonSscc.Tag = VAsscc
                    ButtonSscc.Text = VAlote
                    ButtonSscc.Width = 100
                    ButtonSscc.Height = 40
                    ButtonSscc.FlatAppearance.BorderSize = 0
                    ' The label text acts as the accumulator. For rows with 10 and 5, it goes "0"
                    ' → "10" → "15".
                    LabelSolretorStockSSCCAberto.Text = CDbl(LabelSolretorStockSSCCAberto.Text) + VAstock

                    ' Each row overwrites the label, so the last row's article id is the one left
                    ' in it.
                    LabelSolretorGeralArtigoId.Text = CInt(DAcodArtigo)
                    FlowLayoutPanelSolretorSCCStock.Controls.Add(ButtonSscc)
                    ' The handler reads the SSCC back from the button's Tag.
                    AddHandler ButtonSscc.Click, AddressOf respondebotoessscc
                End While
            Loop While DataReader.NextResult
            DataReader.Close()
            SqlConnection1.Close()
        Catch ex As System.Exception
        End Try

        Try
            SqlConnection1.Open()
            Dim cmderStock As New SqlClient.SqlCommand("select stock from USR_Solretor2SAP_View_StockArmazem where strM2003ArtigoCodigo = @CodArtigo ", SqlConnection1)
            cmderStock.Parameters.AddWithValue("@CodArtigo", LabelSolretorGeralCodArtigo.Text)
            Dim DataReader As SqlClient.SqlDataReader = cmderStock.ExecuteReader
            ' The progress bar on the main form moves to 30 and then 100, and is reset to 0 at the
            ' end whether or not the query succeeded.
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            ' Only the first row is used. With no row, Item throws, the inner Catch absorbs it and
            ' the label keeps 0.
            DataReader.Read()

            Try
                LabelSolretorStockArm.Text = CStr(DataReader.Item("stock"))
            Catch ex As System.Exception
            End Try
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            DataReader.Close()
        Catch ex As System.Exception
        End Try
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
        SqlConnection1.Close()
    End Sub

    ''' <summary>
    ''' Loads one SSCC's header into the active panel, refreshes the accumulated totals, and
    ''' proposes the smaller of the missing quantity and the SSCC stock as the withdrawal quantity.
    ''' </summary>
    Private Sub respondebotoessscc(ByVal sender As Object, ByVal e As System.EventArgs)
        PanelSSCCActivo.Visible = True
        TextBoxSolretorQtdRetirada.Text = CInt(0)
        LabelSolretorSSCCActivo.Text = ""
        LabelSSCCActivoLote.Text = ""
        LabelSSCCActivoValidade.Text = ""
        Dim SqlConnection1 As New SqlClient.SqlConnection(conecçao)
        Dim DAcodArtigo As String = String.Empty
        Dim VAstock As Double
        Dim DAssccActivo As String = String.Empty
        Try
            ' A code typed in TextBox1 takes precedence over the clicked button, and the box is
            ' cleared and hidden with Button10 after use. If the sender is not a Button and the
            ' box is empty, the cast throws, DAssccActivo stays empty and the query finds no row.
            If TextBox1.Text = "" Then
                Dim ButtonSender As Button = CType(sender, Button)
                DAssccActivo = CStr(ButtonSender.Tag)
            Else
                DAssccActivo = (TextBox1.Text)
                TextBox1.Text = ""
                Button10.Visible = False
                TextBox1.Visible = False
            End If
        Catch ex As System.Exception
        End Try

        SqlConnection1.Open()
        FormSolretor0Principal.ToolStripProgressBar1.Value = 20
        Try
            Dim cmder As New SqlClient.SqlCommand("select strM2003IA_00_SSCC, fltM2003QtdActual, strM2003ArtigoCodigo, strM2003IA_15_DataMinimaValidade,strM2003IA_10_Lote " _
                 & " from USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = @SSCC ", SqlConnection1)
            cmder.Parameters.AddWithValue("@SSCC", DAssccActivo)

            Dim DataReader As SqlClient.SqlDataReader = cmder.ExecuteReader
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            ' Each field is read in its own Try, so a NULL column blanks only its own label. With
            ' no row at all, every read fails and the panel stays empty with stock 0.
            DataReader.Read()

            Try
                DAcodArtigo = CStr(DataReader.Item("strM2003ArtigoCodigo"))
            Catch ex As System.Exception
            End Try

            Try
                LabelSSCCActivoLote.Text = CStr(DataReader.Item("strM2003IA_10_Lote"))
            Catch ex As System.Exception
            End Try

            Try
                VAstock = CDbl(DataReader.Item("fltM2003QtdActual"))
            Catch ex As System.Exception
            End Try


            Try
                LabelSolretorSSCCActivo.Text = CStr(DataReader.Item("strM2003IA_00_SSCC"))

            Catch ex As System.Exception
            End Try

            Try
                LabelSSCCActivoValidade.Text = CStr(DataReader.Item("strM2003IA_15_DataMinimaValidade"))

            Catch ex As System.Exception
            End Try

            PanelSSCCActivo.Visible = True
            TextBox1.Visible = False
            Button10.Visible = False
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            DataReader.Close()
            SqlConnection1.Close()
        Catch ex As System.Exception
        End Try
        ' Called before the default quantity is worked out, which reads LabelSolretorQtdEmFalta.
        lerAcomulado()
        ' Example: missing 40 with stock 25 proposes 25, and missing 20 with stock 25 proposes 20.
        ' These CInt calls sit outside any Try, so non-numeric label text throws out of the
        ' handler.
        LabelSolretorSSCCActivoStock.Text = CDbl(VAstock)
        If CInt(LabelSolretorQtdEmFalta.Text) > CInt(LabelSolretorSSCCActivoStock.Text) Then
            TextBoxSolretorQtdRetirada.Text = CStr(LabelSolretorSSCCActivoStock.Text)
        Else
            TextBoxSolretorQtdRetirada.Text = CInt(LabelSolretorQtdEmFalta.Text)
        End If
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
    End Sub

    Private Sub ButtonSolretorSair_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSolretorSair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the series combo with names of SAP series for object code "15" whose names start with
    ''' secçao, using a DI API Recordset. Single quotes in secçao are doubled to stay inside the
    ''' LIKE literal. The combo text is then set to secçao &amp; "-ENTR" whether or not that name
    ''' was among the results.
    ''' </summary>
    Private Sub CarregaListaSeries()
        ComboBoxSolretor2Serie.Items.Clear()
        Dim VAscobjectcode As String = "15"
        Dim VAsecçao As String = secçao
        Dim VIseries As Integer
        Dim VOrs As SAPbobsCOM.Recordset
        Dim VSnameseries As String = String.Empty
        VOrs = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
        Try
            VOrs.DoQuery("select series,SeriesName from nnm1 where objectcode='" _
                         & VAscobjectcode & "' AND SeriesName like N'" & Replace(VAsecçao, "'", "''") & "%'")
        Catch ex As System.Exception
        End Try
        While Not VOrs.EoF
            VIseries = CInt(VOrs.Fields.Item("series").Value)
            VSnameseries = CStr(VOrs.Fields.Item("SeriesName").Value)
            ComboBoxSolretor2Serie.Items.Add(VSnameseries)

            VOrs.MoveNext()
        End While
        ComboBoxSolretor2Serie.Text = VAsecçao & "-ENTR"
    End Sub

    ''' <summary>
    ''' The reset and default-value calls run before the form is shown, so labels such as
    ''' LabelSolretorIdTipoDocumento hold the module defaults before any confirmation reads them.
    ''' </summary>
    Private Sub FormSolretor1ArmExpedicao_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CarregaListaSeries()
        Dim ValoresFormulario As New obj_ValoresFormulario
        limpaValoresDocumento()
        LimpaValoresEncomenda()
        LimpaValoresGeralSSCCMistoCab()
        LimpaValoresGeralSSCCMistoLin()
        LimpaValoresMovCab()

        With ValoresFormulario
            .ProcuraValoresDefeiroNoModulo(CStr(Me.Tag), LabelSolretorIdTipoDocumento.Text, LabelSolretorIdDepartamento.Text, LabelSolretorDocSaida.Text, TextBoxSolretorDepartamento.Text)
        End With
        Me.WindowState = FormWindowState.Maximized
        FlowLayoutPanelExpPendentes.Visible = False
        EliminaCabsExpedicao()
        TextBoxSolretorNumEncomenda.Focus()
    End Sub

    ''' <summary>
    ''' For each pending consignment expedition header, checks whether any SSCC is grouped under its
    ''' internal number. A header with none that was registered more than two days ago gets
    ''' bitM2010Eliminado set to True.
    ''' </summary>
    Private Sub EliminaCabsExpedicao()
        Dim SqlConnection1 As New SqlClient.SqlConnection(conecçao)
        SqlConnection1.Open()

        Try
            Dim cmdCAB As New SqlClient.SqlCommand("select intM2010NumEncomenda,StrM2010CodCliente, intM2010NumDocumentoInterno," _
                  & " intT2007IdDocumento, dtmM2010DataRegisto " _
                  & " from USR_Solretor2SAP_View_ConsultaExpediçoesPorIntergrarConsignacao_Eliminar", SqlConnection1)
            Dim DataReaderCab As SqlClient.SqlDataReader = cmdCAB.ExecuteReader
            Do
                While DataReaderCab.Read
                    Dim vanIdMovimento As String = String.Empty
                    Dim vadocEncomenda As String = String.Empty
                    Dim bp As SAPbobsCOM.BusinessPartners
                    bp = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oBusinessPartners)
                    If bp.GetByKey(CStr(DataReaderCab.Item("StrM2010CodCliente"))) Then
                    End If
                    Dim VDdtmData As Date
                    ' If the number fails to convert, the date is not read either and VDdtmData
                    ' keeps Date.MinValue. DateDiff is then far above 2, and the eliminate update
                    ' runs with an empty number.
                    Try
                        vanIdMovimento = CStr(DataReaderCab.Item("intM2010NumDocumentoInterno"))
                        VDdtmData = CDate(DataReaderCab.Item("dtmM2010DataRegisto"))
                    Catch ex As System.Exception
                    End Try
                    Dim VDhaSSCCs As Boolean = False
                    Try
                        ' A separate connection is opened because DataReaderCab keeps
                        ' SqlConnection1 busy, and without MARS a connection allows only one open
                        ' reader.
                        Dim SqlConnectionSSSSCC As New SqlClient.SqlConnection(conecçao)
                        SqlConnectionSSSSCC.Open()
                        Dim cmdSSCC As New SqlClient.SqlCommand
                        cmdSSCC.CommandText = "SELECT * FROM [USR_Solretor2SAP_View_SSCCExpedConsigAgrupado]" _
                                          & " WHERE [intM2010NumDocumentoInterno] = @NumDocumento"
                        cmdSSCC.Parameters.AddWithValue("@NumDocumento", vanIdMovimento)
                        cmdSSCC.Connection = SqlConnectionSSSSCC
                        Dim daterreaderSSCC As SqlDataReader
                        daterreaderSSCC = cmdSSCC.ExecuteReader
                        daterreaderSSCC.Read()
                        ' HasRows reports whether the result has rows regardless of the Read
                        ' above. An error in this check counts as having no SSCCs, so the header
                        ' can still be eliminated.
                        If daterreaderSSCC.HasRows Then
                            VDhaSSCCs = True
                        Else
                            VDhaSSCCs = False
                        End If
                        daterreaderSSCC.Close()
                        SqlConnectionSSSSCC.Close()

                    Catch ex As System.Exception
                        VDhaSSCCs = False
                    End Try
                    If VDhaSSCCs = False Then
                        ' DateDiff by day counts calendar-day boundaries. A header registered
                        ' three days ago gives 3 and is eliminated, while one from two days ago
                        ' gives 2 and is kept.
                        If DateDiff(DateInterval.Day, VDdtmData, Now()) > 2 Then
                            Try
                                Dim SqlConnectionSOLRETOR As New SqlClient.SqlConnection(conecçao)
                                SqlConnectionSOLRETOR.Open()
                                Dim cmdMOV As New SqlClient.SqlCommand()
                                cmdMOV.Connection = SqlConnectionSOLRETOR
                                Dim VAquery As String = "UPDATE [USR_Solretor2_M2010_MovExpConsignacao_Cab]" _
                                 & " SET [bitM2010Eliminado] = 'True'" _
                                 & " WHERE [intM2010NumDocumentoInterno] = @NumDocumento"
                                cmdMOV.CommandText = (VAquery)
                                cmdMOV.Parameters.AddWithValue("@NumDocumento", vanIdMovimento)
                                cmdMOV.ExecuteNonQuery()
                                SqlConnectionSOLRETOR.Close()
                            Catch ex As System.Exception
                            End Try
                        End If
                    End If
                End While
            Loop While DataReaderCab.NextResult
            DataReaderCab.Close()
            SqlConnection1.Close()
        Catch ex As System.Exception
        End Try

    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        PanelSolretorParametrosSSCCMisto.Visible = False
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        FormSolretorAberturaSSCC.ShowDialog()
    End Sub

    Private Sub TextBoxSolretorQtdRetirada_Click(sender As System.Object, e As System.EventArgs) Handles TextBoxSolretorQtdRetirada.Click
        If Teclado = True Then
            Dim Fteclado As New FormSolretor2Keyboard
            Fteclado.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Confirms the withdrawal from the active SSCC and records it as an expedition line, then
    ''' refreshes all views and the missing quantity.
    ''' </summary>
    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click

        ' A String compared with an Integer is compared numerically, so "0" and "00" both stop
        ' here.
        If TextBoxSolretorQtdRetirada.Text = CInt(0) Then
            MsgBox("Não contem Qtd")
            PanelSSCCActivo.Visible = False
            Exit Sub
        End If

        ' Forcing this label to 0 makes the SSCC branch further down run.
        If LabelSolretorGeral00SSCC.Text <> CInt(0) Then
            LabelSolretorGeral00SSCC.Text = CInt(0)
        End If

        ' A quantity above the active SSCC's stock returns silently, with the panel left open.
        If CInt(TextBoxSolretorQtdRetirada.Text) > (CInt(LabelSolretorSSCCActivoStock.Text)) Then
            Exit Sub
        End If
        If (CInt(TextBoxSolretorQtdRetirada.Text) > CInt(0)) Then
            Dim VAobjDocSaida As New Obj_SolretorMovExpedicao
            ' The expedition number moves through states. "" becomes 0 (Text and Tag) on the first
            ' confirmation and stamps the palletization date, without reaching the header logic in
            ' that pass. At "0", the existing expedition for the order is looked up and a header
            ' is created if it is not found.
            If (LabelSolretorNumExpedicao.Text = "") Then
                DateTimePickerSolretorPaletizacao.Value = Now()
                LabelSolretorNumExpedicao.Text = CInt(0)
                LabelSolretorNumExpedicao.Tag = CInt(0)
            ElseIf (LabelSolretorNumExpedicao.Text = CInt(0)) Then
                Dim VAbooExiste As Boolean = False
                VAobjDocSaida.ProcuraExpedicaoEncomendaConsig(CInt(TextBoxSolretorNumEncomenda.Text), CInt(LabelSolretorNumExpedicao.Tag), VAbooExiste)
                If (VAbooExiste = False) Then
                    VAobjDocSaida.NovoBDMovCabExpConsig(LabelSolretorNumExpedicao.Tag, CInt(LabelSolretorIdTipoDocumento.Text), LabelSolretorNumExpedicao.Text, CStr(0), CInt(0), CStr(LabelSolretorNumCliente.Text), CInt(LabelSolretorGeralDirecao.Text), Format(CDate(DateTimePickerSolretorPaletizacao.Value), "MM-dd-yyyy HH:mm:ss"), GlobalUtilizador, CStr(""), CInt(0), Format(CDate(Now()), "MM-dd-yyyy HH:mm:ss"), CInt(TextBoxSolretorNumEncomenda.Text))
                End If
            End If
            Dim VAobjSSCC As New obj_SolretorMovSSCC
            Dim VAdouStock As Double = LabelSolretorSSCCActivoStock.Text
            If LabelSolretorGeral00SSCC.Text = CInt(0) Then

                Dim VAstrIdLoteCab As String = ""
                Dim VAintnumItem As Boolean = False
                Dim VAintnumItemSSCC As Integer = 0
                Dim VAbooerroComSSCC As Boolean = False
                Dim VAbooLoteExiste As Boolean
                Dim VAstrErro As String = ""
                ' VAbooLoteExiste, read after this call, decides whether the SSCC can cover the
                ' quantity. When it is False, the buttons are rebuilt so another SSCC can be
                ' chosen.
                VAobjSSCC.VerificaStockSscc(LabelSolretorSSCCActivo.Text, VAdouStock, CDbl(TextBoxSolretorQtdRetirada.Text), VAbooLoteExiste)
                If VAbooLoteExiste = False Then
                    MsgBox("O SSCC Selecionado, não contem Stock suficiente para satisfazer o seu pedido. Escolha outro.", MsgBoxStyle.Critical, "Be-Trace")
                    PanelSSCCActivo.Visible = False
                    actualizaSSCCbotons()
                    Exit Sub
                End If
                LabelSolretorSSCCActivoStock.Text = CDbl(VAdouStock)
                ' This is a text comparison. Withdrawing "25" from stock "25" uses the whole SSCC
                ' as the line's SSCC, while "10" from "25" goes to the split branch.
                If TextBoxSolretorQtdRetirada.Text = LabelSolretorSSCCActivoStock.Text Then
                    VAstrIdLoteCab = LabelSolretorSSCCActivo.Text
                Else
                    VAintnumItemSSCC = 0
                    ' VAstrIdLoteCab is still empty here, so the prefix test does not match and
                    ' DivideSSCC runs to produce the new SSCC id and item number.
                    If Strings.Left(VAstrIdLoteCab, 3) = "560" Then
                    Else
                        Dim VAobjSolretorMovSSCC As New obj_SolretorMovSSCC
                        VAobjSolretorMovSSCC.DivideSSCC(CStr(LabelSolretorSSCCActivo.Text), CDbl(TextBoxSolretorQtdRetirada.Text), VAstrIdLoteCab, GlobalUtilizador, GlobalUtilizadorNome, False, CStr(Me.Tag), VAintnumItemSSCC, VAbooerroComSSCC, VAstrErro)
                        ' This flag reaches the line as CBool(VAintnumItem) and marks the line as
                        ' coming from a split SSCC.
                        VAintnumItem = True


                    End If
                End If
                LabelSolretorSSCCCab.Text = CStr(VAstrIdLoteCab)
                ' The line is written only when the split reported no error. Otherwise the error
                ' text from DivideSSCC is shown.
                If VAbooerroComSSCC = False Then
                    Dim VAobjMovLin As New Obj_SolretorMovExpedicao
                    VAobjMovLin.NovoBDMovLinExpCons(LabelSolretorNumExpedicao.Tag, LabelSolretorGeralNumItemMovimento.Text, CInt(LabelSolretorGeralIdLinha.Text), CInt(VAintnumItemSSCC), CInt(TextBoxSolretorNumEncomenda.Text), CStr(VAstrIdLoteCab), CStr(LabelSSCCActivoLote.Text), CInt(TextBoxSolretorQtdRetirada.Text), Format(CDate(Now()), "MM-dd-yyyy HH:mm:ss"), GlobalUtilizador, CBool(VAintnumItem), CStr(LabelArmDestinoCodigo.Text), CStr(Me.Tag))
                Else
                    MsgBox("Erro ao criar no SSCC." & vbNewLine & VAstrErro, MsgBoxStyle.Critical, "Be-Trace")
                End If
            End If

        Else
            MsgBox("Insira a Quantidade Correcta", MsgBoxStyle.Information, "Be-Trace")
        End If
        ' Views refresh in this order before the subtraction, which relies on lerAcomulado having
        ' updated LabelSolretorSSCCAcomulado. Example: missing 40 with accumulated 15 leaves 25.
        PanelSSCCActivo.Visible = False
        actualizaSSCCbotons()
        actualizaSSCCExpedidos()
        lerAcomulado()
        LabelSolretorQtdEmFalta.Text = CStr(CInt(LabelSolretorQtdEmFalta.Text) - CInt(LabelSolretorSSCCAcomulado.Text))
        QtdPaletes()
        actualizaLinhasEncomenda()
    End Sub


    Private Sub QtdPaletes()

    End Sub

End Class
