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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretorConsultaStock))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelSolretorSsccActual = New System.Windows.Forms.Label()
        Me.TextBoxSolretorEAN = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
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
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Silver
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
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
        Me.Button4.BackColor = System.Drawing.Color.Transparent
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
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FormSolretorConsultaStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1003, 614)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretorConsultaStock"
        Me.Text = "FormSolretorConsultaStock"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
