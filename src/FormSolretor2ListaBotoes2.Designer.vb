<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretor2ListaBotoes2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor2ListaBotoes2))
        Me.FlowLayoutPanelSolretorListaBotoes = New System.Windows.Forms.FlowLayoutPanel()
        Me.ButtonSolretorCancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'FlowLayoutPanelSolretorListaBotoes
        '
        Me.FlowLayoutPanelSolretorListaBotoes.AutoScroll = True
        Me.FlowLayoutPanelSolretorListaBotoes.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanelSolretorListaBotoes.Location = New System.Drawing.Point(12, 69)
        Me.FlowLayoutPanelSolretorListaBotoes.Name = "FlowLayoutPanelSolretorListaBotoes"
        Me.FlowLayoutPanelSolretorListaBotoes.Size = New System.Drawing.Size(400, 351)
        Me.FlowLayoutPanelSolretorListaBotoes.TabIndex = 0
        '
        'ButtonSolretorCancel
        '
        Me.ButtonSolretorCancel.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSolretorCancel.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.ButtonSolretorCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSolretorCancel.Image = CType(resources.GetObject("ButtonSolretorCancel.Image"), System.Drawing.Image)
        Me.ButtonSolretorCancel.Location = New System.Drawing.Point(334, 10)
        Me.ButtonSolretorCancel.Name = "ButtonSolretorCancel"
        Me.ButtonSolretorCancel.Size = New System.Drawing.Size(78, 55)
        Me.ButtonSolretorCancel.TabIndex = 1
        Me.ButtonSolretorCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.ButtonSolretorCancel, "Cancela")
        Me.ButtonSolretorCancel.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(181, 40)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Por Favor:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Escolha o Tipo de Artigo"
        '
        'FormSolretor2ListaBotoes2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(424, 432)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonSolretorCancel)
        Me.Controls.Add(Me.FlowLayoutPanelSolretorListaBotoes)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretor2ListaBotoes2"
        Me.Text = "Lista Botões Comum"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FlowLayoutPanelSolretorListaBotoes As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ButtonSolretorCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
