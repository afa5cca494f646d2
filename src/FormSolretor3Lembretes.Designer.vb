<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretor3Lembretes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor3Lembretes))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.ButtonSolretorConcluido = New System.Windows.Forms.Button()
        Me.ButtonSolretorNovoLembrete = New System.Windows.Forms.Button()
        Me.LabelSolretorUtilizador = New System.Windows.Forms.Label()
        Me.LabelSolretorIdLembrete = New System.Windows.Forms.Label()
        Me.LabelIDLembrete = New System.Windows.Forms.Label()
        Me.LabelUtilizador = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxSolretorColcluido = New System.Windows.Forms.CheckBox()
        Me.TextBoxSolretorLembrete = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretorTituloLembrete = New System.Windows.Forms.TextBox()
        Me.DateTimePickerSolretorDataLembrete = New System.Windows.Forms.DateTimePicker()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Panel2.Controls.Add(Me.ButtonSolretorConcluido)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ButtonSolretorNovoLembrete)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelSolretorUtilizador)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelSolretorIdLembrete)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelIDLembrete)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelUtilizador)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Size = New System.Drawing.Size(700, 450)
        Me.SplitContainer1.SplitterDistance = 203
        Me.SplitContainer1.TabIndex = 0
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(203, 450)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'ButtonSolretorConcluido
        '
        Me.ButtonSolretorConcluido.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSolretorConcluido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSolretorConcluido.Image = My.Resources.Resources.Spell
        Me.ButtonSolretorConcluido.Location = New System.Drawing.Point(422, 139)
        Me.ButtonSolretorConcluido.Name = "ButtonSolretorConcluido"
        Me.ButtonSolretorConcluido.Size = New System.Drawing.Size(68, 61)
        Me.ButtonSolretorConcluido.TabIndex = 7
        Me.ButtonSolretorConcluido.Text = "Concluído"
        Me.ButtonSolretorConcluido.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonSolretorConcluido.UseVisualStyleBackColor = True
        '
        'ButtonSolretorNovoLembrete
        '
        Me.ButtonSolretorNovoLembrete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSolretorNovoLembrete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSolretorNovoLembrete.Image = My.Resources.Resources.Notes
        Me.ButtonSolretorNovoLembrete.Location = New System.Drawing.Point(422, 72)
        Me.ButtonSolretorNovoLembrete.Name = "ButtonSolretorNovoLembrete"
        Me.ButtonSolretorNovoLembrete.Size = New System.Drawing.Size(68, 61)
        Me.ButtonSolretorNovoLembrete.TabIndex = 6
        Me.ButtonSolretorNovoLembrete.Text = "Novo"
        Me.ButtonSolretorNovoLembrete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonSolretorNovoLembrete.UseVisualStyleBackColor = True
        '
        'LabelSolretorUtilizador
        '
        Me.LabelSolretorUtilizador.AutoSize = True
        Me.LabelSolretorUtilizador.Location = New System.Drawing.Point(70, 9)
        Me.LabelSolretorUtilizador.Name = "LabelSolretorUtilizador"
        Me.LabelSolretorUtilizador.Size = New System.Drawing.Size(0, 13)
        Me.LabelSolretorUtilizador.TabIndex = 5
        '
        'LabelSolretorIdLembrete
        '
        Me.LabelSolretorIdLembrete.AutoSize = True
        Me.LabelSolretorIdLembrete.Location = New System.Drawing.Point(375, 9)
        Me.LabelSolretorIdLembrete.Name = "LabelSolretorIdLembrete"
        Me.LabelSolretorIdLembrete.Size = New System.Drawing.Size(21, 13)
        Me.LabelSolretorIdLembrete.TabIndex = 5
        Me.LabelSolretorIdLembrete.Text = "ID:"
        Me.LabelSolretorIdLembrete.Visible = False
        '
        'LabelIDLembrete
        '
        Me.LabelIDLembrete.AutoSize = True
        Me.LabelIDLembrete.Location = New System.Drawing.Point(348, 9)
        Me.LabelIDLembrete.Name = "LabelIDLembrete"
        Me.LabelIDLembrete.Size = New System.Drawing.Size(21, 13)
        Me.LabelIDLembrete.TabIndex = 5
        Me.LabelIDLembrete.Text = "ID:"
        Me.LabelIDLembrete.Visible = False
        '
        'LabelUtilizador
        '
        Me.LabelUtilizador.AutoSize = True
        Me.LabelUtilizador.Location = New System.Drawing.Point(11, 9)
        Me.LabelUtilizador.Name = "LabelUtilizador"
        Me.LabelUtilizador.Size = New System.Drawing.Size(53, 13)
        Me.LabelUtilizador.TabIndex = 5
        Me.LabelUtilizador.Text = "Utilizador:"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Image = My.Resources.Resources.Save
        Me.Button2.Location = New System.Drawing.Point(422, 310)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(68, 61)
        Me.Button2.TabIndex = 4
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = My.Resources.Resources.Shutdown
        Me.Button1.Location = New System.Drawing.Point(422, 377)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(68, 61)
        Me.Button1.TabIndex = 3
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox1.Controls.Add(Me.CheckBoxSolretorColcluido)
        Me.GroupBox1.Controls.Add(Me.TextBoxSolretorLembrete)
        Me.GroupBox1.Controls.Add(Me.TextBoxSolretorTituloLembrete)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerSolretorDataLembrete)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 55)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(413, 383)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'CheckBoxSolretorColcluido
        '
        Me.CheckBoxSolretorColcluido.AutoSize = True
        Me.CheckBoxSolretorColcluido.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSolretorColcluido.Location = New System.Drawing.Point(16, 19)
        Me.CheckBoxSolretorColcluido.Name = "CheckBoxSolretorColcluido"
        Me.CheckBoxSolretorColcluido.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBoxSolretorColcluido.Size = New System.Drawing.Size(98, 24)
        Me.CheckBoxSolretorColcluido.TabIndex = 3
        Me.CheckBoxSolretorColcluido.Text = "Concluído"
        Me.CheckBoxSolretorColcluido.UseVisualStyleBackColor = True
        '
        'TextBoxSolretorLembrete
        '
        Me.TextBoxSolretorLembrete.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSolretorLembrete.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorLembrete.Location = New System.Drawing.Point(7, 83)
        Me.TextBoxSolretorLembrete.Multiline = True
        Me.TextBoxSolretorLembrete.Name = "TextBoxSolretorLembrete"
        Me.TextBoxSolretorLembrete.Size = New System.Drawing.Size(400, 293)
        Me.TextBoxSolretorLembrete.TabIndex = 2
        '
        'TextBoxSolretorTituloLembrete
        '
        Me.TextBoxSolretorTituloLembrete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSolretorTituloLembrete.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBoxSolretorTituloLembrete.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorTituloLembrete.Location = New System.Drawing.Point(6, 51)
        Me.TextBoxSolretorTituloLembrete.Name = "TextBoxSolretorTituloLembrete"
        Me.TextBoxSolretorTituloLembrete.Size = New System.Drawing.Size(401, 26)
        Me.TextBoxSolretorTituloLembrete.TabIndex = 0
        '
        'DateTimePickerSolretorDataLembrete
        '
        Me.DateTimePickerSolretorDataLembrete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerSolretorDataLembrete.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerSolretorDataLembrete.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerSolretorDataLembrete.Location = New System.Drawing.Point(292, 17)
        Me.DateTimePickerSolretorDataLembrete.Name = "DateTimePickerSolretorDataLembrete"
        Me.DateTimePickerSolretorDataLembrete.Size = New System.Drawing.Size(115, 26)
        Me.DateTimePickerSolretorDataLembrete.TabIndex = 1
        '
        'FormSolretor3Lembretes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(700, 450)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretor3Lembretes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "8.01"
        Me.Text = "FormSolretor3Lembretes"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DateTimePickerSolretorDataLembrete As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBoxSolretorTituloLembrete As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBoxSolretorLembrete As System.Windows.Forms.TextBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CheckBoxSolretorColcluido As System.Windows.Forms.CheckBox
    Friend WithEvents LabelSolretorUtilizador As System.Windows.Forms.Label
    Friend WithEvents LabelUtilizador As System.Windows.Forms.Label
    Friend WithEvents LabelIDLembrete As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorIdLembrete As System.Windows.Forms.Label
    Friend WithEvents ButtonSolretorNovoLembrete As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorConcluido As System.Windows.Forms.Button
End Class
