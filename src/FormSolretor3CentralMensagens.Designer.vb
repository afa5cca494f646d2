<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretor3CentralMensagens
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor3CentralMensagens))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ButtonSolretorNovoLembrete = New System.Windows.Forms.Button()
        Me.ButtonSolretorConcluido = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.DateTimePickerSolretorDataLembrete = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxSolretorTituloLembrete = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretorLembrete = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Stickies.ico")
        Me.ImageList1.Images.SetKeyName(1, "All-mail.ico")
        Me.ImageList1.Images.SetKeyName(2, "Address-Book.ico")
        Me.ImageList1.Images.SetKeyName(3, "AddressBook.ico")
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(1, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(781, 449)
        Me.TabControl1.TabIndex = 17
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.FlowLayoutPanel1)
        Me.TabPage1.Controls.Add(Me.FlowLayoutPanel3)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.ButtonSolretorNovoLembrete)
        Me.TabPage1.Controls.Add(Me.ButtonSolretorConcluido)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(773, 423)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Envio de Mensagens"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(4, 5)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(221, 412)
        Me.FlowLayoutPanel1.TabIndex = 22
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(231, 6)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(536, 137)
        Me.FlowLayoutPanel3.TabIndex = 21
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = Global.RENLENO.My.Resources.Resources.Stop_2
        Me.Button1.Location = New System.Drawing.Point(699, 356)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(68, 61)
        Me.Button1.TabIndex = 17
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Image = Global.RENLENO.My.Resources.Resources.Save
        Me.Button2.Location = New System.Drawing.Point(699, 289)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(68, 61)
        Me.Button2.TabIndex = 18
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ButtonSolretorNovoLembrete
        '
        Me.ButtonSolretorNovoLembrete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSolretorNovoLembrete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSolretorNovoLembrete.Image = Global.RENLENO.My.Resources.Resources.Notes
        Me.ButtonSolretorNovoLembrete.Location = New System.Drawing.Point(699, 155)
        Me.ButtonSolretorNovoLembrete.Name = "ButtonSolretorNovoLembrete"
        Me.ButtonSolretorNovoLembrete.Size = New System.Drawing.Size(68, 61)
        Me.ButtonSolretorNovoLembrete.TabIndex = 19
        Me.ButtonSolretorNovoLembrete.Text = "Novo"
        Me.ButtonSolretorNovoLembrete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonSolretorNovoLembrete.UseVisualStyleBackColor = True
        '
        'ButtonSolretorConcluido
        '
        Me.ButtonSolretorConcluido.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSolretorConcluido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSolretorConcluido.Image = Global.RENLENO.My.Resources.Resources.Spell
        Me.ButtonSolretorConcluido.Location = New System.Drawing.Point(699, 222)
        Me.ButtonSolretorConcluido.Name = "ButtonSolretorConcluido"
        Me.ButtonSolretorConcluido.Size = New System.Drawing.Size(68, 61)
        Me.ButtonSolretorConcluido.TabIndex = 20
        Me.ButtonSolretorConcluido.Text = "Enviar"
        Me.ButtonSolretorConcluido.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonSolretorConcluido.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.DateTimePickerSolretorDataLembrete)
        Me.Panel3.Controls.Add(Me.TextBoxSolretorTituloLembrete)
        Me.Panel3.Controls.Add(Me.TextBoxSolretorLembrete)
        Me.Panel3.Location = New System.Drawing.Point(231, 149)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(462, 268)
        Me.Panel3.TabIndex = 16
        '
        'DateTimePickerSolretorDataLembrete
        '
        Me.DateTimePickerSolretorDataLembrete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerSolretorDataLembrete.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerSolretorDataLembrete.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerSolretorDataLembrete.Location = New System.Drawing.Point(344, 6)
        Me.DateTimePickerSolretorDataLembrete.Name = "DateTimePickerSolretorDataLembrete"
        Me.DateTimePickerSolretorDataLembrete.Size = New System.Drawing.Size(115, 26)
        Me.DateTimePickerSolretorDataLembrete.TabIndex = 5
        '
        'TextBoxSolretorTituloLembrete
        '
        Me.TextBoxSolretorTituloLembrete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSolretorTituloLembrete.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBoxSolretorTituloLembrete.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorTituloLembrete.Location = New System.Drawing.Point(0, 38)
        Me.TextBoxSolretorTituloLembrete.Name = "TextBoxSolretorTituloLembrete"
        Me.TextBoxSolretorTituloLembrete.Size = New System.Drawing.Size(462, 26)
        Me.TextBoxSolretorTituloLembrete.TabIndex = 4
        '
        'TextBoxSolretorLembrete
        '
        Me.TextBoxSolretorLembrete.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSolretorLembrete.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorLembrete.Location = New System.Drawing.Point(0, 70)
        Me.TextBoxSolretorLembrete.Multiline = True
        Me.TextBoxSolretorLembrete.Name = "TextBoxSolretorLembrete"
        Me.TextBoxSolretorLembrete.Size = New System.Drawing.Size(462, 195)
        Me.TextBoxSolretorLembrete.TabIndex = 3
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(773, 423)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Histórico de Mensagens"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Image = Global.RENLENO.My.Resources.Resources.user
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.Location = New System.Drawing.Point(217, 54)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 50)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "Button3"
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.Button3.UseVisualStyleBackColor = True
        '
        'FormSolretor3CentralMensagens
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(781, 452)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretor3CentralMensagens"
        Me.Text = "Central de Mensagens"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorNovoLembrete As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorConcluido As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxSolretorLembrete As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSolretorTituloLembrete As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePickerSolretorDataLembrete As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button3 As System.Windows.Forms.Button

End Class
