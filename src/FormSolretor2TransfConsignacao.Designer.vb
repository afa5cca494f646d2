Partial Class FormSolretor2TransfConsignacao
    Inherits System.Windows.Forms.Form

    'NOTA: O procedimento que se segue é obrigatório para o Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor2TransfConsignacao))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelSSCCActivo = New System.Windows.Forms.Panel()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.LabelSSCCActivoValidade = New System.Windows.Forms.Label()
        Me.LabelSolretorSSCCActivoStock = New System.Windows.Forms.Label()
        Me.LabelSolretorSSCCAcomulado = New System.Windows.Forms.Label()
        Me.LabelSSCCActivoLote = New System.Windows.Forms.Label()
        Me.LabelSolretorSSCCActivo = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.TextBoxSolretorQtdRetirada = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanelGrava = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBoxMatricula = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.ButtonEliminaSSCC_Exp = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.LabelArmDestinoCodigo = New System.Windows.Forms.Label()
        Me.LabelArmDestinoMorada = New System.Windows.Forms.Label()
        Me.LabelCodPNDestino = New System.Windows.Forms.Label()
        Me.LabelNomePNDestino = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LabelArmOrigemCodigo = New System.Windows.Forms.Label()
        Me.LabelArmOrigemMorada = New System.Windows.Forms.Label()
        Me.LabelConPNOrigem = New System.Windows.Forms.Label()
        Me.LabelNomePNOrigem = New System.Windows.Forms.Label()
        Me.FlowLayoutPanelExpPendentes = New System.Windows.Forms.FlowLayoutPanel()
        Me.DataGridViewSSCCExpedidos = New System.Windows.Forms.DataGridView()
        Me.ComboBoxSolretor2Serie = New System.Windows.Forms.ComboBox()
        Me.LabelFacturaReserva = New System.Windows.Forms.Label()
        Me.CheckBoxFacturaReserva = New System.Windows.Forms.CheckBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.CheckBoxSolretorPaletes = New System.Windows.Forms.CheckBox()
        Me.TextBoxSolretorQtdPalete = New System.Windows.Forms.TextBox()
        Me.LabelSolretorPalete = New System.Windows.Forms.Label()
        Me.PanelEliminaLinSSCC = New System.Windows.Forms.Panel()
        Me.LabelSolretorEliminaDescricao = New System.Windows.Forms.Label()
        Me.LabelSolretorEliminaIdLinhasscclin = New System.Windows.Forms.Label()
        Me.LabelSolretorEliminaIdLinha = New System.Windows.Forms.Label()
        Me.LabelSolretorEliminaSSCC = New System.Windows.Forms.Label()
        Me.LabelSolretorEliminaqtdunidades = New System.Windows.Forms.Label()
        Me.LabelSolretorEliminaqtdcx = New System.Windows.Forms.Label()
        Me.LabelSolretorEliminaQTD = New System.Windows.Forms.Label()
        Me.LabelSolretorEliminaCodigoart = New System.Windows.Forms.Label()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanelSSCCLin = New System.Windows.Forms.FlowLayoutPanel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxSolretorDepartamento = New System.Windows.Forms.TextBox()
        Me.LabelSolretorDepartamento = New System.Windows.Forms.Label()
        Me.CheckBoxGravar = New System.Windows.Forms.CheckBox()
        Me.LabelSolretorDocSaida = New System.Windows.Forms.Label()
        Me.LabelSolretorNumExpedicao = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LabelSolretorQtdEmFalta = New System.Windows.Forms.Label()
        Me.LabelSolretorQtd = New System.Windows.Forms.Label()
        Me.LabelSolretorQtdBonus = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LabelSolretorQtdEnc = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LabelSolretorStockSSCCAberto = New System.Windows.Forms.Label()
        Me.LabelSolretorStockArm = New System.Windows.Forms.Label()
        Me.LabelSolretorDataEntrega = New System.Windows.Forms.Label()
        Me.LabelDataEntrega = New System.Windows.Forms.Label()
        Me.CheckBoxSolretorUrgente = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanelSolretorSCCStock = New System.Windows.Forms.FlowLayoutPanel()
        Me.FlowLayoutPanelSolretorLinEnc = New System.Windows.Forms.FlowLayoutPanel()
        Me.LabelSolretorObs = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LabelSolretorCodigoPostal = New System.Windows.Forms.Label()
        Me.LabelrstEstado = New System.Windows.Forms.Label()
        Me.LabelSolretorMoradaLin2 = New System.Windows.Forms.Label()
        Me.LabelSolretorMoradaLin1 = New System.Windows.Forms.Label()
        Me.LabelSolretorNumCliente = New System.Windows.Forms.Label()
        Me.LabelSolretorNomeCliente = New System.Windows.Forms.Label()
        Me.TextBoxSolretorNumEncomenda = New System.Windows.Forms.TextBox()
        Me.DateTimePickerSolretorPaletizacao = New System.Windows.Forms.DateTimePicker()
        Me.PanelGoogleMaps = New System.Windows.Forms.Panel()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.LabelSolretorSSCCCab = New System.Windows.Forms.Label()
        Me.PanelSolretorParametrosSSCCMisto = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralenc = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralDirecao = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralEncCliCabIdEnc = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.LabelSolretorIdDepartamento = New System.Windows.Forms.Label()
        Me.LabelSolretorIdTipoDocumento = New System.Windows.Forms.Label()
        Me.LabelSolretorIdCab = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Bonus = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralIdLinhaBonus = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralArmazem = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LabeSolretorGerallQuantAnulada = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralQtdSat = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralQtdPend = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralIdLinha = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralIdArtigo = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralCodIva = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralDesc3 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralTipoLinha = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralPrecoUn = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralDesc2 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralTaxaIva = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralDesc1 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralIdLinhaEnc = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralQuantidade = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralLote = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralCodArtigo = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralArtigoId = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralNumItemMovimento = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralNumItem = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralEstadoSSCC = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralTipoSSCC = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralCodTipoMovimento = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralIdCabSSCC = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralIdLinhaSSCC = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralUser = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralDataRegisto = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralPeso = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralModulo = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral422PaisOrigem = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral403CodRota = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral402NumEncomenda = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral400NumRequesicao = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral00SSCC = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.LabelRslDescricao = New System.Windows.Forms.Label()
        Me.LabelSolretorCodArtigo = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonSolretorSair = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ButtonSolretorSeguinte = New System.Windows.Forms.Button()
        Me.ButtonSolretorAnterior = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.ButtonSolretorGravar = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.ButtonTiposPalete = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelSSCCActivo.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TableLayoutPanelGrava.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGridViewSSCCExpedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.PanelEliminaLinSSCC.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelGoogleMaps.SuspendLayout()
        Me.PanelSolretorParametrosSSCCMisto.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        'SplitContainer1
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        'SplitContainer1.Panel1
        Me.SplitContainer1.Panel1.Controls.Add(Me.TableLayoutPanel2)
        'SplitContainer1.Panel2
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1003, 614)
        Me.SplitContainer1.SplitterDistance = 915
        Me.SplitContainer1.TabIndex = 0
        'TableLayoutPanel2
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel4, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 91.00418!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.995816!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(915, 614)
        Me.TableLayoutPanel2.TabIndex = 0
        'Panel1
        Me.Panel1.Controls.Add(Me.PanelSSCCActivo)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.ButtonEliminaSSCC_Exp)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.FlowLayoutPanelExpPendentes)
        Me.Panel1.Controls.Add(Me.DataGridViewSSCCExpedidos)
        Me.Panel1.Controls.Add(Me.ComboBoxSolretor2Serie)
        Me.Panel1.Controls.Add(Me.LabelFacturaReserva)
        Me.Panel1.Controls.Add(Me.CheckBoxFacturaReserva)
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.PanelEliminaLinSSCC)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TextBoxSolretorDepartamento)
        Me.Panel1.Controls.Add(Me.LabelSolretorDepartamento)
        Me.Panel1.Controls.Add(Me.CheckBoxGravar)
        Me.Panel1.Controls.Add(Me.LabelSolretorDocSaida)
        Me.Panel1.Controls.Add(Me.LabelSolretorNumExpedicao)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.LabelSolretorDataEntrega)
        Me.Panel1.Controls.Add(Me.LabelDataEntrega)
        Me.Panel1.Controls.Add(Me.CheckBoxSolretorUrgente)
        Me.Panel1.Controls.Add(Me.FlowLayoutPanelSolretorSCCStock)
        Me.Panel1.Controls.Add(Me.FlowLayoutPanelSolretorLinEnc)
        Me.Panel1.Controls.Add(Me.LabelSolretorObs)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.TextBoxSolretorNumEncomenda)
        Me.Panel1.Controls.Add(Me.DateTimePickerSolretorPaletizacao)
        Me.Panel1.Controls.Add(Me.PanelGoogleMaps)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(909, 552)
        Me.Panel1.TabIndex = 10
        'PanelSSCCActivo
        Me.PanelSSCCActivo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSSCCActivo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelSSCCActivo.Controls.Add(Me.Button9)
        Me.PanelSSCCActivo.Controls.Add(Me.LabelSSCCActivoValidade)
        Me.PanelSSCCActivo.Controls.Add(Me.LabelSolretorSSCCActivoStock)
        Me.PanelSSCCActivo.Controls.Add(Me.LabelSolretorSSCCAcomulado)
        Me.PanelSSCCActivo.Controls.Add(Me.LabelSSCCActivoLote)
        Me.PanelSSCCActivo.Controls.Add(Me.LabelSolretorSSCCActivo)
        Me.PanelSSCCActivo.Controls.Add(Me.Button10)
        Me.PanelSSCCActivo.Controls.Add(Me.TextBoxSolretorQtdRetirada)
        Me.PanelSSCCActivo.Location = New System.Drawing.Point(388, 99)
        Me.PanelSSCCActivo.Name = "PanelSSCCActivo"
        Me.PanelSSCCActivo.Size = New System.Drawing.Size(515, 100)
        Me.PanelSSCCActivo.TabIndex = 29
        Me.PanelSSCCActivo.Visible = False
        'Button9
        Me.Button9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(422, 8)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(78, 55)
        Me.Button9.TabIndex = 2
        Me.Button9.UseVisualStyleBackColor = True
        'LabelSSCCActivoValidade
        Me.LabelSSCCActivoValidade.Location = New System.Drawing.Point(85, 22)
        Me.LabelSSCCActivoValidade.Name = "LabelSSCCActivoValidade"
        Me.LabelSSCCActivoValidade.Size = New System.Drawing.Size(59, 13)
        Me.LabelSSCCActivoValidade.TabIndex = 1
        Me.LabelSSCCActivoValidade.Text = "0"
        'LabelSolretorSSCCActivoStock
        Me.LabelSolretorSSCCActivoStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorSSCCActivoStock.Location = New System.Drawing.Point(12, 3)
        Me.LabelSolretorSSCCActivoStock.Name = "LabelSolretorSSCCActivoStock"
        Me.LabelSolretorSSCCActivoStock.Size = New System.Drawing.Size(55, 16)
        Me.LabelSolretorSSCCActivoStock.TabIndex = 1
        Me.LabelSolretorSSCCActivoStock.Text = "0"
        Me.LabelSolretorSSCCActivoStock.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'LabelSolretorSSCCAcomulado
        Me.LabelSolretorSSCCAcomulado.Location = New System.Drawing.Point(85, 53)
        Me.LabelSolretorSSCCAcomulado.Name = "LabelSolretorSSCCAcomulado"
        Me.LabelSolretorSSCCAcomulado.Size = New System.Drawing.Size(60, 13)
        Me.LabelSolretorSSCCAcomulado.TabIndex = 1
        Me.LabelSolretorSSCCAcomulado.Text = "0"
        'LabelSSCCActivoLote
        Me.LabelSSCCActivoLote.Location = New System.Drawing.Point(85, 37)
        Me.LabelSSCCActivoLote.Name = "LabelSSCCActivoLote"
        Me.LabelSSCCActivoLote.Size = New System.Drawing.Size(57, 13)
        Me.LabelSSCCActivoLote.TabIndex = 1
        Me.LabelSSCCActivoLote.Text = "0"
        'LabelSolretorSSCCActivo
        Me.LabelSolretorSSCCActivo.BackColor = System.Drawing.Color.AliceBlue
        Me.LabelSolretorSSCCActivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorSSCCActivo.Location = New System.Drawing.Point(88, 5)
        Me.LabelSolretorSSCCActivo.Name = "LabelSolretorSSCCActivo"
        Me.LabelSolretorSSCCActivo.Size = New System.Drawing.Size(147, 16)
        Me.LabelSolretorSSCCActivo.TabIndex = 1
        Me.LabelSolretorSSCCActivo.Text = "0"
        Me.LabelSolretorSSCCActivo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Button10
        Me.Button10.BackColor = System.Drawing.Color.LightYellow
        Me.Button10.Location = New System.Drawing.Point(274, 73)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(58, 23)
        Me.Button10.TabIndex = 3
        Me.Button10.Text = "OK"
        Me.Button10.UseVisualStyleBackColor = False
        Me.Button10.Visible = False
        'TextBoxSolretorQtdRetirada
        Me.TextBoxSolretorQtdRetirada.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorQtdRetirada.Location = New System.Drawing.Point(9, 22)
        Me.TextBoxSolretorQtdRetirada.Name = "TextBoxSolretorQtdRetirada"
        Me.TextBoxSolretorQtdRetirada.Size = New System.Drawing.Size(75, 29)
        Me.TextBoxSolretorQtdRetirada.TabIndex = 0
        Me.TextBoxSolretorQtdRetirada.Text = "0"
        Me.TextBoxSolretorQtdRetirada.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Panel5
        Me.Panel5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.TableLayoutPanelGrava)
        Me.Panel5.Location = New System.Drawing.Point(220, 204)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(607, 356)
        Me.Panel5.TabIndex = 35
        Me.Panel5.Visible = False
        'TableLayoutPanelGrava
        Me.TableLayoutPanelGrava.BackColor = System.Drawing.Color.Silver
        Me.TableLayoutPanelGrava.ColumnCount = 3
        Me.TableLayoutPanelGrava.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanelGrava.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 312.0!))
        Me.TableLayoutPanelGrava.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanelGrava.Controls.Add(Me.TextBoxMatricula, 1, 2)
        Me.TableLayoutPanelGrava.Controls.Add(Me.Panel6, 1, 1)
        Me.TableLayoutPanelGrava.Controls.Add(Me.Label35, 0, 2)
        Me.TableLayoutPanelGrava.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanelGrava.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanelGrava.Name = "TableLayoutPanelGrava"
        Me.TableLayoutPanelGrava.RowCount = 3
        Me.TableLayoutPanelGrava.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanelGrava.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanelGrava.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanelGrava.Size = New System.Drawing.Size(607, 356)
        Me.TableLayoutPanelGrava.TabIndex = 0
        'TextBoxMatricula
        Me.TextBoxMatricula.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxMatricula.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMatricula.Location = New System.Drawing.Point(150, 231)
        Me.TextBoxMatricula.Name = "TextBoxMatricula"
        Me.TextBoxMatricula.Size = New System.Drawing.Size(306, 26)
        Me.TextBoxMatricula.TabIndex = 0
        Me.TextBoxMatricula.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Panel6
        Me.Panel6.BackColor = System.Drawing.Color.Khaki
        Me.Panel6.Controls.Add(Me.Button11)
        Me.Panel6.Controls.Add(Me.Button4)
        Me.Panel6.Controls.Add(Me.Label31)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(150, 131)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(306, 94)
        Me.Panel6.TabIndex = 1
        'Button11
        Me.Button11.BackColor = System.Drawing.Color.Transparent
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.Khaki
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.Location = New System.Drawing.Point(90, 33)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(83, 55)
        Me.Button11.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Button11, "Cancela")
        Me.Button11.UseVisualStyleBackColor = False
        'Button4
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.Khaki
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(6, 33)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(78, 55)
        Me.Button4.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Button4, "Grava")
        Me.Button4.UseVisualStyleBackColor = False
        'Label31
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(3, 4)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(300, 27)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Pretende Gravar e enviar para Facturação?"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.Location = New System.Drawing.Point(3, 228)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(141, 128)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "Matricula:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Button5
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(833, 306)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(69, 75)
        Me.Button5.TabIndex = 54
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        'ButtonEliminaSSCC_Exp
        Me.ButtonEliminaSSCC_Exp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonEliminaSSCC_Exp.Image = CType(resources.GetObject("ButtonEliminaSSCC_Exp.Image"), System.Drawing.Image)
        Me.ButtonEliminaSSCC_Exp.Location = New System.Drawing.Point(832, 205)
        Me.ButtonEliminaSSCC_Exp.Name = "ButtonEliminaSSCC_Exp"
        Me.ButtonEliminaSSCC_Exp.Size = New System.Drawing.Size(71, 74)
        Me.ButtonEliminaSSCC_Exp.TabIndex = 53
        Me.ButtonEliminaSSCC_Exp.UseVisualStyleBackColor = True
        Me.ButtonEliminaSSCC_Exp.Visible = False
        'GroupBox4
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.LabelArmDestinoCodigo)
        Me.GroupBox4.Controls.Add(Me.LabelArmDestinoMorada)
        Me.GroupBox4.Controls.Add(Me.LabelCodPNDestino)
        Me.GroupBox4.Controls.Add(Me.LabelNomePNDestino)
        Me.GroupBox4.Location = New System.Drawing.Point(652, 99)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(247, 99)
        Me.GroupBox4.TabIndex = 52
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Armazem Destino"
        'LabelArmDestinoCodigo
        Me.LabelArmDestinoCodigo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelArmDestinoCodigo.BackColor = System.Drawing.Color.Transparent
        Me.LabelArmDestinoCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelArmDestinoCodigo.Location = New System.Drawing.Point(6, 14)
        Me.LabelArmDestinoCodigo.Name = "LabelArmDestinoCodigo"
        Me.LabelArmDestinoCodigo.Size = New System.Drawing.Size(234, 13)
        Me.LabelArmDestinoCodigo.TabIndex = 46
        Me.LabelArmDestinoCodigo.Text = "ARM"
        Me.LabelArmDestinoCodigo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LabelArmDestinoMorada
        Me.LabelArmDestinoMorada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelArmDestinoMorada.BackColor = System.Drawing.Color.Transparent
        Me.LabelArmDestinoMorada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelArmDestinoMorada.Location = New System.Drawing.Point(7, 74)
        Me.LabelArmDestinoMorada.Name = "LabelArmDestinoMorada"
        Me.LabelArmDestinoMorada.Size = New System.Drawing.Size(233, 21)
        Me.LabelArmDestinoMorada.TabIndex = 45
        Me.LabelArmDestinoMorada.Text = "Morada"
        Me.LabelArmDestinoMorada.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LabelCodPNDestino
        Me.LabelCodPNDestino.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCodPNDestino.BackColor = System.Drawing.Color.Transparent
        Me.LabelCodPNDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCodPNDestino.Location = New System.Drawing.Point(6, 34)
        Me.LabelCodPNDestino.Name = "LabelCodPNDestino"
        Me.LabelCodPNDestino.Size = New System.Drawing.Size(233, 16)
        Me.LabelCodPNDestino.TabIndex = 50
        Me.LabelCodPNDestino.Text = "Cod PN"
        Me.LabelCodPNDestino.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LabelNomePNDestino
        Me.LabelNomePNDestino.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNomePNDestino.BackColor = System.Drawing.Color.Transparent
        Me.LabelNomePNDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNomePNDestino.Location = New System.Drawing.Point(7, 53)
        Me.LabelNomePNDestino.Name = "LabelNomePNDestino"
        Me.LabelNomePNDestino.Size = New System.Drawing.Size(233, 21)
        Me.LabelNomePNDestino.TabIndex = 48
        Me.LabelNomePNDestino.Text = "Nome PN"
        Me.LabelNomePNDestino.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'GroupBox3
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.LabelArmOrigemCodigo)
        Me.GroupBox3.Controls.Add(Me.LabelArmOrigemMorada)
        Me.GroupBox3.Controls.Add(Me.LabelConPNOrigem)
        Me.GroupBox3.Controls.Add(Me.LabelNomePNOrigem)
        Me.GroupBox3.Location = New System.Drawing.Point(407, 98)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(239, 100)
        Me.GroupBox3.TabIndex = 51
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Armazem Origem"
        'LabelArmOrigemCodigo
        Me.LabelArmOrigemCodigo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelArmOrigemCodigo.BackColor = System.Drawing.Color.Transparent
        Me.LabelArmOrigemCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelArmOrigemCodigo.Location = New System.Drawing.Point(6, 16)
        Me.LabelArmOrigemCodigo.Name = "LabelArmOrigemCodigo"
        Me.LabelArmOrigemCodigo.Size = New System.Drawing.Size(227, 13)
        Me.LabelArmOrigemCodigo.TabIndex = 42
        Me.LabelArmOrigemCodigo.Text = "ARM"
        Me.LabelArmOrigemCodigo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LabelArmOrigemMorada
        Me.LabelArmOrigemMorada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelArmOrigemMorada.BackColor = System.Drawing.Color.Transparent
        Me.LabelArmOrigemMorada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelArmOrigemMorada.Location = New System.Drawing.Point(7, 76)
        Me.LabelArmOrigemMorada.Name = "LabelArmOrigemMorada"
        Me.LabelArmOrigemMorada.Size = New System.Drawing.Size(227, 21)
        Me.LabelArmOrigemMorada.TabIndex = 44
        Me.LabelArmOrigemMorada.Text = "Morada"
        Me.LabelArmOrigemMorada.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LabelConPNOrigem
        Me.LabelConPNOrigem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelConPNOrigem.BackColor = System.Drawing.Color.Transparent
        Me.LabelConPNOrigem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelConPNOrigem.Location = New System.Drawing.Point(6, 36)
        Me.LabelConPNOrigem.Name = "LabelConPNOrigem"
        Me.LabelConPNOrigem.Size = New System.Drawing.Size(227, 16)
        Me.LabelConPNOrigem.TabIndex = 49
        Me.LabelConPNOrigem.Text = "Cod PN"
        Me.LabelConPNOrigem.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LabelNomePNOrigem
        Me.LabelNomePNOrigem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNomePNOrigem.BackColor = System.Drawing.Color.Transparent
        Me.LabelNomePNOrigem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNomePNOrigem.Location = New System.Drawing.Point(7, 55)
        Me.LabelNomePNOrigem.Name = "LabelNomePNOrigem"
        Me.LabelNomePNOrigem.Size = New System.Drawing.Size(227, 21)
        Me.LabelNomePNOrigem.TabIndex = 47
        Me.LabelNomePNOrigem.Text = "Nome PN"
        Me.LabelNomePNOrigem.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'FlowLayoutPanelExpPendentes
        Me.FlowLayoutPanelExpPendentes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanelExpPendentes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FlowLayoutPanelExpPendentes.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FlowLayoutPanelExpPendentes.Location = New System.Drawing.Point(233, 205)
        Me.FlowLayoutPanelExpPendentes.Name = "FlowLayoutPanelExpPendentes"
        Me.FlowLayoutPanelExpPendentes.Size = New System.Drawing.Size(592, 283)
        Me.FlowLayoutPanelExpPendentes.TabIndex = 30
        Me.FlowLayoutPanelExpPendentes.Visible = False
        'DataGridViewSSCCExpedidos
        Me.DataGridViewSSCCExpedidos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewSSCCExpedidos.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewSSCCExpedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewSSCCExpedidos.Location = New System.Drawing.Point(233, 205)
        Me.DataGridViewSSCCExpedidos.Name = "DataGridViewSSCCExpedidos"
        Me.DataGridViewSSCCExpedidos.Size = New System.Drawing.Size(592, 280)
        Me.DataGridViewSSCCExpedidos.TabIndex = 29
        'ComboBoxSolretor2Serie
        Me.ComboBoxSolretor2Serie.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxSolretor2Serie.FormattingEnabled = True
        Me.ComboBoxSolretor2Serie.Location = New System.Drawing.Point(722, 20)
        Me.ComboBoxSolretor2Serie.Name = "ComboBoxSolretor2Serie"
        Me.ComboBoxSolretor2Serie.Size = New System.Drawing.Size(82, 21)
        Me.ComboBoxSolretor2Serie.TabIndex = 2
        Me.ComboBoxSolretor2Serie.Visible = False
        'LabelFacturaReserva
        Me.LabelFacturaReserva.BackColor = System.Drawing.Color.Transparent
        Me.LabelFacturaReserva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFacturaReserva.ForeColor = System.Drawing.Color.Red
        Me.LabelFacturaReserva.Location = New System.Drawing.Point(421, 66)
        Me.LabelFacturaReserva.Name = "LabelFacturaReserva"
        Me.LabelFacturaReserva.Size = New System.Drawing.Size(186, 29)
        Me.LabelFacturaReserva.TabIndex = 6
        Me.LabelFacturaReserva.Text = "FACTURA RESERVA"
        Me.LabelFacturaReserva.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelFacturaReserva.Visible = False
        'CheckBoxFacturaReserva
        Me.CheckBoxFacturaReserva.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxFacturaReserva.AutoSize = True
        Me.CheckBoxFacturaReserva.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxFacturaReserva.Enabled = False
        Me.CheckBoxFacturaReserva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFacturaReserva.Location = New System.Drawing.Point(685, 60)
        Me.CheckBoxFacturaReserva.Name = "CheckBoxFacturaReserva"
        Me.CheckBoxFacturaReserva.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBoxFacturaReserva.Size = New System.Drawing.Size(105, 17)
        Me.CheckBoxFacturaReserva.TabIndex = 39
        Me.CheckBoxFacturaReserva.Text = "Factura Reserva"
        Me.CheckBoxFacturaReserva.UseVisualStyleBackColor = False
        Me.CheckBoxFacturaReserva.Visible = False
        'Panel7
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Controls.Add(Me.CheckBoxSolretorPaletes)
        Me.Panel7.Controls.Add(Me.TextBoxSolretorQtdPalete)
        Me.Panel7.Controls.Add(Me.LabelSolretorPalete)
        Me.Panel7.Location = New System.Drawing.Point(476, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(81, 62)
        Me.Panel7.TabIndex = 38
        'CheckBoxSolretorPaletes
        Me.CheckBoxSolretorPaletes.AutoSize = True
        Me.CheckBoxSolretorPaletes.Location = New System.Drawing.Point(7, 34)
        Me.CheckBoxSolretorPaletes.Name = "CheckBoxSolretorPaletes"
        Me.CheckBoxSolretorPaletes.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSolretorPaletes.TabIndex = 7
        Me.CheckBoxSolretorPaletes.UseVisualStyleBackColor = True
        'TextBoxSolretorQtdPalete
        Me.TextBoxSolretorQtdPalete.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorQtdPalete.Location = New System.Drawing.Point(26, 27)
        Me.TextBoxSolretorQtdPalete.Name = "TextBoxSolretorQtdPalete"
        Me.TextBoxSolretorQtdPalete.Size = New System.Drawing.Size(52, 26)
        Me.TextBoxSolretorQtdPalete.TabIndex = 6
        Me.TextBoxSolretorQtdPalete.Text = "0"
        Me.TextBoxSolretorQtdPalete.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'LabelSolretorPalete
        Me.LabelSolretorPalete.Location = New System.Drawing.Point(4, 3)
        Me.LabelSolretorPalete.Name = "LabelSolretorPalete"
        Me.LabelSolretorPalete.Size = New System.Drawing.Size(74, 21)
        Me.LabelSolretorPalete.TabIndex = 5
        Me.LabelSolretorPalete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'PanelEliminaLinSSCC
        Me.PanelEliminaLinSSCC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEliminaLinSSCC.BackColor = System.Drawing.Color.Silver
        Me.PanelEliminaLinSSCC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelEliminaLinSSCC.Controls.Add(Me.LabelSolretorEliminaDescricao)
        Me.PanelEliminaLinSSCC.Controls.Add(Me.LabelSolretorEliminaIdLinhasscclin)
        Me.PanelEliminaLinSSCC.Controls.Add(Me.LabelSolretorEliminaIdLinha)
        Me.PanelEliminaLinSSCC.Controls.Add(Me.LabelSolretorEliminaSSCC)
        Me.PanelEliminaLinSSCC.Controls.Add(Me.LabelSolretorEliminaqtdunidades)
        Me.PanelEliminaLinSSCC.Controls.Add(Me.LabelSolretorEliminaqtdcx)
        Me.PanelEliminaLinSSCC.Controls.Add(Me.LabelSolretorEliminaQTD)
        Me.PanelEliminaLinSSCC.Controls.Add(Me.LabelSolretorEliminaCodigoart)
        Me.PanelEliminaLinSSCC.Controls.Add(Me.Button14)
        Me.PanelEliminaLinSSCC.Controls.Add(Me.Button13)
        Me.PanelEliminaLinSSCC.Controls.Add(Me.FlowLayoutPanelSSCCLin)
        Me.PanelEliminaLinSSCC.Location = New System.Drawing.Point(6, 96)
        Me.PanelEliminaLinSSCC.Name = "PanelEliminaLinSSCC"
        Me.PanelEliminaLinSSCC.Size = New System.Drawing.Size(204, 269)
        Me.PanelEliminaLinSSCC.TabIndex = 37
        Me.PanelEliminaLinSSCC.Visible = False
        'LabelSolretorEliminaDescricao
        Me.LabelSolretorEliminaDescricao.Location = New System.Drawing.Point(72, 21)
        Me.LabelSolretorEliminaDescricao.Name = "LabelSolretorEliminaDescricao"
        Me.LabelSolretorEliminaDescricao.Size = New System.Drawing.Size(267, 34)
        Me.LabelSolretorEliminaDescricao.TabIndex = 29
        Me.LabelSolretorEliminaDescricao.Text = "Descrição"
        'LabelSolretorEliminaIdLinhasscclin
        Me.LabelSolretorEliminaIdLinhasscclin.AutoSize = True
        Me.LabelSolretorEliminaIdLinhasscclin.Location = New System.Drawing.Point(3, 21)
        Me.LabelSolretorEliminaIdLinhasscclin.Name = "LabelSolretorEliminaIdLinhasscclin"
        Me.LabelSolretorEliminaIdLinhasscclin.Size = New System.Drawing.Size(58, 13)
        Me.LabelSolretorEliminaIdLinhasscclin.TabIndex = 29
        Me.LabelSolretorEliminaIdLinhasscclin.Text = "Descriçao:"
        'LabelSolretorEliminaIdLinha
        Me.LabelSolretorEliminaIdLinha.AutoSize = True
        Me.LabelSolretorEliminaIdLinha.Location = New System.Drawing.Point(3, 3)
        Me.LabelSolretorEliminaIdLinha.Name = "LabelSolretorEliminaIdLinha"
        Me.LabelSolretorEliminaIdLinha.Size = New System.Drawing.Size(43, 13)
        Me.LabelSolretorEliminaIdLinha.TabIndex = 29
        Me.LabelSolretorEliminaIdLinha.Text = "Codigo:"
        'LabelSolretorEliminaSSCC
        Me.LabelSolretorEliminaSSCC.AutoSize = True
        Me.LabelSolretorEliminaSSCC.Location = New System.Drawing.Point(89, 56)
        Me.LabelSolretorEliminaSSCC.Name = "LabelSolretorEliminaSSCC"
        Me.LabelSolretorEliminaSSCC.Size = New System.Drawing.Size(35, 13)
        Me.LabelSolretorEliminaSSCC.TabIndex = 29
        Me.LabelSolretorEliminaSSCC.Text = "SSCC"
        'LabelSolretorEliminaqtdunidades
        Me.LabelSolretorEliminaqtdunidades.AutoSize = True
        Me.LabelSolretorEliminaqtdunidades.Location = New System.Drawing.Point(281, 56)
        Me.LabelSolretorEliminaqtdunidades.Name = "LabelSolretorEliminaqtdunidades"
        Me.LabelSolretorEliminaqtdunidades.Size = New System.Drawing.Size(61, 13)
        Me.LabelSolretorEliminaqtdunidades.TabIndex = 29
        Me.LabelSolretorEliminaqtdunidades.Text = "QtdEmUnid"
        Me.LabelSolretorEliminaqtdunidades.TextAlign = System.Drawing.ContentAlignment.TopRight
        'LabelSolretorEliminaqtdcx
        Me.LabelSolretorEliminaqtdcx.AutoSize = True
        Me.LabelSolretorEliminaqtdcx.Location = New System.Drawing.Point(233, 56)
        Me.LabelSolretorEliminaqtdcx.Name = "LabelSolretorEliminaqtdcx"
        Me.LabelSolretorEliminaqtdcx.Size = New System.Drawing.Size(39, 13)
        Me.LabelSolretorEliminaqtdcx.TabIndex = 29
        Me.LabelSolretorEliminaqtdcx.Text = "Qtd Cx"
        Me.LabelSolretorEliminaqtdcx.TextAlign = System.Drawing.ContentAlignment.TopRight
        'LabelSolretorEliminaQTD
        Me.LabelSolretorEliminaQTD.AutoSize = True
        Me.LabelSolretorEliminaQTD.Location = New System.Drawing.Point(183, 56)
        Me.LabelSolretorEliminaQTD.Name = "LabelSolretorEliminaQTD"
        Me.LabelSolretorEliminaQTD.Size = New System.Drawing.Size(24, 13)
        Me.LabelSolretorEliminaQTD.TabIndex = 29
        Me.LabelSolretorEliminaQTD.Text = "Qtd"
        Me.LabelSolretorEliminaQTD.TextAlign = System.Drawing.ContentAlignment.TopRight
        'LabelSolretorEliminaCodigoart
        Me.LabelSolretorEliminaCodigoart.AutoSize = True
        Me.LabelSolretorEliminaCodigoart.Location = New System.Drawing.Point(72, 5)
        Me.LabelSolretorEliminaCodigoart.Name = "LabelSolretorEliminaCodigoart"
        Me.LabelSolretorEliminaCodigoart.Size = New System.Drawing.Size(40, 13)
        Me.LabelSolretorEliminaCodigoart.TabIndex = 29
        Me.LabelSolretorEliminaCodigoart.Text = "Codigo"
        'Button14
        Me.Button14.BackColor = System.Drawing.Color.Silver
        Me.Button14.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Image = CType(resources.GetObject("Button14.Image"), System.Drawing.Image)
        Me.Button14.Location = New System.Drawing.Point(8, 151)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(78, 54)
        Me.Button14.TabIndex = 28
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Button14, "Cancela e Sai Sem Gravar")
        Me.Button14.UseVisualStyleBackColor = False
        'Button13
        Me.Button13.BackColor = System.Drawing.Color.Silver
        Me.Button13.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.Location = New System.Drawing.Point(8, 74)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(78, 54)
        Me.Button13.TabIndex = 28
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Button13, "Retira da Expedição")
        Me.Button13.UseVisualStyleBackColor = False
        'FlowLayoutPanelSSCCLin
        Me.FlowLayoutPanelSSCCLin.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanelSSCCLin.AutoScroll = True
        Me.FlowLayoutPanelSSCCLin.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.FlowLayoutPanelSSCCLin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FlowLayoutPanelSSCCLin.Location = New System.Drawing.Point(92, 72)
        Me.FlowLayoutPanelSSCCLin.Name = "FlowLayoutPanelSSCCLin"
        Me.FlowLayoutPanelSSCCLin.Size = New System.Drawing.Size(107, 190)
        Me.FlowLayoutPanelSSCCLin.TabIndex = 27
        'TextBox1
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(895, 102)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(10, 26)
        Me.TextBox1.TabIndex = 34
        Me.TextBox1.Visible = False
        'Label1
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(794, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Nº Enc. :"
        'TextBoxSolretorDepartamento
        Me.TextBoxSolretorDepartamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSolretorDepartamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorDepartamento.Location = New System.Drawing.Point(639, 5)
        Me.TextBoxSolretorDepartamento.Name = "TextBoxSolretorDepartamento"
        Me.TextBoxSolretorDepartamento.Size = New System.Drawing.Size(17, 26)
        Me.TextBoxSolretorDepartamento.TabIndex = 32
        Me.TextBoxSolretorDepartamento.Tag = "1"
        Me.TextBoxSolretorDepartamento.Text = "Expedição"
        Me.TextBoxSolretorDepartamento.Visible = False
        'LabelSolretorDepartamento
        Me.LabelSolretorDepartamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSolretorDepartamento.AutoSize = True
        Me.LabelSolretorDepartamento.Location = New System.Drawing.Point(661, 34)
        Me.LabelSolretorDepartamento.Name = "LabelSolretorDepartamento"
        Me.LabelSolretorDepartamento.Size = New System.Drawing.Size(45, 13)
        Me.LabelSolretorDepartamento.TabIndex = 31
        Me.LabelSolretorDepartamento.Tag = ""
        Me.LabelSolretorDepartamento.Text = "Depart.:"
        Me.LabelSolretorDepartamento.Visible = False
        'CheckBoxGravar
        Me.CheckBoxGravar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxGravar.AutoSize = True
        Me.CheckBoxGravar.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxGravar.Enabled = False
        Me.CheckBoxGravar.Location = New System.Drawing.Point(560, 2)
        Me.CheckBoxGravar.Name = "CheckBoxGravar"
        Me.CheckBoxGravar.Size = New System.Drawing.Size(68, 17)
        Me.CheckBoxGravar.TabIndex = 30
        Me.CheckBoxGravar.Text = "A Gravar"
        Me.CheckBoxGravar.UseVisualStyleBackColor = True
        Me.CheckBoxGravar.Visible = False
        'LabelSolretorDocSaida
        Me.LabelSolretorDocSaida.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSolretorDocSaida.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorDocSaida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorDocSaida.Location = New System.Drawing.Point(787, 2)
        Me.LabelSolretorDocSaida.Name = "LabelSolretorDocSaida"
        Me.LabelSolretorDocSaida.Size = New System.Drawing.Size(64, 16)
        Me.LabelSolretorDocSaida.TabIndex = 26
        Me.LabelSolretorDocSaida.Tag = "2"
        Me.LabelSolretorDocSaida.Text = "G_Exp:"
        Me.LabelSolretorDocSaida.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'LabelSolretorNumExpedicao
        Me.LabelSolretorNumExpedicao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSolretorNumExpedicao.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorNumExpedicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorNumExpedicao.Location = New System.Drawing.Point(857, 2)
        Me.LabelSolretorNumExpedicao.Name = "LabelSolretorNumExpedicao"
        Me.LabelSolretorNumExpedicao.Size = New System.Drawing.Size(46, 16)
        Me.LabelSolretorNumExpedicao.TabIndex = 25
        Me.LabelSolretorNumExpedicao.Tag = "0"
        Me.LabelSolretorNumExpedicao.Text = "0"
        Me.LabelSolretorNumExpedicao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Panel3
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.LabelSolretorQtdEmFalta)
        Me.Panel3.Controls.Add(Me.LabelSolretorQtd)
        Me.Panel3.Controls.Add(Me.LabelSolretorQtdBonus)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.LabelSolretorQtdEnc)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.LabelSolretorStockSSCCAberto)
        Me.Panel3.Controls.Add(Me.LabelSolretorStockArm)
        Me.Panel3.Location = New System.Drawing.Point(234, 99)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(153, 100)
        Me.Panel3.TabIndex = 21
        'LabelSolretorQtdEmFalta
        Me.LabelSolretorQtdEmFalta.BackColor = System.Drawing.Color.AliceBlue
        Me.LabelSolretorQtdEmFalta.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelSolretorQtdEmFalta.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorQtdEmFalta.Location = New System.Drawing.Point(6, 23)
        Me.LabelSolretorQtdEmFalta.Name = "LabelSolretorQtdEmFalta"
        Me.LabelSolretorQtdEmFalta.Size = New System.Drawing.Size(142, 37)
        Me.LabelSolretorQtdEmFalta.TabIndex = 20
        Me.LabelSolretorQtdEmFalta.Text = "0"
        Me.LabelSolretorQtdEmFalta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LabelSolretorQtd
        Me.LabelSolretorQtd.BackColor = System.Drawing.Color.AliceBlue
        Me.LabelSolretorQtd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelSolretorQtd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorQtd.Location = New System.Drawing.Point(33, 4)
        Me.LabelSolretorQtd.Name = "LabelSolretorQtd"
        Me.LabelSolretorQtd.Size = New System.Drawing.Size(115, 17)
        Me.LabelSolretorQtd.TabIndex = 20
        Me.LabelSolretorQtd.Text = "0"
        Me.LabelSolretorQtd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LabelSolretorQtdBonus
        Me.LabelSolretorQtdBonus.AutoSize = True
        Me.LabelSolretorQtdBonus.ForeColor = System.Drawing.Color.Red
        Me.LabelSolretorQtdBonus.Location = New System.Drawing.Point(44, 19)
        Me.LabelSolretorQtdBonus.Name = "LabelSolretorQtdBonus"
        Me.LabelSolretorQtdBonus.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorQtdBonus.TabIndex = 20
        Me.LabelSolretorQtdBonus.Text = "0"
        Me.LabelSolretorQtdBonus.Visible = False
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Qtd"
        'LabelSolretorQtdEnc
        Me.LabelSolretorQtdEnc.AutoSize = True
        Me.LabelSolretorQtdEnc.Location = New System.Drawing.Point(3, 19)
        Me.LabelSolretorQtdEnc.Name = "LabelSolretorQtdEnc"
        Me.LabelSolretorQtdEnc.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorQtdEnc.TabIndex = 20
        Me.LabelSolretorQtdEnc.Text = "0"
        Me.LabelSolretorQtdEnc.Visible = False
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Stock"
        'LabelSolretorStockSSCCAberto
        Me.LabelSolretorStockSSCCAberto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSolretorStockSSCCAberto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorStockSSCCAberto.Location = New System.Drawing.Point(3, 80)
        Me.LabelSolretorStockSSCCAberto.Name = "LabelSolretorStockSSCCAberto"
        Me.LabelSolretorStockSSCCAberto.Size = New System.Drawing.Size(74, 17)
        Me.LabelSolretorStockSSCCAberto.TabIndex = 24
        Me.LabelSolretorStockSSCCAberto.Text = "0"
        Me.LabelSolretorStockSSCCAberto.TextAlign = System.Drawing.ContentAlignment.TopRight
        'LabelSolretorStockArm
        Me.LabelSolretorStockArm.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSolretorStockArm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorStockArm.ForeColor = System.Drawing.Color.Green
        Me.LabelSolretorStockArm.Location = New System.Drawing.Point(76, 79)
        Me.LabelSolretorStockArm.Name = "LabelSolretorStockArm"
        Me.LabelSolretorStockArm.Size = New System.Drawing.Size(74, 17)
        Me.LabelSolretorStockArm.TabIndex = 24
        Me.LabelSolretorStockArm.Text = "0"
        Me.LabelSolretorStockArm.TextAlign = System.Drawing.ContentAlignment.TopRight
        'LabelSolretorDataEntrega
        Me.LabelSolretorDataEntrega.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSolretorDataEntrega.AutoSize = True
        Me.LabelSolretorDataEntrega.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorDataEntrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorDataEntrega.Location = New System.Drawing.Point(613, 82)
        Me.LabelSolretorDataEntrega.Name = "LabelSolretorDataEntrega"
        Me.LabelSolretorDataEntrega.Size = New System.Drawing.Size(71, 13)
        Me.LabelSolretorDataEntrega.TabIndex = 16
        Me.LabelSolretorDataEntrega.Text = "07-06-2007"
        Me.LabelSolretorDataEntrega.TextAlign = System.Drawing.ContentAlignment.TopRight
        'LabelDataEntrega
        Me.LabelDataEntrega.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelDataEntrega.AutoSize = True
        Me.LabelDataEntrega.BackColor = System.Drawing.Color.Transparent
        Me.LabelDataEntrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDataEntrega.Location = New System.Drawing.Point(613, 64)
        Me.LabelDataEntrega.Name = "LabelDataEntrega"
        Me.LabelDataEntrega.Size = New System.Drawing.Size(73, 13)
        Me.LabelDataEntrega.TabIndex = 18
        Me.LabelDataEntrega.Text = "Data Entrega:"
        'CheckBoxSolretorUrgente
        Me.CheckBoxSolretorUrgente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxSolretorUrgente.AutoSize = True
        Me.CheckBoxSolretorUrgente.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSolretorUrgente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSolretorUrgente.Location = New System.Drawing.Point(720, 79)
        Me.CheckBoxSolretorUrgente.Name = "CheckBoxSolretorUrgente"
        Me.CheckBoxSolretorUrgente.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBoxSolretorUrgente.Size = New System.Drawing.Size(70, 19)
        Me.CheckBoxSolretorUrgente.TabIndex = 17
        Me.CheckBoxSolretorUrgente.Text = "Urgente"
        Me.CheckBoxSolretorUrgente.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxSolretorUrgente.UseVisualStyleBackColor = False
        'FlowLayoutPanelSolretorSCCStock
        Me.FlowLayoutPanelSolretorSCCStock.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanelSolretorSCCStock.AutoScroll = True
        Me.FlowLayoutPanelSolretorSCCStock.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.FlowLayoutPanelSolretorSCCStock.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FlowLayoutPanelSolretorSCCStock.Location = New System.Drawing.Point(233, 491)
        Me.FlowLayoutPanelSolretorSCCStock.Name = "FlowLayoutPanelSolretorSCCStock"
        Me.FlowLayoutPanelSolretorSCCStock.Size = New System.Drawing.Size(673, 58)
        Me.FlowLayoutPanelSolretorSCCStock.TabIndex = 15
        'FlowLayoutPanelSolretorLinEnc
        Me.FlowLayoutPanelSolretorLinEnc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanelSolretorLinEnc.AutoScroll = True
        Me.FlowLayoutPanelSolretorLinEnc.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.FlowLayoutPanelSolretorLinEnc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FlowLayoutPanelSolretorLinEnc.Location = New System.Drawing.Point(9, 99)
        Me.FlowLayoutPanelSolretorLinEnc.Name = "FlowLayoutPanelSolretorLinEnc"
        Me.FlowLayoutPanelSolretorLinEnc.Size = New System.Drawing.Size(219, 450)
        Me.FlowLayoutPanelSolretorLinEnc.TabIndex = 14
        'LabelSolretorObs
        Me.LabelSolretorObs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorObs.Location = New System.Drawing.Point(9, 68)
        Me.LabelSolretorObs.Name = "LabelSolretorObs"
        Me.LabelSolretorObs.Size = New System.Drawing.Size(424, 29)
        Me.LabelSolretorObs.TabIndex = 13
        Me.LabelSolretorObs.Text = "Obs"
        'Panel2
        Me.Panel2.Controls.Add(Me.LabelSolretorCodigoPostal)
        Me.Panel2.Controls.Add(Me.LabelrstEstado)
        Me.Panel2.Controls.Add(Me.LabelSolretorMoradaLin2)
        Me.Panel2.Controls.Add(Me.LabelSolretorMoradaLin1)
        Me.Panel2.Controls.Add(Me.LabelSolretorNumCliente)
        Me.Panel2.Controls.Add(Me.LabelSolretorNomeCliente)
        Me.Panel2.Location = New System.Drawing.Point(9, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(465, 63)
        Me.Panel2.TabIndex = 12
        'LabelSolretorCodigoPostal
        Me.LabelSolretorCodigoPostal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSolretorCodigoPostal.Location = New System.Drawing.Point(3, 47)
        Me.LabelSolretorCodigoPostal.Name = "LabelSolretorCodigoPostal"
        Me.LabelSolretorCodigoPostal.Size = New System.Drawing.Size(358, 13)
        Me.LabelSolretorCodigoPostal.TabIndex = 3
        Me.LabelSolretorCodigoPostal.Text = "Codigo Postal"
        'LabelrstEstado
        Me.LabelrstEstado.Location = New System.Drawing.Point(365, 43)
        Me.LabelrstEstado.Name = "LabelrstEstado"
        Me.LabelrstEstado.Size = New System.Drawing.Size(49, 17)
        Me.LabelrstEstado.TabIndex = 5
        Me.LabelrstEstado.Text = "Portugal"
        Me.LabelrstEstado.Visible = False
        'LabelSolretorMoradaLin2
        Me.LabelSolretorMoradaLin2.Location = New System.Drawing.Point(227, 27)
        Me.LabelSolretorMoradaLin2.Name = "LabelSolretorMoradaLin2"
        Me.LabelSolretorMoradaLin2.Size = New System.Drawing.Size(236, 13)
        Me.LabelSolretorMoradaLin2.TabIndex = 5
        Me.LabelSolretorMoradaLin2.Text = "MoradaL2"
        Me.LabelSolretorMoradaLin2.Visible = False
        'LabelSolretorMoradaLin1
        Me.LabelSolretorMoradaLin1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorMoradaLin1.Location = New System.Drawing.Point(3, 26)
        Me.LabelSolretorMoradaLin1.Name = "LabelSolretorMoradaLin1"
        Me.LabelSolretorMoradaLin1.Size = New System.Drawing.Size(213, 13)
        Me.LabelSolretorMoradaLin1.TabIndex = 4
        Me.LabelSolretorMoradaLin1.Text = "Morada"
        'LabelSolretorNumCliente
        Me.LabelSolretorNumCliente.AutoSize = True
        Me.LabelSolretorNumCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorNumCliente.Location = New System.Drawing.Point(418, 43)
        Me.LabelSolretorNumCliente.Name = "LabelSolretorNumCliente"
        Me.LabelSolretorNumCliente.Size = New System.Drawing.Size(40, 16)
        Me.LabelSolretorNumCliente.TabIndex = 2
        Me.LabelSolretorNumCliente.Text = "1025"
        Me.LabelSolretorNumCliente.TextAlign = System.Drawing.ContentAlignment.TopRight
        'LabelSolretorNomeCliente
        Me.LabelSolretorNomeCliente.AutoSize = True
        Me.LabelSolretorNomeCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorNomeCliente.Location = New System.Drawing.Point(3, 3)
        Me.LabelSolretorNomeCliente.Name = "LabelSolretorNomeCliente"
        Me.LabelSolretorNomeCliente.Size = New System.Drawing.Size(123, 16)
        Me.LabelSolretorNomeCliente.TabIndex = 2
        Me.LabelSolretorNomeCliente.Text = "Nome do Cliente"
        'TextBoxSolretorNumEncomenda
        Me.TextBoxSolretorNumEncomenda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSolretorNumEncomenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorNumEncomenda.Location = New System.Drawing.Point(794, 68)
        Me.TextBoxSolretorNumEncomenda.Name = "TextBoxSolretorNumEncomenda"
        Me.TextBoxSolretorNumEncomenda.Size = New System.Drawing.Size(111, 26)
        Me.TextBoxSolretorNumEncomenda.TabIndex = 10
        Me.TextBoxSolretorNumEncomenda.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'DateTimePickerSolretorPaletizacao
        Me.DateTimePickerSolretorPaletizacao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerSolretorPaletizacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerSolretorPaletizacao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerSolretorPaletizacao.Location = New System.Drawing.Point(810, 20)
        Me.DateTimePickerSolretorPaletizacao.Name = "DateTimePickerSolretorPaletizacao"
        Me.DateTimePickerSolretorPaletizacao.Size = New System.Drawing.Size(95, 21)
        Me.DateTimePickerSolretorPaletizacao.TabIndex = 9
        'PanelGoogleMaps
        Me.PanelGoogleMaps.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelGoogleMaps.Controls.Add(Me.Button12)
        Me.PanelGoogleMaps.Controls.Add(Me.LabelSolretorSSCCCab)
        Me.PanelGoogleMaps.Controls.Add(Me.PanelSolretorParametrosSSCCMisto)
        Me.PanelGoogleMaps.Location = New System.Drawing.Point(883, 126)
        Me.PanelGoogleMaps.Name = "PanelGoogleMaps"
        Me.PanelGoogleMaps.Size = New System.Drawing.Size(20, 72)
        Me.PanelGoogleMaps.TabIndex = 36
        Me.PanelGoogleMaps.Visible = False
        'Button12
        Me.Button12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button12.Location = New System.Drawing.Point(-47, 25)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(63, 42)
        Me.Button12.TabIndex = 1
        Me.Button12.Text = "Fechar"
        Me.Button12.UseVisualStyleBackColor = True
        'LabelSolretorSSCCCab
        Me.LabelSolretorSSCCCab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSolretorSSCCCab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorSSCCCab.Location = New System.Drawing.Point(-86, 5)
        Me.LabelSolretorSSCCCab.Name = "LabelSolretorSSCCCab"
        Me.LabelSolretorSSCCCab.Size = New System.Drawing.Size(102, 17)
        Me.LabelSolretorSSCCCab.TabIndex = 28
        Me.LabelSolretorSSCCCab.Text = "0"
        Me.LabelSolretorSSCCCab.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'PanelSolretorParametrosSSCCMisto
        Me.PanelSolretorParametrosSSCCMisto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSolretorParametrosSSCCMisto.BackColor = System.Drawing.Color.LightGreen
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.GroupBox2)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Button8)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.GroupBox5)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.GroupBox1)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label5)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label14)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label11)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label18)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label9)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label33)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label7)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label34)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label32)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label15)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label6)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label4)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label12)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.LabelSolretorGeralIdLinhaEnc)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.LabelSolretorGeralQuantidade)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.LabelSolretorGeralLote)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.LabelSolretorGeralCodArtigo)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.LabelSolretorGeralArtigoId)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.LabelSolretorGeralNumItemMovimento)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.LabelSolretorGeralNumItem)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.LabelSolretorGeralEstadoSSCC)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.LabelSolretorGeralTipoSSCC)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.LabelSolretorGeralCodTipoMovimento)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.LabelSolretorGeralIdCabSSCC)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.LabelSolretorGeralIdLinhaSSCC)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.LabelSolretorGeralUser)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.LabelSolretorGeralDataRegisto)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.LabelSolretorGeralPeso)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label55)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label54)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label53)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.LabelSolretorGeralModulo)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.LabelSolretorGeral422PaisOrigem)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label45)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.LabelSolretorGeral403CodRota)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label44)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.LabelSolretorGeral402NumEncomenda)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label43)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label42)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.LabelSolretorGeral400NumRequesicao)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label40)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.LabelSolretorGeral00SSCC)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label3)
        Me.PanelSolretorParametrosSSCCMisto.Controls.Add(Me.Label2)
        Me.PanelSolretorParametrosSSCCMisto.Location = New System.Drawing.Point(3, 211)
        Me.PanelSolretorParametrosSSCCMisto.Name = "PanelSolretorParametrosSSCCMisto"
        Me.PanelSolretorParametrosSSCCMisto.Size = New System.Drawing.Size(0, 0)
        Me.PanelSolretorParametrosSSCCMisto.TabIndex = 19
        Me.PanelSolretorParametrosSSCCMisto.Visible = False
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorGeralenc)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorGeralDirecao)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorGeralEncCliCabIdEnc)
        Me.GroupBox2.Location = New System.Drawing.Point(250, 160)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(257, 55)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Encomenda Cliente Cab"
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label13.Location = New System.Drawing.Point(6, 31)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "IntDireção"
        'LabelSolretorGeralenc
        Me.LabelSolretorGeralenc.AutoSize = True
        Me.LabelSolretorGeralenc.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.LabelSolretorGeralenc.Location = New System.Drawing.Point(6, 18)
        Me.LabelSolretorGeralenc.Name = "LabelSolretorGeralenc"
        Me.LabelSolretorGeralenc.Size = New System.Drawing.Size(73, 13)
        Me.LabelSolretorGeralenc.TabIndex = 1
        Me.LabelSolretorGeralenc.Text = "IdEncomenda"
        'LabelSolretorGeralDirecao
        Me.LabelSolretorGeralDirecao.AutoSize = True
        Me.LabelSolretorGeralDirecao.Location = New System.Drawing.Point(89, 34)
        Me.LabelSolretorGeralDirecao.Name = "LabelSolretorGeralDirecao"
        Me.LabelSolretorGeralDirecao.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorGeralDirecao.TabIndex = 2
        Me.LabelSolretorGeralDirecao.Text = "0"
        'LabelSolretorGeralEncCliCabIdEnc
        Me.LabelSolretorGeralEncCliCabIdEnc.AutoSize = True
        Me.LabelSolretorGeralEncCliCabIdEnc.Location = New System.Drawing.Point(89, 18)
        Me.LabelSolretorGeralEncCliCabIdEnc.Name = "LabelSolretorGeralEncCliCabIdEnc"
        Me.LabelSolretorGeralEncCliCabIdEnc.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorGeralEncCliCabIdEnc.TabIndex = 2
        Me.LabelSolretorGeralEncCliCabIdEnc.Text = "0"
        'Button8
        Me.Button8.Location = New System.Drawing.Point(243, 6)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(21, 18)
        Me.Button8.TabIndex = 19
        Me.Button8.Text = "X"
        Me.Button8.UseVisualStyleBackColor = True
        'GroupBox5
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.LabelSolretorIdDepartamento)
        Me.GroupBox5.Controls.Add(Me.LabelSolretorIdTipoDocumento)
        Me.GroupBox5.Controls.Add(Me.LabelSolretorIdCab)
        Me.GroupBox5.Location = New System.Drawing.Point(250, 246)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(199, 75)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Dados Ocultos Cab"
        'LabelSolretorIdDepartamento
        Me.LabelSolretorIdDepartamento.AutoSize = True
        Me.LabelSolretorIdDepartamento.Location = New System.Drawing.Point(9, 48)
        Me.LabelSolretorIdDepartamento.Name = "LabelSolretorIdDepartamento"
        Me.LabelSolretorIdDepartamento.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorIdDepartamento.TabIndex = 1
        Me.LabelSolretorIdDepartamento.Text = "0"
        'LabelSolretorIdTipoDocumento
        Me.LabelSolretorIdTipoDocumento.AutoSize = True
        Me.LabelSolretorIdTipoDocumento.Location = New System.Drawing.Point(6, 35)
        Me.LabelSolretorIdTipoDocumento.Name = "LabelSolretorIdTipoDocumento"
        Me.LabelSolretorIdTipoDocumento.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorIdTipoDocumento.TabIndex = 1
        Me.LabelSolretorIdTipoDocumento.Text = "3"
        'LabelSolretorIdCab
        Me.LabelSolretorIdCab.AutoSize = True
        Me.LabelSolretorIdCab.Location = New System.Drawing.Point(6, 18)
        Me.LabelSolretorIdCab.Name = "LabelSolretorIdCab"
        Me.LabelSolretorIdCab.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorIdCab.TabIndex = 0
        Me.LabelSolretorIdCab.Text = "0"
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.Bonus)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorGeralIdLinhaBonus)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorGeralArmazem)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.LabeSolretorGerallQuantAnulada)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorGeralQtdSat)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorGeralQtdPend)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorGeralIdLinha)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorGeralIdArtigo)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorGeralCodIva)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorGeralDesc3)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorGeralTipoLinha)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorGeralPrecoUn)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorGeralDesc2)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorGeralTaxaIva)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorGeralDesc1)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(250, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(257, 126)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Encomenda Cliente Lin"
        'Bonus
        Me.Bonus.AutoSize = True
        Me.Bonus.Location = New System.Drawing.Point(152, 100)
        Me.Bonus.Name = "Bonus"
        Me.Bonus.Size = New System.Drawing.Size(56, 17)
        Me.Bonus.TabIndex = 3
        Me.Bonus.Text = "Bonus"
        Me.Bonus.UseVisualStyleBackColor = True
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label23.Location = New System.Drawing.Point(149, 23)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(44, 13)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "CodIva:"
        'LabelSolretorGeralIdLinhaBonus
        Me.LabelSolretorGeralIdLinhaBonus.AutoSize = True
        Me.LabelSolretorGeralIdLinhaBonus.Location = New System.Drawing.Point(199, 83)
        Me.LabelSolretorGeralIdLinhaBonus.Name = "LabelSolretorGeralIdLinhaBonus"
        Me.LabelSolretorGeralIdLinhaBonus.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorGeralIdLinhaBonus.TabIndex = 2
        Me.LabelSolretorGeralIdLinhaBonus.Text = "0"
        'LabelSolretorGeralArmazem
        Me.LabelSolretorGeralArmazem.AutoSize = True
        Me.LabelSolretorGeralArmazem.Location = New System.Drawing.Point(58, 57)
        Me.LabelSolretorGeralArmazem.Name = "LabelSolretorGeralArmazem"
        Me.LabelSolretorGeralArmazem.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorGeralArmazem.TabIndex = 2
        Me.LabelSolretorGeralArmazem.Text = "0"
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label24.Location = New System.Drawing.Point(118, 80)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(75, 13)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "IdLinhaBonus:"
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label17.Location = New System.Drawing.Point(147, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(46, 13)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "ArtigoId:"
        'LabeSolretorGerallQuantAnulada
        Me.LabeSolretorGerallQuantAnulada.AutoSize = True
        Me.LabeSolretorGerallQuantAnulada.Location = New System.Drawing.Point(58, 110)
        Me.LabeSolretorGerallQuantAnulada.Name = "LabeSolretorGerallQuantAnulada"
        Me.LabeSolretorGerallQuantAnulada.Size = New System.Drawing.Size(13, 13)
        Me.LabeSolretorGerallQuantAnulada.TabIndex = 2
        Me.LabeSolretorGerallQuantAnulada.Text = "0"
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label26.Location = New System.Drawing.Point(136, 36)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(57, 13)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "TipoLinha:"
        'LabelSolretorGeralQtdSat
        Me.LabelSolretorGeralQtdSat.AutoSize = True
        Me.LabelSolretorGeralQtdSat.Location = New System.Drawing.Point(58, 97)
        Me.LabelSolretorGeralQtdSat.Name = "LabelSolretorGeralQtdSat"
        Me.LabelSolretorGeralQtdSat.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorGeralQtdSat.TabIndex = 2
        Me.LabelSolretorGeralQtdSat.Text = "0"
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label27.Location = New System.Drawing.Point(141, 49)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(52, 13)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "PreçoUn:"
        'LabelSolretorGeralQtdPend
        Me.LabelSolretorGeralQtdPend.AutoSize = True
        Me.LabelSolretorGeralQtdPend.Location = New System.Drawing.Point(58, 84)
        Me.LabelSolretorGeralQtdPend.Name = "LabelSolretorGeralQtdPend"
        Me.LabelSolretorGeralQtdPend.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorGeralQtdPend.TabIndex = 2
        Me.LabelSolretorGeralQtdPend.Text = "0"
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label29.Location = New System.Drawing.Point(144, 62)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(49, 13)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "TaxaIva:"
        'LabelSolretorGeralIdLinha
        Me.LabelSolretorGeralIdLinha.AutoSize = True
        Me.LabelSolretorGeralIdLinha.Location = New System.Drawing.Point(58, 70)
        Me.LabelSolretorGeralIdLinha.Name = "LabelSolretorGeralIdLinha"
        Me.LabelSolretorGeralIdLinha.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorGeralIdLinha.TabIndex = 2
        Me.LabelSolretorGeralIdLinha.Text = "0"
        'LabelSolretorGeralIdArtigo
        Me.LabelSolretorGeralIdArtigo.AutoSize = True
        Me.LabelSolretorGeralIdArtigo.Location = New System.Drawing.Point(199, 8)
        Me.LabelSolretorGeralIdArtigo.Name = "LabelSolretorGeralIdArtigo"
        Me.LabelSolretorGeralIdArtigo.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorGeralIdArtigo.TabIndex = 2
        Me.LabelSolretorGeralIdArtigo.Text = "0"
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label30.Location = New System.Drawing.Point(6, 110)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(45, 13)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "QtdAnul"
        'LabelSolretorGeralCodIva
        Me.LabelSolretorGeralCodIva.AutoSize = True
        Me.LabelSolretorGeralCodIva.Location = New System.Drawing.Point(199, 23)
        Me.LabelSolretorGeralCodIva.Name = "LabelSolretorGeralCodIva"
        Me.LabelSolretorGeralCodIva.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorGeralCodIva.TabIndex = 2
        Me.LabelSolretorGeralCodIva.Text = "0"
        'LabelSolretorGeralDesc3
        Me.LabelSolretorGeralDesc3.AutoSize = True
        Me.LabelSolretorGeralDesc3.Location = New System.Drawing.Point(58, 44)
        Me.LabelSolretorGeralDesc3.Name = "LabelSolretorGeralDesc3"
        Me.LabelSolretorGeralDesc3.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorGeralDesc3.TabIndex = 2
        Me.LabelSolretorGeralDesc3.Text = "0"
        'LabelSolretorGeralTipoLinha
        Me.LabelSolretorGeralTipoLinha.AutoSize = True
        Me.LabelSolretorGeralTipoLinha.Location = New System.Drawing.Point(199, 36)
        Me.LabelSolretorGeralTipoLinha.Name = "LabelSolretorGeralTipoLinha"
        Me.LabelSolretorGeralTipoLinha.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorGeralTipoLinha.TabIndex = 2
        Me.LabelSolretorGeralTipoLinha.Text = "0"
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label28.Location = New System.Drawing.Point(6, 97)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(40, 13)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "QtdSat"
        'LabelSolretorGeralPrecoUn
        Me.LabelSolretorGeralPrecoUn.AutoSize = True
        Me.LabelSolretorGeralPrecoUn.Location = New System.Drawing.Point(199, 49)
        Me.LabelSolretorGeralPrecoUn.Name = "LabelSolretorGeralPrecoUn"
        Me.LabelSolretorGeralPrecoUn.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorGeralPrecoUn.TabIndex = 2
        Me.LabelSolretorGeralPrecoUn.Text = "0"
        'LabelSolretorGeralDesc2
        Me.LabelSolretorGeralDesc2.AutoSize = True
        Me.LabelSolretorGeralDesc2.Location = New System.Drawing.Point(58, 31)
        Me.LabelSolretorGeralDesc2.Name = "LabelSolretorGeralDesc2"
        Me.LabelSolretorGeralDesc2.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorGeralDesc2.TabIndex = 2
        Me.LabelSolretorGeralDesc2.Text = "0"
        'LabelSolretorGeralTaxaIva
        Me.LabelSolretorGeralTaxaIva.AutoSize = True
        Me.LabelSolretorGeralTaxaIva.Location = New System.Drawing.Point(199, 62)
        Me.LabelSolretorGeralTaxaIva.Name = "LabelSolretorGeralTaxaIva"
        Me.LabelSolretorGeralTaxaIva.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorGeralTaxaIva.TabIndex = 2
        Me.LabelSolretorGeralTaxaIva.Text = "0"
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label25.Location = New System.Drawing.Point(6, 84)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(49, 13)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "QtdPend"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label16.Location = New System.Drawing.Point(6, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 13)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Desc1:"
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label19.Location = New System.Drawing.Point(6, 31)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Desc2:"
        'LabelSolretorGeralDesc1
        Me.LabelSolretorGeralDesc1.AutoSize = True
        Me.LabelSolretorGeralDesc1.Location = New System.Drawing.Point(58, 16)
        Me.LabelSolretorGeralDesc1.Name = "LabelSolretorGeralDesc1"
        Me.LabelSolretorGeralDesc1.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorGeralDesc1.TabIndex = 2
        Me.LabelSolretorGeralDesc1.Text = "0"
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label20.Location = New System.Drawing.Point(6, 44)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 13)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Desc3:"
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label22.Location = New System.Drawing.Point(6, 70)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(42, 13)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "IdLinha"
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label21.Location = New System.Drawing.Point(6, 57)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(28, 13)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Arm:"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label5.Location = New System.Drawing.Point(5, 334)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "IdLinhaEnc"
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label14.Location = New System.Drawing.Point(6, 321)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(62, 13)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Quantidade"
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label11.Location = New System.Drawing.Point(6, 308)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(28, 13)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Lote"
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label18.Location = New System.Drawing.Point(6, 282)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 13)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "CodArtigo"
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label9.Location = New System.Drawing.Point(6, 295)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 13)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "ArtigoId"
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label33.Location = New System.Drawing.Point(318, 218)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(49, 13)
        Me.Label33.TabIndex = 12
        Me.Label33.Text = "NumItem"
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label7.Location = New System.Drawing.Point(6, 269)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "NumItem"
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label34.Location = New System.Drawing.Point(2, 186)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(68, 13)
        Me.Label34.TabIndex = 12
        Me.Label34.Text = "EstadoSSCC"
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label32.Location = New System.Drawing.Point(2, 173)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(56, 13)
        Me.Label32.TabIndex = 12
        Me.Label32.Text = "TipoSSCC"
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label15.Location = New System.Drawing.Point(5, 160)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 13)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "codTipoMov"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label6.Location = New System.Drawing.Point(5, 145)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Id_CabSSCC"
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label4.Location = New System.Drawing.Point(6, 256)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Id_LinhaSSCC"
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label12.Location = New System.Drawing.Point(5, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "00-SSCC"
        'LabelSolretorGeralIdLinhaEnc
        Me.LabelSolretorGeralIdLinhaEnc.AutoSize = True
        Me.LabelSolretorGeralIdLinhaEnc.Location = New System.Drawing.Point(131, 334)
        Me.LabelSolretorGeralIdLinhaEnc.Name = "LabelSolretorGeralIdLinhaEnc"
        Me.LabelSolretorGeralIdLinhaEnc.Size = New System.Drawing.Size(61, 13)
        Me.LabelSolretorGeralIdLinhaEnc.TabIndex = 13
        Me.LabelSolretorGeralIdLinhaEnc.Text = "IdLinhaEnc"
        'LabelSolretorGeralQuantidade
        Me.LabelSolretorGeralQuantidade.AutoSize = True
        Me.LabelSolretorGeralQuantidade.Location = New System.Drawing.Point(131, 321)
        Me.LabelSolretorGeralQuantidade.Name = "LabelSolretorGeralQuantidade"
        Me.LabelSolretorGeralQuantidade.Size = New System.Drawing.Size(62, 13)
        Me.LabelSolretorGeralQuantidade.TabIndex = 13
        Me.LabelSolretorGeralQuantidade.Text = "Quantidade"
        'LabelSolretorGeralLote
        Me.LabelSolretorGeralLote.AutoSize = True
        Me.LabelSolretorGeralLote.Location = New System.Drawing.Point(131, 308)
        Me.LabelSolretorGeralLote.Name = "LabelSolretorGeralLote"
        Me.LabelSolretorGeralLote.Size = New System.Drawing.Size(28, 13)
        Me.LabelSolretorGeralLote.TabIndex = 13
        Me.LabelSolretorGeralLote.Text = "Lote"
        'LabelSolretorGeralCodArtigo
        Me.LabelSolretorGeralCodArtigo.AutoSize = True
        Me.LabelSolretorGeralCodArtigo.Location = New System.Drawing.Point(131, 282)
        Me.LabelSolretorGeralCodArtigo.Name = "LabelSolretorGeralCodArtigo"
        Me.LabelSolretorGeralCodArtigo.Size = New System.Drawing.Size(53, 13)
        Me.LabelSolretorGeralCodArtigo.TabIndex = 13
        Me.LabelSolretorGeralCodArtigo.Text = "CodArtigo"
        'LabelSolretorGeralArtigoId
        Me.LabelSolretorGeralArtigoId.AutoSize = True
        Me.LabelSolretorGeralArtigoId.Location = New System.Drawing.Point(131, 295)
        Me.LabelSolretorGeralArtigoId.Name = "LabelSolretorGeralArtigoId"
        Me.LabelSolretorGeralArtigoId.Size = New System.Drawing.Size(43, 13)
        Me.LabelSolretorGeralArtigoId.TabIndex = 13
        Me.LabelSolretorGeralArtigoId.Text = "ArtigoId"
        'LabelSolretorGeralNumItemMovimento
        Me.LabelSolretorGeralNumItemMovimento.AutoSize = True
        Me.LabelSolretorGeralNumItemMovimento.Location = New System.Drawing.Point(368, 218)
        Me.LabelSolretorGeralNumItemMovimento.Name = "LabelSolretorGeralNumItemMovimento"
        Me.LabelSolretorGeralNumItemMovimento.Size = New System.Drawing.Size(101, 13)
        Me.LabelSolretorGeralNumItemMovimento.TabIndex = 13
        Me.LabelSolretorGeralNumItemMovimento.Text = "NumItemMovimento"
        'LabelSolretorGeralNumItem
        Me.LabelSolretorGeralNumItem.AutoSize = True
        Me.LabelSolretorGeralNumItem.Location = New System.Drawing.Point(131, 269)
        Me.LabelSolretorGeralNumItem.Name = "LabelSolretorGeralNumItem"
        Me.LabelSolretorGeralNumItem.Size = New System.Drawing.Size(49, 13)
        Me.LabelSolretorGeralNumItem.TabIndex = 13
        Me.LabelSolretorGeralNumItem.Text = "NumItem"
        'LabelSolretorGeralEstadoSSCC
        Me.LabelSolretorGeralEstadoSSCC.AutoSize = True
        Me.LabelSolretorGeralEstadoSSCC.Location = New System.Drawing.Point(128, 186)
        Me.LabelSolretorGeralEstadoSSCC.Name = "LabelSolretorGeralEstadoSSCC"
        Me.LabelSolretorGeralEstadoSSCC.Size = New System.Drawing.Size(68, 13)
        Me.LabelSolretorGeralEstadoSSCC.TabIndex = 13
        Me.LabelSolretorGeralEstadoSSCC.Text = "EstadoSSCC"
        'LabelSolretorGeralTipoSSCC
        Me.LabelSolretorGeralTipoSSCC.AutoSize = True
        Me.LabelSolretorGeralTipoSSCC.Location = New System.Drawing.Point(128, 173)
        Me.LabelSolretorGeralTipoSSCC.Name = "LabelSolretorGeralTipoSSCC"
        Me.LabelSolretorGeralTipoSSCC.Size = New System.Drawing.Size(56, 13)
        Me.LabelSolretorGeralTipoSSCC.TabIndex = 13
        Me.LabelSolretorGeralTipoSSCC.Text = "TipoSSCC"
        'LabelSolretorGeralCodTipoMovimento
        Me.LabelSolretorGeralCodTipoMovimento.AutoSize = True
        Me.LabelSolretorGeralCodTipoMovimento.Location = New System.Drawing.Point(131, 160)
        Me.LabelSolretorGeralCodTipoMovimento.Name = "LabelSolretorGeralCodTipoMovimento"
        Me.LabelSolretorGeralCodTipoMovimento.Size = New System.Drawing.Size(68, 13)
        Me.LabelSolretorGeralCodTipoMovimento.TabIndex = 13
        Me.LabelSolretorGeralCodTipoMovimento.Text = "CodTipoMov"
        'LabelSolretorGeralIdCabSSCC
        Me.LabelSolretorGeralIdCabSSCC.AutoSize = True
        Me.LabelSolretorGeralIdCabSSCC.Location = New System.Drawing.Point(130, 145)
        Me.LabelSolretorGeralIdCabSSCC.Name = "LabelSolretorGeralIdCabSSCC"
        Me.LabelSolretorGeralIdCabSSCC.Size = New System.Drawing.Size(69, 13)
        Me.LabelSolretorGeralIdCabSSCC.TabIndex = 13
        Me.LabelSolretorGeralIdCabSSCC.Text = "Id_CabSSCC"
        'LabelSolretorGeralIdLinhaSSCC
        Me.LabelSolretorGeralIdLinhaSSCC.AutoSize = True
        Me.LabelSolretorGeralIdLinhaSSCC.Location = New System.Drawing.Point(131, 256)
        Me.LabelSolretorGeralIdLinhaSSCC.Name = "LabelSolretorGeralIdLinhaSSCC"
        Me.LabelSolretorGeralIdLinhaSSCC.Size = New System.Drawing.Size(76, 13)
        Me.LabelSolretorGeralIdLinhaSSCC.TabIndex = 13
        Me.LabelSolretorGeralIdLinhaSSCC.Text = "Id_LinhaSSCC"
        'LabelSolretorGeralUser
        Me.LabelSolretorGeralUser.AutoSize = True
        Me.LabelSolretorGeralUser.Location = New System.Drawing.Point(130, 132)
        Me.LabelSolretorGeralUser.Name = "LabelSolretorGeralUser"
        Me.LabelSolretorGeralUser.Size = New System.Drawing.Size(29, 13)
        Me.LabelSolretorGeralUser.TabIndex = 13
        Me.LabelSolretorGeralUser.Text = "User"
        'LabelSolretorGeralDataRegisto
        Me.LabelSolretorGeralDataRegisto.AutoSize = True
        Me.LabelSolretorGeralDataRegisto.Location = New System.Drawing.Point(130, 119)
        Me.LabelSolretorGeralDataRegisto.Name = "LabelSolretorGeralDataRegisto"
        Me.LabelSolretorGeralDataRegisto.Size = New System.Drawing.Size(66, 13)
        Me.LabelSolretorGeralDataRegisto.TabIndex = 10
        Me.LabelSolretorGeralDataRegisto.Text = "DataRegisto"
        'LabelSolretorGeralPeso
        Me.LabelSolretorGeralPeso.AutoSize = True
        Me.LabelSolretorGeralPeso.Location = New System.Drawing.Point(130, 106)
        Me.LabelSolretorGeralPeso.Name = "LabelSolretorGeralPeso"
        Me.LabelSolretorGeralPeso.Size = New System.Drawing.Size(31, 13)
        Me.LabelSolretorGeralPeso.TabIndex = 11
        Me.LabelSolretorGeralPeso.Text = "Peso"
        'Label55
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label55.Location = New System.Drawing.Point(5, 132)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(29, 13)
        Me.Label55.TabIndex = 14
        Me.Label55.Text = "User"
        'Label54
        Me.Label54.AutoSize = True
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label54.Location = New System.Drawing.Point(4, 119)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(66, 13)
        Me.Label54.TabIndex = 17
        Me.Label54.Text = "DataRegisto"
        'Label53
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label53.Location = New System.Drawing.Point(5, 106)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(31, 13)
        Me.Label53.TabIndex = 18
        Me.Label53.Text = "Peso"
        'LabelSolretorGeralModulo
        Me.LabelSolretorGeralModulo.AutoSize = True
        Me.LabelSolretorGeralModulo.Location = New System.Drawing.Point(130, 93)
        Me.LabelSolretorGeralModulo.Name = "LabelSolretorGeralModulo"
        Me.LabelSolretorGeralModulo.Size = New System.Drawing.Size(42, 13)
        Me.LabelSolretorGeralModulo.TabIndex = 15
        Me.LabelSolretorGeralModulo.Text = "Modulo"
        'LabelSolretorGeral422PaisOrigem
        Me.LabelSolretorGeral422PaisOrigem.AutoSize = True
        Me.LabelSolretorGeral422PaisOrigem.Location = New System.Drawing.Point(130, 80)
        Me.LabelSolretorGeral422PaisOrigem.Name = "LabelSolretorGeral422PaisOrigem"
        Me.LabelSolretorGeral422PaisOrigem.Size = New System.Drawing.Size(81, 13)
        Me.LabelSolretorGeral422PaisOrigem.TabIndex = 16
        Me.LabelSolretorGeral422PaisOrigem.Text = "422-PaisOrigem"
        'Label45
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label45.Location = New System.Drawing.Point(5, 93)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(42, 13)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "Modulo"
        'LabelSolretorGeral403CodRota
        Me.LabelSolretorGeral403CodRota.AutoSize = True
        Me.LabelSolretorGeral403CodRota.Location = New System.Drawing.Point(130, 67)
        Me.LabelSolretorGeral403CodRota.Name = "LabelSolretorGeral403CodRota"
        Me.LabelSolretorGeral403CodRota.Size = New System.Drawing.Size(70, 13)
        Me.LabelSolretorGeral403CodRota.TabIndex = 4
        Me.LabelSolretorGeral403CodRota.Text = "403-CodRota"
        'Label44
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label44.Location = New System.Drawing.Point(5, 80)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(81, 13)
        Me.Label44.TabIndex = 1
        Me.Label44.Text = "422-PaisOrigem"
        'LabelSolretorGeral402NumEncomenda
        Me.LabelSolretorGeral402NumEncomenda.AutoSize = True
        Me.LabelSolretorGeral402NumEncomenda.Location = New System.Drawing.Point(130, 54)
        Me.LabelSolretorGeral402NumEncomenda.Name = "LabelSolretorGeral402NumEncomenda"
        Me.LabelSolretorGeral402NumEncomenda.Size = New System.Drawing.Size(107, 13)
        Me.LabelSolretorGeral402NumEncomenda.TabIndex = 2
        Me.LabelSolretorGeral402NumEncomenda.Text = "402-NumEncomenda"
        'Label43
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label43.Location = New System.Drawing.Point(5, 67)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(70, 13)
        Me.Label43.TabIndex = 5
        Me.Label43.Text = "403-CodRota"
        'Label42
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label42.Location = New System.Drawing.Point(5, 54)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(107, 13)
        Me.Label42.TabIndex = 8
        Me.Label42.Text = "402-NumEncomenda"
        'LabelSolretorGeral400NumRequesicao
        Me.LabelSolretorGeral400NumRequesicao.AutoSize = True
        Me.LabelSolretorGeral400NumRequesicao.Location = New System.Drawing.Point(130, 41)
        Me.LabelSolretorGeral400NumRequesicao.Name = "LabelSolretorGeral400NumRequesicao"
        Me.LabelSolretorGeral400NumRequesicao.Size = New System.Drawing.Size(107, 13)
        Me.LabelSolretorGeral400NumRequesicao.TabIndex = 9
        Me.LabelSolretorGeral400NumRequesicao.Text = "400-NumRequesicao"
        'Label40
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label40.Location = New System.Drawing.Point(5, 41)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(107, 13)
        Me.Label40.TabIndex = 6
        Me.Label40.Text = "400-NumRequesicao"
        'LabelSolretorGeral00SSCC
        Me.LabelSolretorGeral00SSCC.AutoSize = True
        Me.LabelSolretorGeral00SSCC.Location = New System.Drawing.Point(130, 28)
        Me.LabelSolretorGeral00SSCC.Name = "LabelSolretorGeral00SSCC"
        Me.LabelSolretorGeral00SSCC.Size = New System.Drawing.Size(35, 13)
        Me.LabelSolretorGeral00SSCC.TabIndex = 7
        Me.LabelSolretorGeral00SSCC.Text = "SSCC"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 236)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(235, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Parametros SSCC Misto LIN"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(243, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Parametros SSCC Misto CAB"
        'Panel4
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.LabelRslDescricao)
        Me.Panel4.Controls.Add(Me.LabelSolretorCodArtigo)
        Me.Panel4.Location = New System.Drawing.Point(3, 561)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(909, 38)
        Me.Panel4.TabIndex = 22
        'LabelRslDescricao
        Me.LabelRslDescricao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelRslDescricao.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRslDescricao.Location = New System.Drawing.Point(119, 5)
        Me.LabelRslDescricao.Name = "LabelRslDescricao"
        Me.LabelRslDescricao.Size = New System.Drawing.Size(786, 31)
        Me.LabelRslDescricao.TabIndex = 0
        Me.LabelRslDescricao.Text = "Descrição"
        'LabelSolretorCodArtigo
        Me.LabelSolretorCodArtigo.AutoSize = True
        Me.LabelSolretorCodArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorCodArtigo.Location = New System.Drawing.Point(3, 11)
        Me.LabelSolretorCodArtigo.Name = "LabelSolretorCodArtigo"
        Me.LabelSolretorCodArtigo.Size = New System.Drawing.Size(58, 16)
        Me.LabelSolretorCodArtigo.TabIndex = 0
        Me.LabelSolretorCodArtigo.Text = "Código"
        'TableLayoutPanel1
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorSair, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Button3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorSeguinte, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorAnterior, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Button7, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorGravar, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Button6, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonTiposPalete, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 10
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(84, 614)
        Me.TableLayoutPanel1.TabIndex = 0
        'ButtonSolretorSair
        Me.ButtonSolretorSair.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSolretorSair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonSolretorSair.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorSair.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ButtonSolretorSair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSolretorSair.Image = CType(resources.GetObject("ButtonSolretorSair.Image"), System.Drawing.Image)
        Me.ButtonSolretorSair.Location = New System.Drawing.Point(3, 557)
        Me.ButtonSolretorSair.Name = "ButtonSolretorSair"
        Me.ButtonSolretorSair.Size = New System.Drawing.Size(78, 54)
        Me.ButtonSolretorSair.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.ButtonSolretorSair, "Fecha Janela")
        Me.ButtonSolretorSair.UseVisualStyleBackColor = False
        'Button1
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(3, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(78, 54)
        Me.Button1.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.Button1, "Abre Palete")
        Me.Button1.UseVisualStyleBackColor = False
        'Button2
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(3, 63)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(78, 54)
        Me.Button2.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.Button2, "Fecha Palete")
        Me.Button2.UseVisualStyleBackColor = False
        'Button3
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.Enabled = False
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(3, 123)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(78, 54)
        Me.Button3.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.Button3, "Imprime e Grava Para Be-Trace")
        Me.Button3.UseVisualStyleBackColor = False
        Me.Button3.Visible = False
        'ButtonSolretorSeguinte
        Me.ButtonSolretorSeguinte.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSolretorSeguinte.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonSolretorSeguinte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorSeguinte.Enabled = False
        Me.ButtonSolretorSeguinte.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ButtonSolretorSeguinte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSolretorSeguinte.Image = CType(resources.GetObject("ButtonSolretorSeguinte.Image"), System.Drawing.Image)
        Me.ButtonSolretorSeguinte.Location = New System.Drawing.Point(3, 423)
        Me.ButtonSolretorSeguinte.Name = "ButtonSolretorSeguinte"
        Me.ButtonSolretorSeguinte.Size = New System.Drawing.Size(78, 68)
        Me.ButtonSolretorSeguinte.TabIndex = 7
        Me.ButtonSolretorSeguinte.UseVisualStyleBackColor = False
        Me.ButtonSolretorSeguinte.Visible = False
        'ButtonSolretorAnterior
        Me.ButtonSolretorAnterior.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSolretorAnterior.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonSolretorAnterior.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorAnterior.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ButtonSolretorAnterior.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSolretorAnterior.Location = New System.Drawing.Point(3, 497)
        Me.ButtonSolretorAnterior.Name = "ButtonSolretorAnterior"
        Me.ButtonSolretorAnterior.Size = New System.Drawing.Size(78, 54)
        Me.ButtonSolretorAnterior.TabIndex = 6
        Me.ButtonSolretorAnterior.UseVisualStyleBackColor = False
        Me.ButtonSolretorAnterior.Visible = False
        'Button7
        Me.Button7.BackColor = System.Drawing.Color.Transparent
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button7.Enabled = False
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Location = New System.Drawing.Point(3, 363)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(78, 54)
        Me.Button7.TabIndex = 6
        Me.Button7.Text = "Google Maps"
        Me.Button7.UseVisualStyleBackColor = False
        Me.Button7.Visible = False
        'ButtonSolretorGravar
        Me.ButtonSolretorGravar.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSolretorGravar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonSolretorGravar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorGravar.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ButtonSolretorGravar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSolretorGravar.Image = CType(resources.GetObject("ButtonSolretorGravar.Image"), System.Drawing.Image)
        Me.ButtonSolretorGravar.Location = New System.Drawing.Point(3, 303)
        Me.ButtonSolretorGravar.Name = "ButtonSolretorGravar"
        Me.ButtonSolretorGravar.Size = New System.Drawing.Size(78, 54)
        Me.ButtonSolretorGravar.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.ButtonSolretorGravar, "Grava Para SAP")
        Me.ButtonSolretorGravar.UseVisualStyleBackColor = False
        'Button6
        Me.Button6.BackColor = System.Drawing.Color.Transparent
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(3, 243)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(78, 54)
        Me.Button6.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.Button6, "Carrega Lista Compras")
        Me.Button6.UseVisualStyleBackColor = False
        'ButtonTiposPalete
        Me.ButtonTiposPalete.BackColor = System.Drawing.Color.Transparent
        Me.ButtonTiposPalete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonTiposPalete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonTiposPalete.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ButtonTiposPalete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTiposPalete.Image = CType(resources.GetObject("ButtonTiposPalete.Image"), System.Drawing.Image)
        Me.ButtonTiposPalete.Location = New System.Drawing.Point(3, 183)
        Me.ButtonTiposPalete.Name = "ButtonTiposPalete"
        Me.ButtonTiposPalete.Size = New System.Drawing.Size(78, 54)
        Me.ButtonTiposPalete.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.ButtonTiposPalete, "Seleciona Tipo de Palete")
        Me.ButtonTiposPalete.UseVisualStyleBackColor = False
        'FormSolretor2TransfConsignacao
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(1003, 614)
        Me.Controls.Add(Me.SplitContainer1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretor2TransfConsignacao"
        Me.ShowInTaskbar = False
        Me.Tag = "6.02"
        Me.Text = "Preparação de Expedicao / Transf. Consignação"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelSSCCActivo.ResumeLayout(False)
        Me.PanelSSCCActivo.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.TableLayoutPanelGrava.ResumeLayout(False)
        Me.TableLayoutPanelGrava.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.DataGridViewSSCCExpedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.PanelEliminaLinSSCC.ResumeLayout(False)
        Me.PanelEliminaLinSSCC.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelGoogleMaps.ResumeLayout(False)
        Me.PanelSolretorParametrosSSCCMisto.ResumeLayout(False)
        Me.PanelSolretorParametrosSSCCMisto.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
