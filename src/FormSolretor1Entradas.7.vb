' Event handlers for a goods-entry form: lists are filled from SQL Server views when opened, entry
' lines are marked as integrated, and pallet codes received under an entry are stamped with an ERP
' document. Checklist radio buttons store SIM/NÃO/NA answers in the Parametro fields and colour
' each group box gold for a "NÃO" answer. A timer prints labels one per tick. Several methods
' share the form-level con, cmd and dr objects, so each closes its reader and the connection
' before the next one reuses them. AtualizaSSCCCab_DOC_ERP needs numDocErp and LabelDocumento set
' first and calls AtualizaAllSSCCRececionados once for each code it reads.
Imports System
Imports System.Drawing.Printing
Imports System.Data
Imports System.Threading
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Drawing


Partial Public Class FormSolretor1Entradas
    Inherits System.Windows.Forms.Form

    'Variaveis para etiquetas Multiplas


    Private Sub ComboBox1_DropDown(sender As Object, e As EventArgs) Handles ComboBoxLocalizacao.DropDown

        ' Clearing first means each opening shows only the current rows, with no duplicates left
        ' from earlier openings.
        ComboBoxLocalizacao.Items.Clear()

        Try
            Dim ligaBaseDados As New SqlConnection(Class_SolretorGlobais.conecçao)
            ligaBaseDados.Open()
            Dim commandoBaseDados As New SqlCommand("select  strT2019Codigo,strT2019Descricao from View_USR_Solretor2PRI_ListaLocalizacoesEntradas ", ligaBaseDados)
            Dim leitor As SqlDataReader = commandoBaseDados.ExecuteReader
            ' The outer loop walks every result set the reader returns, and the inner loop reads
            ' every row of each set, so extra result sets would also be listed.
            Do
                While leitor.Read()
                    Dim nomeherdade As String = String.Empty
                    Dim codherdade As String = String.Empty

                    ' Each column is read in its own Try so that a NULL value, which cannot be
                    ' converted to String, leaves that part empty instead of dropping the row.
                    Try
                        nomeherdade = leitor.Item("strT2019Descricao")

                    Catch ex As Exception

                    End Try
                    Try
                        codherdade = leitor.Item("strT2019Codigo")
                    Catch ex As Exception

                    End Try

                    ' Items take the form "code | description", so a code "L1" with a description
                    ' "Cais" shows as "L1 | Cais", and any code reading the selection must split
                    ' on " | ".
                    ComboBoxLocalizacao.Items.Add(codherdade & " | " & nomeherdade)
                End While
            Loop While leitor.NextResult()

            ' Any failure in the block is swallowed, leaving the list empty or partly filled with
            ' no message.
            FormSolretor0Principal.ToolStripProgressBar1.Value = 0
            leitor.Close()
            ligaBaseDados.Close()
        Catch ex As Exception

        End Try


    End Sub

    Private Sub ComboBox1_MouseClick(sender As Object, e As MouseEventArgs) Handles ComboBoxLocalizacao.MouseClick
        ' When the on-screen keyboard flag is set, the keyboard form opens modally and the click
        ' handler waits until it closes.
        If Class_SolretorGlobais.Teclado = True Then
            Dim frmTeclado As New FormSolretor2Keyboard
            frmTeclado.ShowDialog()
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Panel_Conformidades.Visible = False
    End Sub


    ''' <summary>
    ''' Marks all lines of the header in LabelSolretorIdCab as integrated. The id is passed as the label
    ''' text.
    ''' </summary>
    Private Sub Atualiza_MovEntradaLin()
        Try
            Dim ligaBaseDados As New SqlConnection(Class_SolretorGlobais.conecçao)
            ligaBaseDados.Open()
            Dim CmdBaseDados As New SqlCommand()
            CmdBaseDados.CommandText = "update dbo.USR_Solretor2_M2002_MovimentosEntrada_Lin set bitM2002Integrado = 1  where intM2002IdMovimentoCab = @IdCab"
            ' The header id is sent as label text, and SQL Server converts it when comparing with
            ' the id column, so a non-numeric label makes the update fail and show the message
            ' below.
            CmdBaseDados.Parameters.AddWithValue("@IdCab", LabelSolretorIdCab.Text)
            CmdBaseDados.Connection = ligaBaseDados
            CmdBaseDados.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Stamps every pallet code received under the entry number in LabelSolretorNumEntrada with
    ''' numDocErp and the document code in LabelDocumento. Both must be set before this runs. An
    ''' entry with no received codes changes nothing.
    ''' </summary>
    Private Sub AtualizaSSCCCab_DOC_ERP()
        Dim mySql As String
        Dim strSSCC As String = String.Empty
        Dim tipodoc As String = LabelDocumento.Text

        ' Reads every received pallet code for the entry number, using the shared connection
        ' fields.
        mySql = "select * from USR_SolreTor2_View_GetSSCC_Entrada_Rececionados where intM2001NumDocumentoInterno=@NumEntrada"
        ' The shared connection is opened only when closed, so an already open one is reused.
        If con.State = ConnectionState.Closed Then
            con.Open()
        Else
        End If
        cmd = New SqlCommand(mySql, con)
        cmd.Parameters.AddWithValue("@NumEntrada", LabelSolretorNumEntrada.Text)
        dr = cmd.ExecuteReader
        ' Each code is updated through its own connection because the shared connection is busy
        ' with this open reader. This method has no Try, so a read failure reaches the caller.
        Do While (dr.Read())

            strSSCC = dr.Item("strM2002SSCC")
            AtualizaAllSSCCRececionados(strSSCC, tipodoc)
        Loop
        dr.Close()
        ' The shared connection is closed on exit, so no caller can expect it to stay open.
        con.Close()

    End Sub

    Private Sub AtualizaAllSSCCRececionados(ByVal sscc As String, ByVal tipodoc As String)
        Try
            Dim ligaBaseDados As New SqlConnection(Class_SolretorGlobais.conecçao)
            ' The update touches every header row carrying this pallet code.
            Dim mySql As String = "Update  USR_Solretor2_M2003_SSCC_Cab set intM2003DocumentoERP=@DocErp," + " strM2003DocumentoERP=@TipoDoc where strM2003IA_00_SSCC=@SSCC"
            If ligaBaseDados.State = ConnectionState.Closed Then
                ligaBaseDados.Open()
            Else
            End If
            Dim myCmd As New SqlCommand(mySql, ligaBaseDados)
            ' If(x, String.Empty) turns a Nothing value into an empty string, because a parameter
            ' with a Nothing value is not sent.
            myCmd.Parameters.AddWithValue("@DocErp", If(numDocErp, String.Empty))
            myCmd.Parameters.AddWithValue("@TipoDoc", If(tipodoc, String.Empty))
            myCmd.Parameters.AddWithValue("@SSCC", If(sscc, String.Empty))
            Dim rowAffect As Integer = myCmd.ExecuteNonQuery
        Catch ex As Exception
            ' An error is shown and only this code is skipped; the caller's loop goes on to the
            ' next code.
            MsgBox("Error: " + ex.Message)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' One handler serves both buttons, so it fires twice per switch, and the state it leaves
    ''' always matches whether "sim" is checked.
    ''' </summary>
    Private Sub RadioButton1_sim_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1_sim.CheckedChanged, RadioButton1_nao.CheckedChanged
        If RadioButton1_sim.Checked = True Then
            Parametro1 = "SIM"
            GroupBoxP1.BackColor = Color.Transparent
        Else
            Parametro1 = "NÃO"
            GroupBoxP1.BackColor = Color.Gold
        End If

    End Sub


    ''' <summary>
    ''' Question 2 has four answers, each with its own handler. Only the handler of the newly
    ''' checked button acts, because the one being unchecked fails its Checked test.
    ''' </summary>
    Private Sub RadioButton2_sim_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2_sim.CheckedChanged
        If RadioButton2_sim.Checked = True Then
            Parametro2 = "SIM"
            GroupBoxP2.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub RadioButton2_nao1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2_nao1.CheckedChanged
        If RadioButton2_nao1.Checked = True Then
            Parametro2 = "NÃO1"
            GroupBoxP2.BackColor = Color.Gold
        End If
    End Sub

    Private Sub RadioButton2_nao2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2_nao2.CheckedChanged
        If RadioButton2_nao2.Checked = True Then
            Parametro2 = "NÃO2"
            GroupBoxP2.BackColor = Color.Gold
        End If
    End Sub

    ''' <summary>
    ''' A "not applicable" answer is shown in Snow, unlike the transparent "SIM" and gold "NÃO"
    ''' colours.
    ''' </summary>
    Private Sub RadioButton2_na_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2_na.CheckedChanged
        If RadioButton2_na.Checked = True Then
            Parametro2 = "NA"
            GroupBoxP2.BackColor = Color.Snow
        End If
    End Sub

    Private Sub RadioButton3_sim_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3_sim.CheckedChanged
        If RadioButton3_sim.Checked = True Then
            Parametro3 = "SIM"
            GroupBoxP3.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub RadioButton3_nao_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3_nao.CheckedChanged
        If RadioButton3_nao.Checked = True Then
            Parametro3 = "NÃO"
            GroupBoxP3.BackColor = Color.Gold
        End If
    End Sub

    Private Sub RadioButton4_sim_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4_sim.CheckedChanged
        If RadioButton4_sim.Checked = True Then
            Parametro4 = "SIM"
            GroupBoxP4.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub RadioButton4_nao_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4_nao.CheckedChanged
        If RadioButton4_nao.Checked = True Then
            Parametro4 = "NÃO"
            GroupBoxP4.BackColor = Color.Gold
        End If
    End Sub

    Private Sub RadioButton4_na_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4_na.CheckedChanged
        If RadioButton4_na.Checked = True Then
            Parametro4 = "NA"
            GroupBoxP4.BackColor = Color.Snow
        End If
    End Sub

    Private Sub RadioButton5_sim_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5_sim.CheckedChanged
        If RadioButton5_sim.Checked = True Then
            Parametro5 = "SIM"
            GroupBoxP5.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub RadioButton5_nao_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5_nao.CheckedChanged
        If RadioButton5_nao.Checked = True Then
            Parametro5 = "NÃO"
            GroupBoxP5.BackColor = Color.Gold
        End If
    End Sub

    ''' <summary>
    ''' For question 5, "NA" sets Transparent rather than the Snow used for "NA" in questions 2 and
    ''' 4.
    ''' </summary>
    Private Sub RadioButton5_na_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5_na.CheckedChanged
        If RadioButton5_na.Checked = True Then
            Parametro5 = "NA"
            GroupBoxP5.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Question 6 offers only SIM and NÃO.
    ''' </summary>
    Private Sub RadioButton6_sim_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6_sim.CheckedChanged
        If RadioButton6_sim.Checked = True Then
            Parametro6 = "SIM"
            GroupBoxP6.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub RadioButton6_nao_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6_nao.CheckedChanged
        If RadioButton6_nao.Checked = True Then
            Parametro6 = "NÃO"
            GroupBoxP6.BackColor = Color.Gold
        End If
    End Sub

    ''' <summary>
    ''' Each tick prints at most one label. A quantity that cannot be converted falls back to 1.
    ''' </summary>
    Private Sub TimerEtiquetasMultiplas_Tick(sender As Object, e As EventArgs) Handles TimerEtiquetasMultiplas.Tick
        Try
            QtdEtiq = TextBoQtdEtiq.Text
        Catch ex As Exception
            QtdEtiq = 1
        End Try

        ' With a quantity of 3, ticks print labels while the counter is 0, 1 and 2. On the third
        ' tick the counter reaches 3, and the check below fires in that same tick.
        If EtiquetaNumero < QtdEtiq Then
            CriaEtiqueta()
            EtiquetaNumero = EtiquetaNumero + 1
        End If

        ' A quantity of 0 stops the timer on the first tick without printing. Resetting the
        ' counter lets the next batch start from zero.
        If EtiquetaNumero = QtdEtiq Then
            EtiquetaNumero = 0
            TimerEtiquetasMultiplas.Enabled = False
            ListaSsccRecepcionados()
        End If
    End Sub

    ''' <summary>
    ''' With the keyboard off, a click resets the quantity to "1".
    ''' </summary>
    Private Sub TextBoQtdEtiq_Click(sender As Object, e As EventArgs) Handles TextBoQtdEtiq.Click
        If Class_SolretorGlobais.Teclado = True Then
            Dim frmTeclado As New FormSolretor2Keyboard
            frmTeclado.ShowDialog()
        Else
            TextBoQtdEtiq.Text = "1"
        End If
    End Sub

    Private Sub DateTimePickerSolretorDataValidade_DropDown(sender As Object, e As EventArgs) Handles DateTimePickerSolretorDataValidade.DropDown
        Dim IdValidade As String = String.Empty
        Dim ligaBaseDados As New SqlConnection(Class_SolretorGlobais.conecçao)
        ligaBaseDados.Open()
        Dim commandoBaseDados As New SqlCommand("select dtmM2005DataValidadeMax from USR_Solretor2_M2005_Lotes where strM2005Lote =@Lote", ligaBaseDados)
        commandoBaseDados.Parameters.AddWithValue("@Lote", TextBoxSolretorLoteFor.Text)
        Dim leitor As SqlDataReader = commandoBaseDados.ExecuteReader
        ' With no row for the lot, reading the column throws, the error is swallowed, and
        ' IdValidade stays empty.
        leitor.Read()
        Try
            IdValidade = leitor.Item("dtmM2005DataValidadeMax")
        Catch ex As Exception

        End Try

        leitor.Close()

        ' An unknown lot leaves the date editable and set to now. A known lot fixes the date to
        ' the lot's maximum validity and locks the picker.
        If IdValidade = "" Then
            DateTimePickerSolretorDataValidade.Value = Now
            DateTimePickerSolretorDataValidade.Enabled = True

        Else
            ' The date text is converted back to a DateTime by Visual Basic's implicit conversion.
            DateTimePickerSolretorDataValidade.Value = IdValidade
            DateTimePickerSolretorDataValidade.Enabled = False
        End If
    End Sub

    Private Sub TextBoxSolretorLoteFor_Click(sender As Object, e As EventArgs) Handles TextBoxSolretorLoteFor.Click
        ' Clicking the lot field unlocks the picker; the next dropdown locks it again if the lot
        ' has a stored date.
        DateTimePickerSolretorDataValidade.Enabled = True
    End Sub

    Private Sub cbSerie_DropDown(sender As System.Object, e As System.EventArgs) Handles cbSerie.DropDown

        Dim mySql As String
        mySql = "select * from USR_SOLRETOR2PRI_View_SerieCompras"
        cbSerie.Items.Clear()
        Try
            ' Filling is delegated to objTriagem with the query text, and any error is ignored,
            ' leaving the list cleared.
            objTriagem.CarregarComboBoxSeries(mySql, cbSerie, "")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ComboBoxSolretorTiposDocumento_DropDown(sender As System.Object, e As System.EventArgs) Handles ComboBoxSolretorTiposDocumento.DropDown
        Dim mySql As String
        mySql = "select * from USR_Solretor2PRI_View_DocumentosCompra"
        objEnt.CarregaListaDocumentos(ComboBoxSolretorTiposDocumento, mySql)

    End Sub

    Private Sub ComboBoxSolretorTiposDocumento_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBoxSolretorTiposDocumento.SelectionChangeCommitted

        Dim descricaoTipoDoc As String = Nothing
        ' The list holds descriptions, so the document code is looked up from the view by matching
        ' the description.
        descricaoTipoDoc = ComboBoxSolretorTiposDocumento.SelectedItem

        If con.State = ConnectionState.Closed Then
            con.Open()
        Else
        End If

        cmd = New SqlCommand("select Documento from USR_Solretor2PRI_View_DocumentosCompra where Descricao=@Descricao ", con)
        cmd.Parameters.AddWithValue("@Descricao", If(descricaoTipoDoc, String.Empty))
        dr = cmd.ExecuteReader
        ' The first matching row supplies the code. Unlike GetIdDocumento, this read has no Try,
        ' so an exception from it reaches the event.
        dr.Read()

        LabelDocumento.Text = dr.Item("Documento")
        dr.Close()
        con.Close()

    End Sub
    ''' <summary>
    ''' Same lookup as the selection handler, for a description passed in. An error while reading
    ''' the code is swallowed and leaves LabelDocumento unchanged.
    ''' </summary>
    Private Sub GetIdDocumento(ByVal doc As String)
        Dim myDescf As String = doc

        If con.State = ConnectionState.Closed Then
            con.Open()
        Else
        End If
        cmd = New SqlCommand("select Documento from USR_Solretor2PRI_View_DocumentosCompra where Descricao=@Descricao ", con)
        cmd.Parameters.AddWithValue("@Descricao", If(myDescf, String.Empty))
        Dim Drd As SqlDataReader = cmd.ExecuteReader
        Drd.Read()
        Try
            LabelDocumento.Text = Drd.Item("Documento")
        Catch ex As Exception

        End Try

        Drd.Close()
        con.Close()
    End Sub
    Private Sub TextBoxSolretorQtdSSCC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxSolretorQtdSSCC.KeyPress
        Dim x As Short
        ' The key is turned into its character code and passed to SoNumeros. A result of 0 marks
        ' the key handled, so the character never reaches the text box.
        x = Asc(e.KeyChar)
        x = SoNumeros(x)
        If x = 0 Then e.Handled = True
    End Sub


End Class
