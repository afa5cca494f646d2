' Pressing Enter in the order-number box loads either a transfer request or a reservation invoice,
' chosen by one character of the typed number, and then recolours the panel and refreshes the
' shipped SSCCs. CarregaEncomenda first looks up any existing expedition for the number. It then
' finds the request's entry and warehouses in OWTQ, fills the origin and destination warehouse
' labels, and loads the request through the DI API by that entry for customer, address and
' comments. Finally it rebuilds the line list, and all SAP access goes through the oCompany
' object.
Imports RENLENO.Module2
Imports System.Data.SqlClient
Imports SAPbobsCOM

Partial Public Class FormSolretor2TransfConsignacao
    Inherits System.Windows.Forms.Form

    Private Sub TextBoxSolretorNumEncomenda_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxSolretorNumEncomenda.KeyDown
        Dim result As Integer
        If e.KeyCode = Keys.Return Then
            ' Right keeps the last six characters and Left takes the first of those, so "100345"
            ' gives "1" and "2004567" gives "0"; text shorter than six characters is kept whole,
            ' so its first character is used.
            result = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(TextBoxSolretorNumEncomenda.Text, 6), 1)
            Select Case result
                Case "1"
                    CheckBoxFacturaReserva.CheckState = CheckState.Unchecked
                    CarregaEncomenda()
                    Panel2.BackColor = Color.LightSteelBlue
                    LabelFacturaReserva.Visible = False

                Case "2"
                    CheckBoxFacturaReserva.CheckState = CheckState.Unchecked
                    CarregaEncomenda()
                    Panel2.BackColor = Color.LightSteelBlue
                    LabelFacturaReserva.Visible = False

                ' Only "3" takes the reservation-invoice path with a salmon panel and a visible
                ' label; "1", "2", "4", "5" and "6" all load the transfer request, and any other
                ' value changes nothing here.
                Case "3"
                    CheckBoxFacturaReserva.CheckState = CheckState.Checked
                    CarregaFacturaReserva()
                    Panel2.BackColor = Color.LightSalmon
                    LabelFacturaReserva.Visible = True

                Case "4"
                    CheckBoxFacturaReserva.CheckState = CheckState.Unchecked
                    CarregaEncomenda()
                    Panel2.BackColor = Color.LightSteelBlue
                    LabelFacturaReserva.Visible = False

                Case "5"
                    CheckBoxFacturaReserva.CheckState = CheckState.Unchecked
                    CarregaEncomenda()
                    Panel2.BackColor = Color.LightSteelBlue
                    LabelFacturaReserva.Visible = False

                Case "6"
                    CheckBoxFacturaReserva.CheckState = CheckState.Unchecked
                    CarregaEncomenda()
                    Panel2.BackColor = Color.LightSteelBlue
                    LabelFacturaReserva.Visible = False
            End Select
            ' Runs on every Enter, whichever case matched or none.
            actualizaSSCCExpedidos()
        End If

    End Sub

    Private Sub CarregaFacturaReserva()
    End Sub
    Private Sub actualizaLinhasFactReserva()

    End Sub

    Private Sub CarregaEncomenda()
        FlowLayoutPanelSolretorLinEnc.Controls.Clear()
        LabelFacturaReserva.Visible = False
        Dim cabMov As New Obj_SolretorMovFornecedorCab
        Dim linhas As String = String.Empty
        Dim sscc As String = String.Empty
        '------------------------------------------
        'criar cabecalho do movimento se não existir
        '------------------------------------------
        Dim solretorExped As New Obj_SolretorMovExpedicao
        Dim existeExpedicao As Boolean

        ' existeExpedicao comes back from the lookup; when it is false the tag is reset to 0 so no
        ' expedition number from a previous order stays on the form.
        solretorExped.ProcuraExpedicaoEncomenda(TextBoxSolretorNumEncomenda.Text, LabelSolretorNumExpedicao.Tag, existeExpedicao)
        If Not existeExpedicao Then
            LabelSolretorNumExpedicao.Tag = 0
        End If
        ' Any error in these two assignments is swallowed and loading continues.
        Try
            cabMov.numeroDocumento = TextBoxSolretorNumEncomenda.Text
            LabelSolretorGeral402NumEncomenda.Text = TextBoxSolretorNumEncomenda.Text
        Catch ex As Exception
        End Try

        FlowLayoutPanelSolretorLinEnc.Controls.Clear()
        If TextBoxSolretorNumEncomenda.Text <> "" Then
            Dim fornecedor As String = String.Empty
            Dim NumFornecedor As String = String.Empty
            Dim armOrigem As String = String.Empty
            Dim armDestino As String = String.Empty
            Dim encomendas As SAPbobsCOM.Recordset
            encomendas = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
            ' CInt turns the text into a number before it is concatenated, so the query gets a
            ' numeric literal; text that is not numeric throws here.
            encomendas.DoQuery("select docentry, u_xx_ArmOrigem, U_XX_ArmDestino from OWTQ where docnum = " & CInt(TextBoxSolretorNumEncomenda.Text).ToString() & "")
            ' Exactly one matching row is required; zero rows shows the message and stops.
            If encomendas.RecordCount = 1 Then
            Else
                MsgBox("não existe enc", MsgBoxStyle.Information, "SAP")
                Exit Sub
            End If
            ' The DocEntry is kept in the Tag because GetByKey below needs the entry, not the
            ' document number.
            TextBoxSolretorNumEncomenda.Tag = encomendas.Fields.Item("docEntry").Value
            armOrigem = encomendas.Fields.Item("u_xx_ArmOrigem").Value
            armDestino = encomendas.Fields.Item("U_XX_ArmDestino").Value

            ' Called once for the origin warehouse and once for the destination, each with its own
            ' set of name, code and address labels.
            Call CarregaArmazemConsignacao(armOrigem, LabelNomePNOrigem.Text, LabelConPNOrigem.Text, LabelArmOrigemMorada.Text)
            Call CarregaArmazemConsignacao(armDestino, LabelNomePNDestino.Text, LabelCodPNDestino.Text, LabelArmDestinoMorada.Text)
            Dim trf As SAPbobsCOM.StockTransfer
            trf = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oInventoryTransferRequest)
            If trf.GetByKey(TextBoxSolretorNumEncomenda.Tag) Then
                LabelSolretorNomeCliente.Text = trf.CardName
                LabelSolretorNumCliente.Text = trf.CardCode

                ' Bare carriage returns are widened to CR+LF so the address shows line breaks in
                ' the label.
                LabelSolretorMoradaLin1.Text = trf.Address.Replace(vbCr, vbCrLf)


                LabelSolretorObs.Text = trf.Comments
                LabelArmOrigemCodigo.Text = armOrigem
                LabelArmDestinoCodigo.Text = armDestino
            Else
                MsgBox("não existe enc", MsgBoxStyle.Information, "SAP")
            End If

            ' Lines are refreshed even when GetByKey failed above.
            actualizaLinhasEncomenda()
            If LabelSolretorObs.Text = "" Then
                Me.LabelSolretorObs.BackColor = System.Drawing.Color.Transparent
            Else
                Me.LabelSolretorObs.BackColor = System.Drawing.Color.AntiqueWhite
            End If


            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
        End If
        ' Resets the bar straight after it was set to 100; the early exit after the "não existe
        ' enc" message skips this reset.
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0
    End Sub
End Class
