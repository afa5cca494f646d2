<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretor0Principal
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TableLayoutPanelSolretor As System.Windows.Forms.TableLayoutPanel
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor0Principal))
        Me.LabelSolretorUtilizador = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelSolretorData = New System.Windows.Forms.Label()
        Me.LabelSolretorNomeApp = New System.Windows.Forms.Label()
        Me.LabelSolretorPrincipalServer = New System.Windows.Forms.Label()
        Me.LabelSolretorPrincipalbd = New System.Windows.Forms.Label()
        Me.LabelSolretorPrincipalEmpresa = New System.Windows.Forms.Label()
        Me.PictureBoxSAPLinkON = New System.Windows.Forms.PictureBox()
        Me.PictureBoxSAPLinkOFF = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.Administracao = New System.Windows.Forms.ToolStripMenuItem()
        Me.Adm_TestesDesenvolvimento = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestesDev_TreeView = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestesDev_EANUCC128 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestesDev_DataGrid = New System.Windows.Forms.ToolStripMenuItem()
        Me.Adm_Perfis_e_Acessos = New System.Windows.Forms.ToolStripMenuItem()
        Me.Adm_Gestao_de_Utilizadores = New System.Windows.Forms.ToolStripMenuItem()
        Me.Adm_AlterarPassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.Adm_LogOff = New System.Windows.Forms.ToolStripMenuItem()
        Me.Adm_Exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabelasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManutençãoTabelasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArtigosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Recepcao = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rec_Entradas = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rec_Devoluçoes_Fornecedor = New System.Windows.Forms.ToolStripMenuItem()
        Me.Armazem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Arm_ConsultaStocks = New System.Windows.Forms.ToolStripMenuItem()
        Me.Arm_TransferenciasArmazem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Planeamento = New System.Windows.Forms.ToolStripMenuItem()
        Me.Plan_ProducaoExpedicao = New System.Windows.Forms.ToolStripMenuItem()
        Me.Producao = New System.Windows.Forms.ToolStripMenuItem()
        Me.Prod_Paletizacao = New System.Windows.Forms.ToolStripMenuItem()
        Me.Prod_Producao = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListasDeMateriaisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VinagreiraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Expedicao = New System.Windows.Forms.ToolStripMenuItem()
        Me.Exp_Expedicao = New System.Windows.Forms.ToolStripMenuItem()
        Me.Qualidade = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabelasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnalisesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TiposDeParametrosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParametrosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GruposDeArtigosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EspecificaçõesFQToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TiposDeProdutoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValidaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConformidadesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LaboratorioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnalisesFQToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManutençãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlteraçãoValidadesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Utilitarios = New System.Windows.Forms.ToolStripMenuItem()
        Me.Util_Calculadora = New System.Windows.Forms.ToolStripMenuItem()
        Me.Util_X64 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Util_SelectImpressora = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimerSolretorDataHora = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Botao_Exit = New System.Windows.Forms.ToolStripButton()
        Me.Botao_Logoff = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Botao_Entradas = New System.Windows.Forms.ToolStripButton()
        Me.Botao_paletizacao = New System.Windows.Forms.ToolStripButton()
        Me.Botao_Producao = New System.Windows.Forms.ToolStripButton()
        Me.Botao_Planeamento = New System.Windows.Forms.ToolStripButton()
        Me.Botao_Picking_Expedicao = New System.Windows.Forms.ToolStripButton()
        Me.Botao_Consulta_Stocks = New System.Windows.Forms.ToolStripButton()
        Me.Botao_Tranf_Armazem = New System.Windows.Forms.ToolStripButton()
        Me.Botao_Vinagreira = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Botao_TabArtigos = New System.Windows.Forms.ToolStripButton()
        Me.Botao_X64 = New System.Windows.Forms.ToolStripButton()
        Me.Botao_Print_Select = New System.Windows.Forms.ToolStripButton()
        Me.Botao_Calculadora = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Botao_Toutch_On = New System.Windows.Forms.ToolStripButton()
        Me.Botao_Touch_Off = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TimerSolretorLembretes = New System.Windows.Forms.Timer(Me.components)
        TableLayoutPanelSolretor = New System.Windows.Forms.TableLayoutPanel()
        TableLayoutPanelSolretor.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSAPLinkON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSAPLinkOFF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanelSolretor
        '
        TableLayoutPanelSolretor.BackColor = System.Drawing.Color.WhiteSmoke
        TableLayoutPanelSolretor.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        TableLayoutPanelSolretor.ColumnCount = 9
        TableLayoutPanelSolretor.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        TableLayoutPanelSolretor.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 72.0!))
        TableLayoutPanelSolretor.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 144.0!))
        TableLayoutPanelSolretor.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        TableLayoutPanelSolretor.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        TableLayoutPanelSolretor.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanelSolretor.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        TableLayoutPanelSolretor.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        TableLayoutPanelSolretor.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        TableLayoutPanelSolretor.Controls.Add(Me.LabelSolretorUtilizador, 1, 0)
        TableLayoutPanelSolretor.Controls.Add(Me.PictureBox1, 0, 0)
        TableLayoutPanelSolretor.Controls.Add(Me.LabelSolretorData, 6, 0)
        TableLayoutPanelSolretor.Controls.Add(Me.LabelSolretorNomeApp, 5, 0)
        TableLayoutPanelSolretor.Controls.Add(Me.LabelSolretorPrincipalServer, 2, 0)
        TableLayoutPanelSolretor.Controls.Add(Me.LabelSolretorPrincipalbd, 3, 0)
        TableLayoutPanelSolretor.Controls.Add(Me.LabelSolretorPrincipalEmpresa, 4, 0)
        TableLayoutPanelSolretor.Controls.Add(Me.PictureBoxSAPLinkON, 7, 0)
        TableLayoutPanelSolretor.Controls.Add(Me.PictureBoxSAPLinkOFF, 8, 0)
        TableLayoutPanelSolretor.Dock = System.Windows.Forms.DockStyle.Bottom
        TableLayoutPanelSolretor.ForeColor = System.Drawing.Color.Black
        TableLayoutPanelSolretor.Location = New System.Drawing.Point(0, 717)
        TableLayoutPanelSolretor.Name = "TableLayoutPanelSolretor"
        TableLayoutPanelSolretor.RowCount = 1
        TableLayoutPanelSolretor.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanelSolretor.Size = New System.Drawing.Size(1016, 24)
        TableLayoutPanelSolretor.TabIndex = 2
        '
        'LabelSolretorUtilizador
        '
        Me.LabelSolretorUtilizador.AutoSize = True
        Me.LabelSolretorUtilizador.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelSolretorUtilizador.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorUtilizador.Location = New System.Drawing.Point(28, 2)
        Me.LabelSolretorUtilizador.Name = "LabelSolretorUtilizador"
        Me.LabelSolretorUtilizador.Size = New System.Drawing.Size(66, 20)
        Me.LabelSolretorUtilizador.TabIndex = 0
        Me.LabelSolretorUtilizador.Text = "Utilizador"
        Me.LabelSolretorUtilizador.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(5, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(15, 14)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'LabelSolretorData
        '
        Me.LabelSolretorData.AutoSize = True
        Me.LabelSolretorData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelSolretorData.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorData.Location = New System.Drawing.Point(821, 2)
        Me.LabelSolretorData.Name = "LabelSolretorData"
        Me.LabelSolretorData.Size = New System.Drawing.Size(94, 20)
        Me.LabelSolretorData.TabIndex = 1
        Me.LabelSolretorData.Text = "Relogio"
        Me.LabelSolretorData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSolretorNomeApp
        '
        Me.LabelSolretorNomeApp.AutoSize = True
        Me.LabelSolretorNomeApp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelSolretorNomeApp.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorNomeApp.Location = New System.Drawing.Point(412, 2)
        Me.LabelSolretorNomeApp.Name = "LabelSolretorNomeApp"
        Me.LabelSolretorNomeApp.Size = New System.Drawing.Size(401, 20)
        Me.LabelSolretorNomeApp.TabIndex = 2
        Me.LabelSolretorNomeApp.Text = "Versão 2.1.103 - Licenciado a: Demonstrativo "
        Me.LabelSolretorNomeApp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSolretorPrincipalServer
        '
        Me.LabelSolretorPrincipalServer.AutoSize = True
        Me.LabelSolretorPrincipalServer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelSolretorPrincipalServer.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorPrincipalServer.Location = New System.Drawing.Point(102, 2)
        Me.LabelSolretorPrincipalServer.Name = "LabelSolretorPrincipalServer"
        Me.LabelSolretorPrincipalServer.Size = New System.Drawing.Size(138, 20)
        Me.LabelSolretorPrincipalServer.TabIndex = 0
        Me.LabelSolretorPrincipalServer.Text = "Server"
        Me.LabelSolretorPrincipalServer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSolretorPrincipalbd
        '
        Me.LabelSolretorPrincipalbd.AutoSize = True
        Me.LabelSolretorPrincipalbd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelSolretorPrincipalbd.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorPrincipalbd.Location = New System.Drawing.Point(248, 2)
        Me.LabelSolretorPrincipalbd.Name = "LabelSolretorPrincipalbd"
        Me.LabelSolretorPrincipalbd.Size = New System.Drawing.Size(94, 20)
        Me.LabelSolretorPrincipalbd.TabIndex = 0
        Me.LabelSolretorPrincipalbd.Text = "BD"
        Me.LabelSolretorPrincipalbd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSolretorPrincipalEmpresa
        '
        Me.LabelSolretorPrincipalEmpresa.AutoSize = True
        Me.LabelSolretorPrincipalEmpresa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelSolretorPrincipalEmpresa.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorPrincipalEmpresa.Location = New System.Drawing.Point(350, 2)
        Me.LabelSolretorPrincipalEmpresa.Name = "LabelSolretorPrincipalEmpresa"
        Me.LabelSolretorPrincipalEmpresa.Size = New System.Drawing.Size(54, 20)
        Me.LabelSolretorPrincipalEmpresa.TabIndex = 0
        Me.LabelSolretorPrincipalEmpresa.Text = "Empresa"
        Me.LabelSolretorPrincipalEmpresa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxSAPLinkON
        '
        Me.PictureBoxSAPLinkON.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBoxSAPLinkON.BackgroundImage = CType(resources.GetObject("PictureBoxSAPLinkON.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxSAPLinkON.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBoxSAPLinkON.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxSAPLinkON.InitialImage = Nothing
        Me.PictureBoxSAPLinkON.Location = New System.Drawing.Point(923, 5)
        Me.PictureBoxSAPLinkON.Name = "PictureBoxSAPLinkON"
        Me.PictureBoxSAPLinkON.Size = New System.Drawing.Size(17, 14)
        Me.PictureBoxSAPLinkON.TabIndex = 4
        Me.PictureBoxSAPLinkON.TabStop = False
        '
        'PictureBoxSAPLinkOFF
        '
        Me.PictureBoxSAPLinkOFF.BackgroundImage = CType(resources.GetObject("PictureBoxSAPLinkOFF.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxSAPLinkOFF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBoxSAPLinkOFF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxSAPLinkOFF.Location = New System.Drawing.Point(948, 5)
        Me.PictureBoxSAPLinkOFF.Name = "PictureBoxSAPLinkOFF"
        Me.PictureBoxSAPLinkOFF.Size = New System.Drawing.Size(63, 14)
        Me.PictureBoxSAPLinkOFF.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxSAPLinkOFF.TabIndex = 5
        Me.PictureBoxSAPLinkOFF.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImage = CType(resources.GetObject("MenuStrip1.BackgroundImage"), System.Drawing.Image)
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Administracao, Me.TabelasToolStripMenuItem1, Me.Recepcao, Me.Armazem, Me.Planeamento, Me.Producao, Me.Expedicao, Me.Qualidade, Me.Utilitarios})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Administracao
        '
        Me.Administracao.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Administracao.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Adm_TestesDesenvolvimento, Me.Adm_Perfis_e_Acessos, Me.Adm_Gestao_de_Utilizadores, Me.Adm_AlterarPassword, Me.Adm_LogOff, Me.Adm_Exit})
        Me.Administracao.Name = "Administracao"
        Me.Administracao.Size = New System.Drawing.Size(96, 20)
        Me.Administracao.Text = "Administração"
        '
        'Adm_TestesDesenvolvimento
        '
        Me.Adm_TestesDesenvolvimento.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestesDev_TreeView, Me.TestesDev_EANUCC128, Me.TestesDev_DataGrid})
        Me.Adm_TestesDesenvolvimento.Image = CType(resources.GetObject("Adm_TestesDesenvolvimento.Image"), System.Drawing.Image)
        Me.Adm_TestesDesenvolvimento.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Adm_TestesDesenvolvimento.Name = "Adm_TestesDesenvolvimento"
        Me.Adm_TestesDesenvolvimento.Size = New System.Drawing.Size(200, 32)
        Me.Adm_TestesDesenvolvimento.Tag = ""
        Me.Adm_TestesDesenvolvimento.Text = "Testes Developer"
        Me.Adm_TestesDesenvolvimento.Visible = False
        '
        'TestesDev_TreeView
        '
        Me.TestesDev_TreeView.Name = "TestesDev_TreeView"
        Me.TestesDev_TreeView.Size = New System.Drawing.Size(139, 22)
        Me.TestesDev_TreeView.Text = "Treeview"
        '
        'TestesDev_EANUCC128
        '
        Me.TestesDev_EANUCC128.Image = My.Resources.Resources.my_pictures
        Me.TestesDev_EANUCC128.Name = "TestesDev_EANUCC128"
        Me.TestesDev_EANUCC128.Size = New System.Drawing.Size(139, 22)
        Me.TestesDev_EANUCC128.Text = "EANUCC128"
        '
        'TestesDev_DataGrid
        '
        Me.TestesDev_DataGrid.Name = "TestesDev_DataGrid"
        Me.TestesDev_DataGrid.Size = New System.Drawing.Size(139, 22)
        Me.TestesDev_DataGrid.Text = "DataGrid"
        '
        'Adm_Perfis_e_Acessos
        '
        Me.Adm_Perfis_e_Acessos.Image = CType(resources.GetObject("Adm_Perfis_e_Acessos.Image"), System.Drawing.Image)
        Me.Adm_Perfis_e_Acessos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Adm_Perfis_e_Acessos.Name = "Adm_Perfis_e_Acessos"
        Me.Adm_Perfis_e_Acessos.Size = New System.Drawing.Size(200, 32)
        Me.Adm_Perfis_e_Acessos.Tag = ""
        Me.Adm_Perfis_e_Acessos.Text = "Editar Grupos / Perfis"
        '
        'Adm_Gestao_de_Utilizadores
        '
        Me.Adm_Gestao_de_Utilizadores.Image = CType(resources.GetObject("Adm_Gestao_de_Utilizadores.Image"), System.Drawing.Image)
        Me.Adm_Gestao_de_Utilizadores.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Adm_Gestao_de_Utilizadores.Name = "Adm_Gestao_de_Utilizadores"
        Me.Adm_Gestao_de_Utilizadores.Size = New System.Drawing.Size(200, 32)
        Me.Adm_Gestao_de_Utilizadores.Tag = ""
        Me.Adm_Gestao_de_Utilizadores.Text = "Gestão de Utilizadores"
        '
        'Adm_AlterarPassword
        '
        Me.Adm_AlterarPassword.Image = CType(resources.GetObject("Adm_AlterarPassword.Image"), System.Drawing.Image)
        Me.Adm_AlterarPassword.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Adm_AlterarPassword.Name = "Adm_AlterarPassword"
        Me.Adm_AlterarPassword.Size = New System.Drawing.Size(200, 32)
        Me.Adm_AlterarPassword.Tag = ""
        Me.Adm_AlterarPassword.Text = "Alterar Palavra Passe"
        '
        'Adm_LogOff
        '
        Me.Adm_LogOff.Image = CType(resources.GetObject("Adm_LogOff.Image"), System.Drawing.Image)
        Me.Adm_LogOff.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Adm_LogOff.Name = "Adm_LogOff"
        Me.Adm_LogOff.Size = New System.Drawing.Size(200, 32)
        Me.Adm_LogOff.Tag = "Botao_Logoff"
        Me.Adm_LogOff.Text = "Terminar Sessão"
        '
        'Adm_Exit
        '
        Me.Adm_Exit.Image = CType(resources.GetObject("Adm_Exit.Image"), System.Drawing.Image)
        Me.Adm_Exit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Adm_Exit.Name = "Adm_Exit"
        Me.Adm_Exit.Size = New System.Drawing.Size(200, 32)
        Me.Adm_Exit.Tag = "Botao_Exit"
        Me.Adm_Exit.Text = "Fechar Aplicação"
        '
        'TabelasToolStripMenuItem1
        '
        Me.TabelasToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ManutençãoTabelasToolStripMenuItem})
        Me.TabelasToolStripMenuItem1.Name = "TabelasToolStripMenuItem1"
        Me.TabelasToolStripMenuItem1.Size = New System.Drawing.Size(59, 20)
        Me.TabelasToolStripMenuItem1.Text = "Tabelas"
        '
        'ManutençãoTabelasToolStripMenuItem
        '
        Me.ManutençãoTabelasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArtigosToolStripMenuItem})
        Me.ManutençãoTabelasToolStripMenuItem.Image = CType(resources.GetObject("ManutençãoTabelasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ManutençãoTabelasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ManutençãoTabelasToolStripMenuItem.Name = "ManutençãoTabelasToolStripMenuItem"
        Me.ManutençãoTabelasToolStripMenuItem.Size = New System.Drawing.Size(194, 32)
        Me.ManutençãoTabelasToolStripMenuItem.Text = "Manutenção Tabelas"
        '
        'ArtigosToolStripMenuItem
        '
        Me.ArtigosToolStripMenuItem.Image = CType(resources.GetObject("ArtigosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ArtigosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ArtigosToolStripMenuItem.Name = "ArtigosToolStripMenuItem"
        Me.ArtigosToolStripMenuItem.Size = New System.Drawing.Size(181, 32)
        Me.ArtigosToolStripMenuItem.Tag = "Botao_TabArtigos"
        Me.ArtigosToolStripMenuItem.Text = "Tabelas de Artigos"
        '
        'Recepcao
        '
        Me.Recepcao.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Rec_Entradas, Me.Rec_Devoluçoes_Fornecedor})
        Me.Recepcao.Enabled = False
        Me.Recepcao.Name = "Recepcao"
        Me.Recepcao.Size = New System.Drawing.Size(70, 20)
        Me.Recepcao.Text = "Recepção"
        '
        'Rec_Entradas
        '
        Me.Rec_Entradas.Enabled = False
        Me.Rec_Entradas.Image = CType(resources.GetObject("Rec_Entradas.Image"), System.Drawing.Image)
        Me.Rec_Entradas.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Rec_Entradas.Name = "Rec_Entradas"
        Me.Rec_Entradas.Size = New System.Drawing.Size(217, 32)
        Me.Rec_Entradas.Tag = "Botao_Entradas"
        Me.Rec_Entradas.Text = "Entradas"
        '
        'Rec_Devoluçoes_Fornecedor
        '
        Me.Rec_Devoluçoes_Fornecedor.Enabled = False
        Me.Rec_Devoluçoes_Fornecedor.Image = CType(resources.GetObject("Rec_Devoluçoes_Fornecedor.Image"), System.Drawing.Image)
        Me.Rec_Devoluçoes_Fornecedor.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Rec_Devoluçoes_Fornecedor.Name = "Rec_Devoluçoes_Fornecedor"
        Me.Rec_Devoluçoes_Fornecedor.Size = New System.Drawing.Size(217, 32)
        Me.Rec_Devoluçoes_Fornecedor.Tag = ""
        Me.Rec_Devoluçoes_Fornecedor.Text = "Devoluções a Fornecedor"
        '
        'Armazem
        '
        Me.Armazem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Arm_ConsultaStocks, Me.Arm_TransferenciasArmazem, Me.ToolStripMenuItem1})
        Me.Armazem.Name = "Armazem"
        Me.Armazem.Size = New System.Drawing.Size(70, 20)
        Me.Armazem.Text = "Armazem"
        '
        'Arm_ConsultaStocks
        '
        Me.Arm_ConsultaStocks.Enabled = False
        Me.Arm_ConsultaStocks.Image = CType(resources.GetObject("Arm_ConsultaStocks.Image"), System.Drawing.Image)
        Me.Arm_ConsultaStocks.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Arm_ConsultaStocks.Name = "Arm_ConsultaStocks"
        Me.Arm_ConsultaStocks.Size = New System.Drawing.Size(260, 32)
        Me.Arm_ConsultaStocks.Tag = "Botao_Consulta_Stocks"
        Me.Arm_ConsultaStocks.Text = "Consulta de Stocks"
        '
        'Arm_TransferenciasArmazem
        '
        Me.Arm_TransferenciasArmazem.Enabled = False
        Me.Arm_TransferenciasArmazem.Image = CType(resources.GetObject("Arm_TransferenciasArmazem.Image"), System.Drawing.Image)
        Me.Arm_TransferenciasArmazem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Arm_TransferenciasArmazem.Name = "Arm_TransferenciasArmazem"
        Me.Arm_TransferenciasArmazem.Size = New System.Drawing.Size(260, 32)
        Me.Arm_TransferenciasArmazem.Tag = "Botao_Tranf_Armazem"
        Me.Arm_TransferenciasArmazem.Text = "Transferências de Armazém"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(260, 32)
        Me.ToolStripMenuItem1.Tag = ""
        Me.ToolStripMenuItem1.Text = "Consulta / Reimpressão Etiquetas"
        '
        'Planeamento
        '
        Me.Planeamento.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Plan_ProducaoExpedicao})
        Me.Planeamento.Enabled = False
        Me.Planeamento.Name = "Planeamento"
        Me.Planeamento.Size = New System.Drawing.Size(89, 20)
        Me.Planeamento.Text = "Planeamento"
        '
        'Plan_ProducaoExpedicao
        '
        Me.Plan_ProducaoExpedicao.Enabled = False
        Me.Plan_ProducaoExpedicao.Image = CType(resources.GetObject("Plan_ProducaoExpedicao.Image"), System.Drawing.Image)
        Me.Plan_ProducaoExpedicao.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Plan_ProducaoExpedicao.Name = "Plan_ProducaoExpedicao"
        Me.Plan_ProducaoExpedicao.Size = New System.Drawing.Size(288, 32)
        Me.Plan_ProducaoExpedicao.Tag = "Botao_Planeamento"
        Me.Plan_ProducaoExpedicao.Text = "Planeamento de Produção / Expedição"
        '
        'Producao
        '
        Me.Producao.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Prod_Paletizacao, Me.Prod_Producao, Me.ListasDeMateriaisToolStripMenuItem, Me.VinagreiraToolStripMenuItem})
        Me.Producao.Name = "Producao"
        Me.Producao.Size = New System.Drawing.Size(70, 20)
        Me.Producao.Text = "Produção"
        '
        'Prod_Paletizacao
        '
        Me.Prod_Paletizacao.Image = CType(resources.GetObject("Prod_Paletizacao.Image"), System.Drawing.Image)
        Me.Prod_Paletizacao.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Prod_Paletizacao.Name = "Prod_Paletizacao"
        Me.Prod_Paletizacao.Size = New System.Drawing.Size(193, 32)
        Me.Prod_Paletizacao.Tag = "Botao_paletizacao"
        Me.Prod_Paletizacao.Text = "Paletização"
        '
        'Prod_Producao
        '
        Me.Prod_Producao.Enabled = False
        Me.Prod_Producao.Image = CType(resources.GetObject("Prod_Producao.Image"), System.Drawing.Image)
        Me.Prod_Producao.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Prod_Producao.Name = "Prod_Producao"
        Me.Prod_Producao.Size = New System.Drawing.Size(193, 32)
        Me.Prod_Producao.Tag = "Botao_Producao"
        Me.Prod_Producao.Text = "Produção"
        '
        'ListasDeMateriaisToolStripMenuItem
        '
        Me.ListasDeMateriaisToolStripMenuItem.Enabled = False
        Me.ListasDeMateriaisToolStripMenuItem.Image = CType(resources.GetObject("ListasDeMateriaisToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ListasDeMateriaisToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ListasDeMateriaisToolStripMenuItem.Name = "ListasDeMateriaisToolStripMenuItem"
        Me.ListasDeMateriaisToolStripMenuItem.Size = New System.Drawing.Size(193, 32)
        Me.ListasDeMateriaisToolStripMenuItem.Tag = ""
        Me.ListasDeMateriaisToolStripMenuItem.Text = "Fórmulas e Materiais"
        '
        'VinagreiraToolStripMenuItem
        '
        Me.VinagreiraToolStripMenuItem.Enabled = False
        Me.VinagreiraToolStripMenuItem.Image = CType(resources.GetObject("VinagreiraToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VinagreiraToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.VinagreiraToolStripMenuItem.Name = "VinagreiraToolStripMenuItem"
        Me.VinagreiraToolStripMenuItem.Size = New System.Drawing.Size(193, 32)
        Me.VinagreiraToolStripMenuItem.Tag = "Botao_Vinagreira"
        Me.VinagreiraToolStripMenuItem.Text = "Vinagreira"
        '
        'Expedicao
        '
        Me.Expedicao.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Exp_Expedicao})
        Me.Expedicao.Enabled = False
        Me.Expedicao.Name = "Expedicao"
        Me.Expedicao.Size = New System.Drawing.Size(72, 20)
        Me.Expedicao.Text = "Expedição"
        '
        'Exp_Expedicao
        '
        Me.Exp_Expedicao.Enabled = False
        Me.Exp_Expedicao.Image = CType(resources.GetObject("Exp_Expedicao.Image"), System.Drawing.Image)
        Me.Exp_Expedicao.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Exp_Expedicao.Name = "Exp_Expedicao"
        Me.Exp_Expedicao.Size = New System.Drawing.Size(195, 32)
        Me.Exp_Expedicao.Tag = "Botao_Picking_Expedicao"
        Me.Exp_Expedicao.Text = "Picking de Expedição"
        '
        'Qualidade
        '
        Me.Qualidade.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TabelasToolStripMenuItem, Me.LaboratorioToolStripMenuItem, Me.ManutençãoToolStripMenuItem})
        Me.Qualidade.Enabled = False
        Me.Qualidade.Name = "Qualidade"
        Me.Qualidade.Size = New System.Drawing.Size(73, 20)
        Me.Qualidade.Text = "Qualidade"
        '
        'TabelasToolStripMenuItem
        '
        Me.TabelasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnalisesToolStripMenuItem, Me.ValidaToolStripMenuItem})
        Me.TabelasToolStripMenuItem.Enabled = False
        Me.TabelasToolStripMenuItem.Image = CType(resources.GetObject("TabelasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TabelasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TabelasToolStripMenuItem.Name = "TabelasToolStripMenuItem"
        Me.TabelasToolStripMenuItem.Size = New System.Drawing.Size(166, 32)
        Me.TabelasToolStripMenuItem.Tag = ""
        Me.TabelasToolStripMenuItem.Text = "Tabelas"
        '
        'AnalisesToolStripMenuItem
        '
        Me.AnalisesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TiposDeParametrosToolStripMenuItem, Me.ParametrosToolStripMenuItem, Me.GruposDeArtigosToolStripMenuItem, Me.EspecificaçõesFQToolStripMenuItem, Me.TiposDeProdutoToolStripMenuItem})
        Me.AnalisesToolStripMenuItem.Enabled = False
        Me.AnalisesToolStripMenuItem.Image = CType(resources.GetObject("AnalisesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AnalisesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AnalisesToolStripMenuItem.Name = "AnalisesToolStripMenuItem"
        Me.AnalisesToolStripMenuItem.Size = New System.Drawing.Size(135, 32)
        Me.AnalisesToolStripMenuItem.Tag = ""
        Me.AnalisesToolStripMenuItem.Text = "Análises"
        '
        'TiposDeParametrosToolStripMenuItem
        '
        Me.TiposDeParametrosToolStripMenuItem.Enabled = False
        Me.TiposDeParametrosToolStripMenuItem.Image = CType(resources.GetObject("TiposDeParametrosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TiposDeParametrosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TiposDeParametrosToolStripMenuItem.Name = "TiposDeParametrosToolStripMenuItem"
        Me.TiposDeParametrosToolStripMenuItem.Size = New System.Drawing.Size(201, 32)
        Me.TiposDeParametrosToolStripMenuItem.Tag = ""
        Me.TiposDeParametrosToolStripMenuItem.Text = "Tipos de Parâmetros"
        '
        'ParametrosToolStripMenuItem
        '
        Me.ParametrosToolStripMenuItem.Enabled = False
        Me.ParametrosToolStripMenuItem.Image = CType(resources.GetObject("ParametrosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ParametrosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ParametrosToolStripMenuItem.Name = "ParametrosToolStripMenuItem"
        Me.ParametrosToolStripMenuItem.Size = New System.Drawing.Size(201, 32)
        Me.ParametrosToolStripMenuItem.Tag = ""
        Me.ParametrosToolStripMenuItem.Text = "Parâmetros de Análise"
        '
        'GruposDeArtigosToolStripMenuItem
        '
        Me.GruposDeArtigosToolStripMenuItem.Enabled = False
        Me.GruposDeArtigosToolStripMenuItem.Image = CType(resources.GetObject("GruposDeArtigosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GruposDeArtigosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GruposDeArtigosToolStripMenuItem.Name = "GruposDeArtigosToolStripMenuItem"
        Me.GruposDeArtigosToolStripMenuItem.Size = New System.Drawing.Size(201, 32)
        Me.GruposDeArtigosToolStripMenuItem.Tag = ""
        Me.GruposDeArtigosToolStripMenuItem.Text = "Grupos de Artigos"
        '
        'EspecificaçõesFQToolStripMenuItem
        '
        Me.EspecificaçõesFQToolStripMenuItem.Enabled = False
        Me.EspecificaçõesFQToolStripMenuItem.Image = CType(resources.GetObject("EspecificaçõesFQToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EspecificaçõesFQToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EspecificaçõesFQToolStripMenuItem.Name = "EspecificaçõesFQToolStripMenuItem"
        Me.EspecificaçõesFQToolStripMenuItem.Size = New System.Drawing.Size(201, 32)
        Me.EspecificaçõesFQToolStripMenuItem.Tag = ""
        Me.EspecificaçõesFQToolStripMenuItem.Text = "Especificações FQ"
        '
        'TiposDeProdutoToolStripMenuItem
        '
        Me.TiposDeProdutoToolStripMenuItem.Enabled = False
        Me.TiposDeProdutoToolStripMenuItem.Image = CType(resources.GetObject("TiposDeProdutoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TiposDeProdutoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TiposDeProdutoToolStripMenuItem.Name = "TiposDeProdutoToolStripMenuItem"
        Me.TiposDeProdutoToolStripMenuItem.Size = New System.Drawing.Size(201, 32)
        Me.TiposDeProdutoToolStripMenuItem.Tag = ""
        Me.TiposDeProdutoToolStripMenuItem.Text = "Tipos de Produto"
        '
        'ValidaToolStripMenuItem
        '
        Me.ValidaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConformidadesToolStripMenuItem})
        Me.ValidaToolStripMenuItem.Enabled = False
        Me.ValidaToolStripMenuItem.Image = CType(resources.GetObject("ValidaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ValidaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ValidaToolStripMenuItem.Name = "ValidaToolStripMenuItem"
        Me.ValidaToolStripMenuItem.Size = New System.Drawing.Size(135, 32)
        Me.ValidaToolStripMenuItem.Tag = ""
        Me.ValidaToolStripMenuItem.Text = "Validação"
        '
        'ConformidadesToolStripMenuItem
        '
        Me.ConformidadesToolStripMenuItem.Enabled = False
        Me.ConformidadesToolStripMenuItem.Image = CType(resources.GetObject("ConformidadesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ConformidadesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ConformidadesToolStripMenuItem.Name = "ConformidadesToolStripMenuItem"
        Me.ConformidadesToolStripMenuItem.Size = New System.Drawing.Size(166, 32)
        Me.ConformidadesToolStripMenuItem.Tag = ""
        Me.ConformidadesToolStripMenuItem.Text = "Conformidades"
        '
        'LaboratorioToolStripMenuItem
        '
        Me.LaboratorioToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnalisesFQToolStripMenuItem})
        Me.LaboratorioToolStripMenuItem.Enabled = False
        Me.LaboratorioToolStripMenuItem.Image = CType(resources.GetObject("LaboratorioToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LaboratorioToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.LaboratorioToolStripMenuItem.Name = "LaboratorioToolStripMenuItem"
        Me.LaboratorioToolStripMenuItem.Size = New System.Drawing.Size(166, 32)
        Me.LaboratorioToolStripMenuItem.Tag = ""
        Me.LaboratorioToolStripMenuItem.Text = "Laboratório"
        '
        'AnalisesFQToolStripMenuItem
        '
        Me.AnalisesFQToolStripMenuItem.Image = CType(resources.GetObject("AnalisesFQToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AnalisesFQToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AnalisesFQToolStripMenuItem.Name = "AnalisesFQToolStripMenuItem"
        Me.AnalisesFQToolStripMenuItem.Size = New System.Drawing.Size(145, 32)
        Me.AnalisesFQToolStripMenuItem.Tag = ""
        Me.AnalisesFQToolStripMenuItem.Text = "Analises FQ"
        '
        'ManutençãoToolStripMenuItem
        '
        Me.ManutençãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlteraçãoValidadesToolStripMenuItem})
        Me.ManutençãoToolStripMenuItem.Enabled = False
        Me.ManutençãoToolStripMenuItem.Image = CType(resources.GetObject("ManutençãoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ManutençãoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ManutençãoToolStripMenuItem.Name = "ManutençãoToolStripMenuItem"
        Me.ManutençãoToolStripMenuItem.Size = New System.Drawing.Size(166, 32)
        Me.ManutençãoToolStripMenuItem.Tag = ""
        Me.ManutençãoToolStripMenuItem.Text = "Edição de Lotes"
        '
        'AlteraçãoValidadesToolStripMenuItem
        '
        Me.AlteraçãoValidadesToolStripMenuItem.Image = CType(resources.GetObject("AlteraçãoValidadesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AlteraçãoValidadesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AlteraçãoValidadesToolStripMenuItem.Name = "AlteraçãoValidadesToolStripMenuItem"
        Me.AlteraçãoValidadesToolStripMenuItem.Size = New System.Drawing.Size(203, 32)
        Me.AlteraçãoValidadesToolStripMenuItem.Tag = ""
        Me.AlteraçãoValidadesToolStripMenuItem.Text = "Alteração de Validades"
        '
        'Utilitarios
        '
        Me.Utilitarios.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Util_Calculadora, Me.Util_X64, Me.Util_SelectImpressora})
        Me.Utilitarios.Name = "Utilitarios"
        Me.Utilitarios.Size = New System.Drawing.Size(69, 20)
        Me.Utilitarios.Text = "Utilitários"
        '
        'Util_Calculadora
        '
        Me.Util_Calculadora.Image = CType(resources.GetObject("Util_Calculadora.Image"), System.Drawing.Image)
        Me.Util_Calculadora.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Util_Calculadora.Name = "Util_Calculadora"
        Me.Util_Calculadora.Size = New System.Drawing.Size(199, 42)
        Me.Util_Calculadora.Tag = "Botao_Calculadora"
        Me.Util_Calculadora.Text = "Calculadora"
        '
        'Util_X64
        '
        Me.Util_X64.Enabled = False
        Me.Util_X64.Image = CType(resources.GetObject("Util_X64.Image"), System.Drawing.Image)
        Me.Util_X64.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Util_X64.Name = "Util_X64"
        Me.Util_X64.Size = New System.Drawing.Size(199, 42)
        Me.Util_X64.Tag = "Botao_X64"
        Me.Util_X64.Text = "X64 Comunicações"
        '
        'Util_SelectImpressora
        '
        Me.Util_SelectImpressora.Image = CType(resources.GetObject("Util_SelectImpressora.Image"), System.Drawing.Image)
        Me.Util_SelectImpressora.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Util_SelectImpressora.Name = "Util_SelectImpressora"
        Me.Util_SelectImpressora.Size = New System.Drawing.Size(199, 42)
        Me.Util_SelectImpressora.Tag = "Botao_Print_Select"
        Me.Util_SelectImpressora.Text = "Selecionar Impressora"
        '
        'TimerSolretorDataHora
        '
        Me.TimerSolretorDataHora.Enabled = True
        Me.TimerSolretorDataHora.Interval = 1000
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackgroundImage = CType(resources.GetObject("ToolStrip1.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Botao_Exit, Me.Botao_Logoff, Me.ToolStripSeparator1, Me.Botao_Entradas, Me.Botao_paletizacao, Me.Botao_Producao, Me.Botao_Planeamento, Me.Botao_Picking_Expedicao, Me.Botao_Consulta_Stocks, Me.Botao_Tranf_Armazem, Me.Botao_Vinagreira, Me.ToolStripSeparator2, Me.Botao_TabArtigos, Me.Botao_X64, Me.Botao_Print_Select, Me.Botao_Calculadora, Me.ToolStripSeparator3, Me.Botao_Toutch_On, Me.Botao_Touch_Off, Me.ToolStripSeparator4, Me.ToolStripProgressBar1, Me.ToolStripSeparator5})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1016, 53)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Botao_Exit
        '
        Me.Botao_Exit.AutoSize = False
        Me.Botao_Exit.BackColor = System.Drawing.Color.Transparent
        Me.Botao_Exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Botao_Exit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Botao_Exit.Image = CType(resources.GetObject("Botao_Exit.Image"), System.Drawing.Image)
        Me.Botao_Exit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Botao_Exit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Botao_Exit.Margin = New System.Windows.Forms.Padding(2)
        Me.Botao_Exit.Name = "Botao_Exit"
        Me.Botao_Exit.Size = New System.Drawing.Size(56, 56)
        Me.Botao_Exit.Text = "Fechar Aplicação"
        Me.Botao_Exit.ToolTipText = "Fecha Aplicação"
        '
        'Botao_Logoff
        '
        Me.Botao_Logoff.AutoSize = False
        Me.Botao_Logoff.BackColor = System.Drawing.Color.Transparent
        Me.Botao_Logoff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Botao_Logoff.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Botao_Logoff.Image = CType(resources.GetObject("Botao_Logoff.Image"), System.Drawing.Image)
        Me.Botao_Logoff.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Botao_Logoff.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Botao_Logoff.Margin = New System.Windows.Forms.Padding(2)
        Me.Botao_Logoff.Name = "Botao_Logoff"
        Me.Botao_Logoff.Size = New System.Drawing.Size(56, 56)
        Me.Botao_Logoff.Text = "Terminar Sessão"
        Me.Botao_Logoff.ToolTipText = "Termina Sessão"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Margin = New System.Windows.Forms.Padding(2)
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 49)
        '
        'Botao_Entradas
        '
        Me.Botao_Entradas.AutoSize = False
        Me.Botao_Entradas.BackColor = System.Drawing.Color.Transparent
        Me.Botao_Entradas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Botao_Entradas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Botao_Entradas.Enabled = False
        Me.Botao_Entradas.Image = CType(resources.GetObject("Botao_Entradas.Image"), System.Drawing.Image)
        Me.Botao_Entradas.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Botao_Entradas.ImageTransparentColor = System.Drawing.Color.White
        Me.Botao_Entradas.Margin = New System.Windows.Forms.Padding(2)
        Me.Botao_Entradas.Name = "Botao_Entradas"
        Me.Botao_Entradas.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Botao_Entradas.Size = New System.Drawing.Size(56, 56)
        Me.Botao_Entradas.Text = "Entradas"
        Me.Botao_Entradas.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.Botao_Entradas.ToolTipText = "Entradas"
        '
        'Botao_paletizacao
        '
        Me.Botao_paletizacao.AutoSize = False
        Me.Botao_paletizacao.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Botao_paletizacao.Image = CType(resources.GetObject("Botao_paletizacao.Image"), System.Drawing.Image)
        Me.Botao_paletizacao.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Botao_paletizacao.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Botao_paletizacao.Margin = New System.Windows.Forms.Padding(2)
        Me.Botao_paletizacao.Name = "Botao_paletizacao"
        Me.Botao_paletizacao.Size = New System.Drawing.Size(56, 56)
        Me.Botao_paletizacao.Text = "Paletização"
        Me.Botao_paletizacao.ToolTipText = "Paletização"
        '
        'Botao_Producao
        '
        Me.Botao_Producao.AutoSize = False
        Me.Botao_Producao.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Botao_Producao.Enabled = False
        Me.Botao_Producao.Image = CType(resources.GetObject("Botao_Producao.Image"), System.Drawing.Image)
        Me.Botao_Producao.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Botao_Producao.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Botao_Producao.Margin = New System.Windows.Forms.Padding(2)
        Me.Botao_Producao.Name = "Botao_Producao"
        Me.Botao_Producao.Size = New System.Drawing.Size(56, 56)
        Me.Botao_Producao.Text = "Produção"
        Me.Botao_Producao.ToolTipText = "Produção"
        '
        'Botao_Planeamento
        '
        Me.Botao_Planeamento.AutoSize = False
        Me.Botao_Planeamento.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Botao_Planeamento.Enabled = False
        Me.Botao_Planeamento.Image = CType(resources.GetObject("Botao_Planeamento.Image"), System.Drawing.Image)
        Me.Botao_Planeamento.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Botao_Planeamento.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Botao_Planeamento.Margin = New System.Windows.Forms.Padding(2)
        Me.Botao_Planeamento.Name = "Botao_Planeamento"
        Me.Botao_Planeamento.Size = New System.Drawing.Size(56, 56)
        Me.Botao_Planeamento.Text = "Planeamento de Produção / Expedição"
        Me.Botao_Planeamento.ToolTipText = "Planeamento de Produção / Expedição"
        '
        'Botao_Picking_Expedicao
        '
        Me.Botao_Picking_Expedicao.AutoSize = False
        Me.Botao_Picking_Expedicao.BackColor = System.Drawing.Color.Transparent
        Me.Botao_Picking_Expedicao.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Botao_Picking_Expedicao.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Botao_Picking_Expedicao.Enabled = False
        Me.Botao_Picking_Expedicao.Image = CType(resources.GetObject("Botao_Picking_Expedicao.Image"), System.Drawing.Image)
        Me.Botao_Picking_Expedicao.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Botao_Picking_Expedicao.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Botao_Picking_Expedicao.Margin = New System.Windows.Forms.Padding(2)
        Me.Botao_Picking_Expedicao.Name = "Botao_Picking_Expedicao"
        Me.Botao_Picking_Expedicao.Size = New System.Drawing.Size(56, 56)
        Me.Botao_Picking_Expedicao.Text = "Picking de Expedição"
        Me.Botao_Picking_Expedicao.ToolTipText = "Picking de Expedição"
        '
        'Botao_Consulta_Stocks
        '
        Me.Botao_Consulta_Stocks.AutoSize = False
        Me.Botao_Consulta_Stocks.BackColor = System.Drawing.Color.Transparent
        Me.Botao_Consulta_Stocks.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Botao_Consulta_Stocks.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Botao_Consulta_Stocks.Enabled = False
        Me.Botao_Consulta_Stocks.Image = CType(resources.GetObject("Botao_Consulta_Stocks.Image"), System.Drawing.Image)
        Me.Botao_Consulta_Stocks.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Botao_Consulta_Stocks.Margin = New System.Windows.Forms.Padding(2)
        Me.Botao_Consulta_Stocks.Name = "Botao_Consulta_Stocks"
        Me.Botao_Consulta_Stocks.Size = New System.Drawing.Size(56, 56)
        Me.Botao_Consulta_Stocks.Text = "Consulta de Stocks"
        '
        'Botao_Tranf_Armazem
        '
        Me.Botao_Tranf_Armazem.AutoSize = False
        Me.Botao_Tranf_Armazem.BackColor = System.Drawing.Color.Transparent
        Me.Botao_Tranf_Armazem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Botao_Tranf_Armazem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Botao_Tranf_Armazem.Enabled = False
        Me.Botao_Tranf_Armazem.Image = CType(resources.GetObject("Botao_Tranf_Armazem.Image"), System.Drawing.Image)
        Me.Botao_Tranf_Armazem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Botao_Tranf_Armazem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Botao_Tranf_Armazem.Margin = New System.Windows.Forms.Padding(2)
        Me.Botao_Tranf_Armazem.Name = "Botao_Tranf_Armazem"
        Me.Botao_Tranf_Armazem.Size = New System.Drawing.Size(56, 56)
        Me.Botao_Tranf_Armazem.Text = "Transferências de Armazém"
        Me.Botao_Tranf_Armazem.ToolTipText = "Transferências de Armazém"
        '
        'Botao_Vinagreira
        '
        Me.Botao_Vinagreira.AutoSize = False
        Me.Botao_Vinagreira.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Botao_Vinagreira.Enabled = False
        Me.Botao_Vinagreira.Image = CType(resources.GetObject("Botao_Vinagreira.Image"), System.Drawing.Image)
        Me.Botao_Vinagreira.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Botao_Vinagreira.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Botao_Vinagreira.Margin = New System.Windows.Forms.Padding(2)
        Me.Botao_Vinagreira.Name = "Botao_Vinagreira"
        Me.Botao_Vinagreira.Size = New System.Drawing.Size(56, 56)
        Me.Botao_Vinagreira.Text = "Vinagreira"
        Me.Botao_Vinagreira.ToolTipText = "Vinagreira"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Margin = New System.Windows.Forms.Padding(2)
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 49)
        '
        'Botao_TabArtigos
        '
        Me.Botao_TabArtigos.AutoSize = False
        Me.Botao_TabArtigos.BackColor = System.Drawing.Color.Transparent
        Me.Botao_TabArtigos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Botao_TabArtigos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Botao_TabArtigos.Image = CType(resources.GetObject("Botao_TabArtigos.Image"), System.Drawing.Image)
        Me.Botao_TabArtigos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Botao_TabArtigos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Botao_TabArtigos.Margin = New System.Windows.Forms.Padding(2)
        Me.Botao_TabArtigos.Name = "Botao_TabArtigos"
        Me.Botao_TabArtigos.Size = New System.Drawing.Size(56, 56)
        Me.Botao_TabArtigos.Text = "Tabelas de Artigos"
        Me.Botao_TabArtigos.ToolTipText = "Tabelas de Artigos"
        '
        'Botao_X64
        '
        Me.Botao_X64.AutoSize = False
        Me.Botao_X64.BackColor = System.Drawing.Color.Transparent
        Me.Botao_X64.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Botao_X64.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Botao_X64.Enabled = False
        Me.Botao_X64.Image = CType(resources.GetObject("Botao_X64.Image"), System.Drawing.Image)
        Me.Botao_X64.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Botao_X64.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Botao_X64.Margin = New System.Windows.Forms.Padding(2)
        Me.Botao_X64.Name = "Botao_X64"
        Me.Botao_X64.Size = New System.Drawing.Size(56, 56)
        Me.Botao_X64.Text = "X64 Comunicações"
        Me.Botao_X64.ToolTipText = "X64 Comunicações"
        '
        'Botao_Print_Select
        '
        Me.Botao_Print_Select.AutoSize = False
        Me.Botao_Print_Select.BackColor = System.Drawing.Color.Transparent
        Me.Botao_Print_Select.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Botao_Print_Select.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Botao_Print_Select.Image = CType(resources.GetObject("Botao_Print_Select.Image"), System.Drawing.Image)
        Me.Botao_Print_Select.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Botao_Print_Select.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Botao_Print_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Botao_Print_Select.Name = "Botao_Print_Select"
        Me.Botao_Print_Select.Size = New System.Drawing.Size(56, 56)
        Me.Botao_Print_Select.Text = "Selecionar Impressora"
        Me.Botao_Print_Select.ToolTipText = "Seleciona Impressora"
        '
        'Botao_Calculadora
        '
        Me.Botao_Calculadora.AutoSize = False
        Me.Botao_Calculadora.BackColor = System.Drawing.Color.Transparent
        Me.Botao_Calculadora.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Botao_Calculadora.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Botao_Calculadora.Image = CType(resources.GetObject("Botao_Calculadora.Image"), System.Drawing.Image)
        Me.Botao_Calculadora.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Botao_Calculadora.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Botao_Calculadora.Margin = New System.Windows.Forms.Padding(2)
        Me.Botao_Calculadora.Name = "Botao_Calculadora"
        Me.Botao_Calculadora.Size = New System.Drawing.Size(56, 56)
        Me.Botao_Calculadora.Text = "Calculadora"
        Me.Botao_Calculadora.ToolTipText = "Calculadora"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Margin = New System.Windows.Forms.Padding(2)
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 49)
        '
        'Botao_Toutch_On
        '
        Me.Botao_Toutch_On.AutoSize = False
        Me.Botao_Toutch_On.BackColor = System.Drawing.Color.Transparent
        Me.Botao_Toutch_On.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Botao_Toutch_On.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Botao_Toutch_On.Image = CType(resources.GetObject("Botao_Toutch_On.Image"), System.Drawing.Image)
        Me.Botao_Toutch_On.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Botao_Toutch_On.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Botao_Toutch_On.Margin = New System.Windows.Forms.Padding(2)
        Me.Botao_Toutch_On.Name = "Botao_Toutch_On"
        Me.Botao_Toutch_On.Size = New System.Drawing.Size(56, 56)
        Me.Botao_Toutch_On.Text = "Touch Ligado"
        Me.Botao_Toutch_On.ToolTipText = "Desliga Teclado no Ecrã"
        Me.Botao_Toutch_On.Visible = False
        '
        'Botao_Touch_Off
        '
        Me.Botao_Touch_Off.AutoSize = False
        Me.Botao_Touch_Off.BackColor = System.Drawing.Color.Transparent
        Me.Botao_Touch_Off.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Botao_Touch_Off.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Botao_Touch_Off.Image = CType(resources.GetObject("Botao_Touch_Off.Image"), System.Drawing.Image)
        Me.Botao_Touch_Off.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Botao_Touch_Off.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Botao_Touch_Off.Margin = New System.Windows.Forms.Padding(2)
        Me.Botao_Touch_Off.Name = "Botao_Touch_Off"
        Me.Botao_Touch_Off.Size = New System.Drawing.Size(56, 56)
        Me.Botao_Touch_Off.Text = "Touch Desligado"
        Me.Botao_Touch_Off.ToolTipText = "Activa Teclado no Ecrã"
        Me.Botao_Touch_Off.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 53)
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.AutoSize = False
        Me.ToolStripProgressBar1.BackColor = System.Drawing.Color.Linen
        Me.ToolStripProgressBar1.ForeColor = System.Drawing.Color.SteelBlue
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 15)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 53)
        '
        'TimerSolretorLembretes
        '
        Me.TimerSolretorLembretes.Enabled = True
        Me.TimerSolretorLembretes.Interval = 30000
        '
        'FormSolretor0Principal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(TableLayoutPanelSolretor)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(1024, 754)
        Me.Name = "FormSolretor0Principal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BE TRACE - Software Integrado de Rastreabilidade - V3"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        TableLayoutPanelSolretor.ResumeLayout(False)
        TableLayoutPanelSolretor.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSAPLinkON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSAPLinkOFF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Administracao As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Adm_TestesDesenvolvimento As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Recepcao As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rec_Entradas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestesDev_TreeView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelSolretorUtilizador As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorData As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorNomeApp As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TimerSolretorDataHora As System.Windows.Forms.Timer
    Friend WithEvents Adm_LogOff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Adm_Exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Adm_AlterarPassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Armazem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Producao As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Planeamento As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Expedicao As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Qualidade As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Botao_Entradas As System.Windows.Forms.ToolStripButton
    Friend WithEvents Botao_Picking_Expedicao As System.Windows.Forms.ToolStripButton
    Friend WithEvents Botao_Consulta_Stocks As System.Windows.Forms.ToolStripButton
    Friend WithEvents Botao_paletizacao As System.Windows.Forms.ToolStripButton
    Friend WithEvents Botao_Exit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TestesDev_EANUCC128 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Prod_Paletizacao As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Utilitarios As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Util_Calculadora As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Botao_Calculadora As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TimerSolretorLembretes As System.Windows.Forms.Timer
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Botao_Toutch_On As System.Windows.Forms.ToolStripButton
    Friend WithEvents Exp_Expedicao As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Botao_Logoff As System.Windows.Forms.ToolStripButton
    Friend WithEvents LabelSolretorPrincipalServer As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorPrincipalbd As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorPrincipalEmpresa As System.Windows.Forms.Label
    Friend WithEvents Arm_ConsultaStocks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestesDev_DataGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Plan_ProducaoExpedicao As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Botao_Planeamento As System.Windows.Forms.ToolStripButton
    Friend WithEvents Util_X64 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Prod_Producao As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Arm_TransferenciasArmazem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Botao_Tranf_Armazem As System.Windows.Forms.ToolStripButton
    Friend WithEvents Util_SelectImpressora As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListasDeMateriaisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VinagreiraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Botao_Vinagreira As System.Windows.Forms.ToolStripButton
    Friend WithEvents Botao_Producao As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabelasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnalisesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TiposDeParametrosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParametrosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GruposDeArtigosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EspecificaçõesFQToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TiposDeProdutoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaboratorioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnalisesFQToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ValidaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConformidadesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManutençãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlteraçãoValidadesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rec_Devoluçoes_Fornecedor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Botao_Touch_Off As System.Windows.Forms.ToolStripButton
    Friend WithEvents PictureBoxSAPLinkON As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSAPLinkOFF As System.Windows.Forms.PictureBox
    Friend WithEvents Botao_Print_Select As System.Windows.Forms.ToolStripButton
    Friend WithEvents Botao_X64 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Adm_Gestao_de_Utilizadores As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Adm_Perfis_e_Acessos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabelasToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManutençãoTabelasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArtigosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Botao_TabArtigos As System.Windows.Forms.ToolStripButton

End Class
