' Lets the logged user change their own password in the log database's user table. The new
' password must match its confirmation before any database call. The current password is then
' checked by the UPDATE itself rather than by a separate read.
Imports System.Data.SqlClient

''' <summary>
''' Changes the logged user's password (USR_SOLRETOR2_T1001Utilizadores on conecçaolog).
''' </summary>
Public Class FormSolretor1MudaPassword

    Private Sub ButtonSolretorGravar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSolretorGravar.Click
        If TextBoxSolretorNova.Text <> TextBoxSolretorConfirma.Text Then
            MsgBox("A nova palavra passe e a confirmação não são iguais.", MsgBoxStyle.Exclamation, tituloMensagem)
            Exit Sub
        End If
        Try
            Using conn As New SqlConnection(conecçaolog)
                conn.Open()
                ' The row changes only when both GlobalIDUtilizador and the typed current password
                ' match.
                Dim cmd As New SqlCommand("UPDATE USR_SOLRETOR2_T1001Utilizadores SET StrT1001password=@nova WHERE IntT1001IdUtilizador=@id AND StrT1001password=@actual", conn)
                cmd.Parameters.AddWithValue("@nova", TextBoxSolretorNova.Text)
                cmd.Parameters.AddWithValue("@id", GlobalIDUtilizador)
                cmd.Parameters.AddWithValue("@actual", TextBoxSolretorActual.Text)
                ' Zero rows affected means the current password did not match, or no user has that
                ' id; the form stays open.
                If cmd.ExecuteNonQuery() = 0 Then
                    MsgBox("A palavra passe actual está errada.", MsgBoxStyle.Critical, tituloMensagem)
                    Exit Sub
                End If
            End Using
            MsgBox("Palavra passe alterada.", MsgBoxStyle.Information, tituloMensagem)
            Me.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message, MsgBoxStyle.Critical, tituloMensagem)
        End Try
    End Sub

    Private Sub ButtonSolretorCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSolretorCancel.Click
        Me.Close()
    End Sub

    Private Sub TextBox_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TextBoxSolretorActual.MouseClick, TextBoxSolretorNova.MouseClick, TextBoxSolretorConfirma.MouseClick
        ' In touch mode the keyboard opens modally and types into the box just clicked, because
        ' that box holds the focus when the keyboard is created.
        If Teclado Then
            Dim MyKey As New FormSolretor2Keyboard
            MyKey.ShowDialog()
        End If
    End Sub
End Class
