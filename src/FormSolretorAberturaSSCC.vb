Imports System.Data.SqlClient

''' <summary>
''' "Abre Palete" of the shipping screens: opens an SSCC (dtmM2003Abertura) so that it is listed
''' among the open SSCCs it can be picked from; "Fecha Palete" clears the date again.
''' </summary>
Public Class FormSolretorAberturaSSCC

    Private Sub ButtonSolretorAbrir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSolretorAbrir.Click
        Try
            Using conn As New SqlConnection(conecçao)
                conn.Open()
                Dim cmd As New SqlCommand("UPDATE USR_Solretor2_M2003_SSCC_Cab SET dtmM2003Abertura = @Agora WHERE strM2003IA_00_SSCC = @SSCC AND bitM2003Eliminado IS NULL AND fltM2003QtdActual > 0", conn)
                cmd.Parameters.AddWithValue("@Agora", Now)
                cmd.Parameters.AddWithValue("@SSCC", TextBoxSolretorSSCC.Text.Trim)
                If cmd.ExecuteNonQuery() = 0 Then
                    MsgBox("SSCC inexistente, eliminado ou sem stock.", MsgBoxStyle.Exclamation, tituloMensagem)
                    Exit Sub
                End If
                InsereNoLog(True, cmd.CommandText & " " & TextBoxSolretorSSCC.Text, False)
            End Using
            TextBoxSolretorSSCC.Text = ""
            Me.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message, MsgBoxStyle.Critical, tituloMensagem)
        End Try
    End Sub

    Private Sub TextBoxSolretorSSCC_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TextBoxSolretorSSCC.MouseClick
        If Teclado Then
            Dim MyKey As New FormSolretor2Keyboard
            MyKey.ShowDialog()
        End If
    End Sub
End Class
