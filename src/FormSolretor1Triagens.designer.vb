Partial Class FormSolretor1Triagens
    Inherits System.Windows.Forms.Form

    'NOTA: O procedimento seguinte é exigido pelo Windows Form Designer
    'Pode ser modificado utilizando o Windows Form Designer.  
    'Não o modifique utilizando o editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor1Triagens))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.PanelListaArtigos = New System.Windows.Forms.Panel()
        Me.btSair = New System.Windows.Forms.Button()
        Me.dgvArtigo = New System.Windows.Forms.DataGridView()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.lbSolretorGeralLote = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbIdTProducao = New System.Windows.Forms.Label()
        Me.lbIdDestino = New System.Windows.Forms.Label()
        Me.lbDataValidadeLote_Val_Max = New System.Windows.Forms.Label()
        Me.lbSSCCArtigoPai = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralCodigoArtigo = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral00SSCC = New System.Windows.Forms.Label()
        Me.lbProdutor = New System.Windows.Forms.Label()
        Me.lbDataPostura = New System.Windows.Forms.Label()
        Me.lbPavilhao = New System.Windows.Forms.Label()
        Me.lbSSCCMisto = New System.Windows.Forms.Label()
        Me.lbUser = New System.Windows.Forms.Label()
        Me.lbNEncomenda = New System.Windows.Forms.Label()
        Me.lbQuantidadeUni = New System.Windows.Forms.Label()
        Me.lbean = New System.Windows.Forms.Label()
        Me.lbGtin = New System.Windows.Forms.Label()
        Me.lbDescricaoArtigo = New System.Windows.Forms.Label()
        Me.tbTotalDia = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageListaArtigos = New System.Windows.Forms.TabPage()
        Me.dgvEncOriginouTotalByArtigo = New System.Windows.Forms.DataGridView()
        Me.dgvListaArtigosProducao = New System.Windows.Forms.DataGridView()
        Me.dgvStock = New System.Windows.Forms.DataGridView()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.TabPageListaLotesDisp = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.FlowLayoutPanelSolretor2Lotes = New System.Windows.Forms.FlowLayoutPanel()
        Me.gbDadosMaquina = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbQtdCaixas = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbQuantidade = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbLinha = New System.Windows.Forms.TextBox()
        Me.lbLote = New System.Windows.Forms.Label()
        Me.gbDadosProduto = New System.Windows.Forms.GroupBox()
        Me.btClas = New System.Windows.Forms.Button()
        Me.btCaixa = New System.Windows.Forms.Button()
        Me.tbCaixa = New System.Windows.Forms.TextBox()
        Me.btBase = New System.Windows.Forms.Button()
        Me.tbBase = New System.Windows.Forms.TextBox()
        Me.tbClasse = New System.Windows.Forms.TextBox()
        Me.tbcat = New System.Windows.Forms.TextBox()
        Me.btCategoria = New System.Windows.Forms.Button()
        Me.tbLote = New System.Windows.Forms.TextBox()
        Me.gbNumLinhas = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPLinha = New System.Windows.Forms.FlowLayoutPanel()
        Me.lbInformativa = New System.Windows.Forms.Label()
        Me.tbArmazemMaquina = New System.Windows.Forms.TextBox()
        Me.lbMaquina = New System.Windows.Forms.Label()
        Me.dgvEstatistica = New System.Windows.Forms.DataGridView()
        Me.gbArtigo = New System.Windows.Forms.GroupBox()
        Me.dtpValidadeLote = New System.Windows.Forms.DateTimePicker()
        Me.lbdatavalidade = New System.Windows.Forms.Label()
        Me.btVerificaStkComponentes = New System.Windows.Forms.Button()
        Me.lbDataMinValidade = New System.Windows.Forms.Label()
        Me.cbArmazemDestino = New System.Windows.Forms.ComboBox()
        Me.btListaArtigos = New System.Windows.Forms.Button()
        Me.lbArmazemDestino = New System.Windows.Forms.Label()
        Me.lbArtigo = New System.Windows.Forms.Label()
        Me.lbLinha = New System.Windows.Forms.Label()
        Me.tbArtigo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btProcuraArtigo = New System.Windows.Forms.Button()
        Me.tbQtdProduzir = New System.Windows.Forms.TextBox()
        Me.tbQtdFalta = New System.Windows.Forms.TextBox()
        Me.tbQtdProduzida = New System.Windows.Forms.TextBox()
        Me.lbQtdFalta = New System.Windows.Forms.Label()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonSolretorSair = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.ButtonSolretorPrint = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ButtonSolretorEliminaSSCC = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TimerPause = New System.Windows.Forms.Timer(Me.components)
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.TimerPrint1 = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.PanelListaArtigos.SuspendLayout()
        CType(Me.dgvArtigo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageListaArtigos.SuspendLayout()
        CType(Me.dgvEncOriginouTotalByArtigo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvListaArtigosProducao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvStock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageListaLotesDisp.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDadosMaquina.SuspendLayout()
        Me.gbDadosProduto.SuspendLayout()
        Me.gbNumLinhas.SuspendLayout()
        Me.FlowLayoutPLinha.SuspendLayout()
        CType(Me.dgvEstatistica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbArtigo.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.SplitContainer1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 614.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 614.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 614.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1003, 614)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.PanelListaArtigos)
        Me.SplitContainer1.Panel1.Controls.Add(Me.tbTotalDia)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbDadosMaquina)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvEstatistica)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbArtigo)
        Me.SplitContainer1.Panel1.Controls.Add(Me.MonthCalendar1)
        Me.SplitContainer1.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SplitContainer1.Panel2Collapsed = True
        Me.SplitContainer1.Size = New System.Drawing.Size(907, 608)
        Me.SplitContainer1.SplitterDistance = 409
        Me.SplitContainer1.TabIndex = 1
        '
        'PanelListaArtigos
        '
        Me.PanelListaArtigos.BackColor = System.Drawing.Color.LightYellow
        Me.PanelListaArtigos.Controls.Add(Me.btSair)
        Me.PanelListaArtigos.Controls.Add(Me.dgvArtigo)
        Me.PanelListaArtigos.Controls.Add(Me.DateTimePicker2)
        Me.PanelListaArtigos.Controls.Add(Me.lbSolretorGeralLote)
        Me.PanelListaArtigos.Controls.Add(Me.Panel1)
        Me.PanelListaArtigos.Location = New System.Drawing.Point(20, 225)
        Me.PanelListaArtigos.Name = "PanelListaArtigos"
        Me.PanelListaArtigos.Size = New System.Drawing.Size(880, 281)
        Me.PanelListaArtigos.TabIndex = 32
        Me.PanelListaArtigos.Visible = False
        '
        'btSair
        '
        Me.btSair.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btSair.BackColor = System.Drawing.Color.Gainsboro
        Me.btSair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSair.Location = New System.Drawing.Point(825, 4)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(52, 43)
        Me.btSair.TabIndex = 29
        Me.btSair.Text = "Sair"
        Me.btSair.UseVisualStyleBackColor = False
        '
        'dgvArtigo
        '
        Me.dgvArtigo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvArtigo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvArtigo.Location = New System.Drawing.Point(4, 3)
        Me.dgvArtigo.Name = "dgvArtigo"
        Me.dgvArtigo.Size = New System.Drawing.Size(815, 274)
        Me.dgvArtigo.TabIndex = 32
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(517, 98)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(153, 20)
        Me.DateTimePicker2.TabIndex = 30
        '
        'lbSolretorGeralLote
        '
        Me.lbSolretorGeralLote.AutoSize = True
        Me.lbSolretorGeralLote.Location = New System.Drawing.Point(503, 145)
        Me.lbSolretorGeralLote.Name = "lbSolretorGeralLote"
        Me.lbSolretorGeralLote.Size = New System.Drawing.Size(39, 13)
        Me.lbSolretorGeralLote.TabIndex = 31
        Me.lbSolretorGeralLote.Text = "Label5"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lbIdTProducao)
        Me.Panel1.Controls.Add(Me.lbIdDestino)
        Me.Panel1.Controls.Add(Me.lbDataValidadeLote_Val_Max)
        Me.Panel1.Controls.Add(Me.lbSSCCArtigoPai)
        Me.Panel1.Controls.Add(Me.LabelSolretorGeralCodigoArtigo)
        Me.Panel1.Controls.Add(Me.LabelSolretorGeral00SSCC)
        Me.Panel1.Controls.Add(Me.lbProdutor)
        Me.Panel1.Controls.Add(Me.lbDataPostura)
        Me.Panel1.Controls.Add(Me.lbPavilhao)
        Me.Panel1.Controls.Add(Me.lbSSCCMisto)
        Me.Panel1.Controls.Add(Me.lbUser)
        Me.Panel1.Controls.Add(Me.lbNEncomenda)
        Me.Panel1.Controls.Add(Me.lbQuantidadeUni)
        Me.Panel1.Controls.Add(Me.lbean)
        Me.Panel1.Controls.Add(Me.lbGtin)
        Me.Panel1.Controls.Add(Me.lbDescricaoArtigo)
        Me.Panel1.Location = New System.Drawing.Point(606, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(251, 242)
        Me.Panel1.TabIndex = 2
        Me.Panel1.Visible = False
        '
        'lbIdTProducao
        '
        Me.lbIdTProducao.AutoSize = True
        Me.lbIdTProducao.Location = New System.Drawing.Point(7, 193)
        Me.lbIdTProducao.Name = "lbIdTProducao"
        Me.lbIdTProducao.Size = New System.Drawing.Size(77, 13)
        Me.lbIdTProducao.TabIndex = 19
        Me.lbIdTProducao.Text = "lbIdTProducao"
        '
        'lbIdDestino
        '
        Me.lbIdDestino.AutoSize = True
        Me.lbIdDestino.Location = New System.Drawing.Point(7, 113)
        Me.lbIdDestino.Name = "lbIdDestino"
        Me.lbIdDestino.Size = New System.Drawing.Size(52, 13)
        Me.lbIdDestino.TabIndex = 18
        Me.lbIdDestino.Text = "IdDestino"
        '
        'lbDataValidadeLote_Val_Max
        '
        Me.lbDataValidadeLote_Val_Max.AutoSize = True
        Me.lbDataValidadeLote_Val_Max.Location = New System.Drawing.Point(7, 167)
        Me.lbDataValidadeLote_Val_Max.Name = "lbDataValidadeLote_Val_Max"
        Me.lbDataValidadeLote_Val_Max.Size = New System.Drawing.Size(159, 13)
        Me.lbDataValidadeLote_Val_Max.TabIndex = 17
        Me.lbDataValidadeLote_Val_Max.Text = "DataValidadeLote_ValidadeMax"
        '
        'lbSSCCArtigoPai
        '
        Me.lbSSCCArtigoPai.AutoSize = True
        Me.lbSSCCArtigoPai.Location = New System.Drawing.Point(7, 141)
        Me.lbSSCCArtigoPai.Name = "lbSSCCArtigoPai"
        Me.lbSSCCArtigoPai.Size = New System.Drawing.Size(85, 13)
        Me.lbSSCCArtigoPai.TabIndex = 16
        Me.lbSSCCArtigoPai.Text = "lbSSCCArtigoPai"
        '
        'LabelSolretorGeralCodigoArtigo
        '
        Me.LabelSolretorGeralCodigoArtigo.AutoSize = True
        Me.LabelSolretorGeralCodigoArtigo.Location = New System.Drawing.Point(7, 33)
        Me.LabelSolretorGeralCodigoArtigo.Name = "LabelSolretorGeralCodigoArtigo"
        Me.LabelSolretorGeralCodigoArtigo.Size = New System.Drawing.Size(53, 13)
        Me.LabelSolretorGeralCodigoArtigo.TabIndex = 15
        Me.LabelSolretorGeralCodigoArtigo.Text = "CodArtigo"
        '
        'LabelSolretorGeral00SSCC
        '
        Me.LabelSolretorGeral00SSCC.AutoSize = True
        Me.LabelSolretorGeral00SSCC.Location = New System.Drawing.Point(7, 9)
        Me.LabelSolretorGeral00SSCC.Name = "LabelSolretorGeral00SSCC"
        Me.LabelSolretorGeral00SSCC.Size = New System.Drawing.Size(114, 13)
        Me.LabelSolretorGeral00SSCC.TabIndex = 14
        Me.LabelSolretorGeral00SSCC.Text = "LabelSolretorGeral00SSCC"
        '
        'lbProdutor
        '
        Me.lbProdutor.AutoSize = True
        Me.lbProdutor.Location = New System.Drawing.Point(7, 180)
        Me.lbProdutor.Name = "lbProdutor"
        Me.lbProdutor.Size = New System.Drawing.Size(47, 13)
        Me.lbProdutor.TabIndex = 13
        Me.lbProdutor.Text = "Produtor"
        '
        'lbDataPostura
        '
        Me.lbDataPostura.AutoSize = True
        Me.lbDataPostura.Location = New System.Drawing.Point(7, 154)
        Me.lbDataPostura.Name = "lbDataPostura"
        Me.lbDataPostura.Size = New System.Drawing.Size(67, 13)
        Me.lbDataPostura.TabIndex = 12
        Me.lbDataPostura.Text = "data Postura"
        '
        'lbPavilhao
        '
        Me.lbPavilhao.AutoSize = True
        Me.lbPavilhao.Location = New System.Drawing.Point(7, 128)
        Me.lbPavilhao.Name = "lbPavilhao"
        Me.lbPavilhao.Size = New System.Drawing.Size(47, 13)
        Me.lbPavilhao.TabIndex = 11
        Me.lbPavilhao.Text = "pavilhao"
        '
        'lbSSCCMisto
        '
        Me.lbSSCCMisto.AutoSize = True
        Me.lbSSCCMisto.Location = New System.Drawing.Point(185, 41)
        Me.lbSSCCMisto.Name = "lbSSCCMisto"
        Me.lbSSCCMisto.Size = New System.Drawing.Size(60, 13)
        Me.lbSSCCMisto.TabIndex = 8
        Me.lbSSCCMisto.Text = "SSCCMisto"
        '
        'lbUser
        '
        Me.lbUser.AutoSize = True
        Me.lbUser.Location = New System.Drawing.Point(184, 9)
        Me.lbUser.Name = "lbUser"
        Me.lbUser.Size = New System.Drawing.Size(37, 13)
        Me.lbUser.TabIndex = 7
        Me.lbUser.Text = "lbUser"
        '
        'lbNEncomenda
        '
        Me.lbNEncomenda.AutoSize = True
        Me.lbNEncomenda.Location = New System.Drawing.Point(183, 104)
        Me.lbNEncomenda.Name = "lbNEncomenda"
        Me.lbNEncomenda.Size = New System.Drawing.Size(34, 13)
        Me.lbNEncomenda.TabIndex = 6
        Me.lbNEncomenda.Text = "NEnc"
        '
        'lbQuantidadeUni
        '
        Me.lbQuantidadeUni.AutoSize = True
        Me.lbQuantidadeUni.Location = New System.Drawing.Point(194, 121)
        Me.lbQuantidadeUni.Name = "lbQuantidadeUni"
        Me.lbQuantidadeUni.Size = New System.Drawing.Size(40, 13)
        Me.lbQuantidadeUni.TabIndex = 5
        Me.lbQuantidadeUni.Text = "QtdUni"
        '
        'lbean
        '
        Me.lbean.AutoSize = True
        Me.lbean.Location = New System.Drawing.Point(8, 68)
        Me.lbean.Name = "lbean"
        Me.lbean.Size = New System.Drawing.Size(29, 13)
        Me.lbean.TabIndex = 3
        Me.lbean.Text = "EAN"
        '
        'lbGtin
        '
        Me.lbGtin.AutoSize = True
        Me.lbGtin.Location = New System.Drawing.Point(8, 81)
        Me.lbGtin.Name = "lbGtin"
        Me.lbGtin.Size = New System.Drawing.Size(26, 13)
        Me.lbGtin.TabIndex = 2
        Me.lbGtin.Text = "Gtin"
        '
        'lbDescricaoArtigo
        '
        Me.lbDescricaoArtigo.AutoSize = True
        Me.lbDescricaoArtigo.Location = New System.Drawing.Point(7, 48)
        Me.lbDescricaoArtigo.Name = "lbDescricaoArtigo"
        Me.lbDescricaoArtigo.Size = New System.Drawing.Size(43, 13)
        Me.lbDescricaoArtigo.TabIndex = 0
        Me.lbDescricaoArtigo.Text = "descArt"
        '
        'tbTotalDia
        '
        Me.tbTotalDia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbTotalDia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tbTotalDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTotalDia.ForeColor = System.Drawing.Color.Green
        Me.tbTotalDia.Location = New System.Drawing.Point(7, 566)
        Me.tbTotalDia.Name = "tbTotalDia"
        Me.tbTotalDia.Size = New System.Drawing.Size(374, 29)
        Me.tbTotalDia.TabIndex = 29
        Me.tbTotalDia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPageListaArtigos)
        Me.TabControl1.Controls.Add(Me.TabPageListaLotesDisp)
        Me.TabControl1.Location = New System.Drawing.Point(390, 214)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(517, 385)
        Me.TabControl1.TabIndex = 28
        '
        'TabPageListaArtigos
        '
        Me.TabPageListaArtigos.Controls.Add(Me.dgvEncOriginouTotalByArtigo)
        Me.TabPageListaArtigos.Controls.Add(Me.dgvListaArtigosProducao)
        Me.TabPageListaArtigos.Controls.Add(Me.dgvStock)
        Me.TabPageListaArtigos.Controls.Add(Me.DateTimePicker1)
        Me.TabPageListaArtigos.Location = New System.Drawing.Point(4, 22)
        Me.TabPageListaArtigos.Name = "TabPageListaArtigos"
        Me.TabPageListaArtigos.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageListaArtigos.Size = New System.Drawing.Size(509, 359)
        Me.TabPageListaArtigos.TabIndex = 0
        Me.TabPageListaArtigos.Text = "Lista Artigos Produção"
        Me.TabPageListaArtigos.UseVisualStyleBackColor = True
        '
        'dgvEncOriginouTotalByArtigo
        '
        Me.dgvEncOriginouTotalByArtigo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvEncOriginouTotalByArtigo.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.dgvEncOriginouTotalByArtigo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvEncOriginouTotalByArtigo.Location = New System.Drawing.Point(0, 203)
        Me.dgvEncOriginouTotalByArtigo.Name = "dgvEncOriginouTotalByArtigo"
        Me.dgvEncOriginouTotalByArtigo.Size = New System.Drawing.Size(509, 156)
        Me.dgvEncOriginouTotalByArtigo.TabIndex = 4
        '
        'dgvListaArtigosProducao
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvListaArtigosProducao.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvListaArtigosProducao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvListaArtigosProducao.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.dgvListaArtigosProducao.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvListaArtigosProducao.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvListaArtigosProducao.Enabled = False
        Me.dgvListaArtigosProducao.Location = New System.Drawing.Point(0, 3)
        Me.dgvListaArtigosProducao.Name = "dgvListaArtigosProducao"
        Me.dgvListaArtigosProducao.RowHeadersWidth = 60
        Me.dgvListaArtigosProducao.Size = New System.Drawing.Size(509, 197)
        Me.dgvListaArtigosProducao.TabIndex = 3
        '
        'dgvStock
        '
        Me.dgvStock.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvStock.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvStock.Location = New System.Drawing.Point(0, 31)
        Me.dgvStock.Name = "dgvStock"
        Me.dgvStock.Size = New System.Drawing.Size(414, 166)
        Me.dgvStock.TabIndex = 5
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(199, 316)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(200, 20)
        Me.DateTimePicker1.TabIndex = 6
        '
        'TabPageListaLotesDisp
        '
        Me.TabPageListaLotesDisp.Controls.Add(Me.DataGridView1)
        Me.TabPageListaLotesDisp.Controls.Add(Me.FlowLayoutPanelSolretor2Lotes)
        Me.TabPageListaLotesDisp.Location = New System.Drawing.Point(4, 22)
        Me.TabPageListaLotesDisp.Name = "TabPageListaLotesDisp"
        Me.TabPageListaLotesDisp.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageListaLotesDisp.Size = New System.Drawing.Size(509, 359)
        Me.TabPageListaLotesDisp.TabIndex = 3
        Me.TabPageListaLotesDisp.Text = "Lista Lotes Disponiveis"
        Me.TabPageListaLotesDisp.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(503, 353)
        Me.DataGridView1.TabIndex = 1
        '
        'FlowLayoutPanelSolretor2Lotes
        '
        Me.FlowLayoutPanelSolretor2Lotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanelSolretor2Lotes.AutoScroll = True
        Me.FlowLayoutPanelSolretor2Lotes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.FlowLayoutPanelSolretor2Lotes.Location = New System.Drawing.Point(9, 315)
        Me.FlowLayoutPanelSolretor2Lotes.Name = "FlowLayoutPanelSolretor2Lotes"
        Me.FlowLayoutPanelSolretor2Lotes.Size = New System.Drawing.Size(494, 38)
        Me.FlowLayoutPanelSolretor2Lotes.TabIndex = 0
        '
        'gbDadosMaquina
        '
        Me.gbDadosMaquina.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDadosMaquina.Controls.Add(Me.Label4)
        Me.gbDadosMaquina.Controls.Add(Me.tbQtdCaixas)
        Me.gbDadosMaquina.Controls.Add(Me.Label2)
        Me.gbDadosMaquina.Controls.Add(Me.tbQuantidade)
        Me.gbDadosMaquina.Controls.Add(Me.Label3)
        Me.gbDadosMaquina.Controls.Add(Me.tbLinha)
        Me.gbDadosMaquina.Controls.Add(Me.lbLote)
        Me.gbDadosMaquina.Controls.Add(Me.gbDadosProduto)
        Me.gbDadosMaquina.Controls.Add(Me.tbLote)
        Me.gbDadosMaquina.Controls.Add(Me.gbNumLinhas)
        Me.gbDadosMaquina.Controls.Add(Me.tbArmazemMaquina)
        Me.gbDadosMaquina.Controls.Add(Me.lbMaquina)
        Me.gbDadosMaquina.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDadosMaquina.Location = New System.Drawing.Point(387, 9)
        Me.gbDadosMaquina.Name = "gbDadosMaquina"
        Me.gbDadosMaquina.Size = New System.Drawing.Size(517, 198)
        Me.gbDadosMaquina.TabIndex = 0
        Me.gbDadosMaquina.TabStop = False
        Me.gbDadosMaquina.Text = "Informaçao "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(340, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 16)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "&Qtd. Cx"
        '
        'tbQtdCaixas
        '
        Me.tbQtdCaixas.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbQtdCaixas.Location = New System.Drawing.Point(338, 41)
        Me.tbQtdCaixas.Name = "tbQtdCaixas"
        Me.tbQtdCaixas.ReadOnly = True
        Me.tbQtdCaixas.Size = New System.Drawing.Size(71, 26)
        Me.tbQtdCaixas.TabIndex = 21
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(415, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 16)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Qtd.Dz Caixa"
        '
        'tbQuantidade
        '
        Me.tbQuantidade.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbQuantidade.Enabled = False
        Me.tbQuantidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbQuantidade.Location = New System.Drawing.Point(415, 31)
        Me.tbQuantidade.Name = "tbQuantidade"
        Me.tbQuantidade.Size = New System.Drawing.Size(96, 38)
        Me.tbQuantidade.TabIndex = 19
        Me.tbQuantidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(123, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "&Linha"
        '
        'tbLinha
        '
        Me.tbLinha.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLinha.Location = New System.Drawing.Point(120, 41)
        Me.tbLinha.Name = "tbLinha"
        Me.tbLinha.ReadOnly = True
        Me.tbLinha.Size = New System.Drawing.Size(108, 26)
        Me.tbLinha.TabIndex = 11
        '
        'lbLote
        '
        Me.lbLote.AutoSize = True
        Me.lbLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLote.Location = New System.Drawing.Point(236, 19)
        Me.lbLote.Name = "lbLote"
        Me.lbLote.Size = New System.Drawing.Size(34, 16)
        Me.lbLote.TabIndex = 10
        Me.lbLote.Text = "&Lote"
        '
        'gbDadosProduto
        '
        Me.gbDadosProduto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDadosProduto.Controls.Add(Me.btClas)
        Me.gbDadosProduto.Controls.Add(Me.btCaixa)
        Me.gbDadosProduto.Controls.Add(Me.tbCaixa)
        Me.gbDadosProduto.Controls.Add(Me.btBase)
        Me.gbDadosProduto.Controls.Add(Me.tbBase)
        Me.gbDadosProduto.Controls.Add(Me.tbClasse)
        Me.gbDadosProduto.Controls.Add(Me.tbcat)
        Me.gbDadosProduto.Controls.Add(Me.btCategoria)
        Me.gbDadosProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDadosProduto.Location = New System.Drawing.Point(358, 73)
        Me.gbDadosProduto.Name = "gbDadosProduto"
        Me.gbDadosProduto.Size = New System.Drawing.Size(153, 122)
        Me.gbDadosProduto.TabIndex = 1
        Me.gbDadosProduto.TabStop = False
        Me.gbDadosProduto.Text = "Caract. do  Produto"
        '
        'btClas
        '
        Me.btClas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btClas.Enabled = False
        Me.btClas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btClas.Location = New System.Drawing.Point(92, 69)
        Me.btClas.Name = "btClas"
        Me.btClas.Size = New System.Drawing.Size(51, 24)
        Me.btClas.TabIndex = 21
        Me.btClas.Text = "Cls."
        Me.btClas.UseVisualStyleBackColor = True
        '
        'btCaixa
        '
        Me.btCaixa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btCaixa.Enabled = False
        Me.btCaixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCaixa.Location = New System.Drawing.Point(92, 18)
        Me.btCaixa.Name = "btCaixa"
        Me.btCaixa.Size = New System.Drawing.Size(51, 24)
        Me.btCaixa.TabIndex = 19
        Me.btCaixa.Text = "Cx."
        Me.btCaixa.UseVisualStyleBackColor = True
        '
        'tbCaixa
        '
        Me.tbCaixa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbCaixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCaixa.Location = New System.Drawing.Point(92, 44)
        Me.tbCaixa.Name = "tbCaixa"
        Me.tbCaixa.ReadOnly = True
        Me.tbCaixa.Size = New System.Drawing.Size(51, 22)
        Me.tbCaixa.TabIndex = 20
        Me.tbCaixa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btBase
        '
        Me.btBase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btBase.Enabled = False
        Me.btBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBase.Location = New System.Drawing.Point(13, 18)
        Me.btBase.Name = "btBase"
        Me.btBase.Size = New System.Drawing.Size(69, 24)
        Me.btBase.TabIndex = 5
        Me.btBase.Text = "Base"
        Me.btBase.UseVisualStyleBackColor = True
        '
        'tbBase
        '
        Me.tbBase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBase.Location = New System.Drawing.Point(13, 44)
        Me.tbBase.Name = "tbBase"
        Me.tbBase.ReadOnly = True
        Me.tbBase.Size = New System.Drawing.Size(69, 22)
        Me.tbBase.TabIndex = 17
        Me.tbBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbClasse
        '
        Me.tbClasse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbClasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbClasse.Location = New System.Drawing.Point(92, 94)
        Me.tbClasse.Name = "tbClasse"
        Me.tbClasse.ReadOnly = True
        Me.tbClasse.Size = New System.Drawing.Size(51, 22)
        Me.tbClasse.TabIndex = 16
        Me.tbClasse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbcat
        '
        Me.tbcat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbcat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbcat.Location = New System.Drawing.Point(13, 94)
        Me.tbcat.Name = "tbcat"
        Me.tbcat.ReadOnly = True
        Me.tbcat.Size = New System.Drawing.Size(69, 22)
        Me.tbcat.TabIndex = 15
        Me.tbcat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btCategoria
        '
        Me.btCategoria.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btCategoria.Enabled = False
        Me.btCategoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCategoria.Location = New System.Drawing.Point(13, 68)
        Me.btCategoria.Name = "btCategoria"
        Me.btCategoria.Size = New System.Drawing.Size(69, 24)
        Me.btCategoria.TabIndex = 6
        Me.btCategoria.Text = "Cat."
        Me.btCategoria.UseVisualStyleBackColor = True
        '
        'tbLote
        '
        Me.tbLote.BackColor = System.Drawing.Color.White
        Me.tbLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLote.Location = New System.Drawing.Point(232, 41)
        Me.tbLote.Name = "tbLote"
        Me.tbLote.Size = New System.Drawing.Size(100, 26)
        Me.tbLote.TabIndex = 9
        '
        'gbNumLinhas
        '
        Me.gbNumLinhas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbNumLinhas.Controls.Add(Me.FlowLayoutPLinha)
        Me.gbNumLinhas.Location = New System.Drawing.Point(7, 73)
        Me.gbNumLinhas.Name = "gbNumLinhas"
        Me.gbNumLinhas.Size = New System.Drawing.Size(345, 122)
        Me.gbNumLinhas.TabIndex = 5
        Me.gbNumLinhas.TabStop = False
        '
        'FlowLayoutPLinha
        '
        Me.FlowLayoutPLinha.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPLinha.AutoScroll = True
        Me.FlowLayoutPLinha.Controls.Add(Me.lbInformativa)
        Me.FlowLayoutPLinha.Location = New System.Drawing.Point(6, 15)
        Me.FlowLayoutPLinha.Name = "FlowLayoutPLinha"
        Me.FlowLayoutPLinha.Size = New System.Drawing.Size(333, 101)
        Me.FlowLayoutPLinha.TabIndex = 0
        '
        'lbInformativa
        '
        Me.lbInformativa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbInformativa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInformativa.Location = New System.Drawing.Point(3, 0)
        Me.lbInformativa.Name = "lbInformativa"
        Me.lbInformativa.Size = New System.Drawing.Size(289, 55)
        Me.lbInformativa.TabIndex = 6
        Me.lbInformativa.Text = "Selecione a Maquina e respetiva linha para dar inicio à produção!"
        '
        'tbArmazemMaquina
        '
        Me.tbArmazemMaquina.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbArmazemMaquina.Location = New System.Drawing.Point(8, 41)
        Me.tbArmazemMaquina.Name = "tbArmazemMaquina"
        Me.tbArmazemMaquina.ReadOnly = True
        Me.tbArmazemMaquina.Size = New System.Drawing.Size(108, 26)
        Me.tbArmazemMaquina.TabIndex = 2
        '
        'lbMaquina
        '
        Me.lbMaquina.AutoSize = True
        Me.lbMaquina.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMaquina.Location = New System.Drawing.Point(11, 20)
        Me.lbMaquina.Name = "lbMaquina"
        Me.lbMaquina.Size = New System.Drawing.Size(60, 16)
        Me.lbMaquina.TabIndex = 0
        Me.lbMaquina.Text = "&Maquina"
        '
        'dgvEstatistica
        '
        Me.dgvEstatistica.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvEstatistica.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvEstatistica.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvEstatistica.Location = New System.Drawing.Point(7, 442)
        Me.dgvEstatistica.Name = "dgvEstatistica"
        Me.dgvEstatistica.Size = New System.Drawing.Size(374, 108)
        Me.dgvEstatistica.TabIndex = 23
        '
        'gbArtigo
        '
        Me.gbArtigo.Controls.Add(Me.dtpValidadeLote)
        Me.gbArtigo.Controls.Add(Me.lbdatavalidade)
        Me.gbArtigo.Controls.Add(Me.btVerificaStkComponentes)
        Me.gbArtigo.Controls.Add(Me.lbDataMinValidade)
        Me.gbArtigo.Controls.Add(Me.cbArmazemDestino)
        Me.gbArtigo.Controls.Add(Me.btListaArtigos)
        Me.gbArtigo.Controls.Add(Me.lbArmazemDestino)
        Me.gbArtigo.Controls.Add(Me.lbArtigo)
        Me.gbArtigo.Controls.Add(Me.lbLinha)
        Me.gbArtigo.Controls.Add(Me.tbArtigo)
        Me.gbArtigo.Controls.Add(Me.Label1)
        Me.gbArtigo.Controls.Add(Me.btProcuraArtigo)
        Me.gbArtigo.Controls.Add(Me.tbQtdProduzir)
        Me.gbArtigo.Controls.Add(Me.tbQtdFalta)
        Me.gbArtigo.Controls.Add(Me.tbQtdProduzida)
        Me.gbArtigo.Controls.Add(Me.lbQtdFalta)
        Me.gbArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbArtigo.Location = New System.Drawing.Point(7, 9)
        Me.gbArtigo.Name = "gbArtigo"
        Me.gbArtigo.Size = New System.Drawing.Size(374, 198)
        Me.gbArtigo.TabIndex = 21
        Me.gbArtigo.TabStop = False
        Me.gbArtigo.Text = "Dados Artigo"
        '
        'dtpValidadeLote
        '
        Me.dtpValidadeLote.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpValidadeLote.Location = New System.Drawing.Point(258, 164)
        Me.dtpValidadeLote.Name = "dtpValidadeLote"
        Me.dtpValidadeLote.Size = New System.Drawing.Size(111, 22)
        Me.dtpValidadeLote.TabIndex = 28
        '
        'lbdatavalidade
        '
        Me.lbdatavalidade.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbdatavalidade.AutoSize = True
        Me.lbdatavalidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdatavalidade.Location = New System.Drawing.Point(245, 141)
        Me.lbdatavalidade.Name = "lbdatavalidade"
        Me.lbdatavalidade.Size = New System.Drawing.Size(124, 16)
        Me.lbdatavalidade.TabIndex = 27
        Me.lbdatavalidade.Text = "Data Validade Lote"
        '
        'btVerificaStkComponentes
        '
        Me.btVerificaStkComponentes.Enabled = False
        Me.btVerificaStkComponentes.Location = New System.Drawing.Point(9, 86)
        Me.btVerificaStkComponentes.Name = "btVerificaStkComponentes"
        Me.btVerificaStkComponentes.Size = New System.Drawing.Size(159, 46)
        Me.btVerificaStkComponentes.TabIndex = 26
        Me.btVerificaStkComponentes.Text = "Verf. Stock Componentes"
        Me.btVerificaStkComponentes.UseVisualStyleBackColor = True
        Me.btVerificaStkComponentes.Visible = False
        '
        'lbDataMinValidade
        '
        Me.lbDataMinValidade.AutoSize = True
        Me.lbDataMinValidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDataMinValidade.Location = New System.Drawing.Point(286, 169)
        Me.lbDataMinValidade.Name = "lbDataMinValidade"
        Me.lbDataMinValidade.Size = New System.Drawing.Size(28, 16)
        Me.lbDataMinValidade.TabIndex = 25
        Me.lbDataMinValidade.Text = "  -  -"
        '
        'cbArmazemDestino
        '
        Me.cbArmazemDestino.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbArmazemDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbArmazemDestino.FormattingEnabled = True
        Me.cbArmazemDestino.Location = New System.Drawing.Point(9, 158)
        Me.cbArmazemDestino.Name = "cbArmazemDestino"
        Me.cbArmazemDestino.Size = New System.Drawing.Size(226, 33)
        Me.cbArmazemDestino.TabIndex = 4
        '
        'btListaArtigos
        '
        Me.btListaArtigos.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btListaArtigos.Image = CType(resources.GetObject("btListaArtigos.Image"), System.Drawing.Image)
        Me.btListaArtigos.Location = New System.Drawing.Point(416, 65)
        Me.btListaArtigos.Name = "btListaArtigos"
        Me.btListaArtigos.Size = New System.Drawing.Size(29, 27)
        Me.btListaArtigos.TabIndex = 8
        Me.btListaArtigos.UseVisualStyleBackColor = True
        '
        'lbArmazemDestino
        '
        Me.lbArmazemDestino.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbArmazemDestino.AutoSize = True
        Me.lbArmazemDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArmazemDestino.Location = New System.Drawing.Point(12, 138)
        Me.lbArmazemDestino.Name = "lbArmazemDestino"
        Me.lbArmazemDestino.Size = New System.Drawing.Size(114, 16)
        Me.lbArmazemDestino.TabIndex = 10
        Me.lbArmazemDestino.Text = "Armazem Destino"
        '
        'lbArtigo
        '
        Me.lbArtigo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbArtigo.AutoSize = True
        Me.lbArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArtigo.Location = New System.Drawing.Point(12, 26)
        Me.lbArtigo.Name = "lbArtigo"
        Me.lbArtigo.Size = New System.Drawing.Size(43, 16)
        Me.lbArtigo.TabIndex = 6
        Me.lbArtigo.Text = "&Artigo"
        '
        'lbLinha
        '
        Me.lbLinha.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbLinha.AutoSize = True
        Me.lbLinha.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLinha.Location = New System.Drawing.Point(176, 84)
        Me.lbLinha.Name = "lbLinha"
        Me.lbLinha.Size = New System.Drawing.Size(101, 16)
        Me.lbLinha.TabIndex = 1
        Me.lbLinha.Text = "Qtd. a  Produzir:"
        Me.lbLinha.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbArtigo
        '
        Me.tbArtigo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbArtigo.Enabled = False
        Me.tbArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbArtigo.Location = New System.Drawing.Point(9, 50)
        Me.tbArtigo.Name = "tbArtigo"
        Me.tbArtigo.Size = New System.Drawing.Size(114, 26)
        Me.tbArtigo.TabIndex = 7
        Me.tbArtigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(176, 110)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Qtd.Produzida:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btProcuraArtigo
        '
        Me.btProcuraArtigo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btProcuraArtigo.BackgroundImage = CType(resources.GetObject("btProcuraArtigo.BackgroundImage"), System.Drawing.Image)
        Me.btProcuraArtigo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btProcuraArtigo.Enabled = False
        Me.btProcuraArtigo.Location = New System.Drawing.Point(128, 31)
        Me.btProcuraArtigo.Name = "btProcuraArtigo"
        Me.btProcuraArtigo.Size = New System.Drawing.Size(40, 45)
        Me.btProcuraArtigo.TabIndex = 24
        Me.btProcuraArtigo.UseVisualStyleBackColor = True
        '
        'tbQtdProduzir
        '
        Me.tbQtdProduzir.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbQtdProduzir.Location = New System.Drawing.Point(283, 84)
        Me.tbQtdProduzir.Name = "tbQtdProduzir"
        Me.tbQtdProduzir.ReadOnly = True
        Me.tbQtdProduzir.Size = New System.Drawing.Size(86, 22)
        Me.tbQtdProduzir.TabIndex = 13
        Me.tbQtdProduzir.Text = "800"
        Me.tbQtdProduzir.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbQtdFalta
        '
        Me.tbQtdFalta.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbQtdFalta.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbQtdFalta.Location = New System.Drawing.Point(250, 25)
        Me.tbQtdFalta.Name = "tbQtdFalta"
        Me.tbQtdFalta.ReadOnly = True
        Me.tbQtdFalta.Size = New System.Drawing.Size(119, 49)
        Me.tbQtdFalta.TabIndex = 16
        Me.tbQtdFalta.Text = "700"
        Me.tbQtdFalta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbQtdProduzida
        '
        Me.tbQtdProduzida.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbQtdProduzida.Location = New System.Drawing.Point(283, 110)
        Me.tbQtdProduzida.Name = "tbQtdProduzida"
        Me.tbQtdProduzida.ReadOnly = True
        Me.tbQtdProduzida.Size = New System.Drawing.Size(86, 22)
        Me.tbQtdProduzida.TabIndex = 14
        Me.tbQtdProduzida.Text = "100"
        Me.tbQtdProduzida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbQtdFalta
        '
        Me.lbQtdFalta.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbQtdFalta.AutoSize = True
        Me.lbQtdFalta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbQtdFalta.Location = New System.Drawing.Point(170, 28)
        Me.lbQtdFalta.Name = "lbQtdFalta"
        Me.lbQtdFalta.Size = New System.Drawing.Size(83, 13)
        Me.lbQtdFalta.TabIndex = 15
        Me.lbQtdFalta.Text = "Qtd em Falta:"
        Me.lbQtdFalta.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.BackColor = System.Drawing.Color.Silver
        Me.MonthCalendar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MonthCalendar1.Location = New System.Drawing.Point(66, 214)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 31
        Me.MonthCalendar1.TitleBackColor = System.Drawing.SystemColors.ControlDark
        Me.MonthCalendar1.TitleForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MonthCalendar1.TrailingForeColor = System.Drawing.Color.Khaki
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonSolretorSair, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Button9, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Button8, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Button7, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Button5, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonSolretorPrint, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Button1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonSolretorEliminaSSCC, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Button3, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Button4, 0, 5)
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
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.Black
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
        'Button5
        '
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.ForeColor = System.Drawing.Color.Gray
        Me.Button5.Location = New System.Drawing.Point(3, 243)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(78, 54)
        Me.Button5.TabIndex = 4
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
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
        Me.ButtonSolretorPrint.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.Gray
        Me.Button1.Location = New System.Drawing.Point(3, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(78, 54)
        Me.Button1.TabIndex = 0
        Me.Button1.UseVisualStyleBackColor = True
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
        Me.ButtonSolretorEliminaSSCC.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.ForeColor = System.Drawing.Color.Gray
        Me.Button3.Location = New System.Drawing.Point(3, 123)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(78, 54)
        Me.Button3.TabIndex = 2
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.ForeColor = System.Drawing.Color.Gray
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(3, 303)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(78, 54)
        Me.Button4.TabIndex = 3
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TimerPause
        '
        Me.TimerPause.Interval = 60000
        '
        'PrintForm1
        '
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'TimerPrint1
        '
        Me.TimerPrint1.Interval = 1000
        '
        'FormSolretor1Triagens
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1003, 614)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretor1Triagens"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Processo de Triagem/Embalamento"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.PanelListaArtigos.ResumeLayout(False)
        Me.PanelListaArtigos.PerformLayout()
        CType(Me.dgvArtigo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageListaArtigos.ResumeLayout(False)
        CType(Me.dgvEncOriginouTotalByArtigo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvListaArtigosProducao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvStock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageListaLotesDisp.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDadosMaquina.ResumeLayout(False)
        Me.gbDadosMaquina.PerformLayout()
        Me.gbDadosProduto.ResumeLayout(False)
        Me.gbDadosProduto.PerformLayout()
        Me.gbNumLinhas.ResumeLayout(False)
        Me.FlowLayoutPLinha.ResumeLayout(False)
        CType(Me.dgvEstatistica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbArtigo.ResumeLayout(False)
        Me.gbArtigo.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
