<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretor2TiposDocumento
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor2TiposDocumento))
        Me.FlowLayoutPanelSolretorTiposDocumento = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        '
        'FlowLayoutPanelSolretorTiposDocumento
        '
        Me.FlowLayoutPanelSolretorTiposDocumento.AutoScroll = True
        Me.FlowLayoutPanelSolretorTiposDocumento.BackColor = System.Drawing.Color.LightGray
        Me.FlowLayoutPanelSolretorTiposDocumento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanelSolretorTiposDocumento.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanelSolretorTiposDocumento.Name = "FlowLayoutPanelSolretorTiposDocumento"
        Me.FlowLayoutPanelSolretorTiposDocumento.Size = New System.Drawing.Size(325, 369)
        Me.FlowLayoutPanelSolretorTiposDocumento.TabIndex = 0
        '
        'FormSolretor2TiposDocumento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(325, 369)
        Me.Controls.Add(Me.FlowLayoutPanelSolretorTiposDocumento)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretor2TiposDocumento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FlowLayoutPanelSolretorTiposDocumento As FlowLayoutPanel
End Class
