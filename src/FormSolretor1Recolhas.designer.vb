Partial Class FormSolretor1Recolhas
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor1Recolhas))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelArtigo = New System.Windows.Forms.Panel()
        Me.btSair = New System.Windows.Forms.Button()
        Me.dgvArtigo = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.gbRecolha_Cab = New System.Windows.Forms.GroupBox()
        Me.lbMaquina = New System.Windows.Forms.Label()
        Me.tbDataValidade = New System.Windows.Forms.TextBox()
        Me.tbDataRegisto = New System.Windows.Forms.TextBox()
        Me.cbMaquina = New System.Windows.Forms.ComboBox()
        Me.tbDataFim = New System.Windows.Forms.TextBox()
        Me.tbDataInicio = New System.Windows.Forms.TextBox()
        Me.lbRecolha = New System.Windows.Forms.Label()
        Me.lbPavilhao = New System.Windows.Forms.Label()
        Me.lbDataInicio = New System.Windows.Forms.Label()
        Me.lbLote = New System.Windows.Forms.Label()
        Me.lbDataValidade = New System.Windows.Forms.Label()
        Me.tbRecolha = New System.Windows.Forms.TextBox()
        Me.cbPavilhao = New System.Windows.Forms.ComboBox()
        Me.tbLote = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btFinalizarRecolha = New System.Windows.Forms.Button()
        Me.btInicioRecolha = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lbUser = New System.Windows.Forms.Label()
        Me.tbUtilizador = New System.Windows.Forms.TextBox()
        Me.PanelInferior = New System.Windows.Forms.Panel()
        Me.gbArtigo = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbCodArtigo = New System.Windows.Forms.TextBox()
        Me.cbArtigo = New System.Windows.Forms.ComboBox()
        Me.lbArtigo = New System.Windows.Forms.Label()
        Me.PanelLeftFundo = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbPesoMedioOvo = New System.Windows.Forms.Label()
        Me.tbQtdDz = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TableLayoutPNumeros = New System.Windows.Forms.TableLayoutPanel()
        Me.btC = New System.Windows.Forms.Button()
        Me.bt0 = New System.Windows.Forms.Button()
        Me.btVirgula = New System.Windows.Forms.Button()
        Me.bt9 = New System.Windows.Forms.Button()
        Me.bt8 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.bt6 = New System.Windows.Forms.Button()
        Me.bt5 = New System.Windows.Forms.Button()
        Me.bt4 = New System.Windows.Forms.Button()
        Me.bt3 = New System.Windows.Forms.Button()
        Me.bt2 = New System.Windows.Forms.Button()
        Me.bt1 = New System.Windows.Forms.Button()
        Me.lbPeso = New System.Windows.Forms.Label()
        Me.tbQuantidade = New System.Windows.Forms.TextBox()
        Me.lbQuantidade = New System.Windows.Forms.Label()
        Me.tbPeso = New System.Windows.Forms.TextBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.PanelLeft = New System.Windows.Forms.Panel()
        Me.gbInfRecolha_lin = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbArmazem = New System.Windows.Forms.ComboBox()
        Me.lbDestino = New System.Windows.Forms.Label()
        Me.cbDestino = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbTipoOvo = New System.Windows.Forms.ComboBox()
        Me.lbTipoProducao = New System.Windows.Forms.Label()
        Me.cbTipoProducao = New System.Windows.Forms.ComboBox()
        Me.PanelGridView = New System.Windows.Forms.Panel()
        Me.dgvRecolha_Lin = New System.Windows.Forms.DataGridView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbSolretorGTIN = New System.Windows.Forms.Label()
        Me.lbSolretorPeso = New System.Windows.Forms.Label()
        Me.lbSolretor_IA_37_QtdNumUnid = New System.Windows.Forms.Label()
        Me.lbSolreTor_IA_30_Qtd = New System.Windows.Forms.Label()
        Me.lbSolreTor_EANArtigo = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonSolretorSair = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.btRetroceder = New System.Windows.Forms.Button()
        Me.ButtonSolretorPrint = New System.Windows.Forms.Button()
        Me.btLimpaDados = New System.Windows.Forms.Button()
        Me.ButtonReimprimir = New System.Windows.Forms.Button()
        Me.btAvancar = New System.Windows.Forms.Button()
        Me.ButtonSolretorEliminaSSCC = New System.Windows.Forms.Button()
        Me.TimerPrint = New System.Windows.Forms.Timer(Me.components)
        Me.TimerPause = New System.Windows.Forms.Timer(Me.components)
        Me.Timeretiquetapequena = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.PrintPreviewDialogResumo = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.TimerPrintResumoRec = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelArtigo.SuspendLayout()
        CType(Me.dgvArtigo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.gbRecolha_Cab.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanelInferior.SuspendLayout()
        Me.gbArtigo.SuspendLayout()
        Me.PanelLeftFundo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPNumeros.SuspendLayout()
        Me.PanelLeft.SuspendLayout()
        Me.gbInfRecolha_lin.SuspendLayout()
        Me.PanelGridView.SuspendLayout()
        CType(Me.dgvRecolha_Lin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1003, 614)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.PanelArtigo)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.PanelInferior)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(907, 608)
        Me.Panel1.TabIndex = 1
        '
        'PanelArtigo
        '
        Me.PanelArtigo.BackColor = System.Drawing.Color.LightYellow
        Me.PanelArtigo.Controls.Add(Me.btSair)
        Me.PanelArtigo.Controls.Add(Me.dgvArtigo)
        Me.PanelArtigo.Location = New System.Drawing.Point(30, 215)
        Me.PanelArtigo.Name = "PanelArtigo"
        Me.PanelArtigo.Size = New System.Drawing.Size(791, 162)
        Me.PanelArtigo.TabIndex = 19
        Me.PanelArtigo.Visible = False
        '
        'btSair
        '
        Me.btSair.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btSair.BackColor = System.Drawing.Color.Gainsboro
        Me.btSair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSair.Location = New System.Drawing.Point(734, 7)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(52, 43)
        Me.btSair.TabIndex = 30
        Me.btSair.Text = "Sair"
        Me.btSair.UseVisualStyleBackColor = False
        '
        'dgvArtigo
        '
        Me.dgvArtigo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvArtigo.Location = New System.Drawing.Point(3, 5)
        Me.dgvArtigo.Name = "dgvArtigo"
        Me.dgvArtigo.Size = New System.Drawing.Size(724, 152)
        Me.dgvArtigo.TabIndex = 21
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.gbRecolha_Cab)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(907, 162)
        Me.Panel2.TabIndex = 0
        '
        'gbRecolha_Cab
        '
        Me.gbRecolha_Cab.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbRecolha_Cab.Controls.Add(Me.lbMaquina)
        Me.gbRecolha_Cab.Controls.Add(Me.tbDataValidade)
        Me.gbRecolha_Cab.Controls.Add(Me.tbDataRegisto)
        Me.gbRecolha_Cab.Controls.Add(Me.cbMaquina)
        Me.gbRecolha_Cab.Controls.Add(Me.tbDataFim)
        Me.gbRecolha_Cab.Controls.Add(Me.tbDataInicio)
        Me.gbRecolha_Cab.Controls.Add(Me.lbRecolha)
        Me.gbRecolha_Cab.Controls.Add(Me.lbPavilhao)
        Me.gbRecolha_Cab.Controls.Add(Me.lbDataInicio)
        Me.gbRecolha_Cab.Controls.Add(Me.lbLote)
        Me.gbRecolha_Cab.Controls.Add(Me.lbDataValidade)
        Me.gbRecolha_Cab.Controls.Add(Me.tbRecolha)
        Me.gbRecolha_Cab.Controls.Add(Me.cbPavilhao)
        Me.gbRecolha_Cab.Controls.Add(Me.tbLote)
        Me.gbRecolha_Cab.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbRecolha_Cab.Location = New System.Drawing.Point(3, 5)
        Me.gbRecolha_Cab.Name = "gbRecolha_Cab"
        Me.gbRecolha_Cab.Size = New System.Drawing.Size(651, 147)
        Me.gbRecolha_Cab.TabIndex = 1
        Me.gbRecolha_Cab.TabStop = False
        Me.gbRecolha_Cab.Text = "Dados Recolha"
        '
        'lbMaquina
        '
        Me.lbMaquina.AutoSize = True
        Me.lbMaquina.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMaquina.Location = New System.Drawing.Point(29, 118)
        Me.lbMaquina.Name = "lbMaquina"
        Me.lbMaquina.Size = New System.Drawing.Size(114, 16)
        Me.lbMaquina.TabIndex = 13
        Me.lbMaquina.Text = "Maquina Recolha"
        '
        'tbDataValidade
        '
        Me.tbDataValidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDataValidade.Location = New System.Drawing.Point(459, 93)
        Me.tbDataValidade.Name = "tbDataValidade"
        Me.tbDataValidade.ReadOnly = True
        Me.tbDataValidade.Size = New System.Drawing.Size(181, 24)
        Me.tbDataValidade.TabIndex = 15
        '
        'tbDataRegisto
        '
        Me.tbDataRegisto.Location = New System.Drawing.Point(344, 110)
        Me.tbDataRegisto.Name = "tbDataRegisto"
        Me.tbDataRegisto.Size = New System.Drawing.Size(0, 26)
        Me.tbDataRegisto.TabIndex = 11
        '
        'cbMaquina
        '
        Me.cbMaquina.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMaquina.FormattingEnabled = True
        Me.cbMaquina.Items.AddRange(New Object() {"Pavilhao 1", "Pavilhao 2 ", "Pavilhao Norte", "Pavilhao Sul"})
        Me.cbMaquina.Location = New System.Drawing.Point(149, 103)
        Me.cbMaquina.Name = "cbMaquina"
        Me.cbMaquina.Size = New System.Drawing.Size(172, 33)
        Me.cbMaquina.TabIndex = 12
        '
        'tbDataFim
        '
        Me.tbDataFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDataFim.Location = New System.Drawing.Point(441, 28)
        Me.tbDataFim.Name = "tbDataFim"
        Me.tbDataFim.ReadOnly = True
        Me.tbDataFim.Size = New System.Drawing.Size(0, 24)
        Me.tbDataFim.TabIndex = 11
        '
        'tbDataInicio
        '
        Me.tbDataInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDataInicio.Location = New System.Drawing.Point(459, 29)
        Me.tbDataInicio.Name = "tbDataInicio"
        Me.tbDataInicio.ReadOnly = True
        Me.tbDataInicio.Size = New System.Drawing.Size(181, 24)
        Me.tbDataInicio.TabIndex = 10
        '
        'lbRecolha
        '
        Me.lbRecolha.AutoSize = True
        Me.lbRecolha.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRecolha.Location = New System.Drawing.Point(29, 33)
        Me.lbRecolha.Name = "lbRecolha"
        Me.lbRecolha.Size = New System.Drawing.Size(93, 16)
        Me.lbRecolha.TabIndex = 1
        Me.lbRecolha.Text = "&Recolha Num:"
        '
        'lbPavilhao
        '
        Me.lbPavilhao.AutoSize = True
        Me.lbPavilhao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPavilhao.Location = New System.Drawing.Point(32, 77)
        Me.lbPavilhao.Name = "lbPavilhao"
        Me.lbPavilhao.Size = New System.Drawing.Size(61, 16)
        Me.lbPavilhao.TabIndex = 0
        Me.lbPavilhao.Text = "Pavilhão"
        '
        'lbDataInicio
        '
        Me.lbDataInicio.AutoSize = True
        Me.lbDataInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDataInicio.Location = New System.Drawing.Point(355, 33)
        Me.lbDataInicio.Name = "lbDataInicio"
        Me.lbDataInicio.Size = New System.Drawing.Size(74, 16)
        Me.lbDataInicio.TabIndex = 8
        Me.lbDataInicio.Text = "Data Inicio "
        '
        'lbLote
        '
        Me.lbLote.AutoSize = True
        Me.lbLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLote.Location = New System.Drawing.Point(355, 66)
        Me.lbLote.Name = "lbLote"
        Me.lbLote.Size = New System.Drawing.Size(95, 16)
        Me.lbLote.TabIndex = 2
        Me.lbLote.Text = "&Num.: Lote Dia"
        '
        'lbDataValidade
        '
        Me.lbDataValidade.AutoSize = True
        Me.lbDataValidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDataValidade.Location = New System.Drawing.Point(355, 96)
        Me.lbDataValidade.Name = "lbDataValidade"
        Me.lbDataValidade.Size = New System.Drawing.Size(95, 16)
        Me.lbDataValidade.TabIndex = 9
        Me.lbDataValidade.Text = "Data Validade"
        '
        'tbRecolha
        '
        Me.tbRecolha.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRecolha.Location = New System.Drawing.Point(149, 29)
        Me.tbRecolha.Name = "tbRecolha"
        Me.tbRecolha.ReadOnly = True
        Me.tbRecolha.Size = New System.Drawing.Size(172, 24)
        Me.tbRecolha.TabIndex = 3
        '
        'cbPavilhao
        '
        Me.cbPavilhao.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPavilhao.FormattingEnabled = True
        Me.cbPavilhao.Items.AddRange(New Object() {"Pavilhao 1", "Pavilhao 2 ", "Pavilhao Norte", "Pavilhao Sul"})
        Me.cbPavilhao.Location = New System.Drawing.Point(149, 61)
        Me.cbPavilhao.Name = "cbPavilhao"
        Me.cbPavilhao.Size = New System.Drawing.Size(172, 33)
        Me.cbPavilhao.TabIndex = 4
        '
        'tbLote
        '
        Me.tbLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLote.Location = New System.Drawing.Point(459, 61)
        Me.tbLote.Name = "tbLote"
        Me.tbLote.Size = New System.Drawing.Size(181, 24)
        Me.tbLote.TabIndex = 5
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.btFinalizarRecolha, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.btInicioRecolha, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel3, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(684, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(200, 162)
        Me.TableLayoutPanel3.TabIndex = 13
        '
        'btFinalizarRecolha
        '
        Me.btFinalizarRecolha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btFinalizarRecolha.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btFinalizarRecolha.Location = New System.Drawing.Point(3, 111)
        Me.btFinalizarRecolha.Name = "btFinalizarRecolha"
        Me.btFinalizarRecolha.Size = New System.Drawing.Size(194, 48)
        Me.btFinalizarRecolha.TabIndex = 14
        Me.btFinalizarRecolha.Text = "Finalizar  Recolha"
        Me.btFinalizarRecolha.UseVisualStyleBackColor = True
        '
        'btInicioRecolha
        '
        Me.btInicioRecolha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btInicioRecolha.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btInicioRecolha.Location = New System.Drawing.Point(3, 57)
        Me.btInicioRecolha.Name = "btInicioRecolha"
        Me.btInicioRecolha.Size = New System.Drawing.Size(194, 48)
        Me.btInicioRecolha.TabIndex = 13
        Me.btInicioRecolha.Text = "Inicio Recolha"
        Me.btInicioRecolha.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lbUser)
        Me.Panel3.Controls.Add(Me.tbUtilizador)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(194, 48)
        Me.Panel3.TabIndex = 15
        '
        'lbUser
        '
        Me.lbUser.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbUser.AutoSize = True
        Me.lbUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUser.Location = New System.Drawing.Point(19, 5)
        Me.lbUser.Name = "lbUser"
        Me.lbUser.Size = New System.Drawing.Size(78, 16)
        Me.lbUser.TabIndex = 10
        Me.lbUser.Text = "Utilizador:"
        '
        'tbUtilizador
        '
        Me.tbUtilizador.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUtilizador.Location = New System.Drawing.Point(22, 22)
        Me.tbUtilizador.Name = "tbUtilizador"
        Me.tbUtilizador.ReadOnly = True
        Me.tbUtilizador.Size = New System.Drawing.Size(153, 22)
        Me.tbUtilizador.TabIndex = 11
        '
        'PanelInferior
        '
        Me.PanelInferior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelInferior.Controls.Add(Me.gbArtigo)
        Me.PanelInferior.Controls.Add(Me.PanelLeftFundo)
        Me.PanelInferior.Controls.Add(Me.PanelLeft)
        Me.PanelInferior.Controls.Add(Me.PanelGridView)
        Me.PanelInferior.Location = New System.Drawing.Point(0, 161)
        Me.PanelInferior.Name = "PanelInferior"
        Me.PanelInferior.Size = New System.Drawing.Size(907, 447)
        Me.PanelInferior.TabIndex = 1
        '
        'gbArtigo
        '
        Me.gbArtigo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbArtigo.Controls.Add(Me.Label4)
        Me.gbArtigo.Controls.Add(Me.tbCodArtigo)
        Me.gbArtigo.Controls.Add(Me.cbArtigo)
        Me.gbArtigo.Controls.Add(Me.lbArtigo)
        Me.gbArtigo.Location = New System.Drawing.Point(3, 3)
        Me.gbArtigo.Name = "gbArtigo"
        Me.gbArtigo.Size = New System.Drawing.Size(901, 59)
        Me.gbArtigo.TabIndex = 4
        Me.gbArtigo.TabStop = False
        Me.gbArtigo.Text = "Artigo"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(327, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 16)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = " Artigo"
        '
        'tbCodArtigo
        '
        Me.tbCodArtigo.Location = New System.Drawing.Point(143, 22)
        Me.tbCodArtigo.Name = "tbCodArtigo"
        Me.tbCodArtigo.Size = New System.Drawing.Size(172, 20)
        Me.tbCodArtigo.TabIndex = 20
        '
        'cbArtigo
        '
        Me.cbArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbArtigo.FormattingEnabled = True
        Me.cbArtigo.Items.AddRange(New Object() {"Gaiolas Enrequecidas", "Gaiolas Comuns", "Gaiolas Ar Livre"})
        Me.cbArtigo.Location = New System.Drawing.Point(379, 18)
        Me.cbArtigo.Name = "cbArtigo"
        Me.cbArtigo.Size = New System.Drawing.Size(496, 24)
        Me.cbArtigo.TabIndex = 13
        '
        'lbArtigo
        '
        Me.lbArtigo.AutoSize = True
        Me.lbArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArtigo.Location = New System.Drawing.Point(23, 23)
        Me.lbArtigo.Name = "lbArtigo"
        Me.lbArtigo.Size = New System.Drawing.Size(77, 16)
        Me.lbArtigo.TabIndex = 12
        Me.lbArtigo.Text = " &Cod. Artigo"
        '
        'PanelLeftFundo
        '
        Me.PanelLeftFundo.Controls.Add(Me.GroupBox1)
        Me.PanelLeftFundo.Location = New System.Drawing.Point(0, 259)
        Me.PanelLeftFundo.Name = "PanelLeftFundo"
        Me.PanelLeftFundo.Size = New System.Drawing.Size(456, 185)
        Me.PanelLeftFundo.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.lbPesoMedioOvo)
        Me.GroupBox1.Controls.Add(Me.tbQtdDz)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPNumeros)
        Me.GroupBox1.Controls.Add(Me.lbPeso)
        Me.GroupBox1.Controls.Add(Me.tbQuantidade)
        Me.GroupBox1.Controls.Add(Me.lbQuantidade)
        Me.GroupBox1.Controls.Add(Me.tbPeso)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(456, 185)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 20)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "AVG Peso Ovo"
        '
        'lbPesoMedioOvo
        '
        Me.lbPesoMedioOvo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lbPesoMedioOvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPesoMedioOvo.ForeColor = System.Drawing.Color.Black
        Me.lbPesoMedioOvo.Location = New System.Drawing.Point(110, 16)
        Me.lbPesoMedioOvo.Name = "lbPesoMedioOvo"
        Me.lbPesoMedioOvo.Size = New System.Drawing.Size(120, 23)
        Me.lbPesoMedioOvo.TabIndex = 17
        Me.lbPesoMedioOvo.Text = "0.0"
        Me.lbPesoMedioOvo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbQtdDz
        '
        Me.tbQtdDz.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbQtdDz.Location = New System.Drawing.Point(110, 94)
        Me.tbQtdDz.Name = "tbQtdDz"
        Me.tbQtdDz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbQtdDz.Size = New System.Drawing.Size(120, 38)
        Me.tbQtdDz.TabIndex = 16
        Me.tbQtdDz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 16)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Qtd.: Dz."
        '
        'TableLayoutPNumeros
        '
        Me.TableLayoutPNumeros.ColumnCount = 3
        Me.TableLayoutPNumeros.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPNumeros.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPNumeros.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPNumeros.Controls.Add(Me.btC, 2, 3)
        Me.TableLayoutPNumeros.Controls.Add(Me.bt0, 1, 3)
        Me.TableLayoutPNumeros.Controls.Add(Me.btVirgula, 0, 3)
        Me.TableLayoutPNumeros.Controls.Add(Me.bt9, 2, 2)
        Me.TableLayoutPNumeros.Controls.Add(Me.bt8, 1, 2)
        Me.TableLayoutPNumeros.Controls.Add(Me.Button14, 0, 2)
        Me.TableLayoutPNumeros.Controls.Add(Me.bt6, 2, 1)
        Me.TableLayoutPNumeros.Controls.Add(Me.bt5, 1, 1)
        Me.TableLayoutPNumeros.Controls.Add(Me.bt4, 0, 1)
        Me.TableLayoutPNumeros.Controls.Add(Me.bt3, 2, 0)
        Me.TableLayoutPNumeros.Controls.Add(Me.bt2, 1, 0)
        Me.TableLayoutPNumeros.Controls.Add(Me.bt1, 0, 0)
        Me.TableLayoutPNumeros.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPNumeros.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPNumeros.Location = New System.Drawing.Point(253, 16)
        Me.TableLayoutPNumeros.Name = "TableLayoutPNumeros"
        Me.TableLayoutPNumeros.RowCount = 4
        Me.TableLayoutPNumeros.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPNumeros.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPNumeros.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPNumeros.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPNumeros.Size = New System.Drawing.Size(200, 166)
        Me.TableLayoutPNumeros.TabIndex = 1
        '
        'btC
        '
        Me.btC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btC.Location = New System.Drawing.Point(135, 126)
        Me.btC.Name = "btC"
        Me.btC.Size = New System.Drawing.Size(62, 37)
        Me.btC.TabIndex = 11
        Me.btC.Text = "&C"
        Me.btC.UseVisualStyleBackColor = True
        '
        'bt0
        '
        Me.bt0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bt0.Location = New System.Drawing.Point(69, 126)
        Me.bt0.Name = "bt0"
        Me.bt0.Size = New System.Drawing.Size(60, 37)
        Me.bt0.TabIndex = 10
        Me.bt0.Text = "0"
        Me.bt0.UseVisualStyleBackColor = True
        '
        'btVirgula
        '
        Me.btVirgula.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btVirgula.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btVirgula.Location = New System.Drawing.Point(3, 126)
        Me.btVirgula.Name = "btVirgula"
        Me.btVirgula.Size = New System.Drawing.Size(60, 37)
        Me.btVirgula.TabIndex = 9
        Me.btVirgula.Text = ","
        Me.btVirgula.UseVisualStyleBackColor = True
        '
        'bt9
        '
        Me.bt9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bt9.Location = New System.Drawing.Point(135, 85)
        Me.bt9.Name = "bt9"
        Me.bt9.Size = New System.Drawing.Size(62, 35)
        Me.bt9.TabIndex = 8
        Me.bt9.Text = "9"
        Me.bt9.UseVisualStyleBackColor = True
        '
        'bt8
        '
        Me.bt8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bt8.Location = New System.Drawing.Point(69, 85)
        Me.bt8.Name = "bt8"
        Me.bt8.Size = New System.Drawing.Size(60, 35)
        Me.bt8.TabIndex = 7
        Me.bt8.Text = "8"
        Me.bt8.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.AccessibleDescription = "bt7"
        Me.Button14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button14.Location = New System.Drawing.Point(3, 85)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(60, 35)
        Me.Button14.TabIndex = 6
        Me.Button14.Text = "7"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'bt6
        '
        Me.bt6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bt6.Location = New System.Drawing.Point(135, 44)
        Me.bt6.Name = "bt6"
        Me.bt6.Size = New System.Drawing.Size(62, 35)
        Me.bt6.TabIndex = 5
        Me.bt6.Text = "6"
        Me.bt6.UseVisualStyleBackColor = True
        '
        'bt5
        '
        Me.bt5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bt5.Location = New System.Drawing.Point(69, 44)
        Me.bt5.Name = "bt5"
        Me.bt5.Size = New System.Drawing.Size(60, 35)
        Me.bt5.TabIndex = 4
        Me.bt5.Text = "5"
        Me.bt5.UseVisualStyleBackColor = True
        '
        'bt4
        '
        Me.bt4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bt4.Location = New System.Drawing.Point(3, 44)
        Me.bt4.Name = "bt4"
        Me.bt4.Size = New System.Drawing.Size(60, 35)
        Me.bt4.TabIndex = 3
        Me.bt4.Text = "4"
        Me.bt4.UseVisualStyleBackColor = True
        '
        'bt3
        '
        Me.bt3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bt3.Location = New System.Drawing.Point(135, 3)
        Me.bt3.Name = "bt3"
        Me.bt3.Size = New System.Drawing.Size(62, 35)
        Me.bt3.TabIndex = 2
        Me.bt3.Text = "3"
        Me.bt3.UseVisualStyleBackColor = True
        '
        'bt2
        '
        Me.bt2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bt2.Location = New System.Drawing.Point(69, 3)
        Me.bt2.Name = "bt2"
        Me.bt2.Size = New System.Drawing.Size(60, 35)
        Me.bt2.TabIndex = 1
        Me.bt2.Text = "2"
        Me.bt2.UseVisualStyleBackColor = True
        '
        'bt1
        '
        Me.bt1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bt1.Location = New System.Drawing.Point(3, 3)
        Me.bt1.Name = "bt1"
        Me.bt1.Size = New System.Drawing.Size(60, 35)
        Me.bt1.TabIndex = 0
        Me.bt1.Text = "1"
        Me.bt1.UseVisualStyleBackColor = True
        '
        'lbPeso
        '
        Me.lbPeso.AutoSize = True
        Me.lbPeso.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPeso.Location = New System.Drawing.Point(20, 64)
        Me.lbPeso.Name = "lbPeso"
        Me.lbPeso.Size = New System.Drawing.Size(44, 16)
        Me.lbPeso.TabIndex = 10
        Me.lbPeso.Text = "Peso"
        '
        'tbQuantidade
        '
        Me.tbQuantidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbQuantidade.Location = New System.Drawing.Point(110, 140)
        Me.tbQuantidade.Name = "tbQuantidade"
        Me.tbQuantidade.Size = New System.Drawing.Size(120, 38)
        Me.tbQuantidade.TabIndex = 11
        Me.tbQuantidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbQuantidade
        '
        Me.lbQuantidade.AutoSize = True
        Me.lbQuantidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbQuantidade.Location = New System.Drawing.Point(20, 156)
        Me.lbQuantidade.Name = "lbQuantidade"
        Me.lbQuantidade.Size = New System.Drawing.Size(76, 16)
        Me.lbQuantidade.TabIndex = 12
        Me.lbQuantidade.Text = "Qtd.: Und."
        '
        'tbPeso
        '
        Me.tbPeso.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPeso.Location = New System.Drawing.Point(110, 48)
        Me.tbPeso.Name = "tbPeso"
        Me.tbPeso.Size = New System.Drawing.Size(120, 38)
        Me.tbPeso.TabIndex = 13
        Me.tbPeso.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(110, 65)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker1.TabIndex = 16
        '
        'PanelLeft
        '
        Me.PanelLeft.Controls.Add(Me.gbInfRecolha_lin)
        Me.PanelLeft.Location = New System.Drawing.Point(0, 68)
        Me.PanelLeft.Name = "PanelLeft"
        Me.PanelLeft.Size = New System.Drawing.Size(456, 190)
        Me.PanelLeft.TabIndex = 2
        '
        'gbInfRecolha_lin
        '
        Me.gbInfRecolha_lin.Controls.Add(Me.Label3)
        Me.gbInfRecolha_lin.Controls.Add(Me.cbArmazem)
        Me.gbInfRecolha_lin.Controls.Add(Me.lbDestino)
        Me.gbInfRecolha_lin.Controls.Add(Me.cbDestino)
        Me.gbInfRecolha_lin.Controls.Add(Me.Label1)
        Me.gbInfRecolha_lin.Controls.Add(Me.cbTipoOvo)
        Me.gbInfRecolha_lin.Controls.Add(Me.lbTipoProducao)
        Me.gbInfRecolha_lin.Controls.Add(Me.cbTipoProducao)
        Me.gbInfRecolha_lin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbInfRecolha_lin.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbInfRecolha_lin.Location = New System.Drawing.Point(0, 0)
        Me.gbInfRecolha_lin.Name = "gbInfRecolha_lin"
        Me.gbInfRecolha_lin.Size = New System.Drawing.Size(456, 190)
        Me.gbInfRecolha_lin.TabIndex = 1
        Me.gbInfRecolha_lin.TabStop = False
        Me.gbInfRecolha_lin.Text = "Informação Produto"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(21, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 16)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Armazem Destino"
        '
        'cbArmazem
        '
        Me.cbArmazem.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbArmazem.FormattingEnabled = True
        Me.cbArmazem.Location = New System.Drawing.Point(192, 148)
        Me.cbArmazem.Name = "cbArmazem"
        Me.cbArmazem.Size = New System.Drawing.Size(243, 37)
        Me.cbArmazem.TabIndex = 15
        '
        'lbDestino
        '
        Me.lbDestino.AutoSize = True
        Me.lbDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDestino.Location = New System.Drawing.Point(26, 121)
        Me.lbDestino.Name = "lbDestino"
        Me.lbDestino.Size = New System.Drawing.Size(54, 16)
        Me.lbDestino.TabIndex = 9
        Me.lbDestino.Text = "Destino"
        '
        'cbDestino
        '
        Me.cbDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDestino.FormattingEnabled = True
        Me.cbDestino.Items.AddRange(New Object() {"Indústria Alimentar", "Indústria Panificação", "Consumo Próprio"})
        Me.cbDestino.Location = New System.Drawing.Point(192, 103)
        Me.cbDestino.Name = "cbDestino"
        Me.cbDestino.Size = New System.Drawing.Size(243, 37)
        Me.cbDestino.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(26, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Tipo de Ovo"
        '
        'cbTipoOvo
        '
        Me.cbTipoOvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoOvo.FormattingEnabled = True
        Me.cbTipoOvo.Location = New System.Drawing.Point(192, 58)
        Me.cbTipoOvo.Name = "cbTipoOvo"
        Me.cbTipoOvo.Size = New System.Drawing.Size(243, 37)
        Me.cbTipoOvo.TabIndex = 8
        '
        'lbTipoProducao
        '
        Me.lbTipoProducao.AutoSize = True
        Me.lbTipoProducao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoProducao.Location = New System.Drawing.Point(26, 33)
        Me.lbTipoProducao.Name = "lbTipoProducao"
        Me.lbTipoProducao.Size = New System.Drawing.Size(98, 16)
        Me.lbTipoProducao.TabIndex = 5
        Me.lbTipoProducao.Text = "Tipo Produção"
        '
        'cbTipoProducao
        '
        Me.cbTipoProducao.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoProducao.FormattingEnabled = True
        Me.cbTipoProducao.Items.AddRange(New Object() {"Gaiolas Enrequecidas", "Gaiolas Comuns", "Gaiolas Ar Livre"})
        Me.cbTipoProducao.Location = New System.Drawing.Point(192, 13)
        Me.cbTipoProducao.Name = "cbTipoProducao"
        Me.cbTipoProducao.Size = New System.Drawing.Size(243, 37)
        Me.cbTipoProducao.TabIndex = 6
        '
        'PanelGridView
        '
        Me.PanelGridView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelGridView.Controls.Add(Me.dgvRecolha_Lin)
        Me.PanelGridView.Controls.Add(Me.Panel4)
        Me.PanelGridView.Location = New System.Drawing.Point(459, 67)
        Me.PanelGridView.Name = "PanelGridView"
        Me.PanelGridView.Size = New System.Drawing.Size(445, 374)
        Me.PanelGridView.TabIndex = 0
        '
        'dgvRecolha_Lin
        '
        Me.dgvRecolha_Lin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvRecolha_Lin.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvRecolha_Lin.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRecolha_Lin.Location = New System.Drawing.Point(0, 3)
        Me.dgvRecolha_Lin.Name = "dgvRecolha_Lin"
        Me.dgvRecolha_Lin.Size = New System.Drawing.Size(442, 371)
        Me.dgvRecolha_Lin.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.lbSolretorGTIN)
        Me.Panel4.Controls.Add(Me.lbSolretorPeso)
        Me.Panel4.Controls.Add(Me.lbSolretor_IA_37_QtdNumUnid)
        Me.Panel4.Controls.Add(Me.lbSolreTor_IA_30_Qtd)
        Me.Panel4.Controls.Add(Me.lbSolreTor_EANArtigo)
        Me.Panel4.Location = New System.Drawing.Point(317, 15)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(125, 341)
        Me.Panel4.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 141)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "SolretorQtd37"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 177)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Solretor_Peso"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 111)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 13)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "SolretorQtd30"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "EAN"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Solretor_GTIN"
        '
        'lbSolretorGTIN
        '
        Me.lbSolretorGTIN.AutoSize = True
        Me.lbSolretorGTIN.Location = New System.Drawing.Point(80, 60)
        Me.lbSolretorGTIN.Name = "lbSolretorGTIN"
        Me.lbSolretorGTIN.Size = New System.Drawing.Size(13, 13)
        Me.lbSolretorGTIN.TabIndex = 4
        Me.lbSolretorGTIN.Text = "0"
        '
        'lbSolretorPeso
        '
        Me.lbSolretorPeso.AutoSize = True
        Me.lbSolretorPeso.Location = New System.Drawing.Point(80, 177)
        Me.lbSolretorPeso.Name = "lbSolretorPeso"
        Me.lbSolretorPeso.Size = New System.Drawing.Size(13, 13)
        Me.lbSolretorPeso.TabIndex = 3
        Me.lbSolretorPeso.Text = "0"
        '
        'lbSolretor_IA_37_QtdNumUnid
        '
        Me.lbSolretor_IA_37_QtdNumUnid.AutoSize = True
        Me.lbSolretor_IA_37_QtdNumUnid.Location = New System.Drawing.Point(80, 143)
        Me.lbSolretor_IA_37_QtdNumUnid.Name = "lbSolretor_IA_37_QtdNumUnid"
        Me.lbSolretor_IA_37_QtdNumUnid.Size = New System.Drawing.Size(13, 13)
        Me.lbSolretor_IA_37_QtdNumUnid.TabIndex = 2
        Me.lbSolretor_IA_37_QtdNumUnid.Text = "0"
        '
        'lbSolreTor_IA_30_Qtd
        '
        Me.lbSolreTor_IA_30_Qtd.AutoSize = True
        Me.lbSolreTor_IA_30_Qtd.Location = New System.Drawing.Point(80, 111)
        Me.lbSolreTor_IA_30_Qtd.Name = "lbSolreTor_IA_30_Qtd"
        Me.lbSolreTor_IA_30_Qtd.Size = New System.Drawing.Size(13, 13)
        Me.lbSolreTor_IA_30_Qtd.TabIndex = 1
        Me.lbSolreTor_IA_30_Qtd.Text = "0"
        '
        'lbSolreTor_EANArtigo
        '
        Me.lbSolreTor_EANArtigo.AutoSize = True
        Me.lbSolreTor_EANArtigo.Location = New System.Drawing.Point(80, 25)
        Me.lbSolreTor_EANArtigo.Name = "lbSolreTor_EANArtigo"
        Me.lbSolreTor_EANArtigo.Size = New System.Drawing.Size(13, 13)
        Me.lbSolreTor_EANArtigo.TabIndex = 0
        Me.lbSolreTor_EANArtigo.Text = "0"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonSolretorSair, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Button9, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Button8, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Button7, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.btRetroceder, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonSolretorPrint, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btLimpaDados, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonReimprimir, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.btAvancar, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonSolretorEliminaSSCC, 0, 3)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(916, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 10
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(84, 608)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'ButtonSolretorSair
        '
        Me.ButtonSolretorSair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonSolretorSair.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorSair.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ButtonSolretorSair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSolretorSair.ForeColor = System.Drawing.Color.Gray
        Me.ButtonSolretorSair.Image = CType(resources.GetObject("ButtonSolretorSair.Image"), System.Drawing.Image)
        Me.ButtonSolretorSair.Location = New System.Drawing.Point(3, 551)
        Me.ButtonSolretorSair.Name = "ButtonSolretorSair"
        Me.ButtonSolretorSair.Size = New System.Drawing.Size(78, 54)
        Me.ButtonSolretorSair.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.ButtonSolretorSair, "Fecha Janela")
        Me.ButtonSolretorSair.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.ForeColor = System.Drawing.Color.Gray
        Me.Button9.Location = New System.Drawing.Point(3, 491)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(78, 54)
        Me.Button9.TabIndex = 8
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button9.Visible = False
        '
        'Button8
        '
        Me.Button8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button8.Enabled = False
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.ForeColor = System.Drawing.Color.Gray
        Me.Button8.Location = New System.Drawing.Point(3, 423)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(78, 62)
        Me.Button8.TabIndex = 7
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Visible = False
        '
        'Button7
        '
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.ForeColor = System.Drawing.Color.Gray
        Me.Button7.Location = New System.Drawing.Point(3, 363)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(78, 54)
        Me.Button7.TabIndex = 6
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Visible = False
        '
        'btRetroceder
        '
        Me.btRetroceder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btRetroceder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btRetroceder.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.btRetroceder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btRetroceder.ForeColor = System.Drawing.Color.Gray
        Me.btRetroceder.Location = New System.Drawing.Point(3, 243)
        Me.btRetroceder.Name = "btRetroceder"
        Me.btRetroceder.Size = New System.Drawing.Size(78, 54)
        Me.btRetroceder.TabIndex = 4
        Me.btRetroceder.UseVisualStyleBackColor = True
        Me.btRetroceder.Visible = False
        '
        'ButtonSolretorPrint
        '
        Me.ButtonSolretorPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorPrint.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ButtonSolretorPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSolretorPrint.ForeColor = System.Drawing.Color.Gray
        Me.ButtonSolretorPrint.Image = CType(resources.GetObject("ButtonSolretorPrint.Image"), System.Drawing.Image)
        Me.ButtonSolretorPrint.Location = New System.Drawing.Point(3, 63)
        Me.ButtonSolretorPrint.Name = "ButtonSolretorPrint"
        Me.ButtonSolretorPrint.Size = New System.Drawing.Size(78, 54)
        Me.ButtonSolretorPrint.TabIndex = 1
        Me.ButtonSolretorPrint.Tag = "5.00"
        Me.ToolTip1.SetToolTip(Me.ButtonSolretorPrint, "Imprime e Grava Para SAP")
        Me.ButtonSolretorPrint.UseVisualStyleBackColor = True
        '
        'btLimpaDados
        '
        Me.btLimpaDados.BackgroundImage = CType(resources.GetObject("btLimpaDados.BackgroundImage"), System.Drawing.Image)
        Me.btLimpaDados.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btLimpaDados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btLimpaDados.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.btLimpaDados.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btLimpaDados.ForeColor = System.Drawing.Color.Gray
        Me.btLimpaDados.Location = New System.Drawing.Point(3, 3)
        Me.btLimpaDados.Name = "btLimpaDados"
        Me.btLimpaDados.Size = New System.Drawing.Size(78, 54)
        Me.btLimpaDados.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.btLimpaDados, "Limpar Ecrã")
        Me.btLimpaDados.UseVisualStyleBackColor = True
        '
        'ButtonReimprimir
        '
        Me.ButtonReimprimir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonReimprimir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonReimprimir.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ButtonReimprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonReimprimir.ForeColor = System.Drawing.Color.Gray
        Me.ButtonReimprimir.Image = CType(resources.GetObject("ButtonReimprimir.Image"), System.Drawing.Image)
        Me.ButtonReimprimir.Location = New System.Drawing.Point(3, 123)
        Me.ButtonReimprimir.Name = "ButtonReimprimir"
        Me.ButtonReimprimir.Size = New System.Drawing.Size(78, 54)
        Me.ButtonReimprimir.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.ButtonReimprimir, "Reimprime Etiqueta")
        Me.ButtonReimprimir.UseVisualStyleBackColor = True
        '
        'btAvancar
        '
        Me.btAvancar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btAvancar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btAvancar.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.btAvancar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btAvancar.ForeColor = System.Drawing.Color.Gray
        Me.btAvancar.Location = New System.Drawing.Point(3, 303)
        Me.btAvancar.Name = "btAvancar"
        Me.btAvancar.Size = New System.Drawing.Size(78, 54)
        Me.btAvancar.TabIndex = 2
        Me.btAvancar.UseVisualStyleBackColor = True
        Me.btAvancar.Visible = False
        '
        'ButtonSolretorEliminaSSCC
        '
        Me.ButtonSolretorEliminaSSCC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorEliminaSSCC.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ButtonSolretorEliminaSSCC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSolretorEliminaSSCC.ForeColor = System.Drawing.Color.Gray
        Me.ButtonSolretorEliminaSSCC.Image = CType(resources.GetObject("ButtonSolretorEliminaSSCC.Image"), System.Drawing.Image)
        Me.ButtonSolretorEliminaSSCC.Location = New System.Drawing.Point(3, 183)
        Me.ButtonSolretorEliminaSSCC.Name = "ButtonSolretorEliminaSSCC"
        Me.ButtonSolretorEliminaSSCC.Size = New System.Drawing.Size(78, 54)
        Me.ButtonSolretorEliminaSSCC.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.ButtonSolretorEliminaSSCC, "Elimina Etiqueta")
        Me.ButtonSolretorEliminaSSCC.UseVisualStyleBackColor = True
        '
        'TimerPrint
        '
        Me.TimerPrint.Interval = 2000
        '
        'TimerPause
        '
        Me.TimerPause.Interval = 60000
        '
        'Timeretiquetapequena
        '
        Me.Timeretiquetapequena.Interval = 2000
        '
        'PrintForm1
        '
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'PrintPreviewDialogResumo
        '
        Me.PrintPreviewDialogResumo.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialogResumo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialogResumo.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialogResumo.Document = Me.PrintDocument1
        Me.PrintPreviewDialogResumo.Enabled = True
        Me.PrintPreviewDialogResumo.Icon = CType(resources.GetObject("PrintPreviewDialogResumo.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialogResumo.Name = "PrintPreviewDialogResumo"
        Me.PrintPreviewDialogResumo.Visible = False
        '
        'TimerPrintResumoRec
        '
        Me.TimerPrintResumoRec.Interval = 10000
        '
        'FormSolretor1Recolhas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1003, 614)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretor1Recolhas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Processo de Recolha"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PanelArtigo.ResumeLayout(False)
        CType(Me.dgvArtigo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.gbRecolha_Cab.ResumeLayout(False)
        Me.gbRecolha_Cab.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PanelInferior.ResumeLayout(False)
        Me.gbArtigo.ResumeLayout(False)
        Me.gbArtigo.PerformLayout()
        Me.PanelLeftFundo.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TableLayoutPNumeros.ResumeLayout(False)
        Me.PanelLeft.ResumeLayout(False)
        Me.gbInfRecolha_lin.ResumeLayout(False)
        Me.gbInfRecolha_lin.PerformLayout()
        Me.PanelGridView.ResumeLayout(False)
        CType(Me.dgvRecolha_Lin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
