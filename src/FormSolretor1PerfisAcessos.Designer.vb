<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretor1PerfisAcessos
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxSolretorIDPerfil = New System.Windows.Forms.ComboBox()
        Me.ButtonSolretorGravar = New System.Windows.Forms.Button()
        Me.ButtonSolretorCancel = New System.Windows.Forms.Button()
        Me.DataGridViewSolretorAcessos = New System.Windows.Forms.DataGridView()
        Me.ColumnNome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnMenu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnActivo = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        CType(Me.DataGridViewSolretorAcessos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Perfil:"
        '
        'ComboBoxSolretorIDPerfil
        '
        Me.ComboBoxSolretorIDPerfil.Location = New System.Drawing.Point(60, 15)
        Me.ComboBoxSolretorIDPerfil.Name = "ComboBoxSolretorIDPerfil"
        Me.ComboBoxSolretorIDPerfil.Size = New System.Drawing.Size(100, 21)
        Me.ComboBoxSolretorIDPerfil.TabIndex = 1
        '
        'ButtonSolretorGravar
        '
        Me.ButtonSolretorGravar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSolretorGravar.Location = New System.Drawing.Point(348, 10)
        Me.ButtonSolretorGravar.Name = "ButtonSolretorGravar"
        Me.ButtonSolretorGravar.Size = New System.Drawing.Size(78, 30)
        Me.ButtonSolretorGravar.TabIndex = 2
        Me.ButtonSolretorGravar.Text = "Gravar"
        Me.ButtonSolretorGravar.UseVisualStyleBackColor = True
        '
        'ButtonSolretorCancel
        '
        Me.ButtonSolretorCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSolretorCancel.Location = New System.Drawing.Point(432, 10)
        Me.ButtonSolretorCancel.Name = "ButtonSolretorCancel"
        Me.ButtonSolretorCancel.Size = New System.Drawing.Size(78, 30)
        Me.ButtonSolretorCancel.TabIndex = 3
        Me.ButtonSolretorCancel.Text = "Fechar"
        Me.ButtonSolretorCancel.UseVisualStyleBackColor = True
        '
        'DataGridViewSolretorAcessos
        '
        Me.DataGridViewSolretorAcessos.AllowUserToAddRows = False
        Me.DataGridViewSolretorAcessos.AllowUserToDeleteRows = False
        Me.DataGridViewSolretorAcessos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewSolretorAcessos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnNome, Me.ColumnMenu, Me.ColumnActivo})
        Me.DataGridViewSolretorAcessos.Location = New System.Drawing.Point(12, 48)
        Me.DataGridViewSolretorAcessos.Name = "DataGridViewSolretorAcessos"
        Me.DataGridViewSolretorAcessos.RowHeadersVisible = False
        Me.DataGridViewSolretorAcessos.Size = New System.Drawing.Size(498, 400)
        Me.DataGridViewSolretorAcessos.TabIndex = 4
        '
        'ColumnNome
        '
        Me.ColumnNome.HeaderText = "Nome"
        Me.ColumnNome.Name = "ColumnNome"
        Me.ColumnNome.ReadOnly = True
        Me.ColumnNome.Width = 160
        '
        'ColumnMenu
        '
        Me.ColumnMenu.HeaderText = "Menu"
        Me.ColumnMenu.Name = "ColumnMenu"
        Me.ColumnMenu.ReadOnly = True
        Me.ColumnMenu.Width = 260
        '
        'ColumnActivo
        '
        Me.ColumnActivo.HeaderText = "Activo"
        Me.ColumnActivo.Name = "ColumnActivo"
        Me.ColumnActivo.Width = 55
        '
        'FormSolretor1PerfisAcessos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(522, 460)
        Me.Controls.Add(Me.DataGridViewSolretorAcessos)
        Me.Controls.Add(Me.ButtonSolretorCancel)
        Me.Controls.Add(Me.ButtonSolretorGravar)
        Me.Controls.Add(Me.ComboBoxSolretorIDPerfil)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FormSolretor1PerfisAcessos"
        Me.Text = "Perfis e Acessos"
        CType(Me.DataGridViewSolretorAcessos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSolretorIDPerfil As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonSolretorGravar As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorCancel As System.Windows.Forms.Button
    Friend WithEvents DataGridViewSolretorAcessos As System.Windows.Forms.DataGridView
    Friend WithEvents ColumnNome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnMenu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnActivo As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
