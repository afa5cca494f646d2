<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretor2TranfArmazem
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor2TranfArmazem))
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btGravar = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lbSSCC = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelSolretorCodArtigo = New System.Windows.Forms.Label()
        Me.DataGridViewSSCCTransferir = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelSolretorCusto = New System.Windows.Forms.Label()
        Me.LabelSolretorArmazemDestino = New System.Windows.Forms.Label()
        Me.LabelSolretorArmazemOrigem = New System.Windows.Forms.Label()
        Me.LabelSolretorQuantidade = New System.Windows.Forms.Label()
        Me.LabelSolretorLote = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelDescArtigo = New System.Windows.Forms.Label()
        Me.TextBoxSSCC = New System.Windows.Forms.TextBox()
        Me.FlowLayoutPanelArmazens = New System.Windows.Forms.FlowLayoutPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridViewSSCCTransferir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(4, 3)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(0, 0)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(3, 421)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(78, 54)
        Me.Button1.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.Button1, "Fecha Janela")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btGravar
        '
        Me.btGravar.BackgroundImage = CType(resources.GetObject("btGravar.BackgroundImage"), System.Drawing.Image)
        Me.btGravar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btGravar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btGravar.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.btGravar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btGravar.Location = New System.Drawing.Point(3, 63)
        Me.btGravar.Name = "btGravar"
        Me.btGravar.Size = New System.Drawing.Size(78, 54)
        Me.btGravar.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.btGravar, "Grava Para SAP")
        Me.btGravar.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(3, 3)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(78, 54)
        Me.Button3.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.Button3, "Limpa Dados no Ecrã")
        Me.Button3.UseVisualStyleBackColor = True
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.lbSSCC)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelSolretorCodArtigo)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridViewSSCCTransferir)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelSolretorCusto)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelSolretorArmazemDestino)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelSolretorArmazemOrigem)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelSolretorQuantidade)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelSolretorLote)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelDescArtigo)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBoxSSCC)
        Me.SplitContainer1.Panel1.Controls.Add(Me.FlowLayoutPanelArmazens)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(787, 478)
        Me.SplitContainer1.SplitterDistance = 699
        Me.SplitContainer1.TabIndex = 10
        '
        'lbSSCC
        '
        Me.lbSSCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSSCC.Location = New System.Drawing.Point(69, 7)
        Me.lbSSCC.Name = "lbSSCC"
        Me.lbSSCC.Size = New System.Drawing.Size(182, 23)
        Me.lbSSCC.TabIndex = 27
        Me.lbSSCC.Text = "SSCC Atual"
        Me.lbSSCC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(95, 95)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 23)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "0"
        Me.Label8.Visible = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(504, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 35)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Qtd:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(244, 94)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 23)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Lote:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(238, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 23)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Descrição:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(257, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 23)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Código:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelSolretorCodArtigo
        '
        Me.LabelSolretorCodArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorCodArtigo.Location = New System.Drawing.Point(300, 8)
        Me.LabelSolretorCodArtigo.Name = "LabelSolretorCodArtigo"
        Me.LabelSolretorCodArtigo.Size = New System.Drawing.Size(239, 23)
        Me.LabelSolretorCodArtigo.TabIndex = 14
        Me.LabelSolretorCodArtigo.Text = "Codigo"
        Me.LabelSolretorCodArtigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataGridViewSSCCTransferir
        '
        Me.DataGridViewSSCCTransferir.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewSSCCTransferir.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewSSCCTransferir.Location = New System.Drawing.Point(12, 125)
        Me.DataGridViewSSCCTransferir.Name = "DataGridViewSSCCTransferir"
        Me.DataGridViewSSCCTransferir.Size = New System.Drawing.Size(678, 211)
        Me.DataGridViewSSCCTransferir.TabIndex = 21
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 339)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(141, 23)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Armazem Destino"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 23)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Armazem Origem:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelSolretorCusto
        '
        Me.LabelSolretorCusto.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorCusto.Location = New System.Drawing.Point(590, 6)
        Me.LabelSolretorCusto.Name = "LabelSolretorCusto"
        Me.LabelSolretorCusto.Size = New System.Drawing.Size(100, 23)
        Me.LabelSolretorCusto.TabIndex = 18
        Me.LabelSolretorCusto.Text = "0"
        Me.LabelSolretorCusto.Visible = False
        '
        'LabelSolretorArmazemDestino
        '
        Me.LabelSolretorArmazemDestino.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelSolretorArmazemDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorArmazemDestino.ForeColor = System.Drawing.Color.Red
        Me.LabelSolretorArmazemDestino.Location = New System.Drawing.Point(155, 339)
        Me.LabelSolretorArmazemDestino.Name = "LabelSolretorArmazemDestino"
        Me.LabelSolretorArmazemDestino.Size = New System.Drawing.Size(141, 23)
        Me.LabelSolretorArmazemDestino.TabIndex = 16
        '
        'LabelSolretorArmazemOrigem
        '
        Me.LabelSolretorArmazemOrigem.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorArmazemOrigem.ForeColor = System.Drawing.Color.Red
        Me.LabelSolretorArmazemOrigem.Location = New System.Drawing.Point(12, 97)
        Me.LabelSolretorArmazemOrigem.Name = "LabelSolretorArmazemOrigem"
        Me.LabelSolretorArmazemOrigem.Size = New System.Drawing.Size(141, 23)
        Me.LabelSolretorArmazemOrigem.TabIndex = 17
        '
        'LabelSolretorQuantidade
        '
        Me.LabelSolretorQuantidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorQuantidade.Location = New System.Drawing.Point(542, 86)
        Me.LabelSolretorQuantidade.Name = "LabelSolretorQuantidade"
        Me.LabelSolretorQuantidade.Size = New System.Drawing.Size(148, 35)
        Me.LabelSolretorQuantidade.TabIndex = 12
        Me.LabelSolretorQuantidade.Text = "Quantidade"
        Me.LabelSolretorQuantidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelSolretorLote
        '
        Me.LabelSolretorLote.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelSolretorLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorLote.Location = New System.Drawing.Point(299, 94)
        Me.LabelSolretorLote.Name = "LabelSolretorLote"
        Me.LabelSolretorLote.Size = New System.Drawing.Size(209, 23)
        Me.LabelSolretorLote.TabIndex = 11
        Me.LabelSolretorLote.Text = "Lote"
        Me.LabelSolretorLote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 23)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "SSCC:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelDescArtigo
        '
        Me.LabelDescArtigo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelDescArtigo.AutoEllipsis = True
        Me.LabelDescArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDescArtigo.Location = New System.Drawing.Point(299, 34)
        Me.LabelDescArtigo.Name = "LabelDescArtigo"
        Me.LabelDescArtigo.Size = New System.Drawing.Size(389, 52)
        Me.LabelDescArtigo.TabIndex = 15
        Me.LabelDescArtigo.Text = "Descricao"
        '
        'TextBoxSSCC
        '
        Me.TextBoxSSCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSSCC.Location = New System.Drawing.Point(12, 34)
        Me.TextBoxSSCC.Name = "TextBoxSSCC"
        Me.TextBoxSSCC.Size = New System.Drawing.Size(219, 26)
        Me.TextBoxSSCC.TabIndex = 10
        '
        'FlowLayoutPanelArmazens
        '
        Me.FlowLayoutPanelArmazens.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanelArmazens.AutoScroll = True
        Me.FlowLayoutPanelArmazens.Location = New System.Drawing.Point(12, 365)
        Me.FlowLayoutPanelArmazens.Name = "FlowLayoutPanelArmazens"
        Me.FlowLayoutPanelArmazens.Size = New System.Drawing.Size(678, 110)
        Me.FlowLayoutPanelArmazens.TabIndex = 9
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Button4, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.btGravar, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Button3, 0, 0)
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
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(84, 478)
        Me.TableLayoutPanel1.TabIndex = 0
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
        'FormSolretor2TranfArmazem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(787, 478)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretor2TranfArmazem"
        Me.Text = "Transferencias de Armazem"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridViewSSCCTransferir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btGravar As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents LabelSolretorCodArtigo As System.Windows.Forms.Label

    Friend WithEvents DataGridViewSSCCTransferir As System.Windows.Forms.DataGridView

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorCusto As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorArmazemDestino As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorArmazemOrigem As System.Windows.Forms.Label

    Friend WithEvents LabelSolretorQuantidade As System.Windows.Forms.Label

    Friend WithEvents LabelSolretorLote As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelDescArtigo As System.Windows.Forms.Label
    Friend WithEvents TextBoxSSCC As System.Windows.Forms.TextBox
    Friend WithEvents FlowLayoutPanelArmazens As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbSSCC As System.Windows.Forms.Label

End Class
