' Manages the expedition warehouse form. It shows the current article's open SSCCs as buttons,
' loads a chosen SSCC and proposes a quantity to withdraw, and removes an SSCC from an order's
' expedition. On load, it flags expedition headers that have no lines and are more than two days
' old. Data moves from SQL views into form labels, and those labels are the state the methods
' share: LabelSolretorGeralCodArtigo drives the SSCC queries, lerAcomulado refreshes
' LabelSolretorSSCCAcomulado before the missing quantity is used or recomputed, and
' LabelSolretorQtdEmFalta caps the proposed withdrawal. Each method opens its own SqlConnection
' from the shared connection string, and most query errors are swallowed, so labels keep whatever
' was set before the failure.
Imports RENLENO.Class_SolretorGlobais
Imports RENLENO.Module2
Imports System.Data.SqlClient
Partial Public Class FormSolretor1ArmazemExpedicao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the SSCC button panel for the article in LabelSolretorGeralCodArtigo and the given
    ''' warehouse. Each open-SSCC row becomes a 100x40 button whose Tag holds the SSCC code and
    ''' whose click runs respondebotoessscc. Along the way it sums the row quantities into
    ''' LabelSolretorStockSSCCAberto, then reads the article's total warehouse stock.
    ''' </summary>
    Private Sub actualizaSSCCbotons(ByVal Armazem As String)
        Dim idArtigo As Integer
        Dim QTD As Double
        FlowLayoutPanelSolretorSCCStock.Controls.Clear()
        Dim conn As New SqlConnection(conecçao)
        conn.Open()
        ' Both totals start at "0", so they read zero when the queries return no rows or fail.
        LabelSolretorStockSSCCAberto.Text = 0
        LabelSolretorStockArm.Text = 0
        Try
            Dim coma As New SqlClient.SqlCommand("select strM2003IA_00_SSCC, strM2003IA_10_Lote, intM2003ArtigoId,strM2003ArtigoCodigo, fltM2003QtdActual, intM2003QtdUnCx from USR_Solretor2SAP_View_SSCCAbertos where strM2003ArtigoCodigo = @CodArtigo and strCodArmazem = @Armazem", conn)
            coma.Parameters.AddWithValue("@CodArtigo", LabelSolretorGeralCodArtigo.Text)
            ' A Nothing warehouse becomes an empty string, because a parameter whose value is
            ' Nothing is not sent to SQL Server and the command would fail for a missing
            ' parameter.
            coma.Parameters.AddWithValue("@Armazem", If(Armazem, String.Empty))
            Dim reader As SqlClient.SqlDataReader = coma.ExecuteReader()
            ' The outer loop walks every result set through NextResult; this single SELECT yields
            ' one.
            Do
                Do While reader.Read() = True
                    Dim Sscc As String = String.Empty
                    Dim BtnText As String = String.Empty
                    ' Every pass reads the same current row, so the values after the loop are
                    ' simply that row's columns.
                    For i As Integer = 0 To reader.FieldCount - 1
                        Sscc = reader("strM2003IA_00_SSCC")
                        ' CInt rounds the quantity for display, with halves going to the even
                        ' number: 12.6 with lot "L1" shows "13" over "L1", and 12.5 shows "12".
                        BtnText = CInt(reader("fltM2003QtdActual")) & vbNewLine & reader("strM2003IA_10_Lote")
                        QTD = reader("fltM2003QtdActual")
                        idArtigo = reader("intM2003ArtigoId")
                    Next
                    Dim btn As New Windows.Forms.Button
                    btn.Tag = Sscc
                    btn.Text = BtnText
                    btn.Width = 100
                    btn.Height = 40
                    btn.FlatAppearance.BorderSize = 0
                    ' With a String and a Double, + adds numerically rather than concatenating:
                    ' "0" + 5.5 gives 5.5, and then "5.5" + 3 gives 8.5.
                    LabelSolretorStockSSCCAberto.Text = LabelSolretorStockSSCCAberto.Text + QTD
                    ' Each row overwrites this label, so it ends with the last row's article id
                    ' and is left unchanged when there are no rows.
                    LabelSolretorGeralArtigoId.Text = idArtigo
                    Me.FlowLayoutPanelSolretorSCCStock.Controls.Add(btn)
                    AddHandler btn.Click, AddressOf respondebotoessscc
                Loop
            Loop While reader.NextResult()
            reader.Close()
            conn.Close()
        Catch ex As Exception

        End Try

        Try
            conn.Open()
            ' This query filters only by article, not by warehouse, and only the first row is
            ' read. With no row, reading "stock" throws inside the inner Try and the label keeps
            ' "0".
            Dim cmdQtdArmazem As New SqlClient.SqlCommand("select stock from USR_Solretor2SAP_View_StockArmazem where strM2003ArtigoCodigo = @CodArtigo ", conn)
            cmdQtdArmazem.Parameters.AddWithValue("@CodArtigo", LabelSolretorGeralCodArtigo.Text)
            Dim reader As SqlClient.SqlDataReader
            reader = cmdQtdArmazem.ExecuteReader
            ' The main form's progress bar goes to 30, then 100, and always ends at 0 at the
            ' bottom of the method.
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30

            reader.Read()
            Try
                LabelSolretorStockArm.Text = reader("stock")
            Catch ex As Exception

            End Try
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            reader.Close()
        Catch ex As Exception

        End Try

        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
        conn.Close()
    End Sub

    ''' <summary>
    ''' Loads one SSCC into the active-SSCC panel and proposes a withdrawal quantity. The code comes
    ''' from TextBox1 when text was typed there; otherwise it comes from the Tag of the clicked SSCC
    ''' button.
    ''' </summary>
    Private Sub respondebotoessscc(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        ' Clears the previous SSCC's values first, so a lookup that fails leaves the fields blank
        ' instead of stale.
        TextBoxSolretorQtdRetirada.Text = 0
        LabelSolretorSSCCActivo.Text = ""
        LabelSSCCActivoLote.Text = ""
        LabelSSCCActivoValidade.Text = ""
        Dim conn As New SqlConnection(conecçao)
        Dim CodArtigo As String = String.Empty
        Dim StockSSCC As Double
        Dim codeSSCC As String = String.Empty
        Try
            If TextBox1.Text = "" Then
                ' Any failure to cast the sender or read its Tag is caught, which leaves codeSSCC
                ' empty.
                Dim btn As Button = CType(sender, Button)
                codeSSCC = btn.Tag
            Else
                codeSSCC = TextBox1.Text
                TextBox1.Text = ""
                Button10.Visible = False
                TextBox1.Visible = False
            End If
        Catch ex As Exception

        End Try


        conn.Open()
        FormSolretor0Principal.ToolStripProgressBar1.Value = 20
        Try
            Dim cmdSSCC As New SqlClient.SqlCommand("select strM2003IA_00_SSCC, fltM2003QtdActual, strM2003ArtigoCodigo, strM2003IA_15_DataMinimaValidade,strM2003IA_10_Lote  from USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = @SSCC ", conn)
            cmdSSCC.Parameters.AddWithValue("@SSCC", If(codeSSCC, String.Empty))
            Dim readerr As SqlClient.SqlDataReader
            readerr = cmdSSCC.ExecuteReader
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            ' Only one row is read. When the SSCC is not found, or a column is null, that field's
            ' read throws and is caught on its own, so the other fields still load and StockSSCC
            ' stays 0.
            readerr.Read()
            Try
                CodArtigo = readerr("strM2003ArtigoCodigo")
            Catch ex As Exception

            End Try
            Try
                LabelSSCCActivoLote.Text = readerr("strM2003IA_10_Lote")
            Catch ex As Exception

            End Try
            Try
                StockSSCC = readerr("fltM2003QtdActual")
            Catch ex As Exception

            End Try
            Try
                LabelSolretorSSCCActivo.Text = readerr("strM2003IA_00_SSCC")
            Catch ex As Exception

            End Try
            Try
                LabelSSCCActivoValidade.Text = readerr("strM2003IA_15_DataMinimaValidade")
            Catch ex As Exception

            End Try
            PanelSSCCActivo.Visible = True
            TextBox1.Visible = False
            Button10.Visible = False
            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
            readerr.Close()
            conn.Close()
        Catch ex As Exception

        End Try
        ' Refreshes the accumulated quantity before the proposal below is computed.
        lerAcomulado()
        LabelSolretorSSCCActivoStock.Text = StockSSCC
        ' Proposes the smaller of the missing quantity and the SSCC stock. For example, missing 50
        ' with stock 30 proposes 30, while missing 20 with stock 30 proposes 20; when they are
        ' equal, the missing quantity is used. Both labels must hold numbers here, because CInt is
        ' not inside a Try.
        If CInt(LabelSolretorQtdEmFalta.Text) > CInt(LabelSolretorSSCCActivoStock.Text) Then

            TextBoxSolretorQtdRetirada.Text = LabelSolretorSSCCActivoStock.Text
        Else
            TextBoxSolretorQtdRetirada.Text = CInt(LabelSolretorQtdEmFalta.Text)
        End If
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
    End Sub
    ''' <summary>
    ''' Reads the accumulated expedited quantity for the order number and order line shown on the
    ''' form into LabelSolretorSSCCAcomulado.
    ''' </summary>
    Private Sub lerAcomulado()
        Dim conn As New SqlConnection(conecçao)

        conn.Open()
        Try
            Dim cmdSSCC As New SqlClient.SqlCommand("select intM2011IdEncLin, QtdTotal  from USR_Solretor2SAP_View_QtdExpAcomulada where intM2010NumEncomenda = @NumEncomenda and intM2011IdEncLin = @IdEncLin", conn)
            cmdSSCC.Parameters.AddWithValue("@NumEncomenda", TextBoxSolretorNumEncomenda.Text)
            cmdSSCC.Parameters.AddWithValue("@IdEncLin", LabelSolretorGeralIdLinhaEnc.Text)
            Dim reader As SqlClient.SqlDataReader
            reader = cmdSSCC.ExecuteReader
            FormSolretor0Principal.ToolStripProgressBar1.Value = 30
            reader.Read()
            Try
                LabelSolretorSSCCAcomulado.Text = reader("QtdTotal")
                FormSolretor0Principal.ToolStripProgressBar1.Value = 100

            Catch ex As Exception

                ' With no row or a null total, the label is set to 0, so later CInt subtractions
                ' still get a number.
                LabelSolretorSSCCAcomulado.Text = 0
            End Try
            FormSolretor0Principal.ToolStripProgressBar1.Value = 0
            reader.Close()
        Catch ex As Exception

        End Try
        conn.Close()


    End Sub

    Private Sub ButtonSolretorSair_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSolretorSair.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Resets the removal panel, setting numeric labels to "0" and text labels to empty.
    ''' </summary>
    Private Sub LimpaValoresEliminaSSCC()
        LabelSolretorEliminaCodigoart.Text = ""
        LabelSolretorEliminaDescricao.Text = ""
        LabelSolretorEliminaIdLinha.Text = 0
        LabelSolretorEliminaQTD.Text = 0
        LabelSolretorEliminaqtdcx.Text = 0
        LabelSolretorEliminaqtdunidades.Text = 0
        LabelSolretorEliminaSSCC.Text = ""


    End Sub

    ''' <summary>
    ''' Removes the selected SSCC from the order's expedition. It finds the expedition line and
    ''' expedited quantity, reads the line's origin SSCC and that SSCC's stock, and decides whether
    ''' to return the quantity to the origin. After the user confirms, it calls one of two removal
    ''' methods, writes history, recomputes the missing quantity, sends an alert mail, and refreshes
    ''' the lists.
    ''' </summary>
    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs) Handles Button16.Click
        Dim LinID As Integer
        Dim haSSCCmae As Boolean = False
        Dim qtdExpedida As Integer
        Dim MovimentoHistorico As obj_SolretorMovSSCC
        Dim SSCCMae As String
        Dim qtdSSCCMae As Integer = 0
        SSCCMae = ""
        Dim PossuiSSCCMae As String = ""
        ' An SSCC code has 18 digits, so shorter text means no SSCC is selected.
        If Len(LabelSolretorSSCCCab.Text) < 18 Then
            MsgBox("Selecione um artigo!")
            Exit Sub
        End If


        Try
            Dim conn5 As New SqlConnection(Class_SolretorGlobais.conecçao)
            conn5.Open()
            Dim Comand As New SqlClient.SqlCommand
            Comand.CommandText = "SELECT [Expedido],[intM2011SSCCLinID] FROM [USR_Solretor2SAP_View_QtdExpedidaPorArtigo] WHERE [intM2010NumEncomenda] = @NumEncomenda and [strM2003IA_00_SSCC] = @SSCC"
            Comand.Parameters.AddWithValue("@NumEncomenda", TextBoxSolretorNumEncomenda.Text)
            Comand.Parameters.AddWithValue("@SSCC", LabelSolretorSSCCCab.Text)
            Comand.Connection = conn5
            Dim reader As SqlClient.SqlDataReader
            reader = Comand.ExecuteReader()
            reader.Read()

            ' With no matching row, this read throws before haSSCCmae is set, so LinID stays 0 and
            ' haSSCCmae stays False.
            LinID = reader("intM2011SSCCLinID")
            qtdExpedida = reader("Expedido")
            haSSCCmae = True
            reader.Close()
            conn5.Close()
        Catch ex As Exception

        End Try

        Dim MsgEliminar As MsgBoxResult
        ' A LinID of 0 means no expedition line was found, so the plain confirmation without a
        ' return SSCC is used.
        If LinID <> 0 Then
            Dim conn As New SqlConnection(Class_SolretorGlobais.conecçao)
            Try
                conn.Open()
                Dim Comand As New SqlClient.SqlCommand
                ' LinID is an Integer, so the text joined into the query can only be digits.
                Comand.CommandText = "SELECT [strM2004SSCCOrigem], [strM2003SSCCCab] FROM [USR_Solretor2_M2004_SSCC_Lin] WHERE [intM2004IdLinSSCC] = " & LinID
                Comand.Connection = conn
                Dim reader As SqlClient.SqlDataReader
                reader = Comand.ExecuteReader()
                reader.Read()
                ' A missing row or a null origin goes to the outer Catch, which shows the error
                ' and exits; the Finally block still closes the connection.
                SSCCMae = reader("strM2004SSCCOrigem")
                Try
                    ' A null header SSCC leaves PossuiSSCCMae empty, which selects the no-return
                    ' branch below.
                    PossuiSSCCMae = reader("strM2003SSCCCab")
                Catch ex As Exception
                    haSSCCmae = False
                End Try
                reader.Close()
            Catch ex As Exception
                MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace, MsgBoxStyle.Critical, "Be-Trace")
                Exit Sub
            Finally
                conn.Close()

            End Try
            Dim strStock As Integer = 0
            Try
                conn.Open()
                Dim Comand As New SqlClient.SqlCommand
                Comand.CommandText = "SELECT [fltM2003QtdActual] FROM [USR_Solretor2_M2003_SSCC_Cab] WHERE [strM2003IA_00_SSCC] = @SSCC"
                Comand.Parameters.AddWithValue("@SSCC", SSCCMae)
                Comand.Connection = conn
                Dim reader As SqlClient.SqlDataReader
                reader = Comand.ExecuteReader()
                reader.Read()
                Try
                    ' strStock is an Integer, so the Double quantity is rounded on assignment, and
                    ' a missing or null value gives 0.
                    strStock = reader("fltM2003QtdActual")
                Catch ex As Exception
                    strStock = 0
                End Try
                reader.Close()
            Catch ex As Exception

            Finally
                conn.Close()
            End Try

            ' Articles whose code ends in "B" always return to the origin SSCC, even when its
            ' stock is 0. For any other article, the quantity returns only when the origin stock
            ' is non-zero and the line has a header SSCC.
            If LabelSolretorCodArtigo.Text.EndsWith("B") Then
                MsgEliminar = MsgBox("Deseja retirar o SSCC " & LabelSolretorSSCCCab.Text & " da expidção? " & vbNewLine & "Devolvendo-o ao SSCC: " & SSCCMae, MsgBoxStyle.YesNo)
                haSSCCmae = True
            Else
                If strStock = 0 Then
                    MsgEliminar = MsgBox("Deseja retirar o SSCC " & LabelSolretorSSCCCab.Text & " da expidção? ", MsgBoxStyle.YesNo)
                    haSSCCmae = False
                Else
                    If PossuiSSCCMae = "" Then
                        MsgEliminar = MsgBox("Deseja retirar o SSCC " & LabelSolretorSSCCCab.Text & " da expidção? ", MsgBoxStyle.YesNo)
                        haSSCCmae = False
                    Else
                        MsgEliminar = MsgBox("Deseja retirar o SSCC " & LabelSolretorSSCCCab.Text & " da expidção? " & vbNewLine & "Devolvendo-o ao SSCC: " & SSCCMae, MsgBoxStyle.YesNo)
                        haSSCCmae = True
                    End If
                End If
            End If
        Else
            MsgEliminar = MsgBox("Deseja retirar o SSCC " & LabelSolretorSSCCCab.Text & " da expidção? ", MsgBoxStyle.YesNo)
            haSSCCmae = False
        End If

        ' Any answer other than Yes leaves before anything is changed.
        If MsgEliminar = MsgBoxResult.Yes Then

        Else
            Exit Sub

        End If

        Dim NumExp As String = String.Empty
        Try
            Dim conn As New SqlConnection(Class_SolretorGlobais.conecçao)
            conn.Open()
            Dim Comand As New SqlClient.SqlCommand
            ' Only movement lines not marked as eliminated or integrated count, since both flags
            ' must be NULL. If there is none, NumExp stays empty and appears blank in the alert
            ' mail.
            Comand.CommandText = "SELECT [intM2011IdMovimentoCab] FROM [USR_Solretor2_M2011_MovimentosExpedicao_Lin] WHERE [intM2011NumEncomenda] = @NumEncomenda AND [strM2011SSCC] = @SSCC AND [bitM2011Eliminado] IS NULL AND [bitM2011Integrado] IS NULL"
            Comand.Parameters.AddWithValue("@NumEncomenda", TextBoxSolretorNumEncomenda.Text)
            Comand.Parameters.AddWithValue("@SSCC", LabelSolretorSSCCCab.Text)
            Comand.Connection = conn
            Dim reader As SqlClient.SqlDataReader
            reader = Comand.ExecuteReader()
            reader.Read()
            NumExp = reader("intM2011IdMovimentoCab")
            reader.Close()
            conn.Close()
        Catch ex As Exception

        End Try


        Dim mov As New Obj_SolretorMovExpedicao
        ' The two removal methods take the line id and the SSCC in different argument positions.
        If haSSCCmae = True Then
            mov.EliminaMovExpLinSSCC(TextBoxSolretorNumEncomenda.Text, LinID, qtdExpedida, LabelSolretorSSCCCab.Text)
        Else
            mov.EliminaMovExpSSCC(TextBoxSolretorNumEncomenda.Text, LabelSolretorSSCCCab.Text, qtdExpedida, LinID)
        End If

        MovimentoHistorico = New obj_SolretorMovSSCC
        ' Records a history entry for the SSCC with code 7, the form's Tag and the current user.
        MovimentoHistorico.CriaHistorico(LabelSolretorSSCCCab.Text, 7, Me.Tag, GlobalUtilizador)

        FlowLayoutPanelSSCCLin.Controls.Clear()
        lerAcomulado()
        ' The missing quantity is recomputed from the refreshed accumulated total: pending 100
        ' with 60 accumulated gives 40.
        LabelSolretorQtdEmFalta.Text = CInt(LabelSolretorGeralQtdPend.Text) - CInt(LabelSolretorSSCCAcomulado.Text)

        Dim MsgErro As String = String.Empty
        Dim CriaMail As Obj_EnviaEmails.ConfMail
        ' The mail settings and recipients are loaded before sending. An empty MsgErro afterwards
        ' means no error was reported; otherwise the message is shown to the user.
        Obj_EnviaEmails.CarregaDadosEnvioMails()
        Obj_EnviaEmails.CarregaDestinatariosMail()
        Obj_EnviaEmails.EnviarMail(Mail_To, Mail_CC, Mail_BCC, "FENTEDOR BeTrace - ALERTAS - SSCC Retirado da Expedição", "ALERTA : " & "Foi Retirado o SSCC: " & LabelSolretorSSCCCab.Text & " da Expedição: " & NumExp & " da Encomenda: " & TextBoxSolretorNumEncomenda.Text & vbNewLine & vbNewLine &
                "Alterou no SAP: False",
                     "BE TRACE - ALERTA", MsgErro)
        If MsgErro = String.Empty Then

        Else
            MsgBox(MsgErro, MsgBoxStyle.Information, "Be-Trace")
        End If

        ' Clears the selection and both SSCC panels, then reloads the expedited list and either
        ' the invoice-reserve lines or the order lines, depending on the checkbox.
        LabelSolretorSSCCCab.Text = ""
        PanelEliminaLinSSCC.Visible = False
        FlowLayoutPanelSolretorSCCStock.Controls.Clear()
        actualizaSSCCExpedidos("")
        If CheckBoxFacturaReserva.CheckState = CheckState.Checked Then
            actualizaLinhasFactReserva()
        Else
            actualizaLinhasEncomenda()
        End If

    End Sub

    ''' <summary>
    ''' Loads the series list, clears every section, and looks up the module defaults.
    ''' EliminaCabsExpedicao then runs with whatever LabelSolretorIdTipoDocumento holds after these
    ''' calls, and focus goes to the order number box.
    ''' </summary>
    Private Sub FormSolretor1ArmazemExpedicao_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CarregaListaSeries()
        Dim obj As New obj_ValoresFormulario
        limpaValoresDocumento()
        LimpaValoresEncomenda()
        LimpaValoresGeralSSCCMistoCab()
        LimpaValoresGeralSSCCMistoLin()
        LimpaValoresMovCab()
        obj.ProcuraValoresDefeiroNoModulo(Me.Tag, LabelSolretorIdTipoDocumento.Text, LabelSolretorIdDepartamento.Text, LabelSolretorDocSaida.Text, TextBoxSolretorDepartamento.Text)
        Me.WindowState = FormWindowState.Maximized

        EliminaCabsExpedicao()
        TextBoxSolretorNumEncomenda.Focus()
    End Sub
    ''' <summary>
    ''' For each expedition header pending integration for the current document type, it checks
    ''' whether any lines exist. A header with no lines and a registration more than two days old
    ''' gets its eliminated flag set to True.
    ''' </summary>
    Private Sub EliminaCabsExpedicao()
        Dim dataexp As Date
        Dim conn As New SqlConnection(conecçao)
        conn.Open()
        Try

            Dim coma As New SqlClient.SqlCommand("select intM2010NumEncomenda,StrM2010CodCliente, intM2010NumDocumentoInterno, intT2007IdDocumento, dtmM2010DataRegisto from USR_Solretor2SAP_View_ConsultaExpediçoesPorIntegrar_Eliminar where intT2007IdDocumento = @IdDocumento ", conn)
            coma.Parameters.AddWithValue("@IdDocumento", LabelSolretorIdTipoDocumento.Text)
            Dim reader As SqlClient.SqlDataReader
            reader = coma.ExecuteReader()
            Do
                Do While reader.Read = True
                    Dim Numexp As String = String.Empty
                    Dim SSCC As String = String.Empty
                    Dim bpCliente As SAPbobsCOM.BusinessPartners
                    bpCliente = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oBusinessPartners)

                    If bpCliente.GetByKey(reader("StrM2010CodCliente")) Then
                    End If

                    Try
                        ' A null number or date is caught. Numexp then stays empty, and dataexp
                        ' keeps the previous row's value, or the Date default on the first row.
                        Numexp = reader("intM2010NumDocumentoInterno")
                        dataexp = reader("dtmM2010DataRegisto")

                    Catch ex As Exception

                    End Try

                    Dim LinhXistentes As Boolean = False

                    Try
                        Dim conn2 As New SqlConnection(Class_SolretorGlobais.conecçao)
                        conn2.Open()
                        Dim Comand As New SqlClient.SqlCommand
                        Comand.CommandText = "SELECT * FROM [USR_Solretor2SAP_View_ExpedicaoIntegrar_Lin] WHERE [intM2010NumDocumentoInterno] = @NumDocumento"
                        Comand.Parameters.AddWithValue("@NumDocumento", Numexp)
                        Comand.Connection = conn2
                        Dim reader2 As SqlClient.SqlDataReader
                        reader2 = Comand.ExecuteReader
                        reader2.Read()
                        ' HasRows is true when the lines view returns any row. A failed query also
                        ' counts as no lines, so such a header can still be flagged below.
                        If reader2.HasRows Then
                            LinhXistentes = True
                        Else
                            LinhXistentes = False
                        End If
                        reader2.Close()
                        conn2.Close()
                    Catch ex As Exception
                        LinhXistentes = False
                    End Try

                    If LinhXistentes = False Then
                        ' DateDiff by day counts calendar-day boundaries crossed, not 24-hour
                        ' periods: a registration late on one day is more than 2 days old early on
                        ' the third day after it.
                        Dim FaturaNavantagem40Minutos As Boolean = DateDiff(DateInterval.Day, dataexp, Now) > 2
                        If FaturaNavantagem40Minutos = True Then
                            Try
                                Dim CONN3 As New SqlConnection(Class_SolretorGlobais.conecçao)
                                CONN3.Open()
                                Dim comande3 As New SqlClient.SqlCommand
                                comande3.Connection = CONN3
                                Dim sqlUpdateExpedicaoCab As String
                                sqlUpdateExpedicaoCab = "UPDATE [USR_Solretor2_M2010_MovimentosExpedicao_Cab] SET [bitM2010Eliminado] = 'True' WHERE [intM2010NumDocumentoInterno] = @NumDocumento"
                                comande3.CommandText = sqlUpdateExpedicaoCab
                                comande3.Parameters.AddWithValue("@NumDocumento", Numexp)
                                comande3.ExecuteNonQuery()
                                CONN3.Close()
                            Catch ex As Exception

                            End Try
                        End If
                    End If

                Loop
            Loop While reader.NextResult()
            reader.Close()
            conn.Close()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the SSCC opening form modally, so this form waits until it closes.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        FormSolretorAberturaSSCC.ShowDialog()
    End Sub
End Class
