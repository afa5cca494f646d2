<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretorCalculadora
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
        Me.TextBoxSolretorVisor = New System.Windows.Forms.TextBox()
        Me.FlowLayoutPanelTeclas = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        '
        'TextBoxSolretorVisor
        '
        Me.TextBoxSolretorVisor.BackColor = System.Drawing.Color.White
        Me.TextBoxSolretorVisor.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorVisor.Location = New System.Drawing.Point(12, 12)
        Me.TextBoxSolretorVisor.Name = "TextBoxSolretorVisor"
        Me.TextBoxSolretorVisor.ReadOnly = True
        Me.TextBoxSolretorVisor.Size = New System.Drawing.Size(258, 35)
        Me.TextBoxSolretorVisor.TabIndex = 0
        Me.TextBoxSolretorVisor.Text = "0"
        Me.TextBoxSolretorVisor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FlowLayoutPanelTeclas
        '
        Me.FlowLayoutPanelTeclas.Location = New System.Drawing.Point(9, 53)
        Me.FlowLayoutPanelTeclas.Name = "FlowLayoutPanelTeclas"
        Me.FlowLayoutPanelTeclas.Size = New System.Drawing.Size(266, 280)
        Me.FlowLayoutPanelTeclas.TabIndex = 1
        '
        'FormSolretorCalculadora
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(282, 340)
        Me.Controls.Add(Me.FlowLayoutPanelTeclas)
        Me.Controls.Add(Me.TextBoxSolretorVisor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormSolretorCalculadora"
        Me.Text = "Calculadora"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxSolretorVisor As System.Windows.Forms.TextBox
    Friend WithEvents FlowLayoutPanelTeclas As System.Windows.Forms.FlowLayoutPanel
End Class
