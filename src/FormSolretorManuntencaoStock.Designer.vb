<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretorManuntencaoStock
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretorManuntencaoStock))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxSolretorSSCC = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PanelSolretorCorrecao = New System.Windows.Forms.Panel()
        Me.TextBoxSolretorObs = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.LabelSolretor2DescAcerto = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ButtonSolretorGravaCorrecao = New System.Windows.Forms.Button()
        Me.TextBoxSolretorQtdCorrecta = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.PanelSolretorEtiqueta = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LabelSolretorEstado = New System.Windows.Forms.Label()
        Me.LabelSolretorEtiNomeEmpresa = New System.Windows.Forms.Label()
        Me.LabelSolretorArmazem = New System.Windows.Forms.Label()
        Me.LabelSolretorDataSSCC = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LabelSSCC = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelSolretorCodArtigo = New System.Windows.Forms.Label()
        Me.LabelSolretorQtd = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelSolretorLote = New System.Windows.Forms.Label()
        Me.LabelSolretorRequezição = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LabelSolretorEncomenda = New System.Windows.Forms.Label()
        Me.LabelSolretorDataValidade = New System.Windows.Forms.Label()
        Me.LabelSolretorGTIN = New System.Windows.Forms.Label()
        Me.LabelSolretorSSCC = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.LabelSolretorSSCCOld = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LabelSolretorDescritivo = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.LabelSolretorEliminado = New System.Windows.Forms.Label()
        Me.LabelSolretorCodBarSSCC = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LabelSolretorStockReservado = New System.Windows.Forms.Label()
        Me.LabelRetirar = New System.Windows.Forms.Label()
        Me.ButtonRetiraCancel = New System.Windows.Forms.Button()
        Me.ButtonRetiraOK = New System.Windows.Forms.Button()
        Me.TextBoxQtdRetirar = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LabelSolretorStkLoteSAP = New System.Windows.Forms.Label()
        Me.LabelSolretorStockLote = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.LabelSolretorStkGeralSAP = New System.Windows.Forms.Label()
        Me.LabelSolretorStockGeral = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Timeretiquetapequena = New System.Windows.Forms.Timer(Me.components)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.PanelSolretorCorrecao.SuspendLayout()
        Me.PanelSolretorEtiqueta.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.BackColor = System.Drawing.Color.Silver
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.Silver
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1003, 614)
        Me.SplitContainer1.SplitterDistance = 901
        Me.SplitContainer1.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.TextBoxSolretorSSCC)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(895, 55)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'TextBoxSolretorSSCC
        '
        Me.TextBoxSolretorSSCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorSSCC.Location = New System.Drawing.Point(82, 13)
        Me.TextBoxSolretorSSCC.Name = "TextBoxSolretorSSCC"
        Me.TextBoxSolretorSSCC.Size = New System.Drawing.Size(203, 26)
        Me.TextBoxSolretorSSCC.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "SSCC :"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.PanelSolretorCorrecao)
        Me.Panel1.Controls.Add(Me.PanelSolretorEtiqueta)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(3, 64)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(895, 547)
        Me.Panel1.TabIndex = 1
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button11)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button12)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button13)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button14)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button15)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button16)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button17)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button18)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button19)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(648, 5)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(244, 165)
        Me.FlowLayoutPanel1.TabIndex = 17
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Pink
        Me.Button11.Location = New System.Drawing.Point(3, 3)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(75, 48)
        Me.Button11.TabIndex = 0
        Me.Button11.Text = "Quebras"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.LemonChiffon
        Me.Button12.Location = New System.Drawing.Point(84, 3)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(75, 48)
        Me.Button12.TabIndex = 1
        Me.Button12.Text = "Acerto Contagem Fisica"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Button13.Location = New System.Drawing.Point(165, 3)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(75, 48)
        Me.Button13.TabIndex = 2
        Me.Button13.Text = "Elimina Desperdicio"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Tomato
        Me.Button14.Location = New System.Drawing.Point(3, 57)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(75, 48)
        Me.Button14.TabIndex = 3
        Me.Button14.Text = "Saida para Amostras"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.PaleGreen
        Me.Button15.Location = New System.Drawing.Point(84, 57)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(75, 48)
        Me.Button15.TabIndex = 4
        Me.Button15.Text = "Criar SSCC"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(165, 57)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(75, 48)
        Me.Button16.TabIndex = 5
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(3, 111)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(75, 48)
        Me.Button17.TabIndex = 6
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(84, 111)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(75, 48)
        Me.Button18.TabIndex = 7
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(165, 111)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(75, 48)
        Me.Button19.TabIndex = 8
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(491, 40)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Consulta de SSCC"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelSolretorCorrecao
        '
        Me.PanelSolretorCorrecao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSolretorCorrecao.BackColor = System.Drawing.Color.PeachPuff
        Me.PanelSolretorCorrecao.Controls.Add(Me.TextBoxSolretorObs)
        Me.PanelSolretorCorrecao.Controls.Add(Me.Label8)
        Me.PanelSolretorCorrecao.Controls.Add(Me.Label99)
        Me.PanelSolretorCorrecao.Controls.Add(Me.Button33)
        Me.PanelSolretorCorrecao.Controls.Add(Me.ComboBox1)
        Me.PanelSolretorCorrecao.Controls.Add(Me.LabelSolretor2DescAcerto)
        Me.PanelSolretorCorrecao.Controls.Add(Me.TextBox1)
        Me.PanelSolretorCorrecao.Controls.Add(Me.ButtonSolretorGravaCorrecao)
        Me.PanelSolretorCorrecao.Controls.Add(Me.TextBoxSolretorQtdCorrecta)
        Me.PanelSolretorCorrecao.Controls.Add(Me.Label92)
        Me.PanelSolretorCorrecao.Controls.Add(Me.Label86)
        Me.PanelSolretorCorrecao.Location = New System.Drawing.Point(4, 196)
        Me.PanelSolretorCorrecao.Name = "PanelSolretorCorrecao"
        Me.PanelSolretorCorrecao.Size = New System.Drawing.Size(497, 203)
        Me.PanelSolretorCorrecao.TabIndex = 15
        Me.PanelSolretorCorrecao.Visible = False
        '
        'TextBoxSolretorObs
        '
        Me.TextBoxSolretorObs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorObs.Location = New System.Drawing.Point(170, 144)
        Me.TextBoxSolretorObs.Multiline = True
        Me.TextBoxSolretorObs.Name = "TextBoxSolretorObs"
        Me.TextBoxSolretorObs.Size = New System.Drawing.Size(229, 55)
        Me.TextBoxSolretorObs.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(46, 144)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(111, 21)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Observações"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label99
        '
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(171, 21)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(292, 22)
        Me.Label99.TabIndex = 14
        Me.Label99.Text = "Motivo de Acerto de Stock"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button33
        '
        Me.Button33.BackColor = System.Drawing.Color.Transparent
        Me.Button33.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button33.Image = CType(resources.GetObject("Button33.Image"), System.Drawing.Image)
        Me.Button33.Location = New System.Drawing.Point(405, 145)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(78, 55)
        Me.Button33.TabIndex = 13
        Me.Button33.UseVisualStyleBackColor = False
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(170, 46)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(293, 21)
        Me.ComboBox1.TabIndex = 12
        '
        'LabelSolretor2DescAcerto
        '
        Me.LabelSolretor2DescAcerto.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretor2DescAcerto.Location = New System.Drawing.Point(11, 18)
        Me.LabelSolretor2DescAcerto.Name = "LabelSolretor2DescAcerto"
        Me.LabelSolretor2DescAcerto.Size = New System.Drawing.Size(154, 22)
        Me.LabelSolretor2DescAcerto.TabIndex = 11
        Me.LabelSolretor2DescAcerto.Text = "Acerto"
        Me.LabelSolretor2DescAcerto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(170, 112)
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
        Me.ButtonSolretorGravaCorrecao.Location = New System.Drawing.Point(405, 84)
        Me.ButtonSolretorGravaCorrecao.Name = "ButtonSolretorGravaCorrecao"
        Me.ButtonSolretorGravaCorrecao.Size = New System.Drawing.Size(78, 55)
        Me.ButtonSolretorGravaCorrecao.TabIndex = 9
        Me.ButtonSolretorGravaCorrecao.Tag = "3.02"
        Me.ButtonSolretorGravaCorrecao.UseVisualStyleBackColor = False
        '
        'TextBoxSolretorQtdCorrecta
        '
        Me.TextBoxSolretorQtdCorrecta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorQtdCorrecta.Location = New System.Drawing.Point(170, 82)
        Me.TextBoxSolretorQtdCorrecta.Name = "TextBoxSolretorQtdCorrecta"
        Me.TextBoxSolretorQtdCorrecta.Size = New System.Drawing.Size(72, 21)
        Me.TextBoxSolretorQtdCorrecta.TabIndex = 8
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(46, 112)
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
        Me.Label86.Location = New System.Drawing.Point(43, 82)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(75, 21)
        Me.Label86.TabIndex = 7
        Me.Label86.Text = "Qtd SSCC"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelSolretorEtiqueta
        '
        Me.PanelSolretorEtiqueta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSolretorEtiqueta.Controls.Add(Me.GroupBox2)
        Me.PanelSolretorEtiqueta.Controls.Add(Me.GroupBox3)
        Me.PanelSolretorEtiqueta.Controls.Add(Me.GroupBox4)
        Me.PanelSolretorEtiqueta.Controls.Add(Me.GroupBox5)
        Me.PanelSolretorEtiqueta.Location = New System.Drawing.Point(506, 173)
        Me.PanelSolretorEtiqueta.Name = "PanelSolretorEtiqueta"
        Me.PanelSolretorEtiqueta.Size = New System.Drawing.Size(386, 374)
        Me.PanelSolretorEtiqueta.TabIndex = 14
        Me.PanelSolretorEtiqueta.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.LabelSolretorEstado)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorEtiNomeEmpresa)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorArmazem)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorDataSSCC)
        Me.GroupBox2.Location = New System.Drawing.Point(2, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(384, 49)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        '
        'LabelSolretorEstado
        '
        Me.LabelSolretorEstado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSolretorEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorEstado.Location = New System.Drawing.Point(342, 9)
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
        Me.LabelSolretorArmazem.Location = New System.Drawing.Point(235, 16)
        Me.LabelSolretorArmazem.Name = "LabelSolretorArmazem"
        Me.LabelSolretorArmazem.Size = New System.Drawing.Size(104, 13)
        Me.LabelSolretorArmazem.TabIndex = 1
        Me.LabelSolretorArmazem.Text = "-Arm-"
        Me.LabelSolretorArmazem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelSolretorDataSSCC
        '
        Me.LabelSolretorDataSSCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorDataSSCC.Location = New System.Drawing.Point(265, 32)
        Me.LabelSolretorDataSSCC.Name = "LabelSolretorDataSSCC"
        Me.LabelSolretorDataSSCC.Size = New System.Drawing.Size(70, 13)
        Me.LabelSolretorDataSSCC.TabIndex = 1
        Me.LabelSolretorDataSSCC.Text = "15-06-2007"
        Me.LabelSolretorDataSSCC.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.LabelSSCC)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.LabelSolretorCodArtigo)
        Me.GroupBox3.Controls.Add(Me.LabelSolretorQtd)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.LabelSolretorLote)
        Me.GroupBox3.Controls.Add(Me.LabelSolretorRequezição)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.LabelSolretorEncomenda)
        Me.GroupBox3.Controls.Add(Me.LabelSolretorDataValidade)
        Me.GroupBox3.Controls.Add(Me.LabelSolretorGTIN)
        Me.GroupBox3.Controls.Add(Me.LabelSolretorSSCC)
        Me.GroupBox3.Location = New System.Drawing.Point(2, 52)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(384, 151)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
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
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.LabelSolretorSSCCOld)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.LabelSolretorDescritivo)
        Me.GroupBox4.Location = New System.Drawing.Point(2, 204)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(384, 60)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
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
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.BackColor = System.Drawing.Color.White
        Me.GroupBox5.Controls.Add(Me.LabelSolretorEliminado)
        Me.GroupBox5.Controls.Add(Me.LabelSolretorCodBarSSCC)
        Me.GroupBox5.Location = New System.Drawing.Point(2, 265)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(384, 108)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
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
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.PeachPuff
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.LabelSolretorStockReservado)
        Me.Panel2.Controls.Add(Me.LabelRetirar)
        Me.Panel2.Controls.Add(Me.ButtonRetiraCancel)
        Me.Panel2.Controls.Add(Me.ButtonRetiraOK)
        Me.Panel2.Controls.Add(Me.TextBoxQtdRetirar)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.LabelSolretorStkLoteSAP)
        Me.Panel2.Controls.Add(Me.LabelSolretorStockLote)
        Me.Panel2.Controls.Add(Me.Label93)
        Me.Panel2.Controls.Add(Me.Label91)
        Me.Panel2.Controls.Add(Me.LabelSolretorStkGeralSAP)
        Me.Panel2.Controls.Add(Me.LabelSolretorStockGeral)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(4, 46)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(497, 146)
        Me.Panel2.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(4, 124)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Stock Reservado"
        '
        'LabelSolretorStockReservado
        '
        Me.LabelSolretorStockReservado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorStockReservado.Location = New System.Drawing.Point(117, 124)
        Me.LabelSolretorStockReservado.Name = "LabelSolretorStockReservado"
        Me.LabelSolretorStockReservado.Size = New System.Drawing.Size(81, 13)
        Me.LabelSolretorStockReservado.TabIndex = 6
        Me.LabelSolretorStockReservado.Text = "0"
        Me.LabelSolretorStockReservado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelRetirar
        '
        Me.LabelRetirar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRetirar.Location = New System.Drawing.Point(7, 4)
        Me.LabelRetirar.Name = "LabelRetirar"
        Me.LabelRetirar.Size = New System.Drawing.Size(150, 32)
        Me.LabelRetirar.TabIndex = 4
        Me.LabelRetirar.Text = "Quantidade a Retirar para NOVO SSCC"
        Me.LabelRetirar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelRetirar.Visible = False
        '
        'ButtonRetiraCancel
        '
        Me.ButtonRetiraCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonRetiraCancel.BackColor = System.Drawing.Color.Transparent
        Me.ButtonRetiraCancel.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.ButtonRetiraCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonRetiraCancel.Image = CType(resources.GetObject("ButtonRetiraCancel.Image"), System.Drawing.Image)
        Me.ButtonRetiraCancel.Location = New System.Drawing.Point(329, 77)
        Me.ButtonRetiraCancel.Name = "ButtonRetiraCancel"
        Me.ButtonRetiraCancel.Size = New System.Drawing.Size(78, 55)
        Me.ButtonRetiraCancel.TabIndex = 3
        Me.ButtonRetiraCancel.UseVisualStyleBackColor = False
        Me.ButtonRetiraCancel.Visible = False
        '
        'ButtonRetiraOK
        '
        Me.ButtonRetiraOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonRetiraOK.BackColor = System.Drawing.Color.Transparent
        Me.ButtonRetiraOK.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.ButtonRetiraOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonRetiraOK.Image = CType(resources.GetObject("ButtonRetiraOK.Image"), System.Drawing.Image)
        Me.ButtonRetiraOK.Location = New System.Drawing.Point(329, 6)
        Me.ButtonRetiraOK.Name = "ButtonRetiraOK"
        Me.ButtonRetiraOK.Size = New System.Drawing.Size(78, 55)
        Me.ButtonRetiraOK.TabIndex = 2
        Me.ButtonRetiraOK.UseVisualStyleBackColor = False
        Me.ButtonRetiraOK.Visible = False
        '
        'TextBoxQtdRetirar
        '
        Me.TextBoxQtdRetirar.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxQtdRetirar.Location = New System.Drawing.Point(163, 6)
        Me.TextBoxQtdRetirar.Name = "TextBoxQtdRetirar"
        Me.TextBoxQtdRetirar.Size = New System.Drawing.Size(127, 31)
        Me.TextBoxQtdRetirar.TabIndex = 1
        Me.TextBoxQtdRetirar.Visible = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(4, 101)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(81, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Stock Lote Actual"
        '
        'LabelSolretorStkLoteSAP
        '
        Me.LabelSolretorStkLoteSAP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorStkLoteSAP.Location = New System.Drawing.Point(204, 101)
        Me.LabelSolretorStkLoteSAP.Name = "LabelSolretorStkLoteSAP"
        Me.LabelSolretorStkLoteSAP.Size = New System.Drawing.Size(81, 13)
        Me.LabelSolretorStkLoteSAP.TabIndex = 0
        Me.LabelSolretorStkLoteSAP.Text = "0"
        Me.LabelSolretorStkLoteSAP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelSolretorStockLote
        '
        Me.LabelSolretorStockLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorStockLote.Location = New System.Drawing.Point(117, 101)
        Me.LabelSolretorStockLote.Name = "LabelSolretorStockLote"
        Me.LabelSolretorStockLote.Size = New System.Drawing.Size(81, 13)
        Me.LabelSolretorStockLote.TabIndex = 0
        Me.LabelSolretorStockLote.Text = "0"
        Me.LabelSolretorStockLote.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label93
        '
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(204, 55)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(81, 13)
        Me.Label93.TabIndex = 0
        Me.Label93.Text = "SAP"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label91
        '
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(117, 55)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(81, 13)
        Me.Label91.TabIndex = 0
        Me.Label91.Text = "BeTrace"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelSolretorStkGeralSAP
        '
        Me.LabelSolretorStkGeralSAP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorStkGeralSAP.Location = New System.Drawing.Point(204, 78)
        Me.LabelSolretorStkGeralSAP.Name = "LabelSolretorStkGeralSAP"
        Me.LabelSolretorStkGeralSAP.Size = New System.Drawing.Size(81, 13)
        Me.LabelSolretorStkGeralSAP.TabIndex = 0
        Me.LabelSolretorStkGeralSAP.Text = "0"
        Me.LabelSolretorStkGeralSAP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelSolretorStockGeral
        '
        Me.LabelSolretorStockGeral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorStockGeral.Location = New System.Drawing.Point(117, 78)
        Me.LabelSolretorStockGeral.Name = "LabelSolretorStockGeral"
        Me.LabelSolretorStockGeral.Size = New System.Drawing.Size(81, 13)
        Me.LabelSolretorStockGeral.TabIndex = 0
        Me.LabelSolretorStockGeral.Text = "0"
        Me.LabelSolretorStockGeral.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Stock Geral"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Button10, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Button9, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Button8, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Button7, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Button6, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Button5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Button4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Button3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Button2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 10
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(92, 614)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'Button10
        '
        Me.Button10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button10.BackColor = System.Drawing.Color.Transparent
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.Location = New System.Drawing.Point(3, 552)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(86, 59)
        Me.Button10.TabIndex = 9
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button9.BackColor = System.Drawing.Color.Transparent
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Location = New System.Drawing.Point(3, 491)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(86, 55)
        Me.Button9.TabIndex = 8
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button8.BackColor = System.Drawing.Color.Transparent
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Location = New System.Drawing.Point(3, 430)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(86, 55)
        Me.Button8.TabIndex = 7
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button7.BackColor = System.Drawing.Color.Transparent
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Location = New System.Drawing.Point(3, 369)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(86, 55)
        Me.Button7.TabIndex = 6
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.BackColor = System.Drawing.Color.Transparent
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Location = New System.Drawing.Point(3, 308)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(86, 55)
        Me.Button6.TabIndex = 5
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.BackColor = System.Drawing.Color.Transparent
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(3, 247)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(86, 55)
        Me.Button5.TabIndex = 4
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.BackColor = System.Drawing.Color.Silver
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(3, 186)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(86, 55)
        Me.Button4.TabIndex = 3
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(3, 125)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(86, 55)
        Me.Button3.TabIndex = 2
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(3, 64)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(86, 55)
        Me.Button2.TabIndex = 1
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(3, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(86, 55)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "ABATE - Não Conformes"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Timeretiquetapequena
        '
        Me.Timeretiquetapequena.Interval = 2000
        '
        'FormSolretorManuntencaoStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1003, 614)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretorManuntencaoStock"
        Me.Tag = "3.02"
        Me.Text = "Manutenção de Stocks"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.PanelSolretorCorrecao.ResumeLayout(False)
        Me.PanelSolretorCorrecao.PerformLayout()
        Me.PanelSolretorEtiqueta.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSolretorSSCC As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LabelRetirar As System.Windows.Forms.Label
    Friend WithEvents ButtonRetiraCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonRetiraOK As System.Windows.Forms.Button
    Friend WithEvents TextBoxQtdRetirar As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorStkLoteSAP As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorStockLote As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorStkGeralSAP As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorStockGeral As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelSolretorEtiqueta As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelSolretorEstado As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorEtiNomeEmpresa As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorArmazem As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorDataSSCC As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LabelSSCC As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorCodArtigo As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorQtd As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorLote As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorRequezição As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorEncomenda As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorDataValidade As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGTIN As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorSSCC As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelSolretorSSCCOld As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorDescritivo As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelSolretorEliminado As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorCodBarSSCC As System.Windows.Forms.Label
    Friend WithEvents Timeretiquetapequena As System.Windows.Forms.Timer
    Friend WithEvents PanelSolretorCorrecao As System.Windows.Forms.Panel
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSolretor2DescAcerto As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSolretorGravaCorrecao As System.Windows.Forms.Button
    Friend WithEvents TextBoxSolretorQtdCorrecta As System.Windows.Forms.TextBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorStockReservado As System.Windows.Forms.Label
    Friend WithEvents TextBoxSolretorObs As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
