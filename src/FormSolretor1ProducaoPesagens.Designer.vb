Partial Class FormSolretor1ProducaoPesagens
    Inherits System.Windows.Forms.Form

    'NOTA: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor1ProducaoPesagens))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonSolretorSair = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.ButtonSolretorPrint = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ButtonSolretorEliminaSSCC = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxSolretorArmProd = New System.Windows.Forms.TextBox()
        Me.FlowLayoutPanelSolretor2Lotes = New System.Windows.Forms.FlowLayoutPanel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxSolretorLocalizacao = New System.Windows.Forms.ComboBox()
        Me.CheckBoxEtiquetaPequena = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LabelSolretorQtdConcluida = New System.Windows.Forms.Label()
        Me.LabelSolretorQtdEmFalta = New System.Windows.Forms.Label()
        Me.LabelSolretorQtdOrdemProd = New System.Windows.Forms.Label()
        Me.TextBoxSolretorLinha = New System.Windows.Forms.TextBox()
        Me.PanelSOLRETORParametrosSSCC = New System.Windows.Forms.Panel()
        Me.LabelSolretorGeralPrecoCusto = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralSSCCMisto = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralNatureza = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralEstadoSSCC = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralTipoSSCC = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral04 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral03 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral17DataMaxValidade = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral15DataMinValidade = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral30Quantidade = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral22HIBCC = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral21NumeroSerie = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral20VarianteProduto = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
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
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral18 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral16 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral14 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral13DataEmbalagem = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral11DataProducao = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral10Lote = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral02EAN = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral01GTIN = New System.Windows.Forms.Label()
        Me.LabelSolretorGeral00SSCC = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralArtigoId = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralDescrição = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelSolretorGeralCodigoArtigo = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxSolretor2CodArmazem = New System.Windows.Forms.TextBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerSolretor2Validade = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxSolretor2Lote = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxSolretor2Qtd = New System.Windows.Forms.TextBox()
        Me.LabelSolretor2DescArtProd = New System.Windows.Forms.Label()
        Me.LabelSolretor2CodigoArtigoProduzido = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxSolretorNumOrdemProducao = New System.Windows.Forms.TextBox()
        Me.TimerPause = New System.Windows.Forms.Timer(Me.components)
        Me.Timeretiquetapequena = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.PanelSOLRETORParametrosSSCC.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1003, 614)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonSolretorSair, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Button9, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Button8, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Button7, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Button5, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonSolretorPrint, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Button1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Button4, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Button3, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonSolretorEliminaSSCC, 0, 3)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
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
        Me.ToolTip1.SetToolTip(Me.ButtonSolretorPrint, "Imprime e Grava Para SAP")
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
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.ForeColor = System.Drawing.Color.Gray
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(3, 123)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(78, 54)
        Me.Button4.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.Button4, "Reimprime Etiqueta")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.ForeColor = System.Drawing.Color.Gray
        Me.Button3.Location = New System.Drawing.Point(3, 303)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(78, 54)
        Me.Button3.TabIndex = 2
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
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
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.TextBoxSolretorArmProd)
        Me.Panel1.Controls.Add(Me.FlowLayoutPanelSolretor2Lotes)
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(907, 608)
        Me.Panel1.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(797, 549)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 15)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Armazem"
        Me.Label6.Visible = False
        '
        'TextBoxSolretorArmProd
        '
        Me.TextBoxSolretorArmProd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSolretorArmProd.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorArmProd.Location = New System.Drawing.Point(800, 567)
        Me.TextBoxSolretorArmProd.Name = "TextBoxSolretorArmProd"
        Me.TextBoxSolretorArmProd.Size = New System.Drawing.Size(104, 38)
        Me.TextBoxSolretorArmProd.TabIndex = 14
        Me.TextBoxSolretorArmProd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxSolretorArmProd.Visible = False
        '
        'FlowLayoutPanelSolretor2Lotes
        '
        Me.FlowLayoutPanelSolretor2Lotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanelSolretor2Lotes.AutoScroll = True
        Me.FlowLayoutPanelSolretor2Lotes.BackColor = System.Drawing.Color.Silver
        Me.FlowLayoutPanelSolretor2Lotes.Enabled = False
        Me.FlowLayoutPanelSolretor2Lotes.Location = New System.Drawing.Point(3, 482)
        Me.FlowLayoutPanelSolretor2Lotes.Name = "FlowLayoutPanelSolretor2Lotes"
        Me.FlowLayoutPanelSolretor2Lotes.Size = New System.Drawing.Size(901, 123)
        Me.FlowLayoutPanelSolretor2Lotes.TabIndex = 2
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Location = New System.Drawing.Point(3, 111)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.Size = New System.Drawing.Size(901, 364)
        Me.DataGridView1.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.ComboBoxSolretorLocalizacao)
        Me.GroupBox1.Controls.Add(Me.CheckBoxEtiquetaPequena)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorQtdConcluida)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorQtdEmFalta)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorQtdOrdemProd)
        Me.GroupBox1.Controls.Add(Me.TextBoxSolretorLinha)
        Me.GroupBox1.Controls.Add(Me.PanelSOLRETORParametrosSSCC)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label59)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBoxSolretor2CodArmazem)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerSolretor2Validade)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBoxSolretor2Lote)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBoxSolretor2Qtd)
        Me.GroupBox1.Controls.Add(Me.LabelSolretor2DescArtProd)
        Me.GroupBox1.Controls.Add(Me.LabelSolretor2CodigoArtigoProduzido)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBoxSolretorNumOrdemProducao)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(902, 102)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'ComboBoxSolretorLocalizacao
        '
        Me.ComboBoxSolretorLocalizacao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxSolretorLocalizacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSolretorLocalizacao.FormattingEnabled = True
        Me.ComboBoxSolretorLocalizacao.Location = New System.Drawing.Point(567, 62)
        Me.ComboBoxSolretorLocalizacao.Name = "ComboBoxSolretorLocalizacao"
        Me.ComboBoxSolretorLocalizacao.Size = New System.Drawing.Size(329, 28)
        Me.ComboBoxSolretorLocalizacao.TabIndex = 23
        '
        'CheckBoxEtiquetaPequena
        '
        Me.CheckBoxEtiquetaPequena.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxEtiquetaPequena.AutoSize = True
        Me.CheckBoxEtiquetaPequena.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxEtiquetaPequena.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxEtiquetaPequena.Location = New System.Drawing.Point(806, 6)
        Me.CheckBoxEtiquetaPequena.Name = "CheckBoxEtiquetaPequena"
        Me.CheckBoxEtiquetaPequena.Size = New System.Drawing.Size(90, 17)
        Me.CheckBoxEtiquetaPequena.TabIndex = 22
        Me.CheckBoxEtiquetaPequena.Text = "Etiq.Pequena"
        Me.CheckBoxEtiquetaPequena.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.Label9.Location = New System.Drawing.Point(191, 63)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 16)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "C"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(191, 77)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 16)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "F"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(191, 47)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 21)
        Me.Label15.TabIndex = 19
        Me.Label15.Text = "P"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelSolretorQtdConcluida
        '
        Me.LabelSolretorQtdConcluida.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorQtdConcluida.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.LabelSolretorQtdConcluida.Location = New System.Drawing.Point(207, 64)
        Me.LabelSolretorQtdConcluida.Name = "LabelSolretorQtdConcluida"
        Me.LabelSolretorQtdConcluida.Size = New System.Drawing.Size(47, 16)
        Me.LabelSolretorQtdConcluida.TabIndex = 18
        Me.LabelSolretorQtdConcluida.Text = "0"
        Me.LabelSolretorQtdConcluida.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelSolretorQtdEmFalta
        '
        Me.LabelSolretorQtdEmFalta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorQtdEmFalta.ForeColor = System.Drawing.Color.Red
        Me.LabelSolretorQtdEmFalta.Location = New System.Drawing.Point(207, 78)
        Me.LabelSolretorQtdEmFalta.Name = "LabelSolretorQtdEmFalta"
        Me.LabelSolretorQtdEmFalta.Size = New System.Drawing.Size(47, 16)
        Me.LabelSolretorQtdEmFalta.TabIndex = 18
        Me.LabelSolretorQtdEmFalta.Text = "0"
        Me.LabelSolretorQtdEmFalta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelSolretorQtdOrdemProd
        '
        Me.LabelSolretorQtdOrdemProd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorQtdOrdemProd.Location = New System.Drawing.Point(207, 47)
        Me.LabelSolretorQtdOrdemProd.Name = "LabelSolretorQtdOrdemProd"
        Me.LabelSolretorQtdOrdemProd.Size = New System.Drawing.Size(47, 21)
        Me.LabelSolretorQtdOrdemProd.TabIndex = 18
        Me.LabelSolretorQtdOrdemProd.Text = "0"
        Me.LabelSolretorQtdOrdemProd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxSolretorLinha
        '
        Me.TextBoxSolretorLinha.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSolretorLinha.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorLinha.Location = New System.Drawing.Point(802, 30)
        Me.TextBoxSolretorLinha.Name = "TextBoxSolretorLinha"
        Me.TextBoxSolretorLinha.Size = New System.Drawing.Size(94, 26)
        Me.TextBoxSolretorLinha.TabIndex = 17
        '
        'PanelSOLRETORParametrosSSCC
        '
        Me.PanelSOLRETORParametrosSSCC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralPrecoCusto)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralSSCCMisto)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralNatureza)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralEstadoSSCC)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralTipoSSCC)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label63)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label60)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label61)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label62)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label58)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label12)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label13)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral04)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label18)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral03)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label17)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label16)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label19)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label20)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral17DataMaxValidade)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label29)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral15DataMinValidade)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label23)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral30Quantidade)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral22HIBCC)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label31)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label30)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral21NumeroSerie)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label28)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral20VarianteProduto)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label26)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral37QtdUnidades)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label38)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralLinhaProducao)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralContemLinhasSSCC)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralUser)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralDataRegisto)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label57)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralPeso)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label56)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralCodTipoMovimento)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label55)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralCodLocalArm)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label54)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralQtdUnPorCaixa)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label53)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralQuantidadeEmUnidades)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label52)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralQuantidadeActual)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label51)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralQuantidadeReservada)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label50)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralQuantidadeInicial)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label49)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralModulo)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label48)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral422PaisOrigem)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label47)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label46)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label45)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral403CodRota)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label44)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral402NumEncomenda)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label43)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral401NumConsignacao)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label42)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral400NumRequesicao)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label41)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral41)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label40)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label39)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral36)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label37)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral35)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label36)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral34)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label35)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral33)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label34)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral32)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label33)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral31)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label32)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral19)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label25)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral18)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label24)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral16)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label27)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral14)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label22)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label21)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral13DataEmbalagem)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral11DataProducao)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral10Lote)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral02EAN)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral01GTIN)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral00SSCC)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label11)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralArtigoId)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label10)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralDescrição)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label7)
        Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralCodigoArtigo)
        Me.PanelSOLRETORParametrosSSCC.Enabled = False
        Me.PanelSOLRETORParametrosSSCC.Location = New System.Drawing.Point(387, 6)
        Me.PanelSOLRETORParametrosSSCC.Name = "PanelSOLRETORParametrosSSCC"
        Me.PanelSOLRETORParametrosSSCC.Size = New System.Drawing.Size(107, 47)
        Me.PanelSOLRETORParametrosSSCC.TabIndex = 16
        Me.PanelSOLRETORParametrosSSCC.Visible = False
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
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(3, 3)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(216, 25)
        Me.Label58.TabIndex = 1
        Me.Label58.Text = "Parametros de SSCC"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label12.Location = New System.Drawing.Point(3, 35)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "00-SSCC"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label13.Location = New System.Drawing.Point(3, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "01-GTIN"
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
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label17.Location = New System.Drawing.Point(3, 74)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(22, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "03-"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label16.Location = New System.Drawing.Point(3, 61)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "02-EAN"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label19.Location = New System.Drawing.Point(3, 100)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(43, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "10-Lote"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label20.Location = New System.Drawing.Point(3, 113)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(91, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "11-DataProdução"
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
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label29.Location = New System.Drawing.Point(3, 178)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(106, 13)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "17-DataMaxValidade"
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
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label28.Location = New System.Drawing.Point(3, 230)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(83, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "21-NumeroSerie"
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
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label26.Location = New System.Drawing.Point(3, 217)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(98, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "20-VarianteProduto"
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
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label25.Location = New System.Drawing.Point(3, 204)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(22, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "19-"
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
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label24.Location = New System.Drawing.Point(3, 191)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(22, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "18-"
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
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label27.Location = New System.Drawing.Point(3, 165)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(22, 13)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "16-"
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
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label22.Location = New System.Drawing.Point(3, 139)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(22, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "14-"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label21.Location = New System.Drawing.Point(3, 126)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(100, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "13-DataEmbalagem"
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
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label11.Location = New System.Drawing.Point(262, 142)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "ArtigoId"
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
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label10.Location = New System.Drawing.Point(262, 129)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Descrição"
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
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label7.Location = New System.Drawing.Point(262, 116)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "CodigoArtigo"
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
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(691, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(105, 19)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Linha/Equipamento"
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(564, 45)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(68, 15)
        Me.Label59.TabIndex = 13
        Me.Label59.Text = "Localização"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(497, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 15)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Armazem"
        '
        'TextBoxSolretor2CodArmazem
        '
        Me.TextBoxSolretor2CodArmazem.Enabled = False
        Me.TextBoxSolretor2CodArmazem.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretor2CodArmazem.Location = New System.Drawing.Point(500, 64)
        Me.TextBoxSolretor2CodArmazem.Name = "TextBoxSolretor2CodArmazem"
        Me.TextBoxSolretor2CodArmazem.Size = New System.Drawing.Size(61, 26)
        Me.TextBoxSolretor2CodArmazem.TabIndex = 12
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(6, 66)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(108, 26)
        Me.DateTimePicker1.TabIndex = 11
        '
        'DateTimePickerSolretor2Validade
        '
        Me.DateTimePickerSolretor2Validade.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerSolretor2Validade.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerSolretor2Validade.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerSolretor2Validade.Location = New System.Drawing.Point(375, 64)
        Me.DateTimePickerSolretor2Validade.Name = "DateTimePickerSolretor2Validade"
        Me.DateTimePickerSolretor2Validade.Size = New System.Drawing.Size(119, 26)
        Me.DateTimePickerSolretor2Validade.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(371, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 15)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Data Validade"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(257, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 15)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Lote"
        '
        'TextBoxSolretor2Lote
        '
        Me.TextBoxSolretor2Lote.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretor2Lote.Location = New System.Drawing.Point(260, 64)
        Me.TextBoxSolretor2Lote.Name = "TextBoxSolretor2Lote"
        Me.TextBoxSolretor2Lote.Size = New System.Drawing.Size(108, 26)
        Me.TextBoxSolretor2Lote.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(126, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 15)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Quantidade"
        '
        'TextBoxSolretor2Qtd
        '
        Me.TextBoxSolretor2Qtd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretor2Qtd.Location = New System.Drawing.Point(129, 64)
        Me.TextBoxSolretor2Qtd.Name = "TextBoxSolretor2Qtd"
        Me.TextBoxSolretor2Qtd.Size = New System.Drawing.Size(56, 26)
        Me.TextBoxSolretor2Qtd.TabIndex = 4
        '
        'LabelSolretor2DescArtProd
        '
        Me.LabelSolretor2DescArtProd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSolretor2DescArtProd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretor2DescArtProd.Location = New System.Drawing.Point(286, 14)
        Me.LabelSolretor2DescArtProd.Name = "LabelSolretor2DescArtProd"
        Me.LabelSolretor2DescArtProd.Size = New System.Drawing.Size(433, 33)
        Me.LabelSolretor2DescArtProd.TabIndex = 3
        Me.LabelSolretor2DescArtProd.Text = "Descriçao"
        '
        'LabelSolretor2CodigoArtigoProduzido
        '
        Me.LabelSolretor2CodigoArtigoProduzido.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretor2CodigoArtigoProduzido.Location = New System.Drawing.Point(126, 14)
        Me.LabelSolretor2CodigoArtigoProduzido.Name = "LabelSolretor2CodigoArtigoProduzido"
        Me.LabelSolretor2CodigoArtigoProduzido.Size = New System.Drawing.Size(154, 23)
        Me.LabelSolretor2CodigoArtigoProduzido.TabIndex = 2
        Me.LabelSolretor2CodigoArtigoProduzido.Text = "Codigo"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Ordem Prod."
        '
        'TextBoxSolretorNumOrdemProducao
        '
        Me.TextBoxSolretorNumOrdemProducao.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorNumOrdemProducao.Location = New System.Drawing.Point(6, 34)
        Me.TextBoxSolretorNumOrdemProducao.Name = "TextBoxSolretorNumOrdemProducao"
        Me.TextBoxSolretorNumOrdemProducao.Size = New System.Drawing.Size(108, 26)
        Me.TextBoxSolretorNumOrdemProducao.TabIndex = 0
        '
        'TimerPause
        '
        Me.TimerPause.Interval = 60000
        '
        'Timeretiquetapequena
        '
        Me.Timeretiquetapequena.Interval = 2000
        '
        'FormSolretor1ProducaoPesagens
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(1003, 614)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretor1ProducaoPesagens"
        Me.ShowInTaskbar = False
        Me.Tag = "5.03"
        Me.Text = "Produção Pesagens"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelSOLRETORParametrosSSCC.ResumeLayout(False)
        Me.PanelSOLRETORParametrosSSCC.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
