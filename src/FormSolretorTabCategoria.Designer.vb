<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretorTabCategoria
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
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretorTabCategoria))
            Me.GroupBox1 = New System.Windows.Forms.GroupBox()
            Me.tbObs = New System.Windows.Forms.TextBox()
            Me.lbObs = New System.Windows.Forms.Label()
            Me.tbId = New System.Windows.Forms.TextBox()
            Me.tbDescricao = New System.Windows.Forms.TextBox()
            Me.lbDescricaCategoria = New System.Windows.Forms.Label()
            Me.lbId = New System.Windows.Forms.Label()
            Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            Me.btSave = New System.Windows.Forms.Button()
            Me.btFim = New System.Windows.Forms.Button()
            Me.btElimina = New System.Windows.Forms.Button()
            Me.btNovo = New System.Windows.Forms.Button()
            Me.btNext = New System.Windows.Forms.Button()
            Me.btPrevious = New System.Windows.Forms.Button()
            Me.btInicio = New System.Windows.Forms.Button()
            Me.btSair = New System.Windows.Forms.Button()
            Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
            Me.dgvCategoria = New System.Windows.Forms.DataGridView()
            Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
            Me.GroupBox1.SuspendLayout()
            Me.SplitContainer1.Panel1.SuspendLayout()
            Me.SplitContainer1.Panel2.SuspendLayout()
            Me.SplitContainer1.SuspendLayout()
            CType(Me.dgvCategoria, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.TableLayoutPanel2.SuspendLayout()
            Me.SuspendLayout()
            '
            'GroupBox1
            '
            Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.GroupBox1.Controls.Add(Me.tbObs)
            Me.GroupBox1.Controls.Add(Me.lbObs)
            Me.GroupBox1.Controls.Add(Me.tbId)
            Me.GroupBox1.Controls.Add(Me.tbDescricao)
            Me.GroupBox1.Controls.Add(Me.lbDescricaCategoria)
            Me.GroupBox1.Controls.Add(Me.lbId)
            Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
            Me.GroupBox1.Name = "GroupBox1"
            Me.GroupBox1.Size = New System.Drawing.Size(897, 94)
            Me.GroupBox1.TabIndex = 3
            Me.GroupBox1.TabStop = False
            '
            'tbObs
            '
            Me.tbObs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.tbObs.Location = New System.Drawing.Point(383, 25)
            Me.tbObs.Name = "tbObs"
            Me.tbObs.Size = New System.Drawing.Size(275, 20)
            Me.tbObs.TabIndex = 3
            '
            'lbObs
            '
            Me.lbObs.Location = New System.Drawing.Point(240, 25)
            Me.lbObs.Name = "lbObs"
            Me.lbObs.Size = New System.Drawing.Size(122, 17)
            Me.lbObs.TabIndex = 2
            Me.lbObs.Text = "Observações:"
            Me.lbObs.TextAlign = System.Drawing.ContentAlignment.BottomRight
            '
            'tbId
            '
            Me.tbId.Enabled = False
            Me.tbId.Location = New System.Drawing.Point(147, 25)
            Me.tbId.Name = "tbId"
            Me.tbId.Size = New System.Drawing.Size(63, 20)
            Me.tbId.TabIndex = 1
            '
            'tbDescricao
            '
            Me.tbDescricao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.tbDescricao.Location = New System.Drawing.Point(147, 50)
            Me.tbDescricao.Name = "tbDescricao"
            Me.tbDescricao.Size = New System.Drawing.Size(739, 20)
            Me.tbDescricao.TabIndex = 1
            '
            'lbDescricaCategoria
            '
            Me.lbDescricaCategoria.Location = New System.Drawing.Point(4, 50)
            Me.lbDescricaCategoria.Name = "lbDescricaCategoria"
            Me.lbDescricaCategoria.Size = New System.Drawing.Size(122, 17)
            Me.lbDescricaCategoria.TabIndex = 0
            Me.lbDescricaCategoria.Text = "Descricao Tipo Categoria"
            Me.lbDescricaCategoria.TextAlign = System.Drawing.ContentAlignment.BottomRight
            '
            'lbId
            '
            Me.lbId.Location = New System.Drawing.Point(32, 28)
            Me.lbId.Name = "lbId"
            Me.lbId.Size = New System.Drawing.Size(94, 17)
            Me.lbId.TabIndex = 0
            Me.lbId.Text = "Id:"
            Me.lbId.TextAlign = System.Drawing.ContentAlignment.TopRight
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
            Me.ToolTip1.SetToolTip(Me.btSave, "Grava Categoria")
            Me.btSave.UseVisualStyleBackColor = True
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
            'btElimina
            '
            Me.btElimina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
            Me.btElimina.Dock = System.Windows.Forms.DockStyle.Fill
            Me.btElimina.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
            Me.btElimina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.btElimina.Image = CType(resources.GetObject("btElimina.Image"), System.Drawing.Image)
            Me.btElimina.Location = New System.Drawing.Point(3, 303)
            Me.btElimina.Name = "btElimina"
            Me.btElimina.Size = New System.Drawing.Size(78, 54)
            Me.btElimina.TabIndex = 0
            Me.ToolTip1.SetToolTip(Me.btElimina, "Elimina Categoria")
            Me.btElimina.UseVisualStyleBackColor = True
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
            Me.ToolTip1.SetToolTip(Me.btNovo, "Nova Categoria")
            Me.btNovo.UseVisualStyleBackColor = True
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
            Me.SplitContainer1.Panel1.Controls.Add(Me.dgvCategoria)
            Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
            '
            'SplitContainer1.Panel2
            '
            Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel2)
            Me.SplitContainer1.Size = New System.Drawing.Size(1003, 614)
            Me.SplitContainer1.SplitterDistance = 915
            Me.SplitContainer1.TabIndex = 5
            '
            'dgvCategoria
            '
            Me.dgvCategoria.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.dgvCategoria.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
            Me.dgvCategoria.Location = New System.Drawing.Point(12, 123)
            Me.dgvCategoria.Name = "dgvCategoria"
            Me.dgvCategoria.Size = New System.Drawing.Size(897, 479)
            Me.dgvCategoria.TabIndex = 4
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
            Me.TableLayoutPanel2.Controls.Add(Me.btElimina, 0, 5)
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
            'FormSolretorTabCategoria
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.BackColor = System.Drawing.Color.Silver
            Me.ClientSize = New System.Drawing.Size(1003, 614)
            Me.Controls.Add(Me.SplitContainer1)
            Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
            Me.Name = "FormSolretorTabCategoria"
            Me.Text = "Categoria"
            Me.GroupBox1.ResumeLayout(False)
            Me.GroupBox1.PerformLayout()
            Me.SplitContainer1.Panel1.ResumeLayout(False)
            Me.SplitContainer1.Panel2.ResumeLayout(False)
            Me.SplitContainer1.ResumeLayout(False)
            CType(Me.dgvCategoria, System.ComponentModel.ISupportInitialize).EndInit()
            Me.TableLayoutPanel2.ResumeLayout(False)
            Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tbId As System.Windows.Forms.TextBox
    Friend WithEvents tbDescricao As System.Windows.Forms.TextBox
    Friend WithEvents lbDescricaCategoria As System.Windows.Forms.Label
    Friend WithEvents lbId As System.Windows.Forms.Label
    Friend WithEvents btInicio As System.Windows.Forms.Button
    Friend WithEvents btPrevious As System.Windows.Forms.Button
    Friend WithEvents btNext As System.Windows.Forms.Button
    Friend WithEvents btFim As System.Windows.Forms.Button
    Friend WithEvents btSave As System.Windows.Forms.Button
    Friend WithEvents btNovo As System.Windows.Forms.Button
    Friend WithEvents btElimina As System.Windows.Forms.Button
    Friend WithEvents btSair As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dgvCategoria As System.Windows.Forms.DataGridView
    Friend WithEvents tbObs As System.Windows.Forms.TextBox
    Friend WithEvents lbObs As System.Windows.Forms.Label
End Class
