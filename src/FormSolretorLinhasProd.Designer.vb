<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretorLinhasProd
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
        Me.TextBoxSolretorLPDescricao = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretorLPCodigo = New System.Windows.Forms.TextBox()
        Me.LabelSolretorArtigoID = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TextBoxSolretorLPDescricao
        '
        Me.TextBoxSolretorLPDescricao.Location = New System.Drawing.Point(160, 84)
        Me.TextBoxSolretorLPDescricao.Name = "TextBoxSolretorLPDescricao"
        Me.TextBoxSolretorLPDescricao.Size = New System.Drawing.Size(457, 20)
        Me.TextBoxSolretorLPDescricao.TabIndex = 6
        '
        'TextBoxSolretorLPCodigo
        '
        Me.TextBoxSolretorLPCodigo.Location = New System.Drawing.Point(160, 58)
        Me.TextBoxSolretorLPCodigo.Name = "TextBoxSolretorLPCodigo"
        Me.TextBoxSolretorLPCodigo.Size = New System.Drawing.Size(176, 20)
        Me.TextBoxSolretorLPCodigo.TabIndex = 7
        '
        'LabelSolretorArtigoID
        '
        Me.LabelSolretorArtigoID.AutoSize = True
        Me.LabelSolretorArtigoID.Location = New System.Drawing.Point(725, 28)
        Me.LabelSolretorArtigoID.Name = "LabelSolretorArtigoID"
        Me.LabelSolretorArtigoID.Size = New System.Drawing.Size(13, 13)
        Me.LabelSolretorArtigoID.TabIndex = 5
        Me.LabelSolretorArtigoID.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(703, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Id"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(80, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Descrição"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(80, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Codigo"
        '
        'FormSolretorLinhasProd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(831, 560)
        Me.Controls.Add(Me.TextBoxSolretorLPDescricao)
        Me.Controls.Add(Me.TextBoxSolretorLPCodigo)
        Me.Controls.Add(Me.LabelSolretorArtigoID)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FormSolretorLinhasProd"
        Me.Text = "FormSolretorLinhasProd"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxSolretorLPDescricao As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSolretorLPCodigo As System.Windows.Forms.TextBox
    Friend WithEvents LabelSolretorArtigoID As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
