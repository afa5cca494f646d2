' Signs a user in and keeps the shared connection and configuration settings in step with what the
' form shows. On load, stored registry settings are copied into the shared globals and then into
' the fields. Choosing a server reloads the database list from the logs table. A login stores the
' typed server and database in the globals, checks the credentials against the users table, and
' writes the field values back to the registry. It then copies the user's identity and flags into
' the globals for later forms to read. After that, the main form is either shown or this form is
' closed, depending on SapActivo.
Imports System.Data.SqlClient
Imports System.Deployment.Application

Public Class FormSolretor0Login


    ''' <summary>
    ''' Returns True only when a user row matches and every step through the log insert finishes. It
    ''' returns False when no row matches or when anything inside the Try throws. The SQL type is
    ''' set before actualizaConecao runs, while database, server and user are assigned to the
    ''' globals afterwards, before conecçaolog is read.
    ''' </summary>
    Public Function ValidaLogin() As Boolean
        Class_SolretorGlobais.TipoSQL = ComboBoxTipoSQL.Text
        Call Class_SolretorGlobais.actualizaConecao()
        Dim username As String = UsernameTextBox.Text()
        Dim password As String = PasswordTextBox.Text()
        Class_SolretorGlobais.BDados = ComboBoxSolretorBd.Text
        Dim servidor As String = ComboBoxRstsERVIDOR.Text
        Class_SolretorGlobais.Server = servidor
        Class_SolretorGlobais.GlobalUtilizador = username

        ' This call sits outside the Try, so an exception here is not caught by the handler below
        ' and escapes the method.
        Obj_EnviaEmails.CarregaDestinatariosMail()

        Try

            Dim conn As New SqlConnection
            conn.ConnectionString = Class_SolretorGlobais.conecçaolog
            conn.Open()

            Dim SqlQuery As New SqlCommand

            SqlQuery.Connection = conn
            ' Login and password must both match in a single query, with the typed values bound as
            ' parameters rather than joined into the SQL text.
            SqlQuery.CommandText = "select * from USR_SOLRETOR2_T1001Utilizadores where StrT1001Login=@login and StrT1001password=@password"
            SqlQuery.Parameters.AddWithValue("@login", username)
            SqlQuery.Parameters.AddWithValue("@password", password)
            Dim reader As SqlDataReader = SqlQuery.ExecuteReader()

            ' Any row counts as success. If several rows share a login and password, only the
            ' first one read below supplies the user's data.
            If Not reader.HasRows Then
                MsgBox("Utilizador ou password erradas", MsgBoxStyle.Critical, "Falha na autenticação")
                Return False
            End If

            ' Abre as Bases de dados
            Dim ObjregisTRY As New Obj_SolretorRegistry
            ' The field values are written to the registry only after the credentials match, so a
            ' failed attempt leaves the stored settings unchanged.
            ObjregisTRY.ActualizaBase(ComboBoxRstsERVIDOR.Text, ComboBoxSolretorBd.Text, ComboBoxSolretorExercício.Text, ComboBoxSolretorSessao.Text, ComboBoxSolretorSistema.Text, ComboBoxSolretorSqlUser.Text, TextBoxSolretorSqlPass.Text, TextBoxSolretorRegCodipor.Text, TextBoxSolretorPaisEan.Text, "ScreenSistema", ComboBoxSolretorEtiUser.Text, TextBoxSolretorEtiPass.Text, TextBoxPrint.Text, Class_SolretorGlobais.Teclado)

            'Informação do login Efectuado com Sucesso
            reader.Read()
            ' This overwrites the typed name stored at the start with the login as stored in the
            ' table.
            Class_SolretorGlobais.GlobalUtilizador = CStr(reader("StrT1001Login"))
            Class_SolretorGlobais.GlobalUtilizadorNome = CStr(reader("StrT1001Utilizador"))
            Class_SolretorGlobais.GlobalIDUtilizador = CInt(reader("IntT1001IDUtilizador"))

            Class_SolretorGlobais.GlobalIdPerfil = CInt(reader("IntT1001IDPerfil"))
            ' This updates the default instance of the main form, which the callers show after a
            ' True result.
            FormSolretor0Principal.LabelSolretorUtilizador.Text = CStr(reader("StrT1001Utilizador"))
            'parametros por omissão do utilizador
            Try
                Class_SolretorGlobais.GlobalSuperUtilizador = CBool(reader("Bln1001SuperUtilizador"))
            Catch ex As Exception
                Class_SolretorGlobais.GlobalSuperUtilizador = False
            End Try
            Try
                Class_SolretorGlobais.GlobalAdministrador = CBool(reader("Bln1001Administrador"))
            Catch ex As Exception
                Class_SolretorGlobais.GlobalAdministrador = False
            End Try
            Try
                Class_SolretorGlobais.GlobalUtilizadorFormulas = CBool(reader("Bln1001Formulas"))
            Catch ex As Exception
                Class_SolretorGlobais.GlobalUtilizadorFormulas = False
            End Try
            Try
                FormSolretor0Principal.LabelSolretorNomeApp.Text = "Versão " & CStr(ApplicationDeployment.CurrentDeployment.CurrentVersion.Major) & "." & CStr(ApplicationDeployment.CurrentDeployment.CurrentVersion.Minor) & "." & CStr(ApplicationDeployment.CurrentDeployment.CurrentVersion.Build) & "." & CStr(ApplicationDeployment.CurrentDeployment.CurrentVersion.MinorRevision) & " - Licenciado a " & Class_SolretorGlobais.NomeEmpresa
            Catch ex As Exception
            End Try
            ' The result is not used. An exception thrown here reaches the outer Catch, so the
            ' method returns False even though the user globals are already filled.
            Dim resultado As Integer = Class_SolretorGlobais.InsereNoLog(True, "LOGIN", False)
            Return True

        Catch ex As Exception
            ' Message, source and stack trace are shown together in a single box.
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
            Exit Try
        End Try
        ' Reached only after an exception; the function then ends with the default value False.
        Call Class_SolretorGlobais.acturalizaconecçao()
    End Function

    ''' <summary>
    ''' If SapActivo is False, a successful login sets the default printer and shows the main form
    ''' while this form stays open. Otherwise a success only closes this form.
    ''' </summary>
    Private Sub OK_Click( _
    ByVal sender As Object, _
    ByVal e As System.EventArgs) _
    Handles Botao_Login_OK.Click

        If Not Class_SolretorGlobais.SapActivo Then
            Dim loginSuccess As Boolean = ValidaLogin()
            If loginSuccess Then
                Class_SolretorGlobais.SetDefaultPrinter(Class_SolretorGlobais.Impressora)
                FormSolretor0Principal.Show()
            End If
        Else
            Dim loginSuccess As Boolean = ValidaLogin()
            If loginSuccess Then
                Me.Close()
            End If


        End If
    End Sub
    ' o botão cancelar fecha o formulário
    Private Sub Cancel_Click( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles Botao_Login_Cancel.Click



        ' Closes the form only when SapActivo is False; otherwise the click has no effect.
        If Not Class_SolretorGlobais.SapActivo Then
            Me.Close()
        Else

        End If
    End Sub

    Private Sub FormSolretor0Login_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
    End Sub

    ''' <summary>
    ''' Runs each time the form is shown. It shows whichever keyboard button matches Teclado, fills
    ''' in the machine name, and fills the server and database labels only if the registry entry
    ''' exists.
    ''' </summary>
    Private Sub LoginForm1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If Class_SolretorGlobais.Teclado = True Then

            Botao_Login_TecladoToutchOn.Visible = True
            Botao_TecladoToutchOff.Visible = False
        Else
            Botao_Login_TecladoToutchOn.Visible = False
            Botao_TecladoToutchOff.Visible = True
        End If
        Dim computerName As String = Environment.MachineName
        Dim userName As String = Environment.UserName
        LabelRSTPC.Text = computerName
        Dim ObjRegistry As New Obj_SolretorRegistry
        Dim regOk As Boolean
        ObjRegistry.Verifica(regOk)
        If regOk = True Then
            LabelSolretorBD.Text = Class_SolretorGlobais.BDados
            LabelSolretorServer.Text = Class_SolretorGlobais.Server
        End If
        ' Resets the window to a fixed size every time the form is shown.
        Me.Size = New System.Drawing.Size(681, 315)
    End Sub

    ''' <summary>
    ''' Refreshes the connection and the two labels, then sets Teclado to True. It does not swap the
    ''' keyboard buttons or write the registry as the toggle handlers do.
    ''' </summary>
    Sub PreencheComboboxServidores()
        Class_SolretorGlobais.actualizaConecao()
        LabelSolretorBD.Text = Class_SolretorGlobais.BDados
        LabelSolretorServer.Text = Class_SolretorGlobais.Server

        Class_SolretorGlobais.Teclado = True
    End Sub

    ''' <summary>
    ''' Fills the database combo with the distinct database names recorded in the logs table, each
    ''' in upper case.
    ''' </summary>
    Sub preenchecomboboxbd()
        Class_SolretorGlobais.actualizaConecao()
        Dim conn As New SqlConnection
        Try
            conn.ConnectionString = Class_SolretorGlobais.conecçaolog
            conn.Open()
            Dim SqlQueryLog As New SqlCommand
            SqlQueryLog.Connection = conn
            SqlQueryLog.CommandText = "SELECT distinct StrT1000bd FROM USR_SOLRETOR2_T000_Logs ORDER BY StrT1000bd"
            Dim iReader As SqlDataReader = SqlQueryLog.ExecuteReader
            ' The list is cleared only after the query succeeds, so if an error occurs the
            ' previous items stay in place.
            ComboBoxSolretorBd.Items.Clear()
            If Not iReader.HasRows Then
                MsgBox("Nenhuma entrada nos logs...", MsgBoxStyle.Critical, "Impossível propor servidores...")
            Else
                While iReader.Read()
                    ' BDados is overwritten on every row and ends up holding the last name in sort
                    ' order, in its original case. For example, rows "alfa" and "beta" leave
                    ' BDados as "beta" and add the items "ALFA" and "BETA".
                    Class_SolretorGlobais.BDados = CStr(iReader("Strt1000bd"))

                    ComboBoxSolretorBd.Items.Add(UCase(Class_SolretorGlobais.BDados))
                End While
            End If
            iReader.Close()
            conn.Close()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try

        ' The labels are refreshed even after an error, showing whatever BDados and Server
        ' currently hold.
        LabelSolretorBD.Text = Class_SolretorGlobais.BDados
        LabelSolretorServer.Text = Class_SolretorGlobais.Server

    End Sub

    ''' <summary>
    ''' Copies the global settings into the setup fields, then sets the labels from the field text.
    ''' The globals must already be loaded, as Load does through LerRegistry.
    ''' </summary>
    Private Sub atualizaCombobox()
        TextBoxSolretorPaisEan.Text = Class_SolretorGlobais.CodPaisEAN
        TextBoxSolretorRegCodipor.Text = Class_SolretorGlobais.CodRegCodipor
        TextBoxSolretorSqlPass.Text = Class_SolretorGlobais.Pass
        ComboBoxSolretorSqlUser.Text = Class_SolretorGlobais.usersql
        ComboBoxSolretorSistema.Text = Class_SolretorGlobais.Sistema
        ComboBoxSolretorSessao.Text = Class_SolretorGlobais.secçao
        ComboBoxRstsERVIDOR.Text = Class_SolretorGlobais.Server

        ComboBoxSolretorExercício.Text = Class_SolretorGlobais.BdSolretor
        ComboBoxSolretorBd.Text = Class_SolretorGlobais.BDados
        ComboBoxSolretorEtiUser.Text = Class_SolretorGlobais.GlobalUtilizadoreticadata
        TextBoxSolretorEtiPass.Text = Class_SolretorGlobais.GlobalPassEticadata

        LabelSolretorBD.Text = ComboBoxSolretorBd.Text
        LabelSolretorExercicio.Text = ComboBoxSolretorExercício.Text
        LabelSolretorServer.Text = ComboBoxRstsERVIDOR.Text
        LabelSolretorSessao.Text = ComboBoxSolretorSessao.Text

        TextBoxPrint.Text = Class_SolretorGlobais.Impressora

    End Sub

    ''' <summary>
    ''' If no registry entry exists, the form keeps the demo licence label and asks for the
    ''' administrator. Otherwise it loads the settings and licence name into the globals and the
    ''' fields.
    ''' </summary>
    Private Sub FormSolretor0Login_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'leio as configs ou coloco um default
        Dim ObjRegistro As New Obj_SolretorRegistry

        Dim Existe As Boolean = False



        ObjRegistro.Verifica(Existe)

        If Existe = False Then
            LabelSolretorLicençaNome.Text = "Demonstrativo"
            MsgBox("  ......  Necessita Preencher os Dados do Servidor ......   " _
                   & vbCrLf & vbCrLf _
                   & "     ...»»» Chame o Administrador de Sistema! «««... " _
                   , vbExclamation _
                   , "Impossivel Propor Servidores...")
        Else
            Class_SolretorGlobais.LerRegistry()
            Call lerLicença()

            atualizaCombobox()
            LabelSolretorBD.Text = Class_SolretorGlobais.BDados
            LabelSolretorServer.Text = Class_SolretorGlobais.Server
        End If
        ' Runs whether or not the registry entry was found.
        Class_SolretorGlobais.actualizaConecao()
    End Sub

    ''' <summary>
    ''' Reads the "Empresa" registry value into NomeEmpresa, which ValidaLogin later adds to the
    ''' version label. The variable starts as an empty string before Consulta fills it.
    ''' </summary>
    Private Sub lerLicença()
        Dim licença As Obj_SolretorRegistry = New Obj_SolretorRegistry
        Dim NomeEm As String = String.Empty
        licença.Consulta("Empresa", NomeEm)
        Class_SolretorGlobais.NomeEmpresa = NomeEm
        LabelSolretorLicençaNome.Text = NomeEm
    End Sub

    ''' <summary>
    ''' When Teclado is on, the on-screen keyboard opens as a modal dialog, and this handler waits
    ''' until it is closed.
    ''' </summary>
    Private Sub UsernameTextBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UsernameTextBox.MouseClick
        If Class_SolretorGlobais.Teclado Then
            Dim MyKey As New FormSolretor2Keyboard
            MyKey.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Enter follows the same path as OK_Click. The key press itself is not marked as handled.
    ''' </summary>
    Private Sub PasswordTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PasswordTextBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Not Class_SolretorGlobais.SapActivo Then
                Dim loginSuccess As Boolean = ValidaLogin()
                If loginSuccess Then
                    Class_SolretorGlobais.SetDefaultPrinter(Class_SolretorGlobais.Impressora)
                    FormSolretor0Principal.Show()
                End If
            Else
                Dim loginSuccess As Boolean = ValidaLogin()
                If loginSuccess Then
                    Me.Close()
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the server and database labels before opening the keyboard.
    ''' </summary>
    Private Sub PasswordTextBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PasswordTextBox.MouseClick
        LabelSolretorBD.Text = Class_SolretorGlobais.BDados
        LabelSolretorServer.Text = Class_SolretorGlobais.Server
        If Class_SolretorGlobais.Teclado = True Then

            Dim MyKey As New FormSolretor2Keyboard
            MyKey.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Turns the on-screen keyboard off and swaps the buttons. CStr of the Boolean saves the text
    ''' "False" under "ToutchScreen".
    ''' </summary>
    Private Sub TecladoToutch_Click(sender As Object, e As EventArgs) Handles Botao_Login_TecladoToutchOn.Click
        Class_SolretorGlobais.Teclado = False
        Botao_TecladoToutchOff.Visible = True
        Dim ObjRegistro As New Obj_SolretorRegistry

        ObjRegistro.Actualiza("ToutchScreen", CStr(Class_SolretorGlobais.Teclado))
        Botao_Login_TecladoToutchOn.Visible = False
    End Sub

    ''' <summary>
    ''' Nothing in this class makes Panel1 visible again after this.
    ''' </summary>
    Private Sub Panel1_DoubleClick(sender As Object, e As EventArgs) Handles Panel1.DoubleClick
        Panel1.Visible = False
    End Sub

    Private Sub ComboBoxRstsERVIDOR_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxRstsERVIDOR.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim MyKey As New FormSolretor2Keyboard
            MyKey.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Stores the chosen server, then reruns preenchecomboboxbd. Because that routine leaves BDados
    ''' holding the last listed name, the database combo then shows that name in its stored case,
    ''' not the upper case used for the list items.
    ''' </summary>
    Private Sub ComboBoxRstsERVIDOR_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBoxRstsERVIDOR.SelectedValueChanged
        Class_SolretorGlobais.Server = ComboBoxRstsERVIDOR.Text
        LabelSolretorBD.Text = Class_SolretorGlobais.BDados
        LabelSolretorServer.Text = Class_SolretorGlobais.Server
        preenchecomboboxbd()
        ComboBoxSolretorBd.Text = Class_SolretorGlobais.BDados
        ComboBoxRstsERVIDOR.Text = Class_SolretorGlobais.Server
    End Sub

    Private Sub ComboBoxSolretorBd_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxSolretorBd.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim MyKey As New FormSolretor2Keyboard
            MyKey.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Keeps BDados matching the database combo so that ValidaLogin and the labels use the selected
    ''' name.
    ''' </summary>
    Private Sub ComboBoxSolretorBd_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBoxSolretorBd.SelectedValueChanged
        Class_SolretorGlobais.BDados = ComboBoxSolretorBd.Text
        LabelSolretorBD.Text = Class_SolretorGlobais.BDados
        LabelSolretorServer.Text = Class_SolretorGlobais.Server
    End Sub

    Private Sub TextBoxSolretorEtiPass_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorEtiPass.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim MyKey As New FormSolretor2Keyboard
            MyKey.ShowDialog()
        End If
    End Sub

    Private Sub TextBoxSolretorPaisEan_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorPaisEan.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim MyKey As New FormSolretor2Keyboard
            MyKey.ShowDialog()
        End If
    End Sub


    ''' <summary>
    ''' One handler serves both the printer field and the Codipor field.
    ''' </summary>
    Private Sub TextBoxSolretorRegCodipor_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles _
        TextBoxPrint.MouseClick, TextBoxSolretorRegCodipor.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim MyKey As New FormSolretor2Keyboard
            MyKey.ShowDialog()
        End If
    End Sub

    Private Sub TextBoxSolretorSqlPass_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorSqlPass.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim MyKey As New FormSolretor2Keyboard
            MyKey.ShowDialog()
        End If
    End Sub

    Private Sub ComboBoxSolretorEtiUser_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxSolretorEtiUser.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim MyKey As New FormSolretor2Keyboard
            MyKey.ShowDialog()
        End If
    End Sub


    Private Sub ComboBoxSolretorExercício_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxSolretorExercício.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim MyKey As New FormSolretor2Keyboard
            MyKey.ShowDialog()
        End If
    End Sub

    Private Sub ComboBoxSolretorSessao_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxSolretorSessao.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim MyKey As New FormSolretor2Keyboard
            MyKey.ShowDialog()
        End If
    End Sub

    Private Sub ComboBoxSolretorSistema_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxSolretorSistema.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim MyKey As New FormSolretor2Keyboard
            MyKey.ShowDialog()
        End If
    End Sub

    Private Sub ComboBoxSolretorSqlUser_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxSolretorSqlUser.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim MyKey As New FormSolretor2Keyboard
            MyKey.ShowDialog()
        End If
    End Sub


    ''' <summary>
    ''' The setup panel is shown only when the typed text equals the fixed string. Cancelling the
    ''' InputBox returns an empty string, which fails the check and shows the error message.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Botao_Login_SystemSetup.Click
        Dim password As String = String.Empty
        password = InputBox("                  !!! Acesso de Administrador !!!" & vbNewLine & vbNewLine & "          Por Favor Insira a Password de Acesso", "", "")

        If password = "9999" Then
            Panel2.Location = New System.Drawing.Point(0, 12)
            Panel2.Visible = True

        Else
            MsgBox("Password Errada, por Favor Insira uma Password Valida", MsgBoxStyle.Critical)
        End If
    End Sub

    ''' <summary>
    ''' Creates the registry entry with NovaBase if it is missing, and otherwise updates it with
    ''' ActualizaBase. Both take the same field values, then the panel is hidden.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Botao_LoginSystem_Ok.Click
        Dim objR As New Obj_SolretorRegistry
        Dim existe As Boolean
        objR.Verifica(existe)
        If Not existe Then
            objR.NovaBase(ComboBoxRstsERVIDOR.Text, ComboBoxSolretorBd.Text, ComboBoxSolretorExercício.Text, ComboBoxSolretorSessao.Text, ComboBoxSolretorSistema.Text, ComboBoxSolretorSqlUser.Text, TextBoxSolretorSqlPass.Text, TextBoxSolretorRegCodipor.Text, TextBoxSolretorPaisEan.Text, "ScreenSistema", ComboBoxSolretorEtiUser.Text, TextBoxSolretorEtiPass.Text, TextBoxPrint.Text, Class_SolretorGlobais.Teclado)
        Else
            objR.ActualizaBase(ComboBoxRstsERVIDOR.Text, ComboBoxSolretorBd.Text, ComboBoxSolretorExercício.Text, ComboBoxSolretorSessao.Text, ComboBoxSolretorSistema.Text, ComboBoxSolretorSqlUser.Text, TextBoxSolretorSqlPass.Text, TextBoxSolretorRegCodipor.Text, TextBoxSolretorPaisEan.Text, "ScreenSistema", ComboBoxSolretorEtiUser.Text, TextBoxSolretorEtiPass.Text, TextBoxPrint.Text, Class_SolretorGlobais.Teclado)
        End If
        Panel2.Visible = False
    End Sub

    ''' <summary>
    ''' Toggles the server-data panel; each click flips its visibility.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If PanelDadosServidor.Visible = True Then
            PanelDadosServidor.Visible = False
            Return
        End If
        PanelDadosServidor.Visible = True
    End Sub

    ''' <summary>
    ''' The reverse of TecladoToutch_Click: it turns the keyboard on and saves the text "True" under
    ''' "ToutchScreen".
    ''' </summary>
    Private Sub TecladoToutchOff_Click(sender As Object, e As EventArgs) Handles Botao_TecladoToutchOff.Click
        Class_SolretorGlobais.Teclado = True
        Botao_Login_TecladoToutchOn.Visible = True
        Dim ObjRegistro As New Obj_SolretorRegistry

        ObjRegistro.Actualiza("ToutchScreen", CStr(Class_SolretorGlobais.Teclado))
        Botao_TecladoToutchOff.Visible = False
    End Sub


    ''' <summary>
    ''' Hides the setup panel without writing anything to the registry.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Botao_LoginSystem_Cancel.Click
        Panel2.Visible = False
    End Sub

    Private Sub UsernameTextBox_TextChanged(sender As Object, e As EventArgs) Handles UsernameTextBox.TextChanged

    End Sub

End Class
