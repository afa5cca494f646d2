' Main MDI window of the application, shown after login. Its Shown handler reads the logged-in
' profile's menu permissions from the database and applies each row through PercorreMenus, which
' enables or disables every matching menu item and the toolbar button named in that item's Tag.
' Its handlers open child forms inside the MDI area, let the user pick the default Windows printer
' through a modal button list, and keep the clock and session labels current. The ExisteLembretes
' field is shared by verificaQtdLembretes and the reminders timer, so the reminders window opens
' only when pending reminders newly appear. Load runs before Shown, so anything Load reads from
' the menus still has its design-time state.
Imports System.Management
Imports System.Data.SqlClient

Public Class FormSolretor0Principal
    ''' <summary>
    ''' Written only by verificaQtdLembretes: True when the last check read a reminder row, and
    ''' False when it read none or failed. The reminders timer compares it before and after each
    ''' check.
    ''' </summary>
    Dim ExisteLembretes As Boolean

#Region "FuncoesPublicas"

#Region "Percorre Menus e Activa/Desativa menus"

    ''' <summary>
    ''' Walks MenuStrip1 from the top items down through four nested levels of DropDownItems. Every
    ''' item whose Name equals menuname gets Enabled set to activo, and the toolbar item named by
    ''' its Tag gets the same state. The walk goes on after a match, so items sharing a name are all
    ''' updated.
    ''' </summary>
    Public Function PercorreMenus(ByVal menuname As String, ByVal activo As Boolean) As Boolean

        Dim tagbotao As String
        ' havera botao associado ao menu ?
        tagbotao = ""
        ' Menu correspondente ao indice em Menu
        Dim menustrip As ToolStripMenuItem = DirectCast(MenuStrip1.Items(0), ToolStripMenuItem)
        Dim submenustrip1, submenustrip2, submenustrip3 As ToolStripMenuItem
        Dim i As Integer
        ' Nao se é contaner ou MDI os tests para isInstanceOf O MDI nao reage , nem quando a propriedade e enable e marcada ou nao
        Dim menutexto As String = ""

        Try
            ' Each top-level menu is handled in turn. Its drop-down items form the first level
            ' that is compared against menuname.
            For i = 0 To Me.MenuStrip1.Items.Count - 1 Step 1
                'Pera primeiro indice procura itens associados e mauda estados, enable,disable
                menustrip = DirectCast(MenuStrip1.Items(i), ToolStripMenuItem)
                'apanha menus principais : Submenu1 : nivel 1
                If menustrip Is Nothing Then

                Else
                    Dim o As Integer = 0
                    For o = 0 To menustrip.DropDownItems.Count - 1 Step 1
                        ' The match is on the item's Name, not its displayed Text. The same test
                        ' and Tag handling are repeated at each deeper level.
                        If menustrip.DropDownItems(o).Name = menuname And activo = True Then
                            menustrip.DropDownItems(o).Enabled = True
                            tagbotao = menustrip.DropDownItems(o).Tag
                            ' Tag is an Object. When it is Nothing, the string becomes Nothing,
                            ' which VB compares as equal to "", so an untagged item changes no
                            ' toolbar button.
                            If tagbotao = "" Then
                            Else
                                If Not IsDBNull(tagbotao) Then
                                    ' Mono's string key lookup in ToolStripItemCollection matches
                                    ' case, so each Tag is spelled as its button's Name. If a Tag
                                    ' names no button, the lookup gives Nothing and the walk stops
                                    ' here.
                                    Me.ToolStrip1.Items(tagbotao).Enabled = True
                                End If
                            End If
                        ElseIf menustrip.DropDownItems(o).Name = menuname And activo = False Then
                            menustrip.DropDownItems(o).Enabled = False
                            tagbotao = menustrip.DropDownItems(o).Tag
                            If tagbotao = "" Then
                            Else
                                If Not IsDBNull(tagbotao) Then
                                    ' The toolbar item is looked up by name from the Tag text.
                                    ' This is what keeps a button such as Botao_Entradas in the
                                    ' same state as its menu item.
                                    Me.ToolStrip1.Items(tagbotao).Enabled = False 'contem o nome do controlo no form que esta associado ao tag
                                End If

                            End If
                        End If
                        'tesre se é menu ou nao
                        submenustrip1 = DirectCast(menustrip.DropDownItems(o), ToolStripMenuItem)
                        ' Se e menu Pesquis os itens e
                        If Not submenustrip1 Is Nothing Then
                            ' The walk descends into every item's children whether or not that
                            ' item matched, so a name is found at any of the four depths.
                            Dim v As Integer = 0
                            ' apanha menus/submenus de nivel 2
                            For v = 0 To submenustrip1.DropDownItems.Count - 1
                                If submenustrip1.DropDownItems(v).Name = menuname And activo = True Then
                                    submenustrip1.DropDownItems(v).Enabled = True
                                    tagbotao = submenustrip1.DropDownItems(v).Tag
                                    If tagbotao = "" Then
                                    Else
                                        If Not IsDBNull(tagbotao) Then
                                            Me.ToolStrip1.Items(tagbotao).Enabled = True
                                        End If
                                    End If
                                ElseIf submenustrip1.DropDownItems(v).Name = menuname And activo = False Then
                                    submenustrip1.DropDownItems(v).Enabled = False
                                    tagbotao = submenustrip1.DropDownItems(v).Tag
                                    If tagbotao = "" Then
                                    Else
                                        If Not IsDBNull(tagbotao) Then
                                            Me.ToolStrip1.Items(tagbotao).Enabled = False 'contem o nome do controlo no form que esta associado ao tag
                                        End If
                                    End If

                                End If

                                ' Third level. Here it is the children of a second-level item that
                                ' are compared.
                                submenustrip2 = DirectCast(submenustrip1.DropDownItems(v), ToolStripMenuItem)
                                ' Se e menu Pesquisa indexes
                                If Not submenustrip2 Is Nothing Then
                                    ' apanha menus  de nivel 3
                                    Dim w As Integer = 0
                                    For w = 0 To submenustrip2.DropDownItems.Count - 1
                                        If submenustrip2.DropDownItems(w).Name = menuname And activo = True Then
                                            submenustrip2.DropDownItems(w).Enabled = True
                                            tagbotao = submenustrip2.DropDownItems(w).Tag
                                            If tagbotao = "" Then
                                            Else
                                                If Not IsDBNull(tagbotao) Then
                                                    Me.ToolStrip1.Items(tagbotao).Enabled = True
                                                End If
                                            End If
                                        ElseIf submenustrip2.DropDownItems(w).Name = menuname And activo = False Then
                                            submenustrip2.DropDownItems(w).Enabled = False
                                            tagbotao = submenustrip2.DropDownItems(w).Tag
                                            If tagbotao = "" Then
                                            Else
                                                If Not IsDBNull(tagbotao) Then
                                                    Me.ToolStrip1.Items(tagbotao).Enabled = False 'contem o nome do controlo no form que esta associado ao tag
                                                End If
                                            End If

                                        End If
                                        submenustrip3 = DirectCast(submenustrip2.DropDownItems(w), ToolStripMenuItem)
                                        ' Se e menu Pesquisa indexes
                                        If Not submenustrip2 Is Nothing Then
                                            ' Fourth and deepest level. Items nested below this
                                            ' level are not reached.
                                            Dim u As Integer = 0
                                            'apanha menus de nivel 4
                                            For u = 0 To submenustrip3.DropDownItems.Count - 1
                                                If submenustrip3.DropDownItems(u).Name = menuname And activo = True Then
                                                    submenustrip3.DropDownItems(u).Enabled = True
                                                    tagbotao = submenustrip3.DropDownItems(u).Tag
                                                    If tagbotao = "" Then
                                                    Else
                                                        If Not IsDBNull(tagbotao) Then
                                                            Me.ToolStrip1.Items(tagbotao).Enabled = True
                                                        End If
                                                    End If
                                                ElseIf submenustrip3.DropDownItems(u).Name = menuname And activo = False Then
                                                    submenustrip3.DropDownItems(u).Enabled = False
                                                    tagbotao = submenustrip3.DropDownItems(u).Tag
                                                    If tagbotao = "" Then
                                                    Else
                                                        If Not IsDBNull(tagbotao) Then
                                                            Me.ToolStrip1.Items(tagbotao).Enabled = False 'contem o nome do controlo no form que esta associado ao tag
                                                        End If
                                                    End If

                                                End If
                                            Next u
                                        End If
                                    Next w
                                End If
                            Next v
                        End If
                    Next o
                End If
            Next i
        Catch ex As Exception
            ' esta linha permite ver toda a informaçao relav

            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Function

#End Region

#Region "Activa Menus ao fazer LOGON "
    ''' <summary>
    ''' Applies the access rows of profile IdPerfil to the menus, one PercorreMenus call per row. It
    ''' runs from the Shown handler with the global user and profile.
    ''' </summary>
    Public Sub ActivaMenu(ByVal IdUtilizador, ByVal IdPerfil)
        Dim menubd As String
        Dim menubool As Boolean
        Try

            Dim mycon As New SqlClient.SqlConnection
            mycon.ConnectionString = conecçaolog
            mycon.Open()
            Dim DataReader As SqlClient.SqlDataReader
            Dim mylogcmd As New SqlClient.SqlCommand
            mylogcmd.Connection = mycon
            ' Ordering by IntT1002Ordem matters when two rows name the same menu. For example, a
            ' row that disables it followed by a row that enables it leaves it enabled.
            mylogcmd.CommandText = "select * from USR_SOLRETOR2_T1002AcessosMenus where IntT1002IdPerfil=@IdPerfil order by IntT1002Ordem"
            mylogcmd.Parameters.AddWithValue("@IdPerfil", IdPerfil)
            DataReader = mylogcmd.ExecuteReader
            ' Each row is applied immediately while the reader is open. A toolbar button tagged by
            ' two menus ends with the state of the last row that touched either of them.
            While (DataReader.Read() = True)
                ' The BitT1002activo column is converted to Boolean. True enables the named menu
                ' and False disables it.
                menubool = DataReader.Item("BitT1002activo")
                menubd = DataReader.Item("Strt1002NomeMenu")
                PercorreMenus(menubd, menubool)
            End While
            DataReader.Close()
            mycon.Close()
        Catch ex As Exception
            ' Any failure while querying is reported in a message box. Rows applied before the
            ' failure keep their effect.
            MsgBox("Erro: " & ex.Message & vbLf & "Fonte:" & ex.Source & vbLf & "Detalhe:" & ex.StackTrace)
        End Try
    End Sub
#End Region


#End Region

    Private Sub FormSolretor0Principal_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    ''' <summary>
    ''' The session labels are refreshed on every repaint from the global user, database, company
    ''' and server values. LabelSolretorUtilizador therefore loses the combined text that Load gives
    ''' it.
    ''' </summary>
    Private Sub FormSolretor0Principal_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        LabelSolretorUtilizador.Text = GlobalUtilizador
        LabelSolretorPrincipalbd.Text = BDados
        LabelSolretorPrincipalEmpresa.Text = Empresa
        LabelSolretorPrincipalServer.Text = Server
        ' Paint only makes one of the two touch buttons visible. Hiding the other one is left to
        ' the two click handlers below.
        If Teclado = False Then
            Me.Botao_Touch_Off.Visible = True
        Else
            Me.Botao_Toutch_On.Visible = True
        End If
    End Sub

