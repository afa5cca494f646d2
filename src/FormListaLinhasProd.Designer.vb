<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormListaLinhasProd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormListaLinhasProd))
        Me.GroupBoxVidros = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanelSolretorVidro = New System.Windows.Forms.FlowLayoutPanel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanelSolretorPet = New System.Windows.Forms.FlowLayoutPanel()
        Me.GroupBoxVidros.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxVidros
        '
        Me.GroupBoxVidros.Controls.Add(Me.FlowLayoutPanelSolretorVidro)
        Me.GroupBoxVidros.Location = New System.Drawing.Point(3, 15)
        Me.GroupBoxVidros.Name = "GroupBoxVidros"
        Me.GroupBoxVidros.Size = New System.Drawing.Size(339, 406)
        Me.GroupBoxVidros.TabIndex = 0
        Me.GroupBoxVidros.TabStop = False
        Me.GroupBoxVidros.Text = "Linhas / Equipamentos"
        '
        'FlowLayoutPanelSolretorVidro
        '
        Me.FlowLayoutPanelSolretorVidro.AutoScroll = True
        Me.FlowLayoutPanelSolretorVidro.BackColor = System.Drawing.SystemColors.Window
        Me.FlowLayoutPanelSolretorVidro.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FlowLayoutPanelSolretorVidro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanelSolretorVidro.Location = New System.Drawing.Point(3, 16)
        Me.FlowLayoutPanelSolretorVidro.Name = "FlowLayoutPanelSolretorVidro"
        Me.FlowLayoutPanelSolretorVidro.Size = New System.Drawing.Size(333, 387)
        Me.FlowLayoutPanelSolretorVidro.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.FlowLayoutPanelSolretorPet)
        Me.GroupBox2.Location = New System.Drawing.Point(348, 15)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(345, 406)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Linhas / Equipamentos"
        '
        'FlowLayoutPanelSolretorPet
        '
        Me.FlowLayoutPanelSolretorPet.AutoScroll = True
        Me.FlowLayoutPanelSolretorPet.BackColor = System.Drawing.SystemColors.Window
        Me.FlowLayoutPanelSolretorPet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FlowLayoutPanelSolretorPet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanelSolretorPet.Location = New System.Drawing.Point(3, 16)
        Me.FlowLayoutPanelSolretorPet.Name = "FlowLayoutPanelSolretorPet"
        Me.FlowLayoutPanelSolretorPet.Size = New System.Drawing.Size(339, 387)
        Me.FlowLayoutPanelSolretorPet.TabIndex = 0
        '
        'FormListaLinhasProd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(696, 433)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBoxVidros)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormListaLinhasProd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listagem Linhas"
        Me.GroupBoxVidros.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxVidros As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanelSolretorVidro As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanelSolretorPet As System.Windows.Forms.FlowLayoutPanel
End Class
