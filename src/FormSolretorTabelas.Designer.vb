<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretorTabelas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretorTabelas))
        Me.ButtonTabLinhasProd = New System.Windows.Forms.Button()
        Me.ButtonTabArtigos = New System.Windows.Forms.Button()
        Me.DataGridViewTabelas = New System.Windows.Forms.DataGridView()
        Me.ButtonNovoArt = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ButtonEditaArtigo = New System.Windows.Forms.Button()
        Me.SplitContainer11 = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.DataGridViewTabelas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer11.Panel1.SuspendLayout()
        Me.SplitContainer11.Panel2.SuspendLayout()
        Me.SplitContainer11.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonTabLinhasProd
        '
        Me.ButtonTabLinhasProd.BackColor = System.Drawing.Color.Transparent
        Me.ButtonTabLinhasProd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonTabLinhasProd.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ButtonTabLinhasProd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTabLinhasProd.ForeColor = System.Drawing.Color.Black
        Me.ButtonTabLinhasProd.Image = CType(resources.GetObject("ButtonTabLinhasProd.Image"), System.Drawing.Image)
        Me.ButtonTabLinhasProd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonTabLinhasProd.Location = New System.Drawing.Point(3, 63)
        Me.ButtonTabLinhasProd.Name = "ButtonTabLinhasProd"
        Me.ButtonTabLinhasProd.Size = New System.Drawing.Size(124, 54)
        Me.ButtonTabLinhasProd.TabIndex = 2
        Me.ButtonTabLinhasProd.Text = "Linhas " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Produção"
        Me.ButtonTabLinhasProd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.ButtonTabLinhasProd, "Carrega Linhas de Produçao")
        Me.ButtonTabLinhasProd.UseVisualStyleBackColor = False
        Me.ButtonTabLinhasProd.Visible = False
        '
        'ButtonTabArtigos
        '
        Me.ButtonTabArtigos.BackColor = System.Drawing.Color.Transparent
        Me.ButtonTabArtigos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonTabArtigos.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ButtonTabArtigos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTabArtigos.ForeColor = System.Drawing.Color.Black
        Me.ButtonTabArtigos.Image = CType(resources.GetObject("ButtonTabArtigos.Image"), System.Drawing.Image)
        Me.ButtonTabArtigos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonTabArtigos.Location = New System.Drawing.Point(3, 3)
        Me.ButtonTabArtigos.Name = "ButtonTabArtigos"
        Me.ButtonTabArtigos.Size = New System.Drawing.Size(124, 54)
        Me.ButtonTabArtigos.TabIndex = 1
        Me.ButtonTabArtigos.Text = "Artigos"
        Me.ButtonTabArtigos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.ButtonTabArtigos, "Carrega Artigos")
        Me.ButtonTabArtigos.UseVisualStyleBackColor = False
        '
        'DataGridViewTabelas
        '
        Me.DataGridViewTabelas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridViewTabelas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewTabelas.Location = New System.Drawing.Point(15, 12)
        Me.DataGridViewTabelas.Name = "DataGridViewTabelas"
        Me.DataGridViewTabelas.Size = New System.Drawing.Size(842, 518)
        Me.DataGridViewTabelas.TabIndex = 0
        '
        'ButtonNovoArt
        '
        Me.ButtonNovoArt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonNovoArt.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.ButtonNovoArt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonNovoArt.Image = CType(resources.GetObject("ButtonNovoArt.Image"), System.Drawing.Image)
        Me.ButtonNovoArt.Location = New System.Drawing.Point(97, 544)
        Me.ButtonNovoArt.Name = "ButtonNovoArt"
        Me.ButtonNovoArt.Size = New System.Drawing.Size(58, 58)
        Me.ButtonNovoArt.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.ButtonNovoArt, "Novo Artigo")
        Me.ButtonNovoArt.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(779, 544)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(78, 58)
        Me.Button2.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.Button2, "Fecha Janela")
        Me.Button2.UseVisualStyleBackColor = False
        '
        'ButtonEditaArtigo
        '
        Me.ButtonEditaArtigo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonEditaArtigo.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.ButtonEditaArtigo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonEditaArtigo.Image = CType(resources.GetObject("ButtonEditaArtigo.Image"), System.Drawing.Image)
        Me.ButtonEditaArtigo.Location = New System.Drawing.Point(15, 544)
        Me.ButtonEditaArtigo.Name = "ButtonEditaArtigo"
        Me.ButtonEditaArtigo.Size = New System.Drawing.Size(58, 58)
        Me.ButtonEditaArtigo.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.ButtonEditaArtigo, "Edita Artigo")
        Me.ButtonEditaArtigo.UseVisualStyleBackColor = True
        '
        'SplitContainer11
        '
        Me.SplitContainer11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer11.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer11.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer11.Name = "SplitContainer11"
        '
        'SplitContainer11.Panel1
        '
        Me.SplitContainer11.Panel1.Controls.Add(Me.TableLayoutPanel1)
        '
        'SplitContainer11.Panel2
        '
        Me.SplitContainer11.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer11.Panel2.Controls.Add(Me.Button2)
        Me.SplitContainer11.Panel2.Controls.Add(Me.ButtonNovoArt)
        Me.SplitContainer11.Panel2.Controls.Add(Me.DataGridViewTabelas)
        Me.SplitContainer11.Panel2.Controls.Add(Me.ButtonEditaArtigo)
        Me.SplitContainer11.Size = New System.Drawing.Size(1003, 614)
        Me.SplitContainer11.SplitterDistance = 130
        Me.SplitContainer11.TabIndex = 5
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonTabArtigos, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonTabLinhasProd, 0, 1)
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
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(130, 614)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'FormSolretorTabelas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(1003, 614)
        Me.Controls.Add(Me.SplitContainer11)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretorTabelas"
        Me.Text = "Tabelas de Artigos"
        CType(Me.DataGridViewTabelas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer11.Panel1.ResumeLayout(False)
        Me.SplitContainer11.Panel2.ResumeLayout(False)
        Me.SplitContainer11.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridViewTabelas As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonTabLinhasProd As System.Windows.Forms.Button
    Friend WithEvents ButtonTabArtigos As System.Windows.Forms.Button
    Friend WithEvents ButtonNovoArt As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ButtonEditaArtigo As System.Windows.Forms.Button
    Friend WithEvents SplitContainer11 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
