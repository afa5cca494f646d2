Partial Class FormSolretor1Entradas
    Inherits Form

    'NOTA: o procedimento que se segue é exigido pelo Windows Form Designer
    'Pode ser modificado utilizando o Windows Form Designer. 
    'Não o modifique utilizando o editor de código.
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FormSolretor1Entradas))
    Me.SplitContainer1 = New SplitContainer()
    Me.SplitContainer2 = New SplitContainer()
    Me.Label68 = New Label()
    Me.Label66 = New Label()
    Me.cbSerie = New ComboBox()
    Me.Panel_Conformidades = New Panel()
    Me.Button5 = New Button()
    Me.Button4 = New Button()
    Me.GroupBox5 = New GroupBox()
    Me.LabelDocumento = New Label()
    Me.GroupBoxP6 = New GroupBox()
    Me.Label67 = New Label()
    Me.Label_Parametro6 = New Label()
    Me.RadioButton6_sim = New RadioButton()
    Me.RadioButton6_nao = New RadioButton()
    Me.Label15 = New Label()
    Me.TextBox1 = New TextBox()
    Me.GroupBoxP5 = New GroupBox()
    Me.RadioButton5_na = New RadioButton()
    Me.Label65 = New Label()
    Me.Label_Parametro5 = New Label()
    Me.RadioButton5_sim = New RadioButton()
    Me.RadioButton5_nao = New RadioButton()
    Me.GroupBoxP4 = New GroupBox()
    Me.RadioButton4_na = New RadioButton()
    Me.Label62 = New Label()
    Me.Label_Parametro4 = New Label()
    Me.RadioButton4_sim = New RadioButton()
    Me.RadioButton4_nao = New RadioButton()
    Me.GroupBoxP3 = New GroupBox()
    Me.Label59 = New Label()
    Me.Label_Parametro3 = New Label()
    Me.RadioButton3_sim = New RadioButton()
    Me.RadioButton3_nao = New RadioButton()
    Me.GroupBoxP2 = New GroupBox()
    Me.Label14 = New Label()
    Me.Label9 = New Label()
    Me.Label_Parametro2 = New Label()
    Me.RadioButton2_sim = New RadioButton()
    Me.RadioButton2_na = New RadioButton()
    Me.RadioButton2_nao2 = New RadioButton()
    Me.RadioButton2_nao1 = New RadioButton()
    Me.GroupBoxP1 = New GroupBox()
    Me.Label60 = New Label()
    Me.Label_Parametro1 = New Label()
    Me.RadioButton1_sim = New RadioButton()
    Me.RadioButton1_nao = New RadioButton()
    Me.Label8 = New Label()
    Me.GroupBox6 = New GroupBox()
    Me.FlowLayoutPanelEncomendas = New FlowLayoutPanel()
    Me.ComboBoxSolretorTiposDocumento = New ComboBox()
    Me.TextBoxNumFornecedor = New TextBox()
    Me.TextBoxDocEntry = New TextBox()
    Me.TextBoxSolretorDepartamento = New TextBox()
    Me.LabelSolretorNumFornecedor = New Label()
    Me.LabelSolretorDepartamento = New Label()
    Me.TextBoxSolretorDeposito = New TextBox()
    Me.LabelSolretorDataEntrega = New Label()
    Me.LabelDataEntrega = New Label()
    Me.GroupBoxSolretorNossaEncomenda = New GroupBox()
    Me.GroupBox7 = New GroupBox()
    Me.FlowLayoutPanelSolretorLinhasEncomenda = New FlowLayoutPanel()
    Me.Label61 = New Label()
    Me.PanelSOLRETORParametrosSSCC = New Panel()
    Me.LabelSolretorGeralSSCCMisto = New Label()
    Me.Label63 = New Label()
    Me.Label58 = New Label()
    Me.Label12 = New Label()
    Me.Label13 = New Label()
    Me.LabelSolretorGeral04 = New Label()
    Me.Label18 = New Label()
    Me.LabelSolretorGeral03 = New Label()
    Me.Label17 = New Label()
    Me.Label16 = New Label()
    Me.Label19 = New Label()
    Me.Label20 = New Label()
    Me.LabelSolretorGeral17DataMaxValidade = New Label()
    Me.Label29 = New Label()
    Me.LabelSolretorGeral15DataMinValidade = New Label()
    Me.Label23 = New Label()
    Me.LabelSolretorGeral30Quantidade = New Label()
    Me.LabelSolretorGeral22HIBCC = New Label()
    Me.Label31 = New Label()
    Me.Label30 = New Label()
    Me.LabelSolretorGeral21NumeroSerie = New Label()
    Me.Label28 = New Label()
    Me.LabelSolretorGeral20VarianteProduto = New Label()
    Me.Label26 = New Label()
    Me.LabelSolretorGeral37QtdUnidades = New Label()
    Me.Label38 = New Label()
    Me.LabelSolretorGeralNatureza = New Label()
    Me.LabelSolretorGeralEstadoSSCC = New Label()
    Me.LabelSolretorGeralTipoSSCC = New Label()
    Me.LabelSolretorGeralLinhaProducao = New Label()
    Me.LabelSolretorGeralContemLinhasSSCC = New Label()
    Me.LabelSolretorGeralUser = New Label()
    Me.LabelSolretorGeralDataRegisto = New Label()
    Me.Label4 = New Label()
    Me.Label3 = New Label()
    Me.Label2 = New Label()
    Me.Label57 = New Label()
    Me.LabelSolretorGeralPeso = New Label()
    Me.Label56 = New Label()
    Me.LabelSolretorGeralCodTipoMovimento = New Label()
    Me.Label55 = New Label()
    Me.LabelSolretorGeralCodLocalArm = New Label()
    Me.Label54 = New Label()
    Me.LabelSolretorGeralQtdUnPorCaixa = New Label()
    Me.Label53 = New Label()
    Me.LabelSolretorGeralQuantidadeEmUnidades = New Label()
    Me.Label52 = New Label()
    Me.LabelSolretorGeralQuantidadeActual = New Label()
    Me.Label51 = New Label()
    Me.LabelSolretorGeralQuantidadeReservada = New Label()
    Me.Label50 = New Label()
    Me.LabelSolretorGeralQuantidadeInicial = New Label()
    Me.Label49 = New Label()
    Me.LabelSolretorGeralModulo = New Label()
    Me.Label48 = New Label()
    Me.LabelSolretorGeral422PaisOrigem = New Label()
    Me.Label47 = New Label()
    Me.Label46 = New Label()
    Me.Label45 = New Label()
    Me.LabelSolretorGeral403CodRota = New Label()
    Me.Label44 = New Label()
    Me.LabelSolretorGeral402NumEncomenda = New Label()
    Me.Label43 = New Label()
    Me.LabelSolretorGeral401NumConsignacao = New Label()
    Me.Label42 = New Label()
    Me.LabelSolretorGeral400NumRequesicao = New Label()
    Me.Label41 = New Label()
    Me.LabelSolretorGeral41 = New Label()
    Me.Label40 = New Label()
    Me.Label39 = New Label()
    Me.LabelSolretorGeral36 = New Label()
    Me.Label37 = New Label()
    Me.LabelSolretorGeral35 = New Label()
    Me.Label36 = New Label()
    Me.LabelSolretorGeral34 = New Label()
    Me.Label35 = New Label()
    Me.LabelSolretorGeral33 = New Label()
    Me.Label34 = New Label()
    Me.LabelSolretorGeral32 = New Label()
    Me.Label33 = New Label()
    Me.LabelSolretorGeral31 = New Label()
    Me.Label32 = New Label()
    Me.LabelSolretorGeral19 = New Label()
    Me.Label25 = New Label()
    Me.LabelSolretorGeral18 = New Label()
    Me.Label24 = New Label()
    Me.LabelSolretorGeral16 = New Label()
    Me.Label27 = New Label()
    Me.LabelSolretorGeral14 = New Label()
    Me.Label22 = New Label()
    Me.Label21 = New Label()
    Me.LabelSolretorGeral13DataEmbalagem = New Label()
    Me.LabelSolretorGeral11DataProducao = New Label()
    Me.LabelSolretorGeral10Lote = New Label()
    Me.LabelSolretorGeral02EAN = New Label()
    Me.LabelSolretorGeral01GTIN = New Label()
    Me.LabelSolretorGeral00SSCC = New Label()
    Me.Label11 = New Label()
    Me.LabelSolretorGeralArtigoId = New Label()
    Me.Label10 = New Label()
    Me.LabelSolretorGeralDescrição = New Label()
    Me.Label7 = New Label()
    Me.LabelSolretorGeralCodigoArtigo = New Label()
    Me.TextBoQtdEtiq = New TextBox()
    Me.Panel2 = New Panel()
    Me.GroupBox4 = New GroupBox()
    Me.LabelSolretorSSCC = New Label()
    Me.LabelSolretorArtigoId = New Label()
    Me.LabelSolretorNat = New Label()
    Me.GroupBox3 = New GroupBox()
    Me.LabelSolretorDesc1 = New Label()
    Me.LabelSolretorDesc2 = New Label()
    Me.LabelSolretorArmazemEntrada = New Label()
    Me.LabelSolretorGTIN = New Label()
    Me.LabelSolretorDesc3 = New Label()
    Me.LabelSolretorCodTaxaIva = New Label()
    Me.LabelSolretorTaxaIva = New Label()
    Me.LabelSolretorIdLinEnc = New Label()
    Me.LabelSolretorPreçoUn = New Label()
    Me.GroupBox2 = New GroupBox()
    Me.LabelSolretorIdDepartamento = New Label()
    Me.LabelSolretorIdTipoDocumento = New Label()
    Me.LabelSolretorDescCab = New Label()
    Me.LabelSolretorCondPag = New Label()
    Me.LabelSolretorIdCab = New Label()
    Me.ComboBoxLocalizacao = New ComboBox()
    Me.ButtonSolretorImprimir = New Button()
    Me.GroupBox1 = New GroupBox()
    Me.FlowLayoutPanelSolretorSSCCRecepcionados = New FlowLayoutPanel()
    Me.TextBoxSolretorArmazemDestino = New TextBox()
    Me.TextBoxGrau = New TextBox()
    Me.TextBoxSolretorQtdSSCC = New TextBox()
    Me.TextBoxSolretorLoteFor = New TextBox()
    Me.LabelSolretorQtdSat = New Label()
    Me.LabelSolretorQtdPend = New Label()
    Me.LabelSolretorNumLinha = New Label()
    Me.LabelSolretorQtdAcomulado = New Label()
    Me.LabelSolretorQtdEnc = New Label()
    Me.DateTimePickerSolretorDataValidade = New System.Windows.Forms.DateTimePicker()
    Me.LabelSolretorCodigoArtigo = New Label()
    Me.LabelPendente = New Label()
    Me.LabelSatisfeito = New Label()
    Me.LabelQtdEnc = New Label()
    Me.LabelSolretorLoteInterno = New Label()
    Me.Label6 = New Label()
    Me.Label64 = New Label()
    Me.LabelDep = New Label()
    Me.LabelQtdSSCC = New Label()
    Me.LabelAcumulado = New Label()
    Me.Label1 = New Label()
    Me.Label5 = New Label()
    Me.LabelCodigoArtigo = New Label()
    Me.DateTimePickerSolretor = New System.Windows.Forms.DateTimePicker()
    Me.TextBoxSolretorNumDocumento = New TextBox()
    Me.TextBoxSolretorMatricula = New TextBox()
    Me.Panel1 = New Panel()
    Me.LabelSolretorCodigoPostal = New Label()
    Me.LabelSolretorMoradaLin2 = New Label()
    Me.LabelSolretorMoradaLin1 = New Label()
    Me.LabelSolretorNomeFornecedor = New Label()
    Me.LabelObs = New Label()
    Me.LabelSolretorObs = New Label()
    Me.TextBoxSolretorNossaEncomenda = New TextBox()
    Me.LabelData = New Label()
    Me.LabelNumDocumento = New Label()
    Me.LabelSolretorMatricula = New Label()
    Me.LabelSolretorDocEntrada = New Label()
    Me.LabelSolretorNumEntrada = New Label()
    Me.LabelSolretorNossaEncomenda = New Label()
    Me.SplitContainer3 = New SplitContainer()
    Me.LabelSolretorDescrição = New Label()
    Me.LabelSolretorMensagemBD = New Label()
    Me.CheckBoxSolretorConfirmaEncomenda = New CheckBox()
    Me.TableLayoutPanel1 = New TableLayoutPanel()
    Me.ButtonSolretorGrava = New Button()
    Me.Button2 = New Button()
    Me.Button1 = New Button()
    Me.Button3 = New Button()
    Me.ButtonSolretorPesquisa = New Button()
    Me.ButtonSolretorSair = New Button()
    Me.ButtonSolretorUser = New Button()
    Me.ButtonSolretorEncomenda = New Button()
    Me.ButtonSolretorTools = New Button()
    Me.ButtonCancela = New Button()
    Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
    Me.TimerPrint = New System.Windows.Forms.Timer(Me.components)
    Me.Timeretiquetapequena = New System.Windows.Forms.Timer(Me.components)
    Me.TimerEtiquetasMultiplas = New System.Windows.Forms.Timer(Me.components)
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
    Me.SplitContainer1.Panel1.SuspendLayout()
    Me.SplitContainer1.Panel2.SuspendLayout()
    Me.SplitContainer1.SuspendLayout()
    Me.SplitContainer2.Panel1.SuspendLayout()
    Me.SplitContainer2.Panel2.SuspendLayout()
    Me.SplitContainer2.SuspendLayout()
    Me.Panel_Conformidades.SuspendLayout()
    Me.GroupBox5.SuspendLayout()
    Me.GroupBoxP6.SuspendLayout()
    Me.GroupBoxP5.SuspendLayout()
    Me.GroupBoxP4.SuspendLayout()
    Me.GroupBoxP3.SuspendLayout()
    Me.GroupBoxP2.SuspendLayout()
    Me.GroupBoxP1.SuspendLayout()
    Me.GroupBox6.SuspendLayout()
    Me.GroupBoxSolretorNossaEncomenda.SuspendLayout()
    Me.GroupBox7.SuspendLayout()
    Me.PanelSOLRETORParametrosSSCC.SuspendLayout()
    Me.Panel2.SuspendLayout()
    Me.GroupBox4.SuspendLayout()
    Me.GroupBox3.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    Me.Panel1.SuspendLayout()
    Me.SplitContainer3.Panel1.SuspendLayout()
    Me.SplitContainer3.Panel2.SuspendLayout()
    Me.SplitContainer3.SuspendLayout()
    Me.TableLayoutPanel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'SplitContainer1
    '
    Me.SplitContainer1.BackColor = Color.Transparent
    Me.SplitContainer1.Dock = DockStyle.Fill
    Me.SplitContainer1.FixedPanel = FixedPanel.Panel2
    Me.SplitContainer1.Location = New Point(0, 0)
    Me.SplitContainer1.Name = "SplitContainer1"
    '
    'SplitContainer1.Panel1
    '
    Me.SplitContainer1.Panel1.BackColor = Color.Transparent
    Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
    Me.SplitContainer1.Panel1.RightToLeft = RightToLeft.No
    '
    'SplitContainer1.Panel2
    '
    Me.SplitContainer1.Panel2.BackColor = Color.Transparent
    Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel1)
    Me.SplitContainer1.Panel2.RightToLeft = RightToLeft.No
    Me.SplitContainer1.Panel2MinSize = 70
    Me.SplitContainer1.Size = New Size(1003, 614)
    Me.SplitContainer1.SplitterDistance = 915
    Me.SplitContainer1.TabIndex = 0
    '
    'SplitContainer2
    '
    Me.SplitContainer2.Dock = DockStyle.Fill
    Me.SplitContainer2.Location = New Point(0, 0)
    Me.SplitContainer2.Name = "SplitContainer2"
    Me.SplitContainer2.Orientation = Orientation.Horizontal
    '
    'SplitContainer2.Panel1
    '
    Me.SplitContainer2.Panel1.BackColor = Color.Transparent
    Me.SplitContainer2.Panel1.Controls.Add(Me.Label68)
    Me.SplitContainer2.Panel1.Controls.Add(Me.Label66)
    Me.SplitContainer2.Panel1.Controls.Add(Me.cbSerie)
    Me.SplitContainer2.Panel1.Controls.Add(Me.Panel_Conformidades)
    Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox6)
    Me.SplitContainer2.Panel1.Controls.Add(Me.ComboBoxSolretorTiposDocumento)
    Me.SplitContainer2.Panel1.Controls.Add(Me.TextBoxNumFornecedor)
    Me.SplitContainer2.Panel1.Controls.Add(Me.TextBoxDocEntry)
    Me.SplitContainer2.Panel1.Controls.Add(Me.TextBoxSolretorDepartamento)
    Me.SplitContainer2.Panel1.Controls.Add(Me.LabelSolretorNumFornecedor)
    Me.SplitContainer2.Panel1.Controls.Add(Me.LabelSolretorDepartamento)
    Me.SplitContainer2.Panel1.Controls.Add(Me.TextBoxSolretorDeposito)
    Me.SplitContainer2.Panel1.Controls.Add(Me.LabelSolretorDataEntrega)
    Me.SplitContainer2.Panel1.Controls.Add(Me.LabelDataEntrega)
    Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBoxSolretorNossaEncomenda)
    Me.SplitContainer2.Panel1.Controls.Add(Me.DateTimePickerSolretor)
    Me.SplitContainer2.Panel1.Controls.Add(Me.TextBoxSolretorNumDocumento)
    Me.SplitContainer2.Panel1.Controls.Add(Me.TextBoxSolretorMatricula)
    Me.SplitContainer2.Panel1.Controls.Add(Me.Panel1)
    Me.SplitContainer2.Panel1.Controls.Add(Me.TextBoxSolretorNossaEncomenda)
    Me.SplitContainer2.Panel1.Controls.Add(Me.LabelData)
    Me.SplitContainer2.Panel1.Controls.Add(Me.LabelNumDocumento)
    Me.SplitContainer2.Panel1.Controls.Add(Me.LabelSolretorMatricula)
    Me.SplitContainer2.Panel1.Controls.Add(Me.LabelSolretorDocEntrada)
    Me.SplitContainer2.Panel1.Controls.Add(Me.LabelSolretorNumEntrada)
    Me.SplitContainer2.Panel1.Controls.Add(Me.LabelSolretorNossaEncomenda)
    Me.SplitContainer2.Panel1.RightToLeft = RightToLeft.No
    '
    'SplitContainer2.Panel2
    '
    Me.SplitContainer2.Panel2.BackColor = Color.Transparent
    Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
    Me.SplitContainer2.Panel2.RightToLeft = RightToLeft.No
    Me.SplitContainer2.Size = New Size(915, 614)
    Me.SplitContainer2.SplitterDistance = 570
    Me.SplitContainer2.TabIndex = 0
    '
    'Label68
    '
    Me.Label68.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.Label68.AutoSize = True
    Me.Label68.Location = New Point(734, 212)
    Me.Label68.Name = "Label68"
    Me.Label68.Size = New Size(54, 13)
    Me.Label68.TabIndex = 20
    Me.Label68.Tag = ""
    Me.Label68.Text = "Tipo Doc:"

    '
    'Label66
    '
    Me.Label66.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.Label66.AutoSize = True
    Me.Label66.BackColor = Color.Transparent
    Me.Label66.Location = New Point(730, 63)
    Me.Label66.Name = "Label66"
    Me.Label66.Size = New Size(34, 13)
    Me.Label66.TabIndex = 19
    Me.Label66.Text = "Serie:"
    '
    'cbSerie
    '
    Me.cbSerie.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.cbSerie.FormattingEnabled = True
    Me.cbSerie.Location = New Point(808, 60)
    Me.cbSerie.Name = "cbSerie"
    Me.cbSerie.Size = New Size(101, 21)
    Me.cbSerie.TabIndex = 2
    '
    'Panel_Conformidades
    '
    Me.Panel_Conformidades.Anchor = CType((((AnchorStyles.Top Or AnchorStyles.Bottom) _
            Or AnchorStyles.Left) _
            Or AnchorStyles.Right), AnchorStyles)
    Me.Panel_Conformidades.BackColor = Color.LightGray
    Me.Panel_Conformidades.BackgroundImageLayout = ImageLayout.Stretch
    Me.Panel_Conformidades.Controls.Add(Me.Button5)
    Me.Panel_Conformidades.Controls.Add(Me.Button4)
    Me.Panel_Conformidades.Controls.Add(Me.GroupBox5)
    Me.Panel_Conformidades.Controls.Add(Me.Label8)
    Me.Panel_Conformidades.Location = New Point(0, 0)
    Me.Panel_Conformidades.Name = "Panel_Conformidades"
    Me.Panel_Conformidades.Size = New Size(728, 568)
    Me.Panel_Conformidades.TabIndex = 11
    Me.Panel_Conformidades.Visible = False
    '
    'Button5
    '
    Me.Button5.Anchor = CType((AnchorStyles.Bottom Or AnchorStyles.Right), AnchorStyles)
    Me.Button5.BackColor = Color.Transparent
    Me.Button5.BackgroundImageLayout = ImageLayout.Center
    Me.Button5.FlatAppearance.BorderColor = Color.LightGray
    Me.Button5.FlatAppearance.BorderSize = 0
    Me.Button5.FlatStyle = FlatStyle.Flat
    Me.Button5.Image = CType(resources.GetObject("Button5.Image"), Image)
    Me.Button5.Location = New Point(646, 490)
    Me.Button5.Name = "Button5"
    Me.Button5.Size = New Size(52, 52)
    Me.Button5.TabIndex = 4
    Me.ToolTip1.SetToolTip(Me.Button5, "Confirma Conformidades" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e Grava para SAP")
    Me.Button5.UseVisualStyleBackColor = False
    '
    'Button4
    '
    Me.Button4.Anchor = CType((AnchorStyles.Bottom Or AnchorStyles.Right), AnchorStyles)
    Me.Button4.BackColor = Color.Transparent
    Me.Button4.BackgroundImageLayout = ImageLayout.Center
    Me.Button4.FlatAppearance.BorderColor = Color.LightGray
    Me.Button4.FlatAppearance.BorderSize = 0
    Me.Button4.FlatStyle = FlatStyle.Flat
    Me.Button4.Image = CType(resources.GetObject("Button4.Image"), Image)
    Me.Button4.Location = New Point(589, 490)
    Me.Button4.Name = "Button4"
    Me.Button4.Size = New Size(52, 52)
    Me.Button4.TabIndex = 4
    Me.ToolTip1.SetToolTip(Me.Button4, "Cancela Processo de Gravação Para " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SAP e Regressa ao Ecrã Anterior")
    Me.Button4.UseVisualStyleBackColor = False
    '
    'GroupBox5
    '
    Me.GroupBox5.Anchor = CType((((AnchorStyles.Top Or AnchorStyles.Bottom) _
            Or AnchorStyles.Left) _
            Or AnchorStyles.Right), AnchorStyles)
    Me.GroupBox5.BackColor = Color.Transparent
    Me.GroupBox5.Controls.Add(Me.LabelDocumento)
    Me.GroupBox5.Controls.Add(Me.GroupBoxP6)
    Me.GroupBox5.Controls.Add(Me.Label15)
    Me.GroupBox5.Controls.Add(Me.TextBox1)
    Me.GroupBox5.Controls.Add(Me.GroupBoxP5)
    Me.GroupBox5.Controls.Add(Me.GroupBoxP4)
    Me.GroupBox5.Controls.Add(Me.GroupBoxP3)
    Me.GroupBox5.Controls.Add(Me.GroupBoxP2)
    Me.GroupBox5.Controls.Add(Me.GroupBoxP1)
    Me.GroupBox5.Location = New Point(6, 33)
    Me.GroupBox5.Name = "GroupBox5"
    Me.GroupBox5.Size = New Size(709, 529)
    Me.GroupBox5.TabIndex = 5
    Me.GroupBox5.TabStop = False
    Me.GroupBox5.Text = "Por favor CONFIRA a lista abaixo..."
    '
    'LabelDocumento
    '
    Me.LabelDocumento.Anchor = CType((AnchorStyles.Bottom Or AnchorStyles.Left), AnchorStyles)
    Me.LabelDocumento.BackColor = Color.White
    Me.LabelDocumento.Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.LabelDocumento.Location = New Point(70, 494)
    Me.LabelDocumento.Name = "LabelDocumento"
    Me.LabelDocumento.Size = New Size(46, 18)
    Me.LabelDocumento.TabIndex = 13
    Me.LabelDocumento.Text = "TDoc"
    '
    'GroupBoxP6
    '
    Me.GroupBoxP6.Anchor = CType(((AnchorStyles.Top Or AnchorStyles.Left) _
            Or AnchorStyles.Right), AnchorStyles)
    Me.GroupBoxP6.BackColor = Color.Transparent
    Me.GroupBoxP6.Controls.Add(Me.Label67)
    Me.GroupBoxP6.Controls.Add(Me.Label_Parametro6)
    Me.GroupBoxP6.Controls.Add(Me.RadioButton6_sim)
    Me.GroupBoxP6.Controls.Add(Me.RadioButton6_nao)
    Me.GroupBoxP6.Location = New Point(6, 356)
    Me.GroupBoxP6.Name = "GroupBoxP6"
    Me.GroupBoxP6.Size = New Size(693, 51)
    Me.GroupBoxP6.TabIndex = 10
    Me.GroupBoxP6.TabStop = False
    '
    'Label67
    '
    Me.Label67.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.Label67.Location = New Point(514, 28)
    Me.Label67.Name = "Label67"
    Me.Label67.Size = New Size(92, 15)
    Me.Label67.TabIndex = 6
    Me.Label67.Text = "(avisar Compras)"
    '
    'Label_Parametro6
    '
    Me.Label_Parametro6.Font = New Font("Microsoft Sans Serif", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Parametro6.Location = New Point(6, 12)
    Me.Label_Parametro6.Name = "Label_Parametro6"
    Me.Label_Parametro6.Size = New Size(258, 34)
    Me.Label_Parametro6.TabIndex = 6
    Me.Label_Parametro6.Text = "Cumpriu prazo de entrega?"
    '
    'RadioButton6_sim
    '
    Me.RadioButton6_sim.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.RadioButton6_sim.AutoSize = True
    Me.RadioButton6_sim.CheckAlign = ContentAlignment.MiddleRight
    Me.RadioButton6_sim.Checked = True
    Me.RadioButton6_sim.Location = New Point(464, 10)
    Me.RadioButton6_sim.Name = "RadioButton6_sim"
    Me.RadioButton6_sim.Size = New Size(44, 17)
    Me.RadioButton6_sim.TabIndex = 5
    Me.RadioButton6_sim.TabStop = True
    Me.RadioButton6_sim.Text = "SIM"
    Me.RadioButton6_sim.TextAlign = ContentAlignment.MiddleRight
    Me.RadioButton6_sim.UseVisualStyleBackColor = True
    '
    'RadioButton6_nao
    '
    Me.RadioButton6_nao.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.RadioButton6_nao.AutoSize = True
    Me.RadioButton6_nao.CheckAlign = ContentAlignment.MiddleRight
    Me.RadioButton6_nao.Location = New Point(460, 29)
    Me.RadioButton6_nao.Name = "RadioButton6_nao"
    Me.RadioButton6_nao.Size = New Size(48, 17)
    Me.RadioButton6_nao.TabIndex = 5
    Me.RadioButton6_nao.Text = "NAO"
    Me.RadioButton6_nao.UseVisualStyleBackColor = True
    '
    'Label15
    '
    Me.Label15.Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.Label15.Location = New Point(13, 414)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New Size(46, 18)
    Me.Label15.TabIndex = 12
    Me.Label15.Text = "Obs:"
    '
    'TextBox1
    '
    Me.TextBox1.Anchor = CType(((((AnchorStyles.Top Or AnchorStyles.Bottom) _
            Or AnchorStyles.Left) _
            Or AnchorStyles.Right)), AnchorStyles)
    Me.TextBox1.Location = New Point(58, 411)
    Me.TextBox1.MaxLength = 250
    Me.TextBox1.Multiline = True
    Me.TextBox1.Name = "TextBox1"
    Me.TextBox1.Size = New Size(505, 107)
    Me.TextBox1.TabIndex = 11
    '
    'GroupBoxP5
    '
    Me.GroupBoxP5.Anchor = CType(((AnchorStyles.Top Or AnchorStyles.Left) _
            Or AnchorStyles.Right), AnchorStyles)
    Me.GroupBoxP5.BackColor = Color.Transparent
    Me.GroupBoxP5.Controls.Add(Me.RadioButton5_na)
    Me.GroupBoxP5.Controls.Add(Me.Label65)
    Me.GroupBoxP5.Controls.Add(Me.Label_Parametro5)
    Me.GroupBoxP5.Controls.Add(Me.RadioButton5_sim)
    Me.GroupBoxP5.Controls.Add(Me.RadioButton5_nao)
    Me.GroupBoxP5.Location = New Point(6, 284)
    Me.GroupBoxP5.Name = "GroupBoxP5"
    Me.GroupBoxP5.Size = New Size(693, 73)
    Me.GroupBoxP5.TabIndex = 9
    Me.GroupBoxP5.TabStop = False
    '
    'RadioButton5_na
    '
    Me.RadioButton5_na.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.RadioButton5_na.AutoSize = True
    Me.RadioButton5_na.CheckAlign = ContentAlignment.MiddleRight
    Me.RadioButton5_na.Location = New Point(415, 50)
    Me.RadioButton5_na.Name = "RadioButton5_na"
    Me.RadioButton5_na.Size = New Size(93, 17)
    Me.RadioButton5_na.TabIndex = 7
    Me.RadioButton5_na.Text = "NAO aplicavel"
    Me.RadioButton5_na.UseVisualStyleBackColor = True
    '
    'Label65
    '
    Me.Label65.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.Label65.Location = New Point(514, 28)
    Me.Label65.Name = "Label65"
    Me.Label65.Size = New Size(92, 15)
    Me.Label65.TabIndex = 6
    Me.Label65.Text = "(chamar DQ)"
    '
    'Label_Parametro5
    '
    Me.Label_Parametro5.Font = New Font("Microsoft Sans Serif", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Parametro5.Location = New Point(6, 12)
    Me.Label_Parametro5.Name = "Label_Parametro5"
    Me.Label_Parametro5.Size = New Size(258, 34)
    Me.Label_Parametro5.TabIndex = 6
    Me.Label_Parametro5.Text = "Cor Conforme?"
    '
    'RadioButton5_sim
    '
    Me.RadioButton5_sim.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.RadioButton5_sim.AutoSize = True
    Me.RadioButton5_sim.CheckAlign = ContentAlignment.MiddleRight
    Me.RadioButton5_sim.Checked = True
    Me.RadioButton5_sim.Location = New Point(464, 10)
    Me.RadioButton5_sim.Name = "RadioButton5_sim"
    Me.RadioButton5_sim.Size = New Size(44, 17)
    Me.RadioButton5_sim.TabIndex = 5
    Me.RadioButton5_sim.TabStop = True
    Me.RadioButton5_sim.Text = "SIM"
    Me.RadioButton5_sim.TextAlign = ContentAlignment.MiddleRight
    Me.RadioButton5_sim.UseVisualStyleBackColor = True
    '
    'RadioButton5_nao
    '
    Me.RadioButton5_nao.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.RadioButton5_nao.AutoSize = True
    Me.RadioButton5_nao.CheckAlign = ContentAlignment.MiddleRight
    Me.RadioButton5_nao.Location = New Point(460, 29)
    Me.RadioButton5_nao.Name = "RadioButton5_nao"
    Me.RadioButton5_nao.Size = New Size(48, 17)
    Me.RadioButton5_nao.TabIndex = 5
    Me.RadioButton5_nao.Text = "NAO"
    Me.RadioButton5_nao.UseVisualStyleBackColor = True
    '
    'GroupBoxP4
    '
    Me.GroupBoxP4.Anchor = CType(((AnchorStyles.Top Or AnchorStyles.Left) _
            Or AnchorStyles.Right), AnchorStyles)
    Me.GroupBoxP4.BackColor = Color.Transparent
    Me.GroupBoxP4.Controls.Add(Me.RadioButton4_na)
    Me.GroupBoxP4.Controls.Add(Me.Label62)
    Me.GroupBoxP4.Controls.Add(Me.Label_Parametro4)
    Me.GroupBoxP4.Controls.Add(Me.RadioButton4_sim)
    Me.GroupBoxP4.Controls.Add(Me.RadioButton4_nao)
    Me.GroupBoxP4.Location = New Point(6, 212)
    Me.GroupBoxP4.Name = "GroupBoxP4"
    Me.GroupBoxP4.Size = New Size(693, 73)
    Me.GroupBoxP4.TabIndex = 8
    Me.GroupBoxP4.TabStop = False
    '
    'RadioButton4_na
    '
    Me.RadioButton4_na.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.RadioButton4_na.AutoSize = True
    Me.RadioButton4_na.CheckAlign = ContentAlignment.MiddleRight
    Me.RadioButton4_na.Location = New Point(415, 50)
    Me.RadioButton4_na.Name = "RadioButton4_na"
    Me.RadioButton4_na.Size = New Size(93, 17)
    Me.RadioButton4_na.TabIndex = 7
    Me.RadioButton4_na.Text = "NAO aplicavel"
    Me.RadioButton4_na.UseVisualStyleBackColor = True
    '
    'Label62
    '
    Me.Label62.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.Label62.Location = New Point(514, 28)
    Me.Label62.Name = "Label62"
    Me.Label62.Size = New Size(92, 15)
    Me.Label62.TabIndex = 6
    Me.Label62.Text = "(avisar DQ)"
    '
    'Label_Parametro4
    '
    Me.Label_Parametro4.Font = New Font("Microsoft Sans Serif", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Parametro4.Location = New Point(6, 12)
    Me.Label_Parametro4.Name = "Label_Parametro4"
    Me.Label_Parametro4.Size = New Size(258, 34)
    Me.Label_Parametro4.TabIndex = 6
    Me.Label_Parametro4.Text = "Produto traz Boletim de Analise?"
    '
    'RadioButton4_sim
    '
    Me.RadioButton4_sim.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.RadioButton4_sim.AutoSize = True
    Me.RadioButton4_sim.CheckAlign = ContentAlignment.MiddleRight
    Me.RadioButton4_sim.Checked = True
    Me.RadioButton4_sim.Location = New Point(464, 10)
    Me.RadioButton4_sim.Name = "RadioButton4_sim"
    Me.RadioButton4_sim.Size = New Size(44, 17)
    Me.RadioButton4_sim.TabIndex = 5
    Me.RadioButton4_sim.TabStop = True
    Me.RadioButton4_sim.Text = "SIM"
    Me.RadioButton4_sim.TextAlign = ContentAlignment.MiddleRight
    Me.RadioButton4_sim.UseVisualStyleBackColor = True
    '
    'RadioButton4_nao
    '
    Me.RadioButton4_nao.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.RadioButton4_nao.AutoSize = True
    Me.RadioButton4_nao.CheckAlign = ContentAlignment.MiddleRight
    Me.RadioButton4_nao.Location = New Point(460, 29)
    Me.RadioButton4_nao.Name = "RadioButton4_nao"
    Me.RadioButton4_nao.Size = New Size(48, 17)
    Me.RadioButton4_nao.TabIndex = 5
    Me.RadioButton4_nao.Text = "NAO"
    Me.RadioButton4_nao.UseVisualStyleBackColor = True
    '
    'GroupBoxP3
    '
    Me.GroupBoxP3.Anchor = CType(((AnchorStyles.Top Or AnchorStyles.Left) _
            Or AnchorStyles.Right), AnchorStyles)
    Me.GroupBoxP3.BackColor = Color.Transparent
    Me.GroupBoxP3.Controls.Add(Me.Label59)
    Me.GroupBoxP3.Controls.Add(Me.Label_Parametro3)
    Me.GroupBoxP3.Controls.Add(Me.RadioButton3_sim)
    Me.GroupBoxP3.Controls.Add(Me.RadioButton3_nao)
    Me.GroupBoxP3.Location = New Point(6, 162)
    Me.GroupBoxP3.Name = "GroupBoxP3"
    Me.GroupBoxP3.Size = New Size(693, 51)
    Me.GroupBoxP3.TabIndex = 7
    Me.GroupBoxP3.TabStop = False
    '
    'Label59
    '
    Me.Label59.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.Label59.Location = New Point(514, 28)
    Me.Label59.Name = "Label59"
    Me.Label59.Size = New Size(92, 15)
    Me.Label59.TabIndex = 6
    Me.Label59.Text = "(chamar DQ)"
    '
    'Label_Parametro3
    '
    Me.Label_Parametro3.Font = New Font("Microsoft Sans Serif", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Parametro3.Location = New Point(6, 12)
    Me.Label_Parametro3.Name = "Label_Parametro3"
    Me.Label_Parametro3.Size = New Size(258, 34)
    Me.Label_Parametro3.TabIndex = 6
    Me.Label_Parametro3.Text = "Produto bem acondicionado?"
    '
    'RadioButton3_sim
    '
    Me.RadioButton3_sim.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.RadioButton3_sim.AutoSize = True
    Me.RadioButton3_sim.CheckAlign = ContentAlignment.MiddleRight
    Me.RadioButton3_sim.Checked = True
    Me.RadioButton3_sim.Location = New Point(464, 10)
    Me.RadioButton3_sim.Name = "RadioButton3_sim"
    Me.RadioButton3_sim.Size = New Size(44, 17)
    Me.RadioButton3_sim.TabIndex = 5
    Me.RadioButton3_sim.TabStop = True
    Me.RadioButton3_sim.Text = "SIM"
    Me.RadioButton3_sim.TextAlign = ContentAlignment.MiddleRight
    Me.RadioButton3_sim.UseVisualStyleBackColor = True
    '
    'RadioButton3_nao
    '
    Me.RadioButton3_nao.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.RadioButton3_nao.AutoSize = True
    Me.RadioButton3_nao.CheckAlign = ContentAlignment.MiddleRight
    Me.RadioButton3_nao.Location = New Point(460, 29)
    Me.RadioButton3_nao.Name = "RadioButton3_nao"
    Me.RadioButton3_nao.Size = New Size(48, 17)
    Me.RadioButton3_nao.TabIndex = 5
    Me.RadioButton3_nao.Text = "NAO"
    Me.RadioButton3_nao.UseVisualStyleBackColor = True
    '
    'GroupBoxP2
    '
    Me.GroupBoxP2.Anchor = CType(((AnchorStyles.Top Or AnchorStyles.Left) _
            Or AnchorStyles.Right), AnchorStyles)
    Me.GroupBoxP2.Controls.Add(Me.Label14)
    Me.GroupBoxP2.Controls.Add(Me.Label9)
    Me.GroupBoxP2.Controls.Add(Me.Label_Parametro2)
    Me.GroupBoxP2.Controls.Add(Me.RadioButton2_sim)
    Me.GroupBoxP2.Controls.Add(Me.RadioButton2_na)
    Me.GroupBoxP2.Controls.Add(Me.RadioButton2_nao2)
    Me.GroupBoxP2.Controls.Add(Me.RadioButton2_nao1)
    Me.GroupBoxP2.Location = New Point(6, 63)
    Me.GroupBoxP2.Name = "GroupBoxP2"
    Me.GroupBoxP2.Size = New Size(693, 100)
    Me.GroupBoxP2.TabIndex = 7
    Me.GroupBoxP2.TabStop = False
    '
    'Label14
    '
    Me.Label14.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.Label14.Location = New Point(514, 57)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New Size(84, 15)
    Me.Label14.TabIndex = 6
    Me.Label14.Text = "(avisar DQ)"
    '
    'Label9
    '
    Me.Label9.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.Label9.Location = New Point(514, 33)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New Size(84, 15)
    Me.Label9.TabIndex = 6
    Me.Label9.Text = "(avisar DQ)"
    '
    'Label_Parametro2
    '
    Me.Label_Parametro2.Font = New Font("Microsoft Sans Serif", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Parametro2.Location = New Point(6, 12)
    Me.Label_Parametro2.Name = "Label_Parametro2"
    Me.Label_Parametro2.Size = New Size(265, 28)
    Me.Label_Parametro2.TabIndex = 6
    Me.Label_Parametro2.Text = "Produto dentro da validade?"
    '
    'RadioButton2_sim
    '
    Me.RadioButton2_sim.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.RadioButton2_sim.AutoSize = True
    Me.RadioButton2_sim.CheckAlign = ContentAlignment.MiddleRight
    Me.RadioButton2_sim.Checked = True
    Me.RadioButton2_sim.Location = New Point(464, 8)
    Me.RadioButton2_sim.Name = "RadioButton2_sim"
    Me.RadioButton2_sim.Size = New Size(44, 17)
    Me.RadioButton2_sim.TabIndex = 5
    Me.RadioButton2_sim.TabStop = True
    Me.RadioButton2_sim.Text = "SIM"
    Me.RadioButton2_sim.TextAlign = ContentAlignment.MiddleRight
    Me.RadioButton2_sim.UseVisualStyleBackColor = True
    '
    'RadioButton2_na
    '
    Me.RadioButton2_na.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.RadioButton2_na.AutoSize = True
    Me.RadioButton2_na.CheckAlign = ContentAlignment.MiddleRight
    Me.RadioButton2_na.Location = New Point(415, 77)
    Me.RadioButton2_na.Name = "RadioButton2_na"
    Me.RadioButton2_na.Size = New Size(93, 17)
    Me.RadioButton2_na.TabIndex = 5
    Me.RadioButton2_na.Text = "NAO aplicavel"
    Me.RadioButton2_na.UseVisualStyleBackColor = True
    '
    'RadioButton2_nao2
    '
    Me.RadioButton2_nao2.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.RadioButton2_nao2.AutoSize = True
    Me.RadioButton2_nao2.CheckAlign = ContentAlignment.MiddleRight
    Me.RadioButton2_nao2.Location = New Point(375, 54)
    Me.RadioButton2_nao2.Name = "RadioButton2_nao2"
    Me.RadioButton2_nao2.Size = New Size(133, 17)
    Me.RadioButton2_nao2.TabIndex = 5
    Me.RadioButton2_nao2.Text = "NAO - Validade ilegivel"
    Me.RadioButton2_nao2.UseVisualStyleBackColor = True
    '
    'RadioButton2_nao1
    '
    Me.RadioButton2_nao1.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.RadioButton2_nao1.AutoSize = True
    Me.RadioButton2_nao1.CheckAlign = ContentAlignment.MiddleRight
    Me.RadioButton2_nao1.Location = New Point(277, 31)
    Me.RadioButton2_nao1.Name = "RadioButton2_nao1"
    Me.RadioButton2_nao1.Size = New Size(231, 17)
    Me.RadioButton2_nao1.TabIndex = 5
    Me.RadioButton2_nao1.Text = "NAO - Produto fora dos parametros exigidos"
    Me.RadioButton2_nao1.UseVisualStyleBackColor = True
    '
    'GroupBoxP1
    '
    Me.GroupBoxP1.Anchor = CType(((AnchorStyles.Top Or AnchorStyles.Left) _
            Or AnchorStyles.Right), AnchorStyles)
    Me.GroupBoxP1.BackColor = Color.Transparent
    Me.GroupBoxP1.Controls.Add(Me.Label60)
    Me.GroupBoxP1.Controls.Add(Me.Label_Parametro1)
    Me.GroupBoxP1.Controls.Add(Me.RadioButton1_sim)
    Me.GroupBoxP1.Controls.Add(Me.RadioButton1_nao)
    Me.GroupBoxP1.Location = New Point(6, 13)
    Me.GroupBoxP1.Name = "GroupBoxP1"
    Me.GroupBoxP1.Size = New Size(693, 51)
    Me.GroupBoxP1.TabIndex = 6
    Me.GroupBoxP1.TabStop = False
    '
    'Label60
    '
    Me.Label60.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.Label60.Location = New Point(514, 28)
    Me.Label60.Name = "Label60"
    Me.Label60.Size = New Size(92, 15)
    Me.Label60.TabIndex = 6
    Me.Label60.Text = "(avisar Compras)"
    '
    'Label_Parametro1
    '
    Me.Label_Parametro1.Font = New Font("Microsoft Sans Serif", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Parametro1.Location = New Point(6, 12)
    Me.Label_Parametro1.Name = "Label_Parametro1"
    Me.Label_Parametro1.Size = New Size(258, 34)
    Me.Label_Parametro1.TabIndex = 6
    Me.Label_Parametro1.Text = "Qtd. solicitada correcta?"
    '
    'RadioButton1_sim
    '
    Me.RadioButton1_sim.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.RadioButton1_sim.AutoSize = True
    Me.RadioButton1_sim.CheckAlign = ContentAlignment.MiddleRight
    Me.RadioButton1_sim.Checked = True
    Me.RadioButton1_sim.Location = New Point(464, 10)
    Me.RadioButton1_sim.Name = "RadioButton1_sim"
    Me.RadioButton1_sim.Size = New Size(44, 17)
    Me.RadioButton1_sim.TabIndex = 5
    Me.RadioButton1_sim.TabStop = True
    Me.RadioButton1_sim.Text = "SIM"
    Me.RadioButton1_sim.TextAlign = ContentAlignment.MiddleRight
    Me.RadioButton1_sim.UseVisualStyleBackColor = True
    '
    'RadioButton1_nao
    '
    Me.RadioButton1_nao.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.RadioButton1_nao.AutoSize = True
    Me.RadioButton1_nao.CheckAlign = ContentAlignment.MiddleRight
    Me.RadioButton1_nao.Location = New Point(460, 29)
    Me.RadioButton1_nao.Name = "RadioButton1_nao"
    Me.RadioButton1_nao.Size = New Size(48, 17)
    Me.RadioButton1_nao.TabIndex = 5
    Me.RadioButton1_nao.Text = "NAO"
    Me.RadioButton1_nao.UseVisualStyleBackColor = True
    '
    'Label8
    '
    Me.Label8.AutoSize = True
    Me.Label8.BackColor = Color.Transparent
    Me.Label8.Font = New Font("Microsoft Sans Serif", 15.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    Me.Label8.ForeColor = Color.DarkBlue
    Me.Label8.Location = New Point(291, 9)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New Size(170, 25)
    Me.Label8.TabIndex = 0
    Me.Label8.Text = "Conformidades"
    '
    'GroupBox6
    '
    Me.GroupBox6.Anchor = CType(((AnchorStyles.Top Or AnchorStyles.Bottom) _
            Or AnchorStyles.Right), AnchorStyles)
    Me.GroupBox6.Controls.Add(Me.FlowLayoutPanelEncomendas)
    Me.GroupBox6.Location = New Point(734, 244)
    Me.GroupBox6.Name = "GroupBox6"
    Me.GroupBox6.Size = New Size(178, 323)
    Me.GroupBox6.TabIndex = 18
    Me.GroupBox6.TabStop = False
    Me.GroupBox6.Text = "Encomendas"
    '
    'FlowLayoutPanelEncomendas
    '
    Me.FlowLayoutPanelEncomendas.AutoScroll = True
    Me.FlowLayoutPanelEncomendas.BackColor = Color.WhiteSmoke
    Me.FlowLayoutPanelEncomendas.BorderStyle = BorderStyle.Fixed3D
    Me.FlowLayoutPanelEncomendas.Cursor = Cursors.Hand
    Me.FlowLayoutPanelEncomendas.Dock = DockStyle.Fill
    Me.FlowLayoutPanelEncomendas.Location = New Point(3, 16)
    Me.FlowLayoutPanelEncomendas.Name = "FlowLayoutPanelEncomendas"
    Me.FlowLayoutPanelEncomendas.Size = New Size(172, 304)
    Me.FlowLayoutPanelEncomendas.TabIndex = 0
    '
    'ComboBoxSolretorTiposDocumento
    '
    Me.ComboBoxSolretorTiposDocumento.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.ComboBoxSolretorTiposDocumento.DropDownStyle = ComboBoxStyle.DropDownList
    Me.ComboBoxSolretorTiposDocumento.FormattingEnabled = True
    Me.ComboBoxSolretorTiposDocumento.Location = New Point(791, 209)
    Me.ComboBoxSolretorTiposDocumento.Name = "ComboBoxSolretorTiposDocumento"
    Me.ComboBoxSolretorTiposDocumento.Size = New Size(118, 21)
    Me.ComboBoxSolretorTiposDocumento.TabIndex = 17
    '
    'TextBoxNumFornecedor
    '
    Me.TextBoxNumFornecedor.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.TextBoxNumFornecedor.Font = New Font("Microsoft Sans Serif", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.TextBoxNumFornecedor.Location = New Point(808, 176)
    Me.TextBoxNumFornecedor.Name = "TextBoxNumFornecedor"
    Me.TextBoxNumFornecedor.Size = New Size(101, 26)
    Me.TextBoxNumFornecedor.TabIndex = 16
    Me.TextBoxNumFornecedor.TextAlign = HorizontalAlignment.Center
    '
    'TextBoxDocEntry
    '
    Me.TextBoxDocEntry.Location = New Point(131, 5)
    Me.TextBoxDocEntry.Name = "TextBoxDocEntry"
    Me.TextBoxDocEntry.Size = New Size(33, 20)
    Me.TextBoxDocEntry.TabIndex = 15
    Me.TextBoxDocEntry.Visible = False
    '
    'TextBoxSolretorDepartamento
    '
    Me.TextBoxSolretorDepartamento.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.TextBoxSolretorDepartamento.Font = New Font("Microsoft Sans Serif", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.TextBoxSolretorDepartamento.Location = New Point(137, 3)
    Me.TextBoxSolretorDepartamento.Name = "TextBoxSolretorDepartamento"
    Me.TextBoxSolretorDepartamento.Size = New Size(14, 26)
    Me.TextBoxSolretorDepartamento.TabIndex = 13
    Me.TextBoxSolretorDepartamento.Tag = "1"
    Me.TextBoxSolretorDepartamento.Text = "Recepção"
    Me.TextBoxSolretorDepartamento.Visible = False
    '
    'LabelSolretorNumFornecedor
    '
    Me.LabelSolretorNumFornecedor.AutoSize = True
    Me.LabelSolretorNumFornecedor.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.LabelSolretorNumFornecedor.Location = New Point(503, 76)
    Me.LabelSolretorNumFornecedor.Name = "LabelSolretorNumFornecedor"
    Me.LabelSolretorNumFornecedor.Size = New Size(0, 13)
    Me.LabelSolretorNumFornecedor.TabIndex = 1
    '
    'LabelSolretorDepartamento
    '
    Me.LabelSolretorDepartamento.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.LabelSolretorDepartamento.AutoSize = True
    Me.LabelSolretorDepartamento.Location = New Point(731, 184)
    Me.LabelSolretorDepartamento.Name = "LabelSolretorDepartamento"
    Me.LabelSolretorDepartamento.Size = New Size(64, 13)
    Me.LabelSolretorDepartamento.TabIndex = 12
    Me.LabelSolretorDepartamento.Tag = ""
    Me.LabelSolretorDepartamento.Text = "Fornecedor:"
    '
    'TextBoxSolretorDeposito
    '
    Me.TextBoxSolretorDeposito.Enabled = False
    Me.TextBoxSolretorDeposito.Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.TextBoxSolretorDeposito.Location = New Point(145, 0)
    Me.TextBoxSolretorDeposito.Name = "TextBoxSolretorDeposito"
    Me.TextBoxSolretorDeposito.Size = New Size(13, 22)
    Me.TextBoxSolretorDeposito.TabIndex = 2
    Me.TextBoxSolretorDeposito.Visible = False
    '
    'LabelSolretorDataEntrega
    '
    Me.LabelSolretorDataEntrega.AutoSize = True
    Me.LabelSolretorDataEntrega.BackColor = Color.Transparent
    Me.LabelSolretorDataEntrega.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    Me.LabelSolretorDataEntrega.Location = New Point(87, 33)
    Me.LabelSolretorDataEntrega.Name = "LabelSolretorDataEntrega"
    Me.LabelSolretorDataEntrega.Size = New Size(71, 13)
    Me.LabelSolretorDataEntrega.TabIndex = 0
    Me.LabelSolretorDataEntrega.Text = "07-06-2007"
    Me.LabelSolretorDataEntrega.TextAlign = ContentAlignment.TopRight
    '
    'LabelDataEntrega
    '
    Me.LabelDataEntrega.AutoSize = True
    Me.LabelDataEntrega.BackColor = Color.Transparent
    Me.LabelDataEntrega.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.LabelDataEntrega.Location = New Point(8, 33)
    Me.LabelDataEntrega.Name = "LabelDataEntrega"
    Me.LabelDataEntrega.Size = New Size(73, 13)
    Me.LabelDataEntrega.TabIndex = 7
    Me.LabelDataEntrega.Text = "Data Entrega:"
    '
    'GroupBoxSolretorNossaEncomenda
    '
    Me.GroupBoxSolretorNossaEncomenda.Anchor = CType((((AnchorStyles.Top Or AnchorStyles.Bottom) _
            Or AnchorStyles.Left) _
            Or AnchorStyles.Right), AnchorStyles)
    Me.GroupBoxSolretorNossaEncomenda.BackColor = Color.Gainsboro
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.GroupBox7)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.Label61)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.PanelSOLRETORParametrosSSCC)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.TextBoQtdEtiq)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.Panel2)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.ComboBoxLocalizacao)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.ButtonSolretorImprimir)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.GroupBox1)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.TextBoxSolretorArmazemDestino)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.TextBoxGrau)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.TextBoxSolretorQtdSSCC)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.TextBoxSolretorLoteFor)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.LabelSolretorQtdSat)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.LabelSolretorQtdPend)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.LabelSolretorNumLinha)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.LabelSolretorQtdAcomulado)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.LabelSolretorQtdEnc)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.DateTimePickerSolretorDataValidade)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.LabelSolretorCodigoArtigo)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.LabelPendente)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.LabelSatisfeito)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.LabelQtdEnc)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.LabelSolretorLoteInterno)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.Label6)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.Label64)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.LabelDep)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.LabelQtdSSCC)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.LabelAcumulado)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.Label1)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.Label5)
    Me.GroupBoxSolretorNossaEncomenda.Controls.Add(Me.LabelCodigoArtigo)
    Me.GroupBoxSolretorNossaEncomenda.Location = New Point(3, 99)
    Me.GroupBoxSolretorNossaEncomenda.Name = "GroupBoxSolretorNossaEncomenda"
    Me.GroupBoxSolretorNossaEncomenda.Size = New Size(725, 469)
    Me.GroupBoxSolretorNossaEncomenda.TabIndex = 6
    Me.GroupBoxSolretorNossaEncomenda.TabStop = False
    '
    'GroupBox7
    '
    Me.GroupBox7.Anchor = CType((((AnchorStyles.Top Or AnchorStyles.Bottom) _
            Or AnchorStyles.Left) _
            Or AnchorStyles.Right), AnchorStyles)
    Me.GroupBox7.Controls.Add(Me.FlowLayoutPanelSolretorLinhasEncomenda)
    Me.GroupBox7.Location = New Point(0, 103)
    Me.GroupBox7.Name = "GroupBox7"
    Me.GroupBox7.Size = New Size(550, 365)
    Me.GroupBox7.TabIndex = 9
    Me.GroupBox7.TabStop = False
    Me.GroupBox7.Text = "Artigos Encomendados"
    '
    'FlowLayoutPanelSolretorLinhasEncomenda
    '
    Me.FlowLayoutPanelSolretorLinhasEncomenda.AutoScroll = True
    Me.FlowLayoutPanelSolretorLinhasEncomenda.BackColor = Color.WhiteSmoke
    Me.FlowLayoutPanelSolretorLinhasEncomenda.BorderStyle = BorderStyle.Fixed3D
    Me.FlowLayoutPanelSolretorLinhasEncomenda.Cursor = Cursors.Hand
    Me.FlowLayoutPanelSolretorLinhasEncomenda.Dock = DockStyle.Fill
    Me.FlowLayoutPanelSolretorLinhasEncomenda.Location = New Point(3, 16)
    Me.FlowLayoutPanelSolretorLinhasEncomenda.Name = "FlowLayoutPanelSolretorLinhasEncomenda"
    Me.FlowLayoutPanelSolretorLinhasEncomenda.Size = New Size(544, 346)
    Me.FlowLayoutPanelSolretorLinhasEncomenda.TabIndex = 0
    '
    'Label61
    '
    Me.Label61.AutoSize = True
    Me.Label61.BackColor = Color.Transparent
    Me.Label61.Location = New Point(524, 26)
    Me.Label61.Name = "Label61"
    Me.Label61.Size = New Size(48, 13)
    Me.Label61.TabIndex = 13
    Me.Label61.Text = "Qtd Etiq:"
    '
    'PanelSOLRETORParametrosSSCC
    '
    Me.PanelSOLRETORParametrosSSCC.Anchor = CType((AnchorStyles.Bottom Or AnchorStyles.Right), AnchorStyles)
    Me.PanelSOLRETORParametrosSSCC.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralSSCCMisto)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label63)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label58)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label12)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label13)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral04)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label18)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral03)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label17)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label16)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label19)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label20)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral17DataMaxValidade)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label29)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral15DataMinValidade)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label23)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral30Quantidade)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral22HIBCC)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label31)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label30)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral21NumeroSerie)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label28)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral20VarianteProduto)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label26)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral37QtdUnidades)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label38)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralNatureza)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralEstadoSSCC)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralTipoSSCC)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralLinhaProducao)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralContemLinhasSSCC)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralUser)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralDataRegisto)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label4)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label3)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label2)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label57)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralPeso)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label56)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralCodTipoMovimento)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label55)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralCodLocalArm)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label54)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralQtdUnPorCaixa)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label53)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralQuantidadeEmUnidades)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label52)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralQuantidadeActual)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label51)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralQuantidadeReservada)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label50)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralQuantidadeInicial)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label49)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralModulo)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label48)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral422PaisOrigem)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label47)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label46)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label45)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral403CodRota)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label44)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral402NumEncomenda)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label43)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral401NumConsignacao)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label42)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral400NumRequesicao)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label41)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral41)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label40)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label39)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral36)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label37)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral35)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label36)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral34)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label35)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral33)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label34)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral32)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label33)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral31)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label32)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral19)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label25)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral18)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label24)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral16)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label27)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral14)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label22)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label21)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral13DataEmbalagem)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral11DataProducao)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral10Lote)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral02EAN)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral01GTIN)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeral00SSCC)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label11)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralArtigoId)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label10)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralDescrição)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.Label7)
    Me.PanelSOLRETORParametrosSSCC.Controls.Add(Me.LabelSolretorGeralCodigoArtigo)
    Me.PanelSOLRETORParametrosSSCC.Location = New Point(-6, 416)
    Me.PanelSOLRETORParametrosSSCC.Name = "PanelSOLRETORParametrosSSCC"
    Me.PanelSOLRETORParametrosSSCC.Size = New Size(46, 29)
    Me.PanelSOLRETORParametrosSSCC.TabIndex = 14
    Me.PanelSOLRETORParametrosSSCC.Visible = False
    '
    'LabelSolretorGeralSSCCMisto
    '
    Me.LabelSolretorGeralSSCCMisto.AutoSize = True
    Me.LabelSolretorGeralSSCCMisto.Location = New Point(387, 364)
    Me.LabelSolretorGeralSSCCMisto.Name = "LabelSolretorGeralSSCCMisto"
    Me.LabelSolretorGeralSSCCMisto.Size = New Size(29, 13)
    Me.LabelSolretorGeralSSCCMisto.TabIndex = 7
    Me.LabelSolretorGeralSSCCMisto.Text = "True"
    '
    'Label63
    '
    Me.Label63.AutoSize = True
    Me.Label63.ForeColor = SystemColors.ControlDark
    Me.Label63.Location = New Point(262, 364)
    Me.Label63.Name = "Label63"
    Me.Label63.Size = New Size(60, 13)
    Me.Label63.TabIndex = 6
    Me.Label63.Text = "SSCCMisto"
    '
    'Label58
    '
    Me.Label58.AutoSize = True
    Me.Label58.Font = New Font("Microsoft Sans Serif", 15.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.Label58.Location = New Point(3, 6)
    Me.Label58.Name = "Label58"
    Me.Label58.Size = New Size(216, 25)
    Me.Label58.TabIndex = 1
    Me.Label58.Text = "Parametros de SSCC"
    '
    'Label12
    '
    Me.Label12.AutoSize = True
    Me.Label12.ForeColor = SystemColors.ControlDark
    Me.Label12.Location = New Point(3, 35)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New Size(50, 13)
    Me.Label12.TabIndex = 0
    Me.Label12.Text = "00-SSCC"
    '
    'Label13
    '
    Me.Label13.AutoSize = True
    Me.Label13.ForeColor = SystemColors.ControlDark
    Me.Label13.Location = New Point(3, 48)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New Size(48, 13)
    Me.Label13.TabIndex = 0
    Me.Label13.Text = "01-GTIN"
    '
    'LabelSolretorGeral04
    '
    Me.LabelSolretorGeral04.AutoSize = True
    Me.LabelSolretorGeral04.Location = New Point(115, 87)
    Me.LabelSolretorGeral04.Name = "LabelSolretorGeral04"
    Me.LabelSolretorGeral04.Size = New Size(22, 13)
    Me.LabelSolretorGeral04.TabIndex = 0
    Me.LabelSolretorGeral04.Text = "04-"
    '
    'Label18
    '
    Me.Label18.AutoSize = True
    Me.Label18.ForeColor = SystemColors.ControlDark
    Me.Label18.Location = New Point(3, 87)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New Size(22, 13)
    Me.Label18.TabIndex = 0
    Me.Label18.Text = "04-"
    '
    'LabelSolretorGeral03
    '
    Me.LabelSolretorGeral03.AutoSize = True
    Me.LabelSolretorGeral03.Location = New Point(115, 74)
    Me.LabelSolretorGeral03.Name = "LabelSolretorGeral03"
    Me.LabelSolretorGeral03.Size = New Size(22, 13)
    Me.LabelSolretorGeral03.TabIndex = 0
    Me.LabelSolretorGeral03.Text = "03-"
    '
    'Label17
    '
    Me.Label17.AutoSize = True
    Me.Label17.ForeColor = SystemColors.ControlDark
    Me.Label17.Location = New Point(3, 74)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New Size(22, 13)
    Me.Label17.TabIndex = 0
    Me.Label17.Text = "03-"
    '
    'Label16
    '
    Me.Label16.AutoSize = True
    Me.Label16.ForeColor = SystemColors.ControlDark
    Me.Label16.Location = New Point(3, 61)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New Size(44, 13)
    Me.Label16.TabIndex = 0
    Me.Label16.Text = "02-EAN"
    '
    'Label19
    '
    Me.Label19.AutoSize = True
    Me.Label19.ForeColor = SystemColors.ControlDark
    Me.Label19.Location = New Point(3, 100)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New Size(43, 13)
    Me.Label19.TabIndex = 0
    Me.Label19.Text = "10-Lote"
    '
    'Label20
    '
    Me.Label20.AutoSize = True
    Me.Label20.ForeColor = SystemColors.ControlDark
    Me.Label20.Location = New Point(3, 113)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New Size(91, 13)
    Me.Label20.TabIndex = 0
    Me.Label20.Text = "11-DataProdução"
    '
    'LabelSolretorGeral17DataMaxValidade
    '
    Me.LabelSolretorGeral17DataMaxValidade.AutoSize = True
    Me.LabelSolretorGeral17DataMaxValidade.Location = New Point(115, 178)
    Me.LabelSolretorGeral17DataMaxValidade.Name = "LabelSolretorGeral17DataMaxValidade"
    Me.LabelSolretorGeral17DataMaxValidade.Size = New Size(91, 13)
    Me.LabelSolretorGeral17DataMaxValidade.TabIndex = 0
    Me.LabelSolretorGeral17DataMaxValidade.Text = "DataMaxValidade"
    '
    'Label29
    '
    Me.Label29.AutoSize = True
    Me.Label29.ForeColor = SystemColors.ControlDark
    Me.Label29.Location = New Point(3, 178)
    Me.Label29.Name = "Label29"
    Me.Label29.Size = New Size(106, 13)
    Me.Label29.TabIndex = 0
    Me.Label29.Text = "17-DataMaxValidade"
    '
    'LabelSolretorGeral15DataMinValidade
    '
    Me.LabelSolretorGeral15DataMinValidade.AutoSize = True
    Me.LabelSolretorGeral15DataMinValidade.Location = New Point(115, 152)
    Me.LabelSolretorGeral15DataMinValidade.Name = "LabelSolretorGeral15DataMinValidade"
    Me.LabelSolretorGeral15DataMinValidade.Size = New Size(88, 13)
    Me.LabelSolretorGeral15DataMinValidade.TabIndex = 0
    Me.LabelSolretorGeral15DataMinValidade.Text = "DataMinValidade"
    '
    'Label23
    '
    Me.Label23.AutoSize = True
    Me.Label23.ForeColor = SystemColors.ControlDark
    Me.Label23.Location = New Point(3, 152)
    Me.Label23.Name = "Label23"
    Me.Label23.Size = New Size(103, 13)
    Me.Label23.TabIndex = 0
    Me.Label23.Text = "15-DataMinValidade"
    '
    'LabelSolretorGeral30Quantidade
    '
    Me.LabelSolretorGeral30Quantidade.AutoSize = True
    Me.LabelSolretorGeral30Quantidade.Location = New Point(115, 256)
    Me.LabelSolretorGeral30Quantidade.Name = "LabelSolretorGeral30Quantidade"
    Me.LabelSolretorGeral30Quantidade.Size = New Size(39, 13)
    Me.LabelSolretorGeral30Quantidade.TabIndex = 0
    Me.LabelSolretorGeral30Quantidade.Text = "30-Qtd"
    '
    'LabelSolretorGeral22HIBCC
    '
    Me.LabelSolretorGeral22HIBCC.AutoSize = True
    Me.LabelSolretorGeral22HIBCC.Location = New Point(115, 243)
    Me.LabelSolretorGeral22HIBCC.Name = "LabelSolretorGeral22HIBCC"
    Me.LabelSolretorGeral22HIBCC.Size = New Size(54, 13)
    Me.LabelSolretorGeral22HIBCC.TabIndex = 0
    Me.LabelSolretorGeral22HIBCC.Text = "22-HIBCC"
    '
    'Label31
    '
    Me.Label31.AutoSize = True
    Me.Label31.ForeColor = SystemColors.ControlDark
    Me.Label31.Location = New Point(3, 256)
    Me.Label31.Name = "Label31"
    Me.Label31.Size = New Size(39, 13)
    Me.Label31.TabIndex = 0
    Me.Label31.Text = "30-Qtd"
    '
    'Label30
    '
    Me.Label30.AutoSize = True
    Me.Label30.ForeColor = SystemColors.ControlDark
    Me.Label30.Location = New Point(3, 243)
    Me.Label30.Name = "Label30"
    Me.Label30.Size = New Size(54, 13)
    Me.Label30.TabIndex = 0
    Me.Label30.Text = "22-HIBCC"
    '
    'LabelSolretorGeral21NumeroSerie
    '
    Me.LabelSolretorGeral21NumeroSerie.AutoSize = True
    Me.LabelSolretorGeral21NumeroSerie.Location = New Point(115, 230)
    Me.LabelSolretorGeral21NumeroSerie.Name = "LabelSolretorGeral21NumeroSerie"
    Me.LabelSolretorGeral21NumeroSerie.Size = New Size(83, 13)
    Me.LabelSolretorGeral21NumeroSerie.TabIndex = 0
    Me.LabelSolretorGeral21NumeroSerie.Text = "21-NumeroSerie"
    '
    'Label28
    '
    Me.Label28.AutoSize = True
    Me.Label28.ForeColor = SystemColors.ControlDark
    Me.Label28.Location = New Point(3, 230)
    Me.Label28.Name = "Label28"
    Me.Label28.Size = New Size(83, 13)
    Me.Label28.TabIndex = 0
    Me.Label28.Text = "21-NumeroSerie"
    '
    'LabelSolretorGeral20VarianteProduto
    '
    Me.LabelSolretorGeral20VarianteProduto.AutoSize = True
    Me.LabelSolretorGeral20VarianteProduto.Location = New Point(115, 217)
    Me.LabelSolretorGeral20VarianteProduto.Name = "LabelSolretorGeral20VarianteProduto"
    Me.LabelSolretorGeral20VarianteProduto.Size = New Size(98, 13)
    Me.LabelSolretorGeral20VarianteProduto.TabIndex = 0
    Me.LabelSolretorGeral20VarianteProduto.Text = "20-VarianteProduto"
    '
    'Label26
    '
    Me.Label26.AutoSize = True
    Me.Label26.ForeColor = SystemColors.ControlDark
    Me.Label26.Location = New Point(3, 217)
    Me.Label26.Name = "Label26"
    Me.Label26.Size = New Size(98, 13)
    Me.Label26.TabIndex = 0
    Me.Label26.Text = "20-VarianteProduto"
    '
    'LabelSolretorGeral37QtdUnidades
    '
    Me.LabelSolretorGeral37QtdUnidades.AutoSize = True
    Me.LabelSolretorGeral37QtdUnidades.Location = New Point(115, 347)
    Me.LabelSolretorGeral37QtdUnidades.Name = "LabelSolretorGeral37QtdUnidades"
    Me.LabelSolretorGeral37QtdUnidades.Size = New Size(84, 13)
    Me.LabelSolretorGeral37QtdUnidades.TabIndex = 0
    Me.LabelSolretorGeral37QtdUnidades.Text = "37-QtdUnidades"
    '
    'Label38
    '
    Me.Label38.AutoSize = True
    Me.Label38.ForeColor = SystemColors.ControlDark
    Me.Label38.Location = New Point(3, 347)
    Me.Label38.Name = "Label38"
    Me.Label38.Size = New Size(84, 13)
    Me.Label38.TabIndex = 0
    Me.Label38.Text = "37-QtdUnidades"
    '
    'LabelSolretorGeralNatureza
    '
    Me.LabelSolretorGeralNatureza.AutoSize = True
    Me.LabelSolretorGeralNatureza.Location = New Point(387, 351)
    Me.LabelSolretorGeralNatureza.Name = "LabelSolretorGeralNatureza"
    Me.LabelSolretorGeralNatureza.Size = New Size(50, 13)
    Me.LabelSolretorGeralNatureza.TabIndex = 0
    Me.LabelSolretorGeralNatureza.Text = "Natureza"
    '
    'LabelSolretorGeralEstadoSSCC
    '
    Me.LabelSolretorGeralEstadoSSCC.AutoSize = True
    Me.LabelSolretorGeralEstadoSSCC.Location = New Point(387, 338)
    Me.LabelSolretorGeralEstadoSSCC.Name = "LabelSolretorGeralEstadoSSCC"
    Me.LabelSolretorGeralEstadoSSCC.Size = New Size(68, 13)
    Me.LabelSolretorGeralEstadoSSCC.TabIndex = 0
    Me.LabelSolretorGeralEstadoSSCC.Text = "EstadoSSCC"
    '
    'LabelSolretorGeralTipoSSCC
    '
    Me.LabelSolretorGeralTipoSSCC.AutoSize = True
    Me.LabelSolretorGeralTipoSSCC.Location = New Point(387, 325)
    Me.LabelSolretorGeralTipoSSCC.Name = "LabelSolretorGeralTipoSSCC"
    Me.LabelSolretorGeralTipoSSCC.Size = New Size(56, 13)
    Me.LabelSolretorGeralTipoSSCC.TabIndex = 0
    Me.LabelSolretorGeralTipoSSCC.Text = "TipoSSCC"
    '
    'LabelSolretorGeralLinhaProducao
    '
    Me.LabelSolretorGeralLinhaProducao.AutoSize = True
    Me.LabelSolretorGeralLinhaProducao.Location = New Point(387, 312)
    Me.LabelSolretorGeralLinhaProducao.Name = "LabelSolretorGeralLinhaProducao"
    Me.LabelSolretorGeralLinhaProducao.Size = New Size(79, 13)
    Me.LabelSolretorGeralLinhaProducao.TabIndex = 0
    Me.LabelSolretorGeralLinhaProducao.Text = "LinhaProducao"
    '
    'LabelSolretorGeralContemLinhasSSCC
    '
    Me.LabelSolretorGeralContemLinhasSSCC.AutoSize = True
    Me.LabelSolretorGeralContemLinhasSSCC.Location = New Point(387, 299)
    Me.LabelSolretorGeralContemLinhasSSCC.Name = "LabelSolretorGeralContemLinhasSSCC"
    Me.LabelSolretorGeralContemLinhasSSCC.Size = New Size(102, 13)
    Me.LabelSolretorGeralContemLinhasSSCC.TabIndex = 0
    Me.LabelSolretorGeralContemLinhasSSCC.Text = "ContemLinhasSSCC"
    '
    'LabelSolretorGeralUser
    '
    Me.LabelSolretorGeralUser.AutoSize = True
    Me.LabelSolretorGeralUser.Location = New Point(387, 286)
    Me.LabelSolretorGeralUser.Name = "LabelSolretorGeralUser"
    Me.LabelSolretorGeralUser.Size = New Size(29, 13)
    Me.LabelSolretorGeralUser.TabIndex = 0
    Me.LabelSolretorGeralUser.Text = "User"
    '
    'LabelSolretorGeralDataRegisto
    '
    Me.LabelSolretorGeralDataRegisto.AutoSize = True
    Me.LabelSolretorGeralDataRegisto.Location = New Point(387, 273)
    Me.LabelSolretorGeralDataRegisto.Name = "LabelSolretorGeralDataRegisto"
    Me.LabelSolretorGeralDataRegisto.Size = New Size(66, 13)
    Me.LabelSolretorGeralDataRegisto.TabIndex = 0
    Me.LabelSolretorGeralDataRegisto.Text = "DataRegisto"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.ForeColor = SystemColors.ControlDark
    Me.Label4.Location = New Point(262, 351)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New Size(50, 13)
    Me.Label4.TabIndex = 0
    Me.Label4.Text = "Natureza"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.ForeColor = SystemColors.ControlDark
    Me.Label3.Location = New Point(262, 338)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New Size(68, 13)
    Me.Label3.TabIndex = 0
    Me.Label3.Text = "EstadoSSCC"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.ForeColor = SystemColors.ControlDark
    Me.Label2.Location = New Point(262, 325)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New Size(56, 13)
    Me.Label2.TabIndex = 0
    Me.Label2.Text = "TipoSSCC"
    '
    'Label57
    '
    Me.Label57.AutoSize = True
    Me.Label57.ForeColor = SystemColors.ControlDark
    Me.Label57.Location = New Point(262, 312)
    Me.Label57.Name = "Label57"
    Me.Label57.Size = New Size(79, 13)
    Me.Label57.TabIndex = 0
    Me.Label57.Text = "LinhaProducao"
    '
    'LabelSolretorGeralPeso
    '
    Me.LabelSolretorGeralPeso.AutoSize = True
    Me.LabelSolretorGeralPeso.Location = New Point(387, 260)
    Me.LabelSolretorGeralPeso.Name = "LabelSolretorGeralPeso"
    Me.LabelSolretorGeralPeso.Size = New Size(31, 13)
    Me.LabelSolretorGeralPeso.TabIndex = 0
    Me.LabelSolretorGeralPeso.Text = "Peso"
    '
    'Label56
    '
    Me.Label56.AutoSize = True
    Me.Label56.ForeColor = SystemColors.ControlDark
    Me.Label56.Location = New Point(262, 299)
    Me.Label56.Name = "Label56"
    Me.Label56.Size = New Size(102, 13)
    Me.Label56.TabIndex = 0
    Me.Label56.Text = "ContemLinhasSSCC"
    '
    'LabelSolretorGeralCodTipoMovimento
    '
    Me.LabelSolretorGeralCodTipoMovimento.AutoSize = True
    Me.LabelSolretorGeralCodTipoMovimento.Location = New Point(387, 247)
    Me.LabelSolretorGeralCodTipoMovimento.Name = "LabelSolretorGeralCodTipoMovimento"
    Me.LabelSolretorGeralCodTipoMovimento.Size = New Size(99, 13)
    Me.LabelSolretorGeralCodTipoMovimento.TabIndex = 0
    Me.LabelSolretorGeralCodTipoMovimento.Text = "CodTipoMovimento"
    '
    'Label55
    '
    Me.Label55.AutoSize = True
    Me.Label55.ForeColor = SystemColors.ControlDark
    Me.Label55.Location = New Point(262, 286)
    Me.Label55.Name = "Label55"
    Me.Label55.Size = New Size(29, 13)
    Me.Label55.TabIndex = 0
    Me.Label55.Text = "User"
    '
    'LabelSolretorGeralCodLocalArm
    '
    Me.LabelSolretorGeralCodLocalArm.AutoSize = True
    Me.LabelSolretorGeralCodLocalArm.Location = New Point(387, 234)
    Me.LabelSolretorGeralCodLocalArm.Name = "LabelSolretorGeralCodLocalArm"
    Me.LabelSolretorGeralCodLocalArm.Size = New Size(101, 13)
    Me.LabelSolretorGeralCodLocalArm.TabIndex = 0
    Me.LabelSolretorGeralCodLocalArm.Text = "CodLocalizacaoArm"
    '
    'Label54
    '
    Me.Label54.AutoSize = True
    Me.Label54.ForeColor = SystemColors.ControlDark
    Me.Label54.Location = New Point(261, 273)
    Me.Label54.Name = "Label54"
    Me.Label54.Size = New Size(66, 13)
    Me.Label54.TabIndex = 0
    Me.Label54.Text = "DataRegisto"
    '
    'LabelSolretorGeralQtdUnPorCaixa
    '
    Me.LabelSolretorGeralQtdUnPorCaixa.AutoSize = True
    Me.LabelSolretorGeralQtdUnPorCaixa.Location = New Point(387, 221)
    Me.LabelSolretorGeralQtdUnPorCaixa.Name = "LabelSolretorGeralQtdUnPorCaixa"
    Me.LabelSolretorGeralQtdUnPorCaixa.Size = New Size(80, 13)
    Me.LabelSolretorGeralQtdUnPorCaixa.TabIndex = 0
    Me.LabelSolretorGeralQtdUnPorCaixa.Text = "QtdUnPorCaixa"
    '
    'Label53
    '
    Me.Label53.AutoSize = True
    Me.Label53.ForeColor = SystemColors.ControlDark
    Me.Label53.Location = New Point(262, 260)
    Me.Label53.Name = "Label53"
    Me.Label53.Size = New Size(31, 13)
    Me.Label53.TabIndex = 0
    Me.Label53.Text = "Peso"
    '
    'LabelSolretorGeralQuantidadeEmUnidades
    '
    Me.LabelSolretorGeralQuantidadeEmUnidades.AutoSize = True
    Me.LabelSolretorGeralQuantidadeEmUnidades.Location = New Point(387, 208)
    Me.LabelSolretorGeralQuantidadeEmUnidades.Name = "LabelSolretorGeralQuantidadeEmUnidades"
    Me.LabelSolretorGeralQuantidadeEmUnidades.Size = New Size(122, 13)
    Me.LabelSolretorGeralQuantidadeEmUnidades.TabIndex = 0
    Me.LabelSolretorGeralQuantidadeEmUnidades.Text = "QuantidadeEmUnidades"
    '
    'Label52
    '
    Me.Label52.AutoSize = True
    Me.Label52.ForeColor = SystemColors.ControlDark
    Me.Label52.Location = New Point(262, 247)
    Me.Label52.Name = "Label52"
    Me.Label52.Size = New Size(99, 13)
    Me.Label52.TabIndex = 0
    Me.Label52.Text = "CodTipoMovimento"
    '
    'LabelSolretorGeralQuantidadeActual
    '
    Me.LabelSolretorGeralQuantidadeActual.AutoSize = True
    Me.LabelSolretorGeralQuantidadeActual.Location = New Point(387, 195)
    Me.LabelSolretorGeralQuantidadeActual.Name = "LabelSolretorGeralQuantidadeActual"
    Me.LabelSolretorGeralQuantidadeActual.Size = New Size(92, 13)
    Me.LabelSolretorGeralQuantidadeActual.TabIndex = 0
    Me.LabelSolretorGeralQuantidadeActual.Text = "QuantidadeActual"
    '
    'Label51
    '
    Me.Label51.AutoSize = True
    Me.Label51.ForeColor = SystemColors.ControlDark
    Me.Label51.Location = New Point(262, 234)
    Me.Label51.Name = "Label51"
    Me.Label51.Size = New Size(101, 13)
    Me.Label51.TabIndex = 0
    Me.Label51.Text = "CodLocalizacaoArm"
    '
    'LabelSolretorGeralQuantidadeReservada
    '
    Me.LabelSolretorGeralQuantidadeReservada.AutoSize = True
    Me.LabelSolretorGeralQuantidadeReservada.Location = New Point(387, 182)
    Me.LabelSolretorGeralQuantidadeReservada.Name = "LabelSolretorGeralQuantidadeReservada"
    Me.LabelSolretorGeralQuantidadeReservada.Size = New Size(114, 13)
    Me.LabelSolretorGeralQuantidadeReservada.TabIndex = 0
    Me.LabelSolretorGeralQuantidadeReservada.Text = "QuantidadeReservada"
    '
    'Label50
    '
    Me.Label50.AutoSize = True
    Me.Label50.ForeColor = SystemColors.ControlDark
    Me.Label50.Location = New Point(262, 221)
    Me.Label50.Name = "Label50"
    Me.Label50.Size = New Size(80, 13)
    Me.Label50.TabIndex = 0
    Me.Label50.Text = "QtdUnPorCaixa"
    '
    'LabelSolretorGeralQuantidadeInicial
    '
    Me.LabelSolretorGeralQuantidadeInicial.AutoSize = True
    Me.LabelSolretorGeralQuantidadeInicial.Location = New Point(387, 169)
    Me.LabelSolretorGeralQuantidadeInicial.Name = "LabelSolretorGeralQuantidadeInicial"
    Me.LabelSolretorGeralQuantidadeInicial.Size = New Size(89, 13)
    Me.LabelSolretorGeralQuantidadeInicial.TabIndex = 0
    Me.LabelSolretorGeralQuantidadeInicial.Text = "QuantidadeInicial"
    '
    'Label49
    '
    Me.Label49.AutoSize = True
    Me.Label49.ForeColor = SystemColors.ControlDark
    Me.Label49.Location = New Point(262, 208)
    Me.Label49.Name = "Label49"
    Me.Label49.Size = New Size(122, 13)
    Me.Label49.TabIndex = 0
    Me.Label49.Text = "QuantidadeEmUnidades"
    '
    'LabelSolretorGeralModulo
    '
    Me.LabelSolretorGeralModulo.AutoSize = True
    Me.LabelSolretorGeralModulo.Location = New Point(387, 156)
    Me.LabelSolretorGeralModulo.Name = "LabelSolretorGeralModulo"
    Me.LabelSolretorGeralModulo.Size = New Size(42, 13)
    Me.LabelSolretorGeralModulo.TabIndex = 0
    Me.LabelSolretorGeralModulo.Text = "Modulo"
    '
    'Label48
    '
    Me.Label48.AutoSize = True
    Me.Label48.ForeColor = SystemColors.ControlDark
    Me.Label48.Location = New Point(262, 195)
    Me.Label48.Name = "Label48"
    Me.Label48.Size = New Size(92, 13)
    Me.Label48.TabIndex = 0
    Me.Label48.Text = "QuantidadeActual"
    '
    'LabelSolretorGeral422PaisOrigem
    '
    Me.LabelSolretorGeral422PaisOrigem.AutoSize = True
    Me.LabelSolretorGeral422PaisOrigem.Location = New Point(387, 87)
    Me.LabelSolretorGeral422PaisOrigem.Name = "LabelSolretorGeral422PaisOrigem"
    Me.LabelSolretorGeral422PaisOrigem.Size = New Size(81, 13)
    Me.LabelSolretorGeral422PaisOrigem.TabIndex = 0
    Me.LabelSolretorGeral422PaisOrigem.Text = "422-PaisOrigem"
    '
    'Label47
    '
    Me.Label47.AutoSize = True
    Me.Label47.ForeColor = SystemColors.ControlDark
    Me.Label47.Location = New Point(262, 182)
    Me.Label47.Name = "Label47"
    Me.Label47.Size = New Size(114, 13)
    Me.Label47.TabIndex = 0
    Me.Label47.Text = "QuantidadeReservada"
    '
    'Label46
    '
    Me.Label46.AutoSize = True
    Me.Label46.ForeColor = SystemColors.ControlDark
    Me.Label46.Location = New Point(262, 169)
    Me.Label46.Name = "Label46"
    Me.Label46.Size = New Size(89, 13)
    Me.Label46.TabIndex = 0
    Me.Label46.Text = "QuantidadeInicial"
    '
    'Label45
    '
    Me.Label45.AutoSize = True
    Me.Label45.ForeColor = SystemColors.ControlDark
    Me.Label45.Location = New Point(262, 156)
    Me.Label45.Name = "Label45"
    Me.Label45.Size = New Size(42, 13)
    Me.Label45.TabIndex = 0
    Me.Label45.Text = "Modulo"
    '
    'LabelSolretorGeral403CodRota
    '
    Me.LabelSolretorGeral403CodRota.AutoSize = True
    Me.LabelSolretorGeral403CodRota.Location = New Point(387, 74)
    Me.LabelSolretorGeral403CodRota.Name = "LabelSolretorGeral403CodRota"
    Me.LabelSolretorGeral403CodRota.Size = New Size(70, 13)
    Me.LabelSolretorGeral403CodRota.TabIndex = 0
    Me.LabelSolretorGeral403CodRota.Text = "403-CodRota"
    '
    'Label44
    '
    Me.Label44.AutoSize = True
    Me.Label44.ForeColor = SystemColors.ControlDark
    Me.Label44.Location = New Point(262, 87)
    Me.Label44.Name = "Label44"
    Me.Label44.Size = New Size(81, 13)
    Me.Label44.TabIndex = 0
    Me.Label44.Text = "422-PaisOrigem"
    '
    'LabelSolretorGeral402NumEncomenda
    '
    Me.LabelSolretorGeral402NumEncomenda.AutoSize = True
    Me.LabelSolretorGeral402NumEncomenda.Location = New Point(387, 61)
    Me.LabelSolretorGeral402NumEncomenda.Name = "LabelSolretorGeral402NumEncomenda"
    Me.LabelSolretorGeral402NumEncomenda.Size = New Size(107, 13)
    Me.LabelSolretorGeral402NumEncomenda.TabIndex = 0
    Me.LabelSolretorGeral402NumEncomenda.Text = "402-NumEncomenda"
    '
    'Label43
    '
    Me.Label43.AutoSize = True
    Me.Label43.ForeColor = SystemColors.ControlDark
    Me.Label43.Location = New Point(262, 74)
    Me.Label43.Name = "Label43"
    Me.Label43.Size = New Size(70, 13)
    Me.Label43.TabIndex = 0
    Me.Label43.Text = "403-CodRota"
    '
    'LabelSolretorGeral401NumConsignacao
    '
    Me.LabelSolretorGeral401NumConsignacao.AutoSize = True
    Me.LabelSolretorGeral401NumConsignacao.Location = New Point(387, 48)
    Me.LabelSolretorGeral401NumConsignacao.Name = "LabelSolretorGeral401NumConsignacao"
    Me.LabelSolretorGeral401NumConsignacao.Size = New Size(112, 13)
    Me.LabelSolretorGeral401NumConsignacao.TabIndex = 0
    Me.LabelSolretorGeral401NumConsignacao.Text = "401-NumConsignacao"
    '
    'Label42
    '
    Me.Label42.AutoSize = True
    Me.Label42.ForeColor = SystemColors.ControlDark
    Me.Label42.Location = New Point(262, 61)
    Me.Label42.Name = "Label42"
    Me.Label42.Size = New Size(107, 13)
    Me.Label42.TabIndex = 0
    Me.Label42.Text = "402-NumEncomenda"
    '
    'LabelSolretorGeral400NumRequesicao
    '
    Me.LabelSolretorGeral400NumRequesicao.AutoSize = True
    Me.LabelSolretorGeral400NumRequesicao.Location = New Point(387, 35)
    Me.LabelSolretorGeral400NumRequesicao.Name = "LabelSolretorGeral400NumRequesicao"
    Me.LabelSolretorGeral400NumRequesicao.Size = New Size(107, 13)
    Me.LabelSolretorGeral400NumRequesicao.TabIndex = 0
    Me.LabelSolretorGeral400NumRequesicao.Text = "400-NumRequesicao"
    '
    'Label41
    '
    Me.Label41.AutoSize = True
    Me.Label41.ForeColor = SystemColors.ControlDark
    Me.Label41.Location = New Point(262, 48)
    Me.Label41.Name = "Label41"
    Me.Label41.Size = New Size(112, 13)
    Me.Label41.TabIndex = 0
    Me.Label41.Text = "401-NumConsignacao"
    '
    'LabelSolretorGeral41
    '
    Me.LabelSolretorGeral41.AutoSize = True
    Me.LabelSolretorGeral41.Location = New Point(115, 360)
    Me.LabelSolretorGeral41.Name = "LabelSolretorGeral41"
    Me.LabelSolretorGeral41.Size = New Size(22, 13)
    Me.LabelSolretorGeral41.TabIndex = 0
    Me.LabelSolretorGeral41.Text = "41-"
    '
    'Label40
    '
    Me.Label40.AutoSize = True
    Me.Label40.ForeColor = SystemColors.ControlDark
    Me.Label40.Location = New Point(262, 35)
    Me.Label40.Name = "Label40"
    Me.Label40.Size = New Size(107, 13)
    Me.Label40.TabIndex = 0
    Me.Label40.Text = "400-NumRequesicao"
    '
    'Label39
    '
    Me.Label39.AutoSize = True
    Me.Label39.ForeColor = SystemColors.ControlDark
    Me.Label39.Location = New Point(3, 360)
    Me.Label39.Name = "Label39"
    Me.Label39.Size = New Size(22, 13)
    Me.Label39.TabIndex = 0
    Me.Label39.Text = "41-"
    '
    'LabelSolretorGeral36
    '
    Me.LabelSolretorGeral36.AutoSize = True
    Me.LabelSolretorGeral36.Location = New Point(115, 334)
    Me.LabelSolretorGeral36.Name = "LabelSolretorGeral36"
    Me.LabelSolretorGeral36.Size = New Size(22, 13)
    Me.LabelSolretorGeral36.TabIndex = 0
    Me.LabelSolretorGeral36.Text = "36-"
    '
    'Label37
    '
    Me.Label37.AutoSize = True
    Me.Label37.ForeColor = SystemColors.ControlDark
    Me.Label37.Location = New Point(3, 334)
    Me.Label37.Name = "Label37"
    Me.Label37.Size = New Size(22, 13)
    Me.Label37.TabIndex = 0
    Me.Label37.Text = "36-"
    '
    'LabelSolretorGeral35
    '
    Me.LabelSolretorGeral35.AutoSize = True
    Me.LabelSolretorGeral35.Location = New Point(115, 321)
    Me.LabelSolretorGeral35.Name = "LabelSolretorGeral35"
    Me.LabelSolretorGeral35.Size = New Size(22, 13)
    Me.LabelSolretorGeral35.TabIndex = 0
    Me.LabelSolretorGeral35.Text = "35-"
    '
    'Label36
    '
    Me.Label36.AutoSize = True
    Me.Label36.ForeColor = SystemColors.ControlDark
    Me.Label36.Location = New Point(3, 321)
    Me.Label36.Name = "Label36"
    Me.Label36.Size = New Size(22, 13)
    Me.Label36.TabIndex = 0
    Me.Label36.Text = "35-"
    '
    'LabelSolretorGeral34
    '
    Me.LabelSolretorGeral34.AutoSize = True
    Me.LabelSolretorGeral34.Location = New Point(115, 308)
    Me.LabelSolretorGeral34.Name = "LabelSolretorGeral34"
    Me.LabelSolretorGeral34.Size = New Size(22, 13)
    Me.LabelSolretorGeral34.TabIndex = 0
    Me.LabelSolretorGeral34.Text = "34-"
    '
    'Label35
    '
    Me.Label35.AutoSize = True
    Me.Label35.ForeColor = SystemColors.ControlDark
    Me.Label35.Location = New Point(3, 308)
    Me.Label35.Name = "Label35"
    Me.Label35.Size = New Size(22, 13)
    Me.Label35.TabIndex = 0
    Me.Label35.Text = "34-"
    '
    'LabelSolretorGeral33
    '
    Me.LabelSolretorGeral33.AutoSize = True
    Me.LabelSolretorGeral33.Location = New Point(115, 295)
    Me.LabelSolretorGeral33.Name = "LabelSolretorGeral33"
    Me.LabelSolretorGeral33.Size = New Size(22, 13)
    Me.LabelSolretorGeral33.TabIndex = 0
    Me.LabelSolretorGeral33.Text = "33-"
    '
    'Label34
    '
    Me.Label34.AutoSize = True
    Me.Label34.ForeColor = SystemColors.ControlDark
    Me.Label34.Location = New Point(3, 295)
    Me.Label34.Name = "Label34"
    Me.Label34.Size = New Size(22, 13)
    Me.Label34.TabIndex = 0
    Me.Label34.Text = "33-"
    '
    'LabelSolretorGeral32
    '
    Me.LabelSolretorGeral32.AutoSize = True
    Me.LabelSolretorGeral32.Location = New Point(115, 282)
    Me.LabelSolretorGeral32.Name = "LabelSolretorGeral32"
    Me.LabelSolretorGeral32.Size = New Size(22, 13)
    Me.LabelSolretorGeral32.TabIndex = 0
    Me.LabelSolretorGeral32.Text = "32-"
    '
    'Label33
    '
    Me.Label33.AutoSize = True
    Me.Label33.ForeColor = SystemColors.ControlDark
    Me.Label33.Location = New Point(3, 282)
    Me.Label33.Name = "Label33"
    Me.Label33.Size = New Size(22, 13)
    Me.Label33.TabIndex = 0
    Me.Label33.Text = "32-"
    '
    'LabelSolretorGeral31
    '
    Me.LabelSolretorGeral31.AutoSize = True
    Me.LabelSolretorGeral31.Location = New Point(115, 269)
    Me.LabelSolretorGeral31.Name = "LabelSolretorGeral31"
    Me.LabelSolretorGeral31.Size = New Size(22, 13)
    Me.LabelSolretorGeral31.TabIndex = 0
    Me.LabelSolretorGeral31.Text = "31-"
    '
    'Label32
    '
    Me.Label32.AutoSize = True
    Me.Label32.ForeColor = SystemColors.ControlDark
    Me.Label32.Location = New Point(3, 269)
    Me.Label32.Name = "Label32"
    Me.Label32.Size = New Size(22, 13)
    Me.Label32.TabIndex = 0
    Me.Label32.Text = "31-"
    '
    'LabelSolretorGeral19
    '
    Me.LabelSolretorGeral19.AutoSize = True
    Me.LabelSolretorGeral19.Location = New Point(115, 204)
    Me.LabelSolretorGeral19.Name = "LabelSolretorGeral19"
    Me.LabelSolretorGeral19.Size = New Size(22, 13)
    Me.LabelSolretorGeral19.TabIndex = 0
    Me.LabelSolretorGeral19.Text = "19-"
    '
    'Label25
    '
    Me.Label25.AutoSize = True
    Me.Label25.ForeColor = SystemColors.ControlDark
    Me.Label25.Location = New Point(3, 204)
    Me.Label25.Name = "Label25"
    Me.Label25.Size = New Size(22, 13)
    Me.Label25.TabIndex = 0
    Me.Label25.Text = "19-"
    '
    'LabelSolretorGeral18
    '
    Me.LabelSolretorGeral18.AutoSize = True
    Me.LabelSolretorGeral18.Location = New Point(115, 191)
    Me.LabelSolretorGeral18.Name = "LabelSolretorGeral18"
    Me.LabelSolretorGeral18.Size = New Size(22, 13)
    Me.LabelSolretorGeral18.TabIndex = 0
    Me.LabelSolretorGeral18.Text = "18-"
    '
    'Label24
    '
    Me.Label24.AutoSize = True
    Me.Label24.ForeColor = SystemColors.ControlDark
    Me.Label24.Location = New Point(3, 191)
    Me.Label24.Name = "Label24"
    Me.Label24.Size = New Size(22, 13)
    Me.Label24.TabIndex = 0
    Me.Label24.Text = "18-"
    '
    'LabelSolretorGeral16
    '
    Me.LabelSolretorGeral16.AutoSize = True
    Me.LabelSolretorGeral16.Location = New Point(115, 165)
    Me.LabelSolretorGeral16.Name = "LabelSolretorGeral16"
    Me.LabelSolretorGeral16.Size = New Size(22, 13)
    Me.LabelSolretorGeral16.TabIndex = 0
    Me.LabelSolretorGeral16.Text = "16-"
    '
    'Label27
    '
    Me.Label27.AutoSize = True
    Me.Label27.ForeColor = SystemColors.ControlDark
    Me.Label27.Location = New Point(3, 165)
    Me.Label27.Name = "Label27"
    Me.Label27.Size = New Size(22, 13)
    Me.Label27.TabIndex = 0
    Me.Label27.Text = "16-"
    '
    'LabelSolretorGeral14
    '
    Me.LabelSolretorGeral14.AutoSize = True
    Me.LabelSolretorGeral14.Location = New Point(115, 139)
    Me.LabelSolretorGeral14.Name = "LabelSolretorGeral14"
    Me.LabelSolretorGeral14.Size = New Size(22, 13)
    Me.LabelSolretorGeral14.TabIndex = 0
    Me.LabelSolretorGeral14.Text = "14-"
    '
    'Label22
    '
    Me.Label22.AutoSize = True
    Me.Label22.ForeColor = SystemColors.ControlDark
    Me.Label22.Location = New Point(3, 139)
    Me.Label22.Name = "Label22"
    Me.Label22.Size = New Size(22, 13)
    Me.Label22.TabIndex = 0
    Me.Label22.Text = "14-"
    '
    'Label21
    '
    Me.Label21.AutoSize = True
    Me.Label21.ForeColor = SystemColors.ControlDark
    Me.Label21.Location = New Point(3, 126)
    Me.Label21.Name = "Label21"
    Me.Label21.Size = New Size(100, 13)
    Me.Label21.TabIndex = 0
    Me.Label21.Text = "13-DataEmbalagem"
    '
    'LabelSolretorGeral13DataEmbalagem
    '
    Me.LabelSolretorGeral13DataEmbalagem.AutoSize = True
    Me.LabelSolretorGeral13DataEmbalagem.Location = New Point(115, 126)
    Me.LabelSolretorGeral13DataEmbalagem.Name = "LabelSolretorGeral13DataEmbalagem"
    Me.LabelSolretorGeral13DataEmbalagem.Size = New Size(85, 13)
    Me.LabelSolretorGeral13DataEmbalagem.TabIndex = 0
    Me.LabelSolretorGeral13DataEmbalagem.Text = "DataEmbalagem"
    '
    'LabelSolretorGeral11DataProducao
    '
    Me.LabelSolretorGeral11DataProducao.AutoSize = True
    Me.LabelSolretorGeral11DataProducao.Location = New Point(115, 113)
    Me.LabelSolretorGeral11DataProducao.Name = "LabelSolretorGeral11DataProducao"
    Me.LabelSolretorGeral11DataProducao.Size = New Size(76, 13)
    Me.LabelSolretorGeral11DataProducao.TabIndex = 0
    Me.LabelSolretorGeral11DataProducao.Text = "DataProdução"
    '
    'LabelSolretorGeral10Lote
    '
    Me.LabelSolretorGeral10Lote.AutoSize = True
    Me.LabelSolretorGeral10Lote.Location = New Point(115, 100)
    Me.LabelSolretorGeral10Lote.Name = "LabelSolretorGeral10Lote"
    Me.LabelSolretorGeral10Lote.Size = New Size(28, 13)
    Me.LabelSolretorGeral10Lote.TabIndex = 0
    Me.LabelSolretorGeral10Lote.Text = "Lote"
    '
    'LabelSolretorGeral02EAN
    '
    Me.LabelSolretorGeral02EAN.AutoSize = True
    Me.LabelSolretorGeral02EAN.Location = New Point(115, 61)
    Me.LabelSolretorGeral02EAN.Name = "LabelSolretorGeral02EAN"
    Me.LabelSolretorGeral02EAN.Size = New Size(29, 13)
    Me.LabelSolretorGeral02EAN.TabIndex = 0
    Me.LabelSolretorGeral02EAN.Text = "EAN"
    '
    'LabelSolretorGeral01GTIN
    '
    Me.LabelSolretorGeral01GTIN.AutoSize = True
    Me.LabelSolretorGeral01GTIN.Location = New Point(115, 48)
    Me.LabelSolretorGeral01GTIN.Name = "LabelSolretorGeral01GTIN"
    Me.LabelSolretorGeral01GTIN.Size = New Size(33, 13)
    Me.LabelSolretorGeral01GTIN.TabIndex = 0
    Me.LabelSolretorGeral01GTIN.Text = "GTIN"
    '
    'LabelSolretorGeral00SSCC
    '
    Me.LabelSolretorGeral00SSCC.AutoSize = True
    Me.LabelSolretorGeral00SSCC.Location = New Point(115, 35)
    Me.LabelSolretorGeral00SSCC.Name = "LabelSolretorGeral00SSCC"
    Me.LabelSolretorGeral00SSCC.Size = New Size(35, 13)
    Me.LabelSolretorGeral00SSCC.TabIndex = 0
    Me.LabelSolretorGeral00SSCC.Text = "SSCC"
    '
    'Label11
    '
    Me.Label11.AutoSize = True
    Me.Label11.ForeColor = SystemColors.ControlDark
    Me.Label11.Location = New Point(262, 142)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New Size(43, 13)
    Me.Label11.TabIndex = 0
    Me.Label11.Text = "ArtigoId"
    '
    'LabelSolretorGeralArtigoId
    '
    Me.LabelSolretorGeralArtigoId.AutoSize = True
    Me.LabelSolretorGeralArtigoId.Location = New Point(387, 139)
    Me.LabelSolretorGeralArtigoId.Name = "LabelSolretorGeralArtigoId"
    Me.LabelSolretorGeralArtigoId.Size = New Size(43, 13)
    Me.LabelSolretorGeralArtigoId.TabIndex = 0
    Me.LabelSolretorGeralArtigoId.Text = "ArtigoId"
    '
    'Label10
    '
    Me.Label10.AutoSize = True
    Me.Label10.ForeColor = SystemColors.ControlDark
    Me.Label10.Location = New Point(262, 129)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New Size(55, 13)
    Me.Label10.TabIndex = 0
    Me.Label10.Text = "Descrição"
    '
    'LabelSolretorGeralDescrição
    '
    Me.LabelSolretorGeralDescrição.AutoSize = True
    Me.LabelSolretorGeralDescrição.Location = New Point(387, 126)
    Me.LabelSolretorGeralDescrição.Name = "LabelSolretorGeralDescrição"
    Me.LabelSolretorGeralDescrição.Size = New Size(55, 13)
    Me.LabelSolretorGeralDescrição.TabIndex = 0
    Me.LabelSolretorGeralDescrição.Text = "Descrição"
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.ForeColor = SystemColors.ControlDark
    Me.Label7.Location = New Point(262, 116)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New Size(67, 13)
    Me.Label7.TabIndex = 0
    Me.Label7.Text = "CodigoArtigo"
    '
    'LabelSolretorGeralCodigoArtigo
    '
    Me.LabelSolretorGeralCodigoArtigo.AutoSize = True
    Me.LabelSolretorGeralCodigoArtigo.Location = New Point(387, 113)
    Me.LabelSolretorGeralCodigoArtigo.Name = "LabelSolretorGeralCodigoArtigo"
    Me.LabelSolretorGeralCodigoArtigo.Size = New Size(67, 13)
    Me.LabelSolretorGeralCodigoArtigo.TabIndex = 0
    Me.LabelSolretorGeralCodigoArtigo.Text = "CodigoArtigo"
    '
    'TextBoQtdEtiq
    '
    Me.TextBoQtdEtiq.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.TextBoQtdEtiq.Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.TextBoQtdEtiq.Location = New Point(526, 41)
    Me.TextBoQtdEtiq.Name = "TextBoQtdEtiq"
    Me.TextBoQtdEtiq.Size = New Size(40, 22)
    Me.TextBoQtdEtiq.TabIndex = 12
    Me.TextBoQtdEtiq.Text = "1"
    Me.TextBoQtdEtiq.TextAlign = HorizontalAlignment.Center
    '
    'Panel2
    '
    Me.Panel2.Controls.Add(Me.GroupBox4)
    Me.Panel2.Controls.Add(Me.GroupBox3)
    Me.Panel2.Controls.Add(Me.GroupBox2)
    Me.Panel2.Location = New Point(0, 451)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New Size(83, 50)
    Me.Panel2.TabIndex = 9
    Me.Panel2.Visible = False
    '
    'GroupBox4
    '
    Me.GroupBox4.Controls.Add(Me.LabelSolretorSSCC)
    Me.GroupBox4.Controls.Add(Me.LabelSolretorArtigoId)
    Me.GroupBox4.Controls.Add(Me.LabelSolretorNat)
    Me.GroupBox4.Location = New Point(204, 3)
    Me.GroupBox4.Name = "GroupBox4"
    Me.GroupBox4.Size = New Size(199, 182)
    Me.GroupBox4.TabIndex = 3
    Me.GroupBox4.TabStop = False
    Me.GroupBox4.Text = "Dados Ocultos SSCC"
    '
    'LabelSolretorSSCC
    '
    Me.LabelSolretorSSCC.Location = New Point(6, 15)
    Me.LabelSolretorSSCC.Name = "LabelSolretorSSCC"
    Me.LabelSolretorSSCC.Size = New Size(149, 13)
    Me.LabelSolretorSSCC.TabIndex = 1
    Me.LabelSolretorSSCC.Tag = "1"
    Me.LabelSolretorSSCC.Text = "0"
    Me.LabelSolretorSSCC.TextAlign = ContentAlignment.MiddleLeft
    '
    'LabelSolretorArtigoId
    '
    Me.LabelSolretorArtigoId.Location = New Point(6, 48)
    Me.LabelSolretorArtigoId.Name = "LabelSolretorArtigoId"
    Me.LabelSolretorArtigoId.Size = New Size(40, 13)
    Me.LabelSolretorArtigoId.TabIndex = 1
    Me.LabelSolretorArtigoId.Text = "1"
    Me.LabelSolretorArtigoId.TextAlign = ContentAlignment.MiddleLeft
    '
    'LabelSolretorNat
    '
    Me.LabelSolretorNat.Location = New Point(6, 32)
    Me.LabelSolretorNat.Name = "LabelSolretorNat"
    Me.LabelSolretorNat.Size = New Size(40, 13)
    Me.LabelSolretorNat.TabIndex = 1
    Me.LabelSolretorNat.Text = "Natureza"
    Me.LabelSolretorNat.TextAlign = ContentAlignment.MiddleLeft
    '
    'GroupBox3
    '
    Me.GroupBox3.Controls.Add(Me.LabelSolretorDesc1)
    Me.GroupBox3.Controls.Add(Me.LabelSolretorDesc2)
    Me.GroupBox3.Controls.Add(Me.LabelSolretorArmazemEntrada)
    Me.GroupBox3.Controls.Add(Me.LabelSolretorGTIN)
    Me.GroupBox3.Controls.Add(Me.LabelSolretorDesc3)
    Me.GroupBox3.Controls.Add(Me.LabelSolretorCodTaxaIva)
    Me.GroupBox3.Controls.Add(Me.LabelSolretorTaxaIva)
    Me.GroupBox3.Controls.Add(Me.LabelSolretorIdLinEnc)
    Me.GroupBox3.Controls.Add(Me.LabelSolretorPreçoUn)
    Me.GroupBox3.Location = New Point(4, 82)
    Me.GroupBox3.Name = "GroupBox3"
    Me.GroupBox3.Size = New Size(199, 103)
    Me.GroupBox3.TabIndex = 3
    Me.GroupBox3.TabStop = False
    Me.GroupBox3.Text = "Dados Ocultos Lin"
    '
    'LabelSolretorDesc1
    '
    Me.LabelSolretorDesc1.Location = New Point(8, 37)
    Me.LabelSolretorDesc1.Name = "LabelSolretorDesc1"
    Me.LabelSolretorDesc1.Size = New Size(40, 13)
    Me.LabelSolretorDesc1.TabIndex = 1
    Me.LabelSolretorDesc1.Text = "0"
    Me.LabelSolretorDesc1.TextAlign = ContentAlignment.MiddleLeft
    '
    'LabelSolretorDesc2
    '
    Me.LabelSolretorDesc2.Location = New Point(8, 50)
    Me.LabelSolretorDesc2.Name = "LabelSolretorDesc2"
    Me.LabelSolretorDesc2.Size = New Size(42, 13)
    Me.LabelSolretorDesc2.TabIndex = 1
    Me.LabelSolretorDesc2.Text = "0"
    Me.LabelSolretorDesc2.TextAlign = ContentAlignment.MiddleLeft
    '
    'LabelSolretorArmazemEntrada
    '
    Me.LabelSolretorArmazemEntrada.AutoSize = True
    Me.LabelSolretorArmazemEntrada.Location = New Point(70, 22)
    Me.LabelSolretorArmazemEntrada.Name = "LabelSolretorArmazemEntrada"
    Me.LabelSolretorArmazemEntrada.Size = New Size(13, 13)
    Me.LabelSolretorArmazemEntrada.TabIndex = 0
    Me.LabelSolretorArmazemEntrada.Text = "1"
    '
    'LabelSolretorGTIN
    '
    Me.LabelSolretorGTIN.Location = New Point(8, 76)
    Me.LabelSolretorGTIN.Name = "LabelSolretorGTIN"
    Me.LabelSolretorGTIN.Size = New Size(40, 13)
    Me.LabelSolretorGTIN.TabIndex = 1
    Me.LabelSolretorGTIN.Text = "0"
    Me.LabelSolretorGTIN.TextAlign = ContentAlignment.MiddleLeft
    '
    'LabelSolretorDesc3
    '
    Me.LabelSolretorDesc3.Location = New Point(8, 63)
    Me.LabelSolretorDesc3.Name = "LabelSolretorDesc3"
    Me.LabelSolretorDesc3.Size = New Size(39, 13)
    Me.LabelSolretorDesc3.TabIndex = 1
    Me.LabelSolretorDesc3.Text = "0"
    Me.LabelSolretorDesc3.TextAlign = ContentAlignment.MiddleLeft
    '
    'LabelSolretorCodTaxaIva
    '
    Me.LabelSolretorCodTaxaIva.Location = New Point(70, 76)
    Me.LabelSolretorCodTaxaIva.Name = "LabelSolretorCodTaxaIva"
    Me.LabelSolretorCodTaxaIva.Size = New Size(58, 13)
    Me.LabelSolretorCodTaxaIva.TabIndex = 1
    Me.LabelSolretorCodTaxaIva.Text = "0"
    Me.LabelSolretorCodTaxaIva.TextAlign = ContentAlignment.MiddleLeft
    '
    'LabelSolretorTaxaIva
    '
    Me.LabelSolretorTaxaIva.Location = New Point(70, 50)
    Me.LabelSolretorTaxaIva.Name = "LabelSolretorTaxaIva"
    Me.LabelSolretorTaxaIva.Size = New Size(34, 13)
    Me.LabelSolretorTaxaIva.TabIndex = 1
    Me.LabelSolretorTaxaIva.Text = "0"
    Me.LabelSolretorTaxaIva.TextAlign = ContentAlignment.MiddleLeft
    '
    'LabelSolretorIdLinEnc
    '
    Me.LabelSolretorIdLinEnc.Location = New Point(73, 63)
    Me.LabelSolretorIdLinEnc.Name = "LabelSolretorIdLinEnc"
    Me.LabelSolretorIdLinEnc.Size = New Size(46, 13)
    Me.LabelSolretorIdLinEnc.TabIndex = 1
    Me.LabelSolretorIdLinEnc.Text = "0"
    Me.LabelSolretorIdLinEnc.TextAlign = ContentAlignment.MiddleLeft
    '
    'LabelSolretorPreçoUn
    '
    Me.LabelSolretorPreçoUn.Location = New Point(8, 22)
    Me.LabelSolretorPreçoUn.Name = "LabelSolretorPreçoUn"
    Me.LabelSolretorPreçoUn.Size = New Size(43, 13)
    Me.LabelSolretorPreçoUn.TabIndex = 1
    Me.LabelSolretorPreçoUn.Text = "Preço Unit"
    Me.LabelSolretorPreçoUn.TextAlign = ContentAlignment.MiddleLeft
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.LabelSolretorIdDepartamento)
    Me.GroupBox2.Controls.Add(Me.LabelSolretorIdTipoDocumento)
    Me.GroupBox2.Controls.Add(Me.LabelSolretorDescCab)
    Me.GroupBox2.Controls.Add(Me.LabelSolretorCondPag)
    Me.GroupBox2.Controls.Add(Me.LabelSolretorIdCab)
    Me.GroupBox2.Location = New Point(3, 3)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New Size(199, 75)
    Me.GroupBox2.TabIndex = 3
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "Dados Ocultos Cab"
    '
    'LabelSolretorIdDepartamento
    '
    Me.LabelSolretorIdDepartamento.AutoSize = True
    Me.LabelSolretorIdDepartamento.Location = New Point(6, 50)
    Me.LabelSolretorIdDepartamento.Name = "LabelSolretorIdDepartamento"
    Me.LabelSolretorIdDepartamento.Size = New Size(13, 13)
    Me.LabelSolretorIdDepartamento.TabIndex = 1
    Me.LabelSolretorIdDepartamento.Text = "0"
    '
    'LabelSolretorIdTipoDocumento
    '
    Me.LabelSolretorIdTipoDocumento.AutoSize = True
    Me.LabelSolretorIdTipoDocumento.Location = New Point(6, 35)
    Me.LabelSolretorIdTipoDocumento.Name = "LabelSolretorIdTipoDocumento"
    Me.LabelSolretorIdTipoDocumento.Size = New Size(13, 13)
    Me.LabelSolretorIdTipoDocumento.TabIndex = 1
    Me.LabelSolretorIdTipoDocumento.Text = "1"
    '
    'LabelSolretorDescCab
    '
    Me.LabelSolretorDescCab.AutoSize = True
    Me.LabelSolretorDescCab.Location = New Point(67, 37)
    Me.LabelSolretorDescCab.Name = "LabelSolretorDescCab"
    Me.LabelSolretorDescCab.Size = New Size(13, 13)
    Me.LabelSolretorDescCab.TabIndex = 0
    Me.LabelSolretorDescCab.Text = "0"
    '
    'LabelSolretorCondPag
    '
    Me.LabelSolretorCondPag.AutoSize = True
    Me.LabelSolretorCondPag.Location = New Point(67, 18)
    Me.LabelSolretorCondPag.Name = "LabelSolretorCondPag"
    Me.LabelSolretorCondPag.Size = New Size(13, 13)
    Me.LabelSolretorCondPag.TabIndex = 0
    Me.LabelSolretorCondPag.Text = "0"
    '
    'LabelSolretorIdCab
    '
    Me.LabelSolretorIdCab.AutoSize = True
    Me.LabelSolretorIdCab.Location = New Point(6, 18)
    Me.LabelSolretorIdCab.Name = "LabelSolretorIdCab"
    Me.LabelSolretorIdCab.Size = New Size(13, 13)
    Me.LabelSolretorIdCab.TabIndex = 0
    Me.LabelSolretorIdCab.Text = "0"
    '
    'ComboBoxLocalizacao
    '
    Me.ComboBoxLocalizacao.Anchor = CType(((AnchorStyles.Top Or AnchorStyles.Left) _
            Or AnchorStyles.Right), AnchorStyles)
    Me.ComboBoxLocalizacao.DropDownStyle = ComboBoxStyle.DropDownList
    Me.ComboBoxLocalizacao.FormattingEnabled = True
    Me.ComboBoxLocalizacao.Location = New Point(306, 69)
    Me.ComboBoxLocalizacao.Name = "ComboBoxLocalizacao"
    Me.ComboBoxLocalizacao.Size = New Size(413, 21)
    Me.ComboBoxLocalizacao.TabIndex = 10
    '
    'ButtonSolretorImprimir
    '
    Me.ButtonSolretorImprimir.BackgroundImage = Global.RENLENO.My.Resources.Resources.Properties
    Me.ButtonSolretorImprimir.BackgroundImageLayout = ImageLayout.Center
    Me.ButtonSolretorImprimir.Location = New Point(663, 11)
    Me.ButtonSolretorImprimir.Name = "ButtonSolretorImprimir"
    Me.ButtonSolretorImprimir.Size = New Size(57, 13)
    Me.ButtonSolretorImprimir.TabIndex = 3
    Me.ButtonSolretorImprimir.UseVisualStyleBackColor = True
    Me.ButtonSolretorImprimir.Visible = False
    '
    'GroupBox1
    '
    Me.GroupBox1.Anchor = CType(((AnchorStyles.Top Or AnchorStyles.Bottom) _
            Or AnchorStyles.Right), AnchorStyles)
    Me.GroupBox1.Controls.Add(Me.FlowLayoutPanelSolretorSSCCRecepcionados)
    Me.GroupBox1.Location = New Point(553, 103)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New Size(170, 365)
    Me.GroupBox1.TabIndex = 8
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "SSCC Recepcionados"
    '
    'FlowLayoutPanelSolretorSSCCRecepcionados
    '
    Me.FlowLayoutPanelSolretorSSCCRecepcionados.AutoScroll = True
    Me.FlowLayoutPanelSolretorSSCCRecepcionados.BackColor = Color.WhiteSmoke
    Me.FlowLayoutPanelSolretorSSCCRecepcionados.BorderStyle = BorderStyle.Fixed3D
    Me.FlowLayoutPanelSolretorSSCCRecepcionados.Cursor = Cursors.Hand
    Me.FlowLayoutPanelSolretorSSCCRecepcionados.Dock = DockStyle.Fill
    Me.FlowLayoutPanelSolretorSSCCRecepcionados.Location = New Point(3, 16)
    Me.FlowLayoutPanelSolretorSSCCRecepcionados.Name = "FlowLayoutPanelSolretorSSCCRecepcionados"
    Me.FlowLayoutPanelSolretorSSCCRecepcionados.Size = New Size(164, 346)
    Me.FlowLayoutPanelSolretorSSCCRecepcionados.TabIndex = 0
    '
    'TextBoxSolretorArmazemDestino
    '
    Me.TextBoxSolretorArmazemDestino.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.TextBoxSolretorArmazemDestino.Enabled = False
    Me.TextBoxSolretorArmazemDestino.Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.TextBoxSolretorArmazemDestino.Location = New Point(572, 41)
    Me.TextBoxSolretorArmazemDestino.Name = "TextBoxSolretorArmazemDestino"
    Me.TextBoxSolretorArmazemDestino.Size = New Size(147, 22)
    Me.TextBoxSolretorArmazemDestino.TabIndex = 2
    '
    'TextBoxGrau
    '
    Me.TextBoxGrau.Enabled = False
    Me.TextBoxGrau.Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.TextBoxGrau.Location = New Point(134, 68)
    Me.TextBoxGrau.Name = "TextBoxGrau"
    Me.TextBoxGrau.Size = New Size(122, 22)
    Me.TextBoxGrau.TabIndex = 2
    Me.TextBoxGrau.Visible = False
    '
    'TextBoxSolretorQtdSSCC
    '
    Me.TextBoxSolretorQtdSSCC.Enabled = False
    Me.TextBoxSolretorQtdSSCC.Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.TextBoxSolretorQtdSSCC.Location = New Point(391, 41)
    Me.TextBoxSolretorQtdSSCC.Name = "TextBoxSolretorQtdSSCC"
    Me.TextBoxSolretorQtdSSCC.Size = New Size(126, 22)
    Me.TextBoxSolretorQtdSSCC.TabIndex = 2
    '
    'TextBoxSolretorLoteFor
    '
    Me.TextBoxSolretorLoteFor.Enabled = False
    Me.TextBoxSolretorLoteFor.Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.TextBoxSolretorLoteFor.Location = New Point(125, 41)
    Me.TextBoxSolretorLoteFor.Name = "TextBoxSolretorLoteFor"
    Me.TextBoxSolretorLoteFor.Size = New Size(131, 22)
    Me.TextBoxSolretorLoteFor.TabIndex = 2
    '
    'LabelSolretorQtdSat
    '
    Me.LabelSolretorQtdSat.BackColor = Color.Transparent
    Me.LabelSolretorQtdSat.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    Me.LabelSolretorQtdSat.Location = New Point(64, 38)
    Me.LabelSolretorQtdSat.Name = "LabelSolretorQtdSat"
    Me.LabelSolretorQtdSat.Size = New Size(55, 13)
    Me.LabelSolretorQtdSat.TabIndex = 1
    Me.LabelSolretorQtdSat.Text = "000000"
    Me.LabelSolretorQtdSat.TextAlign = ContentAlignment.MiddleRight
    '
    'LabelSolretorQtdPend
    '
    Me.LabelSolretorQtdPend.BackColor = Color.Transparent
    Me.LabelSolretorQtdPend.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    Me.LabelSolretorQtdPend.Location = New Point(64, 51)
    Me.LabelSolretorQtdPend.Name = "LabelSolretorQtdPend"
    Me.LabelSolretorQtdPend.Size = New Size(55, 13)
    Me.LabelSolretorQtdPend.TabIndex = 1
    Me.LabelSolretorQtdPend.Text = "000000"
    Me.LabelSolretorQtdPend.TextAlign = ContentAlignment.MiddleRight
    '
    'LabelSolretorNumLinha
    '
    Me.LabelSolretorNumLinha.BackColor = Color.Transparent
    Me.LabelSolretorNumLinha.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    Me.LabelSolretorNumLinha.Location = New Point(262, 9)
    Me.LabelSolretorNumLinha.Name = "LabelSolretorNumLinha"
    Me.LabelSolretorNumLinha.Size = New Size(35, 13)
    Me.LabelSolretorNumLinha.TabIndex = 1
    Me.LabelSolretorNumLinha.Text = "0"
    Me.LabelSolretorNumLinha.TextAlign = ContentAlignment.MiddleRight
    '
    'LabelSolretorQtdAcomulado
    '
    Me.LabelSolretorQtdAcomulado.BackColor = Color.Transparent
    Me.LabelSolretorQtdAcomulado.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    Me.LabelSolretorQtdAcomulado.Location = New Point(372, 10)
    Me.LabelSolretorQtdAcomulado.Name = "LabelSolretorQtdAcomulado"
    Me.LabelSolretorQtdAcomulado.Size = New Size(73, 13)
    Me.LabelSolretorQtdAcomulado.TabIndex = 1
    Me.LabelSolretorQtdAcomulado.Text = "000000"
    Me.LabelSolretorQtdAcomulado.TextAlign = ContentAlignment.MiddleLeft
    '
    'LabelSolretorQtdEnc
    '
    Me.LabelSolretorQtdEnc.BackColor = Color.Transparent
    Me.LabelSolretorQtdEnc.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    Me.LabelSolretorQtdEnc.ImageAlign = ContentAlignment.MiddleRight
    Me.LabelSolretorQtdEnc.Location = New Point(64, 25)
    Me.LabelSolretorQtdEnc.Name = "LabelSolretorQtdEnc"
    Me.LabelSolretorQtdEnc.Size = New Size(55, 13)
    Me.LabelSolretorQtdEnc.TabIndex = 1
    Me.LabelSolretorQtdEnc.Text = "000000"
    Me.LabelSolretorQtdEnc.TextAlign = ContentAlignment.MiddleRight
    '
    'DateTimePickerSolretorDataValidade
    '
    Me.DateTimePickerSolretorDataValidade.Font = New Font("Microsoft Sans Serif", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.DateTimePickerSolretorDataValidade.Format = DateTimePickerFormat.[Short]
    Me.DateTimePickerSolretorDataValidade.Location = New Point(264, 40)
    Me.DateTimePickerSolretorDataValidade.Name = "DateTimePickerSolretorDataValidade"
    Me.DateTimePickerSolretorDataValidade.Size = New Size(119, 24)
    Me.DateTimePickerSolretorDataValidade.TabIndex = 5
    '
    'LabelSolretorCodigoArtigo
    '
    Me.LabelSolretorCodigoArtigo.BackColor = Color.Transparent
    Me.LabelSolretorCodigoArtigo.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    Me.LabelSolretorCodigoArtigo.Location = New Point(58, 9)
    Me.LabelSolretorCodigoArtigo.Name = "LabelSolretorCodigoArtigo"
    Me.LabelSolretorCodigoArtigo.Size = New Size(103, 13)
    Me.LabelSolretorCodigoArtigo.TabIndex = 1
    Me.LabelSolretorCodigoArtigo.Text = "CN02AZ0010"
    '
    'LabelPendente
    '
    Me.LabelPendente.AutoSize = True
    Me.LabelPendente.BackColor = Color.Transparent
    Me.LabelPendente.Location = New Point(9, 51)
    Me.LabelPendente.Name = "LabelPendente"
    Me.LabelPendente.Size = New Size(56, 13)
    Me.LabelPendente.TabIndex = 1
    Me.LabelPendente.Text = "Pendente:"
    '
    'LabelSatisfeito
    '
    Me.LabelSatisfeito.AutoSize = True
    Me.LabelSatisfeito.BackColor = Color.Transparent
    Me.LabelSatisfeito.Location = New Point(9, 38)
    Me.LabelSatisfeito.Name = "LabelSatisfeito"
    Me.LabelSatisfeito.Size = New Size(53, 13)
    Me.LabelSatisfeito.TabIndex = 1
    Me.LabelSatisfeito.Text = "Satisfeito:"
    '
    'LabelQtdEnc
    '
    Me.LabelQtdEnc.AutoSize = True
    Me.LabelQtdEnc.Location = New Point(9, 25)
    Me.LabelQtdEnc.Name = "LabelQtdEnc"
    Me.LabelQtdEnc.Size = New Size(52, 13)
    Me.LabelQtdEnc.TabIndex = 1
    Me.LabelQtdEnc.Text = "Qtd Enc.:"
    '
    'LabelSolretorLoteInterno
    '
    Me.LabelSolretorLoteInterno.BackColor = Color.Transparent
    Me.LabelSolretorLoteInterno.Location = New Point(159, 9)
    Me.LabelSolretorLoteInterno.Name = "LabelSolretorLoteInterno"
    Me.LabelSolretorLoteInterno.Size = New Size(97, 13)
    Me.LabelSolretorLoteInterno.TabIndex = 1
    Me.LabelSolretorLoteInterno.Text = "L0100542007"
    Me.LabelSolretorLoteInterno.TextAlign = ContentAlignment.MiddleRight
    '
    'Label6
    '
    Me.Label6.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.Label6.BackColor = Color.Transparent
    Me.Label6.Location = New Point(574, 25)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New Size(85, 12)
    Me.Label6.TabIndex = 1
    Me.Label6.Text = "Armazem:"
    '
    'Label64
    '
    Me.Label64.AutoSize = True
    Me.Label64.BackColor = Color.Transparent
    Me.Label64.Location = New Point(100, 73)
    Me.Label64.Name = "Label64"
    Me.Label64.Size = New Size(33, 13)
    Me.Label64.TabIndex = 1
    Me.Label64.Text = "Grau:"
    Me.Label64.Visible = False
    '
    'LabelDep
    '
    Me.LabelDep.AutoSize = True
    Me.LabelDep.BackColor = Color.Transparent
    Me.LabelDep.Location = New Point(264, 72)
    Me.LabelDep.Name = "LabelDep"
    Me.LabelDep.Size = New Size(36, 13)
    Me.LabelDep.TabIndex = 1
    Me.LabelDep.Text = "Local:"
    '
    'LabelQtdSSCC
    '
    Me.LabelQtdSSCC.AutoSize = True
    Me.LabelQtdSSCC.BackColor = Color.Transparent
    Me.LabelQtdSSCC.Location = New Point(395, 28)
    Me.LabelQtdSSCC.Name = "LabelQtdSSCC"
    Me.LabelQtdSSCC.Size = New Size(58, 13)
    Me.LabelQtdSSCC.TabIndex = 1
    Me.LabelQtdSSCC.Text = "Qtd SSCC:"
    '
    'LabelAcumulado
    '
    Me.LabelAcumulado.AutoSize = True
    Me.LabelAcumulado.BackColor = Color.Transparent
    Me.LabelAcumulado.Location = New Point(303, 9)
    Me.LabelAcumulado.Name = "LabelAcumulado"
    Me.LabelAcumulado.Size = New Size(63, 13)
    Me.LabelAcumulado.TabIndex = 1
    Me.LabelAcumulado.Text = "Acumulado:"
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.BackColor = Color.Transparent
    Me.Label1.Location = New Point(265, 25)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New Size(77, 13)
    Me.Label1.TabIndex = 1
    Me.Label1.Text = "Data Validade:"
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.BackColor = Color.Transparent
    Me.Label5.Location = New Point(122, 26)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New Size(103, 13)
    Me.Label5.TabIndex = 1
    Me.Label5.Text = "Lote do Fornecedor:"
    '
    'LabelCodigoArtigo
    '
    Me.LabelCodigoArtigo.AutoSize = True
    Me.LabelCodigoArtigo.BackColor = Color.Transparent
    Me.LabelCodigoArtigo.Location = New Point(9, 10)
    Me.LabelCodigoArtigo.Name = "LabelCodigoArtigo"
    Me.LabelCodigoArtigo.Size = New Size(43, 13)
    Me.LabelCodigoArtigo.TabIndex = 1
    Me.LabelCodigoArtigo.Text = "Código:"
    '
    'DateTimePickerSolretor
    '
    Me.DateTimePickerSolretor.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.DateTimePickerSolretor.Font = New Font("Microsoft Sans Serif", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.DateTimePickerSolretor.Format = DateTimePickerFormat.[Short]
    Me.DateTimePickerSolretor.Location = New Point(808, 85)
    Me.DateTimePickerSolretor.Name = "DateTimePickerSolretor"
    Me.DateTimePickerSolretor.Size = New Size(101, 24)
    Me.DateTimePickerSolretor.TabIndex = 5
    Me.DateTimePickerSolretor.Value = New Date(2012, 12, 27, 12, 30, 12, 0)
    '
    'TextBoxSolretorNumDocumento
    '
    Me.TextBoxSolretorNumDocumento.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.TextBoxSolretorNumDocumento.Font = New Font("Microsoft Sans Serif", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.TextBoxSolretorNumDocumento.Location = New Point(808, 144)
    Me.TextBoxSolretorNumDocumento.Name = "TextBoxSolretorNumDocumento"
    Me.TextBoxSolretorNumDocumento.Size = New Size(101, 26)
    Me.TextBoxSolretorNumDocumento.TabIndex = 4
    Me.TextBoxSolretorNumDocumento.TextAlign = HorizontalAlignment.Center
    '
    'TextBoxSolretorMatricula
    '
    Me.TextBoxSolretorMatricula.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.TextBoxSolretorMatricula.Font = New Font("Microsoft Sans Serif", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.TextBoxSolretorMatricula.Location = New Point(808, 112)
    Me.TextBoxSolretorMatricula.Name = "TextBoxSolretorMatricula"
    Me.TextBoxSolretorMatricula.Size = New Size(101, 26)
    Me.TextBoxSolretorMatricula.TabIndex = 4
    Me.TextBoxSolretorMatricula.TextAlign = HorizontalAlignment.Center
    '
    'Panel1
    '
    Me.Panel1.Anchor = CType(((AnchorStyles.Top Or AnchorStyles.Left) _
            Or AnchorStyles.Right), AnchorStyles)
    Me.Panel1.BackColor = Color.Transparent
    Me.Panel1.Controls.Add(Me.LabelSolretorCodigoPostal)
    Me.Panel1.Controls.Add(Me.LabelSolretorMoradaLin2)
    Me.Panel1.Controls.Add(Me.LabelSolretorMoradaLin1)
    Me.Panel1.Controls.Add(Me.LabelSolretorNomeFornecedor)
    Me.Panel1.Controls.Add(Me.LabelObs)
    Me.Panel1.Controls.Add(Me.LabelSolretorObs)
    Me.Panel1.Location = New Point(170, 9)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New Size(558, 84)
    Me.Panel1.TabIndex = 3
    '
    'LabelSolretorCodigoPostal
    '
    Me.LabelSolretorCodigoPostal.Anchor = CType(((AnchorStyles.Top Or AnchorStyles.Left) _
            Or AnchorStyles.Right), AnchorStyles)
    Me.LabelSolretorCodigoPostal.Location = New Point(379, 1)
    Me.LabelSolretorCodigoPostal.Name = "LabelSolretorCodigoPostal"
    Me.LabelSolretorCodigoPostal.Size = New Size(160, 19)
    Me.LabelSolretorCodigoPostal.TabIndex = 1
    '
    'LabelSolretorMoradaLin2
    '
    Me.LabelSolretorMoradaLin2.Location = New Point(333, 7)
    Me.LabelSolretorMoradaLin2.Name = "LabelSolretorMoradaLin2"
    Me.LabelSolretorMoradaLin2.Size = New Size(18, 13)
    Me.LabelSolretorMoradaLin2.TabIndex = 1
    Me.LabelSolretorMoradaLin2.Visible = False
    '
    'LabelSolretorMoradaLin1
    '
    Me.LabelSolretorMoradaLin1.AllowDrop = True
    Me.LabelSolretorMoradaLin1.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.LabelSolretorMoradaLin1.Location = New Point(3, 20)
    Me.LabelSolretorMoradaLin1.Name = "LabelSolretorMoradaLin1"
    Me.LabelSolretorMoradaLin1.Size = New Size(181, 60)
    Me.LabelSolretorMoradaLin1.TabIndex = 1
    Me.LabelSolretorMoradaLin1.Text = "Morada"
    '
    'LabelSolretorNomeFornecedor
    '
    Me.LabelSolretorNomeFornecedor.AutoSize = True
    Me.LabelSolretorNomeFornecedor.Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    Me.LabelSolretorNomeFornecedor.Location = New Point(4, 4)
    Me.LabelSolretorNomeFornecedor.Name = "LabelSolretorNomeFornecedor"
    Me.LabelSolretorNomeFornecedor.Size = New Size(155, 16)
    Me.LabelSolretorNomeFornecedor.TabIndex = 0
    Me.LabelSolretorNomeFornecedor.Text = "Nome do Fornecedor"
    '
    'LabelObs
    '
    Me.LabelObs.AutoSize = True
    Me.LabelObs.BackColor = Color.Transparent
    Me.LabelObs.Location = New Point(191, 26)
    Me.LabelObs.Name = "LabelObs"
    Me.LabelObs.Size = New Size(32, 13)
    Me.LabelObs.TabIndex = 0
    Me.LabelObs.Text = "Obs.:"
    '
    'LabelSolretorObs
    '
    Me.LabelSolretorObs.AllowDrop = True
    Me.LabelSolretorObs.Anchor = CType(((AnchorStyles.Bottom Or AnchorStyles.Left) _
            Or AnchorStyles.Right), AnchorStyles)
    Me.LabelSolretorObs.BackColor = Color.Transparent
    Me.LabelSolretorObs.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.LabelSolretorObs.Location = New Point(229, 26)
    Me.LabelSolretorObs.Name = "LabelSolretorObs"
    Me.LabelSolretorObs.Size = New Size(326, 54)
    Me.LabelSolretorObs.TabIndex = 0
    Me.LabelSolretorObs.TextAlign = ContentAlignment.MiddleCenter
    '
    'TextBoxSolretorNossaEncomenda
    '
    Me.TextBoxSolretorNossaEncomenda.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.TextBoxSolretorNossaEncomenda.BackColor = Color.BlanchedAlmond
    Me.TextBoxSolretorNossaEncomenda.Font = New Font("Microsoft Sans Serif", 14.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.TextBoxSolretorNossaEncomenda.Location = New Point(734, 24)
    Me.TextBoxSolretorNossaEncomenda.Name = "TextBoxSolretorNossaEncomenda"
    Me.TextBoxSolretorNossaEncomenda.Size = New Size(175, 29)
    Me.TextBoxSolretorNossaEncomenda.TabIndex = 1
    Me.TextBoxSolretorNossaEncomenda.TextAlign = HorizontalAlignment.Center
    '
    'LabelData
    '
    Me.LabelData.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.LabelData.AutoSize = True
    Me.LabelData.BackColor = Color.Transparent
    Me.LabelData.Location = New Point(734, 94)
    Me.LabelData.Name = "LabelData"
    Me.LabelData.Size = New Size(33, 13)
    Me.LabelData.TabIndex = 0
    Me.LabelData.Text = "Data:"
    '
    'LabelNumDocumento
    '
    Me.LabelNumDocumento.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.LabelNumDocumento.AutoSize = True
    Me.LabelNumDocumento.BackColor = Color.Transparent
    Me.LabelNumDocumento.Location = New Point(730, 152)
    Me.LabelNumDocumento.Name = "LabelNumDocumento"
    Me.LabelNumDocumento.Size = New Size(64, 13)
    Me.LabelNumDocumento.TabIndex = 0
    Me.LabelNumDocumento.Text = "Num. Doc. :"
    '
    'LabelSolretorMatricula
    '
    Me.LabelSolretorMatricula.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.LabelSolretorMatricula.AutoSize = True
    Me.LabelSolretorMatricula.BackColor = Color.Transparent
    Me.LabelSolretorMatricula.Location = New Point(730, 120)
    Me.LabelSolretorMatricula.Name = "LabelSolretorMatricula"
    Me.LabelSolretorMatricula.Size = New Size(53, 13)
    Me.LabelSolretorMatricula.TabIndex = 0
    Me.LabelSolretorMatricula.Text = "Matricula:"
    '
    'LabelSolretorDocEntrada
    '
    Me.LabelSolretorDocEntrada.BackColor = Color.Transparent
    Me.LabelSolretorDocEntrada.Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    Me.LabelSolretorDocEntrada.Location = New Point(7, 6)
    Me.LabelSolretorDocEntrada.Name = "LabelSolretorDocEntrada"
    Me.LabelSolretorDocEntrada.Size = New Size(90, 23)
    Me.LabelSolretorDocEntrada.TabIndex = 0
    Me.LabelSolretorDocEntrada.Tag = "1"
    Me.LabelSolretorDocEntrada.Text = "G_Entrada:"
    Me.LabelSolretorDocEntrada.TextAlign = ContentAlignment.MiddleRight
    '
    'LabelSolretorNumEntrada
    '
    Me.LabelSolretorNumEntrada.BackColor = Color.Transparent
    Me.LabelSolretorNumEntrada.Font = New Font("Microsoft Sans Serif", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    Me.LabelSolretorNumEntrada.Location = New Point(103, 6)
    Me.LabelSolretorNumEntrada.Name = "LabelSolretorNumEntrada"
    Me.LabelSolretorNumEntrada.Size = New Size(67, 23)
    Me.LabelSolretorNumEntrada.TabIndex = 0
    Me.LabelSolretorNumEntrada.Text = "0"
    Me.LabelSolretorNumEntrada.TextAlign = ContentAlignment.MiddleLeft
    '
    'LabelSolretorNossaEncomenda
    '
    Me.LabelSolretorNossaEncomenda.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.LabelSolretorNossaEncomenda.AutoSize = True
    Me.LabelSolretorNossaEncomenda.BackColor = Color.Transparent
    Me.LabelSolretorNossaEncomenda.Location = New Point(788, 8)
    Me.LabelSolretorNossaEncomenda.Name = "LabelSolretorNossaEncomenda"
    Me.LabelSolretorNossaEncomenda.Size = New Size(80, 13)
    Me.LabelSolretorNossaEncomenda.TabIndex = 0
    Me.LabelSolretorNossaEncomenda.Text = "N/ Encomenda"
    '
    'SplitContainer3
    '
    Me.SplitContainer3.BackColor = Color.Transparent
    Me.SplitContainer3.Dock = DockStyle.Fill
    Me.SplitContainer3.Location = New Point(0, 0)
    Me.SplitContainer3.Name = "SplitContainer3"
    '
    'SplitContainer3.Panel1
    '
    Me.SplitContainer3.Panel1.Controls.Add(Me.LabelSolretorDescrição)
    Me.SplitContainer3.Panel1.Cursor = Cursors.Default
    Me.SplitContainer3.Panel1.RightToLeft = RightToLeft.No
    '
    'SplitContainer3.Panel2
    '
    Me.SplitContainer3.Panel2.Controls.Add(Me.LabelSolretorMensagemBD)
    Me.SplitContainer3.Panel2.Controls.Add(Me.CheckBoxSolretorConfirmaEncomenda)
    Me.SplitContainer3.Panel2.RightToLeft = RightToLeft.No
    Me.SplitContainer3.Size = New Size(915, 40)
    Me.SplitContainer3.SplitterDistance = 749
    Me.SplitContainer3.TabIndex = 0
    '
    'LabelSolretorDescrição
    '
    Me.LabelSolretorDescrição.Anchor = CType((((AnchorStyles.Top Or AnchorStyles.Bottom) _
            Or AnchorStyles.Left) _
            Or AnchorStyles.Right), AnchorStyles)
    Me.LabelSolretorDescrição.Font = New Font("Microsoft Sans Serif", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    Me.LabelSolretorDescrição.Location = New Point(44, 2)
    Me.LabelSolretorDescrição.Name = "LabelSolretorDescrição"
    Me.LabelSolretorDescrição.Size = New Size(697, 35)
    Me.LabelSolretorDescrição.TabIndex = 1
    Me.LabelSolretorDescrição.Text = "Descrição"
    Me.LabelSolretorDescrição.TextAlign = ContentAlignment.MiddleCenter
    '
    'LabelSolretorMensagemBD
    '
    Me.LabelSolretorMensagemBD.Anchor = CType((AnchorStyles.Bottom Or AnchorStyles.Right), AnchorStyles)
    Me.LabelSolretorMensagemBD.AutoSize = True
    Me.LabelSolretorMensagemBD.Location = New Point(-7, 24)
    Me.LabelSolretorMensagemBD.Name = "LabelSolretorMensagemBD"
    Me.LabelSolretorMensagemBD.Size = New Size(16, 13)
    Me.LabelSolretorMensagemBD.TabIndex = 0
    Me.LabelSolretorMensagemBD.Text = "..."
    Me.LabelSolretorMensagemBD.TextAlign = ContentAlignment.MiddleCenter
    Me.LabelSolretorMensagemBD.Visible = False
    '
    'CheckBoxSolretorConfirmaEncomenda
    '
    Me.CheckBoxSolretorConfirmaEncomenda.Anchor = AnchorStyles.Top Or AnchorStyles.Right
    Me.CheckBoxSolretorConfirmaEncomenda.AutoSize = True
    Me.CheckBoxSolretorConfirmaEncomenda.BackColor = Color.Transparent
    Me.CheckBoxSolretorConfirmaEncomenda.Checked = True
    Me.CheckBoxSolretorConfirmaEncomenda.CheckState = CheckState.Checked
    Me.CheckBoxSolretorConfirmaEncomenda.Location = New Point(19, 0)
    Me.CheckBoxSolretorConfirmaEncomenda.Name = "CheckBoxSolretorConfirmaEncomenda"
    Me.CheckBoxSolretorConfirmaEncomenda.RightToLeft = RightToLeft.Yes
    Me.CheckBoxSolretorConfirmaEncomenda.Size = New Size(140, 17)
    Me.CheckBoxSolretorConfirmaEncomenda.TabIndex = 9
    Me.CheckBoxSolretorConfirmaEncomenda.Text = "Confirma Mudança Enc."
    Me.CheckBoxSolretorConfirmaEncomenda.TextAlign = ContentAlignment.MiddleRight
    Me.CheckBoxSolretorConfirmaEncomenda.UseVisualStyleBackColor = False
    Me.CheckBoxSolretorConfirmaEncomenda.Visible = False
    '
    'TableLayoutPanel1
    '
    Me.TableLayoutPanel1.ColumnCount = 1
    Me.TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
    Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorGrava, 0, 6)
    Me.TableLayoutPanel1.Controls.Add(Me.Button2, 0, 1)
    Me.TableLayoutPanel1.Controls.Add(Me.Button1, 0, 2)
    Me.TableLayoutPanel1.Controls.Add(Me.Button3, 0, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorPesquisa, 0, 3)
    Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorSair, 0, 9)
    Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorUser, 0, 7)
    Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorEncomenda, 0, 8)
    Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorTools, 0, 5)
    Me.TableLayoutPanel1.Controls.Add(Me.ButtonCancela, 0, 4)
    Me.TableLayoutPanel1.Dock = DockStyle.Fill
    Me.TableLayoutPanel1.Location = New Point(0, 0)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.RowCount = 10
    Me.TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 60.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 60.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 60.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 60.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 60.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 60.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 60.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 60.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 60.0!))
    Me.TableLayoutPanel1.Size = New Size(84, 614)
    Me.TableLayoutPanel1.TabIndex = 0
    '
    'ButtonSolretorGrava
    '
    Me.ButtonSolretorGrava.BackColor = Color.Transparent
    Me.ButtonSolretorGrava.BackgroundImageLayout = ImageLayout.Center
    Me.ButtonSolretorGrava.Dock = DockStyle.Fill
    Me.ButtonSolretorGrava.FlatAppearance.BorderColor = Color.LightGray
    Me.ButtonSolretorGrava.FlatStyle = FlatStyle.Flat
    Me.ButtonSolretorGrava.ForeColor = Color.LightGray
    Me.ButtonSolretorGrava.Image = CType(resources.GetObject("ButtonSolretorGrava.Image"), Image)
    Me.ButtonSolretorGrava.Location = New Point(3, 363)
    Me.ButtonSolretorGrava.Name = "ButtonSolretorGrava"
    Me.ButtonSolretorGrava.Size = New Size(78, 54)
    Me.ButtonSolretorGrava.TabIndex = 2
    Me.ToolTip1.SetToolTip(Me.ButtonSolretorGrava, "Grava Para SAP")
    Me.ButtonSolretorGrava.UseVisualStyleBackColor = False
    '
    'Button2
    '
    Me.Button2.BackColor = Color.Transparent
    Me.Button2.BackgroundImageLayout = ImageLayout.Center
    Me.Button2.Dock = DockStyle.Fill
    Me.Button2.FlatAppearance.BorderColor = Color.LightGray
    Me.Button2.FlatStyle = FlatStyle.Flat
    Me.Button2.ForeColor = Color.LightGray
    Me.Button2.Image = CType(resources.GetObject("Button2.Image"), Image)
    Me.Button2.Location = New Point(3, 63)
    Me.Button2.Name = "Button2"
    Me.Button2.Size = New Size(78, 54)
    Me.Button2.TabIndex = 5
    Me.ToolTip1.SetToolTip(Me.Button2, "Registo Seguinte")
    Me.Button2.UseVisualStyleBackColor = False
    '
    'Button1
    '
    Me.Button1.BackColor = Color.Transparent
    Me.Button1.BackgroundImageLayout = ImageLayout.Center
    Me.Button1.Dock = DockStyle.Fill
    Me.Button1.FlatAppearance.BorderColor = Color.LightGray
    Me.Button1.FlatStyle = FlatStyle.Flat
    Me.Button1.ForeColor = Color.LightGray
    Me.Button1.Image = CType(resources.GetObject("Button1.Image"), Image)
    Me.Button1.Location = New Point(3, 123)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New Size(78, 54)
    Me.Button1.TabIndex = 1
    Me.ToolTip1.SetToolTip(Me.Button1, "Imprime Etiqueta")
    Me.Button1.UseVisualStyleBackColor = False
    '
    'Button3
    '
    Me.Button3.BackColor = Color.Transparent
    Me.Button3.BackgroundImageLayout = ImageLayout.Center
    Me.Button3.Dock = DockStyle.Fill
    Me.Button3.FlatAppearance.BorderColor = Color.LightGray
    Me.Button3.FlatStyle = FlatStyle.Flat
    Me.Button3.ForeColor = Color.LightGray
    Me.Button3.Image = CType(resources.GetObject("Button3.Image"), Image)
    Me.Button3.Location = New Point(3, 3)
    Me.Button3.Name = "Button3"
    Me.Button3.Size = New Size(78, 54)
    Me.Button3.TabIndex = 5
    Me.ToolTip1.SetToolTip(Me.Button3, "Registo Anterior")
    Me.Button3.UseVisualStyleBackColor = False
    '
    'ButtonSolretorPesquisa
    '
    Me.ButtonSolretorPesquisa.BackgroundImageLayout = ImageLayout.Center
    Me.ButtonSolretorPesquisa.Dock = DockStyle.Fill
    Me.ButtonSolretorPesquisa.FlatAppearance.BorderColor = Color.LightGray
    Me.ButtonSolretorPesquisa.FlatStyle = FlatStyle.Flat
    Me.ButtonSolretorPesquisa.ForeColor = Color.LightGray
    Me.ButtonSolretorPesquisa.Image = CType(resources.GetObject("ButtonSolretorPesquisa.Image"), Image)
    Me.ButtonSolretorPesquisa.Location = New Point(3, 183)
    Me.ButtonSolretorPesquisa.Name = "ButtonSolretorPesquisa"
    Me.ButtonSolretorPesquisa.Size = New Size(78, 54)
    Me.ButtonSolretorPesquisa.TabIndex = 2
    Me.ToolTip1.SetToolTip(Me.ButtonSolretorPesquisa, "Actualiza Listagem de Encomendas")
    Me.ButtonSolretorPesquisa.UseVisualStyleBackColor = True
    '
    'ButtonSolretorSair
    '
    Me.ButtonSolretorSair.BackColor = Color.Transparent
    Me.ButtonSolretorSair.BackgroundImageLayout = ImageLayout.Center
    Me.ButtonSolretorSair.Dock = DockStyle.Fill
    Me.ButtonSolretorSair.FlatAppearance.BorderColor = Color.LightGray
    Me.ButtonSolretorSair.FlatStyle = FlatStyle.Flat
    Me.ButtonSolretorSair.ForeColor = Color.LightGray
    Me.ButtonSolretorSair.Image = CType(resources.GetObject("ButtonSolretorSair.Image"), Image)
    Me.ButtonSolretorSair.Location = New Point(3, 557)
    Me.ButtonSolretorSair.Name = "ButtonSolretorSair"
    Me.ButtonSolretorSair.Size = New Size(78, 54)
    Me.ButtonSolretorSair.TabIndex = 4
    Me.ToolTip1.SetToolTip(Me.ButtonSolretorSair, "Fecha Janela")
    Me.ButtonSolretorSair.UseVisualStyleBackColor = False
    '
    'ButtonSolretorUser
    '
    Me.ButtonSolretorUser.BackColor = Color.Transparent
    Me.ButtonSolretorUser.BackgroundImageLayout = ImageLayout.Center
    Me.ButtonSolretorUser.Dock = DockStyle.Fill
    Me.ButtonSolretorUser.FlatAppearance.BorderColor = Color.LightGray
    Me.ButtonSolretorUser.FlatStyle = FlatStyle.Flat
    Me.ButtonSolretorUser.ForeColor = Color.LightGray
    Me.ButtonSolretorUser.Location = New Point(3, 423)
    Me.ButtonSolretorUser.Name = "ButtonSolretorUser"
    Me.ButtonSolretorUser.Size = New Size(78, 68)
    Me.ButtonSolretorUser.TabIndex = 5
    Me.ButtonSolretorUser.UseVisualStyleBackColor = False
    Me.ButtonSolretorUser.Visible = False
    '
    'ButtonSolretorEncomenda
    '
    Me.ButtonSolretorEncomenda.BackgroundImageLayout = ImageLayout.Center
    Me.ButtonSolretorEncomenda.Dock = DockStyle.Fill
    Me.ButtonSolretorEncomenda.FlatAppearance.BorderColor = Color.LightGray
    Me.ButtonSolretorEncomenda.FlatStyle = FlatStyle.Flat
    Me.ButtonSolretorEncomenda.ForeColor = Color.LightGray
    Me.ButtonSolretorEncomenda.Location = New Point(3, 497)
    Me.ButtonSolretorEncomenda.Name = "ButtonSolretorEncomenda"
    Me.ButtonSolretorEncomenda.Size = New Size(78, 54)
    Me.ButtonSolretorEncomenda.TabIndex = 2
    Me.ButtonSolretorEncomenda.UseVisualStyleBackColor = True
    Me.ButtonSolretorEncomenda.Visible = False
    '
    'ButtonSolretorTools
    '
    Me.ButtonSolretorTools.BackColor = Color.Transparent
    Me.ButtonSolretorTools.BackgroundImageLayout = ImageLayout.Center
    Me.ButtonSolretorTools.Dock = DockStyle.Fill
    Me.ButtonSolretorTools.FlatAppearance.BorderColor = Color.LightGray
    Me.ButtonSolretorTools.FlatStyle = FlatStyle.Flat
    Me.ButtonSolretorTools.ForeColor = Color.LightGray
    Me.ButtonSolretorTools.Image = CType(resources.GetObject("ButtonSolretorTools.Image"), Image)
    Me.ButtonSolretorTools.Location = New Point(3, 303)
    Me.ButtonSolretorTools.Name = "ButtonSolretorTools"
    Me.ButtonSolretorTools.Size = New Size(78, 54)
    Me.ButtonSolretorTools.TabIndex = 5
    Me.ToolTip1.SetToolTip(Me.ButtonSolretorTools, "Elimina Etiqueta")
    Me.ButtonSolretorTools.UseVisualStyleBackColor = False
    '
    'ButtonCancela
    '
    Me.ButtonCancela.BackColor = Color.Transparent
    Me.ButtonCancela.BackgroundImageLayout = ImageLayout.Center
    Me.ButtonCancela.Dock = DockStyle.Fill
    Me.ButtonCancela.FlatAppearance.BorderColor = Color.LightGray
    Me.ButtonCancela.FlatStyle = FlatStyle.Flat
    Me.ButtonCancela.ForeColor = Color.LightGray
    Me.ButtonCancela.Image = CType(resources.GetObject("ButtonCancela.Image"), Image)
    Me.ButtonCancela.Location = New Point(3, 243)
    Me.ButtonCancela.Name = "ButtonCancela"
    Me.ButtonCancela.Size = New Size(78, 54)
    Me.ButtonCancela.TabIndex = 3
    Me.ToolTip1.SetToolTip(Me.ButtonCancela, "Limpa Dados no Ecrã")
    Me.ButtonCancela.UseVisualStyleBackColor = False
    '
    'PrintDialog1
    '
    Me.PrintDialog1.UseEXDialog = True
    '
    'TimerPrint
    '
    Me.TimerPrint.Interval = 2000
    '
    'Timeretiquetapequena
    '
    Me.Timeretiquetapequena.Interval = 2000
    '
    'TimerEtiquetasMultiplas
    '
    Me.TimerEtiquetasMultiplas.Interval = 3000
    '
    'PrintForm1
    '
    Me.PrintForm1.Form = Me
    Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
    Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
    Me.PrintForm1.PrintFileName = Nothing
    '
    'FormSolretor1Entradas
    '
    Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = AutoScaleMode.Font
    Me.BackColor = Color.Silver
    Me.BackgroundImageLayout = ImageLayout.Stretch
    Me.ClientSize = New Size(1003, 614)
    Me.Controls.Add(Me.SplitContainer1)
    Me.Icon = CType(resources.GetObject("$this.Icon"), Icon)
    Me.MinimumSize = New Size(793, 500)
    Me.Name = "FormSolretor1Entradas"
    Me.ShowInTaskbar = False
    Me.StartPosition = FormStartPosition.CenterParent
    Me.Tag = "2.01"
    Me.Text = "Recepção - Entradas Mat.Primas"
    Me.TransparencyKey = Color.Transparent
    Me.WindowState = FormWindowState.Maximized
    Me.SplitContainer1.Panel1.ResumeLayout(False)
    Me.SplitContainer1.Panel2.ResumeLayout(False)
    Me.SplitContainer1.ResumeLayout(False)
    Me.SplitContainer2.Panel1.ResumeLayout(False)
    Me.SplitContainer2.Panel1.PerformLayout()
    Me.SplitContainer2.Panel2.ResumeLayout(False)
    Me.SplitContainer2.ResumeLayout(False)
    Me.Panel_Conformidades.ResumeLayout(False)
    Me.Panel_Conformidades.PerformLayout()
    Me.GroupBox5.ResumeLayout(False)
    Me.GroupBox5.PerformLayout()
    Me.GroupBoxP6.ResumeLayout(False)
    Me.GroupBoxP6.PerformLayout()
    Me.GroupBoxP5.ResumeLayout(False)
    Me.GroupBoxP5.PerformLayout()
    Me.GroupBoxP4.ResumeLayout(False)
    Me.GroupBoxP4.PerformLayout()
    Me.GroupBoxP3.ResumeLayout(False)
    Me.GroupBoxP3.PerformLayout()
    Me.GroupBoxP2.ResumeLayout(False)
    Me.GroupBoxP2.PerformLayout()
    Me.GroupBoxP1.ResumeLayout(False)
    Me.GroupBoxP1.PerformLayout()
    Me.GroupBox6.ResumeLayout(False)
    Me.GroupBoxSolretorNossaEncomenda.ResumeLayout(False)
    Me.GroupBoxSolretorNossaEncomenda.PerformLayout()
    Me.GroupBox7.ResumeLayout(False)
    Me.PanelSOLRETORParametrosSSCC.ResumeLayout(False)
    Me.PanelSOLRETORParametrosSSCC.PerformLayout()
    Me.Panel2.ResumeLayout(False)
    Me.GroupBox4.ResumeLayout(False)
    Me.GroupBox3.ResumeLayout(False)
    Me.GroupBox3.PerformLayout()
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    Me.GroupBox1.ResumeLayout(False)
    Me.Panel1.ResumeLayout(False)
    Me.Panel1.PerformLayout()
    Me.SplitContainer3.Panel1.ResumeLayout(False)
    Me.SplitContainer3.Panel2.ResumeLayout(False)
    Me.SplitContainer3.Panel2.PerformLayout()
    Me.SplitContainer3.ResumeLayout(False)
    Me.TableLayoutPanel1.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

End Class
