<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretorLinhaMaquina
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretorLinhaMaquina))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbMaquina = New System.Windows.Forms.ComboBox()
        Me.tbId = New System.Windows.Forms.TextBox()
        Me.tbDescricao = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btInicio = New System.Windows.Forms.Button()
        Me.btPrevious = New System.Windows.Forms.Button()
        Me.btNext = New System.Windows.Forms.Button()
        Me.btFim = New System.Windows.Forms.Button()
        Me.btSave = New System.Windows.Forms.Button()
        Me.btNovo = New System.Windows.Forms.Button()
        Me.btEliminar = New System.Windows.Forms.Button()
        Me.btSair = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.dgvLinhaMaquina = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgvLinhaMaquina, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cbMaquina)
        Me.GroupBox1.Controls.Add(Me.tbId)
        Me.GroupBox1.Controls.Add(Me.tbDescricao)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(897, 92)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(254, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 17)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Maquinas Disponívies:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbMaquina
        '
        Me.cbMaquina.FormattingEnabled = True
        Me.cbMaquina.Location = New System.Drawing.Point(392, 19)
        Me.cbMaquina.Name = "cbMaquina"
        Me.cbMaquina.Size = New System.Drawing.Size(235, 21)
        Me.cbMaquina.TabIndex = 2
        '
        'tbId
        '
        Me.tbId.Enabled = False
        Me.tbId.Location = New System.Drawing.Point(144, 20)
        Me.tbId.Name = "tbId"
        Me.tbId.Size = New System.Drawing.Size(63, 20)
        Me.tbId.TabIndex = 1
        '
        'tbDescricao
        '
        Me.tbDescricao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbDescricao.Location = New System.Drawing.Point(144, 55)
        Me.tbDescricao.Name = "tbDescricao"
        Me.tbDescricao.Size = New System.Drawing.Size(737, 20)
        Me.tbDescricao.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(15, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Linha de Produção:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(57, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Id:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btInicio
        '
        Me.btInicio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btInicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btInicio.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.btInicio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btInicio.Image = CType(resources.GetObject("btInicio.Image"), System.Drawing.Image)
        Me.btInicio.Location = New System.Drawing.Point(3, 3)
        Me.btInicio.Name = "btInicio"
        Me.btInicio.Size = New System.Drawing.Size(78, 54)
        Me.btInicio.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.btInicio, "Primeiro Registo")
        Me.btInicio.UseVisualStyleBackColor = True
        '
        'btPrevious
        '
        Me.btPrevious.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btPrevious.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btPrevious.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.btPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btPrevious.Image = CType(resources.GetObject("btPrevious.Image"), System.Drawing.Image)
        Me.btPrevious.Location = New System.Drawing.Point(3, 63)
        Me.btPrevious.Name = "btPrevious"
        Me.btPrevious.Size = New System.Drawing.Size(78, 54)
        Me.btPrevious.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.btPrevious, "Registo Anterior")
        Me.btPrevious.UseVisualStyleBackColor = True
        '
        'btNext
        '
        Me.btNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btNext.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.btNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btNext.Image = CType(resources.GetObject("btNext.Image"), System.Drawing.Image)
        Me.btNext.Location = New System.Drawing.Point(3, 123)
        Me.btNext.Name = "btNext"
        Me.btNext.Size = New System.Drawing.Size(78, 54)
        Me.btNext.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.btNext, "Registo Seguinte")
        Me.btNext.UseVisualStyleBackColor = True
        '
        'btFim
        '
        Me.btFim.BackgroundImage = CType(resources.GetObject("btFim.BackgroundImage"), System.Drawing.Image)
        Me.btFim.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btFim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btFim.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.btFim.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btFim.Location = New System.Drawing.Point(3, 183)
        Me.btFim.Name = "btFim"
        Me.btFim.Size = New System.Drawing.Size(78, 54)
        Me.btFim.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.btFim, "Ultimo Registo")
        Me.btFim.UseVisualStyleBackColor = True
        '
        'btSave
        '
        Me.btSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btSave.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.btSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btSave.Image = CType(resources.GetObject("btSave.Image"), System.Drawing.Image)
        Me.btSave.Location = New System.Drawing.Point(3, 363)
        Me.btSave.Name = "btSave"
        Me.btSave.Size = New System.Drawing.Size(78, 54)
        Me.btSave.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.btSave, "Grava Linha Produção")
        Me.btSave.UseVisualStyleBackColor = True
        '
        'btNovo
        '
        Me.btNovo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btNovo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btNovo.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.btNovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btNovo.Image = CType(resources.GetObject("btNovo.Image"), System.Drawing.Image)
        Me.btNovo.Location = New System.Drawing.Point(3, 243)
        Me.btNovo.Name = "btNovo"
        Me.btNovo.Size = New System.Drawing.Size(78, 54)
        Me.btNovo.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.btNovo, "Nova LinhaProdução")
        Me.btNovo.UseVisualStyleBackColor = True
        '
        'btEliminar
        '
        Me.btEliminar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btEliminar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btEliminar.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.btEliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btEliminar.Image = CType(resources.GetObject("btEliminar.Image"), System.Drawing.Image)
        Me.btEliminar.Location = New System.Drawing.Point(3, 303)
        Me.btEliminar.Name = "btEliminar"
        Me.btEliminar.Size = New System.Drawing.Size(78, 54)
        Me.btEliminar.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.btEliminar, "Elimina Linha Produção")
        Me.btEliminar.UseVisualStyleBackColor = True
        '
        'btSair
        '
        Me.btSair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btSair.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btSair.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.btSair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btSair.Image = CType(resources.GetObject("btSair.Image"), System.Drawing.Image)
        Me.btSair.Location = New System.Drawing.Point(3, 557)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(78, 54)
        Me.btSair.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.btSair, "Fecha Janela")
        Me.btSair.UseVisualStyleBackColor = True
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvLinhaMaquina)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1003, 614)
        Me.SplitContainer1.SplitterDistance = 915
        Me.SplitContainer1.TabIndex = 5
        '
        'dgvLinhaMaquina
        '
        Me.dgvLinhaMaquina.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvLinhaMaquina.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLinhaMaquina.Location = New System.Drawing.Point(12, 123)
        Me.dgvLinhaMaquina.Name = "dgvLinhaMaquina"
        Me.dgvLinhaMaquina.Size = New System.Drawing.Size(897, 479)
        Me.dgvLinhaMaquina.TabIndex = 4
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btSave, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.btFim, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.btEliminar, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.btNovo, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.btNext, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.btPrevious, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btInicio, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btSair, 0, 9)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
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
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(84, 614)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'FormSolretorLinhaMaquina
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(1003, 614)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretorLinhaMaquina"
        Me.Text = "Linhas de Produção - Maquina"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgvLinhaMaquina, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tbId As System.Windows.Forms.TextBox
    Friend WithEvents tbDescricao As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btInicio As System.Windows.Forms.Button
    Friend WithEvents btPrevious As System.Windows.Forms.Button
    Friend WithEvents btNext As System.Windows.Forms.Button
    Friend WithEvents btFim As System.Windows.Forms.Button
    Friend WithEvents btSave As System.Windows.Forms.Button
    Friend WithEvents btNovo As System.Windows.Forms.Button
    Friend WithEvents btEliminar As System.Windows.Forms.Button
    Friend WithEvents btSair As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dgvLinhaMaquina As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbMaquina As System.Windows.Forms.ComboBox
End Class
