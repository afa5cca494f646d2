<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretor9EtiquetaExp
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor9EtiquetaExp))
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.BarcodeProfessional4 = New Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.lbQtdTotal = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.LabelEtiqCliente = New System.Windows.Forms.Label()
        Me.lbNumEncomenda = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.LabelEtiqCX_Validade = New System.Windows.Forms.Label()
        Me.lbQtd_x_de_total = New System.Windows.Forms.Label()
        Me.lbNumEnc = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.LabelEtiqCXNomeLicença = New System.Windows.Forms.Label()
        Me.LabelEtiqCXEstado = New System.Windows.Forms.Label()
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.Panel2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.GroupBox8)
        Me.Panel2.Location = New System.Drawing.Point(4, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(385, 434)
        Me.Panel2.TabIndex = 24
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Black
        Me.GroupBox5.Controls.Add(Me.BarcodeProfessional4)
        Me.GroupBox5.Location = New System.Drawing.Point(-1, 341)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(385, 91)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        '
        'BarcodeProfessional4
        '
        Me.BarcodeProfessional4.AutoSize = False
        Me.BarcodeProfessional4.BackColor = System.Drawing.Color.White
        Me.BarcodeProfessional4.BarcodePadding = New Neodynamic.WinControls.BarcodeProfessional.Margin(CType(0R, Double), CType(0R, Double), CType(0R, Double), CType(0R, Double))
        Me.BarcodeProfessional4.BarHeight = 0.6R
        Me.BarcodeProfessional4.BarRatio = 2.0R
        Me.BarcodeProfessional4.BarWidth = 0.010416666666666666R
        Me.BarcodeProfessional4.BarWidthAdjustment = 0R
        Me.BarcodeProfessional4.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.BarcodeProfessional4.BorderWidth = 0R
        Me.BarcodeProfessional4.Code = "1234567890123545621321"
        Me.BarcodeProfessional4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional4.GuardBarHeight = 0.25R
        Me.BarcodeProfessional4.IsbnSupplementCode = "0"
        Me.BarcodeProfessional4.Location = New System.Drawing.Point(6, 7)
        Me.BarcodeProfessional4.Name = "BarcodeProfessional4"
        Me.BarcodeProfessional4.Pdf417AspectRatio = 0R
        Me.BarcodeProfessional4.PlanetHeightShortBar = 0.1R
        Me.BarcodeProfessional4.PlanetHeightTallBar = 0.2R
        Me.BarcodeProfessional4.PostnetHeightShortBar = 0.1R
        Me.BarcodeProfessional4.PostnetHeightTallBar = 0.2R
        Me.BarcodeProfessional4.QuietZoneWidth = 0.1R
        Me.BarcodeProfessional4.Size = New System.Drawing.Size(373, 77)
        Me.BarcodeProfessional4.Symbology = CType(85, Neodynamic.WinControls.BarcodeProfessional.Symbology)
        Me.BarcodeProfessional4.TabIndex = 2
        Me.BarcodeProfessional4.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional4.TextForeColor = System.Drawing.Color.Black
        Me.BarcodeProfessional4.TiffCompression = CType(1, Neodynamic.WinControls.BarcodeProfessional.TiffCompression)
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.lbQtdTotal)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.LabelEtiqCliente)
        Me.GroupBox6.Controls.Add(Me.lbNumEncomenda)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.Controls.Add(Me.LabelEtiqCX_Validade)
        Me.GroupBox6.Controls.Add(Me.lbQtd_x_de_total)
        Me.GroupBox6.Controls.Add(Me.lbNumEnc)
        Me.GroupBox6.Controls.Add(Me.Label44)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(5, 55)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(377, 280)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(147, 209)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 68)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "de"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(17, 189)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(134, 20)
        Me.Label41.TabIndex = 1
        Me.Label41.Text = "Num. Volumes :"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lbQtdTotal
        '
        Me.lbQtdTotal.BackColor = System.Drawing.Color.Transparent
        Me.lbQtdTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbQtdTotal.Location = New System.Drawing.Point(227, 209)
        Me.lbQtdTotal.Name = "lbQtdTotal"
        Me.lbQtdTotal.Size = New System.Drawing.Size(122, 68)
        Me.lbQtdTotal.TabIndex = 6
        Me.lbQtdTotal.Text = "000"
        Me.lbQtdTotal.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(16, 60)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(70, 20)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "Cliente:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LabelEtiqCliente
        '
        Me.LabelEtiqCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqCliente.Location = New System.Drawing.Point(6, 88)
        Me.LabelEtiqCliente.Name = "LabelEtiqCliente"
        Me.LabelEtiqCliente.Size = New System.Drawing.Size(360, 37)
        Me.LabelEtiqCliente.TabIndex = 1
        Me.LabelEtiqCliente.Text = "Cliente"
        Me.LabelEtiqCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNumEncomenda
        '
        Me.lbNumEncomenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNumEncomenda.Location = New System.Drawing.Point(134, 11)
        Me.lbNumEncomenda.Name = "lbNumEncomenda"
        Me.lbNumEncomenda.Size = New System.Drawing.Size(221, 37)
        Me.lbNumEncomenda.TabIndex = 1
        Me.lbNumEncomenda.Text = "Encomenda"
        Me.lbNumEncomenda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(68, 148)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(60, 13)
        Me.Label35.TabIndex = 1
        Me.Label35.Text = "Validade:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LabelEtiqCX_Validade
        '
        Me.LabelEtiqCX_Validade.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqCX_Validade.Location = New System.Drawing.Point(132, 144)
        Me.LabelEtiqCX_Validade.Name = "LabelEtiqCX_Validade"
        Me.LabelEtiqCX_Validade.Size = New System.Drawing.Size(224, 17)
        Me.LabelEtiqCX_Validade.TabIndex = 1
        Me.LabelEtiqCX_Validade.Text = "0000"
        Me.LabelEtiqCX_Validade.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbQtd_x_de_total
        '
        Me.lbQtd_x_de_total.BackColor = System.Drawing.Color.Transparent
        Me.lbQtd_x_de_total.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbQtd_x_de_total.Location = New System.Drawing.Point(25, 209)
        Me.lbQtd_x_de_total.Name = "lbQtd_x_de_total"
        Me.lbQtd_x_de_total.Size = New System.Drawing.Size(122, 68)
        Me.lbQtd_x_de_total.TabIndex = 1
        Me.lbQtd_x_de_total.Text = "000"
        Me.lbQtd_x_de_total.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbNumEnc
        '
        Me.lbNumEnc.AutoSize = True
        Me.lbNumEnc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNumEnc.Location = New System.Drawing.Point(17, 21)
        Me.lbNumEnc.Name = "lbNumEnc"
        Me.lbNumEnc.Size = New System.Drawing.Size(91, 20)
        Me.lbNumEnc.TabIndex = 1
        Me.lbNumEnc.Text = "Num. Enc:"
        Me.lbNumEnc.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(6, 30)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(17, 69)
        Me.Label44.TabIndex = 3
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label44.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.White
        Me.GroupBox8.Controls.Add(Me.LabelEtiqCXNomeLicença)
        Me.GroupBox8.Controls.Add(Me.LabelEtiqCXEstado)
        Me.GroupBox8.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(377, 49)
        Me.GroupBox8.TabIndex = 4
        Me.GroupBox8.TabStop = False
        '
        'LabelEtiqCXNomeLicença
        '
        Me.LabelEtiqCXNomeLicença.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqCXNomeLicença.Location = New System.Drawing.Point(1, 8)
        Me.LabelEtiqCXNomeLicença.Name = "LabelEtiqCXNomeLicença"
        Me.LabelEtiqCXNomeLicença.Size = New System.Drawing.Size(317, 37)
        Me.LabelEtiqCXNomeLicença.TabIndex = 0
        Me.LabelEtiqCXNomeLicença.Text = "Demonstrativo"
        Me.LabelEtiqCXNomeLicença.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEtiqCXEstado
        '
        Me.LabelEtiqCXEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqCXEstado.Location = New System.Drawing.Point(326, 8)
        Me.LabelEtiqCXEstado.Name = "LabelEtiqCXEstado"
        Me.LabelEtiqCXEstado.Size = New System.Drawing.Size(44, 37)
        Me.LabelEtiqCXEstado.TabIndex = 1
        Me.LabelEtiqCXEstado.Text = "A"
        Me.LabelEtiqCXEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PrintForm1
        '
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'FormSolretor9EtiquetaExp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(401, 458)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormSolretor9EtiquetaExp"
        Me.Text = "FormSolretor9Etiqueta2"
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents BarcodeProfessional4 As Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqCliente As System.Windows.Forms.Label
    Friend WithEvents lbNumEncomenda As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqCX_Validade As System.Windows.Forms.Label
    Friend WithEvents lbQtd_x_de_total As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents lbNumEnc As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelEtiqCXNomeLicença As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqCXEstado As System.Windows.Forms.Label
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbQtdTotal As System.Windows.Forms.Label
End Class
