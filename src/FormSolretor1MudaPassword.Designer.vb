<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretor1MudaPassword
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxSolretorActual = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretorNova = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretorConfirma = New System.Windows.Forms.TextBox()
        Me.ButtonSolretorGravar = New System.Windows.Forms.Button()
        Me.ButtonSolretorCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Palavra passe actual:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Nova palavra passe:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Confirmação:"
        '
        'TextBoxSolretorActual
        '
        Me.TextBoxSolretorActual.Location = New System.Drawing.Point(140, 12)
        Me.TextBoxSolretorActual.Name = "TextBoxSolretorActual"
        Me.TextBoxSolretorActual.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxSolretorActual.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxSolretorActual.TabIndex = 1
        '
        'TextBoxSolretorNova
        '
        Me.TextBoxSolretorNova.Location = New System.Drawing.Point(140, 42)
        Me.TextBoxSolretorNova.Name = "TextBoxSolretorNova"
        Me.TextBoxSolretorNova.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxSolretorNova.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxSolretorNova.TabIndex = 3
        '
        'TextBoxSolretorConfirma
        '
        Me.TextBoxSolretorConfirma.Location = New System.Drawing.Point(140, 72)
        Me.TextBoxSolretorConfirma.Name = "TextBoxSolretorConfirma"
        Me.TextBoxSolretorConfirma.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxSolretorConfirma.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxSolretorConfirma.TabIndex = 5
        '
        'ButtonSolretorGravar
        '
        Me.ButtonSolretorGravar.Location = New System.Drawing.Point(140, 105)
        Me.ButtonSolretorGravar.Name = "ButtonSolretorGravar"
        Me.ButtonSolretorGravar.Size = New System.Drawing.Size(78, 30)
        Me.ButtonSolretorGravar.TabIndex = 6
        Me.ButtonSolretorGravar.Text = "Gravar"
        Me.ButtonSolretorGravar.UseVisualStyleBackColor = True
        '
        'ButtonSolretorCancel
        '
        Me.ButtonSolretorCancel.Location = New System.Drawing.Point(222, 105)
        Me.ButtonSolretorCancel.Name = "ButtonSolretorCancel"
        Me.ButtonSolretorCancel.Size = New System.Drawing.Size(78, 30)
        Me.ButtonSolretorCancel.TabIndex = 7
        Me.ButtonSolretorCancel.Text = "Cancelar"
        Me.ButtonSolretorCancel.UseVisualStyleBackColor = True
        '
        'FormSolretor1MudaPassword
        '
        Me.AcceptButton = Me.ButtonSolretorGravar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonSolretorCancel
        Me.ClientSize = New System.Drawing.Size(314, 147)
        Me.Controls.Add(Me.ButtonSolretorCancel)
        Me.Controls.Add(Me.ButtonSolretorGravar)
        Me.Controls.Add(Me.TextBoxSolretorConfirma)
        Me.Controls.Add(Me.TextBoxSolretorNova)
        Me.Controls.Add(Me.TextBoxSolretorActual)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FormSolretor1MudaPassword"
        Me.Text = "Alterar Palavra Passe"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSolretorActual As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSolretorNova As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSolretorConfirma As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSolretorGravar As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorCancel As System.Windows.Forms.Button
End Class
