Partial Class FormSolretor1Paletizacao1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor1Paletizacao1))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btGuardar = New System.Windows.Forms.Button()
        Me.btSair = New System.Windows.Forms.Button()
        Me.btLimpaEcra = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbDescricaoArm = New System.Windows.Forms.Label()
        Me.lbCodArm = New System.Windows.Forms.Label()
        Me.lbArm = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbCodArtigo = New System.Windows.Forms.Label()
        Me.lbLote = New System.Windows.Forms.Label()
        Me.lbEAM = New System.Windows.Forms.Label()
        Me.lbArtigo = New System.Windows.Forms.Label()
        Me.lbDescricaoArtigo = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.btSearchArtigo = New System.Windows.Forms.Button()
        Me.tbCodArtigoConsStock = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lbCx = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbBase = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbCl = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbCat = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Tab_MovArmazem = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lbSolretorPeso = New System.Windows.Forms.Label()
        Me.lbSolretorBase = New System.Windows.Forms.Label()
        Me.lbSolretorCx = New System.Windows.Forms.Label()
        Me.lbSolretorCls = New System.Windows.Forms.Label()
        Me.lbSolretorCat = New System.Windows.Forms.Label()
        Me.lbSolretorLocalizacao = New System.Windows.Forms.Label()
        Me.lbSolretorDescrArtigo = New System.Windows.Forms.Label()
        Me.lbSolretorArtigo = New System.Windows.Forms.Label()
        Me.lbSolretorDataProducao = New System.Windows.Forms.Label()
        Me.lbSolretorDataValidade = New System.Windows.Forms.Label()
        Me.lbSolretorQuantidade = New System.Windows.Forms.Label()
        Me.lbSolretorArmazem = New System.Windows.Forms.Label()
        Me.lbSolretorLote = New System.Windows.Forms.Label()
        Me.lbSolretorEAM = New System.Windows.Forms.Label()
        Me.lbSolretorGTIN = New System.Windows.Forms.Label()
        Me.lbSolretorGeral00SSCC = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tbPeso = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbLote = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DateTimePickerDataEmbalamento = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DateTimePickerSolretorDataValidade = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxSolretorQtdSSCC = New System.Windows.Forms.TextBox()
        Me.cbArmazemDestino = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TimerPrint = New System.Windows.Forms.Timer(Me.components)
        Me.Timeretiquetapequena = New System.Windows.Forms.Timer(Me.components)
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralPrecoCusto = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralSSCCMisto = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralNatureza = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralEstadoSSCC = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralTipoSSCC = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral04 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral03 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral17DataMaxValidade = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral15DataMinValidade = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral30Quantidade = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral22HIBCC = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral21NumeroSerie = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral20VarianteProduto = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral37QtdUnidades = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralLinhaProducao = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralContemLinhasSSCC = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralUser = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralDataRegisto = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralPeso = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralCodTipoMovimento = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralCodLocalArm = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralQtdUnPorCaixa = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralQuantidadeEmUnidades = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralQuantidadeActual = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralQuantidadeReservada = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralQuantidadeInicial = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralModulo = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral422PaisOrigem = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral403CodRota = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral402NumEncomenda = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral401NumConsignacao = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral400NumRequesicao = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral19 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral18 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral16 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral14 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral13DataEmbalagem = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral11DataProducao = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral10Lote = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral02EAN = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral01GTIN = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral00SSCC = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralArtigoId = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralDescrição = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralCodigoArtigo = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Tab_MovArmazem.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.SplitContainer1, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1003, 614)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btGuardar, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btSair, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.btLimpaEcra, 0, 0)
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
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'btGuardar
        '
        Me.btGuardar.BackgroundImage = CType(resources.GetObject("btGuardar.BackgroundImage"), System.Drawing.Image)
        Me.btGuardar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btGuardar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btGuardar.Location = New System.Drawing.Point(3, 63)
        Me.btGuardar.Name = "btGuardar"
        Me.btGuardar.Size = New System.Drawing.Size(78, 54)
        Me.btGuardar.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.btGuardar, "Guardar Novo  Registo")
        Me.btGuardar.UseVisualStyleBackColor = True
        '
        'btSair
        '
        Me.btSair.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btSair.Image = CType(resources.GetObject("btSair.Image"), System.Drawing.Image)
        Me.btSair.Location = New System.Drawing.Point(3, 551)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(78, 54)
        Me.btSair.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.btSair, "Sair")
        Me.btSair.UseVisualStyleBackColor = True
        '
        'btLimpaEcra
        '
        Me.btLimpaEcra.BackgroundImage = CType(resources.GetObject("btLimpaEcra.BackgroundImage"), System.Drawing.Image)
        Me.btLimpaEcra.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btLimpaEcra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btLimpaEcra.Location = New System.Drawing.Point(3, 3)
        Me.btLimpaEcra.Name = "btLimpaEcra"
        Me.btLimpaEcra.Size = New System.Drawing.Size(78, 54)
        Me.btLimpaEcra.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.btLimpaEcra, "Limpar Ecra ")
        Me.btLimpaEcra.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel4)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Tab_MovArmazem)
        Me.SplitContainer1.Size = New System.Drawing.Size(907, 608)
        Me.SplitContainer1.SplitterDistance = 88
        Me.SplitContainer1.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.lbDescricaoArm)
        Me.Panel1.Controls.Add(Me.lbCodArm)
        Me.Panel1.Controls.Add(Me.lbArm)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.lbCodArtigo)
        Me.Panel1.Controls.Add(Me.lbLote)
        Me.Panel1.Controls.Add(Me.lbEAM)
        Me.Panel1.Controls.Add(Me.lbArtigo)
        Me.Panel1.Controls.Add(Me.lbDescricaoArtigo)
        Me.Panel1.Location = New System.Drawing.Point(1, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(500, 84)
        Me.Panel1.TabIndex = 0
        '
        'lbDescricaoArm
        '
        Me.lbDescricaoArm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDescricaoArm.Location = New System.Drawing.Point(388, 61)
        Me.lbDescricaoArm.Name = "lbDescricaoArm"
        Me.lbDescricaoArm.Size = New System.Drawing.Size(107, 16)
        Me.lbDescricaoArm.TabIndex = 12
        Me.lbDescricaoArm.Text = "Armazem XXX"
        Me.lbDescricaoArm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCodArm
        '
        Me.lbCodArm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCodArm.Location = New System.Drawing.Point(353, 61)
        Me.lbCodArm.Name = "lbCodArm"
        Me.lbCodArm.Size = New System.Drawing.Size(33, 16)
        Me.lbCodArm.TabIndex = 11
        Me.lbCodArm.Text = "AA"
        Me.lbCodArm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbArm
        '
        Me.lbArm.AutoSize = True
        Me.lbArm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArm.Location = New System.Drawing.Point(354, 40)
        Me.lbArm.Name = "lbArm"
        Me.lbArm.Size = New System.Drawing.Size(67, 15)
        Me.lbArm.TabIndex = 10
        Me.lbArm.Text = "&Armazem"
        Me.lbArm.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(279, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 15)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "&Lote"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(167, 40)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(78, 15)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "&Cod.Barras"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbCodArtigo
        '
        Me.lbCodArtigo.AutoSize = True
        Me.lbCodArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCodArtigo.Location = New System.Drawing.Point(26, 40)
        Me.lbCodArtigo.Name = "lbCodArtigo"
        Me.lbCodArtigo.Size = New System.Drawing.Size(81, 15)
        Me.lbCodArtigo.TabIndex = 7
        Me.lbCodArtigo.Text = " &Cod. Artigo"
        Me.lbCodArtigo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbLote
        '
        Me.lbLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLote.Location = New System.Drawing.Point(282, 61)
        Me.lbLote.Name = "lbLote"
        Me.lbLote.Size = New System.Drawing.Size(58, 16)
        Me.lbLote.TabIndex = 6
        Me.lbLote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbEAM
        '
        Me.lbEAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEAM.Location = New System.Drawing.Point(167, 61)
        Me.lbEAM.Name = "lbEAM"
        Me.lbEAM.Size = New System.Drawing.Size(92, 16)
        Me.lbEAM.TabIndex = 5
        Me.lbEAM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbArtigo
        '
        Me.lbArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArtigo.Location = New System.Drawing.Point(26, 61)
        Me.lbArtigo.Name = "lbArtigo"
        Me.lbArtigo.Size = New System.Drawing.Size(122, 16)
        Me.lbArtigo.TabIndex = 4
        Me.lbArtigo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbDescricaoArtigo
        '
        Me.lbDescricaoArtigo.AutoSize = True
        Me.lbDescricaoArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDescricaoArtigo.Location = New System.Drawing.Point(11, 10)
        Me.lbDescricaoArtigo.Name = "lbDescricaoArtigo"
        Me.lbDescricaoArtigo.Size = New System.Drawing.Size(147, 20)
        Me.lbDescricaoArtigo.TabIndex = 3
        Me.lbDescricaoArtigo.Text = "Descricao Artigo:"
        Me.lbDescricaoArtigo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.Controls.Add(Me.Label98)
        Me.Panel5.Controls.Add(Me.btSearchArtigo)
        Me.Panel5.Controls.Add(Me.tbCodArtigoConsStock)
        Me.Panel5.Location = New System.Drawing.Point(698, 2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(205, 81)
        Me.Panel5.TabIndex = 2
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(10, 12)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(68, 13)
        Me.Label98.TabIndex = 2
        Me.Label98.Text = "Cod. Artigo. :"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btSearchArtigo
        '
        Me.btSearchArtigo.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btSearchArtigo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btSearchArtigo.Image = CType(resources.GetObject("btSearchArtigo.Image"), System.Drawing.Image)
        Me.btSearchArtigo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btSearchArtigo.Location = New System.Drawing.Point(124, 12)
        Me.btSearchArtigo.Name = "btSearchArtigo"
        Me.btSearchArtigo.Size = New System.Drawing.Size(80, 55)
        Me.btSearchArtigo.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.btSearchArtigo, "Consulta SAP")
        Me.btSearchArtigo.UseVisualStyleBackColor = True
        '
        'tbCodArtigoConsStock
        '
        Me.tbCodArtigoConsStock.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.tbCodArtigoConsStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCodArtigoConsStock.Location = New System.Drawing.Point(6, 31)
        Me.tbCodArtigoConsStock.Name = "tbCodArtigoConsStock"
        Me.tbCodArtigoConsStock.Size = New System.Drawing.Size(112, 26)
        Me.tbCodArtigoConsStock.TabIndex = 1
        Me.tbCodArtigoConsStock.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel4.Controls.Add(Me.lbCx)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.lbBase)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.lbCl)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.lbCat)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(502, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(196, 84)
        Me.Panel4.TabIndex = 1
        '
        'lbCx
        '
        Me.lbCx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCx.Location = New System.Drawing.Point(116, 61)
        Me.lbCx.Name = "lbCx"
        Me.lbCx.Size = New System.Drawing.Size(66, 16)
        Me.lbCx.TabIndex = 19
        Me.lbCx.Text = "30"
        Me.lbCx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(128, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 16)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "&Caixa"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbBase
        '
        Me.lbBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBase.Location = New System.Drawing.Point(15, 61)
        Me.lbBase.Name = "lbBase"
        Me.lbBase.Size = New System.Drawing.Size(66, 16)
        Me.lbBase.TabIndex = 17
        Me.lbBase.Text = "1x12x30"
        Me.lbBase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(28, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 16)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "&Base"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbCl
        '
        Me.lbCl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCl.Location = New System.Drawing.Point(116, 25)
        Me.lbCl.Name = "lbCl"
        Me.lbCl.Size = New System.Drawing.Size(66, 16)
        Me.lbCl.TabIndex = 15
        Me.lbCl.Text = "A"
        Me.lbCl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(124, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 16)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "&Classe"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbCat
        '
        Me.lbCat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCat.Location = New System.Drawing.Point(15, 24)
        Me.lbCat.Name = "lbCat"
        Me.lbCat.Size = New System.Drawing.Size(66, 16)
        Me.lbCat.TabIndex = 13
        Me.lbCat.Text = "L"
        Me.lbCat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(15, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "&Categoria"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Tab_MovArmazem
        '
        Me.Tab_MovArmazem.Controls.Add(Me.TabPage3)
        Me.Tab_MovArmazem.Controls.Add(Me.TabPage1)
        Me.Tab_MovArmazem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab_MovArmazem.ItemSize = New System.Drawing.Size(205, 52)
        Me.Tab_MovArmazem.Location = New System.Drawing.Point(0, 0)
        Me.Tab_MovArmazem.Name = "Tab_MovArmazem"
        Me.Tab_MovArmazem.Padding = New System.Drawing.Point(40, 10)
        Me.Tab_MovArmazem.SelectedIndex = 0
        Me.Tab_MovArmazem.Size = New System.Drawing.Size(907, 516)
        Me.Tab_MovArmazem.TabIndex = 1
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Silver
        Me.TabPage3.Controls.Add(Me.DataGridView1)
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 56)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(899, 456)
        Me.TabPage3.TabIndex = 4
        Me.TabPage3.Text = "Lista de Artigos "
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(3, 6)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(893, 447)
        Me.DataGridView1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Khaki
        Me.Panel3.Controls.Add(Me.lbSolretorPeso)
        Me.Panel3.Controls.Add(Me.lbSolretorBase)
        Me.Panel3.Controls.Add(Me.lbSolretorCx)
        Me.Panel3.Controls.Add(Me.lbSolretorCls)
        Me.Panel3.Controls.Add(Me.lbSolretorCat)
        Me.Panel3.Controls.Add(Me.lbSolretorLocalizacao)
        Me.Panel3.Controls.Add(Me.lbSolretorDescrArtigo)
        Me.Panel3.Controls.Add(Me.lbSolretorArtigo)
        Me.Panel3.Controls.Add(Me.lbSolretorDataProducao)
        Me.Panel3.Controls.Add(Me.lbSolretorDataValidade)
        Me.Panel3.Controls.Add(Me.lbSolretorQuantidade)
        Me.Panel3.Controls.Add(Me.lbSolretorArmazem)
        Me.Panel3.Controls.Add(Me.lbSolretorLote)
        Me.Panel3.Controls.Add(Me.lbSolretorEAM)
        Me.Panel3.Controls.Add(Me.lbSolretorGTIN)
        Me.Panel3.Controls.Add(Me.lbSolretorGeral00SSCC)
        Me.Panel3.Location = New System.Drawing.Point(694, 18)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 407)
        Me.Panel3.TabIndex = 21
        '
        'lbSolretorPeso
        '
        Me.lbSolretorPeso.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSolretorPeso.Location = New System.Drawing.Point(3, 361)
        Me.lbSolretorPeso.Name = "lbSolretorPeso"
        Me.lbSolretorPeso.Size = New System.Drawing.Size(137, 17)
        Me.lbSolretorPeso.TabIndex = 39
        Me.lbSolretorPeso.Text = "lbSolretorPeso"
        Me.lbSolretorPeso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSolretorBase
        '
        Me.lbSolretorBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSolretorBase.Location = New System.Drawing.Point(3, 344)
        Me.lbSolretorBase.Name = "lbSolretorBase"
        Me.lbSolretorBase.Size = New System.Drawing.Size(137, 17)
        Me.lbSolretorBase.TabIndex = 38
        Me.lbSolretorBase.Text = "lbSolretorBase"
        Me.lbSolretorBase.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSolretorCx
        '
        Me.lbSolretorCx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSolretorCx.Location = New System.Drawing.Point(10, 327)
        Me.lbSolretorCx.Name = "lbSolretorCx"
        Me.lbSolretorCx.Size = New System.Drawing.Size(137, 17)
        Me.lbSolretorCx.TabIndex = 37
        Me.lbSolretorCx.Text = "lbSolretorCx"
        Me.lbSolretorCx.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSolretorCls
        '
        Me.lbSolretorCls.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSolretorCls.Location = New System.Drawing.Point(10, 310)
        Me.lbSolretorCls.Name = "lbSolretorCls"
        Me.lbSolretorCls.Size = New System.Drawing.Size(137, 17)
        Me.lbSolretorCls.TabIndex = 36
        Me.lbSolretorCls.Text = "lbSolretorCls"
        Me.lbSolretorCls.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSolretorCat
        '
        Me.lbSolretorCat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSolretorCat.Location = New System.Drawing.Point(10, 293)
        Me.lbSolretorCat.Name = "lbSolretorCat"
        Me.lbSolretorCat.Size = New System.Drawing.Size(137, 17)
        Me.lbSolretorCat.TabIndex = 35
        Me.lbSolretorCat.Text = "lbSolretorCat"
        Me.lbSolretorCat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSolretorLocalizacao
        '
        Me.lbSolretorLocalizacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSolretorLocalizacao.Location = New System.Drawing.Point(10, 183)
        Me.lbSolretorLocalizacao.Name = "lbSolretorLocalizacao"
        Me.lbSolretorLocalizacao.Size = New System.Drawing.Size(126, 17)
        Me.lbSolretorLocalizacao.TabIndex = 34
        Me.lbSolretorLocalizacao.Text = "lbSolreTorLocalizacao"
        Me.lbSolretorLocalizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSolretorDescrArtigo
        '
        Me.lbSolretorDescrArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSolretorDescrArtigo.Location = New System.Drawing.Point(10, 57)
        Me.lbSolretorDescrArtigo.Name = "lbSolretorDescrArtigo"
        Me.lbSolretorDescrArtigo.Size = New System.Drawing.Size(86, 17)
        Me.lbSolretorDescrArtigo.TabIndex = 33
        Me.lbSolretorDescrArtigo.Text = "lbSolretorDescrArtigo"
        Me.lbSolretorDescrArtigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSolretorArtigo
        '
        Me.lbSolretorArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSolretorArtigo.Location = New System.Drawing.Point(10, 32)
        Me.lbSolretorArtigo.Name = "lbSolretorArtigo"
        Me.lbSolretorArtigo.Size = New System.Drawing.Size(86, 17)
        Me.lbSolretorArtigo.TabIndex = 32
        Me.lbSolretorArtigo.Text = "lbSolretorArtigo"
        Me.lbSolretorArtigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSolretorDataProducao
        '
        Me.lbSolretorDataProducao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSolretorDataProducao.Location = New System.Drawing.Point(10, 253)
        Me.lbSolretorDataProducao.Name = "lbSolretorDataProducao"
        Me.lbSolretorDataProducao.Size = New System.Drawing.Size(137, 17)
        Me.lbSolretorDataProducao.TabIndex = 31
        Me.lbSolretorDataProducao.Text = "lbSolretorDataProducao"
        Me.lbSolretorDataProducao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSolretorDataValidade
        '
        Me.lbSolretorDataValidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSolretorDataValidade.Location = New System.Drawing.Point(10, 228)
        Me.lbSolretorDataValidade.Name = "lbSolretorDataValidade"
        Me.lbSolretorDataValidade.Size = New System.Drawing.Size(108, 17)
        Me.lbSolretorDataValidade.TabIndex = 30
        Me.lbSolretorDataValidade.Text = "lbSolretorDataValidade"
        Me.lbSolretorDataValidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSolretorQuantidade
        '
        Me.lbSolretorQuantidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSolretorQuantidade.Location = New System.Drawing.Point(10, 203)
        Me.lbSolretorQuantidade.Name = "lbSolretorQuantidade"
        Me.lbSolretorQuantidade.Size = New System.Drawing.Size(108, 17)
        Me.lbSolretorQuantidade.TabIndex = 29
        Me.lbSolretorQuantidade.Text = "lbSolretorQuantidade"
        Me.lbSolretorQuantidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSolretorArmazem
        '
        Me.lbSolretorArmazem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSolretorArmazem.Location = New System.Drawing.Point(10, 157)
        Me.lbSolretorArmazem.Name = "lbSolretorArmazem"
        Me.lbSolretorArmazem.Size = New System.Drawing.Size(126, 17)
        Me.lbSolretorArmazem.TabIndex = 24
        Me.lbSolretorArmazem.Text = "lbSolretorArmazem"
        Me.lbSolretorArmazem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSolretorLote
        '
        Me.lbSolretorLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSolretorLote.Location = New System.Drawing.Point(10, 132)
        Me.lbSolretorLote.Name = "lbSolretorLote"
        Me.lbSolretorLote.Size = New System.Drawing.Size(86, 17)
        Me.lbSolretorLote.TabIndex = 23
        Me.lbSolretorLote.Text = "lbSolretorLote"
        Me.lbSolretorLote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSolretorEAM
        '
        Me.lbSolretorEAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSolretorEAM.Location = New System.Drawing.Point(10, 107)
        Me.lbSolretorEAM.Name = "lbSolretorEAM"
        Me.lbSolretorEAM.Size = New System.Drawing.Size(86, 17)
        Me.lbSolretorEAM.TabIndex = 22
        Me.lbSolretorEAM.Text = "lbSolretorEAM"
        Me.lbSolretorEAM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSolretorGTIN
        '
        Me.lbSolretorGTIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSolretorGTIN.Location = New System.Drawing.Point(10, 82)
        Me.lbSolretorGTIN.Name = "lbSolretorGTIN"
        Me.lbSolretorGTIN.Size = New System.Drawing.Size(86, 17)
        Me.lbSolretorGTIN.TabIndex = 21
        Me.lbSolretorGTIN.Text = "lbSolretorGTIN"
        Me.lbSolretorGTIN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSolretorGeral00SSCC
        '
        Me.lbSolretorGeral00SSCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSolretorGeral00SSCC.Location = New System.Drawing.Point(10, 7)
        Me.lbSolretorGeral00SSCC.Name = "lbSolretorGeral00SSCC"
        Me.lbSolretorGeral00SSCC.Size = New System.Drawing.Size(86, 17)
        Me.lbSolretorGeral00SSCC.TabIndex = 20
        Me.lbSolretorGeral00SSCC.Text = "lbSolretorGeral00SSCC"
        Me.lbSolretorGeral00SSCC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 56)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(899, 456)
        Me.TabPage1.TabIndex = 5
        Me.TabPage1.Text = "Inserção Manual de Stock"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.tbPeso)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.tbLote)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.DateTimePickerDataEmbalamento)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.DateTimePickerSolretorDataValidade)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.TextBoxSolretorQtdSSCC)
        Me.Panel2.Controls.Add(Me.cbArmazemDestino)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(526, 450)
        Me.Panel2.TabIndex = 0
        '
        'tbPeso
        '
        Me.tbPeso.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPeso.Location = New System.Drawing.Point(312, 241)
        Me.tbPeso.Name = "tbPeso"
        Me.tbPeso.Size = New System.Drawing.Size(182, 38)
        Me.tbPeso.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(312, 211)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 16)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Peso"
        '
        'tbLote
        '
        Me.tbLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLote.Location = New System.Drawing.Point(36, 160)
        Me.tbLote.Name = "tbLote"
        Me.tbLote.Size = New System.Drawing.Size(161, 38)
        Me.tbLote.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(312, 133)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(178, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Data Produção / Postura"
        '
        'DateTimePickerDataEmbalamento
        '
        Me.DateTimePickerDataEmbalamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerDataEmbalamento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerDataEmbalamento.Location = New System.Drawing.Point(312, 167)
        Me.DateTimePickerDataEmbalamento.Name = "DateTimePickerDataEmbalamento"
        Me.DateTimePickerDataEmbalamento.Size = New System.Drawing.Size(182, 31)
        Me.DateTimePickerDataEmbalamento.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(312, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 16)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Data Validade"
        '
        'DateTimePickerSolretorDataValidade
        '
        Me.DateTimePickerSolretorDataValidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerSolretorDataValidade.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerSolretorDataValidade.Location = New System.Drawing.Point(312, 76)
        Me.DateTimePickerSolretorDataValidade.Name = "DateTimePickerSolretorDataValidade"
        Me.DateTimePickerSolretorDataValidade.Size = New System.Drawing.Size(182, 31)
        Me.DateTimePickerSolretorDataValidade.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(36, 211)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Quantidade"
        '
        'TextBoxSolretorQtdSSCC
        '
        Me.TextBoxSolretorQtdSSCC.BackColor = System.Drawing.Color.Linen
        Me.TextBoxSolretorQtdSSCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorQtdSSCC.Location = New System.Drawing.Point(36, 241)
        Me.TextBoxSolretorQtdSSCC.Name = "TextBoxSolretorQtdSSCC"
        Me.TextBoxSolretorQtdSSCC.Size = New System.Drawing.Size(164, 38)
        Me.TextBoxSolretorQtdSSCC.TabIndex = 4
        '
        'cbArmazemDestino
        '
        Me.cbArmazemDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbArmazemDestino.FormattingEnabled = True
        Me.cbArmazemDestino.Location = New System.Drawing.Point(36, 79)
        Me.cbArmazemDestino.Name = "cbArmazemDestino"
        Me.cbArmazemDestino.Size = New System.Drawing.Size(164, 28)
        Me.cbArmazemDestino.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(36, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Armazem"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(36, 133)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Lote"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(466, 96)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(78, 55)
        Me.Button3.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.Button3, "Grava Correção")
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(550, 96)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(78, 55)
        Me.Button4.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.Button4, "Grava Correção")
        Me.Button4.UseVisualStyleBackColor = False
        '
        'TimerPrint
        '
        Me.TimerPrint.Interval = 2000
        '
        'Timeretiquetapequena
        '
        Me.Timeretiquetapequena.Interval = 2000
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(171, 21)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(457, 22)
        Me.Label26.TabIndex = 14
        Me.Label26.Text = "Motivo de Acerto de Stock"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(170, 46)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(458, 21)
        Me.ComboBox2.TabIndex = 12
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(11, 18)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(154, 22)
        Me.Label27.TabIndex = 11
        Me.Label27.Text = "Acerto"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(170, 112)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(72, 21)
        Me.TextBox2.TabIndex = 10
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(170, 82)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(72, 21)
        Me.TextBox3.TabIndex = 8
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(46, 112)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(111, 21)
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "Qtd Retirada"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(43, 82)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(75, 21)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "Qtd SSCC"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSolretorGeralPrecoCusto
        '
        Me.LabelSolretorGeralPrecoCusto.AutoSize = True
        Me.LabelSolretorGeralPrecoCusto.Location = New System.Drawing.Point(269, 15)
        Me.LabelSolretorGeralPrecoCusto.Name = "LabelSolretorGeralPrecoCusto"
        Me.LabelSolretorGeralPrecoCusto.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorGeralPrecoCusto.TabIndex = 8
        Me.LabelSolretorGeralPrecoCusto.Text = "0"
        '
        'LabelSolretorGeralSSCCMisto
        '
        Me.LabelSolretorGeralSSCCMisto.AutoSize = True
        Me.LabelSolretorGeralSSCCMisto.Location = New System.Drawing.Point(387, 364)
        Me.LabelSolretorGeralSSCCMisto.Name = "LabelSolretorGeralSSCCMisto"
        Me.LabelSolretorGeralSSCCMisto.Size = New System.Drawing.Size(29, 13)
        Me.LabelSolretorGeralSSCCMisto.TabIndex = 5
        Me.LabelSolretorGeralSSCCMisto.Text = "True"
        '
        'LabelSolretorGeralNatureza
        '
        Me.LabelSolretorGeralNatureza.AutoSize = True
        Me.LabelSolretorGeralNatureza.Location = New System.Drawing.Point(387, 351)
        Me.LabelSolretorGeralNatureza.Name = "LabelSolretorGeralNatureza"
        Me.LabelSolretorGeralNatureza.Size = New System.Drawing.Size(50, 13)
        Me.LabelSolretorGeralNatureza.TabIndex = 5
        Me.LabelSolretorGeralNatureza.Text = "Natureza"
        '
        'LabelSolretorGeralEstadoSSCC
        '
        Me.LabelSolretorGeralEstadoSSCC.AutoSize = True
        Me.LabelSolretorGeralEstadoSSCC.Location = New System.Drawing.Point(387, 338)
        Me.LabelSolretorGeralEstadoSSCC.Name = "LabelSolretorGeralEstadoSSCC"
        Me.LabelSolretorGeralEstadoSSCC.Size = New System.Drawing.Size(68, 13)
        Me.LabelSolretorGeralEstadoSSCC.TabIndex = 6
        Me.LabelSolretorGeralEstadoSSCC.Text = "EstadoSSCC"
        '
        'LabelSolretorGeralTipoSSCC
        '
        Me.LabelSolretorGeralTipoSSCC.AutoSize = True
        Me.LabelSolretorGeralTipoSSCC.Location = New System.Drawing.Point(386, 325)
        Me.LabelSolretorGeralTipoSSCC.Name = "LabelSolretorGeralTipoSSCC"
        Me.LabelSolretorGeralTipoSSCC.Size = New System.Drawing.Size(56, 13)
        Me.LabelSolretorGeralTipoSSCC.TabIndex = 7
        Me.LabelSolretorGeralTipoSSCC.Text = "TipoSSCC"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label63.Location = New System.Drawing.Point(262, 364)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(60, 13)
        Me.Label63.TabIndex = 2
        Me.Label63.Text = "SSCCMisto"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label60.Location = New System.Drawing.Point(262, 351)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(50, 13)
        Me.Label60.TabIndex = 2
        Me.Label60.Text = "Natureza"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label61.Location = New System.Drawing.Point(262, 338)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(68, 13)
        Me.Label61.TabIndex = 3
        Me.Label61.Text = "EstadoSSCC"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label62.Location = New System.Drawing.Point(262, 325)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(56, 13)
        Me.Label62.TabIndex = 4
        Me.Label62.Text = "TipoSSCC"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label13.Location = New System.Drawing.Point(3, 35)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "00-SSCC"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label14.Location = New System.Drawing.Point(3, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "01-GTIN"
        '
        'LabelSolretorGeral04
        '
        Me.LabelSolretorGeral04.AutoSize = True
        Me.LabelSolretorGeral04.Location = New System.Drawing.Point(115, 87)
        Me.LabelSolretorGeral04.Name = "LabelSolretorGeral04"
        Me.LabelSolretorGeral04.Size = New System.Drawing.Size(22, 13)
        Me.LabelSolretorGeral04.TabIndex = 0
        Me.LabelSolretorGeral04.Text = "04-"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label18.Location = New System.Drawing.Point(3, 87)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(22, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "04-"
        '
        'LabelSolretorGeral03
        '
        Me.LabelSolretorGeral03.AutoSize = True
        Me.LabelSolretorGeral03.Location = New System.Drawing.Point(115, 74)
        Me.LabelSolretorGeral03.Name = "LabelSolretorGeral03"
        Me.LabelSolretorGeral03.Size = New System.Drawing.Size(22, 13)
        Me.LabelSolretorGeral03.TabIndex = 0
        Me.LabelSolretorGeral03.Text = "03-"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label15.Location = New System.Drawing.Point(3, 74)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(22, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "03-"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label19.Location = New System.Drawing.Point(3, 61)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(44, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "02-EAN"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label20.Location = New System.Drawing.Point(3, 100)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(43, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "10-Lote"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label21.Location = New System.Drawing.Point(3, 113)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(91, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "11-DataProdução"
        '
        'LabelSolretorGeral17DataMaxValidade
        '
        Me.LabelSolretorGeral17DataMaxValidade.AutoSize = True
        Me.LabelSolretorGeral17DataMaxValidade.Location = New System.Drawing.Point(115, 178)
        Me.LabelSolretorGeral17DataMaxValidade.Name = "LabelSolretorGeral17DataMaxValidade"
        Me.LabelSolretorGeral17DataMaxValidade.Size = New System.Drawing.Size(91, 13)
        Me.LabelSolretorGeral17DataMaxValidade.TabIndex = 0
        Me.LabelSolretorGeral17DataMaxValidade.Text = "DataMaxValidade"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label22.Location = New System.Drawing.Point(3, 178)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(106, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "17-DataMaxValidade"
        '
        'LabelSolretorGeral15DataMinValidade
        '
        Me.LabelSolretorGeral15DataMinValidade.AutoSize = True
        Me.LabelSolretorGeral15DataMinValidade.Location = New System.Drawing.Point(115, 152)
        Me.LabelSolretorGeral15DataMinValidade.Name = "LabelSolretorGeral15DataMinValidade"
        Me.LabelSolretorGeral15DataMinValidade.Size = New System.Drawing.Size(88, 13)
        Me.LabelSolretorGeral15DataMinValidade.TabIndex = 0
        Me.LabelSolretorGeral15DataMinValidade.Text = "DataMinValidade"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label23.Location = New System.Drawing.Point(3, 152)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(103, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "15-DataMinValidade"
        '
        'LabelSolretorGeral30Quantidade
        '
        Me.LabelSolretorGeral30Quantidade.AutoSize = True
        Me.LabelSolretorGeral30Quantidade.Location = New System.Drawing.Point(115, 256)
        Me.LabelSolretorGeral30Quantidade.Name = "LabelSolretorGeral30Quantidade"
        Me.LabelSolretorGeral30Quantidade.Size = New System.Drawing.Size(39, 13)
        Me.LabelSolretorGeral30Quantidade.TabIndex = 0
        Me.LabelSolretorGeral30Quantidade.Text = "30-Qtd"
        '
        'LabelSolretorGeral22HIBCC
        '
        Me.LabelSolretorGeral22HIBCC.AutoSize = True
        Me.LabelSolretorGeral22HIBCC.Location = New System.Drawing.Point(115, 243)
        Me.LabelSolretorGeral22HIBCC.Name = "LabelSolretorGeral22HIBCC"
        Me.LabelSolretorGeral22HIBCC.Size = New System.Drawing.Size(54, 13)
        Me.LabelSolretorGeral22HIBCC.TabIndex = 0
        Me.LabelSolretorGeral22HIBCC.Text = "22-HIBCC"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label31.Location = New System.Drawing.Point(3, 256)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(39, 13)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "30-Qtd"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label30.Location = New System.Drawing.Point(3, 243)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(54, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "22-HIBCC"
        '
        'LabelSolretorGeral21NumeroSerie
        '
        Me.LabelSolretorGeral21NumeroSerie.AutoSize = True
        Me.LabelSolretorGeral21NumeroSerie.Location = New System.Drawing.Point(115, 230)
        Me.LabelSolretorGeral21NumeroSerie.Name = "LabelSolretorGeral21NumeroSerie"
        Me.LabelSolretorGeral21NumeroSerie.Size = New System.Drawing.Size(83, 13)
        Me.LabelSolretorGeral21NumeroSerie.TabIndex = 0
        Me.LabelSolretorGeral21NumeroSerie.Text = "21-NumeroSerie"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label24.Location = New System.Drawing.Point(3, 230)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(83, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "21-NumeroSerie"
        '
        'LabelSolretorGeral20VarianteProduto
        '
        Me.LabelSolretorGeral20VarianteProduto.AutoSize = True
        Me.LabelSolretorGeral20VarianteProduto.Location = New System.Drawing.Point(115, 217)
        Me.LabelSolretorGeral20VarianteProduto.Name = "LabelSolretorGeral20VarianteProduto"
        Me.LabelSolretorGeral20VarianteProduto.Size = New System.Drawing.Size(98, 13)
        Me.LabelSolretorGeral20VarianteProduto.TabIndex = 0
        Me.LabelSolretorGeral20VarianteProduto.Text = "20-VarianteProduto"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label25.Location = New System.Drawing.Point(3, 217)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(98, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "20-VarianteProduto"
        '
        'LabelSolretorGeral37QtdUnidades
        '
        Me.LabelSolretorGeral37QtdUnidades.AutoSize = True
        Me.LabelSolretorGeral37QtdUnidades.Location = New System.Drawing.Point(115, 347)
        Me.LabelSolretorGeral37QtdUnidades.Name = "LabelSolretorGeral37QtdUnidades"
        Me.LabelSolretorGeral37QtdUnidades.Size = New System.Drawing.Size(84, 13)
        Me.LabelSolretorGeral37QtdUnidades.TabIndex = 0
        Me.LabelSolretorGeral37QtdUnidades.Text = "37-QtdUnidades"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label38.Location = New System.Drawing.Point(3, 347)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(84, 13)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "37-QtdUnidades"
        '
        'LabelSolretorGeralLinhaProducao
        '
        Me.LabelSolretorGeralLinhaProducao.AutoSize = True
        Me.LabelSolretorGeralLinhaProducao.Location = New System.Drawing.Point(386, 312)
        Me.LabelSolretorGeralLinhaProducao.Name = "LabelSolretorGeralLinhaProducao"
        Me.LabelSolretorGeralLinhaProducao.Size = New System.Drawing.Size(79, 13)
        Me.LabelSolretorGeralLinhaProducao.TabIndex = 0
        Me.LabelSolretorGeralLinhaProducao.Text = "LinhaProducao"
        '
        'LabelSolretorGeralContemLinhasSSCC
        '
        Me.LabelSolretorGeralContemLinhasSSCC.AutoSize = True
        Me.LabelSolretorGeralContemLinhasSSCC.Location = New System.Drawing.Point(387, 299)
        Me.LabelSolretorGeralContemLinhasSSCC.Name = "LabelSolretorGeralContemLinhasSSCC"
        Me.LabelSolretorGeralContemLinhasSSCC.Size = New System.Drawing.Size(102, 13)
        Me.LabelSolretorGeralContemLinhasSSCC.TabIndex = 0
        Me.LabelSolretorGeralContemLinhasSSCC.Text = "ContemLinhasSSCC"
        '
        'LabelSolretorGeralUser
        '
        Me.LabelSolretorGeralUser.AutoSize = True
        Me.LabelSolretorGeralUser.Location = New System.Drawing.Point(387, 286)
        Me.LabelSolretorGeralUser.Name = "LabelSolretorGeralUser"
        Me.LabelSolretorGeralUser.Size = New System.Drawing.Size(29, 13)
        Me.LabelSolretorGeralUser.TabIndex = 0
        Me.LabelSolretorGeralUser.Text = "User"
        '
        'LabelSolretorGeralDataRegisto
        '
        Me.LabelSolretorGeralDataRegisto.AutoSize = True
        Me.LabelSolretorGeralDataRegisto.Location = New System.Drawing.Point(387, 273)
        Me.LabelSolretorGeralDataRegisto.Name = "LabelSolretorGeralDataRegisto"
        Me.LabelSolretorGeralDataRegisto.Size = New System.Drawing.Size(66, 13)
        Me.LabelSolretorGeralDataRegisto.TabIndex = 0
        Me.LabelSolretorGeralDataRegisto.Text = "DataRegisto"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label57.Location = New System.Drawing.Point(261, 312)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(79, 13)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "LinhaProducao"
        '
        'LabelSolretorGeralPeso
        '
        Me.LabelSolretorGeralPeso.AutoSize = True
        Me.LabelSolretorGeralPeso.Location = New System.Drawing.Point(387, 260)
        Me.LabelSolretorGeralPeso.Name = "LabelSolretorGeralPeso"
        Me.LabelSolretorGeralPeso.Size = New System.Drawing.Size(31, 13)
        Me.LabelSolretorGeralPeso.TabIndex = 0
        Me.LabelSolretorGeralPeso.Text = "Peso"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label56.Location = New System.Drawing.Point(262, 299)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(102, 13)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "ContemLinhasSSCC"
        '
        'LabelSolretorGeralCodTipoMovimento
        '
        Me.LabelSolretorGeralCodTipoMovimento.AutoSize = True
        Me.LabelSolretorGeralCodTipoMovimento.Location = New System.Drawing.Point(387, 247)
        Me.LabelSolretorGeralCodTipoMovimento.Name = "LabelSolretorGeralCodTipoMovimento"
        Me.LabelSolretorGeralCodTipoMovimento.Size = New System.Drawing.Size(99, 13)
        Me.LabelSolretorGeralCodTipoMovimento.TabIndex = 0
        Me.LabelSolretorGeralCodTipoMovimento.Text = "CodTipoMovimento"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label55.Location = New System.Drawing.Point(262, 286)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(29, 13)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "User"
        '
        'LabelSolretorGeralCodLocalArm
        '
        Me.LabelSolretorGeralCodLocalArm.AutoSize = True
        Me.LabelSolretorGeralCodLocalArm.Location = New System.Drawing.Point(387, 234)
        Me.LabelSolretorGeralCodLocalArm.Name = "LabelSolretorGeralCodLocalArm"
        Me.LabelSolretorGeralCodLocalArm.Size = New System.Drawing.Size(101, 13)
        Me.LabelSolretorGeralCodLocalArm.TabIndex = 0
        Me.LabelSolretorGeralCodLocalArm.Text = "CodLocalizacaoArm"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label54.Location = New System.Drawing.Point(261, 273)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(66, 13)
        Me.Label54.TabIndex = 0
        Me.Label54.Text = "DataRegisto"
        '
        'LabelSolretorGeralQtdUnPorCaixa
        '
        Me.LabelSolretorGeralQtdUnPorCaixa.AutoSize = True
        Me.LabelSolretorGeralQtdUnPorCaixa.Location = New System.Drawing.Point(387, 221)
        Me.LabelSolretorGeralQtdUnPorCaixa.Name = "LabelSolretorGeralQtdUnPorCaixa"
        Me.LabelSolretorGeralQtdUnPorCaixa.Size = New System.Drawing.Size(80, 13)
        Me.LabelSolretorGeralQtdUnPorCaixa.TabIndex = 0
        Me.LabelSolretorGeralQtdUnPorCaixa.Text = "QtdUnPorCaixa"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label53.Location = New System.Drawing.Point(262, 260)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(31, 13)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "Peso"
        '
        'LabelSolretorGeralQuantidadeEmUnidades
        '
        Me.LabelSolretorGeralQuantidadeEmUnidades.AutoSize = True
        Me.LabelSolretorGeralQuantidadeEmUnidades.Location = New System.Drawing.Point(387, 208)
        Me.LabelSolretorGeralQuantidadeEmUnidades.Name = "LabelSolretorGeralQuantidadeEmUnidades"
        Me.LabelSolretorGeralQuantidadeEmUnidades.Size = New System.Drawing.Size(122, 13)
        Me.LabelSolretorGeralQuantidadeEmUnidades.TabIndex = 0
        Me.LabelSolretorGeralQuantidadeEmUnidades.Text = "QuantidadeEmUnidades"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label52.Location = New System.Drawing.Point(262, 247)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(99, 13)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "CodTipoMovimento"
        '
        'LabelSolretorGeralQuantidadeActual
        '
        Me.LabelSolretorGeralQuantidadeActual.AutoSize = True
        Me.LabelSolretorGeralQuantidadeActual.Location = New System.Drawing.Point(387, 195)
        Me.LabelSolretorGeralQuantidadeActual.Name = "LabelSolretorGeralQuantidadeActual"
        Me.LabelSolretorGeralQuantidadeActual.Size = New System.Drawing.Size(92, 13)
        Me.LabelSolretorGeralQuantidadeActual.TabIndex = 0
        Me.LabelSolretorGeralQuantidadeActual.Text = "QuantidadeActual"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label51.Location = New System.Drawing.Point(262, 234)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(101, 13)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "CodLocalizacaoArm"
        '
        'LabelSolretorGeralQuantidadeReservada
        '
        Me.LabelSolretorGeralQuantidadeReservada.AutoSize = True
        Me.LabelSolretorGeralQuantidadeReservada.Location = New System.Drawing.Point(387, 182)
        Me.LabelSolretorGeralQuantidadeReservada.Name = "LabelSolretorGeralQuantidadeReservada"
        Me.LabelSolretorGeralQuantidadeReservada.Size = New System.Drawing.Size(114, 13)
        Me.LabelSolretorGeralQuantidadeReservada.TabIndex = 0
        Me.LabelSolretorGeralQuantidadeReservada.Text = "QuantidadeReservada"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label50.Location = New System.Drawing.Point(262, 221)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(80, 13)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "QtdUnPorCaixa"
        '
        'LabelSolretorGeralQuantidadeInicial
        '
        Me.LabelSolretorGeralQuantidadeInicial.AutoSize = True
        Me.LabelSolretorGeralQuantidadeInicial.Location = New System.Drawing.Point(387, 169)
        Me.LabelSolretorGeralQuantidadeInicial.Name = "LabelSolretorGeralQuantidadeInicial"
        Me.LabelSolretorGeralQuantidadeInicial.Size = New System.Drawing.Size(89, 13)
        Me.LabelSolretorGeralQuantidadeInicial.TabIndex = 0
        Me.LabelSolretorGeralQuantidadeInicial.Text = "QuantidadeInicial"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label49.Location = New System.Drawing.Point(262, 208)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(122, 13)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "QuantidadeEmUnidades"
        '
        'LabelSolretorGeralModulo
        '
        Me.LabelSolretorGeralModulo.AutoSize = True
        Me.LabelSolretorGeralModulo.Location = New System.Drawing.Point(387, 156)
        Me.LabelSolretorGeralModulo.Name = "LabelSolretorGeralModulo"
        Me.LabelSolretorGeralModulo.Size = New System.Drawing.Size(42, 13)
        Me.LabelSolretorGeralModulo.TabIndex = 0
        Me.LabelSolretorGeralModulo.Text = "Modulo"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label48.Location = New System.Drawing.Point(262, 195)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(92, 13)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "QuantidadeActual"
        '
        'LabelSolretorGeral422PaisOrigem
        '
        Me.LabelSolretorGeral422PaisOrigem.AutoSize = True
        Me.LabelSolretorGeral422PaisOrigem.Location = New System.Drawing.Point(387, 87)
        Me.LabelSolretorGeral422PaisOrigem.Name = "LabelSolretorGeral422PaisOrigem"
        Me.LabelSolretorGeral422PaisOrigem.Size = New System.Drawing.Size(81, 13)
        Me.LabelSolretorGeral422PaisOrigem.TabIndex = 0
        Me.LabelSolretorGeral422PaisOrigem.Text = "422-PaisOrigem"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label47.Location = New System.Drawing.Point(262, 182)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(114, 13)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "QuantidadeReservada"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label46.Location = New System.Drawing.Point(262, 169)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(89, 13)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "QuantidadeInicial"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label45.Location = New System.Drawing.Point(262, 156)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(42, 13)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "Modulo"
        '
        'LabelSolretorGeral403CodRota
        '
        Me.LabelSolretorGeral403CodRota.AutoSize = True
        Me.LabelSolretorGeral403CodRota.Location = New System.Drawing.Point(387, 74)
        Me.LabelSolretorGeral403CodRota.Name = "LabelSolretorGeral403CodRota"
        Me.LabelSolretorGeral403CodRota.Size = New System.Drawing.Size(70, 13)
        Me.LabelSolretorGeral403CodRota.TabIndex = 0
        Me.LabelSolretorGeral403CodRota.Text = "403-CodRota"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label44.Location = New System.Drawing.Point(262, 87)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(81, 13)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "422-PaisOrigem"
        '
        'LabelSolretorGeral402NumEncomenda
        '
        Me.LabelSolretorGeral402NumEncomenda.AutoSize = True
        Me.LabelSolretorGeral402NumEncomenda.Location = New System.Drawing.Point(387, 61)
        Me.LabelSolretorGeral402NumEncomenda.Name = "LabelSolretorGeral402NumEncomenda"
        Me.LabelSolretorGeral402NumEncomenda.Size = New System.Drawing.Size(107, 13)
        Me.LabelSolretorGeral402NumEncomenda.TabIndex = 0
        Me.LabelSolretorGeral402NumEncomenda.Text = "402-NumEncomenda"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label43.Location = New System.Drawing.Point(262, 74)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(70, 13)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "403-CodRota"
        '
        'LabelSolretorGeral401NumConsignacao
        '
        Me.LabelSolretorGeral401NumConsignacao.AutoSize = True
        Me.LabelSolretorGeral401NumConsignacao.Location = New System.Drawing.Point(387, 48)
        Me.LabelSolretorGeral401NumConsignacao.Name = "LabelSolretorGeral401NumConsignacao"
        Me.LabelSolretorGeral401NumConsignacao.Size = New System.Drawing.Size(112, 13)
        Me.LabelSolretorGeral401NumConsignacao.TabIndex = 0
        Me.LabelSolretorGeral401NumConsignacao.Text = "401-NumConsignacao"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label42.Location = New System.Drawing.Point(262, 61)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(107, 13)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "402-NumEncomenda"
        '
        'LabelSolretorGeral400NumRequesicao
        '
        Me.LabelSolretorGeral400NumRequesicao.AutoSize = True
        Me.LabelSolretorGeral400NumRequesicao.Location = New System.Drawing.Point(387, 35)
        Me.LabelSolretorGeral400NumRequesicao.Name = "LabelSolretorGeral400NumRequesicao"
        Me.LabelSolretorGeral400NumRequesicao.Size = New System.Drawing.Size(107, 13)
        Me.LabelSolretorGeral400NumRequesicao.TabIndex = 0
        Me.LabelSolretorGeral400NumRequesicao.Text = "400-NumRequesicao"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label41.Location = New System.Drawing.Point(262, 48)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(112, 13)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "401-NumConsignacao"
        '
        'LabelSolretorGeral41
        '
        Me.LabelSolretorGeral41.AutoSize = True
        Me.LabelSolretorGeral41.Location = New System.Drawing.Point(115, 360)
        Me.LabelSolretorGeral41.Name = "LabelSolretorGeral41"
        Me.LabelSolretorGeral41.Size = New System.Drawing.Size(22, 13)
        Me.LabelSolretorGeral41.TabIndex = 0
        Me.LabelSolretorGeral41.Text = "41-"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label40.Location = New System.Drawing.Point(262, 35)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(107, 13)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "400-NumRequesicao"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label39.Location = New System.Drawing.Point(3, 360)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(22, 13)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "41-"
        '
        'LabelSolretorGeral36
        '
        Me.LabelSolretorGeral36.AutoSize = True
        Me.LabelSolretorGeral36.Location = New System.Drawing.Point(115, 334)
        Me.LabelSolretorGeral36.Name = "LabelSolretorGeral36"
        Me.LabelSolretorGeral36.Size = New System.Drawing.Size(22, 13)
        Me.LabelSolretorGeral36.TabIndex = 0
        Me.LabelSolretorGeral36.Text = "36-"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label37.Location = New System.Drawing.Point(3, 334)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(22, 13)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "36-"
        '
        'LabelSolretorGeral35
        '
        Me.LabelSolretorGeral35.AutoSize = True
        Me.LabelSolretorGeral35.Location = New System.Drawing.Point(115, 321)
        Me.LabelSolretorGeral35.Name = "LabelSolretorGeral35"
        Me.LabelSolretorGeral35.Size = New System.Drawing.Size(22, 13)
        Me.LabelSolretorGeral35.TabIndex = 0
        Me.LabelSolretorGeral35.Text = "35-"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label36.Location = New System.Drawing.Point(3, 321)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(22, 13)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "35-"
        '
        'LabelSolretorGeral34
        '
        Me.LabelSolretorGeral34.AutoSize = True
        Me.LabelSolretorGeral34.Location = New System.Drawing.Point(115, 308)
        Me.LabelSolretorGeral34.Name = "LabelSolretorGeral34"
        Me.LabelSolretorGeral34.Size = New System.Drawing.Size(22, 13)
        Me.LabelSolretorGeral34.TabIndex = 0
        Me.LabelSolretorGeral34.Text = "34-"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label35.Location = New System.Drawing.Point(3, 308)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(22, 13)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "34-"
        '
        'LabelSolretorGeral33
        '
        Me.LabelSolretorGeral33.AutoSize = True
        Me.LabelSolretorGeral33.Location = New System.Drawing.Point(115, 295)
        Me.LabelSolretorGeral33.Name = "LabelSolretorGeral33"
        Me.LabelSolretorGeral33.Size = New System.Drawing.Size(22, 13)
        Me.LabelSolretorGeral33.TabIndex = 0
        Me.LabelSolretorGeral33.Text = "33-"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label34.Location = New System.Drawing.Point(3, 295)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(22, 13)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "33-"
        '
        'LabelSolretorGeral32
        '
        Me.LabelSolretorGeral32.AutoSize = True
        Me.LabelSolretorGeral32.Location = New System.Drawing.Point(115, 282)
        Me.LabelSolretorGeral32.Name = "LabelSolretorGeral32"
        Me.LabelSolretorGeral32.Size = New System.Drawing.Size(22, 13)
        Me.LabelSolretorGeral32.TabIndex = 0
        Me.LabelSolretorGeral32.Text = "32-"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label33.Location = New System.Drawing.Point(3, 282)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(22, 13)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "32-"
        '
        'LabelSolretorGeral31
        '
        Me.LabelSolretorGeral31.AutoSize = True
        Me.LabelSolretorGeral31.Location = New System.Drawing.Point(115, 269)
        Me.LabelSolretorGeral31.Name = "LabelSolretorGeral31"
        Me.LabelSolretorGeral31.Size = New System.Drawing.Size(22, 13)
        Me.LabelSolretorGeral31.TabIndex = 0
        Me.LabelSolretorGeral31.Text = "31-"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label32.Location = New System.Drawing.Point(3, 269)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(22, 13)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "31-"
        '
        'LabelSolretorGeral19
        '
        Me.LabelSolretorGeral19.AutoSize = True
        Me.LabelSolretorGeral19.Location = New System.Drawing.Point(115, 204)
        Me.LabelSolretorGeral19.Name = "LabelSolretorGeral19"
        Me.LabelSolretorGeral19.Size = New System.Drawing.Size(22, 13)
        Me.LabelSolretorGeral19.TabIndex = 0
        Me.LabelSolretorGeral19.Text = "19-"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label58.Location = New System.Drawing.Point(3, 204)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(22, 13)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "19-"
        '
        'LabelSolretorGeral18
        '
        Me.LabelSolretorGeral18.AutoSize = True
        Me.LabelSolretorGeral18.Location = New System.Drawing.Point(115, 191)
        Me.LabelSolretorGeral18.Name = "LabelSolretorGeral18"
        Me.LabelSolretorGeral18.Size = New System.Drawing.Size(22, 13)
        Me.LabelSolretorGeral18.TabIndex = 0
        Me.LabelSolretorGeral18.Text = "18-"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label59.Location = New System.Drawing.Point(3, 191)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(22, 13)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "18-"
        '
        'LabelSolretorGeral16
        '
        Me.LabelSolretorGeral16.AutoSize = True
        Me.LabelSolretorGeral16.Location = New System.Drawing.Point(115, 165)
        Me.LabelSolretorGeral16.Name = "LabelSolretorGeral16"
        Me.LabelSolretorGeral16.Size = New System.Drawing.Size(22, 13)
        Me.LabelSolretorGeral16.TabIndex = 0
        Me.LabelSolretorGeral16.Text = "16-"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label64.Location = New System.Drawing.Point(3, 165)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(22, 13)
        Me.Label64.TabIndex = 0
        Me.Label64.Text = "16-"
        '
        'LabelSolretorGeral14
        '
        Me.LabelSolretorGeral14.AutoSize = True
        Me.LabelSolretorGeral14.Location = New System.Drawing.Point(115, 139)
        Me.LabelSolretorGeral14.Name = "LabelSolretorGeral14"
        Me.LabelSolretorGeral14.Size = New System.Drawing.Size(22, 13)
        Me.LabelSolretorGeral14.TabIndex = 0
        Me.LabelSolretorGeral14.Text = "14-"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label65.Location = New System.Drawing.Point(3, 139)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(22, 13)
        Me.Label65.TabIndex = 0
        Me.Label65.Text = "14-"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label66.Location = New System.Drawing.Point(3, 126)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(100, 13)
        Me.Label66.TabIndex = 0
        Me.Label66.Text = "13-DataEmbalagem"
        '
        'LabelSolretorGeral13DataEmbalagem
        '
        Me.LabelSolretorGeral13DataEmbalagem.AutoSize = True
        Me.LabelSolretorGeral13DataEmbalagem.Location = New System.Drawing.Point(115, 126)
        Me.LabelSolretorGeral13DataEmbalagem.Name = "LabelSolretorGeral13DataEmbalagem"
        Me.LabelSolretorGeral13DataEmbalagem.Size = New System.Drawing.Size(85, 13)
        Me.LabelSolretorGeral13DataEmbalagem.TabIndex = 0
        Me.LabelSolretorGeral13DataEmbalagem.Text = "DataEmbalagem"
        '
        'LabelSolretorGeral11DataProducao
        '
        Me.LabelSolretorGeral11DataProducao.AutoSize = True
        Me.LabelSolretorGeral11DataProducao.Location = New System.Drawing.Point(115, 113)
        Me.LabelSolretorGeral11DataProducao.Name = "LabelSolretorGeral11DataProducao"
        Me.LabelSolretorGeral11DataProducao.Size = New System.Drawing.Size(76, 13)
        Me.LabelSolretorGeral11DataProducao.TabIndex = 0
        Me.LabelSolretorGeral11DataProducao.Text = "DataProdução"
        '
        'LabelSolretorGeral10Lote
        '
        Me.LabelSolretorGeral10Lote.AutoSize = True
        Me.LabelSolretorGeral10Lote.Location = New System.Drawing.Point(115, 100)
        Me.LabelSolretorGeral10Lote.Name = "LabelSolretorGeral10Lote"
        Me.LabelSolretorGeral10Lote.Size = New System.Drawing.Size(28, 13)
        Me.LabelSolretorGeral10Lote.TabIndex = 0
        Me.LabelSolretorGeral10Lote.Text = "Lote"
        '
        'LabelSolretorGeral02EAN
        '
        Me.LabelSolretorGeral02EAN.AutoSize = True
        Me.LabelSolretorGeral02EAN.Location = New System.Drawing.Point(115, 61)
        Me.LabelSolretorGeral02EAN.Name = "LabelSolretorGeral02EAN"
        Me.LabelSolretorGeral02EAN.Size = New System.Drawing.Size(29, 13)
        Me.LabelSolretorGeral02EAN.TabIndex = 0
        Me.LabelSolretorGeral02EAN.Text = "EAN"
        '
        'LabelSolretorGeral01GTIN
        '
        Me.LabelSolretorGeral01GTIN.AutoSize = True
        Me.LabelSolretorGeral01GTIN.Location = New System.Drawing.Point(115, 48)
        Me.LabelSolretorGeral01GTIN.Name = "LabelSolretorGeral01GTIN"
        Me.LabelSolretorGeral01GTIN.Size = New System.Drawing.Size(33, 13)
        Me.LabelSolretorGeral01GTIN.TabIndex = 0
        Me.LabelSolretorGeral01GTIN.Text = "GTIN"
        '
        'LabelSolretorGeral00SSCC
        '
        Me.LabelSolretorGeral00SSCC.AutoSize = True
        Me.LabelSolretorGeral00SSCC.Location = New System.Drawing.Point(115, 35)
        Me.LabelSolretorGeral00SSCC.Name = "LabelSolretorGeral00SSCC"
        Me.LabelSolretorGeral00SSCC.Size = New System.Drawing.Size(35, 13)
        Me.LabelSolretorGeral00SSCC.TabIndex = 0
        Me.LabelSolretorGeral00SSCC.Text = "SSCC"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label67.Location = New System.Drawing.Point(262, 142)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(43, 13)
        Me.Label67.TabIndex = 0
        Me.Label67.Text = "ArtigoId"
        '
        'LabelSolretorGeralArtigoId
        '
        Me.LabelSolretorGeralArtigoId.AutoSize = True
        Me.LabelSolretorGeralArtigoId.Location = New System.Drawing.Point(387, 139)
        Me.LabelSolretorGeralArtigoId.Name = "LabelSolretorGeralArtigoId"
        Me.LabelSolretorGeralArtigoId.Size = New System.Drawing.Size(43, 13)
        Me.LabelSolretorGeralArtigoId.TabIndex = 0
        Me.LabelSolretorGeralArtigoId.Text = "ArtigoId"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label68.Location = New System.Drawing.Point(262, 129)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(55, 13)
        Me.Label68.TabIndex = 0
        Me.Label68.Text = "Descrição"
        '
        'LabelSolretorGeralDescrição
        '
        Me.LabelSolretorGeralDescrição.AutoSize = True
        Me.LabelSolretorGeralDescrição.Location = New System.Drawing.Point(387, 126)
        Me.LabelSolretorGeralDescrição.Name = "LabelSolretorGeralDescrição"
        Me.LabelSolretorGeralDescrição.Size = New System.Drawing.Size(55, 13)
        Me.LabelSolretorGeralDescrição.TabIndex = 0
        Me.LabelSolretorGeralDescrição.Text = "Descrição"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label69.Location = New System.Drawing.Point(262, 116)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(67, 13)
        Me.Label69.TabIndex = 0
        Me.Label69.Text = "CodigoArtigo"
        '
        'LabelSolretorGeralCodigoArtigo
        '
        Me.LabelSolretorGeralCodigoArtigo.AutoSize = True
        Me.LabelSolretorGeralCodigoArtigo.Location = New System.Drawing.Point(387, 113)
        Me.LabelSolretorGeralCodigoArtigo.Name = "LabelSolretorGeralCodigoArtigo"
        Me.LabelSolretorGeralCodigoArtigo.Size = New System.Drawing.Size(67, 13)
        Me.LabelSolretorGeralCodigoArtigo.TabIndex = 0
        Me.LabelSolretorGeralCodigoArtigo.Text = "CodigoArtigo"
        '
        'FormSolretor1Paletizacao1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1003, 614)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretor1Paletizacao1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inserção Stock Be-Trace"
        Me.TableLayoutPanel1.ResumeLayout(false)
        Me.TableLayoutPanel2.ResumeLayout(false)
        Me.SplitContainer1.Panel1.ResumeLayout(false)
        Me.SplitContainer1.Panel2.ResumeLayout(false)
        Me.SplitContainer1.ResumeLayout(false)
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.Panel5.ResumeLayout(false)
        Me.Panel5.PerformLayout
        Me.Panel4.ResumeLayout(false)
        Me.Panel4.PerformLayout
        Me.Tab_MovArmazem.ResumeLayout(false)
        Me.TabPage3.ResumeLayout(false)
        CType(Me.DataGridView1,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel3.ResumeLayout(false)
        Me.TabPage1.ResumeLayout(false)
        Me.Panel2.ResumeLayout(false)
        Me.Panel2.PerformLayout
        Me.ResumeLayout(false)

End Sub
End Class
