Partial Class FormSolretor1AcertosStock
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor1AcertosStock))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.btGuardar = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbArm = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lbCodArtigo = New System.Windows.Forms.Label
        Me.lbLote = New System.Windows.Forms.Label
        Me.lbEAM = New System.Windows.Forms.Label
        Me.lbArtigo = New System.Windows.Forms.Label
        Me.lbDescricaoArtigo = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label98 = New System.Windows.Forms.Label
        Me.btSearchArtigo = New System.Windows.Forms.Button
        Me.tbCodArtigoConsStock = New System.Windows.Forms.TextBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lbStockGeralLoteERP = New System.Windows.Forms.Label
        Me.lbSistema = New System.Windows.Forms.Label
        Me.lbDiferencaStock = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbStockGeralLoteBeTrace = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lbStockGeralERP = New System.Windows.Forms.Label
        Me.lbStockGeralBeT = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Tab_MovArmazem = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.DataGridViewSSCCemStock = New System.Windows.Forms.DataGridView
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.lbSolretorDtValidade = New System.Windows.Forms.Label
        Me.lbSolretorStockActualSSCC = New System.Windows.Forms.Label
        Me.lbSolretorDataProducao = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.lbSolretorStockActual = New System.Windows.Forms.Label
        Me.lbSSCCAtual = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.FlowLayoutPanelSSCC = New System.Windows.Forms.FlowLayoutPanel
        Me.tbContagem = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.btAcertosBeTrace = New System.Windows.Forms.Button
        Me.gbAcertosBeTrace = New System.Windows.Forms.GroupBox
        Me.lbDifBTrace = New System.Windows.Forms.Label
        Me.lbExistenteBTrace = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.tbQtdBTrace = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.cbMotivoAcerto = New System.Windows.Forms.ComboBox
        Me.btAcertosERP = New System.Windows.Forms.Button
        Me.gbAcertosPrimavera = New System.Windows.Forms.GroupBox
        Me.lbDifERP = New System.Windows.Forms.Label
        Me.lbExistenteERP = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.tbQtdERP = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.TabPageConsultaSSCC = New System.Windows.Forms.TabPage
        Me.PanelSolretorEtiqueta = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LabelSolretorEstado = New System.Windows.Forms.Label
        Me.LabelSolretorEtiNomeEmpresa = New System.Windows.Forms.Label
        Me.LabelSolretorArmazem = New System.Windows.Forms.Label
        Me.LabelSolretorDataSSCC = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.LabelSSCC = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LabelSolretorCodArtigo = New System.Windows.Forms.Label
        Me.LabelSolretorQtd = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.LabelSolretorLote = New System.Windows.Forms.Label
        Me.LabelSolretorRequezição = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.LabelSolretorEncomenda = New System.Windows.Forms.Label
        Me.LabelSolretorDataValidade = New System.Windows.Forms.Label
        Me.LabelSolretorGTIN = New System.Windows.Forms.Label
        Me.LabelSolretorSSCC = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.LabelSolretorSSCCOld = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.LabelSolretorDescritivo = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.LabelSolretorEliminado = New System.Windows.Forms.Label
        Me.LabelSolretorCodBarSSCC = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LabelRetirar = New System.Windows.Forms.Label
        Me.ButtonRetiraCancel = New System.Windows.Forms.Button
        Me.ButtonRetiraOK = New System.Windows.Forms.Button
        Me.TextBoxQtdRetirar = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.Button11 = New System.Windows.Forms.Button
        Me.btRetirarQtdSSCC = New System.Windows.Forms.Button
        Me.ButtonReimprimir = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.button = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.TextBoxSolretorSSCCConsulta = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabPageStock = New System.Windows.Forms.TabPage
        Me.PanelSolretorCorrecao = New System.Windows.Forms.Panel
        Me.Label99 = New System.Windows.Forms.Label
        Me.btFecharPainelCorrecao = New System.Windows.Forms.Button
        Me.cbMotivoAcertoStock = New System.Windows.Forms.ComboBox
        Me.LabelSolretor2DescAcerto = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.ButtonSolretorGravaCorrecao = New System.Windows.Forms.Button
        Me.TextBoxSolretorQtdCorrecta = New System.Windows.Forms.TextBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.ButtonEliminaDesperdicio = New System.Windows.Forms.Button
        Me.TextBoxSolretorCodArtigo = New System.Windows.Forms.TextBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.LabelSolretorStockActualSSCC = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.LabelSolretorStockActual = New System.Windows.Forms.Label
        Me.LabelSolretorArtigoCodigo = New System.Windows.Forms.Label
        Me.LabelSolretorDtValidade = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.LabelSolretorDataProducao = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.LabelSolretorSsccActual = New System.Windows.Forms.Label
        Me.LabelSolretorArtigoLote = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.ButtonSolretorEliminarSSCC = New System.Windows.Forms.Button
        Me.FlowLayoutPanelSolretorSSCCEmStock = New System.Windows.Forms.FlowLayoutPanel
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBoxSolretorEAN = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.TimerPrint = New System.Windows.Forms.Timer(Me.components)
        Me.Timeretiquetapequena = New System.Windows.Forms.Timer(Me.components)
        Me.Label26 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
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
        CType(Me.DataGridViewSSCCemStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.gbAcertosBeTrace.SuspendLayout()
        Me.gbAcertosPrimavera.SuspendLayout()
        Me.TabPageConsultaSSCC.SuspendLayout()
        Me.PanelSolretorEtiqueta.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TabPageStock.SuspendLayout()
        Me.PanelSolretorCorrecao.SuspendLayout()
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
        Me.TableLayoutPanel2.Controls.Add(Me.Button1, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Button2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Button5, 0, 2)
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
        Me.ToolTip1.SetToolTip(Me.btGuardar, "Guardar Alterações ")
        Me.btGuardar.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(3, 551)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(78, 54)
        Me.Button1.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.Button1, "Sair")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.Location = New System.Drawing.Point(3, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(78, 54)
        Me.Button2.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.Button2, "Limpar Ecra ")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.BackColor = System.Drawing.Color.Transparent
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(3, 123)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(78, 54)
        Me.Button5.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.Button5, "Grava Correção")
        Me.Button5.UseVisualStyleBackColor = False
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
        Me.Panel1.Controls.Add(Me.lbArm)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.lbCodArtigo)
        Me.Panel1.Controls.Add(Me.lbLote)
        Me.Panel1.Controls.Add(Me.lbEAM)
        Me.Panel1.Controls.Add(Me.lbArtigo)
        Me.Panel1.Controls.Add(Me.lbDescricaoArtigo)
        Me.Panel1.Location = New System.Drawing.Point(3, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(374, 84)
        Me.Panel1.TabIndex = 0
        '
        'lbArm
        '
        Me.lbArm.AutoSize = True
        Me.lbArm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArm.Location = New System.Drawing.Point(234, 61)
        Me.lbArm.Name = "lbArm"
        Me.lbArm.Size = New System.Drawing.Size(0, 16)
        Me.lbArm.TabIndex = 11
        Me.lbArm.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(234, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 15)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "&Arm"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(278, 38)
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
        Me.Label16.Location = New System.Drawing.Point(112, 38)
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
        Me.lbCodArtigo.Location = New System.Drawing.Point(9, 38)
        Me.lbCodArtigo.Name = "lbCodArtigo"
        Me.lbCodArtigo.Size = New System.Drawing.Size(81, 15)
        Me.lbCodArtigo.TabIndex = 7
        Me.lbCodArtigo.Text = " &Cod. Artigo"
        Me.lbCodArtigo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbLote
        '
        Me.lbLote.AutoSize = True
        Me.lbLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLote.Location = New System.Drawing.Point(278, 61)
        Me.lbLote.Name = "lbLote"
        Me.lbLote.Size = New System.Drawing.Size(0, 16)
        Me.lbLote.TabIndex = 6
        Me.lbLote.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbEAM
        '
        Me.lbEAM.AutoSize = True
        Me.lbEAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEAM.Location = New System.Drawing.Point(112, 61)
        Me.lbEAM.Name = "lbEAM"
        Me.lbEAM.Size = New System.Drawing.Size(0, 16)
        Me.lbEAM.TabIndex = 5
        Me.lbEAM.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbArtigo
        '
        Me.lbArtigo.AutoSize = True
        Me.lbArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArtigo.Location = New System.Drawing.Point(9, 61)
        Me.lbArtigo.Name = "lbArtigo"
        Me.lbArtigo.Size = New System.Drawing.Size(0, 16)
        Me.lbArtigo.TabIndex = 4
        Me.lbArtigo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbDescricaoArtigo
        '
        Me.lbDescricaoArtigo.AutoSize = True
        Me.lbDescricaoArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDescricaoArtigo.Location = New System.Drawing.Point(9, 10)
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
        Me.btSearchArtigo.BackgroundImage = CType(resources.GetObject("btSearchArtigo.BackgroundImage"), System.Drawing.Image)
        Me.btSearchArtigo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btSearchArtigo.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btSearchArtigo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btSearchArtigo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btSearchArtigo.Location = New System.Drawing.Point(133, 8)
        Me.btSearchArtigo.Name = "btSearchArtigo"
        Me.btSearchArtigo.Size = New System.Drawing.Size(67, 56)
        Me.btSearchArtigo.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.btSearchArtigo, "Consulta SAP")
        Me.btSearchArtigo.UseVisualStyleBackColor = True
        '
        'tbCodArtigoConsStock
        '
        Me.tbCodArtigoConsStock.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.tbCodArtigoConsStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCodArtigoConsStock.Location = New System.Drawing.Point(6, 32)
        Me.tbCodArtigoConsStock.Name = "tbCodArtigoConsStock"
        Me.tbCodArtigoConsStock.Size = New System.Drawing.Size(121, 26)
        Me.tbCodArtigoConsStock.TabIndex = 1
        Me.tbCodArtigoConsStock.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.lbStockGeralLoteERP)
        Me.Panel4.Controls.Add(Me.lbSistema)
        Me.Panel4.Controls.Add(Me.lbDiferencaStock)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.lbStockGeralLoteBeTrace)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.lbStockGeralERP)
        Me.Panel4.Controls.Add(Me.lbStockGeralBeT)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Location = New System.Drawing.Point(374, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(324, 81)
        Me.Panel4.TabIndex = 1
        '
        'lbStockGeralLoteERP
        '
        Me.lbStockGeralLoteERP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbStockGeralLoteERP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbStockGeralLoteERP.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lbStockGeralLoteERP.Location = New System.Drawing.Point(165, 58)
        Me.lbStockGeralLoteERP.Name = "lbStockGeralLoteERP"
        Me.lbStockGeralLoteERP.Size = New System.Drawing.Size(81, 13)
        Me.lbStockGeralLoteERP.TabIndex = 12
        Me.lbStockGeralLoteERP.Text = "0"
        Me.lbStockGeralLoteERP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbSistema
        '
        Me.lbSistema.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSistema.ForeColor = System.Drawing.Color.Red
        Me.lbSistema.Location = New System.Drawing.Point(254, 54)
        Me.lbSistema.Name = "lbSistema"
        Me.lbSistema.Size = New System.Drawing.Size(66, 13)
        Me.lbSistema.TabIndex = 11
        Me.lbSistema.Text = "Sistema"
        Me.lbSistema.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbDiferencaStock
        '
        Me.lbDiferencaStock.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbDiferencaStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDiferencaStock.ForeColor = System.Drawing.Color.Red
        Me.lbDiferencaStock.Location = New System.Drawing.Point(262, 33)
        Me.lbDiferencaStock.Name = "lbDiferencaStock"
        Me.lbDiferencaStock.Size = New System.Drawing.Size(53, 13)
        Me.lbDiferencaStock.TabIndex = 10
        Me.lbDiferencaStock.Text = "0"
        Me.lbDiferencaStock.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(251, 11)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(69, 13)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "Diferença"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(4, 58)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Stock Lote Actual"
        '
        'lbStockGeralLoteBeTrace
        '
        Me.lbStockGeralLoteBeTrace.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbStockGeralLoteBeTrace.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbStockGeralLoteBeTrace.ForeColor = System.Drawing.Color.ForestGreen
        Me.lbStockGeralLoteBeTrace.Location = New System.Drawing.Point(73, 58)
        Me.lbStockGeralLoteBeTrace.Name = "lbStockGeralLoteBeTrace"
        Me.lbStockGeralLoteBeTrace.Size = New System.Drawing.Size(81, 13)
        Me.lbStockGeralLoteBeTrace.TabIndex = 8
        Me.lbStockGeralLoteBeTrace.Text = "0"
        Me.lbStockGeralLoteBeTrace.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label11.Location = New System.Drawing.Point(165, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 13)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Primavera"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.BackColor = System.Drawing.Color.Silver
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label13.Location = New System.Drawing.Point(73, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(81, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "BeTrace"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbStockGeralERP
        '
        Me.lbStockGeralERP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbStockGeralERP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbStockGeralERP.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lbStockGeralERP.Location = New System.Drawing.Point(165, 35)
        Me.lbStockGeralERP.Name = "lbStockGeralERP"
        Me.lbStockGeralERP.Size = New System.Drawing.Size(81, 13)
        Me.lbStockGeralERP.TabIndex = 1
        Me.lbStockGeralERP.Text = "0"
        Me.lbStockGeralERP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbStockGeralBeT
        '
        Me.lbStockGeralBeT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbStockGeralBeT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbStockGeralBeT.ForeColor = System.Drawing.Color.ForestGreen
        Me.lbStockGeralBeT.Location = New System.Drawing.Point(73, 35)
        Me.lbStockGeralBeT.Name = "lbStockGeralBeT"
        Me.lbStockGeralBeT.Size = New System.Drawing.Size(81, 13)
        Me.lbStockGeralBeT.TabIndex = 4
        Me.lbStockGeralBeT.Text = "0"
        Me.lbStockGeralBeT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(4, 35)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(81, 13)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "Stock Geral"
        '
        'Tab_MovArmazem
        '
        Me.Tab_MovArmazem.Controls.Add(Me.TabPage3)
        Me.Tab_MovArmazem.Controls.Add(Me.TabPage1)
        Me.Tab_MovArmazem.Controls.Add(Me.TabPageConsultaSSCC)
        Me.Tab_MovArmazem.Controls.Add(Me.TabPageStock)
        Me.Tab_MovArmazem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab_MovArmazem.Location = New System.Drawing.Point(0, 0)
        Me.Tab_MovArmazem.Name = "Tab_MovArmazem"
        Me.Tab_MovArmazem.Padding = New System.Drawing.Point(40, 20)
        Me.Tab_MovArmazem.SelectedIndex = 0
        Me.Tab_MovArmazem.Size = New System.Drawing.Size(907, 516)
        Me.Tab_MovArmazem.TabIndex = 1
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Silver
        Me.TabPage3.Controls.Add(Me.DataGridViewSSCCemStock)
        Me.TabPage3.Controls.Add(Me.DataGridView1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 56)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(899, 456)
        Me.TabPage3.TabIndex = 4
        Me.TabPage3.Text = "Conf. Stocks"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'DataGridViewSSCCemStock
        '
        Me.DataGridViewSSCCemStock.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewSSCCemStock.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewSSCCemStock.Location = New System.Drawing.Point(670, 6)
        Me.DataGridViewSSCCemStock.Name = "DataGridViewSSCCemStock"
        Me.DataGridViewSSCCemStock.Size = New System.Drawing.Size(227, 450)
        Me.DataGridViewSSCCemStock.TabIndex = 4
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(3, 6)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(670, 447)
        Me.DataGridView1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel7)
        Me.TabPage1.Controls.Add(Me.Panel6)
        Me.TabPage1.Location = New System.Drawing.Point(4, 56)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(899, 456)
        Me.TabPage1.TabIndex = 5
        Me.TabPage1.Text = "Anomalias Stocks Sistemas"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Controls.Add(Me.Label40)
        Me.Panel7.Controls.Add(Me.Label34)
        Me.Panel7.Controls.Add(Me.lbSolretorDtValidade)
        Me.Panel7.Controls.Add(Me.lbSolretorStockActualSSCC)
        Me.Panel7.Controls.Add(Me.lbSolretorDataProducao)
        Me.Panel7.Controls.Add(Me.Label23)
        Me.Panel7.Controls.Add(Me.Label38)
        Me.Panel7.Controls.Add(Me.lbSolretorStockActual)
        Me.Panel7.Controls.Add(Me.lbSSCCAtual)
        Me.Panel7.Controls.Add(Me.Label25)
        Me.Panel7.Location = New System.Drawing.Point(3, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(166, 453)
        Me.Panel7.TabIndex = 21
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label40.Location = New System.Drawing.Point(22, 207)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(123, 23)
        Me.Label40.TabIndex = 18
        Me.Label40.Text = "Data Produção:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(26, 22)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(115, 19)
        Me.Label34.TabIndex = 14
        Me.Label34.Text = "SSCC Atual"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbSolretorDtValidade
        '
        Me.lbSolretorDtValidade.BackColor = System.Drawing.Color.Transparent
        Me.lbSolretorDtValidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSolretorDtValidade.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lbSolretorDtValidade.Location = New System.Drawing.Point(22, 300)
        Me.lbSolretorDtValidade.Name = "lbSolretorDtValidade"
        Me.lbSolretorDtValidade.Size = New System.Drawing.Size(123, 23)
        Me.lbSolretorDtValidade.TabIndex = 19
        Me.lbSolretorDtValidade.Text = "12-12-12"
        Me.lbSolretorDtValidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSolretorStockActualSSCC
        '
        Me.lbSolretorStockActualSSCC.BackColor = System.Drawing.Color.FloralWhite
        Me.lbSolretorStockActualSSCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSolretorStockActualSSCC.Location = New System.Drawing.Point(18, 123)
        Me.lbSolretorStockActualSSCC.Name = "lbSolretorStockActualSSCC"
        Me.lbSolretorStockActualSSCC.Size = New System.Drawing.Size(49, 17)
        Me.lbSolretorStockActualSSCC.TabIndex = 11
        Me.lbSolretorStockActualSSCC.Text = "0"
        Me.lbSolretorStockActualSSCC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbSolretorDataProducao
        '
        Me.lbSolretorDataProducao.BackColor = System.Drawing.Color.Transparent
        Me.lbSolretorDataProducao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSolretorDataProducao.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lbSolretorDataProducao.Location = New System.Drawing.Point(22, 238)
        Me.lbSolretorDataProducao.Name = "lbSolretorDataProducao"
        Me.lbSolretorDataProducao.Size = New System.Drawing.Size(123, 23)
        Me.lbSolretorDataProducao.TabIndex = 17
        Me.lbSolretorDataProducao.Text = "12-12-13"
        Me.lbSolretorDataProducao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FloralWhite
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(73, 123)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(26, 17)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "de"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label38.Location = New System.Drawing.Point(22, 269)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(123, 23)
        Me.Label38.TabIndex = 20
        Me.Label38.Text = "Data Validade:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSolretorStockActual
        '
        Me.lbSolretorStockActual.BackColor = System.Drawing.Color.FloralWhite
        Me.lbSolretorStockActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSolretorStockActual.Location = New System.Drawing.Point(107, 123)
        Me.lbSolretorStockActual.Name = "lbSolretorStockActual"
        Me.lbSolretorStockActual.Size = New System.Drawing.Size(41, 17)
        Me.lbSolretorStockActual.TabIndex = 9
        Me.lbSolretorStockActual.Text = "0"
        Me.lbSolretorStockActual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbSSCCAtual
        '
        Me.lbSSCCAtual.BackColor = System.Drawing.Color.Transparent
        Me.lbSSCCAtual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSSCCAtual.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lbSSCCAtual.Location = New System.Drawing.Point(3, 47)
        Me.lbSSCCAtual.Name = "lbSSCCAtual"
        Me.lbSSCCAtual.Size = New System.Drawing.Size(159, 19)
        Me.lbSSCCAtual.TabIndex = 8
        Me.lbSSCCAtual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(19, 98)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(129, 21)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "Stock Actual SSCC"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.Color.Silver
        Me.Panel6.Controls.Add(Me.FlowLayoutPanelSSCC)
        Me.Panel6.Controls.Add(Me.tbContagem)
        Me.Panel6.Controls.Add(Me.Label21)
        Me.Panel6.Controls.Add(Me.btAcertosBeTrace)
        Me.Panel6.Controls.Add(Me.gbAcertosBeTrace)
        Me.Panel6.Controls.Add(Me.Label30)
        Me.Panel6.Controls.Add(Me.cbMotivoAcerto)
        Me.Panel6.Controls.Add(Me.btAcertosERP)
        Me.Panel6.Controls.Add(Me.gbAcertosPrimavera)
        Me.Panel6.Location = New System.Drawing.Point(171, 1)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(728, 452)
        Me.Panel6.TabIndex = 13
        '
        'FlowLayoutPanelSSCC
        '
        Me.FlowLayoutPanelSSCC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanelSSCC.AutoScroll = True
        Me.FlowLayoutPanelSSCC.BackColor = System.Drawing.Color.Beige
        Me.FlowLayoutPanelSSCC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FlowLayoutPanelSSCC.Location = New System.Drawing.Point(338, 74)
        Me.FlowLayoutPanelSSCC.Name = "FlowLayoutPanelSSCC"
        Me.FlowLayoutPanelSSCC.Size = New System.Drawing.Size(369, 368)
        Me.FlowLayoutPanelSSCC.TabIndex = 19
        '
        'tbContagem
        '
        Me.tbContagem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbContagem.Enabled = False
        Me.tbContagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbContagem.Location = New System.Drawing.Point(348, 35)
        Me.tbContagem.Name = "tbContagem"
        Me.tbContagem.Size = New System.Drawing.Size(171, 22)
        Me.tbContagem.TabIndex = 18
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(348, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(175, 22)
        Me.Label21.TabIndex = 17
        Me.Label21.Text = "Contagem Stock"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btAcertosBeTrace
        '
        Me.btAcertosBeTrace.BackColor = System.Drawing.Color.YellowGreen
        Me.btAcertosBeTrace.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAcertosBeTrace.Location = New System.Drawing.Point(25, 132)
        Me.btAcertosBeTrace.Name = "btAcertosBeTrace"
        Me.btAcertosBeTrace.Size = New System.Drawing.Size(178, 48)
        Me.btAcertosBeTrace.TabIndex = 16
        Me.btAcertosBeTrace.Text = "Acertos Be-Trace"
        Me.btAcertosBeTrace.UseVisualStyleBackColor = False
        '
        'gbAcertosBeTrace
        '
        Me.gbAcertosBeTrace.Controls.Add(Me.lbDifBTrace)
        Me.gbAcertosBeTrace.Controls.Add(Me.lbExistenteBTrace)
        Me.gbAcertosBeTrace.Controls.Add(Me.Label32)
        Me.gbAcertosBeTrace.Controls.Add(Me.Label31)
        Me.gbAcertosBeTrace.Controls.Add(Me.tbQtdBTrace)
        Me.gbAcertosBeTrace.Controls.Add(Me.Label33)
        Me.gbAcertosBeTrace.ForeColor = System.Drawing.Color.Black
        Me.gbAcertosBeTrace.Location = New System.Drawing.Point(25, 206)
        Me.gbAcertosBeTrace.Name = "gbAcertosBeTrace"
        Me.gbAcertosBeTrace.Size = New System.Drawing.Size(286, 127)
        Me.gbAcertosBeTrace.TabIndex = 15
        Me.gbAcertosBeTrace.TabStop = False
        Me.gbAcertosBeTrace.Text = "Acertos Be-Trace"
        Me.gbAcertosBeTrace.Visible = False
        '
        'lbDifBTrace
        '
        Me.lbDifBTrace.BackColor = System.Drawing.Color.Transparent
        Me.lbDifBTrace.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDifBTrace.Location = New System.Drawing.Point(136, 90)
        Me.lbDifBTrace.Name = "lbDifBTrace"
        Me.lbDifBTrace.Size = New System.Drawing.Size(88, 21)
        Me.lbDifBTrace.TabIndex = 12
        Me.lbDifBTrace.Text = "00"
        Me.lbDifBTrace.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbExistenteBTrace
        '
        Me.lbExistenteBTrace.BackColor = System.Drawing.Color.Transparent
        Me.lbExistenteBTrace.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbExistenteBTrace.Location = New System.Drawing.Point(136, 16)
        Me.lbExistenteBTrace.Name = "lbExistenteBTrace"
        Me.lbExistenteBTrace.Size = New System.Drawing.Size(88, 21)
        Me.lbExistenteBTrace.TabIndex = 11
        Me.lbExistenteBTrace.Text = "00"
        Me.lbExistenteBTrace.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(17, 90)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(113, 21)
        Me.Label32.TabIndex = 10
        Me.Label32.Text = "Dif. Quantidade:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(17, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(88, 21)
        Me.Label31.TabIndex = 9
        Me.Label31.Text = "Existente:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbQtdBTrace
        '
        Me.tbQtdBTrace.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbQtdBTrace.Location = New System.Drawing.Point(139, 53)
        Me.tbQtdBTrace.Name = "tbQtdBTrace"
        Me.tbQtdBTrace.Size = New System.Drawing.Size(120, 21)
        Me.tbQtdBTrace.TabIndex = 8
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(17, 53)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(88, 21)
        Me.Label33.TabIndex = 7
        Me.Label33.Text = "Quantidade:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(28, 9)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(201, 22)
        Me.Label30.TabIndex = 14
        Me.Label30.Text = "Motivo de Acerto de Stock"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbMotivoAcerto
        '
        Me.cbMotivoAcerto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMotivoAcerto.FormattingEnabled = True
        Me.cbMotivoAcerto.Items.AddRange(New Object() {"Acerto de Contagem Fisica", "Anomalia entre Sistemas"})
        Me.cbMotivoAcerto.Location = New System.Drawing.Point(25, 33)
        Me.cbMotivoAcerto.Name = "cbMotivoAcerto"
        Me.cbMotivoAcerto.Size = New System.Drawing.Size(267, 24)
        Me.cbMotivoAcerto.TabIndex = 12
        '
        'btAcertosERP
        '
        Me.btAcertosERP.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btAcertosERP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btAcertosERP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAcertosERP.Location = New System.Drawing.Point(25, 74)
        Me.btAcertosERP.Name = "btAcertosERP"
        Me.btAcertosERP.Size = New System.Drawing.Size(179, 48)
        Me.btAcertosERP.TabIndex = 15
        Me.btAcertosERP.Text = "Acertos Stock Primavera"
        Me.btAcertosERP.UseVisualStyleBackColor = False
        '
        'gbAcertosPrimavera
        '
        Me.gbAcertosPrimavera.Controls.Add(Me.lbDifERP)
        Me.gbAcertosPrimavera.Controls.Add(Me.lbExistenteERP)
        Me.gbAcertosPrimavera.Controls.Add(Me.Label42)
        Me.gbAcertosPrimavera.Controls.Add(Me.Label43)
        Me.gbAcertosPrimavera.Controls.Add(Me.tbQtdERP)
        Me.gbAcertosPrimavera.Controls.Add(Me.Label44)
        Me.gbAcertosPrimavera.ForeColor = System.Drawing.Color.Black
        Me.gbAcertosPrimavera.Location = New System.Drawing.Point(261, 74)
        Me.gbAcertosPrimavera.Name = "gbAcertosPrimavera"
        Me.gbAcertosPrimavera.Size = New System.Drawing.Size(286, 127)
        Me.gbAcertosPrimavera.TabIndex = 16
        Me.gbAcertosPrimavera.TabStop = False
        Me.gbAcertosPrimavera.Text = "Acertos Primavera"
        Me.gbAcertosPrimavera.Visible = False
        '
        'lbDifERP
        '
        Me.lbDifERP.BackColor = System.Drawing.Color.Transparent
        Me.lbDifERP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDifERP.Location = New System.Drawing.Point(137, 93)
        Me.lbDifERP.Name = "lbDifERP"
        Me.lbDifERP.Size = New System.Drawing.Size(88, 21)
        Me.lbDifERP.TabIndex = 12
        Me.lbDifERP.Text = "00"
        Me.lbDifERP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbExistenteERP
        '
        Me.lbExistenteERP.BackColor = System.Drawing.Color.Transparent
        Me.lbExistenteERP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbExistenteERP.Location = New System.Drawing.Point(137, 19)
        Me.lbExistenteERP.Name = "lbExistenteERP"
        Me.lbExistenteERP.Size = New System.Drawing.Size(88, 21)
        Me.lbExistenteERP.TabIndex = 11
        Me.lbExistenteERP.Text = "00"
        Me.lbExistenteERP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(18, 93)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(113, 21)
        Me.Label42.TabIndex = 10
        Me.Label42.Text = "Dif. Quantidade:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(18, 19)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(88, 21)
        Me.Label43.TabIndex = 9
        Me.Label43.Text = "Existente:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbQtdERP
        '
        Me.tbQtdERP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbQtdERP.Location = New System.Drawing.Point(140, 56)
        Me.tbQtdERP.Name = "tbQtdERP"
        Me.tbQtdERP.Size = New System.Drawing.Size(120, 21)
        Me.tbQtdERP.TabIndex = 8
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(18, 56)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(88, 21)
        Me.Label44.TabIndex = 7
        Me.Label44.Text = "Quantidade:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPageConsultaSSCC
        '
        Me.TabPageConsultaSSCC.BackColor = System.Drawing.Color.Silver
        Me.TabPageConsultaSSCC.Controls.Add(Me.PanelSolretorEtiqueta)
        Me.TabPageConsultaSSCC.Controls.Add(Me.Label4)
        Me.TabPageConsultaSSCC.Controls.Add(Me.Panel2)
        Me.TabPageConsultaSSCC.Controls.Add(Me.Panel3)
        Me.TabPageConsultaSSCC.Controls.Add(Me.TextBoxSolretorSSCCConsulta)
        Me.TabPageConsultaSSCC.Controls.Add(Me.Label2)
        Me.TabPageConsultaSSCC.Location = New System.Drawing.Point(4, 56)
        Me.TabPageConsultaSSCC.Name = "TabPageConsultaSSCC"
        Me.TabPageConsultaSSCC.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageConsultaSSCC.Size = New System.Drawing.Size(899, 456)
        Me.TabPageConsultaSSCC.TabIndex = 0
        Me.TabPageConsultaSSCC.Text = "SSCC"
        Me.TabPageConsultaSSCC.UseVisualStyleBackColor = True
        '
        'PanelSolretorEtiqueta
        '
        Me.PanelSolretorEtiqueta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSolretorEtiqueta.Controls.Add(Me.GroupBox1)
        Me.PanelSolretorEtiqueta.Controls.Add(Me.GroupBox2)
        Me.PanelSolretorEtiqueta.Controls.Add(Me.GroupBox3)
        Me.PanelSolretorEtiqueta.Controls.Add(Me.GroupBox4)
        Me.PanelSolretorEtiqueta.Location = New System.Drawing.Point(508, 56)
        Me.PanelSolretorEtiqueta.Name = "PanelSolretorEtiqueta"
        Me.PanelSolretorEtiqueta.Size = New System.Drawing.Size(387, 395)
        Me.PanelSolretorEtiqueta.TabIndex = 13
        Me.PanelSolretorEtiqueta.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.LabelSolretorEstado)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorEtiNomeEmpresa)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorArmazem)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorDataSSCC)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(374, 49)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'LabelSolretorEstado
        '
        Me.LabelSolretorEstado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSolretorEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorEstado.Location = New System.Drawing.Point(328, 8)
        Me.LabelSolretorEstado.Name = "LabelSolretorEstado"
        Me.LabelSolretorEstado.Size = New System.Drawing.Size(37, 37)
        Me.LabelSolretorEstado.TabIndex = 1
        Me.LabelSolretorEstado.Text = "A"
        Me.LabelSolretorEstado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelSolretorEtiNomeEmpresa
        '
        Me.LabelSolretorEtiNomeEmpresa.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorEtiNomeEmpresa.Location = New System.Drawing.Point(8, 9)
        Me.LabelSolretorEtiNomeEmpresa.Name = "LabelSolretorEtiNomeEmpresa"
        Me.LabelSolretorEtiNomeEmpresa.Size = New System.Drawing.Size(221, 37)
        Me.LabelSolretorEtiNomeEmpresa.TabIndex = 0
        Me.LabelSolretorEtiNomeEmpresa.Text = "Demonstrativo"
        Me.LabelSolretorEtiNomeEmpresa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelSolretorArmazem
        '
        Me.LabelSolretorArmazem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorArmazem.Location = New System.Drawing.Point(221, 15)
        Me.LabelSolretorArmazem.Name = "LabelSolretorArmazem"
        Me.LabelSolretorArmazem.Size = New System.Drawing.Size(104, 13)
        Me.LabelSolretorArmazem.TabIndex = 1
        Me.LabelSolretorArmazem.Text = "-Arm-"
        Me.LabelSolretorArmazem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelSolretorDataSSCC
        '
        Me.LabelSolretorDataSSCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorDataSSCC.Location = New System.Drawing.Point(261, 31)
        Me.LabelSolretorDataSSCC.Name = "LabelSolretorDataSSCC"
        Me.LabelSolretorDataSSCC.Size = New System.Drawing.Size(63, 13)
        Me.LabelSolretorDataSSCC.TabIndex = 1
        Me.LabelSolretorDataSSCC.Text = "15-06-2007"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.LabelSSCC)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorCodArtigo)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorQtd)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorLote)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorRequezição)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorEncomenda)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorDataValidade)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorGTIN)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorSSCC)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 52)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(374, 151)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 91)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 16)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "LOTE"
        '
        'LabelSSCC
        '
        Me.LabelSSCC.AutoSize = True
        Me.LabelSSCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSSCC.Location = New System.Drawing.Point(9, 10)
        Me.LabelSSCC.Name = "LabelSSCC"
        Me.LabelSSCC.Size = New System.Drawing.Size(48, 16)
        Me.LabelSSCC.TabIndex = 1
        Me.LabelSSCC.Text = "SSCC"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(183, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 16)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "GTIN"
        '
        'LabelSolretorCodArtigo
        '
        Me.LabelSolretorCodArtigo.AutoSize = True
        Me.LabelSolretorCodArtigo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorCodArtigo.Location = New System.Drawing.Point(199, 66)
        Me.LabelSolretorCodArtigo.Name = "LabelSolretorCodArtigo"
        Me.LabelSolretorCodArtigo.Size = New System.Drawing.Size(12, 18)
        Me.LabelSolretorCodArtigo.TabIndex = 1
        Me.LabelSolretorCodArtigo.Text = " "
        '
        'LabelSolretorQtd
        '
        Me.LabelSolretorQtd.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorQtd.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorQtd.Location = New System.Drawing.Point(197, 108)
        Me.LabelSolretorQtd.Name = "LabelSolretorQtd"
        Me.LabelSolretorQtd.Size = New System.Drawing.Size(121, 29)
        Me.LabelSolretorQtd.TabIndex = 1
        Me.LabelSolretorQtd.Text = " "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(182, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "QUANTIDADE"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 16)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Data Validade"
        '
        'LabelSolretorLote
        '
        Me.LabelSolretorLote.AutoSize = True
        Me.LabelSolretorLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorLote.Location = New System.Drawing.Point(21, 108)
        Me.LabelSolretorLote.Name = "LabelSolretorLote"
        Me.LabelSolretorLote.Size = New System.Drawing.Size(19, 29)
        Me.LabelSolretorLote.TabIndex = 1
        Me.LabelSolretorLote.Text = " "
        '
        'LabelSolretorRequezição
        '
        Me.LabelSolretorRequezição.AutoSize = True
        Me.LabelSolretorRequezição.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorRequezição.Location = New System.Drawing.Point(147, 108)
        Me.LabelSolretorRequezição.Name = "LabelSolretorRequezição"
        Me.LabelSolretorRequezição.Size = New System.Drawing.Size(26, 37)
        Me.LabelSolretorRequezição.TabIndex = 1
        Me.LabelSolretorRequezição.Text = " "
        Me.LabelSolretorRequezição.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(183, 50)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(103, 16)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Código Artigo"
        '
        'LabelSolretorEncomenda
        '
        Me.LabelSolretorEncomenda.AutoSize = True
        Me.LabelSolretorEncomenda.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorEncomenda.Location = New System.Drawing.Point(147, 108)
        Me.LabelSolretorEncomenda.Name = "LabelSolretorEncomenda"
        Me.LabelSolretorEncomenda.Size = New System.Drawing.Size(28, 41)
        Me.LabelSolretorEncomenda.TabIndex = 1
        Me.LabelSolretorEncomenda.Text = " "
        Me.LabelSolretorEncomenda.Visible = False
        '
        'LabelSolretorDataValidade
        '
        Me.LabelSolretorDataValidade.AutoSize = True
        Me.LabelSolretorDataValidade.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorDataValidade.Location = New System.Drawing.Point(21, 66)
        Me.LabelSolretorDataValidade.Name = "LabelSolretorDataValidade"
        Me.LabelSolretorDataValidade.Size = New System.Drawing.Size(12, 18)
        Me.LabelSolretorDataValidade.TabIndex = 1
        Me.LabelSolretorDataValidade.Text = " "
        '
        'LabelSolretorGTIN
        '
        Me.LabelSolretorGTIN.AutoSize = True
        Me.LabelSolretorGTIN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorGTIN.Location = New System.Drawing.Point(200, 26)
        Me.LabelSolretorGTIN.Name = "LabelSolretorGTIN"
        Me.LabelSolretorGTIN.Size = New System.Drawing.Size(10, 14)
        Me.LabelSolretorGTIN.TabIndex = 1
        Me.LabelSolretorGTIN.Text = " "
        '
        'LabelSolretorSSCC
        '
        Me.LabelSolretorSSCC.AutoSize = True
        Me.LabelSolretorSSCC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorSSCC.Location = New System.Drawing.Point(22, 26)
        Me.LabelSolretorSSCC.Name = "LabelSolretorSSCC"
        Me.LabelSolretorSSCC.Size = New System.Drawing.Size(10, 14)
        Me.LabelSolretorSSCC.TabIndex = 1
        Me.LabelSolretorSSCC.Text = " "
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.LabelSolretorSSCCOld)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.LabelSolretorDescritivo)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 204)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(374, 60)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        '
        'LabelSolretorSSCCOld
        '
        Me.LabelSolretorSSCCOld.AutoSize = True
        Me.LabelSolretorSSCCOld.Location = New System.Drawing.Point(200, 9)
        Me.LabelSolretorSSCCOld.Name = "LabelSolretorSSCCOld"
        Me.LabelSolretorSSCCOld.Size = New System.Drawing.Size(0, 13)
        Me.LabelSolretorSSCCOld.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(9, 9)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(99, 16)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "DESCRITIVO"
        '
        'LabelSolretorDescritivo
        '
        Me.LabelSolretorDescritivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorDescritivo.Location = New System.Drawing.Point(22, 24)
        Me.LabelSolretorDescritivo.Name = "LabelSolretorDescritivo"
        Me.LabelSolretorDescritivo.Size = New System.Drawing.Size(317, 34)
        Me.LabelSolretorDescritivo.TabIndex = 1
        Me.LabelSolretorDescritivo.Text = " "
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.LabelSolretorEliminado)
        Me.GroupBox4.Controls.Add(Me.LabelSolretorCodBarSSCC)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 265)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(374, 108)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        '
        'LabelSolretorEliminado
        '
        Me.LabelSolretorEliminado.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorEliminado.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorEliminado.Location = New System.Drawing.Point(2, 11)
        Me.LabelSolretorEliminado.Name = "LabelSolretorEliminado"
        Me.LabelSolretorEliminado.Size = New System.Drawing.Size(381, 53)
        Me.LabelSolretorEliminado.TabIndex = 7
        Me.LabelSolretorEliminado.Text = "ELIMINADO"
        Me.LabelSolretorEliminado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSolretorCodBarSSCC
        '
        Me.LabelSolretorCodBarSSCC.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorCodBarSSCC.Location = New System.Drawing.Point(6, 62)
        Me.LabelSolretorCodBarSSCC.Name = "LabelSolretorCodBarSSCC"
        Me.LabelSolretorCodBarSSCC.Size = New System.Drawing.Size(371, 33)
        Me.LabelSolretorCodBarSSCC.TabIndex = 1
        Me.LabelSolretorCodBarSSCC.Text = " "
        Me.LabelSolretorCodBarSSCC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(255, 40)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Consulta de SSCC"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.LabelRetirar)
        Me.Panel2.Controls.Add(Me.ButtonRetiraCancel)
        Me.Panel2.Controls.Add(Me.ButtonRetiraOK)
        Me.Panel2.Controls.Add(Me.TextBoxQtdRetirar)
        Me.Panel2.Location = New System.Drawing.Point(6, 84)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(449, 89)
        Me.Panel2.TabIndex = 11
        '
        'LabelRetirar
        '
        Me.LabelRetirar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRetirar.Location = New System.Drawing.Point(7, 22)
        Me.LabelRetirar.Name = "LabelRetirar"
        Me.LabelRetirar.Size = New System.Drawing.Size(128, 32)
        Me.LabelRetirar.TabIndex = 4
        Me.LabelRetirar.Text = "Quantidade a Retirar para NOVO SSCC"
        Me.LabelRetirar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelRetirar.Visible = False
        '
        'ButtonRetiraCancel
        '
        Me.ButtonRetiraCancel.BackColor = System.Drawing.Color.Transparent
        Me.ButtonRetiraCancel.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.ButtonRetiraCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonRetiraCancel.Image = CType(resources.GetObject("ButtonRetiraCancel.Image"), System.Drawing.Image)
        Me.ButtonRetiraCancel.Location = New System.Drawing.Point(364, 6)
        Me.ButtonRetiraCancel.Name = "ButtonRetiraCancel"
        Me.ButtonRetiraCancel.Size = New System.Drawing.Size(78, 55)
        Me.ButtonRetiraCancel.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.ButtonRetiraCancel, "Cancela")
        Me.ButtonRetiraCancel.UseVisualStyleBackColor = False
        Me.ButtonRetiraCancel.Visible = False
        '
        'ButtonRetiraOK
        '
        Me.ButtonRetiraOK.BackColor = System.Drawing.Color.Transparent
        Me.ButtonRetiraOK.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.ButtonRetiraOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonRetiraOK.Image = CType(resources.GetObject("ButtonRetiraOK.Image"), System.Drawing.Image)
        Me.ButtonRetiraOK.Location = New System.Drawing.Point(289, 8)
        Me.ButtonRetiraOK.Name = "ButtonRetiraOK"
        Me.ButtonRetiraOK.Size = New System.Drawing.Size(78, 55)
        Me.ButtonRetiraOK.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.ButtonRetiraOK, "Confirma e Grava")
        Me.ButtonRetiraOK.UseVisualStyleBackColor = False
        Me.ButtonRetiraOK.Visible = False
        '
        'TextBoxQtdRetirar
        '
        Me.TextBoxQtdRetirar.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxQtdRetirar.Location = New System.Drawing.Point(141, 24)
        Me.TextBoxQtdRetirar.Name = "TextBoxQtdRetirar"
        Me.TextBoxQtdRetirar.Size = New System.Drawing.Size(127, 31)
        Me.TextBoxQtdRetirar.TabIndex = 1
        Me.TextBoxQtdRetirar.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel3.Location = New System.Drawing.Point(6, 255)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(300, 195)
        Me.Panel3.TabIndex = 10
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.Controls.Add(Me.Button11, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.btRetirarQtdSSCC, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ButtonReimprimir, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Button13, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Button14, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.button, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Button18, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Button6, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Button7, 2, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(300, 195)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'Button11
        '
        Me.Button11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button11.Enabled = False
        Me.Button11.Location = New System.Drawing.Point(3, 133)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(94, 59)
        Me.Button11.TabIndex = 1
        Me.Button11.UseVisualStyleBackColor = True
        '
        'btRetirarQtdSSCC
        '
        Me.btRetirarQtdSSCC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btRetirarQtdSSCC.Image = CType(resources.GetObject("btRetirarQtdSSCC.Image"), System.Drawing.Image)
        Me.btRetirarQtdSSCC.Location = New System.Drawing.Point(203, 3)
        Me.btRetirarQtdSSCC.Name = "btRetirarQtdSSCC"
        Me.btRetirarQtdSSCC.Size = New System.Drawing.Size(94, 59)
        Me.btRetirarQtdSSCC.TabIndex = 0
        Me.btRetirarQtdSSCC.UseVisualStyleBackColor = True
        '
        'ButtonReimprimir
        '
        Me.ButtonReimprimir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonReimprimir.Image = CType(resources.GetObject("ButtonReimprimir.Image"), System.Drawing.Image)
        Me.ButtonReimprimir.Location = New System.Drawing.Point(3, 3)
        Me.ButtonReimprimir.Name = "ButtonReimprimir"
        Me.ButtonReimprimir.Size = New System.Drawing.Size(94, 59)
        Me.ButtonReimprimir.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.ButtonReimprimir, "Imprime Etiqueta")
        Me.ButtonReimprimir.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button13.Enabled = False
        Me.Button13.Location = New System.Drawing.Point(3, 68)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(94, 59)
        Me.Button13.TabIndex = 0
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button14.Enabled = False
        Me.Button14.Location = New System.Drawing.Point(103, 68)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(94, 59)
        Me.Button14.TabIndex = 0
        Me.Button14.UseVisualStyleBackColor = True
        '
        'button
        '
        Me.button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.button.Location = New System.Drawing.Point(203, 133)
        Me.button.Name = "button"
        Me.button.Size = New System.Drawing.Size(94, 59)
        Me.button.TabIndex = 0
        Me.button.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button18.Enabled = False
        Me.Button18.Location = New System.Drawing.Point(103, 133)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(94, 59)
        Me.Button18.TabIndex = 0
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Image = My.Resources.Resources.Delete
        Me.Button6.Location = New System.Drawing.Point(103, 3)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(94, 59)
        Me.Button6.TabIndex = 2
        Me.Button6.Text = "Elimina SSCC"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(203, 68)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(94, 59)
        Me.Button7.TabIndex = 3
        Me.Button7.UseVisualStyleBackColor = True
        '
        'TextBoxSolretorSSCCConsulta
        '
        Me.TextBoxSolretorSSCCConsulta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorSSCCConsulta.Location = New System.Drawing.Point(71, 12)
        Me.TextBoxSolretorSSCCConsulta.Name = "TextBoxSolretorSSCCConsulta"
        Me.TextBoxSolretorSSCCConsulta.Size = New System.Drawing.Size(235, 26)
        Me.TextBoxSolretorSSCCConsulta.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 20)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "SSCC"
        '
        'TabPageStock
        '
        Me.TabPageStock.BackColor = System.Drawing.Color.Silver
        Me.TabPageStock.Controls.Add(Me.PanelSolretorCorrecao)
        Me.TabPageStock.Controls.Add(Me.ButtonEliminaDesperdicio)
        Me.TabPageStock.Controls.Add(Me.TextBoxSolretorCodArtigo)
        Me.TabPageStock.Controls.Add(Me.Button8)
        Me.TabPageStock.Controls.Add(Me.LabelSolretorStockActualSSCC)
        Me.TabPageStock.Controls.Add(Me.Label84)
        Me.TabPageStock.Controls.Add(Me.LabelSolretorStockActual)
        Me.TabPageStock.Controls.Add(Me.LabelSolretorArtigoCodigo)
        Me.TabPageStock.Controls.Add(Me.LabelSolretorDtValidade)
        Me.TabPageStock.Controls.Add(Me.Label81)
        Me.TabPageStock.Controls.Add(Me.LabelSolretorDataProducao)
        Me.TabPageStock.Controls.Add(Me.Label85)
        Me.TabPageStock.Controls.Add(Me.LabelSolretorSsccActual)
        Me.TabPageStock.Controls.Add(Me.LabelSolretorArtigoLote)
        Me.TabPageStock.Controls.Add(Me.Label74)
        Me.TabPageStock.Controls.Add(Me.ButtonSolretorEliminarSSCC)
        Me.TabPageStock.Controls.Add(Me.FlowLayoutPanelSolretorSSCCEmStock)
        Me.TabPageStock.Controls.Add(Me.Label97)
        Me.TabPageStock.Controls.Add(Me.Label14)
        Me.TabPageStock.Controls.Add(Me.TextBoxSolretorEAN)
        Me.TabPageStock.Location = New System.Drawing.Point(4, 56)
        Me.TabPageStock.Name = "TabPageStock"
        Me.TabPageStock.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageStock.Size = New System.Drawing.Size(899, 456)
        Me.TabPageStock.TabIndex = 2
        Me.TabPageStock.Text = "Consulta SSCC"
        Me.TabPageStock.UseVisualStyleBackColor = True
        '
        'PanelSolretorCorrecao
        '
        Me.PanelSolretorCorrecao.BackColor = System.Drawing.Color.PeachPuff
        Me.PanelSolretorCorrecao.Controls.Add(Me.Label99)
        Me.PanelSolretorCorrecao.Controls.Add(Me.btFecharPainelCorrecao)
        Me.PanelSolretorCorrecao.Controls.Add(Me.cbMotivoAcertoStock)
        Me.PanelSolretorCorrecao.Controls.Add(Me.LabelSolretor2DescAcerto)
        Me.PanelSolretorCorrecao.Controls.Add(Me.TextBox1)
        Me.PanelSolretorCorrecao.Controls.Add(Me.ButtonSolretorGravaCorrecao)
        Me.PanelSolretorCorrecao.Controls.Add(Me.TextBoxSolretorQtdCorrecta)
        Me.PanelSolretorCorrecao.Controls.Add(Me.Label92)
        Me.PanelSolretorCorrecao.Controls.Add(Me.Label86)
        Me.PanelSolretorCorrecao.Location = New System.Drawing.Point(173, 96)
        Me.PanelSolretorCorrecao.Name = "PanelSolretorCorrecao"
        Me.PanelSolretorCorrecao.Size = New System.Drawing.Size(480, 174)
        Me.PanelSolretorCorrecao.TabIndex = 9
        Me.PanelSolretorCorrecao.Visible = False
        '
        'Label99
        '
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(146, 26)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(280, 22)
        Me.Label99.TabIndex = 14
        Me.Label99.Text = "Motivo de Acerto de Stock"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btFecharPainelCorrecao
        '
        Me.btFecharPainelCorrecao.BackColor = System.Drawing.Color.Transparent
        Me.btFecharPainelCorrecao.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btFecharPainelCorrecao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btFecharPainelCorrecao.Image = CType(resources.GetObject("btFecharPainelCorrecao.Image"), System.Drawing.Image)
        Me.btFecharPainelCorrecao.Location = New System.Drawing.Point(282, 83)
        Me.btFecharPainelCorrecao.Name = "btFecharPainelCorrecao"
        Me.btFecharPainelCorrecao.Size = New System.Drawing.Size(78, 55)
        Me.btFecharPainelCorrecao.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.btFecharPainelCorrecao, "Grava Correção")
        Me.btFecharPainelCorrecao.UseVisualStyleBackColor = False
        '
        'cbMotivoAcertoStock
        '
        Me.cbMotivoAcertoStock.FormattingEnabled = True
        Me.cbMotivoAcertoStock.Location = New System.Drawing.Point(146, 51)
        Me.cbMotivoAcertoStock.Name = "cbMotivoAcertoStock"
        Me.cbMotivoAcertoStock.Size = New System.Drawing.Size(299, 21)
        Me.cbMotivoAcertoStock.TabIndex = 12
        '
        'LabelSolretor2DescAcerto
        '
        Me.LabelSolretor2DescAcerto.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretor2DescAcerto.Location = New System.Drawing.Point(9, 23)
        Me.LabelSolretor2DescAcerto.Name = "LabelSolretor2DescAcerto"
        Me.LabelSolretor2DescAcerto.Size = New System.Drawing.Size(119, 22)
        Me.LabelSolretor2DescAcerto.TabIndex = 11
        Me.LabelSolretor2DescAcerto.Text = "Acerto"
        Me.LabelSolretor2DescAcerto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(131, 117)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(72, 21)
        Me.TextBox1.TabIndex = 10
        '
        'ButtonSolretorGravaCorrecao
        '
        Me.ButtonSolretorGravaCorrecao.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSolretorGravaCorrecao.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.ButtonSolretorGravaCorrecao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSolretorGravaCorrecao.Image = CType(resources.GetObject("ButtonSolretorGravaCorrecao.Image"), System.Drawing.Image)
        Me.ButtonSolretorGravaCorrecao.Location = New System.Drawing.Point(366, 83)
        Me.ButtonSolretorGravaCorrecao.Name = "ButtonSolretorGravaCorrecao"
        Me.ButtonSolretorGravaCorrecao.Size = New System.Drawing.Size(78, 55)
        Me.ButtonSolretorGravaCorrecao.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.ButtonSolretorGravaCorrecao, "Grava Correção")
        Me.ButtonSolretorGravaCorrecao.UseVisualStyleBackColor = False
        '
        'TextBoxSolretorQtdCorrecta
        '
        Me.TextBoxSolretorQtdCorrecta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorQtdCorrecta.Location = New System.Drawing.Point(131, 87)
        Me.TextBoxSolretorQtdCorrecta.Name = "TextBoxSolretorQtdCorrecta"
        Me.TextBoxSolretorQtdCorrecta.Size = New System.Drawing.Size(72, 21)
        Me.TextBoxSolretorQtdCorrecta.TabIndex = 8
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(36, 117)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(111, 21)
        Me.Label92.TabIndex = 7
        Me.Label92.Text = "Qtd Retirada"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(33, 87)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(75, 21)
        Me.Label86.TabIndex = 7
        Me.Label86.Text = "Qtd SSCC"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonEliminaDesperdicio
        '
        Me.ButtonEliminaDesperdicio.BackColor = System.Drawing.Color.PaleTurquoise
        Me.ButtonEliminaDesperdicio.Location = New System.Drawing.Point(7, 138)
        Me.ButtonEliminaDesperdicio.Name = "ButtonEliminaDesperdicio"
        Me.ButtonEliminaDesperdicio.Size = New System.Drawing.Size(157, 48)
        Me.ButtonEliminaDesperdicio.TabIndex = 12
        Me.ButtonEliminaDesperdicio.Text = "Elimina Desperdicio"
        Me.ButtonEliminaDesperdicio.UseVisualStyleBackColor = False
        Me.ButtonEliminaDesperdicio.Visible = False
        '
        'TextBoxSolretorCodArtigo
        '
        Me.TextBoxSolretorCodArtigo.Location = New System.Drawing.Point(54, 212)
        Me.TextBoxSolretorCodArtigo.Name = "TextBoxSolretorCodArtigo"
        Me.TextBoxSolretorCodArtigo.Size = New System.Drawing.Size(104, 20)
        Me.TextBoxSolretorCodArtigo.TabIndex = 11
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.LightGreen
        Me.Button8.Enabled = False
        Me.Button8.Location = New System.Drawing.Point(6, 259)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(158, 10)
        Me.Button8.TabIndex = 10
        Me.Button8.Text = "Insere Em Balanço"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'LabelSolretorStockActualSSCC
        '
        Me.LabelSolretorStockActualSSCC.BackColor = System.Drawing.Color.FloralWhite
        Me.LabelSolretorStockActualSSCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorStockActualSSCC.Location = New System.Drawing.Point(5, 64)
        Me.LabelSolretorStockActualSSCC.Name = "LabelSolretorStockActualSSCC"
        Me.LabelSolretorStockActualSSCC.Size = New System.Drawing.Size(69, 17)
        Me.LabelSolretorStockActualSSCC.TabIndex = 7
        Me.LabelSolretorStockActualSSCC.Text = "0"
        Me.LabelSolretorStockActualSSCC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.FloralWhite
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(69, 64)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(30, 17)
        Me.Label84.TabIndex = 7
        Me.Label84.Text = "de"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSolretorStockActual
        '
        Me.LabelSolretorStockActual.BackColor = System.Drawing.Color.FloralWhite
        Me.LabelSolretorStockActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorStockActual.Location = New System.Drawing.Point(95, 64)
        Me.LabelSolretorStockActual.Name = "LabelSolretorStockActual"
        Me.LabelSolretorStockActual.Size = New System.Drawing.Size(69, 17)
        Me.LabelSolretorStockActual.TabIndex = 7
        Me.LabelSolretorStockActual.Text = "0"
        Me.LabelSolretorStockActual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSolretorArtigoCodigo
        '
        Me.LabelSolretorArtigoCodigo.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorArtigoCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorArtigoCodigo.Location = New System.Drawing.Point(4, 235)
        Me.LabelSolretorArtigoCodigo.Name = "LabelSolretorArtigoCodigo"
        Me.LabelSolretorArtigoCodigo.Size = New System.Drawing.Size(157, 21)
        Me.LabelSolretorArtigoCodigo.TabIndex = 7
        Me.LabelSolretorArtigoCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSolretorDtValidade
        '
        Me.LabelSolretorDtValidade.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorDtValidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorDtValidade.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LabelSolretorDtValidade.Location = New System.Drawing.Point(99, 295)
        Me.LabelSolretorDtValidade.Name = "LabelSolretorDtValidade"
        Me.LabelSolretorDtValidade.Size = New System.Drawing.Size(65, 23)
        Me.LabelSolretorDtValidade.TabIndex = 7
        Me.LabelSolretorDtValidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label81.Location = New System.Drawing.Point(5, 295)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(94, 23)
        Me.Label81.TabIndex = 7
        Me.Label81.Text = "Data Validade:"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelSolretorDataProducao
        '
        Me.LabelSolretorDataProducao.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorDataProducao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorDataProducao.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.LabelSolretorDataProducao.Location = New System.Drawing.Point(99, 272)
        Me.LabelSolretorDataProducao.Name = "LabelSolretorDataProducao"
        Me.LabelSolretorDataProducao.Size = New System.Drawing.Size(65, 23)
        Me.LabelSolretorDataProducao.TabIndex = 7
        Me.LabelSolretorDataProducao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.Label85.Location = New System.Drawing.Point(5, 272)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(94, 23)
        Me.Label85.TabIndex = 7
        Me.Label85.Text = "Data Produção:"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelSolretorSsccActual
        '
        Me.LabelSolretorSsccActual.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorSsccActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorSsccActual.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.LabelSolretorSsccActual.Location = New System.Drawing.Point(170, 2)
        Me.LabelSolretorSsccActual.Name = "LabelSolretorSsccActual"
        Me.LabelSolretorSsccActual.Size = New System.Drawing.Size(158, 19)
        Me.LabelSolretorSsccActual.TabIndex = 7
        Me.LabelSolretorSsccActual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSolretorArtigoLote
        '
        Me.LabelSolretorArtigoLote.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorArtigoLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorArtigoLote.ForeColor = System.Drawing.Color.Black
        Me.LabelSolretorArtigoLote.Location = New System.Drawing.Point(8, 187)
        Me.LabelSolretorArtigoLote.Name = "LabelSolretorArtigoLote"
        Me.LabelSolretorArtigoLote.Size = New System.Drawing.Size(157, 21)
        Me.LabelSolretorArtigoLote.TabIndex = 7
        Me.LabelSolretorArtigoLote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(7, 45)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(157, 21)
        Me.Label74.TabIndex = 7
        Me.Label74.Text = "Stock Actual"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonSolretorEliminarSSCC
        '
        Me.ButtonSolretorEliminarSSCC.BackColor = System.Drawing.Color.Pink
        Me.ButtonSolretorEliminarSSCC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonSolretorEliminarSSCC.Location = New System.Drawing.Point(7, 84)
        Me.ButtonSolretorEliminarSSCC.Name = "ButtonSolretorEliminarSSCC"
        Me.ButtonSolretorEliminarSSCC.Size = New System.Drawing.Size(157, 48)
        Me.ButtonSolretorEliminarSSCC.TabIndex = 5
        Me.ButtonSolretorEliminarSSCC.Text = "Acertos"
        Me.ButtonSolretorEliminarSSCC.UseVisualStyleBackColor = False
        '
        'FlowLayoutPanelSolretorSSCCEmStock
        '
        Me.FlowLayoutPanelSolretorSSCCEmStock.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanelSolretorSSCCEmStock.AutoScroll = True
        Me.FlowLayoutPanelSolretorSSCCEmStock.BackColor = System.Drawing.Color.Beige
        Me.FlowLayoutPanelSolretorSSCCEmStock.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FlowLayoutPanelSolretorSSCCEmStock.Location = New System.Drawing.Point(188, 24)
        Me.FlowLayoutPanelSolretorSSCCEmStock.Name = "FlowLayoutPanelSolretorSSCCEmStock"
        Me.FlowLayoutPanelSolretorSSCCEmStock.Size = New System.Drawing.Size(692, 363)
        Me.FlowLayoutPanelSolretorSSCCEmStock.TabIndex = 4
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(6, 215)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(45, 13)
        Me.Label97.TabIndex = 3
        Me.Label97.Text = "Cod.Art."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(5, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "EAN 13 / SSCC"
        Me.Label14.Visible = False
        '
        'TextBoxSolretorEAN
        '
        Me.TextBoxSolretorEAN.Location = New System.Drawing.Point(8, 24)
        Me.TextBoxSolretorEAN.Name = "TextBoxSolretorEAN"
        Me.TextBoxSolretorEAN.Size = New System.Drawing.Size(156, 20)
        Me.TextBoxSolretorEAN.TabIndex = 2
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
        'FormSolretor1AcertosStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1003, 614)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretor1AcertosStock"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Historico de Pesagens"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Tab_MovArmazem.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.DataGridViewSSCCemStock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.gbAcertosBeTrace.ResumeLayout(False)
        Me.gbAcertosBeTrace.PerformLayout()
        Me.gbAcertosPrimavera.ResumeLayout(False)
        Me.gbAcertosPrimavera.PerformLayout()
        Me.TabPageConsultaSSCC.ResumeLayout(False)
        Me.TabPageConsultaSSCC.PerformLayout()
        Me.PanelSolretorEtiqueta.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TabPageStock.ResumeLayout(False)
        Me.TabPageStock.PerformLayout()
        Me.PanelSolretorCorrecao.ResumeLayout(False)
        Me.PanelSolretorCorrecao.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
