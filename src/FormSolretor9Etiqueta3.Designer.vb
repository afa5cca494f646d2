<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretor9Etiqueta3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor9Etiqueta3))
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LabelDescricaoArtigo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LabelClasse = New System.Windows.Forms.Label()
        Me.LabelCategoria = New System.Windows.Forms.Label()
        Me.LabelTipo = New System.Windows.Forms.Label()
        Me.LabelDataValidade = New System.Windows.Forms.Label()
        Me.LabelSolretorGTIN = New System.Windows.Forms.Label()
        Me.LabelSolretorLote = New System.Windows.Forms.Label()
        Me.LabelQuantidadeOvos = New System.Windows.Forms.Label()
        Me.LabelSolretorSSCC = New System.Windows.Forms.Label()
        Me.BarcodeProfessional3 = New Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional()
        Me.BarcodeProfessional2 = New Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional()
        Me.BarcodeProfessional1 = New Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.LabelEtiqRotDescArtigo = New System.Windows.Forms.Label()
        Me.LabelEtiqRotNCxTotal = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelEtiqRotNCx = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelEtiqRotQuantidade = New System.Windows.Forms.Label()
        Me.LabelEtiqRotLote = New System.Windows.Forms.Label()
        Me.LabelEtiqRotCodInterno = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.BarcodeProfessional4 = New Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.LabelEtiqCXNomeLicença = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.LabelEtiqRotCliente = New System.Windows.Forms.Label()
        Me.LabelEtiqRotCodArtigo = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.LabelEtiqRot_Validade = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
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
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(4, 178)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(385, 290)
        Me.Panel1.TabIndex = 25
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelDescricaoArtigo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.LabelClasse)
        Me.GroupBox1.Controls.Add(Me.LabelCategoria)
        Me.GroupBox1.Controls.Add(Me.LabelTipo)
        Me.GroupBox1.Controls.Add(Me.LabelDataValidade)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorGTIN)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorLote)
        Me.GroupBox1.Controls.Add(Me.LabelQuantidadeOvos)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(375, 120)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'LabelDescricaoArtigo
        '
        Me.LabelDescricaoArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDescricaoArtigo.Location = New System.Drawing.Point(6, 12)
        Me.LabelDescricaoArtigo.Name = "LabelDescricaoArtigo"
        Me.LabelDescricaoArtigo.Size = New System.Drawing.Size(363, 18)
        Me.LabelDescricaoArtigo.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Classe:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Categoria:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Tipo:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(190, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Validade:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(190, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "GTIN:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(190, 70)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Lote:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 94)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Qtd. Ovos:"
        '
        'LabelClasse
        '
        Me.LabelClasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelClasse.Location = New System.Drawing.Point(80, 34)
        Me.LabelClasse.Name = "LabelClasse"
        Me.LabelClasse.Size = New System.Drawing.Size(100, 13)
        Me.LabelClasse.TabIndex = 0
        '
        'LabelCategoria
        '
        Me.LabelCategoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCategoria.Location = New System.Drawing.Point(80, 52)
        Me.LabelCategoria.Name = "LabelCategoria"
        Me.LabelCategoria.Size = New System.Drawing.Size(100, 13)
        Me.LabelCategoria.TabIndex = 0
        '
        'LabelTipo
        '
        Me.LabelTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTipo.Location = New System.Drawing.Point(80, 70)
        Me.LabelTipo.Name = "LabelTipo"
        Me.LabelTipo.Size = New System.Drawing.Size(100, 13)
        Me.LabelTipo.TabIndex = 0
        '
        'LabelDataValidade
        '
        Me.LabelDataValidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDataValidade.Location = New System.Drawing.Point(255, 34)
        Me.LabelDataValidade.Name = "LabelDataValidade"
        Me.LabelDataValidade.Size = New System.Drawing.Size(114, 13)
        Me.LabelDataValidade.TabIndex = 0
        '
        'LabelSolretorGTIN
        '
        Me.LabelSolretorGTIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorGTIN.Location = New System.Drawing.Point(255, 52)
        Me.LabelSolretorGTIN.Name = "LabelSolretorGTIN"
        Me.LabelSolretorGTIN.Size = New System.Drawing.Size(114, 13)
        Me.LabelSolretorGTIN.TabIndex = 0
        '
        'LabelSolretorLote
        '
        Me.LabelSolretorLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorLote.Location = New System.Drawing.Point(255, 70)
        Me.LabelSolretorLote.Name = "LabelSolretorLote"
        Me.LabelSolretorLote.Size = New System.Drawing.Size(114, 13)
        Me.LabelSolretorLote.TabIndex = 0
        '
        'LabelQuantidadeOvos
        '
        Me.LabelQuantidadeOvos.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQuantidadeOvos.Location = New System.Drawing.Point(80, 90)
        Me.LabelQuantidadeOvos.Name = "LabelQuantidadeOvos"
        Me.LabelQuantidadeOvos.Size = New System.Drawing.Size(150, 24)
        Me.LabelQuantidadeOvos.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LabelSolretorSSCC)
        Me.GroupBox2.Controls.Add(Me.BarcodeProfessional3)
        Me.GroupBox2.Controls.Add(Me.BarcodeProfessional2)
        Me.GroupBox2.Controls.Add(Me.BarcodeProfessional1)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 126)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(375, 160)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'LabelSolretorSSCC
        '
        Me.LabelSolretorSSCC.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorSSCC.Location = New System.Drawing.Point(6, 140)
        Me.LabelSolretorSSCC.Name = "LabelSolretorSSCC"
        Me.LabelSolretorSSCC.Size = New System.Drawing.Size(363, 16)
        Me.LabelSolretorSSCC.TabIndex = 0
        Me.LabelSolretorSSCC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BarcodeProfessional3
        '
        Me.BarcodeProfessional3.AutoSize = False
        Me.BarcodeProfessional3.BackColor = System.Drawing.Color.White
        Me.BarcodeProfessional3.BarcodePadding = New Neodynamic.WinControls.BarcodeProfessional.Margin(0R, 0R, 0R, 0R)
        Me.BarcodeProfessional3.BarHeight = 0.5R
        Me.BarcodeProfessional3.BarRatio = 4R
        Me.BarcodeProfessional3.BarWidth = 0.020416666666666666R
        Me.BarcodeProfessional3.Code = ""
        Me.BarcodeProfessional3.DisplayCode = True
        Me.BarcodeProfessional3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional3.Location = New System.Drawing.Point(6, 11)
        Me.BarcodeProfessional3.Name = "BarcodeProfessional3"
        Me.BarcodeProfessional3.QuietZoneWidth = 0.1R
        Me.BarcodeProfessional3.Size = New System.Drawing.Size(363, 40)
        Me.BarcodeProfessional3.Symbology = CType(85, Neodynamic.WinControls.BarcodeProfessional.Symbology)
        Me.BarcodeProfessional3.TabIndex = 0
        Me.BarcodeProfessional3.TextFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'BarcodeProfessional2
        '
        Me.BarcodeProfessional2.AutoSize = False
        Me.BarcodeProfessional2.BackColor = System.Drawing.Color.White
        Me.BarcodeProfessional2.BarcodePadding = New Neodynamic.WinControls.BarcodeProfessional.Margin(0R, 0R, 0R, 0R)
        Me.BarcodeProfessional2.BarHeight = 0.5R
        Me.BarcodeProfessional2.BarRatio = 4R
        Me.BarcodeProfessional2.BarWidth = 0.020416666666666666R
        Me.BarcodeProfessional2.Code = ""
        Me.BarcodeProfessional2.DisplayCode = True
        Me.BarcodeProfessional2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional2.Location = New System.Drawing.Point(6, 55)
        Me.BarcodeProfessional2.Name = "BarcodeProfessional2"
        Me.BarcodeProfessional2.QuietZoneWidth = 0.1R
        Me.BarcodeProfessional2.Size = New System.Drawing.Size(363, 40)
        Me.BarcodeProfessional2.Symbology = CType(85, Neodynamic.WinControls.BarcodeProfessional.Symbology)
        Me.BarcodeProfessional2.TabIndex = 0
        Me.BarcodeProfessional2.TextFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.BarcodeProfessional1.Location = New System.Drawing.Point(6, 99)
        Me.BarcodeProfessional1.Name = "BarcodeProfessional1"
        Me.BarcodeProfessional1.QuietZoneWidth = 0.1R
        Me.BarcodeProfessional1.Size = New System.Drawing.Size(363, 40)
        Me.BarcodeProfessional1.Symbology = CType(85, Neodynamic.WinControls.BarcodeProfessional.Symbology)
        Me.BarcodeProfessional1.TabIndex = 0
        Me.BarcodeProfessional1.TextFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.GroupBox8)
        Me.Panel2.Location = New System.Drawing.Point(4, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(385, 169)
        Me.Panel2.TabIndex = 24
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.White
        Me.GroupBox8.Controls.Add(Me.LabelEtiqRotDescArtigo)
        Me.GroupBox8.Controls.Add(Me.LabelEtiqRotNCxTotal)
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Controls.Add(Me.LabelEtiqRotNCx)
        Me.GroupBox8.Controls.Add(Me.Label2)
        Me.GroupBox8.Controls.Add(Me.LabelEtiqRotQuantidade)
        Me.GroupBox8.Controls.Add(Me.LabelEtiqRotLote)
        Me.GroupBox8.Controls.Add(Me.LabelEtiqRotCodInterno)
        Me.GroupBox8.Controls.Add(Me.Label31)
        Me.GroupBox8.Controls.Add(Me.BarcodeProfessional4)
        Me.GroupBox8.Controls.Add(Me.Label27)
        Me.GroupBox8.Controls.Add(Me.LabelEtiqCXNomeLicença)
        Me.GroupBox8.Controls.Add(Me.Label41)
        Me.GroupBox8.Controls.Add(Me.Label28)
        Me.GroupBox8.Controls.Add(Me.LabelEtiqRotCliente)
        Me.GroupBox8.Controls.Add(Me.LabelEtiqRotCodArtigo)
        Me.GroupBox8.Controls.Add(Me.Label35)
        Me.GroupBox8.Controls.Add(Me.LabelEtiqRot_Validade)
        Me.GroupBox8.Controls.Add(Me.Label42)
        Me.GroupBox8.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(375, 161)
        Me.GroupBox8.TabIndex = 4
        Me.GroupBox8.TabStop = False
        '
        'LabelEtiqRotDescArtigo
        '
        Me.LabelEtiqRotDescArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LabelEtiqRotDescArtigo.Location = New System.Drawing.Point(10, 66)
        Me.LabelEtiqRotDescArtigo.Name = "LabelEtiqRotDescArtigo"
        Me.LabelEtiqRotDescArtigo.Size = New System.Drawing.Size(359, 14)
        Me.LabelEtiqRotDescArtigo.TabIndex = 13
        Me.LabelEtiqRotDescArtigo.Text = "AAAAAA aaa aaa aaa a"
        '
        'LabelEtiqRotNCxTotal
        '
        Me.LabelEtiqRotNCxTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqRotNCxTotal.Location = New System.Drawing.Point(341, 30)
        Me.LabelEtiqRotNCxTotal.Name = "LabelEtiqRotNCxTotal"
        Me.LabelEtiqRotNCxTotal.Size = New System.Drawing.Size(32, 19)
        Me.LabelEtiqRotNCxTotal.TabIndex = 11
        Me.LabelEtiqRotNCxTotal.Text = "0000"
        Me.LabelEtiqRotNCxTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(330, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "/"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LabelEtiqRotNCx
        '
        Me.LabelEtiqRotNCx.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqRotNCx.Location = New System.Drawing.Point(295, 27)
        Me.LabelEtiqRotNCx.Name = "LabelEtiqRotNCx"
        Me.LabelEtiqRotNCx.Size = New System.Drawing.Size(41, 24)
        Me.LabelEtiqRotNCx.TabIndex = 10
        Me.LabelEtiqRotNCx.Text = "0000"
        Me.LabelEtiqRotNCx.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(313, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Nº Cx:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LabelEtiqRotQuantidade
        '
        Me.LabelEtiqRotQuantidade.BackColor = System.Drawing.Color.Transparent
        Me.LabelEtiqRotQuantidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqRotQuantidade.Location = New System.Drawing.Point(266, 76)
        Me.LabelEtiqRotQuantidade.Name = "LabelEtiqRotQuantidade"
        Me.LabelEtiqRotQuantidade.Size = New System.Drawing.Size(103, 20)
        Me.LabelEtiqRotQuantidade.TabIndex = 6
        Me.LabelEtiqRotQuantidade.Text = "0000"
        Me.LabelEtiqRotQuantidade.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LabelEtiqRotLote
        '
        Me.LabelEtiqRotLote.BackColor = System.Drawing.Color.Transparent
        Me.LabelEtiqRotLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqRotLote.Location = New System.Drawing.Point(93, 101)
        Me.LabelEtiqRotLote.Name = "LabelEtiqRotLote"
        Me.LabelEtiqRotLote.Size = New System.Drawing.Size(98, 13)
        Me.LabelEtiqRotLote.TabIndex = 4
        Me.LabelEtiqRotLote.Text = "0000"
        Me.LabelEtiqRotLote.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LabelEtiqRotCodInterno
        '
        Me.LabelEtiqRotCodInterno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqRotCodInterno.Location = New System.Drawing.Point(93, 85)
        Me.LabelEtiqRotCodInterno.Name = "LabelEtiqRotCodInterno"
        Me.LabelEtiqRotCodInterno.Size = New System.Drawing.Size(98, 14)
        Me.LabelEtiqRotCodInterno.TabIndex = 5
        Me.LabelEtiqRotCodInterno.Text = "0000"
        Me.LabelEtiqRotCodInterno.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(47, 100)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(36, 13)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "Lote:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BarcodeProfessional4
        '
        Me.BarcodeProfessional4.AutoSize = False
        Me.BarcodeProfessional4.BackColor = System.Drawing.Color.White
        Me.BarcodeProfessional4.BarcodePadding = New Neodynamic.WinControls.BarcodeProfessional.Margin(0.0R, 0.0R, 0.0R, 0.0R)
        Me.BarcodeProfessional4.BarHeight = 0.2R
        Me.BarcodeProfessional4.BarRatio = 2.0R
        Me.BarcodeProfessional4.BarWidth = 0.010416666666666666R
        Me.BarcodeProfessional4.BarWidthAdjustment = 0.0R
        Me.BarcodeProfessional4.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.BarcodeProfessional4.BorderWidth = 0.0R
        Me.BarcodeProfessional4.Code = "00356015170000000000"
        Me.BarcodeProfessional4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional4.GuardBarHeight = 0.25R
        Me.BarcodeProfessional4.IsbnSupplementCode = "0"
        Me.BarcodeProfessional4.Location = New System.Drawing.Point(9, 118)
        Me.BarcodeProfessional4.Name = "BarcodeProfessional4"
        Me.BarcodeProfessional4.Pdf417AspectRatio = 0.0R
        Me.BarcodeProfessional4.PlanetHeightShortBar = 0.1R
        Me.BarcodeProfessional4.PlanetHeightTallBar = 0.2R
        Me.BarcodeProfessional4.PostnetHeightShortBar = 0.1R
        Me.BarcodeProfessional4.PostnetHeightTallBar = 0.2R
        Me.BarcodeProfessional4.QuietZoneWidth = 0.1R
        Me.BarcodeProfessional4.Size = New System.Drawing.Size(360, 37)
        Me.BarcodeProfessional4.Symbology = CType(85, Neodynamic.WinControls.BarcodeProfessional.Symbology)
        Me.BarcodeProfessional4.TabIndex = 2
        Me.BarcodeProfessional4.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional4.TextForeColor = System.Drawing.Color.Black
        Me.BarcodeProfessional4.TiffCompression = CType(1, Neodynamic.WinControls.BarcodeProfessional.TiffCompression)
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(23, 85)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(60, 13)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "Cod. Int.:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LabelEtiqCXNomeLicença
        '
        Me.LabelEtiqCXNomeLicença.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqCXNomeLicença.Location = New System.Drawing.Point(6, 10)
        Me.LabelEtiqCXNomeLicença.Name = "LabelEtiqCXNomeLicença"
        Me.LabelEtiqCXNomeLicença.Size = New System.Drawing.Size(281, 27)
        Me.LabelEtiqCXNomeLicença.TabIndex = 0
        Me.LabelEtiqCXNomeLicença.Text = "Demonstrativo"
        Me.LabelEtiqCXNomeLicença.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(232, 83)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(31, 13)
        Me.Label41.TabIndex = 1
        Me.Label41.Text = "Qtd:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(6, 37)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(50, 13)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "Cliente:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LabelEtiqRotCliente
        '
        Me.LabelEtiqRotCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqRotCliente.Location = New System.Drawing.Point(62, 37)
        Me.LabelEtiqRotCliente.Name = "LabelEtiqRotCliente"
        Me.LabelEtiqRotCliente.Size = New System.Drawing.Size(227, 14)
        Me.LabelEtiqRotCliente.TabIndex = 1
        Me.LabelEtiqRotCliente.Tag = ""
        Me.LabelEtiqRotCliente.Text = "0000"
        '
        'LabelEtiqRotCodArtigo
        '
        Me.LabelEtiqRotCodArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqRotCodArtigo.Location = New System.Drawing.Point(93, 53)
        Me.LabelEtiqRotCodArtigo.Name = "LabelEtiqRotCodArtigo"
        Me.LabelEtiqRotCodArtigo.Size = New System.Drawing.Size(98, 14)
        Me.LabelEtiqRotCodArtigo.TabIndex = 1
        Me.LabelEtiqRotCodArtigo.Text = "0000"
        Me.LabelEtiqRotCodArtigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(188, 99)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(74, 16)
        Me.Label35.TabIndex = 1
        Me.Label35.Text = "Produção:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelEtiqRot_Validade
        '
        Me.LabelEtiqRot_Validade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqRot_Validade.Location = New System.Drawing.Point(266, 100)
        Me.LabelEtiqRot_Validade.Name = "LabelEtiqRot_Validade"
        Me.LabelEtiqRot_Validade.Size = New System.Drawing.Size(103, 15)
        Me.LabelEtiqRot_Validade.TabIndex = 1
        Me.LabelEtiqRot_Validade.Text = "0000"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(10, 52)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(74, 13)
        Me.Label42.TabIndex = 1
        Me.Label42.Text = "Cód. Artigo:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'FormSolretor9Etiqueta3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(392, 472)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormSolretor9Etiqueta3"
        Me.Text = "FormSolretor9Etiqueta2"
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BarcodeProfessional4 As Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional
    Friend WithEvents LabelEtiqRotCodInterno As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqRotCodArtigo As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqRot_Validade As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqRotCliente As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelEtiqCXNomeLicença As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqRotQuantidade As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqRotLote As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqRotNCx As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqRotNCxTotal As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqRotDescArtigo As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelDescricaoArtigo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LabelClasse As System.Windows.Forms.Label
    Friend WithEvents LabelCategoria As System.Windows.Forms.Label
    Friend WithEvents LabelTipo As System.Windows.Forms.Label
    Friend WithEvents LabelDataValidade As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGTIN As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorLote As System.Windows.Forms.Label
    Friend WithEvents LabelQuantidadeOvos As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorSSCC As System.Windows.Forms.Label
    Friend WithEvents BarcodeProfessional3 As Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional
    Friend WithEvents BarcodeProfessional2 As Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional
    Friend WithEvents BarcodeProfessional1 As Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional
End Class
