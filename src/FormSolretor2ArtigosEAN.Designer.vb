<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretor2ArtigosEAN
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FlowLayoutPanelSolretorArtigosEAN = New System.Windows.Forms.FlowLayoutPanel()
        Me.ButtonSolretorCancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'FlowLayoutPanelSolretorArtigosEAN
        '
        Me.FlowLayoutPanelSolretorArtigosEAN.AutoScroll = True
        Me.FlowLayoutPanelSolretorArtigosEAN.Location = New System.Drawing.Point(12, 69)
        Me.FlowLayoutPanelSolretorArtigosEAN.Name = "FlowLayoutPanelSolretorArtigosEAN"
        Me.FlowLayoutPanelSolretorArtigosEAN.Size = New System.Drawing.Size(420, 351)
        Me.FlowLayoutPanelSolretorArtigosEAN.TabIndex = 0
        '
        'ButtonSolretorCancel
        '
        Me.ButtonSolretorCancel.Location = New System.Drawing.Point(354, 10)
        Me.ButtonSolretorCancel.Name = "ButtonSolretorCancel"
        Me.ButtonSolretorCancel.Size = New System.Drawing.Size(78, 55)
        Me.ButtonSolretorCancel.TabIndex = 1
        Me.ButtonSolretorCancel.Text = "Cancela"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Por Favor:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Escolha o Artigo"
        '
        'FormSolretor2ArtigosEAN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(444, 432)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonSolretorCancel)
        Me.Controls.Add(Me.FlowLayoutPanelSolretorArtigosEAN)
        Me.Name = "FormSolretor2ArtigosEAN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lista de Artigos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FlowLayoutPanelSolretorArtigosEAN As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ButtonSolretorCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
