<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretor1Planeamento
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor1Planeamento))
        Me.TabControlProducao = New System.Windows.Forms.TabControl()
        Me.TabPagePlanProd = New System.Windows.Forms.TabPage()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.ComboBoxSeries = New System.Windows.Forms.ComboBox()
        Me.TextBoxNumOrdProd = New System.Windows.Forms.TextBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.LabelProdDescArtigo = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DataGridViewComponentes = New System.Windows.Forms.DataGridView()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxCodComponente = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxQtdComponenteTotal = New System.Windows.Forms.TextBox()
        Me.TextBoxQtdComponente = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxArmazemComponente = New System.Windows.Forms.TextBox()
        Me.LabelProdDescComponente = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxArmazem1 = New System.Windows.Forms.TextBox()
        Me.TextBoxQtdArtigo = New System.Windows.Forms.TextBox()
        Me.TextBoxCodArtigo = New System.Windows.Forms.TextBox()
        Me.TabPagePlanExp = New System.Windows.Forms.TabPage()
        Me.CheckBoxSolretor2Eliminado = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSolretor2Fechado = New System.Windows.Forms.CheckBox()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.TreeViewClientes = New System.Windows.Forms.TreeView()
        Me.DataGridViewResumoArtigos = New System.Windows.Forms.DataGridView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTimePickerSolretor2Expedicao = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxSolretorNossaEncomenda = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretor2Rota = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretor2DocIdCab = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretor2Carro = New System.Windows.Forms.TextBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonSolretorSair = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControlProducao.SuspendLayout()
        Me.TabPagePlanProd.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridViewComponentes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPagePlanExp.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.DataGridViewResumoArtigos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlProducao
        '
        Me.TabControlProducao.Controls.Add(Me.TabPagePlanProd)
        Me.TabControlProducao.Controls.Add(Me.TabPagePlanExp)
        Me.TabControlProducao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlProducao.ItemSize = New System.Drawing.Size(138, 25)
        Me.TabControlProducao.Location = New System.Drawing.Point(0, 0)
        Me.TabControlProducao.Name = "TabControlProducao"
        Me.TabControlProducao.SelectedIndex = 0
        Me.TabControlProducao.Size = New System.Drawing.Size(915, 614)
        Me.TabControlProducao.TabIndex = 0
        '
        'TabPagePlanProd
        '
        Me.TabPagePlanProd.BackColor = System.Drawing.Color.Silver
        Me.TabPagePlanProd.Controls.Add(Me.Button10)
        Me.TabPagePlanProd.Controls.Add(Me.ComboBoxSeries)
        Me.TabPagePlanProd.Controls.Add(Me.TextBoxNumOrdProd)
        Me.TabPagePlanProd.Controls.Add(Me.Button13)
        Me.TabPagePlanProd.Controls.Add(Me.Button12)
        Me.TabPagePlanProd.Controls.Add(Me.LabelProdDescArtigo)
        Me.TabPagePlanProd.Controls.Add(Me.GroupBox2)
        Me.TabPagePlanProd.Controls.Add(Me.Label14)
        Me.TabPagePlanProd.Controls.Add(Me.Label15)
        Me.TabPagePlanProd.Controls.Add(Me.Label16)
        Me.TabPagePlanProd.Controls.Add(Me.Label17)
        Me.TabPagePlanProd.Controls.Add(Me.Label18)
        Me.TabPagePlanProd.Controls.Add(Me.TextBoxArmazem1)
        Me.TabPagePlanProd.Controls.Add(Me.TextBoxQtdArtigo)
        Me.TabPagePlanProd.Controls.Add(Me.TextBoxCodArtigo)
        Me.TabPagePlanProd.Location = New System.Drawing.Point(4, 29)
        Me.TabPagePlanProd.Name = "TabPagePlanProd"
        Me.TabPagePlanProd.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPagePlanProd.Size = New System.Drawing.Size(907, 581)
        Me.TabPagePlanProd.TabIndex = 0
        Me.TabPagePlanProd.Text = "Planeamento de Produção"
        '
        'Button10
        '
        Me.Button10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button10.BackColor = System.Drawing.Color.Salmon
        Me.Button10.Location = New System.Drawing.Point(823, 32)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(66, 39)
        Me.Button10.TabIndex = 24
        Me.Button10.Text = "Fechar Produção"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'ComboBoxSeries
        '
        Me.ComboBoxSeries.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxSeries.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSeries.FormattingEnabled = True
        Me.ComboBoxSeries.Location = New System.Drawing.Point(701, 48)
        Me.ComboBoxSeries.Name = "ComboBoxSeries"
        Me.ComboBoxSeries.Size = New System.Drawing.Size(116, 26)
        Me.ComboBoxSeries.TabIndex = 23
        '
        'TextBoxNumOrdProd
        '
        Me.TextBoxNumOrdProd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNumOrdProd.Enabled = False
        Me.TextBoxNumOrdProd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNumOrdProd.Location = New System.Drawing.Point(553, 48)
        Me.TextBoxNumOrdProd.Name = "TextBoxNumOrdProd"
        Me.TextBoxNumOrdProd.Size = New System.Drawing.Size(139, 26)
        Me.TextBoxNumOrdProd.TabIndex = 22
        '
        'Button13
        '
        Me.Button13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button13.BackColor = System.Drawing.Color.LavenderBlush
        Me.Button13.Location = New System.Drawing.Point(810, 80)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(82, 39)
        Me.Button13.TabIndex = 21
        Me.Button13.Text = "Grava Produção"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button12.BackColor = System.Drawing.Color.LightCyan
        Me.Button12.Location = New System.Drawing.Point(722, 80)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(82, 39)
        Me.Button12.TabIndex = 20
        Me.Button12.Text = "Carrega Lista Materiais"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'LabelProdDescArtigo
        '
        Me.LabelProdDescArtigo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelProdDescArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProdDescArtigo.Location = New System.Drawing.Point(15, 77)
        Me.LabelProdDescArtigo.Name = "LabelProdDescArtigo"
        Me.LabelProdDescArtigo.Size = New System.Drawing.Size(532, 33)
        Me.LabelProdDescArtigo.TabIndex = 19
        Me.LabelProdDescArtigo.Text = "Descrição"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Button11)
        Me.GroupBox2.Controls.Add(Me.Button14)
        Me.GroupBox2.Controls.Add(Me.Button15)
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Controls.Add(Me.TextBoxCodComponente)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.TextBoxQtdComponenteTotal)
        Me.GroupBox2.Controls.Add(Me.TextBoxQtdComponente)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.TextBoxArmazemComponente)
        Me.GroupBox2.Controls.Add(Me.LabelProdDescComponente)
        Me.GroupBox2.Location = New System.Drawing.Point(19, 121)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(864, 428)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Componentes"
        '
        'Button11
        '
        Me.Button11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button11.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Button11.Location = New System.Drawing.Point(813, 8)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(43, 27)
        Me.Button11.TabIndex = 3
        Me.Button11.Text = "+"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button14.BackColor = System.Drawing.Color.MintCream
        Me.Button14.Location = New System.Drawing.Point(742, 8)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(65, 57)
        Me.Button14.TabIndex = 3
        Me.Button14.Text = "OK Actualiza Linha"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button15.BackColor = System.Drawing.Color.SeaShell
        Me.Button15.Location = New System.Drawing.Point(813, 38)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(43, 27)
        Me.Button15.TabIndex = 3
        Me.Button15.Text = "X"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.DataGridViewComponentes)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Location = New System.Drawing.Point(0, 65)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(863, 362)
        Me.Panel1.TabIndex = 0
        '
        'DataGridViewComponentes
        '
        Me.DataGridViewComponentes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComponentes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewComponentes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewComponentes.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewComponentes.Location = New System.Drawing.Point(3, 24)
        Me.DataGridViewComponentes.Name = "DataGridViewComponentes"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComponentes.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewComponentes.Size = New System.Drawing.Size(853, 333)
        Me.DataGridViewComponentes.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Lista de Componentes:"
        '
        'TextBoxCodComponente
        '
        Me.TextBoxCodComponente.Location = New System.Drawing.Point(6, 35)
        Me.TextBoxCodComponente.Name = "TextBoxCodComponente"
        Me.TextBoxCodComponente.Size = New System.Drawing.Size(84, 20)
        Me.TextBoxCodComponente.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(235, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Armazem"
        '
        'TextBoxQtdComponenteTotal
        '
        Me.TextBoxQtdComponenteTotal.Location = New System.Drawing.Point(152, 35)
        Me.TextBoxQtdComponenteTotal.Name = "TextBoxQtdComponenteTotal"
        Me.TextBoxQtdComponenteTotal.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxQtdComponenteTotal.TabIndex = 1
        '
        'TextBoxQtdComponente
        '
        Me.TextBoxQtdComponente.Enabled = False
        Me.TextBoxQtdComponente.Location = New System.Drawing.Point(93, 35)
        Me.TextBoxQtdComponente.Name = "TextBoxQtdComponente"
        Me.TextBoxQtdComponente.Size = New System.Drawing.Size(53, 20)
        Me.TextBoxQtdComponente.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(152, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Qtd Total"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Código"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(93, 18)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(51, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Qtd Base"
        '
        'TextBoxArmazemComponente
        '
        Me.TextBoxArmazemComponente.Location = New System.Drawing.Point(235, 35)
        Me.TextBoxArmazemComponente.Name = "TextBoxArmazemComponente"
        Me.TextBoxArmazemComponente.Size = New System.Drawing.Size(63, 20)
        Me.TextBoxArmazemComponente.TabIndex = 1
        '
        'LabelProdDescComponente
        '
        Me.LabelProdDescComponente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelProdDescComponente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProdDescComponente.Location = New System.Drawing.Point(304, 38)
        Me.LabelProdDescComponente.Name = "LabelProdDescComponente"
        Me.LabelProdDescComponente.Size = New System.Drawing.Size(432, 24)
        Me.LabelProdDescComponente.TabIndex = 2
        Me.LabelProdDescComponente.Text = "Descrição do Componente"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.Location = New System.Drawing.Point(698, 31)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(145, 20)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "Serie"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.Location = New System.Drawing.Point(550, 31)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(145, 20)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "Ordem de Produção Gerada"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(267, 31)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(50, 13)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "Armazem"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(169, 31)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 13)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Qtd"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(16, 31)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(84, 13)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "Artigo a Produzir"
        '
        'TextBoxArmazem1
        '
        Me.TextBoxArmazem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxArmazem1.Location = New System.Drawing.Point(267, 48)
        Me.TextBoxArmazem1.Name = "TextBoxArmazem1"
        Me.TextBoxArmazem1.Size = New System.Drawing.Size(82, 26)
        Me.TextBoxArmazem1.TabIndex = 10
        '
        'TextBoxQtdArtigo
        '
        Me.TextBoxQtdArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxQtdArtigo.Location = New System.Drawing.Point(169, 48)
        Me.TextBoxQtdArtigo.Name = "TextBoxQtdArtigo"
        Me.TextBoxQtdArtigo.Size = New System.Drawing.Size(92, 26)
        Me.TextBoxQtdArtigo.TabIndex = 11
        '
        'TextBoxCodArtigo
        '
        Me.TextBoxCodArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCodArtigo.Location = New System.Drawing.Point(16, 48)
        Me.TextBoxCodArtigo.Name = "TextBoxCodArtigo"
        Me.TextBoxCodArtigo.Size = New System.Drawing.Size(147, 26)
        Me.TextBoxCodArtigo.TabIndex = 12
        '
        'TabPagePlanExp
        '
        Me.TabPagePlanExp.BackColor = System.Drawing.Color.Silver
        Me.TabPagePlanExp.Controls.Add(Me.CheckBoxSolretor2Eliminado)
        Me.TabPagePlanExp.Controls.Add(Me.CheckBoxSolretor2Fechado)
        Me.TabPagePlanExp.Controls.Add(Me.SplitContainer3)
        Me.TabPagePlanExp.Controls.Add(Me.Label6)
        Me.TabPagePlanExp.Controls.Add(Me.Label3)
        Me.TabPagePlanExp.Controls.Add(Me.Label2)
        Me.TabPagePlanExp.Controls.Add(Me.Label5)
        Me.TabPagePlanExp.Controls.Add(Me.Label4)
        Me.TabPagePlanExp.Controls.Add(Me.Label1)
        Me.TabPagePlanExp.Controls.Add(Me.DateTimePickerSolretor2Expedicao)
        Me.TabPagePlanExp.Controls.Add(Me.TextBoxSolretorNossaEncomenda)
        Me.TabPagePlanExp.Controls.Add(Me.TextBox4)
        Me.TabPagePlanExp.Controls.Add(Me.TextBoxSolretor2Rota)
        Me.TabPagePlanExp.Controls.Add(Me.TextBoxSolretor2DocIdCab)
        Me.TabPagePlanExp.Controls.Add(Me.TextBoxSolretor2Carro)
        Me.TabPagePlanExp.Location = New System.Drawing.Point(4, 29)
        Me.TabPagePlanExp.Name = "TabPagePlanExp"
        Me.TabPagePlanExp.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPagePlanExp.Size = New System.Drawing.Size(907, 581)
        Me.TabPagePlanExp.TabIndex = 1
        Me.TabPagePlanExp.Text = "Planeamento de Expedição"
        '
        'CheckBoxSolretor2Eliminado
        '
        Me.CheckBoxSolretor2Eliminado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxSolretor2Eliminado.AutoSize = True
        Me.CheckBoxSolretor2Eliminado.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxSolretor2Eliminado.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxSolretor2Eliminado.Location = New System.Drawing.Point(830, 6)
        Me.CheckBoxSolretor2Eliminado.Name = "CheckBoxSolretor2Eliminado"
        Me.CheckBoxSolretor2Eliminado.Size = New System.Drawing.Size(71, 17)
        Me.CheckBoxSolretor2Eliminado.TabIndex = 7
        Me.CheckBoxSolretor2Eliminado.Text = "Eliminado"
        Me.CheckBoxSolretor2Eliminado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxSolretor2Eliminado.UseVisualStyleBackColor = True
        '
        'CheckBoxSolretor2Fechado
        '
        Me.CheckBoxSolretor2Fechado.AutoSize = True
        Me.CheckBoxSolretor2Fechado.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxSolretor2Fechado.Location = New System.Drawing.Point(219, 7)
        Me.CheckBoxSolretor2Fechado.Name = "CheckBoxSolretor2Fechado"
        Me.CheckBoxSolretor2Fechado.Size = New System.Drawing.Size(68, 17)
        Me.CheckBoxSolretor2Fechado.TabIndex = 7
        Me.CheckBoxSolretor2Fechado.Text = "Fechado"
        Me.CheckBoxSolretor2Fechado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxSolretor2Fechado.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer3.Location = New System.Drawing.Point(3, 83)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.TreeViewClientes)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.SplitContainer3.Panel2.Controls.Add(Me.DataGridViewResumoArtigos)
        Me.SplitContainer3.Size = New System.Drawing.Size(901, 495)
        Me.SplitContainer3.SplitterDistance = 340
        Me.SplitContainer3.TabIndex = 6
        '
        'TreeViewClientes
        '
        Me.TreeViewClientes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewClientes.Location = New System.Drawing.Point(0, 0)
        Me.TreeViewClientes.Name = "TreeViewClientes"
        Me.TreeViewClientes.Size = New System.Drawing.Size(340, 495)
        Me.TreeViewClientes.TabIndex = 0
        '
        'DataGridViewResumoArtigos
        '
        Me.DataGridViewResumoArtigos.AllowUserToAddRows = False
        Me.DataGridViewResumoArtigos.AllowUserToDeleteRows = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewResumoArtigos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewResumoArtigos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewResumoArtigos.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewResumoArtigos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewResumoArtigos.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewResumoArtigos.Name = "DataGridViewResumoArtigos"
        Me.DataGridViewResumoArtigos.ReadOnly = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewResumoArtigos.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewResumoArtigos.Size = New System.Drawing.Size(557, 495)
        Me.DataGridViewResumoArtigos.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Encomenda Nº"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Documento"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(414, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Peso"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(269, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 14)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Rota"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(163, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 14)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Carro"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(71, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 14)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Data Expedição"
        '
        'DateTimePickerSolretor2Expedicao
        '
        Me.DateTimePickerSolretor2Expedicao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerSolretor2Expedicao.Location = New System.Drawing.Point(74, 57)
        Me.DateTimePickerSolretor2Expedicao.Name = "DateTimePickerSolretor2Expedicao"
        Me.DateTimePickerSolretor2Expedicao.Size = New System.Drawing.Size(84, 20)
        Me.DateTimePickerSolretor2Expedicao.TabIndex = 1
        '
        'TextBoxSolretorNossaEncomenda
        '
        Me.TextBoxSolretorNossaEncomenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorNossaEncomenda.Location = New System.Drawing.Point(91, 7)
        Me.TextBoxSolretorNossaEncomenda.Name = "TextBoxSolretorNossaEncomenda"
        Me.TextBoxSolretorNossaEncomenda.Size = New System.Drawing.Size(121, 24)
        Me.TextBoxSolretorNossaEncomenda.TabIndex = 0
        Me.TextBoxSolretorNossaEncomenda.Text = "Enc"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(417, 57)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(66, 20)
        Me.TextBox4.TabIndex = 0
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxSolretor2Rota
        '
        Me.TextBoxSolretor2Rota.Location = New System.Drawing.Point(270, 57)
        Me.TextBoxSolretor2Rota.Name = "TextBoxSolretor2Rota"
        Me.TextBoxSolretor2Rota.Size = New System.Drawing.Size(141, 20)
        Me.TextBoxSolretor2Rota.TabIndex = 0
        '
        'TextBoxSolretor2DocIdCab
        '
        Me.TextBoxSolretor2DocIdCab.Location = New System.Drawing.Point(6, 57)
        Me.TextBoxSolretor2DocIdCab.Name = "TextBoxSolretor2DocIdCab"
        Me.TextBoxSolretor2DocIdCab.Size = New System.Drawing.Size(62, 20)
        Me.TextBoxSolretor2DocIdCab.TabIndex = 0
        Me.TextBoxSolretor2DocIdCab.Text = "0"
        Me.TextBoxSolretor2DocIdCab.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxSolretor2Carro
        '
        Me.TextBoxSolretor2Carro.Location = New System.Drawing.Point(164, 57)
        Me.TextBoxSolretor2Carro.Name = "TextBoxSolretor2Carro"
        Me.TextBoxSolretor2Carro.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxSolretor2Carro.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TabControlProducao)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1003, 614)
        Me.SplitContainer1.SplitterDistance = 915
        Me.SplitContainer1.TabIndex = 1
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorSair, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Button2, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Button3, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Button4, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Button5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Button6, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Button7, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Button8, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Button9, 0, 0)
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
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'ButtonSolretorSair
        '
        Me.ButtonSolretorSair.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSolretorSair.BackgroundImage = CType(resources.GetObject("ButtonSolretorSair.BackgroundImage"), System.Drawing.Image)
        Me.ButtonSolretorSair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonSolretorSair.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorSair.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ButtonSolretorSair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSolretorSair.Location = New System.Drawing.Point(3, 557)
        Me.ButtonSolretorSair.Name = "ButtonSolretorSair"
        Me.ButtonSolretorSair.Size = New System.Drawing.Size(78, 54)
        Me.ButtonSolretorSair.TabIndex = 9
        Me.ButtonSolretorSair.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(3, 497)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(78, 54)
        Me.Button1.TabIndex = 10
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(3, 423)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(78, 68)
        Me.Button2.TabIndex = 10
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button3
        '
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(3, 363)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(78, 54)
        Me.Button3.TabIndex = 10
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Button4
        '
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(3, 303)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(78, 54)
        Me.Button4.TabIndex = 10
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'Button5
        '
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(3, 243)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(78, 54)
        Me.Button5.TabIndex = 10
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'Button6
        '
        Me.Button6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Location = New System.Drawing.Point(3, 183)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(78, 54)
        Me.Button6.TabIndex = 10
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'Button7
        '
        Me.Button7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Location = New System.Drawing.Point(3, 123)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(78, 54)
        Me.Button7.TabIndex = 10
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Visible = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Transparent
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(3, 63)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(78, 54)
        Me.Button8.TabIndex = 10
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Transparent
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(3, 3)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(78, 54)
        Me.Button9.TabIndex = 10
        Me.Button9.UseVisualStyleBackColor = False
        '
        'FormSolretor1Planeamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(1003, 614)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretor1Planeamento"
        Me.ShowInTaskbar = False
        Me.Tag = "4.00"
        Me.Text = "Planeamento"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControlProducao.ResumeLayout(False)
        Me.TabPagePlanProd.ResumeLayout(False)
        Me.TabPagePlanProd.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DataGridViewComponentes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPagePlanExp.ResumeLayout(False)
        Me.TabPagePlanExp.PerformLayout()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.DataGridViewResumoArtigos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControlProducao As System.Windows.Forms.TabControl
    Friend WithEvents TabPagePlanProd As System.Windows.Forms.TabPage
    Friend WithEvents TabPagePlanExp As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ButtonSolretorSair As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerSolretor2Expedicao As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBoxSolretor2Carro As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSolretorNossaEncomenda As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSolretor2Rota As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridViewResumoArtigos As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSolretor2DocIdCab As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSolretor2Eliminado As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSolretor2Fechado As System.Windows.Forms.CheckBox
    Friend WithEvents TreeViewClientes As System.Windows.Forms.TreeView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents ComboBoxSeries As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxNumOrdProd As System.Windows.Forms.TextBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents LabelProdDescArtigo As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewComponentes As System.Windows.Forms.DataGridView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCodComponente As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxQtdComponenteTotal As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxQtdComponente As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBoxArmazemComponente As System.Windows.Forms.TextBox
    Friend WithEvents LabelProdDescComponente As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBoxArmazem1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxQtdArtigo As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCodArtigo As System.Windows.Forms.TextBox
End Class
