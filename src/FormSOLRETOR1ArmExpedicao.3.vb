' Loads a customer order or reservation invoice into the expedition form and shows its customer
' details. The Enter key in the order-number box clears the reservation-invoice state and calls
' the order loader and the shipped-SSCC refresh. CarregaFacturaReserva looks up any existing
' expedition for the number, then reads customer name, entity, address and notes from a SQL view
' into the form's labels.
Imports System
Imports System.Drawing.Printing
Imports System.Threading
Imports System.Threading.Thread
Imports System.Net.Mail
Imports System.Deployment.Application
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices.Marshal

Partial Public Class FormSolretor1ArmExpedicao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any exception in the load sequence is reported as a nonexistent or alphanumeric number, and
    ''' the box is cleared so the user retypes it.
    ''' </summary>
    Private Sub TextBoxSolretorNumEncomenda_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBoxSolretorNumEncomenda.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim lTipoDoc As Integer
            Try
                ' The digit comes from the text's length, not its content: for example, 7
                ' characters gives "7" and then 7.
                lTipoDoc = CType(Strings.Left(CType(Strings.Right(CStr(TextBoxSolretorNumEncomenda.TextLength), 6), String), 1), Integer)

                Me.CheckBoxFacturaReserva.CheckState = CheckState.Unchecked
                CarregaEncomenda()

                Me.Panel2.BackColor = Color.LightSteelBlue
                Me.LabelFacturaReserva.Visible = False

                actualizaSSCCExpedidos()
                ' Focus moves to the SSCC panel only when a customer name was loaded, so a failed
                ' load leaves focus where it was.
                If Not LabelSolretorNomeCliente.Text = "" Then
                    Me.FlowLayoutPanelSSCC.Focus()
                End If


            Catch ex As Exception
                MsgBox("O numero que inseriu não existe. Por Favor Verifique e volte a inserir." & vbCrLf & _
                       "Não são permitidos caracteres Alfanumericos.", MsgBoxStyle.Exclamation)
                Me.TextBoxSolretorNumEncomenda.Text = ""
                Exit Sub
            End Try
        End If
    End Sub

    Private Sub CarregaFacturaReserva()
        Me.FlowLayoutPanelSolretorLinEnc.Controls.Clear()
        Dim oCabReserva As New Obj_SolretorMovFornecedorCab
        Dim vAux As String = String.Empty
        Dim vAux2 As String = String.Empty
        Dim oExpedi As New Obj_SolretorMovExpedicao
        Dim encontrou As Boolean = False
        ' CInt runs outside the Try, so a non-numeric order number raises here before the guarded
        ' block below.
        oExpedi.ProcuraExpedicaoEncomenda(CInt(Me.TextBoxSolretorNumEncomenda.Text), Me.LabelSolretorNumExpedicao.Tag, encontrou, Me.LabelSolretorNumExpedicao.Text)
        ' A Tag of 0 marks that no expedition exists for this order.
        If Not encontrou Then
            Me.LabelSolretorNumExpedicao.Tag = 0
        End If

        ' A parse failure is swallowed, and the order-number label then keeps its previous value.
        Try
            oCabReserva.numeroDocumento = CInt(Me.TextBoxSolretorNumEncomenda.Text)

            Me.LabelSolretorGeral402NumEncomenda.Text = Me.TextBoxSolretorNumEncomenda.Text
        Catch exp As Exception

        End Try
        Me.FlowLayoutPanelSolretorLinEnc.Controls.Clear()
        Dim existe As Boolean = False
        If Me.TextBoxSolretorNumEncomenda.Text <> "" Then
            Dim sqls As String
            sqls = " select * from   USR_Solretor2PRI_View_GetDadosCliente_By_Enco where [Num Doc]=@NumDoc "

            Dim conn As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
            conn.Open()
            Dim cmd As New SqlClient.SqlCommand(sqls, conn)
            cmd.Parameters.AddWithValue("@NumDoc", Me.TextBoxSolretorNumEncomenda.Text)
            Dim datareader As SqlClient.SqlDataReader = cmd.ExecuteReader
            ' Only the first matching row is read; any further rows for the same document are
            ' ignored.
            existe = datareader.Read()
            If existe Then
                Me.LabelSolretorNomeCliente.Text = datareader("Nome")
                Me.LabelSolretorNumCliente.Text = datareader("Entidade")
                Me.LabelSolretorMoradaLin1.Text = datareader("Morada")
                Me.LabelSolretorObs.Text = datareader("Observacoes")
            End If
            datareader.Close()
            conn.Close()
            ' On no match the method exits early, leaving the progress bar and the customer labels
            ' from any earlier load untouched.
            If existe = True Then

            Else
                MsgBox("não existe Factura de Reserva")
                Exit Sub
            End If

            If Me.LabelSolretorObs.Text = "" Then
                Me.LabelSolretorObs.BackColor = Color.Transparent
            Else
                Me.LabelSolretorObs.BackColor = Color.AntiqueWhite
            End If

            FormSolretor0Principal.ToolStripProgressBar1.Value = 100
        End If
        ' Every path that reaches here resets the bar to 0, so the value of 100 set just above is
        ' replaced at once.
        FormSolretor0Principal.ToolStripProgressBar1.Value = 0


    End Sub


    Private Sub actualizaLinhasFactReserva()

    End Sub


End Class
