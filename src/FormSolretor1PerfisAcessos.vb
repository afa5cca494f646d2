' Builds a grid of the main window's named submenu items and lets the user tick, per profile
' number, which ones are active. Load fills the grid from the menu strip before it fills the
' profile list. That order matters because setting the profile text fires TextChanged, which reads
' the profile's rows and ticks the grid. Gravar updates each row or inserts it when missing, then
' refreshes the profile list.
Imports System.Data.SqlClient

''' <summary>
''' Edits a profile's rows in USR_SOLRETOR2_T1002AcessosMenus: one row per menu item of the main
''' window, by Name, with its activo flag (what FormSolretor0Principal.ActivaMenu applies).
''' </summary>
Public Class FormSolretor1PerfisAcessos

    Private Sub FormSolretor1PerfisAcessos_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Top-level items are not rows themselves; only what sits in their dropdowns is listed.
        For Each item As ToolStripItem In FormSolretor0Principal.MenuStrip1.Items
            ListaMenus(TryCast(item, ToolStripMenuItem), "")
        Next
        PreenchePerfis()
    End Sub

    ''' <summary>
    ''' Walks the dropdown tree depth-first, with caminho carrying the parent captions without their
    ''' &amp; mnemonics. For example, "&amp;Ficheiro" holding "&amp;Perfis" gives the row "Ficheiro
    ''' &gt; Perfis", and a child of Perfis gets "Ficheiro &gt; Perfis &gt; ...".
    ''' </summary>
    Private Sub ListaMenus(ByVal menu As ToolStripMenuItem, ByVal caminho As String)
        If menu Is Nothing Then Exit Sub
        caminho &= menu.Text.Replace("&", "")
        For Each item As ToolStripItem In menu.DropDownItems
            Dim m As ToolStripMenuItem = TryCast(item, ToolStripMenuItem)
            ' Separators fail the TryCast, and an unnamed item is skipped together with everything
            ' below it, since the recursion sits inside this test.
            If m IsNot Nothing AndAlso m.Name <> "" Then
                ' Column 0 is the key saved as Strt1002NomeMenu; column 2 starts unticked until a
                ' profile is chosen.
                DataGridViewSolretorAcessos.Rows.Add(m.Name, caminho & " > " & m.Text.Replace("&", ""), False)
                ListaMenus(m, caminho & " > ")
            End If
        Next
    End Sub

    Private Sub PreenchePerfis()
        ' The typed text is put back after the list is rebuilt so a refresh keeps the chosen
        ' profile; putting it back raises TextChanged and reloads the ticks.
        Dim actual As String = ComboBoxSolretorIDPerfil.Text
        ComboBoxSolretorIDPerfil.Items.Clear()
        Try
            Using conn As New SqlConnection(conecçaolog)
                conn.Open()
                ' Only profiles that already have rows are offered; a new number can still be
                ' typed, and saving creates its rows.
                Dim cmd As New SqlCommand("SELECT DISTINCT IntT1002IdPerfil FROM USR_SOLRETOR2_T1002AcessosMenus ORDER BY IntT1002IdPerfil", conn)
                Using r As SqlDataReader = cmd.ExecuteReader
                    While r.Read()
                        ComboBoxSolretorIDPerfil.Items.Add(r(0).ToString)
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message, MsgBoxStyle.Critical, tituloMensagem)
        End Try
        ComboBoxSolretorIDPerfil.Text = actual
    End Sub

    Private Sub ComboBoxSolretorIDPerfil_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBoxSolretorIDPerfil.TextChanged
        ' Menu names match without regard to case.
        Dim activos As New Dictionary(Of String, Boolean)(StringComparer.OrdinalIgnoreCase)
        Dim perfil As Integer
        ' Text that is not a number leaves the dictionary empty, so every row ends up unticked.
        If Integer.TryParse(ComboBoxSolretorIDPerfil.Text, perfil) Then
            Try
                Using conn As New SqlConnection(conecçaolog)
                    conn.Open()
                    Dim cmd As New SqlCommand("SELECT Strt1002NomeMenu, BitT1002activo FROM USR_SOLRETOR2_T1002AcessosMenus WHERE IntT1002IdPerfil=@perfil ORDER BY IntT1002Ordem", conn)
                    cmd.Parameters.AddWithValue("@perfil", perfil)
                    Using r As SqlDataReader = cmd.ExecuteReader
                        While r.Read()
                            If Not IsDBNull(r(0)) Then activos(r(0)) = Not IsDBNull(r(1)) AndAlso CBool(r(1))
                        End While
                    End Using
                End Using
            Catch ex As Exception
                MsgBox("Erro: " & ex.Message, MsgBoxStyle.Critical, tituloMensagem)
            End Try
        End If
        For Each row As DataGridViewRow In DataGridViewSolretorAcessos.Rows
            ' Rows with no stored entry, or with a null flag, show unticked.
            row.Cells(2).Value = activos.ContainsKey(row.Cells(0).Value) AndAlso activos(row.Cells(0).Value)
        Next
    End Sub

    Private Sub ButtonSolretorGravar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSolretorGravar.Click
        Dim perfil As Integer
        If Not Integer.TryParse(ComboBoxSolretorIDPerfil.Text, perfil) Then
            MsgBox("Indique o número do perfil.", MsgBoxStyle.Exclamation, tituloMensagem)
            Exit Sub
        End If
        ' Commits a checkbox still being edited so its new value is read below.
        DataGridViewSolretorAcessos.EndEdit()
        Try
            ' Each row is written separately on one connection with no transaction, so rows
            ' written before an error stay written.
            Using conn As New SqlConnection(conecçaolog)
                conn.Open()
                For Each row As DataGridViewRow In DataGridViewSolretorAcessos.Rows
                    Dim cmd As New SqlCommand("UPDATE USR_SOLRETOR2_T1002AcessosMenus SET BitT1002activo=@activo WHERE IntT1002IdPerfil=@perfil AND Strt1002NomeMenu=@nome", conn)
                    cmd.Parameters.AddWithValue("@perfil", perfil)
                    cmd.Parameters.AddWithValue("@nome", row.Cells(0).Value)
                    cmd.Parameters.AddWithValue("@activo", CBool(row.Cells(2).Value))
                    ' No matching row means the profile lacks this menu; it is inserted with its
                    ' grid position as the order, which follows the menu tree.
                    If cmd.ExecuteNonQuery() = 0 Then
                        cmd.CommandText = "INSERT INTO USR_SOLRETOR2_T1002AcessosMenus (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (@perfil, @nome, @activo, @ordem)"
                        cmd.Parameters.AddWithValue("@ordem", row.Index)
                        cmd.ExecuteNonQuery()
                    End If
                Next
            End Using
            ' Refreshing adds a newly created profile number to the list.
            PreenchePerfis()
            MsgBox("Perfil gravado.", MsgBoxStyle.Information, tituloMensagem)
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message, MsgBoxStyle.Critical, tituloMensagem)
        End Try
    End Sub

    Private Sub ButtonSolretorCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSolretorCancel.Click
        Me.Close()
    End Sub
End Class
