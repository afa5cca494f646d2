<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretorArtigos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretorArtigos))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBoxSolretorArtigoObs = New System.Windows.Forms.GroupBox()
        Me.DataGridViewGTIN = New System.Windows.Forms.DataGridView()
        Me.GroupBoxSolretorArtigo = New System.Windows.Forms.GroupBox()
        Me.TextBoxSolretorCodInterno = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxSolretorArtigosObs = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretorArtigoDescricao = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretorArtigoEAN13 = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretorArtigoCodigo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxSolretorArtigoID = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.ButtonSolretorEliminaArtigo = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBoxSolretorArtigoObs.SuspendLayout()
        CType(Me.DataGridViewGTIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSolretorArtigo.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(3, 63)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(78, 54)
        Me.Button1.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Button1, "Registo Anterior")
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(3, 123)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(78, 54)
        Me.Button2.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Button2, "Registo Seguinte")
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(3, 243)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(78, 54)
        Me.Button3.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Button3, "Novo Artigo")
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(3, 363)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(78, 54)
        Me.Button4.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Button4, "Grava Artigo")
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Transparent
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(3, 557)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(78, 54)
        Me.Button5.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Button5, "Fecha Janela")
        Me.Button5.UseVisualStyleBackColor = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBoxSolretorArtigoObs)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBoxSolretorArtigo)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1003, 614)
        Me.SplitContainer1.SplitterDistance = 915
        Me.SplitContainer1.TabIndex = 3
        '
        'GroupBoxSolretorArtigoObs
        '
        Me.GroupBoxSolretorArtigoObs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSolretorArtigoObs.Controls.Add(Me.DataGridViewGTIN)
        Me.GroupBoxSolretorArtigoObs.Location = New System.Drawing.Point(30, 303)
        Me.GroupBoxSolretorArtigoObs.Name = "GroupBoxSolretorArtigoObs"
        Me.GroupBoxSolretorArtigoObs.Size = New System.Drawing.Size(856, 283)
        Me.GroupBoxSolretorArtigoObs.TabIndex = 8
        Me.GroupBoxSolretorArtigoObs.TabStop = False
        Me.GroupBoxSolretorArtigoObs.Text = " GTIN"
        '
        'DataGridViewGTIN
        '
        Me.DataGridViewGTIN.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewGTIN.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewGTIN.Location = New System.Drawing.Point(32, 31)
        Me.DataGridViewGTIN.Name = "DataGridViewGTIN"
        Me.DataGridViewGTIN.Size = New System.Drawing.Size(791, 235)
        Me.DataGridViewGTIN.TabIndex = 0
        '
        'GroupBoxSolretorArtigo
        '
        Me.GroupBoxSolretorArtigo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSolretorArtigo.Controls.Add(Me.TextBoxSolretorCodInterno)
        Me.GroupBoxSolretorArtigo.Controls.Add(Me.Label4)
        Me.GroupBoxSolretorArtigo.Controls.Add(Me.Label7)
        Me.GroupBoxSolretorArtigo.Controls.Add(Me.Label1)
        Me.GroupBoxSolretorArtigo.Controls.Add(Me.TextBoxSolretorArtigosObs)
        Me.GroupBoxSolretorArtigo.Controls.Add(Me.TextBoxSolretorArtigoDescricao)
        Me.GroupBoxSolretorArtigo.Controls.Add(Me.TextBoxSolretorArtigoEAN13)
        Me.GroupBoxSolretorArtigo.Controls.Add(Me.TextBoxSolretorArtigoCodigo)
        Me.GroupBoxSolretorArtigo.Controls.Add(Me.Label3)
        Me.GroupBoxSolretorArtigo.Controls.Add(Me.Label2)
        Me.GroupBoxSolretorArtigo.Controls.Add(Me.Label6)
        Me.GroupBoxSolretorArtigo.Controls.Add(Me.TextBoxSolretorArtigoID)
        Me.GroupBoxSolretorArtigo.Location = New System.Drawing.Point(29, 17)
        Me.GroupBoxSolretorArtigo.Name = "GroupBoxSolretorArtigo"
        Me.GroupBoxSolretorArtigo.Size = New System.Drawing.Size(857, 248)
        Me.GroupBoxSolretorArtigo.TabIndex = 7
        Me.GroupBoxSolretorArtigo.TabStop = False
        Me.GroupBoxSolretorArtigo.Text = " Artigo"
        '
        'TextBoxSolretorCodInterno
        '
        Me.TextBoxSolretorCodInterno.BackColor = System.Drawing.Color.White
        Me.TextBoxSolretorCodInterno.Location = New System.Drawing.Point(108, 102)
        Me.TextBoxSolretorCodInterno.Name = "TextBoxSolretorCodInterno"
        Me.TextBoxSolretorCodInterno.Size = New System.Drawing.Size(165, 20)
        Me.TextBoxSolretorCodInterno.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(37, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Cod. Interno:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(76, 143)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Obs:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(62, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Código:"
        '
        'TextBoxSolretorArtigosObs
        '
        Me.TextBoxSolretorArtigosObs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSolretorArtigosObs.BackColor = System.Drawing.Color.White
        Me.TextBoxSolretorArtigosObs.Location = New System.Drawing.Point(108, 139)
        Me.TextBoxSolretorArtigosObs.Multiline = True
        Me.TextBoxSolretorArtigosObs.Name = "TextBoxSolretorArtigosObs"
        Me.TextBoxSolretorArtigosObs.Size = New System.Drawing.Size(716, 89)
        Me.TextBoxSolretorArtigosObs.TabIndex = 6
        '
        'TextBoxSolretorArtigoDescricao
        '
        Me.TextBoxSolretorArtigoDescricao.BackColor = System.Drawing.Color.White
        Me.TextBoxSolretorArtigoDescricao.Location = New System.Drawing.Point(108, 66)
        Me.TextBoxSolretorArtigoDescricao.Name = "TextBoxSolretorArtigoDescricao"
        Me.TextBoxSolretorArtigoDescricao.Size = New System.Drawing.Size(423, 20)
        Me.TextBoxSolretorArtigoDescricao.TabIndex = 2
        '
        'TextBoxSolretorArtigoEAN13
        '
        Me.TextBoxSolretorArtigoEAN13.BackColor = System.Drawing.Color.White
        Me.TextBoxSolretorArtigoEAN13.Location = New System.Drawing.Point(366, 102)
        Me.TextBoxSolretorArtigoEAN13.Name = "TextBoxSolretorArtigoEAN13"
        Me.TextBoxSolretorArtigoEAN13.Size = New System.Drawing.Size(165, 20)
        Me.TextBoxSolretorArtigoEAN13.TabIndex = 3
        '
        'TextBoxSolretorArtigoCodigo
        '
        Me.TextBoxSolretorArtigoCodigo.BackColor = System.Drawing.Color.White
        Me.TextBoxSolretorArtigoCodigo.Location = New System.Drawing.Point(108, 30)
        Me.TextBoxSolretorArtigoCodigo.Name = "TextBoxSolretorArtigoCodigo"
        Me.TextBoxSolretorArtigoCodigo.Size = New System.Drawing.Size(230, 20)
        Me.TextBoxSolretorArtigoCodigo.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(319, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "EAN13:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(47, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Descrição:"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(710, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "ID:"
        '
        'TextBoxSolretorArtigoID
        '
        Me.TextBoxSolretorArtigoID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSolretorArtigoID.Enabled = False
        Me.TextBoxSolretorArtigoID.Location = New System.Drawing.Point(734, 30)
        Me.TextBoxSolretorArtigoID.Name = "TextBoxSolretorArtigoID"
        Me.TextBoxSolretorArtigoID.Size = New System.Drawing.Size(90, 20)
        Me.TextBoxSolretorArtigoID.TabIndex = 2
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Button7, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Button6, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button5, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Button2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Button3, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Button4, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorEliminaArtigo, 0, 5)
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
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(84, 614)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Transparent
        Me.Button7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(3, 183)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(78, 54)
        Me.Button7.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.Button7, "Ultimo Registo")
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Transparent
        Me.Button6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(3, 3)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(78, 54)
        Me.Button6.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.Button6, "Primeiro Registo")
        Me.Button6.UseVisualStyleBackColor = False
        '
        'ButtonSolretorEliminaArtigo
        '
        Me.ButtonSolretorEliminaArtigo.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSolretorEliminaArtigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorEliminaArtigo.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ButtonSolretorEliminaArtigo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSolretorEliminaArtigo.Image = CType(resources.GetObject("ButtonSolretorEliminaArtigo.Image"), System.Drawing.Image)
        Me.ButtonSolretorEliminaArtigo.Location = New System.Drawing.Point(3, 303)
        Me.ButtonSolretorEliminaArtigo.Name = "ButtonSolretorEliminaArtigo"
        Me.ButtonSolretorEliminaArtigo.Size = New System.Drawing.Size(78, 54)
        Me.ButtonSolretorEliminaArtigo.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.ButtonSolretorEliminaArtigo, "Elimina Artigo")
        Me.ButtonSolretorEliminaArtigo.UseVisualStyleBackColor = False
        '
        'FormSolretorArtigos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1003, 614)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretorArtigos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Artigos"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBoxSolretorArtigoObs.ResumeLayout(False)
        CType(Me.DataGridViewGTIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSolretorArtigo.ResumeLayout(False)
        Me.GroupBoxSolretorArtigo.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TextBoxSolretorArtigosObs As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ButtonSolretorEliminaArtigo As System.Windows.Forms.Button
    Friend WithEvents GroupBoxSolretorArtigo As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSolretorArtigoID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSolretorArtigoCodigo As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSolretorArtigoEAN13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSolretorArtigoDescricao As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxSolretorArtigoObs As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewGTIN As System.Windows.Forms.DataGridView
    Friend WithEvents TextBoxSolretorCodInterno As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
