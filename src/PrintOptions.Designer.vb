<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintOptions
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
        Me.btOk = New System.Windows.Forms.Button()
        Me.tbTitle = New System.Windows.Forms.TextBox()
        Me.chklst = New System.Windows.Forms.CheckedListBox()
        Me.btCancelar = New System.Windows.Forms.Button()
        Me.lbDataInicio = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btOk
        '
        Me.btOk.Location = New System.Drawing.Point(277, 220)
        Me.btOk.Name = "btOk"
        Me.btOk.Size = New System.Drawing.Size(75, 23)
        Me.btOk.TabIndex = 0
        Me.btOk.Text = "OK"
        Me.btOk.UseVisualStyleBackColor = True
        '
        'tbTitle
        '
        Me.tbTitle.Location = New System.Drawing.Point(256, 50)
        Me.tbTitle.Multiline = True
        Me.tbTitle.Name = "tbTitle"
        Me.tbTitle.Size = New System.Drawing.Size(236, 140)
        Me.tbTitle.TabIndex = 1
        '
        'chklst
        '
        Me.chklst.FormattingEnabled = True
        Me.chklst.Location = New System.Drawing.Point(29, 50)
        Me.chklst.Name = "chklst"
        Me.chklst.Size = New System.Drawing.Size(195, 274)
        Me.chklst.TabIndex = 2
        '
        'btCancelar
        '
        Me.btCancelar.Location = New System.Drawing.Point(399, 220)
        Me.btCancelar.Name = "btCancelar"
        Me.btCancelar.Size = New System.Drawing.Size(75, 23)
        Me.btCancelar.TabIndex = 3
        Me.btCancelar.Text = "Cancelar"
        Me.btCancelar.UseVisualStyleBackColor = True
        '
        'lbDataInicio
        '
        Me.lbDataInicio.AutoSize = True
        Me.lbDataInicio.Location = New System.Drawing.Point(291, 287)
        Me.lbDataInicio.Name = "lbDataInicio"
        Me.lbDataInicio.Size = New System.Drawing.Size(39, 13)
        Me.lbDataInicio.TabIndex = 4
        Me.lbDataInicio.Text = "Label1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(29, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Campos para Imprimir"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(256, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(118, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Titulo de Impressão"
        '
        'PrintOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(529, 354)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbDataInicio)
        Me.Controls.Add(Me.btCancelar)
        Me.Controls.Add(Me.chklst)
        Me.Controls.Add(Me.tbTitle)
        Me.Controls.Add(Me.btOk)
        Me.Name = "PrintOptions"
        Me.Text = "PrintOptions"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btOk As System.Windows.Forms.Button
    Friend WithEvents tbTitle As System.Windows.Forms.TextBox
    Friend WithEvents chklst As System.Windows.Forms.CheckedListBox
    Friend WithEvents btCancelar As System.Windows.Forms.Button
    Friend WithEvents lbDataInicio As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
