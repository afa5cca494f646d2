<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretorConsultaStock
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretorConsultaStock))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelSolretorSsccActual = New System.Windows.Forms.Label()
        Me.TextBoxSolretorEAN = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LabelRetirar = New System.Windows.Forms.Label()
        Me.ButtonRetiraCancel = New System.Windows.Forms.Button()
        Me.ButtonRetiraOK = New System.Windows.Forms.Button()
        Me.TextBoxQtdRetirar = New System.Windows.Forms.TextBox()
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
        Me.LabelSolretorArtigoLote = New System.Windows.Forms.Label()
        Me.LabelSolretorArtigoCodigo = New System.Windows.Forms.Label()
        Me.LabelSolretorDtValidade = New System.Windows.Forms.Label()
        Me.TextBoxSolretorCodArtigo = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelSolretorDataProducao = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.LabelSolretorStockActualSSCC = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.LabelSolretorStockActual = New System.Windows.Forms.Label()
        Me.FlowLayoutPanelSolretorSSCCEmStock = New System.Windows.Forms.FlowLayoutPanel()
        Me.LabelSolretorArtigoDescricao = New System.Windows.Forms.Label()
        Me.FlowLayoutPanelArmazens = New System.Windows.Forms.FlowLayoutPanel()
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
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelSolretorEtiqueta.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Silver
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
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
        Me.SplitContainer1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.LabelSolretorSsccActual)
        Me.GroupBox1.Controls.Add(Me.TextBoxSolretorEAN)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(895, 55)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'LabelSolretorSsccActual
        '
        Me.LabelSolretorSsccActual.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorSsccActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorSsccActual.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.LabelSolretorSsccActual.Location = New System.Drawing.Point(350, 20)
        Me.LabelSolretorSsccActual.Name = "LabelSolretorSsccActual"
        Me.LabelSolretorSsccActual.Size = New System.Drawing.Size(203, 19)
        Me.LabelSolretorSsccActual.TabIndex = 19
        Me.LabelSolretorSsccActual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelSolretorSsccActual.Visible = False
        '
        'TextBoxSolretorEAN
        '
        Me.TextBoxSolretorEAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorEAN.Location = New System.Drawing.Point(141, 13)
        Me.TextBoxSolretorEAN.Name = "TextBoxSolretorEAN"
        Me.TextBoxSolretorEAN.Size = New System.Drawing.Size(203, 26)
        Me.TextBoxSolretorEAN.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "EN13 / SSCC :"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.PanelSolretorEtiqueta)
        Me.Panel1.Controls.Add(Me.LabelSolretorArtigoLote)
        Me.Panel1.Controls.Add(Me.LabelSolretorArtigoCodigo)
        Me.Panel1.Controls.Add(Me.LabelSolretorDtValidade)
        Me.Panel1.Controls.Add(Me.TextBoxSolretorCodArtigo)
        Me.Panel1.Controls.Add(Me.Label81)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.LabelSolretorDataProducao)
        Me.Panel1.Controls.Add(Me.Label85)
        Me.Panel1.Controls.Add(Me.Label74)
        Me.Panel1.Controls.Add(Me.LabelSolretorStockActualSSCC)
        Me.Panel1.Controls.Add(Me.Label84)
        Me.Panel1.Controls.Add(Me.LabelSolretorStockActual)
        Me.Panel1.Controls.Add(Me.FlowLayoutPanelSolretorSSCCEmStock)
        Me.Panel1.Controls.Add(Me.LabelSolretorArtigoDescricao)
        Me.Panel1.Controls.Add(Me.FlowLayoutPanelArmazens)
        Me.Panel1.Location = New System.Drawing.Point(3, 64)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(895, 547)
        Me.Panel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.PeachPuff
        Me.Panel2.Controls.Add(Me.LabelRetirar)
        Me.Panel2.Controls.Add(Me.ButtonRetiraCancel)
        Me.Panel2.Controls.Add(Me.ButtonRetiraOK)
        Me.Panel2.Controls.Add(Me.TextBoxQtdRetirar)
        Me.Panel2.Location = New System.Drawing.Point(91, 268)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(328, 127)
        Me.Panel2.TabIndex = 1001
        Me.Panel2.Visible = False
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
        '
        'ButtonRetiraCancel
        '
        Me.ButtonRetiraCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonRetiraCancel.BackColor = System.Drawing.Color.Transparent
        Me.ButtonRetiraCancel.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.ButtonRetiraCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonRetiraCancel.Image = CType(resources.GetObject("ButtonRetiraCancel.Image"), System.Drawing.Image)
        Me.ButtonRetiraCancel.Location = New System.Drawing.Point(167, 49)
        Me.ButtonRetiraCancel.Name = "ButtonRetiraCancel"
        Me.ButtonRetiraCancel.Size = New System.Drawing.Size(78, 55)
        Me.ButtonRetiraCancel.TabIndex = 3
        Me.ButtonRetiraCancel.UseVisualStyleBackColor = False
        '
        'ButtonRetiraOK
        '
        Me.ButtonRetiraOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonRetiraOK.BackColor = System.Drawing.Color.Transparent
        Me.ButtonRetiraOK.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.ButtonRetiraOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonRetiraOK.Image = CType(resources.GetObject("ButtonRetiraOK.Image"), System.Drawing.Image)
        Me.ButtonRetiraOK.Location = New System.Drawing.Point(68, 49)
        Me.ButtonRetiraOK.Name = "ButtonRetiraOK"
        Me.ButtonRetiraOK.Size = New System.Drawing.Size(78, 55)
        Me.ButtonRetiraOK.TabIndex = 2
        Me.ButtonRetiraOK.UseVisualStyleBackColor = False
        '
        'TextBoxQtdRetirar
        '
        Me.TextBoxQtdRetirar.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxQtdRetirar.Location = New System.Drawing.Point(163, 6)
        Me.TextBoxQtdRetirar.Name = "TextBoxQtdRetirar"
        Me.TextBoxQtdRetirar.Size = New System.Drawing.Size(127, 31)
        Me.TextBoxQtdRetirar.TabIndex = 1
        '
        'PanelSolretorEtiqueta
        '
        Me.PanelSolretorEtiqueta.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSolretorEtiqueta.Controls.Add(Me.GroupBox2)
        Me.PanelSolretorEtiqueta.Controls.Add(Me.GroupBox3)
        Me.PanelSolretorEtiqueta.Controls.Add(Me.GroupBox4)
        Me.PanelSolretorEtiqueta.Controls.Add(Me.GroupBox5)
        Me.PanelSolretorEtiqueta.Location = New System.Drawing.Point(122, 150)
        Me.PanelSolretorEtiqueta.Name = "PanelSolretorEtiqueta"
        Me.PanelSolretorEtiqueta.Size = New System.Drawing.Size(386, 374)
        Me.PanelSolretorEtiqueta.TabIndex = 1000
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
        Me.GroupBox2.TabIndex = 1000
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
        Me.LabelSolretorDataSSCC.Location = New System.Drawing.Point(275, 32)
        Me.LabelSolretorDataSSCC.Name = "LabelSolretorDataSSCC"
        Me.LabelSolretorDataSSCC.Size = New System.Drawing.Size(63, 13)
        Me.LabelSolretorDataSSCC.TabIndex = 1
        Me.LabelSolretorDataSSCC.Text = "15-06-2007"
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
        'LabelSolretorArtigoLote
        '
        Me.LabelSolretorArtigoLote.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorArtigoLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorArtigoLote.ForeColor = System.Drawing.Color.Black
        Me.LabelSolretorArtigoLote.Location = New System.Drawing.Point(9, 67)
        Me.LabelSolretorArtigoLote.Name = "LabelSolretorArtigoLote"
        Me.LabelSolretorArtigoLote.Size = New System.Drawing.Size(157, 21)
        Me.LabelSolretorArtigoLote.TabIndex = 18
        Me.LabelSolretorArtigoLote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSolretorArtigoCodigo
        '
        Me.LabelSolretorArtigoCodigo.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorArtigoCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorArtigoCodigo.Location = New System.Drawing.Point(10, 126)
        Me.LabelSolretorArtigoCodigo.Name = "LabelSolretorArtigoCodigo"
        Me.LabelSolretorArtigoCodigo.Size = New System.Drawing.Size(157, 21)
        Me.LabelSolretorArtigoCodigo.TabIndex = 8
        Me.LabelSolretorArtigoCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSolretorDtValidade
        '
        Me.LabelSolretorDtValidade.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorDtValidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorDtValidade.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LabelSolretorDtValidade.Location = New System.Drawing.Point(102, 204)
        Me.LabelSolretorDtValidade.Name = "LabelSolretorDtValidade"
        Me.LabelSolretorDtValidade.Size = New System.Drawing.Size(65, 23)
        Me.LabelSolretorDtValidade.TabIndex = 16
        Me.LabelSolretorDtValidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxSolretorCodArtigo
        '
        Me.TextBoxSolretorCodArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorCodArtigo.Location = New System.Drawing.Point(71, 94)
        Me.TextBoxSolretorCodArtigo.Name = "TextBoxSolretorCodArtigo"
        Me.TextBoxSolretorCodArtigo.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxSolretorCodArtigo.TabIndex = 3
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label81.Location = New System.Drawing.Point(8, 204)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(94, 23)
        Me.Label81.TabIndex = 17
        Me.Label81.Text = "Data Validade:"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Cod. Art:"
        '
        'LabelSolretorDataProducao
        '
        Me.LabelSolretorDataProducao.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorDataProducao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorDataProducao.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.LabelSolretorDataProducao.Location = New System.Drawing.Point(102, 181)
        Me.LabelSolretorDataProducao.Name = "LabelSolretorDataProducao"
        Me.LabelSolretorDataProducao.Size = New System.Drawing.Size(65, 23)
        Me.LabelSolretorDataProducao.TabIndex = 14
        Me.LabelSolretorDataProducao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.Label85.Location = New System.Drawing.Point(8, 181)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(94, 23)
        Me.Label85.TabIndex = 15
        Me.Label85.Text = "Data Produção:"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(9, 12)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(157, 21)
        Me.Label74.TabIndex = 13
        Me.Label74.Text = "Stock Actual"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSolretorStockActualSSCC
        '
        Me.LabelSolretorStockActualSSCC.BackColor = System.Drawing.Color.FloralWhite
        Me.LabelSolretorStockActualSSCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorStockActualSSCC.Location = New System.Drawing.Point(7, 40)
        Me.LabelSolretorStockActualSSCC.Name = "LabelSolretorStockActualSSCC"
        Me.LabelSolretorStockActualSSCC.Size = New System.Drawing.Size(69, 17)
        Me.LabelSolretorStockActualSSCC.TabIndex = 12
        Me.LabelSolretorStockActualSSCC.Text = "0"
        Me.LabelSolretorStockActualSSCC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.FloralWhite
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(71, 40)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(30, 17)
        Me.Label84.TabIndex = 11
        Me.Label84.Text = "de"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSolretorStockActual
        '
        Me.LabelSolretorStockActual.BackColor = System.Drawing.Color.FloralWhite
        Me.LabelSolretorStockActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorStockActual.Location = New System.Drawing.Point(97, 40)
        Me.LabelSolretorStockActual.Name = "LabelSolretorStockActual"
        Me.LabelSolretorStockActual.Size = New System.Drawing.Size(69, 17)
        Me.LabelSolretorStockActual.TabIndex = 10
        Me.LabelSolretorStockActual.Text = "0"
        Me.LabelSolretorStockActual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanelSolretorSSCCEmStock
        '
        Me.FlowLayoutPanelSolretorSSCCEmStock.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanelSolretorSSCCEmStock.AutoScroll = True
        Me.FlowLayoutPanelSolretorSSCCEmStock.BackColor = System.Drawing.Color.Beige
        Me.FlowLayoutPanelSolretorSSCCEmStock.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FlowLayoutPanelSolretorSSCCEmStock.Location = New System.Drawing.Point(172, 148)
        Me.FlowLayoutPanelSolretorSSCCEmStock.Name = "FlowLayoutPanelSolretorSSCCEmStock"
        Me.FlowLayoutPanelSolretorSSCCEmStock.Size = New System.Drawing.Size(720, 353)
        Me.FlowLayoutPanelSolretorSSCCEmStock.TabIndex = 9
        '
        'LabelSolretorArtigoDescricao
        '
        Me.LabelSolretorArtigoDescricao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSolretorArtigoDescricao.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorArtigoDescricao.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorArtigoDescricao.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelSolretorArtigoDescricao.Location = New System.Drawing.Point(172, 504)
        Me.LabelSolretorArtigoDescricao.Name = "LabelSolretorArtigoDescricao"
        Me.LabelSolretorArtigoDescricao.Size = New System.Drawing.Size(720, 46)
        Me.LabelSolretorArtigoDescricao.TabIndex = 8
        Me.LabelSolretorArtigoDescricao.Text = "Descrição"
        Me.LabelSolretorArtigoDescricao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanelArmazens
        '
        Me.FlowLayoutPanelArmazens.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanelArmazens.BackColor = System.Drawing.Color.White
        Me.FlowLayoutPanelArmazens.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FlowLayoutPanelArmazens.Location = New System.Drawing.Point(172, 3)
        Me.FlowLayoutPanelArmazens.Name = "FlowLayoutPanelArmazens"
        Me.FlowLayoutPanelArmazens.Size = New System.Drawing.Size(720, 139)
        Me.FlowLayoutPanelArmazens.TabIndex = 0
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
        Me.Button9.Visible = False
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
        Me.Button8.Visible = False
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
        Me.Button7.Visible = False
        '
        'Button6
        '
        Me.Button6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.BackColor = System.Drawing.Color.Transparent
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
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
        Me.Button5.Visible = False
        '
        'Button4
        '
        Me.Button4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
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
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(3, 64)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(86, 55)
        Me.Button2.TabIndex = 1
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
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
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Timeretiquetapequena
        '
        Me.Timeretiquetapequena.Interval = 2000
        '
        'FormSolretorConsultaStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1003, 614)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretorConsultaStock"
        Me.Tag = "3.01"
        Me.Text = "Consulta Stock"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelSolretorEtiqueta.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSolretorEAN As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSolretorCodArtigo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanelArmazens As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents LabelSolretorArtigoDescricao As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanelSolretorSSCCEmStock As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents LabelSolretorStockActualSSCC As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorStockActual As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorDtValidade As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorDataProducao As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorArtigoLote As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorArtigoCodigo As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorSsccActual As System.Windows.Forms.Label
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
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LabelRetirar As System.Windows.Forms.Label
    Friend WithEvents ButtonRetiraCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonRetiraOK As System.Windows.Forms.Button
    Friend WithEvents TextBoxQtdRetirar As System.Windows.Forms.TextBox
End Class
