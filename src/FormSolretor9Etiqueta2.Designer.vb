<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretor9Etiqueta2
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor9Etiqueta2))
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BarcodeProfessional1 = New Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional()
        Me.LabelSolretorCodBarSSCC = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.BarcodeProfessional4 = New Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.LabelEtiqCxCodInterno = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LabelEtiqCxDescricao = New System.Windows.Forms.Label()
        Me.LabelEtiqCXCodArtigo = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.LabelEtiqCxLote = New System.Windows.Forms.Label()
        Me.LabelEtiqCX_Validade = New System.Windows.Forms.Label()
        Me.LabelEtiqCXGTIN = New System.Windows.Forms.Label()
        Me.LabelEtiqCxQtd = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.LabelEtiqCXRequisicao = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.LabelEtiqCXNomeLicença = New System.Windows.Forms.Label()
        Me.LabelEtiqCXEstado = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrintForm1
        '
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.GroupBox8)
        Me.Panel2.Location = New System.Drawing.Point(4, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(385, 525)
        Me.Panel2.TabIndex = 24
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.White
        Me.GroupBox5.Controls.Add(Me.BarcodeProfessional4)
        Me.GroupBox5.Location = New System.Drawing.Point(0, 341)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(385, 91)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        '
        'BarcodeProfessional4
        '
        Me.BarcodeProfessional4.AutoSize = False
        Me.BarcodeProfessional4.BackColor = System.Drawing.Color.White
        Me.BarcodeProfessional4.BarcodePadding = New Neodynamic.WinControls.BarcodeProfessional.Margin(0.0R, 0.0R, 0.0R, 0.0R)
        Me.BarcodeProfessional4.BarHeight = 0.5R
        Me.BarcodeProfessional4.BarRatio = 2.0R
        Me.BarcodeProfessional4.BarWidth = 0.010416666666666666R
        Me.BarcodeProfessional4.BarWidthAdjustment = 0.0R
        Me.BarcodeProfessional4.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.BarcodeProfessional4.BorderWidth = 0.0R
        Me.BarcodeProfessional4.Code = "Ê0112345612345612Ê2000Ê1012345Ê15220228Ê3050"
        Me.BarcodeProfessional4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional4.GuardBarHeight = 0.25R
        Me.BarcodeProfessional4.IsbnSupplementCode = "0"
        Me.BarcodeProfessional4.Location = New System.Drawing.Point(6, 11)
        Me.BarcodeProfessional4.Name = "BarcodeProfessional4"
        Me.BarcodeProfessional4.Pdf417AspectRatio = 0.0R
        Me.BarcodeProfessional4.PlanetHeightShortBar = 0.1R
        Me.BarcodeProfessional4.PlanetHeightTallBar = 0.2R
        Me.BarcodeProfessional4.PostnetHeightShortBar = 0.1R
        Me.BarcodeProfessional4.PostnetHeightTallBar = 0.2R
        Me.BarcodeProfessional4.QuietZoneWidth = 0.1R
        Me.BarcodeProfessional4.Size = New System.Drawing.Size(373, 73)
        Me.BarcodeProfessional4.Symbology = Neodynamic.WinControls.BarcodeProfessional.Symbology.GS1128
        Me.BarcodeProfessional4.TabIndex = 2
        Me.BarcodeProfessional4.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional4.TextForeColor = System.Drawing.Color.Black
        Me.BarcodeProfessional4.TiffCompression = Neodynamic.WinControls.BarcodeProfessional.TiffCompression.Rle
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelSolretorCodBarSSCC)
        Me.GroupBox1.Controls.Add(Me.BarcodeProfessional1)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 432)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(385, 91)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'BarcodeProfessional1
        '
        Me.BarcodeProfessional1.AutoSize = False
        Me.BarcodeProfessional1.BackColor = System.Drawing.Color.White
        Me.BarcodeProfessional1.BarcodePadding = New Neodynamic.WinControls.BarcodeProfessional.Margin(0R, 0R, 0R, 0R)
        Me.BarcodeProfessional1.BarHeight = 0.5R
        Me.BarcodeProfessional1.BarRatio = 4R
        Me.BarcodeProfessional1.BarWidth = 0.020416666666666666R
        Me.BarcodeProfessional1.Code = ""
        Me.BarcodeProfessional1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional1.Location = New System.Drawing.Point(6, 11)
        Me.BarcodeProfessional1.Name = "BarcodeProfessional1"
        Me.BarcodeProfessional1.QuietZoneWidth = 0.1R
        Me.BarcodeProfessional1.Size = New System.Drawing.Size(373, 55)
        Me.BarcodeProfessional1.Symbology = CType(85, Neodynamic.WinControls.BarcodeProfessional.Symbology)
        Me.BarcodeProfessional1.TabIndex = 2
        Me.BarcodeProfessional1.TextFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'LabelSolretorCodBarSSCC
        '
        Me.LabelSolretorCodBarSSCC.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorCodBarSSCC.Location = New System.Drawing.Point(6, 68)
        Me.LabelSolretorCodBarSSCC.Name = "LabelSolretorCodBarSSCC"
        Me.LabelSolretorCodBarSSCC.Size = New System.Drawing.Size(373, 18)
        Me.LabelSolretorCodBarSSCC.TabIndex = 1
        Me.LabelSolretorCodBarSSCC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.LabelEtiqCxCodInterno)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.Label31)
        Me.GroupBox6.Controls.Add(Me.LabelEtiqCxDescricao)
        Me.GroupBox6.Controls.Add(Me.LabelEtiqCXCodArtigo)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.Controls.Add(Me.LabelEtiqCxLote)
        Me.GroupBox6.Controls.Add(Me.LabelEtiqCX_Validade)
        Me.GroupBox6.Controls.Add(Me.LabelEtiqCXGTIN)
        Me.GroupBox6.Controls.Add(Me.LabelEtiqCxQtd)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.Controls.Add(Me.Label44)
        Me.GroupBox6.Controls.Add(Me.LabelEtiqCXRequisicao)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(5, 55)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(375, 280)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        '
        'LabelEtiqCxCodInterno
        '
        Me.LabelEtiqCxCodInterno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqCxCodInterno.Location = New System.Drawing.Point(132, 122)
        Me.LabelEtiqCxCodInterno.Name = "LabelEtiqCxCodInterno"
        Me.LabelEtiqCxCodInterno.Size = New System.Drawing.Size(224, 14)
        Me.LabelEtiqCxCodInterno.TabIndex = 5
        Me.LabelEtiqCxCodInterno.Text = "0000"
        Me.LabelEtiqCxCodInterno.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(47, 123)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(81, 13)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "Cod. Interno:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(87, 100)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(41, 13)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "GTIN:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(92, 163)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(36, 13)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "Lote:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LabelEtiqCxDescricao
        '
        Me.LabelEtiqCxDescricao.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqCxDescricao.Location = New System.Drawing.Point(6, 14)
        Me.LabelEtiqCxDescricao.Name = "LabelEtiqCxDescricao"
        Me.LabelEtiqCxDescricao.Size = New System.Drawing.Size(360, 37)
        Me.LabelEtiqCxDescricao.TabIndex = 1
        Me.LabelEtiqCxDescricao.Text = "0000"
        '
        'LabelEtiqCXCodArtigo
        '
        Me.LabelEtiqCXCodArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqCXCodArtigo.Location = New System.Drawing.Point(132, 62)
        Me.LabelEtiqCXCodArtigo.Name = "LabelEtiqCXCodArtigo"
        Me.LabelEtiqCXCodArtigo.Size = New System.Drawing.Size(221, 37)
        Me.LabelEtiqCXCodArtigo.TabIndex = 1
        Me.LabelEtiqCXCodArtigo.Text = "0000"
        Me.LabelEtiqCXCodArtigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(68, 185)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(60, 13)
        Me.Label35.TabIndex = 1
        Me.Label35.Text = "Validade:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LabelEtiqCxLote
        '
        Me.LabelEtiqCxLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqCxLote.Location = New System.Drawing.Point(132, 161)
        Me.LabelEtiqCxLote.Name = "LabelEtiqCxLote"
        Me.LabelEtiqCxLote.Size = New System.Drawing.Size(224, 17)
        Me.LabelEtiqCxLote.TabIndex = 1
        Me.LabelEtiqCxLote.Text = "0000"
        Me.LabelEtiqCxLote.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LabelEtiqCX_Validade
        '
        Me.LabelEtiqCX_Validade.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqCX_Validade.Location = New System.Drawing.Point(132, 181)
        Me.LabelEtiqCX_Validade.Name = "LabelEtiqCX_Validade"
        Me.LabelEtiqCX_Validade.Size = New System.Drawing.Size(224, 17)
        Me.LabelEtiqCX_Validade.TabIndex = 1
        Me.LabelEtiqCX_Validade.Text = "0000"
        Me.LabelEtiqCX_Validade.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LabelEtiqCXGTIN
        '
        Me.LabelEtiqCXGTIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqCXGTIN.Location = New System.Drawing.Point(132, 99)
        Me.LabelEtiqCXGTIN.Name = "LabelEtiqCXGTIN"
        Me.LabelEtiqCXGTIN.Size = New System.Drawing.Size(224, 14)
        Me.LabelEtiqCXGTIN.TabIndex = 1
        Me.LabelEtiqCXGTIN.Tag = ""
        Me.LabelEtiqCXGTIN.Text = "0000"
        Me.LabelEtiqCXGTIN.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LabelEtiqCxQtd
        '
        Me.LabelEtiqCxQtd.BackColor = System.Drawing.Color.Transparent
        Me.LabelEtiqCxQtd.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqCxQtd.Location = New System.Drawing.Point(92, 206)
        Me.LabelEtiqCxQtd.Name = "LabelEtiqCxQtd"
        Me.LabelEtiqCxQtd.Size = New System.Drawing.Size(274, 68)
        Me.LabelEtiqCxQtd.TabIndex = 1
        Me.LabelEtiqCxQtd.Text = "0000"
        Me.LabelEtiqCxQtd.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(12, 221)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(76, 13)
        Me.Label41.TabIndex = 1
        Me.Label41.Text = "Quantidade:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(54, 72)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(74, 13)
        Me.Label42.TabIndex = 1
        Me.Label42.Text = "Cód. Artigo:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(54, 142)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(74, 13)
        Me.Label43.TabIndex = 1
        Me.Label43.Text = "Requisição:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.BottomRight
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
        'LabelEtiqCXRequisicao
        '
        Me.LabelEtiqCXRequisicao.BackColor = System.Drawing.Color.Transparent
        Me.LabelEtiqCXRequisicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqCXRequisicao.Location = New System.Drawing.Point(132, 142)
        Me.LabelEtiqCXRequisicao.Name = "LabelEtiqCXRequisicao"
        Me.LabelEtiqCXRequisicao.Size = New System.Drawing.Size(224, 13)
        Me.LabelEtiqCXRequisicao.TabIndex = 1
        Me.LabelEtiqCXRequisicao.Text = "0000"
        Me.LabelEtiqCXRequisicao.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.White
        Me.GroupBox8.Controls.Add(Me.LabelEtiqCXNomeLicença)
        Me.GroupBox8.Controls.Add(Me.LabelEtiqCXEstado)
        Me.GroupBox8.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(375, 49)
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
        'FormSolretor9Etiqueta2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(401, 549)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormSolretor9Etiqueta2"
        Me.Text = "FormSolretor9Etiqueta2"
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelEtiqCxCodInterno As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqCxDescricao As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqCXCodArtigo As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqCxLote As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqCX_Validade As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqCXGTIN As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqCxQtd As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqCXRequisicao As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelEtiqCXNomeLicença As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqCXEstado As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents BarcodeProfessional4 As Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BarcodeProfessional1 As Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional
    Friend WithEvents LabelSolretorCodBarSSCC As System.Windows.Forms.Label
End Class