#Region "Menus"
    ''' <summary>
    ''' Runs after Load. The login form is hidden, the profile's menu permissions are applied, and
    ''' the clock label is filled at once instead of waiting for the first timer tick.
    ''' </summary>
    Private Sub FrmPrincipal_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        FormSolretor0Login.Hide()
        ActivaMenu(GlobalIDUtilizador, GlobalIdPerfil)
        LabelSolretorData.Text = Now
    End Sub

    ''' <summary>
    ''' Keeps the clock label current with the time at each tick.
    ''' </summary>
    Private Sub TimerSolretorDataHora_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSolretorDataHora.Tick
        LabelSolretorData.Text = Now
    End Sub

    ''' <summary>
    ''' InsereNoLog is called with "LOGIN" before the application exits. Its result is stored but
    ''' not checked, so the exit goes ahead either way.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Adm_Exit.Click
        Dim resultado As Integer
        resultado = InsereNoLog(False, "LOGIN", False)


        Application.Exit()
    End Sub


    ''' <summary>
    ''' Shared by the Administration menu item and the toolbar log-off button. ShowDialog blocks
    ''' until the login form closes, so the username and password boxes are cleared only after it
    ''' returns. That leaves them empty for the next time the form is shown.
    ''' </summary>
    Private Sub LogOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Adm_LogOff.Click, Botao_Logoff.Click

        FormSolretor0Login.ShowDialog()
        FormSolretor0Login.UsernameTextBox.Text = ""
        FormSolretor0Login.PasswordTextBox.Text = ""


    End Sub

    ''' <summary>
    ''' Opens the default instance of the password form as an MDI child of this window.
    ''' </summary>
    Private Sub PasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Adm_AlterarPassword.Click
        FormSolretor1MudaPassword.MdiParent = Me
        FormSolretor1MudaPassword.Show()
    End Sub

    Private Sub Menu13ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim menutest2 As New Class_SolretorMenus
        menutest2.Navega2()
    End Sub

    ''' <summary>
    ''' Pattern used by most handlers below: the form's default instance becomes an MDI child of
    ''' this window, is shown, and is raised with BringToFront. A window that is already open comes
    ''' forward again instead of staying behind others.
    ''' </summary>
    Private Sub Menu21ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rec_Entradas.Click, Botao_Entradas.Click
        FormSolretor1Entradas.MdiParent = Me
        FormSolretor1Entradas.Show()
        FormSolretor1Entradas.BringToFront()
    End Sub

#End Region

    ''' <summary>
    ''' Queries the pending-reminders view for the current user and today's date and records in
    ''' ExisteLembretes whether a row came back.
    ''' </summary>
    Private Sub verificaQtdLembretes()

        Dim qtdlembretes As Integer
        Try
            Dim conexao = New SqlConnection(conecçao)

            Dim myreader As SqlClient.SqlDataReader
            Dim cmd As New SqlClient.SqlCommand

            cmd.CommandText = "select utilizador,DataDoLembrete,qtdLembretes from USR_Solretor2_View_NumeroLembretesPendentes where utilizador = @utilizador and dataDoLembrete = @dataDoLembrete"
            cmd.Parameters.AddWithValue("@utilizador", CStr(GlobalIDUtilizador))
            ' The date is sent as text in day-month-year order with two-digit day and month and a
            ' four-digit year, not as a date value.
            cmd.Parameters.AddWithValue("@dataDoLembrete", Format(Now, "dd-MM-yyyy"))
            cmd.Connection = conexao
            conexao.Open()

            myreader = cmd.ExecuteReader
            ' The result of Read is not tested. When no row exists, reading qtdLembretes throws,
            ' and the inner Catch sets ExisteLembretes to False.
            Do
                myreader.Read()
                Try
                    qtdlembretes = myreader.Item("qtdLembretes")
                    ' Any readable row sets the flag, whatever number qtdLembretes holds. The loop
                    ' repeats only if the reader has another result set.
                    ExisteLembretes = True
                Catch ex As Exception
                    ExisteLembretes = False
                End Try
            Loop While myreader.NextResult
            myreader.Close()
            conexao.Close()

        Catch ex As Exception
            ' A connection or query failure counts as no reminders. If a later check succeeds, the
            ' timer sees a False-to-True change and opens the reminders window again.
            ExisteLembretes = False
        End Try


    End Sub


    ''' <summary>
    ''' Runs before Shown, so it works on the menus as designed, before ActivaMenu applies the
    ''' profile.
    ''' </summary>
    Private Sub FormSolretor0Principal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Teclado = False Then
            Botao_Toutch_On.Checked = False
        Else
            Botao_Toutch_On.Checked = True
        End If

        acturalizaconecçao()
        ' The OFF picture is shown first, so if LigaSAP returns anything other than 0 the OFF
        ' state stays on screen.
        PictureBoxSAPLinkOFF.Visible = True
        ' The ERP link follows the login: the lit picture shows when oCompany connected.
        If Module2.LigaSAP() = 0 Then PictureBoxSAPLinkON.Visible = True : PictureBoxSAPLinkOFF.Visible = False

        FormSolretor0Login.Close()

        If Teclado = True Then
            Botao_Toutch_On.Visible = True
        End If

        'passar o backcolor dos menus para dentro do mdimodecontainer
        Dim ctrl As Control
        ' DirectCast throws InvalidCastException for any control that is not the MdiClient. The
        ' empty Catch skips those controls, so only the MDI area takes the form's background
        ' colour and image.
        For Each ctrl In Me.Controls
            Try
                Dim mdiClient As MdiClient = DirectCast(ctrl, MdiClient)
                mdiClient.BackColor = Me.BackColor
                mdiClient.BackgroundImage = Me.BackgroundImage

            Catch exc As InvalidCastException
                ' Catches exception for all other controls.
            End Try
        Next ctrl

        ' This combined text lasts only until the first repaint, because the Paint handler writes
        ' GlobalUtilizador alone to the same label.
        LabelSolretorUtilizador.Text = GlobalUtilizador & " - " & Server & " - " & BDados

        ' The pallet button follows the menu item only when the menu item is disabled. At this
        ' point the menu's state is still the one set before the profile rows are applied.
        If Prod_Paletizacao.Enabled = False Then
            Botao_paletizacao.Enabled = False
        End If

    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Botao_Exit.Click
        Application.Exit()
    End Sub

    Private Sub EANUCC128ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestesDev_EANUCC128.Click
    End Sub

    Private Sub PaletizaçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Prod_Paletizacao.Click, Botao_paletizacao.Click
        FormSolretor3CriaEtiquetas.MdiParent = Me
        FormSolretor3CriaEtiquetas.Show()
        FormSolretor3CriaEtiquetas.BringToFront()
    End Sub

    Private Sub MensagensToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormSolretor3CentralMensagens.MdiParent = Me
        FormSolretor3CentralMensagens.Show()
        FormSolretor3CentralMensagens.BringToFront()

    End Sub

    ''' <summary>
    ''' Every 30 s counts the user's reminders pending today. When some appear, the reminders
    ''' window opens once; it is not reopened while they stay pending.
    ''' </summary>
    Private Sub TimerSolretorLembretes_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSolretorLembretes.Tick
        ' The flag's value from before the check is kept. The window opens only on a change from
        ' False to True. For example, ticks that read False, True, True open it once, at the
        ' second tick.
        Dim avisado As Boolean = ExisteLembretes
        verificaQtdLembretes()
        If ExisteLembretes And Not avisado Then
            FormSolretor3Lembretes.MdiParent = Me
            FormSolretor3Lembretes.Show()
            FormSolretor3Lembretes.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' The calculator opens from either the Utilities menu or the toolbar.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Util_Calculadora.Click, Botao_Calculadora.Click

        FormSolretorCalculadora.MdiParent = Me
        FormSolretorCalculadora.Show()
        FormSolretorCalculadora.BringToFront()

    End Sub


#Region "Testes"

    Private Sub Menu111ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestesDev_TreeView.Click
        FormRstxTree.MdiParent = Me
        FormRstxTree.Show()
        FormRstxTree.BringToFront()
    End Sub


#End Region


    Private Sub PreparaçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Botao_Picking_Expedicao.Click, Exp_Expedicao.Click
        FormSolretor1ArmazemExpedicao.MdiParent = Me
        FormSolretor1ArmazemExpedicao.Show()
        FormSolretor1ArmazemExpedicao.BringToFront()
    End Sub

    Private Sub StocksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Botao_Consulta_Stocks.Click, Arm_ConsultaStocks.Click
        FormSolretorConsultaStock.MdiParent = Me
        FormSolretorConsultaStock.Show()
        FormSolretorConsultaStock.BringToFront()
    End Sub

    Private Sub DataGridToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestesDev_DataGrid.Click

    End Sub

    Private Sub ExpedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Plan_ProducaoExpedicao.Click, Botao_Planeamento.Click, VinagreiraToolStripMenuItem.Click, Botao_Vinagreira.Click
        FormSolretor1Planeamento.MdiParent = Me
        FormSolretor1Planeamento.Show()
        FormSolretor1Planeamento.BringToFront()
    End Sub

    Private Sub ExpediçãoToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Util_X64.Click, Botao_X64.Click
        FormSolretor1X64Comunications.MdiParent = Me
        FormSolretor1X64Comunications.Show()
        FormSolretor1X64Comunications.BringToFront()
    End Sub

    Private Sub ProduçãoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Prod_Producao.Click, Botao_Producao.Click
        FormSolretor1ProducaoPesagens.MdiParent = Me
        FormSolretor1ProducaoPesagens.Show()
        FormSolretor1ProducaoPesagens.BringToFront()
    End Sub

    Private Sub TransferenciasArmazemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Arm_TransferenciasArmazem.Click, Botao_Tranf_Armazem.Click
        FormSolretor2TranfArmazem.MdiParent = Me
        FormSolretor2TranfArmazem.Show()
        FormSolretor2TranfArmazem.BringToFront()
    End Sub
    ''' <summary>
    ''' Builds one button per installed printer, found through the WMI Win32_Printer class, in the
    ''' shared button-list form, and shows that form modally to choose the default printer.
    ''' </summary>
    Private Sub SelecionarImpressoraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Util_SelectImpressora.Click, Botao_Print_Select.Click

        Dim printer As ManagementObject
        Dim printers As ManagementObjectCollection
        Dim printerQuery As ManagementObjectSearcher
        Dim maquinadefault As Boolean = False
        Dim nomeimpressoras As String = String.Empty


        Dim btn As Button


        printerQuery = New ManagementObjectSearcher("Select * from Win32_Printer")
        printers = printerQuery.Get()

        ' The panel is emptied first, so reopening the list does not add a second set of buttons.
        FormSolretor2ListaBotoes2.FlowLayoutPanelSolretorListaBotoes.Controls.Clear()

        For Each printer In printers
            ' Each button carries the printer's name both as its caption and in Tag. The click
            ' handler matches on Tag and is attached to every button.
            btn = New Button
            btn.Text = printer.Properties("name").Value.ToString

            btn.Tag = printer.Properties("name").Value.ToString

            ' Set sizes of panels  
            btn.Width = 180
            btn.Height = 60
            btn.FlatAppearance.BorderSize = 0
            btn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
            btn.BackColor = Color.Transparent

            ' Add btn control  
            FormSolretor2ListaBotoes2.FlowLayoutPanelSolretorListaBotoes.Controls.Add(btn)


            ' Add Click event handler  
            AddHandler btn.Click, AddressOf respondebotoesImpressora


        Next 'printer
        FormSolretor2ListaBotoes2.Text = "Lista de Impressoras"
        FormSolretor2ListaBotoes2.Label1.Text = "Escolha a impressora por Defeito:"
        ' The call blocks until a button's handler closes the list form. Closing the form without
        ' choosing changes nothing.
        FormSolretor2ListaBotoes2.ShowDialog()


    End Sub

    ''' <summary>
    ''' Handles a printer button. It makes that printer the Windows default and stores its name
    ''' under "PrintDefault" through Obj_SolretorRegistry.
    ''' </summary>
    Private Sub respondebotoesImpressora(ByVal sender As Object, ByVal e As EventArgs)


        Dim fonte As Button = DirectCast(sender, Button)


        Dim printer As ManagementObject
        Dim printers As ManagementObjectCollection
        Dim printerQuery As ManagementObjectSearcher
        Dim maquinadefault As Boolean = False
        Dim nomeimpressoras As String = String.Empty


        Dim registo As New Obj_SolretorRegistry
        ' When nomeimpressoras is still empty after Consulta, the chosen name is stored right
        ' away, before the printer search below.
        registo.Consulta("PrintDefault", nomeimpressoras)
        If nomeimpressoras = "" Then
            registo.Actualiza("PrintDefault", fonte.Tag)
        End If

        printerQuery = New ManagementObjectSearcher("Select * from Win32_Printer")
        printers = printerQuery.Get()
        ' WMI is queried again, and the first printer whose name equals the button's Tag is used.
        ' The comparison is an exact string comparison.
        For Each printer In printers
            If printer.Properties("name").Value.ToString = fonte.Tag Then
                ' This calls the Win32_Printer method SetDefaultPrinter, which takes no arguments.
                ' The registry value is then updated to the same name.
                printer.InvokeMethod("SetDefaultPrinter", Nothing)
                registo.Actualiza("PrintDefault", fonte.Tag)
                Exit For
            End If
        Next 'printer

        ' Closing the list form ends the ShowDialog call in
        ' SelecionarImpressoraToolStripMenuItem_Click.
        FormSolretor2ListaBotoes2.Close()
    End Sub


    Private Sub ConformidadesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConformidadesToolStripMenuItem.Click

    End Sub

    Private Sub UtilitariosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Utilitarios.Click

        FormSolretor2Utilitarios.MdiParent = Me
        FormSolretor2Utilitarios.Show()
        FormSolretor2Utilitarios.BringToFront()
    End Sub

    ''' <summary>
    ''' Does the same as the log-off handler: it shows the login form modally, then clears its
    ''' username and password boxes.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        FormSolretor0Login.ShowDialog()
        FormSolretor0Login.UsernameTextBox.Text = ""
        FormSolretor0Login.PasswordTextBox.Text = ""
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        FormSolretor9EtiquetaReimprimir.MdiParent = Me
        FormSolretor9EtiquetaReimprimir.Show()
        FormSolretor9EtiquetaReimprimir.BringToFront()

    End Sub

    ''' <summary>
    ''' Switches touch mode on: Teclado becomes True and only the "on" button stays visible.
    ''' </summary>
    Private Sub ToolStripTouchOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Botao_Touch_Off.Click

        Botao_Toutch_On.Visible = True
        Botao_Touch_Off.Visible = False
        Teclado = True
    End Sub

    ''' <summary>
    ''' The reverse of the handler above: Teclado becomes False and only the "off" button stays
    ''' visible.
    ''' </summary>
    Private Sub ToolStripToutch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Botao_Toutch_On.Click

        Botao_Toutch_On.Visible = False
        Botao_Touch_Off.Visible = True
        Teclado = False
    End Sub

    ''' <summary>
    ''' User management opens as an MDI child. Unlike most handlers, this one does not call
    ''' BringToFront.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Adm_Gestao_de_Utilizadores.Click
        FormSolretor1Utilizadores.MdiParent = Me
        FormSolretor1Utilizadores.Show()

    End Sub

    Private Sub PerfilDeAcessosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Adm_Perfis_e_Acessos.Click
        FormSolretor1PerfisAcessos.MdiParent = Me
        FormSolretor1PerfisAcessos.Show()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub


    Private Sub TabelasToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabelasToolStripMenuItem1.Click

    End Sub

    Private Sub ArtigosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArtigosToolStripMenuItem.Click
        FormSolretorTabelas.MdiParent = Me
        FormSolretorTabelas.Show()
    End Sub

    ''' <summary>
    ''' Opens the same tables form as the Artigos menu item, and also brings it to the front.
    ''' </summary>
    Private Sub Botao_TabArtigos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Botao_TabArtigos.Click
        FormSolretorTabelas.MdiParent = Me
        FormSolretorTabelas.Show()
        FormSolretorTabelas.BringToFront()
    End Sub
End Class
