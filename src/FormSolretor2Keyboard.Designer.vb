<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretor2Keyboard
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
        Me.FlowLayoutPanelTeclas = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        '
        'FlowLayoutPanelTeclas
        '
        Me.FlowLayoutPanelTeclas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanelTeclas.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanelTeclas.Name = "FlowLayoutPanelTeclas"
        Me.FlowLayoutPanelTeclas.Padding = New System.Windows.Forms.Padding(6)
        Me.FlowLayoutPanelTeclas.Size = New System.Drawing.Size(682, 342)
        Me.FlowLayoutPanelTeclas.TabIndex = 0
        '
        'FormSolretor2Keyboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(682, 342)
        Me.Controls.Add(Me.FlowLayoutPanelTeclas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormSolretor2Keyboard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Teclado"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanelTeclas As System.Windows.Forms.FlowLayoutPanel
End Class
