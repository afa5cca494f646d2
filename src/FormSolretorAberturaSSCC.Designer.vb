<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretorAberturaSSCC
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
        Me.TextBoxSolretorSSCC = New System.Windows.Forms.TextBox()
        Me.ButtonSolretorAbrir = New System.Windows.Forms.Button()
        Me.ButtonSolretorCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "SSCC:"
        '
        'TextBoxSolretorSSCC
        '
        Me.TextBoxSolretorSSCC.Location = New System.Drawing.Point(60, 12)
        Me.TextBoxSolretorSSCC.Name = "TextBoxSolretorSSCC"
        Me.TextBoxSolretorSSCC.Size = New System.Drawing.Size(200, 20)
        Me.TextBoxSolretorSSCC.TabIndex = 1
        '
        'ButtonSolretorAbrir
        '
        Me.ButtonSolretorAbrir.Location = New System.Drawing.Point(104, 45)
        Me.ButtonSolretorAbrir.Name = "ButtonSolretorAbrir"
        Me.ButtonSolretorAbrir.Size = New System.Drawing.Size(75, 30)
        Me.ButtonSolretorAbrir.TabIndex = 2
        Me.ButtonSolretorAbrir.Text = "Abrir"
        '
        'ButtonSolretorCancel
        '
        Me.ButtonSolretorCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonSolretorCancel.Location = New System.Drawing.Point(185, 45)
        Me.ButtonSolretorCancel.Name = "ButtonSolretorCancel"
        Me.ButtonSolretorCancel.Size = New System.Drawing.Size(75, 30)
        Me.ButtonSolretorCancel.TabIndex = 3
        Me.ButtonSolretorCancel.Text = "Cancelar"
        '
        'FormSolretorAberturaSSCC
        '
        Me.AcceptButton = Me.ButtonSolretorAbrir
        Me.CancelButton = Me.ButtonSolretorCancel
        Me.ClientSize = New System.Drawing.Size(274, 87)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxSolretorSSCC)
        Me.Controls.Add(Me.ButtonSolretorAbrir)
        Me.Controls.Add(Me.ButtonSolretorCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSolretorAberturaSSCC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Abre Palete"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSolretorSSCC As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSolretorAbrir As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorCancel As System.Windows.Forms.Button
End Class
