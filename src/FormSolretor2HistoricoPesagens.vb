' Records and lists weighings for a pallet, keyed by its SSCC, in the table
' USR_Solretor2_HistoricoPesagem. Entering an SSCC of at least 18 characters loads that pallet's
' history into the grid. Saving inserts a weight stamped with the current time and user, then
' reloads the grid for the same SSCC and empties the weight box. The load and the save share one
' connection field: each opens it if closed and closes it when finished, and each replaces the
' command field.
Imports System.Data.SqlClient


Public Class FormSolretor2HistoricoPesagens
    Private con As New SqlConnection(Class_SolretorGlobais.conecçao)
    Private cmd As SqlCommand
    Private dr As SqlDataReader


    Private Sub tbSSCCPalete_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSSCCPalete.TextChanged
        ' Shorter text is ignored, so nothing is queried until the SSCC reaches 18 characters.
        ' From then on, every further change runs the query again.
        If Len(tbSSCCPalete.Text) < 18 Then
            Exit Sub
        End If
        GetHistorico(tbSSCCPalete.Text)

    End Sub

    Private Sub GetHistorico(ByVal SSCC_Cab As String)

        Dim Data As String
        Dim PesoId As String
        Dim User As String
        Dim Peso As String

        ' Clearing the columns also removes the previous rows, so each call redraws the grid from
        ' scratch.
        dgvHistorico.Columns.Clear()
        dgvHistorico.Columns.Add("PesoId", "ID")
        dgvHistorico.Columns.Add("strUser", "User")
        dgvHistorico.Columns.Add("Peso", "Peso")
        dgvHistorico.Columns.Add("DataPesagem", "Data Pesagem")
        dgvHistorico.Columns("PesoId").Width = 60
        dgvHistorico.Columns("strUser").Width = 180
        dgvHistorico.Columns("Peso").Width = 80
        dgvHistorico.Columns("DataPesagem").Width = 170

        Dim sql As String = "select * from USR_Solretor2_HistoricoPesagem where strIA_00_SSCC=@SSCC"
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@SSCC", SSCC_Cab)
        dr = cmd.ExecuteReader()
        Do While dr.Read = True

            PesoId = dr("PesoId")

            ' If reading strUser throws, the error is swallowed and the row is still added.
            Try
                User = dr("strUser")
            Catch ex As Exception
            End Try

            Peso = dr("Peso")
            Data = dr("DataPesagem")
            dgvHistorico.Rows.Add(PesoId, User, Peso, Data)
            dgvHistorico.Rows(dgvHistorico.Rows.Count - 2).ReadOnly = True
        Loop

        dr.Close()
        con.Close()

    End Sub

    Private Sub btGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGuardar.Click

        ' Both boxes must be filled. Because Or evaluates both sides, each box is checked.
        If tbSSCCPalete.Text = "" Or tbPeso.Text = "" Then
            Exit Sub
        End If
        ' The timestamp is a month-first string taken at save time, not the time shown in tbData.
        Dim Data As String = Format(Now(), "MM-dd-yyyy HH:mm:ss")
        'Sql Insert
        Dim intResults As Integer = 0
        Dim strSql As String = "insert into USR_Solretor2_HistoricoPesagem (strIA_00_SSCC, Peso, DataPesagem, strUser) values(@SSCC, @Peso, @DataPesagem, @User)"


        If con.State = ConnectionState.Closed Then
            con.Open()
        End If

        cmd = New SqlCommand(strSql, con)
        cmd.Parameters.AddWithValue("@SSCC", tbSSCCPalete.Text)
        ' Convert.ToDecimal throws on text that is not a number. The value is rounded to five
        ' decimals, so 12.3456789 becomes 12.34568.
        cmd.Parameters.AddWithValue("@Peso", Class_SolretorGlobais.DoubleToQuery(CStr(Math.Round(Convert.ToDecimal(tbPeso.Text), 5))))
        cmd.Parameters.AddWithValue("@DataPesagem", Data)
        cmd.Parameters.AddWithValue("@User", Class_SolretorGlobais.GlobalUtilizadorNome)
        intResults = cmd.ExecuteNonQuery()
        con.Close()
        'insert  feito, add to dtgrid e limpa 
        If intResults = 1 Then
            GetHistorico(tbSSCCPalete.Text)
            LimpaDados()
        End If

    End Sub

    Private Sub LimpaDados()
        tbPeso.Text = ""

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub FormSolretor2HistoricoPesagens_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tbData.Text = Now()
    End Sub

    ''' <summary>
    ''' Both text boxes share this handler. It opens the on-screen keyboard as a modal dialog only
    ''' when the global Teclado flag is set.
    ''' </summary>
    Private Sub tbPeso_MouseClick(sender As Object, e As MouseEventArgs) Handles tbPeso.MouseClick, tbSSCCPalete.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim KeyBoord As New FormSolretor2Keyboard
            KeyBoord.ShowDialog()
        Else

        End If


    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        tbPeso.Text = ""
        ' The emptied SSCC fires TextChanged, but its length is under 18, so no query runs.
        tbSSCCPalete.Text = ""
        dgvHistorico.Rows.Clear()
    End Sub

    Private Sub tbPeso_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbPeso.KeyPress
        Dim retorno As Int16
        retorno = Asc(e.KeyChar)
        ' Any key whose code SoNumeros maps to 0 is suppressed.
        retorno = SoNumeros(retorno)
        If (retorno = 0) Then
            e.Handled = True
        End If
    End Sub
End Class
