Partial Class FormSolretor3CriaEtiquetas
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor3CriaEtiquetas))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBoxSolretorEtiqPequena = New System.Windows.Forms.GroupBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBoxEtiq3NCx = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBoxEtiq3QtdCaixas = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.LabelEtiqRotDescArtigo = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.LabelEtiqRotNCxTotal = New System.Windows.Forms.Label()
        Me.LabelEtiqRotNCx = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.LabelEtiqRotQuantidade = New System.Windows.Forms.Label()
        Me.LabelEtiqRotLote = New System.Windows.Forms.Label()
        Me.LabelEtiqRotCodInterno = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.BarcodeProfessional5 = New Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.LabelScrEtiq3NomeLicença = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.LabelEtiqRotCliente = New System.Windows.Forms.Label()
        Me.LabelEtiqRotCodArtigo = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.LabelEtiqRot_Validade = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.TextBoxEtiq3Qtd = New System.Windows.Forms.TextBox()
        Me.GroupBoxCX = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.BarcodeProfessional4 = New Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.LabelScrEtiq2CodInterno = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LabelScrEtiq2Descricao = New System.Windows.Forms.Label()
        Me.LabelScrEtiq2CodArtigo = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.LabelScrEtiq2Lote = New System.Windows.Forms.Label()
        Me.LabelScrEtiq2Validade = New System.Windows.Forms.Label()
        Me.LabelScrEtiq2GTIN = New System.Windows.Forms.Label()
        Me.LabelScrEtiq2Qtd = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.LabelScrEtiq2Requisicao = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.LabelEtiqCXEstado = New System.Windows.Forms.Label()
        Me.LabelScrEtiq2NomeLicença = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBoxEtiq2QtdPorCX = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBoxEtiq2CXQtdCx = New System.Windows.Forms.TextBox()
        Me.GroupBoxSolretorEtiquetaSSCC = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBoxEtiq2Num1Cx = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxEtiq1QtdEtiqSSCC = New System.Windows.Forms.TextBox()
        Me.TextBoxEtiq1QtdPal = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BarcodeProfessional3 = New Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional()
        Me.BarcodeProfessional2 = New Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional()
        Me.BarcodeProfessional1 = New Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LabelScrEtiq1CodInterno = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LabelScrEtiq1Estado = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LabelScrEtiq1DataSSCC = New System.Windows.Forms.Label()
        Me.LabelSSCC = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LabelScrEtiq1SSCC = New System.Windows.Forms.Label()
        Me.LabelScrEtiq1Descritivo = New System.Windows.Forms.Label()
        Me.LabelScrEtiq1CodArtigo = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LabelScrEtiq1Lote = New System.Windows.Forms.Label()
        Me.LabelScrEtiq1Validade = New System.Windows.Forms.Label()
        Me.LabelScrEtiq1GTIN = New System.Windows.Forms.Label()
        Me.LabelScrEtiq1Qtd = New System.Windows.Forms.Label()
        Me.LabelScrEtiq1GuiaRemessa = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LabelScrEtiq1SSCCEliminado = New System.Windows.Forms.Label()
        Me.LabelScrEtiq1Requisicao = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.LabelScrEtiq1CodBarSSCC = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.LabelScrEtiq1NomeCliente = New System.Windows.Forms.Label()
        Me.LabelScrEtiq1Num = New System.Windows.Forms.Label()
        Me.LabelScrEtiq1NomeLicença = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxEtiq1QtdSSCC = New System.Windows.Forms.TextBox()
        Me.ButtonEtiqPequena = New System.Windows.Forms.Button()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.ButtonPal = New System.Windows.Forms.Button()
        Me.ButtonCx = New System.Windows.Forms.Button()
        Me.GroupBoxSolretorEtiquetaArtigo = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.DateTimePickerProducao = New System.Windows.Forms.DateTimePicker()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBoxSolretorEtiqNomeCliente = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.DateTimePickerSolretorEtiqueta = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxSolretorEtiqCodInt = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxSolretorRequisicao = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBoxSolretorEtiquetaLote = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxSolretorEtiqRemessa = New System.Windows.Forms.TextBox()
        Me.ComboBoxSolretorEtiquetaGTIN = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxSolretorVarianteProd = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBoxSolretorEtiquetaQtdPal = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxSolretorEAN13 = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretorEtiquetaQtdCx = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxSolretorEtiquetaDescArt = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxSolretorEtiquetaCodArt = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonSolretorEtiquetaFechaJanela = New System.Windows.Forms.Button()
        Me.ButtonSolretorEtiquetaPrint = New System.Windows.Forms.Button()
        Me.ButtonLimpaDadosEtiq = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TimerPrintEtiq1 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerEtiquetasMultiplas = New System.Windows.Forms.Timer(Me.components)
        Me.TimerPrintEtiq2 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerPrintEtiq3 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBoxSolretorEtiqPequena.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBoxCX.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBoxSolretorEtiquetaSSCC.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxSolretorEtiquetaArtigo.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBoxSolretorEtiqPequena)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBoxCX)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBoxSolretorEtiquetaSSCC)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ButtonEtiqPequena)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CheckBox3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CheckBox2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ButtonPal)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ButtonCx)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBoxSolretorEtiquetaArtigo)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1003, 614)
        Me.SplitContainer1.SplitterDistance = 915
        Me.SplitContainer1.TabIndex = 17
        '
        'GroupBoxSolretorEtiqPequena
        '
        Me.GroupBoxSolretorEtiqPequena.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSolretorEtiqPequena.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxSolretorEtiqPequena.Controls.Add(Me.Label36)
        Me.GroupBoxSolretorEtiqPequena.Controls.Add(Me.TextBoxEtiq3NCx)
        Me.GroupBoxSolretorEtiqPequena.Controls.Add(Me.Label34)
        Me.GroupBoxSolretorEtiqPequena.Controls.Add(Me.TextBoxEtiq3QtdCaixas)
        Me.GroupBoxSolretorEtiqPequena.Controls.Add(Me.Panel3)
        Me.GroupBoxSolretorEtiqPequena.Controls.Add(Me.Label68)
        Me.GroupBoxSolretorEtiqPequena.Controls.Add(Me.TextBoxEtiq3Qtd)
        Me.GroupBoxSolretorEtiqPequena.Location = New System.Drawing.Point(512, 55)
        Me.GroupBoxSolretorEtiqPequena.Name = "GroupBoxSolretorEtiqPequena"
        Me.GroupBoxSolretorEtiqPequena.Size = New System.Drawing.Size(394, 235)
        Me.GroupBoxSolretorEtiqPequena.TabIndex = 26
        Me.GroupBoxSolretorEtiqPequena.TabStop = False
        Me.GroupBoxSolretorEtiqPequena.Visible = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(208, 14)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(89, 13)
        Me.Label36.TabIndex = 26
        Me.Label36.Text = "Número 1* Caixa:"
        '
        'TextBoxEtiq3NCx
        '
        Me.TextBoxEtiq3NCx.BackColor = System.Drawing.Color.White
        Me.TextBoxEtiq3NCx.Location = New System.Drawing.Point(209, 32)
        Me.TextBoxEtiq3NCx.Name = "TextBoxEtiq3NCx"
        Me.TextBoxEtiq3NCx.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxEtiq3NCx.TabIndex = 25
        Me.TextBoxEtiq3NCx.Text = "1"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(112, 14)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(61, 13)
        Me.Label34.TabIndex = 22
        Me.Label34.Text = "Qtd Caixas:"
        '
        'TextBoxEtiq3QtdCaixas
        '
        Me.TextBoxEtiq3QtdCaixas.BackColor = System.Drawing.Color.White
        Me.TextBoxEtiq3QtdCaixas.Location = New System.Drawing.Point(113, 32)
        Me.TextBoxEtiq3QtdCaixas.Name = "TextBoxEtiq3QtdCaixas"
        Me.TextBoxEtiq3QtdCaixas.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxEtiq3QtdCaixas.TabIndex = 10
        Me.TextBoxEtiq3QtdCaixas.Text = "1"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.GroupBox7)
        Me.Panel3.Location = New System.Drawing.Point(0, 58)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(393, 175)
        Me.Panel3.TabIndex = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.White
        Me.GroupBox7.Controls.Add(Me.LabelEtiqRotDescArtigo)
        Me.GroupBox7.Controls.Add(Me.Label38)
        Me.GroupBox7.Controls.Add(Me.LabelEtiqRotNCxTotal)
        Me.GroupBox7.Controls.Add(Me.LabelEtiqRotNCx)
        Me.GroupBox7.Controls.Add(Me.Label37)
        Me.GroupBox7.Controls.Add(Me.LabelEtiqRotQuantidade)
        Me.GroupBox7.Controls.Add(Me.LabelEtiqRotLote)
        Me.GroupBox7.Controls.Add(Me.LabelEtiqRotCodInterno)
        Me.GroupBox7.Controls.Add(Me.Label39)
        Me.GroupBox7.Controls.Add(Me.BarcodeProfessional5)
        Me.GroupBox7.Controls.Add(Me.Label44)
        Me.GroupBox7.Controls.Add(Me.LabelScrEtiq3NomeLicença)
        Me.GroupBox7.Controls.Add(Me.Label45)
        Me.GroupBox7.Controls.Add(Me.Label46)
        Me.GroupBox7.Controls.Add(Me.LabelEtiqRotCliente)
        Me.GroupBox7.Controls.Add(Me.LabelEtiqRotCodArtigo)
        Me.GroupBox7.Controls.Add(Me.Label47)
        Me.GroupBox7.Controls.Add(Me.LabelEtiqRot_Validade)
        Me.GroupBox7.Controls.Add(Me.Label48)
        Me.GroupBox7.Location = New System.Drawing.Point(7, 8)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(375, 160)
        Me.GroupBox7.TabIndex = 5
        Me.GroupBox7.TabStop = False
        '
        'LabelEtiqRotDescArtigo
        '
        Me.LabelEtiqRotDescArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqRotDescArtigo.Location = New System.Drawing.Point(6, 60)
        Me.LabelEtiqRotDescArtigo.Name = "LabelEtiqRotDescArtigo"
        Me.LabelEtiqRotDescArtigo.Size = New System.Drawing.Size(363, 14)
        Me.LabelEtiqRotDescArtigo.TabIndex = 13
        Me.LabelEtiqRotDescArtigo.Text = "0000"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(324, 30)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(13, 13)
        Me.Label38.TabIndex = 12
        Me.Label38.Text = "/"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LabelEtiqRotNCxTotal
        '
        Me.LabelEtiqRotNCxTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqRotNCxTotal.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelEtiqRotNCxTotal.Location = New System.Drawing.Point(331, 26)
        Me.LabelEtiqRotNCxTotal.Name = "LabelEtiqRotNCxTotal"
        Me.LabelEtiqRotNCxTotal.Size = New System.Drawing.Size(38, 23)
        Me.LabelEtiqRotNCxTotal.TabIndex = 11
        Me.LabelEtiqRotNCxTotal.Text = "1"
        Me.LabelEtiqRotNCxTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEtiqRotNCx
        '
        Me.LabelEtiqRotNCx.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqRotNCx.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelEtiqRotNCx.Location = New System.Drawing.Point(283, 25)
        Me.LabelEtiqRotNCx.Name = "LabelEtiqRotNCx"
        Me.LabelEtiqRotNCx.Size = New System.Drawing.Size(45, 23)
        Me.LabelEtiqRotNCx.TabIndex = 10
        Me.LabelEtiqRotNCx.Text = "1"
        Me.LabelEtiqRotNCx.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(311, 10)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(43, 13)
        Me.Label37.TabIndex = 9
        Me.Label37.Text = "Nº Cx:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LabelEtiqRotQuantidade
        '
        Me.LabelEtiqRotQuantidade.BackColor = System.Drawing.Color.Transparent
        Me.LabelEtiqRotQuantidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqRotQuantidade.Location = New System.Drawing.Point(275, 70)
        Me.LabelEtiqRotQuantidade.Name = "LabelEtiqRotQuantidade"
        Me.LabelEtiqRotQuantidade.Size = New System.Drawing.Size(88, 23)
        Me.LabelEtiqRotQuantidade.TabIndex = 6
        Me.LabelEtiqRotQuantidade.Text = "0000"
        '
        'LabelEtiqRotLote
        '
        Me.LabelEtiqRotLote.BackColor = System.Drawing.Color.Transparent
        Me.LabelEtiqRotLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqRotLote.Location = New System.Drawing.Point(81, 76)
        Me.LabelEtiqRotLote.Name = "LabelEtiqRotLote"
        Me.LabelEtiqRotLote.Size = New System.Drawing.Size(101, 13)
        Me.LabelEtiqRotLote.TabIndex = 4
        Me.LabelEtiqRotLote.Text = "0000"
        '
        'LabelEtiqRotCodInterno
        '
        Me.LabelEtiqRotCodInterno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqRotCodInterno.Location = New System.Drawing.Point(275, 94)
        Me.LabelEtiqRotCodInterno.Name = "LabelEtiqRotCodInterno"
        Me.LabelEtiqRotCodInterno.Size = New System.Drawing.Size(94, 14)
        Me.LabelEtiqRotCodInterno.TabIndex = 5
        Me.LabelEtiqRotCodInterno.Text = "0000"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(43, 76)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(36, 13)
        Me.Label39.TabIndex = 1
        Me.Label39.Text = "Lote:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'BarcodeProfessional5
        '
        Me.BarcodeProfessional5.AutoSize = False
        Me.BarcodeProfessional5.BackColor = System.Drawing.Color.White
        Me.BarcodeProfessional5.BarcodePadding = New Neodynamic.WinControls.BarcodeProfessional.Margin(0.0R, 0.0R, 0.0R, 0.0R)
        Me.BarcodeProfessional5.BarHeight = 0.2R
        Me.BarcodeProfessional5.BarRatio = 2.0R
        Me.BarcodeProfessional5.BarWidth = 0.010416666666666666R
        Me.BarcodeProfessional5.BarWidthAdjustment = 0.0R
        Me.BarcodeProfessional5.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.BarcodeProfessional5.BorderWidth = 0.0R
        Me.BarcodeProfessional5.Code = "1234567890"
        Me.BarcodeProfessional5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional5.GuardBarHeight = 0.25R
        Me.BarcodeProfessional5.IsbnSupplementCode = "0"
        Me.BarcodeProfessional5.Location = New System.Drawing.Point(11, 111)
        Me.BarcodeProfessional5.Name = "BarcodeProfessional5"
        Me.BarcodeProfessional5.Pdf417AspectRatio = 0.0R
        Me.BarcodeProfessional5.PlanetHeightShortBar = 0.1R
        Me.BarcodeProfessional5.PlanetHeightTallBar = 0.2R
        Me.BarcodeProfessional5.PostnetHeightShortBar = 0.1R
        Me.BarcodeProfessional5.PostnetHeightTallBar = 0.2R
        Me.BarcodeProfessional5.QuietZoneWidth = 0.1R
        Me.BarcodeProfessional5.Size = New System.Drawing.Size(358, 37)
        Me.BarcodeProfessional5.Symbology = Neodynamic.WinControls.BarcodeProfessional.Symbology.Code128
        Me.BarcodeProfessional5.TabIndex = 2
        Me.BarcodeProfessional5.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional5.TextForeColor = System.Drawing.Color.Black
        Me.BarcodeProfessional5.TiffCompression = Neodynamic.WinControls.BarcodeProfessional.TiffCompression.LZW
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(188, 94)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(81, 13)
        Me.Label44.TabIndex = 4
        Me.Label44.Text = "Cod. Interno:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LabelScrEtiq3NomeLicença
        '
        Me.LabelScrEtiq3NomeLicença.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq3NomeLicença.Location = New System.Drawing.Point(3, 9)
        Me.LabelScrEtiq3NomeLicença.Name = "LabelScrEtiq3NomeLicença"
        Me.LabelScrEtiq3NomeLicença.Size = New System.Drawing.Size(305, 20)
        Me.LabelScrEtiq3NomeLicença.TabIndex = 0
        Me.LabelScrEtiq3NomeLicença.Text = "Demonstrativo"
        Me.LabelScrEtiq3NomeLicença.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(238, 76)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(31, 13)
        Me.Label45.TabIndex = 1
        Me.Label45.Text = "Qtd:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(5, 31)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(50, 13)
        Me.Label46.TabIndex = 1
        Me.Label46.Text = "Cliente:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LabelEtiqRotCliente
        '
        Me.LabelEtiqRotCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqRotCliente.Location = New System.Drawing.Point(56, 30)
        Me.LabelEtiqRotCliente.Name = "LabelEtiqRotCliente"
        Me.LabelEtiqRotCliente.Size = New System.Drawing.Size(232, 16)
        Me.LabelEtiqRotCliente.TabIndex = 1
        Me.LabelEtiqRotCliente.Tag = ""
        '
        'LabelEtiqRotCodArtigo
        '
        Me.LabelEtiqRotCodArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqRotCodArtigo.Location = New System.Drawing.Point(81, 46)
        Me.LabelEtiqRotCodArtigo.Name = "LabelEtiqRotCodArtigo"
        Me.LabelEtiqRotCodArtigo.Size = New System.Drawing.Size(108, 14)
        Me.LabelEtiqRotCodArtigo.TabIndex = 1
        Me.LabelEtiqRotCodArtigo.Text = "0000"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(14, 91)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(65, 13)
        Me.Label47.TabIndex = 1
        Me.Label47.Text = "Produção:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LabelEtiqRot_Validade
        '
        Me.LabelEtiqRot_Validade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqRot_Validade.Location = New System.Drawing.Point(81, 91)
        Me.LabelEtiqRot_Validade.Name = "LabelEtiqRot_Validade"
        Me.LabelEtiqRot_Validade.Size = New System.Drawing.Size(100, 17)
        Me.LabelEtiqRot_Validade.TabIndex = 1
        Me.LabelEtiqRot_Validade.Text = "0000"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(5, 46)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(74, 13)
        Me.Label48.TabIndex = 1
        Me.Label48.Text = "Cód. Artigo:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(15, 14)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(62, 13)
        Me.Label68.TabIndex = 20
        Me.Label68.Text = "Qtd por CX:"
        '
        'TextBoxEtiq3Qtd
        '
        Me.TextBoxEtiq3Qtd.BackColor = System.Drawing.Color.White
        Me.TextBoxEtiq3Qtd.Location = New System.Drawing.Point(18, 32)
        Me.TextBoxEtiq3Qtd.Name = "TextBoxEtiq3Qtd"
        Me.TextBoxEtiq3Qtd.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxEtiq3Qtd.TabIndex = 9
        Me.TextBoxEtiq3Qtd.Text = "1"
        '
        'GroupBoxCX
        '
        Me.GroupBoxCX.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxCX.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxCX.Controls.Add(Me.Panel2)
        Me.GroupBoxCX.Controls.Add(Me.Label24)
        Me.GroupBoxCX.Controls.Add(Me.TextBoxEtiq2QtdPorCX)
        Me.GroupBoxCX.Controls.Add(Me.Label25)
        Me.GroupBoxCX.Controls.Add(Me.TextBoxEtiq2CXQtdCx)
        Me.GroupBoxCX.Location = New System.Drawing.Point(513, 51)
        Me.GroupBoxCX.Name = "GroupBoxCX"
        Me.GroupBoxCX.Size = New System.Drawing.Size(394, 520)
        Me.GroupBoxCX.TabIndex = 23
        Me.GroupBoxCX.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.GroupBox8)
        Me.Panel2.Location = New System.Drawing.Point(0, 58)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(393, 462)
        Me.Panel2.TabIndex = 23
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.BarcodeProfessional4)
        Me.GroupBox5.Location = New System.Drawing.Point(5, 357)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(380, 93)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        '
        'BarcodeProfessional4
        '
        Me.BarcodeProfessional4.AutoSize = False
        Me.BarcodeProfessional4.BackColor = System.Drawing.Color.White
        Me.BarcodeProfessional4.BarcodePadding = New Neodynamic.WinControls.BarcodeProfessional.Margin(0.0R, 0.0R, 0.0R, 0.0R)
        Me.BarcodeProfessional4.BarHeight = 0.6R
        Me.BarcodeProfessional4.BarRatio = 2.0R
        Me.BarcodeProfessional4.BarWidth = 0.0104166666666667R
        Me.BarcodeProfessional4.BarWidthAdjustment = 0.0R
        Me.BarcodeProfessional4.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.BarcodeProfessional4.BorderWidth = 0.0R
        Me.BarcodeProfessional4.Code = "12345678901234564887654654654"
        Me.BarcodeProfessional4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional4.GuardBarHeight = 0.25R
        Me.BarcodeProfessional4.IsbnSupplementCode = "0"
        Me.BarcodeProfessional4.Location = New System.Drawing.Point(4, 12)
        Me.BarcodeProfessional4.Name = "BarcodeProfessional4"
        Me.BarcodeProfessional4.Pdf417AspectRatio = 0.0R
        Me.BarcodeProfessional4.PlanetHeightShortBar = 0.1R
        Me.BarcodeProfessional4.PlanetHeightTallBar = 0.2R
        Me.BarcodeProfessional4.PostnetHeightShortBar = 0.1R
        Me.BarcodeProfessional4.PostnetHeightTallBar = 0.2R
        Me.BarcodeProfessional4.QuietZoneWidth = 0.1R
        Me.BarcodeProfessional4.Size = New System.Drawing.Size(369, 75)
        Me.BarcodeProfessional4.Symbology = Neodynamic.WinControls.BarcodeProfessional.Symbology.Code128
        Me.BarcodeProfessional4.TabIndex = 2
        Me.BarcodeProfessional4.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional4.TextForeColor = System.Drawing.Color.Black
        Me.BarcodeProfessional4.TiffCompression = Neodynamic.WinControls.BarcodeProfessional.TiffCompression.LZW
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.LabelScrEtiq2CodInterno)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.Label31)
        Me.GroupBox6.Controls.Add(Me.LabelScrEtiq2Descricao)
        Me.GroupBox6.Controls.Add(Me.LabelScrEtiq2CodArtigo)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.Controls.Add(Me.LabelScrEtiq2Lote)
        Me.GroupBox6.Controls.Add(Me.LabelScrEtiq2Validade)
        Me.GroupBox6.Controls.Add(Me.LabelScrEtiq2GTIN)
        Me.GroupBox6.Controls.Add(Me.LabelScrEtiq2Qtd)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.Controls.Add(Me.LabelScrEtiq2Requisicao)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(3, 55)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(381, 296)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        '
        'LabelScrEtiq2CodInterno
        '
        Me.LabelScrEtiq2CodInterno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq2CodInterno.Location = New System.Drawing.Point(98, 109)
        Me.LabelScrEtiq2CodInterno.Name = "LabelScrEtiq2CodInterno"
        Me.LabelScrEtiq2CodInterno.Size = New System.Drawing.Size(262, 14)
        Me.LabelScrEtiq2CodInterno.TabIndex = 21
        Me.LabelScrEtiq2CodInterno.Text = "0000"
        Me.LabelScrEtiq2CodInterno.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(13, 110)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(81, 13)
        Me.Label27.TabIndex = 20
        Me.Label27.Text = "Cod. Interno:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(53, 88)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(41, 13)
        Me.Label28.TabIndex = 15
        Me.Label28.Text = "GTIN:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(57, 191)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(36, 13)
        Me.Label31.TabIndex = 14
        Me.Label31.Text = "Lote:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LabelScrEtiq2Descricao
        '
        Me.LabelScrEtiq2Descricao.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq2Descricao.Location = New System.Drawing.Point(10, 12)
        Me.LabelScrEtiq2Descricao.Name = "LabelScrEtiq2Descricao"
        Me.LabelScrEtiq2Descricao.Size = New System.Drawing.Size(364, 37)
        Me.LabelScrEtiq2Descricao.TabIndex = 19
        Me.LabelScrEtiq2Descricao.Text = "0000"
        '
        'LabelScrEtiq2CodArtigo
        '
        Me.LabelScrEtiq2CodArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq2CodArtigo.Location = New System.Drawing.Point(98, 55)
        Me.LabelScrEtiq2CodArtigo.Name = "LabelScrEtiq2CodArtigo"
        Me.LabelScrEtiq2CodArtigo.Size = New System.Drawing.Size(262, 27)
        Me.LabelScrEtiq2CodArtigo.TabIndex = 18
        Me.LabelScrEtiq2CodArtigo.Text = "0000"
        Me.LabelScrEtiq2CodArtigo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(33, 167)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(60, 13)
        Me.Label35.TabIndex = 17
        Me.Label35.Text = "Validade:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LabelScrEtiq2Lote
        '
        Me.LabelScrEtiq2Lote.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq2Lote.Location = New System.Drawing.Point(99, 186)
        Me.LabelScrEtiq2Lote.Name = "LabelScrEtiq2Lote"
        Me.LabelScrEtiq2Lote.Size = New System.Drawing.Size(261, 22)
        Me.LabelScrEtiq2Lote.TabIndex = 16
        Me.LabelScrEtiq2Lote.Text = "0000"
        Me.LabelScrEtiq2Lote.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LabelScrEtiq2Validade
        '
        Me.LabelScrEtiq2Validade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq2Validade.Location = New System.Drawing.Point(99, 166)
        Me.LabelScrEtiq2Validade.Name = "LabelScrEtiq2Validade"
        Me.LabelScrEtiq2Validade.Size = New System.Drawing.Size(261, 14)
        Me.LabelScrEtiq2Validade.TabIndex = 8
        Me.LabelScrEtiq2Validade.Text = "0000"
        Me.LabelScrEtiq2Validade.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LabelScrEtiq2GTIN
        '
        Me.LabelScrEtiq2GTIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq2GTIN.Location = New System.Drawing.Point(98, 87)
        Me.LabelScrEtiq2GTIN.Name = "LabelScrEtiq2GTIN"
        Me.LabelScrEtiq2GTIN.Size = New System.Drawing.Size(262, 14)
        Me.LabelScrEtiq2GTIN.TabIndex = 7
        Me.LabelScrEtiq2GTIN.Tag = ""
        Me.LabelScrEtiq2GTIN.Text = "0000"
        Me.LabelScrEtiq2GTIN.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LabelScrEtiq2Qtd
        '
        Me.LabelScrEtiq2Qtd.BackColor = System.Drawing.Color.Transparent
        Me.LabelScrEtiq2Qtd.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq2Qtd.Location = New System.Drawing.Point(99, 215)
        Me.LabelScrEtiq2Qtd.Name = "LabelScrEtiq2Qtd"
        Me.LabelScrEtiq2Qtd.Size = New System.Drawing.Size(275, 77)
        Me.LabelScrEtiq2Qtd.TabIndex = 6
        Me.LabelScrEtiq2Qtd.Text = "0000"
        Me.LabelScrEtiq2Qtd.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(101, 163)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(0, 13)
        Me.Label40.TabIndex = 9
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(19, 231)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(76, 13)
        Me.Label41.TabIndex = 12
        Me.Label41.Text = "Quantidade:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(20, 64)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(74, 13)
        Me.Label42.TabIndex = 11
        Me.Label42.Text = "Cód. Artigo:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(20, 146)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(74, 13)
        Me.Label43.TabIndex = 10
        Me.Label43.Text = "Requisição:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LabelScrEtiq2Requisicao
        '
        Me.LabelScrEtiq2Requisicao.BackColor = System.Drawing.Color.Transparent
        Me.LabelScrEtiq2Requisicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq2Requisicao.Location = New System.Drawing.Point(98, 142)
        Me.LabelScrEtiq2Requisicao.Name = "LabelScrEtiq2Requisicao"
        Me.LabelScrEtiq2Requisicao.Size = New System.Drawing.Size(262, 18)
        Me.LabelScrEtiq2Requisicao.TabIndex = 13
        Me.LabelScrEtiq2Requisicao.Text = "0000"
        Me.LabelScrEtiq2Requisicao.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.White
        Me.GroupBox8.Controls.Add(Me.LabelEtiqCXEstado)
        Me.GroupBox8.Controls.Add(Me.LabelScrEtiq2NomeLicença)
        Me.GroupBox8.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(381, 49)
        Me.GroupBox8.TabIndex = 4
        Me.GroupBox8.TabStop = False
        '
        'LabelEtiqCXEstado
        '
        Me.LabelEtiqCXEstado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelEtiqCXEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqCXEstado.Location = New System.Drawing.Point(335, 8)
        Me.LabelEtiqCXEstado.Name = "LabelEtiqCXEstado"
        Me.LabelEtiqCXEstado.Size = New System.Drawing.Size(39, 37)
        Me.LabelEtiqCXEstado.TabIndex = 10
        Me.LabelEtiqCXEstado.Text = "A"
        Me.LabelEtiqCXEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelScrEtiq2NomeLicença
        '
        Me.LabelScrEtiq2NomeLicença.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq2NomeLicença.Location = New System.Drawing.Point(6, 8)
        Me.LabelScrEtiq2NomeLicença.Name = "LabelScrEtiq2NomeLicença"
        Me.LabelScrEtiq2NomeLicença.Size = New System.Drawing.Size(323, 37)
        Me.LabelScrEtiq2NomeLicença.TabIndex = 0
        Me.LabelScrEtiq2NomeLicença.Text = "Demonstrativo"
        Me.LabelScrEtiq2NomeLicença.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(4, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(75, 13)
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "Qtd Por Caixa:"
        '
        'TextBoxEtiq2QtdPorCX
        '
        Me.TextBoxEtiq2QtdPorCX.BackColor = System.Drawing.Color.White
        Me.TextBoxEtiq2QtdPorCX.Location = New System.Drawing.Point(7, 32)
        Me.TextBoxEtiq2QtdPorCX.Name = "TextBoxEtiq2QtdPorCX"
        Me.TextBoxEtiq2QtdPorCX.Size = New System.Drawing.Size(81, 20)
        Me.TextBoxEtiq2QtdPorCX.TabIndex = 10
        Me.TextBoxEtiq2QtdPorCX.Text = "1"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(103, 16)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(61, 13)
        Me.Label25.TabIndex = 20
        Me.Label25.Text = "Qtd Caixas:"
        '
        'TextBoxEtiq2CXQtdCx
        '
        Me.TextBoxEtiq2CXQtdCx.BackColor = System.Drawing.Color.White
        Me.TextBoxEtiq2CXQtdCx.Location = New System.Drawing.Point(105, 32)
        Me.TextBoxEtiq2CXQtdCx.Name = "TextBoxEtiq2CXQtdCx"
        Me.TextBoxEtiq2CXQtdCx.Size = New System.Drawing.Size(74, 20)
        Me.TextBoxEtiq2CXQtdCx.TabIndex = 9
        Me.TextBoxEtiq2CXQtdCx.Text = "1"
        '
        'GroupBoxSolretorEtiquetaSSCC
        '
        Me.GroupBoxSolretorEtiquetaSSCC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSolretorEtiquetaSSCC.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxSolretorEtiquetaSSCC.Controls.Add(Me.Label26)
        Me.GroupBoxSolretorEtiquetaSSCC.Controls.Add(Me.TextBoxEtiq2Num1Cx)
        Me.GroupBoxSolretorEtiquetaSSCC.Controls.Add(Me.Label11)
        Me.GroupBoxSolretorEtiquetaSSCC.Controls.Add(Me.Label8)
        Me.GroupBoxSolretorEtiquetaSSCC.Controls.Add(Me.TextBoxEtiq1QtdEtiqSSCC)
        Me.GroupBoxSolretorEtiquetaSSCC.Controls.Add(Me.TextBoxEtiq1QtdPal)
        Me.GroupBoxSolretorEtiquetaSSCC.Controls.Add(Me.Panel1)
        Me.GroupBoxSolretorEtiquetaSSCC.Controls.Add(Me.Label10)
        Me.GroupBoxSolretorEtiquetaSSCC.Controls.Add(Me.TextBoxEtiq1QtdSSCC)
        Me.GroupBoxSolretorEtiquetaSSCC.Location = New System.Drawing.Point(514, 51)
        Me.GroupBoxSolretorEtiquetaSSCC.Name = "GroupBoxSolretorEtiquetaSSCC"
        Me.GroupBoxSolretorEtiquetaSSCC.Size = New System.Drawing.Size(394, 520)
        Me.GroupBoxSolretorEtiquetaSSCC.TabIndex = 18
        Me.GroupBoxSolretorEtiquetaSSCC.TabStop = False
        Me.GroupBoxSolretorEtiquetaSSCC.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(294, 16)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(95, 13)
        Me.Label26.TabIndex = 24
        Me.Label26.Text = "Numero 1a Palete:"
        '
        'TextBoxEtiq2Num1Cx
        '
        Me.TextBoxEtiq2Num1Cx.BackColor = System.Drawing.Color.White
        Me.TextBoxEtiq2Num1Cx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxEtiq2Num1Cx.Location = New System.Drawing.Point(297, 32)
        Me.TextBoxEtiq2Num1Cx.Name = "TextBoxEtiq2Num1Cx"
        Me.TextBoxEtiq2Num1Cx.Size = New System.Drawing.Size(88, 20)
        Me.TextBoxEtiq2Num1Cx.TabIndex = 23
        Me.TextBoxEtiq2Num1Cx.Text = "1"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(201, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Etiq. Por SSCC:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Qtd:"
        '
        'TextBoxEtiq1QtdEtiqSSCC
        '
        Me.TextBoxEtiq1QtdEtiqSSCC.BackColor = System.Drawing.Color.White
        Me.TextBoxEtiq1QtdEtiqSSCC.Location = New System.Drawing.Point(204, 32)
        Me.TextBoxEtiq1QtdEtiqSSCC.Name = "TextBoxEtiq1QtdEtiqSSCC"
        Me.TextBoxEtiq1QtdEtiqSSCC.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxEtiq1QtdEtiqSSCC.TabIndex = 10
        Me.TextBoxEtiq1QtdEtiqSSCC.Text = "1"
        '
        'TextBoxEtiq1QtdPal
        '
        Me.TextBoxEtiq1QtdPal.BackColor = System.Drawing.Color.White
        Me.TextBoxEtiq1QtdPal.Location = New System.Drawing.Point(16, 32)
        Me.TextBoxEtiq1QtdPal.Name = "TextBoxEtiq1QtdPal"
        Me.TextBoxEtiq1QtdPal.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxEtiq1QtdPal.TabIndex = 4
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(0, 58)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(393, 462)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.BarcodeProfessional3)
        Me.GroupBox3.Controls.Add(Me.BarcodeProfessional2)
        Me.GroupBox3.Controls.Add(Me.BarcodeProfessional1)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 227)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(384, 228)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        '
        'BarcodeProfessional3
        '
        Me.BarcodeProfessional3.AutoSize = False
        Me.BarcodeProfessional3.BackColor = System.Drawing.Color.White
        Me.BarcodeProfessional3.BarcodePadding = New Neodynamic.WinControls.BarcodeProfessional.Margin(0.0R, 0.0R, 0.0R, 0.0R)
        Me.BarcodeProfessional3.BarHeight = 0.5R
        Me.BarcodeProfessional3.BarRatio = 2.0R
        Me.BarcodeProfessional3.BarWidth = 0.010416666666666666R
        Me.BarcodeProfessional3.BarWidthAdjustment = 0.0R
        Me.BarcodeProfessional3.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.BarcodeProfessional3.BorderWidth = 0.0R
        Me.BarcodeProfessional3.Code = "1234567890"
        Me.BarcodeProfessional3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional3.GuardBarHeight = 0.25R
        Me.BarcodeProfessional3.IsbnSupplementCode = "0"
        Me.BarcodeProfessional3.Location = New System.Drawing.Point(6, 11)
        Me.BarcodeProfessional3.Name = "BarcodeProfessional3"
        Me.BarcodeProfessional3.Pdf417AspectRatio = 0.0R
        Me.BarcodeProfessional3.PlanetHeightShortBar = 0.1R
        Me.BarcodeProfessional3.PlanetHeightTallBar = 0.2R
        Me.BarcodeProfessional3.PostnetHeightShortBar = 0.1R
        Me.BarcodeProfessional3.PostnetHeightTallBar = 0.2R
        Me.BarcodeProfessional3.QuietZoneWidth = 0.1R
        Me.BarcodeProfessional3.Size = New System.Drawing.Size(372, 66)
        Me.BarcodeProfessional3.Symbology = Neodynamic.WinControls.BarcodeProfessional.Symbology.Code128
        Me.BarcodeProfessional3.TabIndex = 2
        Me.BarcodeProfessional3.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional3.TextForeColor = System.Drawing.Color.Black
        Me.BarcodeProfessional3.TiffCompression = Neodynamic.WinControls.BarcodeProfessional.TiffCompression.LZW
        '
        'BarcodeProfessional2
        '
        Me.BarcodeProfessional2.AutoSize = False
        Me.BarcodeProfessional2.BackColor = System.Drawing.Color.White
        Me.BarcodeProfessional2.BarcodePadding = New Neodynamic.WinControls.BarcodeProfessional.Margin(0.0R, 0.0R, 0.0R, 0.0R)
        Me.BarcodeProfessional2.BarHeight = 0.5R
        Me.BarcodeProfessional2.BarRatio = 4.0R
        Me.BarcodeProfessional2.BarWidth = 0.010416666666666666R
        Me.BarcodeProfessional2.BarWidthAdjustment = 0.0R
        Me.BarcodeProfessional2.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.BarcodeProfessional2.BorderWidth = 0.0R
        Me.BarcodeProfessional2.Code = "1234567890"
        Me.BarcodeProfessional2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional2.GuardBarHeight = 0.25R
        Me.BarcodeProfessional2.IsbnSupplementCode = "0"
        Me.BarcodeProfessional2.Location = New System.Drawing.Point(6, 83)
        Me.BarcodeProfessional2.Name = "BarcodeProfessional2"
        Me.BarcodeProfessional2.Pdf417AspectRatio = 0.0R
        Me.BarcodeProfessional2.PlanetHeightShortBar = 0.1R
        Me.BarcodeProfessional2.PlanetHeightTallBar = 0.2R
        Me.BarcodeProfessional2.PostnetHeightShortBar = 0.1R
        Me.BarcodeProfessional2.PostnetHeightTallBar = 0.2R
        Me.BarcodeProfessional2.QuietZoneWidth = 0.1R
        Me.BarcodeProfessional2.Size = New System.Drawing.Size(372, 66)
        Me.BarcodeProfessional2.Symbology = Neodynamic.WinControls.BarcodeProfessional.Symbology.Code128
        Me.BarcodeProfessional2.TabIndex = 2
        Me.BarcodeProfessional2.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional2.TextForeColor = System.Drawing.Color.Black
        Me.BarcodeProfessional2.TiffCompression = Neodynamic.WinControls.BarcodeProfessional.TiffCompression.LZW
        '
        'BarcodeProfessional1
        '
        Me.BarcodeProfessional1.AutoSize = False
        Me.BarcodeProfessional1.BackColor = System.Drawing.Color.White
        Me.BarcodeProfessional1.BarcodePadding = New Neodynamic.WinControls.BarcodeProfessional.Margin(0.0R, 0.0R, 0.0R, 0.0R)
        Me.BarcodeProfessional1.BarHeight = 0.5R
        Me.BarcodeProfessional1.BarRatio = 4.0R
        Me.BarcodeProfessional1.BarWidth = 0.010416666666666666R
        Me.BarcodeProfessional1.BarWidthAdjustment = 0.0R
        Me.BarcodeProfessional1.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.BarcodeProfessional1.BorderWidth = 0.0R
        Me.BarcodeProfessional1.Code = "1234567890"
        Me.BarcodeProfessional1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional1.GuardBarHeight = 0.25R
        Me.BarcodeProfessional1.IsbnSupplementCode = "0"
        Me.BarcodeProfessional1.Location = New System.Drawing.Point(6, 155)
        Me.BarcodeProfessional1.Name = "BarcodeProfessional1"
        Me.BarcodeProfessional1.Pdf417AspectRatio = 0.0R
        Me.BarcodeProfessional1.PlanetHeightShortBar = 0.1R
        Me.BarcodeProfessional1.PlanetHeightTallBar = 0.2R
        Me.BarcodeProfessional1.PostnetHeightShortBar = 0.1R
        Me.BarcodeProfessional1.PostnetHeightTallBar = 0.2R
        Me.BarcodeProfessional1.QuietZoneWidth = 0.1R
        Me.BarcodeProfessional1.Size = New System.Drawing.Size(372, 67)
        Me.BarcodeProfessional1.Symbology = Neodynamic.WinControls.BarcodeProfessional.Symbology.Code128
        Me.BarcodeProfessional1.TabIndex = 2
        Me.BarcodeProfessional1.TextFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional1.TextForeColor = System.Drawing.Color.Black
        Me.BarcodeProfessional1.TiffCompression = Neodynamic.WinControls.BarcodeProfessional.TiffCompression.LZW
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LabelScrEtiq1CodInterno)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.LabelScrEtiq1Estado)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.LabelScrEtiq1DataSSCC)
        Me.GroupBox2.Controls.Add(Me.LabelSSCC)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.LabelScrEtiq1SSCC)
        Me.GroupBox2.Controls.Add(Me.LabelScrEtiq1Descritivo)
        Me.GroupBox2.Controls.Add(Me.LabelScrEtiq1CodArtigo)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.LabelScrEtiq1Lote)
        Me.GroupBox2.Controls.Add(Me.LabelScrEtiq1Validade)
        Me.GroupBox2.Controls.Add(Me.LabelScrEtiq1GTIN)
        Me.GroupBox2.Controls.Add(Me.LabelScrEtiq1Qtd)
        Me.GroupBox2.Controls.Add(Me.LabelScrEtiq1GuiaRemessa)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.LabelScrEtiq1SSCCEliminado)
        Me.GroupBox2.Controls.Add(Me.LabelScrEtiq1Requisicao)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(3, 65)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(384, 163)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        '
        'LabelScrEtiq1CodInterno
        '
        Me.LabelScrEtiq1CodInterno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq1CodInterno.Location = New System.Drawing.Point(253, 117)
        Me.LabelScrEtiq1CodInterno.Name = "LabelScrEtiq1CodInterno"
        Me.LabelScrEtiq1CodInterno.Size = New System.Drawing.Size(125, 19)
        Me.LabelScrEtiq1CodInterno.TabIndex = 5
        Me.LabelScrEtiq1CodInterno.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(187, 117)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(60, 13)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Cod. Int.:"
        '
        'LabelScrEtiq1Estado
        '
        Me.LabelScrEtiq1Estado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelScrEtiq1Estado.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq1Estado.Location = New System.Drawing.Point(11, 33)
        Me.LabelScrEtiq1Estado.Name = "LabelScrEtiq1Estado"
        Me.LabelScrEtiq1Estado.Size = New System.Drawing.Size(39, 37)
        Me.LabelScrEtiq1Estado.TabIndex = 1
        Me.LabelScrEtiq1Estado.Text = "A"
        Me.LabelScrEtiq1Estado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(41, 76)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "GTIN:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelScrEtiq1DataSSCC
        '
        Me.LabelScrEtiq1DataSSCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq1DataSSCC.Location = New System.Drawing.Point(315, 14)
        Me.LabelScrEtiq1DataSSCC.Name = "LabelScrEtiq1DataSSCC"
        Me.LabelScrEtiq1DataSSCC.Size = New System.Drawing.Size(63, 13)
        Me.LabelScrEtiq1DataSSCC.TabIndex = 1
        Me.LabelScrEtiq1DataSSCC.Text = "15-06-2007"
        Me.LabelScrEtiq1DataSSCC.Visible = False
        '
        'LabelSSCC
        '
        Me.LabelSSCC.AutoSize = True
        Me.LabelSSCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSSCC.Location = New System.Drawing.Point(179, 138)
        Me.LabelSSCC.Name = "LabelSSCC"
        Me.LabelSSCC.Size = New System.Drawing.Size(43, 13)
        Me.LabelSSCC.TabIndex = 1
        Me.LabelSSCC.Text = "SSCC:"
        Me.LabelSSCC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(210, 96)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(36, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Lote:"
        '
        'LabelScrEtiq1SSCC
        '
        Me.LabelScrEtiq1SSCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq1SSCC.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelScrEtiq1SSCC.Location = New System.Drawing.Point(228, 137)
        Me.LabelScrEtiq1SSCC.Name = "LabelScrEtiq1SSCC"
        Me.LabelScrEtiq1SSCC.Size = New System.Drawing.Size(148, 14)
        Me.LabelScrEtiq1SSCC.TabIndex = 1
        Me.LabelScrEtiq1SSCC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelScrEtiq1Descritivo
        '
        Me.LabelScrEtiq1Descritivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq1Descritivo.Location = New System.Drawing.Point(86, 33)
        Me.LabelScrEtiq1Descritivo.Name = "LabelScrEtiq1Descritivo"
        Me.LabelScrEtiq1Descritivo.Size = New System.Drawing.Size(290, 37)
        Me.LabelScrEtiq1Descritivo.TabIndex = 1
        '
        'LabelScrEtiq1CodArtigo
        '
        Me.LabelScrEtiq1CodArtigo.AutoSize = True
        Me.LabelScrEtiq1CodArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq1CodArtigo.Location = New System.Drawing.Point(82, 14)
        Me.LabelScrEtiq1CodArtigo.Name = "LabelScrEtiq1CodArtigo"
        Me.LabelScrEtiq1CodArtigo.Size = New System.Drawing.Size(0, 13)
        Me.LabelScrEtiq1CodArtigo.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(199, 76)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Validade:"
        '
        'LabelScrEtiq1Lote
        '
        Me.LabelScrEtiq1Lote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq1Lote.Location = New System.Drawing.Point(252, 96)
        Me.LabelScrEtiq1Lote.Name = "LabelScrEtiq1Lote"
        Me.LabelScrEtiq1Lote.Size = New System.Drawing.Size(124, 14)
        Me.LabelScrEtiq1Lote.TabIndex = 1
        Me.LabelScrEtiq1Lote.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelScrEtiq1Validade
        '
        Me.LabelScrEtiq1Validade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq1Validade.Location = New System.Drawing.Point(265, 75)
        Me.LabelScrEtiq1Validade.Name = "LabelScrEtiq1Validade"
        Me.LabelScrEtiq1Validade.Size = New System.Drawing.Size(111, 14)
        Me.LabelScrEtiq1Validade.TabIndex = 1
        Me.LabelScrEtiq1Validade.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelScrEtiq1GTIN
        '
        Me.LabelScrEtiq1GTIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq1GTIN.Location = New System.Drawing.Point(85, 75)
        Me.LabelScrEtiq1GTIN.Name = "LabelScrEtiq1GTIN"
        Me.LabelScrEtiq1GTIN.Size = New System.Drawing.Size(108, 14)
        Me.LabelScrEtiq1GTIN.TabIndex = 1
        Me.LabelScrEtiq1GTIN.Tag = ""
        Me.LabelScrEtiq1GTIN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelScrEtiq1Qtd
        '
        Me.LabelScrEtiq1Qtd.BackColor = System.Drawing.Color.Transparent
        Me.LabelScrEtiq1Qtd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq1Qtd.Location = New System.Drawing.Point(86, 137)
        Me.LabelScrEtiq1Qtd.Name = "LabelScrEtiq1Qtd"
        Me.LabelScrEtiq1Qtd.Size = New System.Drawing.Size(87, 14)
        Me.LabelScrEtiq1Qtd.TabIndex = 1
        Me.LabelScrEtiq1Qtd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelScrEtiq1GuiaRemessa
        '
        Me.LabelScrEtiq1GuiaRemessa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq1GuiaRemessa.Location = New System.Drawing.Point(86, 117)
        Me.LabelScrEtiq1GuiaRemessa.Name = "LabelScrEtiq1GuiaRemessa"
        Me.LabelScrEtiq1GuiaRemessa.Size = New System.Drawing.Size(95, 19)
        Me.LabelScrEtiq1GuiaRemessa.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 137)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(76, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Quantidade:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 13)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Cód. Artigo:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(8, 96)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(74, 13)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Requisição:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelScrEtiq1SSCCEliminado
        '
        Me.LabelScrEtiq1SSCCEliminado.BackColor = System.Drawing.Color.Transparent
        Me.LabelScrEtiq1SSCCEliminado.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq1SSCCEliminado.Location = New System.Drawing.Point(6, 30)
        Me.LabelScrEtiq1SSCCEliminado.Name = "LabelScrEtiq1SSCCEliminado"
        Me.LabelScrEtiq1SSCCEliminado.Size = New System.Drawing.Size(17, 69)
        Me.LabelScrEtiq1SSCCEliminado.TabIndex = 3
        Me.LabelScrEtiq1SSCCEliminado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelScrEtiq1SSCCEliminado.Visible = False
        '
        'LabelScrEtiq1Requisicao
        '
        Me.LabelScrEtiq1Requisicao.BackColor = System.Drawing.Color.Transparent
        Me.LabelScrEtiq1Requisicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq1Requisicao.Location = New System.Drawing.Point(86, 96)
        Me.LabelScrEtiq1Requisicao.Name = "LabelScrEtiq1Requisicao"
        Me.LabelScrEtiq1Requisicao.Size = New System.Drawing.Size(118, 14)
        Me.LabelScrEtiq1Requisicao.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(2, 117)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(79, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "G. Remessa:"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.LabelScrEtiq1CodBarSSCC)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 334)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(378, 108)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        '
        'LabelScrEtiq1CodBarSSCC
        '
        Me.LabelScrEtiq1CodBarSSCC.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq1CodBarSSCC.Location = New System.Drawing.Point(6, 62)
        Me.LabelScrEtiq1CodBarSSCC.Name = "LabelScrEtiq1CodBarSSCC"
        Me.LabelScrEtiq1CodBarSSCC.Size = New System.Drawing.Size(371, 42)
        Me.LabelScrEtiq1CodBarSSCC.TabIndex = 1
        Me.LabelScrEtiq1CodBarSSCC.Text = " "
        Me.LabelScrEtiq1CodBarSSCC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.LabelScrEtiq1NomeCliente)
        Me.GroupBox1.Controls.Add(Me.LabelScrEtiq1Num)
        Me.GroupBox1.Controls.Add(Me.LabelScrEtiq1NomeLicença)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(384, 61)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(10, 40)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(50, 13)
        Me.Label32.TabIndex = 6
        Me.Label32.Text = "Cliente:"
        '
        'LabelScrEtiq1NomeCliente
        '
        Me.LabelScrEtiq1NomeCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq1NomeCliente.Location = New System.Drawing.Point(60, 38)
        Me.LabelScrEtiq1NomeCliente.Name = "LabelScrEtiq1NomeCliente"
        Me.LabelScrEtiq1NomeCliente.Size = New System.Drawing.Size(255, 18)
        Me.LabelScrEtiq1NomeCliente.TabIndex = 24
        Me.LabelScrEtiq1NomeCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelScrEtiq1Num
        '
        Me.LabelScrEtiq1Num.BackColor = System.Drawing.Color.White
        Me.LabelScrEtiq1Num.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelScrEtiq1Num.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq1Num.ForeColor = System.Drawing.Color.Black
        Me.LabelScrEtiq1Num.Location = New System.Drawing.Point(318, 8)
        Me.LabelScrEtiq1Num.Name = "LabelScrEtiq1Num"
        Me.LabelScrEtiq1Num.Size = New System.Drawing.Size(64, 37)
        Me.LabelScrEtiq1Num.TabIndex = 23
        Me.LabelScrEtiq1Num.Text = "1"
        Me.LabelScrEtiq1Num.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelScrEtiq1NomeLicença
        '
        Me.LabelScrEtiq1NomeLicença.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrEtiq1NomeLicença.Location = New System.Drawing.Point(6, 8)
        Me.LabelScrEtiq1NomeLicença.Name = "LabelScrEtiq1NomeLicença"
        Me.LabelScrEtiq1NomeLicença.Size = New System.Drawing.Size(306, 24)
        Me.LabelScrEtiq1NomeLicença.TabIndex = 0
        Me.LabelScrEtiq1NomeLicença.Text = "Demonstrativo"
        Me.LabelScrEtiq1NomeLicença.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(106, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Qtd SSCC:"
        '
        'TextBoxEtiq1QtdSSCC
        '
        Me.TextBoxEtiq1QtdSSCC.BackColor = System.Drawing.Color.White
        Me.TextBoxEtiq1QtdSSCC.Location = New System.Drawing.Point(109, 32)
        Me.TextBoxEtiq1QtdSSCC.Name = "TextBoxEtiq1QtdSSCC"
        Me.TextBoxEtiq1QtdSSCC.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxEtiq1QtdSSCC.TabIndex = 9
        Me.TextBoxEtiq1QtdSSCC.Text = "1"
        '
        'ButtonEtiqPequena
        '
        Me.ButtonEtiqPequena.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonEtiqPequena.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonEtiqPequena.Location = New System.Drawing.Point(744, 26)
        Me.ButtonEtiqPequena.Name = "ButtonEtiqPequena"
        Me.ButtonEtiqPequena.Size = New System.Drawing.Size(114, 31)
        Me.ButtonEtiqPequena.TabIndex = 26
        Me.ButtonEtiqPequena.Text = "Etiq. Pequena"
        Me.ButtonEtiqPequena.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox3.Location = New System.Drawing.Point(307, 381)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox3.TabIndex = 25
        Me.CheckBox3.Text = "Retirar nome empresa do rótulo"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox2.Location = New System.Drawing.Point(354, 356)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(126, 17)
        Me.CheckBox2.TabIndex = 23
        Me.CheckBox2.Text = "SSCC c/ Check Digit"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'ButtonPal
        '
        Me.ButtonPal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPal.Location = New System.Drawing.Point(629, 26)
        Me.ButtonPal.Name = "ButtonPal"
        Me.ButtonPal.Size = New System.Drawing.Size(114, 31)
        Me.ButtonPal.TabIndex = 24
        Me.ButtonPal.Text = "Palete"
        Me.ButtonPal.UseVisualStyleBackColor = True
        '
        'ButtonCx
        '
        Me.ButtonCx.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCx.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonCx.Location = New System.Drawing.Point(514, 26)
        Me.ButtonCx.Name = "ButtonCx"
        Me.ButtonCx.Size = New System.Drawing.Size(114, 31)
        Me.ButtonCx.TabIndex = 24
        Me.ButtonCx.Text = "Caixa"
        Me.ButtonCx.UseVisualStyleBackColor = True
        '
        'GroupBoxSolretorEtiquetaArtigo
        '
        Me.GroupBoxSolretorEtiquetaArtigo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSolretorEtiquetaArtigo.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.CheckBox1)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.DateTimePickerProducao)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.Label30)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.TextBoxSolretorEtiqNomeCliente)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.Label29)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.DateTimePickerSolretorEtiqueta)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.TextBoxSolretorEtiqCodInt)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.Label7)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.TextBoxSolretorRequisicao)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.Label22)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.Label23)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.ComboBoxSolretorEtiquetaLote)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.Label4)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.TextBoxSolretorEtiqRemessa)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.ComboBoxSolretorEtiquetaGTIN)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.Label9)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.TextBoxSolretorVarianteProd)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.Label20)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.TextBoxSolretorEtiquetaQtdPal)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.Label6)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.TextBoxSolretorEAN13)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.TextBoxSolretorEtiquetaQtdCx)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.Label5)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.Label21)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.Label3)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.TextBoxSolretorEtiquetaDescArt)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.Label2)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.Label1)
        Me.GroupBoxSolretorEtiquetaArtigo.Controls.Add(Me.ComboBoxSolretorEtiquetaCodArt)
        Me.GroupBoxSolretorEtiquetaArtigo.Location = New System.Drawing.Point(12, 21)
        Me.GroupBoxSolretorEtiquetaArtigo.Name = "GroupBoxSolretorEtiquetaArtigo"
        Me.GroupBoxSolretorEtiquetaArtigo.Size = New System.Drawing.Size(477, 321)
        Me.GroupBoxSolretorEtiquetaArtigo.TabIndex = 17
        Me.GroupBoxSolretorEtiquetaArtigo.TabStop = False
        Me.GroupBoxSolretorEtiquetaArtigo.Text = " Dados do Artigo"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(242, 263)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(155, 17)
        Me.CheckBox1.TabIndex = 22
        Me.CheckBox1.Text = "Data Produção na Etiqueta"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'DateTimePickerProducao
        '
        Me.DateTimePickerProducao.CalendarMonthBackground = System.Drawing.Color.White
        Me.DateTimePickerProducao.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerProducao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerProducao.Location = New System.Drawing.Point(113, 257)
        Me.DateTimePickerProducao.Name = "DateTimePickerProducao"
        Me.DateTimePickerProducao.Size = New System.Drawing.Size(123, 26)
        Me.DateTimePickerProducao.TabIndex = 20
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(10, 267)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(97, 13)
        Me.Label30.TabIndex = 21
        Me.Label30.Text = "Data de Produção:"
        '
        'TextBoxSolretorEtiqNomeCliente
        '
        Me.TextBoxSolretorEtiqNomeCliente.BackColor = System.Drawing.Color.White
        Me.TextBoxSolretorEtiqNomeCliente.Location = New System.Drawing.Point(113, 289)
        Me.TextBoxSolretorEtiqNomeCliente.Name = "TextBoxSolretorEtiqNomeCliente"
        Me.TextBoxSolretorEtiqNomeCliente.Size = New System.Drawing.Size(348, 20)
        Me.TextBoxSolretorEtiqNomeCliente.TabIndex = 18
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(13, 292)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(73, 13)
        Me.Label29.TabIndex = 19
        Me.Label29.Text = "Nome Cliente:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'DateTimePickerSolretorEtiqueta
        '
        Me.DateTimePickerSolretorEtiqueta.CalendarMonthBackground = System.Drawing.Color.White
        Me.DateTimePickerSolretorEtiqueta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerSolretorEtiqueta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerSolretorEtiqueta.Location = New System.Drawing.Point(338, 225)
        Me.DateTimePickerSolretorEtiqueta.Name = "DateTimePickerSolretorEtiqueta"
        Me.DateTimePickerSolretorEtiqueta.Size = New System.Drawing.Size(123, 26)
        Me.DateTimePickerSolretorEtiqueta.TabIndex = 6
        '
        'TextBoxSolretorEtiqCodInt
        '
        Me.TextBoxSolretorEtiqCodInt.BackColor = System.Drawing.Color.LightGray
        Me.TextBoxSolretorEtiqCodInt.Location = New System.Drawing.Point(338, 97)
        Me.TextBoxSolretorEtiqCodInt.Name = "TextBoxSolretorEtiqCodInt"
        Me.TextBoxSolretorEtiqCodInt.ReadOnly = True
        Me.TextBoxSolretorEtiqCodInt.Size = New System.Drawing.Size(123, 20)
        Me.TextBoxSolretorEtiqCodInt.TabIndex = 14
        Me.TextBoxSolretorEtiqCodInt.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(281, 232)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Validade:"
        '
        'TextBoxSolretorRequisicao
        '
        Me.TextBoxSolretorRequisicao.BackColor = System.Drawing.Color.White
        Me.TextBoxSolretorRequisicao.Location = New System.Drawing.Point(338, 200)
        Me.TextBoxSolretorRequisicao.Name = "TextBoxSolretorRequisicao"
        Me.TextBoxSolretorRequisicao.Size = New System.Drawing.Size(123, 20)
        Me.TextBoxSolretorRequisicao.TabIndex = 8
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(269, 203)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(63, 13)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "Requisição:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(264, 100)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(68, 13)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "Cod. Interno:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'ComboBoxSolretorEtiquetaLote
        '
        Me.ComboBoxSolretorEtiquetaLote.BackColor = System.Drawing.Color.White
        Me.ComboBoxSolretorEtiquetaLote.FormattingEnabled = True
        Me.ComboBoxSolretorEtiquetaLote.Location = New System.Drawing.Point(113, 232)
        Me.ComboBoxSolretorEtiquetaLote.Name = "ComboBoxSolretorEtiquetaLote"
        Me.ComboBoxSolretorEtiquetaLote.Size = New System.Drawing.Size(153, 21)
        Me.ComboBoxSolretorEtiquetaLote.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(76, 235)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Lote:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBoxSolretorEtiqRemessa
        '
        Me.TextBoxSolretorEtiqRemessa.BackColor = System.Drawing.Color.White
        Me.TextBoxSolretorEtiqRemessa.Location = New System.Drawing.Point(113, 200)
        Me.TextBoxSolretorEtiqRemessa.Name = "TextBoxSolretorEtiqRemessa"
        Me.TextBoxSolretorEtiqRemessa.Size = New System.Drawing.Size(153, 20)
        Me.TextBoxSolretorEtiqRemessa.TabIndex = 7
        '
        'ComboBoxSolretorEtiquetaGTIN
        '
        Me.ComboBoxSolretorEtiquetaGTIN.BackColor = System.Drawing.Color.White
        Me.ComboBoxSolretorEtiquetaGTIN.Location = New System.Drawing.Point(113, 131)
        Me.ComboBoxSolretorEtiquetaGTIN.Name = "ComboBoxSolretorEtiquetaGTIN"
        Me.ComboBoxSolretorEtiquetaGTIN.Size = New System.Drawing.Size(153, 21)
        Me.ComboBoxSolretorEtiquetaGTIN.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(13, 203)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Guia de Remessa:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBoxSolretorVarianteProd
        '
        Me.TextBoxSolretorVarianteProd.BackColor = System.Drawing.Color.White
        Me.TextBoxSolretorVarianteProd.Location = New System.Drawing.Point(113, 97)
        Me.TextBoxSolretorVarianteProd.Name = "TextBoxSolretorVarianteProd"
        Me.TextBoxSolretorVarianteProd.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxSolretorVarianteProd.TabIndex = 2
        Me.TextBoxSolretorVarianteProd.Text = "00"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 100)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 13)
        Me.Label20.TabIndex = 11
        Me.Label20.Text = "Variante do Produto:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBoxSolretorEtiquetaQtdPal
        '
        Me.TextBoxSolretorEtiquetaQtdPal.BackColor = System.Drawing.Color.LightGray
        Me.TextBoxSolretorEtiquetaQtdPal.Location = New System.Drawing.Point(113, 167)
        Me.TextBoxSolretorEtiquetaQtdPal.Name = "TextBoxSolretorEtiquetaQtdPal"
        Me.TextBoxSolretorEtiquetaQtdPal.ReadOnly = True
        Me.TextBoxSolretorEtiquetaQtdPal.Size = New System.Drawing.Size(153, 20)
        Me.TextBoxSolretorEtiquetaQtdPal.TabIndex = 12
        Me.TextBoxSolretorEtiquetaQtdPal.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(47, 170)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Qtd Palete:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBoxSolretorEAN13
        '
        Me.TextBoxSolretorEAN13.BackColor = System.Drawing.Color.LightGray
        Me.TextBoxSolretorEAN13.Location = New System.Drawing.Point(338, 133)
        Me.TextBoxSolretorEAN13.Name = "TextBoxSolretorEAN13"
        Me.TextBoxSolretorEAN13.ReadOnly = True
        Me.TextBoxSolretorEAN13.Size = New System.Drawing.Size(123, 20)
        Me.TextBoxSolretorEAN13.TabIndex = 10
        Me.TextBoxSolretorEAN13.TabStop = False
        '
        'TextBoxSolretorEtiquetaQtdCx
        '
        Me.TextBoxSolretorEtiquetaQtdCx.BackColor = System.Drawing.Color.LightGray
        Me.TextBoxSolretorEtiquetaQtdCx.Location = New System.Drawing.Point(338, 167)
        Me.TextBoxSolretorEtiquetaQtdCx.Name = "TextBoxSolretorEtiquetaQtdCx"
        Me.TextBoxSolretorEtiquetaQtdCx.ReadOnly = True
        Me.TextBoxSolretorEtiquetaQtdCx.Size = New System.Drawing.Size(123, 20)
        Me.TextBoxSolretorEtiquetaQtdCx.TabIndex = 10
        Me.TextBoxSolretorEtiquetaQtdCx.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(276, 170)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Qtd Caixa:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(288, 136)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(44, 13)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "EAN13:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(71, 134)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "GTIN:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBoxSolretorEtiquetaDescArt
        '
        Me.TextBoxSolretorEtiquetaDescArt.BackColor = System.Drawing.Color.LightGray
        Me.TextBoxSolretorEtiquetaDescArt.Location = New System.Drawing.Point(113, 62)
        Me.TextBoxSolretorEtiquetaDescArt.Name = "TextBoxSolretorEtiquetaDescArt"
        Me.TextBoxSolretorEtiquetaDescArt.ReadOnly = True
        Me.TextBoxSolretorEtiquetaDescArt.Size = New System.Drawing.Size(348, 20)
        Me.TextBoxSolretorEtiquetaDescArt.TabIndex = 4
        Me.TextBoxSolretorEtiquetaDescArt.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(49, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Descrição:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(64, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Código:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'ComboBoxSolretorEtiquetaCodArt
        '
        Me.ComboBoxSolretorEtiquetaCodArt.BackColor = System.Drawing.Color.White
        Me.ComboBoxSolretorEtiquetaCodArt.FormattingEnabled = True
        Me.ComboBoxSolretorEtiquetaCodArt.Location = New System.Drawing.Point(113, 26)
        Me.ComboBoxSolretorEtiquetaCodArt.Name = "ComboBoxSolretorEtiquetaCodArt"
        Me.ComboBoxSolretorEtiquetaCodArt.Size = New System.Drawing.Size(186, 21)
        Me.ComboBoxSolretorEtiquetaCodArt.TabIndex = 1
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorEtiquetaFechaJanela, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorEtiquetaPrint, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonLimpaDadosEtiq, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 10
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(84, 614)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'ButtonSolretorEtiquetaFechaJanela
        '
        Me.ButtonSolretorEtiquetaFechaJanela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorEtiquetaFechaJanela.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ButtonSolretorEtiquetaFechaJanela.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSolretorEtiquetaFechaJanela.Image = CType(resources.GetObject("ButtonSolretorEtiquetaFechaJanela.Image"), System.Drawing.Image)
        Me.ButtonSolretorEtiquetaFechaJanela.Location = New System.Drawing.Point(3, 557)
        Me.ButtonSolretorEtiquetaFechaJanela.Name = "ButtonSolretorEtiquetaFechaJanela"
        Me.ButtonSolretorEtiquetaFechaJanela.Size = New System.Drawing.Size(78, 54)
        Me.ButtonSolretorEtiquetaFechaJanela.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.ButtonSolretorEtiquetaFechaJanela, "Fecha Janela")
        Me.ButtonSolretorEtiquetaFechaJanela.UseVisualStyleBackColor = True
        '
        'ButtonSolretorEtiquetaPrint
        '
        Me.ButtonSolretorEtiquetaPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorEtiquetaPrint.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ButtonSolretorEtiquetaPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSolretorEtiquetaPrint.ForeColor = System.Drawing.Color.Silver
        Me.ButtonSolretorEtiquetaPrint.Image = CType(resources.GetObject("ButtonSolretorEtiquetaPrint.Image"), System.Drawing.Image)
        Me.ButtonSolretorEtiquetaPrint.Location = New System.Drawing.Point(3, 3)
        Me.ButtonSolretorEtiquetaPrint.Name = "ButtonSolretorEtiquetaPrint"
        Me.ButtonSolretorEtiquetaPrint.Size = New System.Drawing.Size(78, 54)
        Me.ButtonSolretorEtiquetaPrint.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.ButtonSolretorEtiquetaPrint, "Imprime Etiqueta")
        Me.ButtonSolretorEtiquetaPrint.UseVisualStyleBackColor = True
        '
        'ButtonLimpaDadosEtiq
        '
        Me.ButtonLimpaDadosEtiq.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonLimpaDadosEtiq.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ButtonLimpaDadosEtiq.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonLimpaDadosEtiq.ForeColor = System.Drawing.Color.Silver
        Me.ButtonLimpaDadosEtiq.Image = CType(resources.GetObject("ButtonLimpaDadosEtiq.Image"), System.Drawing.Image)
        Me.ButtonLimpaDadosEtiq.Location = New System.Drawing.Point(3, 63)
        Me.ButtonLimpaDadosEtiq.Name = "ButtonLimpaDadosEtiq"
        Me.ButtonLimpaDadosEtiq.Size = New System.Drawing.Size(78, 54)
        Me.ButtonLimpaDadosEtiq.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.ButtonLimpaDadosEtiq, "Limpa Dados da Etiqueta")
        Me.ButtonLimpaDadosEtiq.UseVisualStyleBackColor = True
        '
        'TimerPrintEtiq1
        '
        Me.TimerPrintEtiq1.Interval = 2000
        '
        'TimerEtiquetasMultiplas
        '
        Me.TimerEtiquetasMultiplas.Interval = 4000
        '
        'TimerPrintEtiq2
        '
        Me.TimerPrintEtiq2.Interval = 2000
        '
        'TimerPrintEtiq3
        '
        Me.TimerPrintEtiq3.Interval = 2000
        '
        'FormSolretor3CriaEtiquetas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1003, 614)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretor3CriaEtiquetas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormSolretor3CriaEtiquetas"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBoxSolretorEtiqPequena.ResumeLayout(False)
        Me.GroupBoxSolretorEtiqPequena.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBoxCX.ResumeLayout(False)
        Me.GroupBoxCX.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBoxSolretorEtiquetaSSCC.ResumeLayout(False)
        Me.GroupBoxSolretorEtiquetaSSCC.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBoxSolretorEtiquetaArtigo.ResumeLayout(False)
        Me.GroupBoxSolretorEtiquetaArtigo.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
