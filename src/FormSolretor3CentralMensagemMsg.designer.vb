<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretor3CentralMensagemMsg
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor3CentralMensagemMsg))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.DataGridViewSolretorUtilizadores = New System.Windows.Forms.DataGridView()
        Me.ButtonSolretorSMS = New System.Windows.Forms.Button()
        Me.ButtonSolretorEmail = New System.Windows.Forms.Button()
        Me.ButtonSolretorLembrete = New System.Windows.Forms.Button()
        Me.ButtonSolretorClose = New System.Windows.Forms.Button()
        Me.ButtonSolretorConcluido = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridViewSolretorUtilizadores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.WebBrowser1)
        Me.GroupBox1.Controls.Add(Me.DataGridViewSolretorUtilizadores)
        Me.GroupBox1.Controls.Add(Me.ButtonSolretorSMS)
        Me.GroupBox1.Controls.Add(Me.ButtonSolretorEmail)
        Me.GroupBox1.Controls.Add(Me.ButtonSolretorLembrete)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(378, 361)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tipo de Mensagem:"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(6, 249)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(365, 101)
        Me.WebBrowser1.TabIndex = 4
        '
        'DataGridViewSolretorUtilizadores
        '
        Me.DataGridViewSolretorUtilizadores.BackgroundColor = System.Drawing.SystemColors.Info
        Me.DataGridViewSolretorUtilizadores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewSolretorUtilizadores.Location = New System.Drawing.Point(6, 99)
        Me.DataGridViewSolretorUtilizadores.Name = "DataGridViewSolretorUtilizadores"
        Me.DataGridViewSolretorUtilizadores.Size = New System.Drawing.Size(366, 143)
        Me.DataGridViewSolretorUtilizadores.TabIndex = 3
        '
        'ButtonSolretorSMS
        '
        Me.ButtonSolretorSMS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ButtonSolretorSMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSolretorSMS.Image = My.Resources.Resources.Write
        Me.ButtonSolretorSMS.Location = New System.Drawing.Point(233, 20)
        Me.ButtonSolretorSMS.Name = "ButtonSolretorSMS"
        Me.ButtonSolretorSMS.Size = New System.Drawing.Size(70, 61)
        Me.ButtonSolretorSMS.TabIndex = 2
        Me.ButtonSolretorSMS.Text = "SMS"
        Me.ButtonSolretorSMS.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonSolretorSMS.UseVisualStyleBackColor = False
        '
        'ButtonSolretorEmail
        '
        Me.ButtonSolretorEmail.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ButtonSolretorEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSolretorEmail.Image = My.Resources.Resources.Email_App_Icon
        Me.ButtonSolretorEmail.Location = New System.Drawing.Point(156, 20)
        Me.ButtonSolretorEmail.Name = "ButtonSolretorEmail"
        Me.ButtonSolretorEmail.Size = New System.Drawing.Size(70, 61)
        Me.ButtonSolretorEmail.TabIndex = 1
        Me.ButtonSolretorEmail.Text = "Email"
        Me.ButtonSolretorEmail.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonSolretorEmail.UseVisualStyleBackColor = False
        '
        'ButtonSolretorLembrete
        '
        Me.ButtonSolretorLembrete.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ButtonSolretorLembrete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSolretorLembrete.Image = My.Resources.Resources.Compose
        Me.ButtonSolretorLembrete.Location = New System.Drawing.Point(79, 20)
        Me.ButtonSolretorLembrete.Name = "ButtonSolretorLembrete"
        Me.ButtonSolretorLembrete.Size = New System.Drawing.Size(70, 61)
        Me.ButtonSolretorLembrete.TabIndex = 0
        Me.ButtonSolretorLembrete.Text = "Lembrete"
        Me.ButtonSolretorLembrete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonSolretorLembrete.UseVisualStyleBackColor = False
        '
        'ButtonSolretorClose
        '
        Me.ButtonSolretorClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSolretorClose.Image = My.Resources.Resources.Stop_2
        Me.ButtonSolretorClose.Location = New System.Drawing.Point(391, 199)
        Me.ButtonSolretorClose.Name = "ButtonSolretorClose"
        Me.ButtonSolretorClose.Size = New System.Drawing.Size(66, 61)
        Me.ButtonSolretorClose.TabIndex = 12
        Me.ButtonSolretorClose.Text = "Cancelar"
        Me.ButtonSolretorClose.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonSolretorClose.UseVisualStyleBackColor = True
        '
        'ButtonSolretorConcluido
        '
        Me.ButtonSolretorConcluido.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSolretorConcluido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSolretorConcluido.Image = My.Resources.Resources.Spell
        Me.ButtonSolretorConcluido.Location = New System.Drawing.Point(391, 127)
        Me.ButtonSolretorConcluido.Name = "ButtonSolretorConcluido"
        Me.ButtonSolretorConcluido.Size = New System.Drawing.Size(66, 61)
        Me.ButtonSolretorConcluido.TabIndex = 13
        Me.ButtonSolretorConcluido.Text = "Enviar"
        Me.ButtonSolretorConcluido.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonSolretorConcluido.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(394, 350)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(63, 23)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FormSolretor3CentralMensagemMsg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(501, 382)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ButtonSolretorClose)
        Me.Controls.Add(Me.ButtonSolretorConcluido)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretor3CentralMensagemMsg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Envio de Mensagem"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DataGridViewSolretorUtilizadores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonSolretorSMS As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorEmail As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorLembrete As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorConcluido As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorClose As System.Windows.Forms.Button
    Friend WithEvents DataGridViewSolretorUtilizadores As System.Windows.Forms.DataGridView
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
