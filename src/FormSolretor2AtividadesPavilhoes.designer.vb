<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretor2AtividadesPavilhoes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor2AtividadesPavilhoes))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lbDataIntervencao = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tbObs = New System.Windows.Forms.TextBox()
        Me.MpK_Calendar1 = New MPK_Calendar.MPK_Calendar()
        Me.gbDadosMaquina = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbPesquisaPavilhao = New System.Windows.Forms.TextBox()
        Me.tbPesquisa = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgvIntervencoes = New System.Windows.Forms.DataGridView()
        Me.gbArtigo = New System.Windows.Forms.GroupBox()
        Me.cbPavilhao = New System.Windows.Forms.ComboBox()
        Me.btTabIntervencoes = New System.Windows.Forms.Button()
        Me.tbMotivo = New System.Windows.Forms.TextBox()
        Me.lbMotivo = New System.Windows.Forms.Label()
        Me.lbIntervencao = New System.Windows.Forms.Label()
        Me.blPavilhao = New System.Windows.Forms.Label()
        Me.cbIntervencao = New System.Windows.Forms.ComboBox()
        Me.btListaArtigos = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonSolretorSair = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.ButtonSolretorPrint = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ButtonSolretorEliminaSSCC = New System.Windows.Forms.Button()
        Me.TimerPause = New System.Windows.Forms.Timer(Me.components)
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.TimerPrint1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbDadosMaquina.SuspendLayout()
        CType(Me.dgvIntervencoes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbArtigo.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.SplitContainer1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 614.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 614.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 614.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1003, 614)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.lbDataIntervencao)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.MpK_Calendar1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbDadosMaquina)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbArtigo)
        Me.SplitContainer1.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SplitContainer1.Panel2Collapsed = True
        Me.SplitContainer1.Size = New System.Drawing.Size(907, 608)
        Me.SplitContainer1.SplitterDistance = 409
        Me.SplitContainer1.TabIndex = 1
        '
        'lbDataIntervencao
        '
        Me.lbDataIntervencao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbDataIntervencao.AutoSize = True
        Me.lbDataIntervencao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDataIntervencao.Location = New System.Drawing.Point(12, 418)
        Me.lbDataIntervencao.Name = "lbDataIntervencao"
        Me.lbDataIntervencao.Size = New System.Drawing.Size(110, 16)
        Me.lbDataIntervencao.TabIndex = 13
        Me.lbDataIntervencao.Text = "Data Intervenção"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.tbObs)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(7, 437)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(275, 166)
        Me.GroupBox1.TabIndex = 29
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Observações"
        '
        'tbObs
        '
        Me.tbObs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbObs.Location = New System.Drawing.Point(5, 21)
        Me.tbObs.Multiline = True
        Me.tbObs.Name = "tbObs"
        Me.tbObs.Size = New System.Drawing.Size(264, 139)
        Me.tbObs.TabIndex = 29
        '
        'MpK_Calendar1
        '
        Me.MpK_Calendar1.AbbreviateWeekDayHeader = True
        Me.MpK_Calendar1.ActiveMonthColor = System.Drawing.Color.White
        Me.MpK_Calendar1.ApptFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.MpK_Calendar1.BackColor = System.Drawing.Color.Gray
        Me.MpK_Calendar1.BackgroundColor = System.Drawing.Color.Gray
        Me.MpK_Calendar1.BackgroundImage = CType(resources.GetObject("MpK_Calendar1.BackgroundImage"), System.Drawing.Image)
        Me.MpK_Calendar1.BoldedDateFontColor = System.Drawing.Color.Red
        Me.MpK_Calendar1.BoldedDates = Nothing
        Me.MpK_Calendar1.DisplayWeekendsDarker = True
        Me.MpK_Calendar1.GridColor = System.Drawing.Color.DimGray
        Me.MpK_Calendar1.HeaderColor = System.Drawing.Color.LightSteelBlue
        Me.MpK_Calendar1.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MpK_Calendar1.InactiveMonthColor = System.Drawing.Color.Gray
        Me.MpK_Calendar1.intDay = 24
        Me.MpK_Calendar1.intMonth = 10
        Me.MpK_Calendar1.intYear = 2012
        Me.MpK_Calendar1.Location = New System.Drawing.Point(7, 194)
        Me.MpK_Calendar1.Name = "MpK_Calendar1"
        Me.MpK_Calendar1.NoApptFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.MpK_Calendar1.NonselectedDayFontColor = System.Drawing.Color.Green
        Me.MpK_Calendar1.SelectedDate = New Date(2012, 10, 24, 0, 0, 0, 0)
        Me.MpK_Calendar1.SelectedDayColor = System.Drawing.Color.Chartreuse
        Me.MpK_Calendar1.SelectedDayFontColor = System.Drawing.Color.Black
        Me.MpK_Calendar1.ShowCurrentMonthInDay = False
        Me.MpK_Calendar1.ShowGrid = True
        Me.MpK_Calendar1.ShowPrevNextButton = True
        Me.MpK_Calendar1.Size = New System.Drawing.Size(275, 220)
        Me.MpK_Calendar1.TabIndex = 3
        '
        'gbDadosMaquina
        '
        Me.gbDadosMaquina.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDadosMaquina.Controls.Add(Me.Label1)
        Me.gbDadosMaquina.Controls.Add(Me.tbPesquisaPavilhao)
        Me.gbDadosMaquina.Controls.Add(Me.tbPesquisa)
        Me.gbDadosMaquina.Controls.Add(Me.Label2)
        Me.gbDadosMaquina.Controls.Add(Me.dgvIntervencoes)
        Me.gbDadosMaquina.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDadosMaquina.Location = New System.Drawing.Point(288, 9)
        Me.gbDadosMaquina.Name = "gbDadosMaquina"
        Me.gbDadosMaquina.Size = New System.Drawing.Size(616, 594)
        Me.gbDadosMaquina.TabIndex = 0
        Me.gbDadosMaquina.TabStop = False
        Me.gbDadosMaquina.Text = "Informação"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(375, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "&Pesquisa por pavilhão"
        '
        'tbPesquisaPavilhao
        '
        Me.tbPesquisaPavilhao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbPesquisaPavilhao.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPesquisaPavilhao.Location = New System.Drawing.Point(372, 46)
        Me.tbPesquisaPavilhao.Name = "tbPesquisaPavilhao"
        Me.tbPesquisaPavilhao.Size = New System.Drawing.Size(225, 26)
        Me.tbPesquisaPavilhao.TabIndex = 7
        '
        'tbPesquisa
        '
        Me.tbPesquisa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbPesquisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPesquisa.Location = New System.Drawing.Point(14, 46)
        Me.tbPesquisa.Name = "tbPesquisa"
        Me.tbPesquisa.Size = New System.Drawing.Size(324, 26)
        Me.tbPesquisa.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(194, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "&Pesquisa por nome  intervenão"
        '
        'dgvIntervencoes
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvIntervencoes.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvIntervencoes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvIntervencoes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvIntervencoes.Location = New System.Drawing.Point(6, 80)
        Me.dgvIntervencoes.Name = "dgvIntervencoes"
        Me.dgvIntervencoes.Size = New System.Drawing.Size(604, 508)
        Me.dgvIntervencoes.TabIndex = 4
        '
        'gbArtigo
        '
        Me.gbArtigo.Controls.Add(Me.cbPavilhao)
        Me.gbArtigo.Controls.Add(Me.btTabIntervencoes)
        Me.gbArtigo.Controls.Add(Me.tbMotivo)
        Me.gbArtigo.Controls.Add(Me.lbMotivo)
        Me.gbArtigo.Controls.Add(Me.lbIntervencao)
        Me.gbArtigo.Controls.Add(Me.blPavilhao)
        Me.gbArtigo.Controls.Add(Me.cbIntervencao)
        Me.gbArtigo.Controls.Add(Me.btListaArtigos)
        Me.gbArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbArtigo.Location = New System.Drawing.Point(7, 9)
        Me.gbArtigo.Name = "gbArtigo"
        Me.gbArtigo.Size = New System.Drawing.Size(275, 182)
        Me.gbArtigo.TabIndex = 21
        Me.gbArtigo.TabStop = False
        Me.gbArtigo.Text = "Tipo de Intervenção"
        '
        'cbPavilhao
        '
        Me.cbPavilhao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbPavilhao.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPavilhao.FormattingEnabled = True
        Me.cbPavilhao.Items.AddRange(New Object() {"Pavilhao 1", "Pavilhao 2 ", "Pavilhao Norte", "Pavilhao Sul"})
        Me.cbPavilhao.Location = New System.Drawing.Point(15, 98)
        Me.cbPavilhao.Name = "cbPavilhao"
        Me.cbPavilhao.Size = New System.Drawing.Size(205, 28)
        Me.cbPavilhao.TabIndex = 8
        '
        'btTabIntervencoes
        '
        Me.btTabIntervencoes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btTabIntervencoes.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Document, CType(0, Byte))
        Me.btTabIntervencoes.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btTabIntervencoes.Location = New System.Drawing.Point(227, 43)
        Me.btTabIntervencoes.Name = "btTabIntervencoes"
        Me.btTabIntervencoes.Size = New System.Drawing.Size(32, 23)
        Me.btTabIntervencoes.TabIndex = 12
        Me.btTabIntervencoes.Text = "..."
        Me.ToolTip2.SetToolTip(Me.btTabIntervencoes, "Adicionar Tipo de Intervenção")
        Me.btTabIntervencoes.UseVisualStyleBackColor = True
        '
        'tbMotivo
        '
        Me.tbMotivo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbMotivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMotivo.Location = New System.Drawing.Point(14, 148)
        Me.tbMotivo.Name = "tbMotivo"
        Me.tbMotivo.Size = New System.Drawing.Size(255, 26)
        Me.tbMotivo.TabIndex = 10
        '
        'lbMotivo
        '
        Me.lbMotivo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbMotivo.AutoSize = True
        Me.lbMotivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMotivo.Location = New System.Drawing.Point(15, 130)
        Me.lbMotivo.Name = "lbMotivo"
        Me.lbMotivo.Size = New System.Drawing.Size(91, 16)
        Me.lbMotivo.TabIndex = 9
        Me.lbMotivo.Text = "Motivo/Causa"
        '
        'lbIntervencao
        '
        Me.lbIntervencao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbIntervencao.AutoSize = True
        Me.lbIntervencao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbIntervencao.Location = New System.Drawing.Point(15, 21)
        Me.lbIntervencao.Name = "lbIntervencao"
        Me.lbIntervencao.Size = New System.Drawing.Size(81, 16)
        Me.lbIntervencao.TabIndex = 10
        Me.lbIntervencao.Text = " Intervenção"
        '
        'blPavilhao
        '
        Me.blPavilhao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.blPavilhao.AutoSize = True
        Me.blPavilhao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.blPavilhao.Location = New System.Drawing.Point(15, 75)
        Me.blPavilhao.Name = "blPavilhao"
        Me.blPavilhao.Size = New System.Drawing.Size(61, 16)
        Me.blPavilhao.TabIndex = 7
        Me.blPavilhao.Text = "Pavilhão"
        '
        'cbIntervencao
        '
        Me.cbIntervencao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbIntervencao.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbIntervencao.FormattingEnabled = True
        Me.cbIntervencao.Items.AddRange(New Object() {"Vacinação", "Desinfestação"})
        Me.cbIntervencao.Location = New System.Drawing.Point(15, 43)
        Me.cbIntervencao.Name = "cbIntervencao"
        Me.cbIntervencao.Size = New System.Drawing.Size(205, 28)
        Me.cbIntervencao.TabIndex = 9
        '
        'btListaArtigos
        '
        Me.btListaArtigos.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btListaArtigos.Image = CType(resources.GetObject("btListaArtigos.Image"), System.Drawing.Image)
        Me.btListaArtigos.Location = New System.Drawing.Point(366, 57)
        Me.btListaArtigos.Name = "btListaArtigos"
        Me.btListaArtigos.Size = New System.Drawing.Size(29, 27)
        Me.btListaArtigos.TabIndex = 8
        Me.btListaArtigos.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonSolretorSair, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Button9, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Button8, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Button7, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Button5, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonSolretorPrint, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Button1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Button4, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Button3, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonSolretorEliminaSSCC, 0, 3)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(916, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 10
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(84, 608)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'ButtonSolretorSair
        '
        Me.ButtonSolretorSair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonSolretorSair.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorSair.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ButtonSolretorSair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSolretorSair.ForeColor = System.Drawing.Color.Gray
        Me.ButtonSolretorSair.Image = CType(resources.GetObject("ButtonSolretorSair.Image"), System.Drawing.Image)
        Me.ButtonSolretorSair.Location = New System.Drawing.Point(3, 551)
        Me.ButtonSolretorSair.Name = "ButtonSolretorSair"
        Me.ButtonSolretorSair.Size = New System.Drawing.Size(78, 54)
        Me.ButtonSolretorSair.TabIndex = 9
        Me.ButtonSolretorSair.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.ForeColor = System.Drawing.Color.Gray
        Me.Button9.Location = New System.Drawing.Point(3, 491)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(78, 54)
        Me.Button9.TabIndex = 8
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button9.Visible = False
        '
        'Button8
        '
        Me.Button8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button8.Enabled = False
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.ForeColor = System.Drawing.Color.Gray
        Me.Button8.Location = New System.Drawing.Point(3, 423)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(78, 62)
        Me.Button8.TabIndex = 7
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Visible = False
        '
        'Button7
        '
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.ForeColor = System.Drawing.Color.Gray
        Me.Button7.Location = New System.Drawing.Point(3, 363)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(78, 54)
        Me.Button7.TabIndex = 6
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Visible = False
        '
        'Button5
        '
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.ForeColor = System.Drawing.Color.Gray
        Me.Button5.Location = New System.Drawing.Point(3, 243)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(78, 54)
        Me.Button5.TabIndex = 4
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'ButtonSolretorPrint
        '
        Me.ButtonSolretorPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorPrint.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ButtonSolretorPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSolretorPrint.ForeColor = System.Drawing.Color.Gray
        Me.ButtonSolretorPrint.Image = CType(resources.GetObject("ButtonSolretorPrint.Image"), System.Drawing.Image)
        Me.ButtonSolretorPrint.Location = New System.Drawing.Point(3, 63)
        Me.ButtonSolretorPrint.Name = "ButtonSolretorPrint"
        Me.ButtonSolretorPrint.Size = New System.Drawing.Size(78, 54)
        Me.ButtonSolretorPrint.TabIndex = 1
        Me.ButtonSolretorPrint.Tag = "5.00"
        Me.ToolTip2.SetToolTip(Me.ButtonSolretorPrint, "Guardar Registo")
        Me.ButtonSolretorPrint.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.Gray
        Me.Button1.Location = New System.Drawing.Point(3, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(78, 54)
        Me.Button1.TabIndex = 0
        Me.ToolTip2.SetToolTip(Me.Button1, "Atualizar Ecrã")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackgroundImage = CType(resources.GetObject("Button4.BackgroundImage"), System.Drawing.Image)
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.ForeColor = System.Drawing.Color.Gray
        Me.Button4.Location = New System.Drawing.Point(3, 123)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(78, 54)
        Me.Button4.TabIndex = 3
        Me.ToolTip2.SetToolTip(Me.Button4, "Eliminar Registo")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.ForeColor = System.Drawing.Color.Gray
        Me.Button3.Location = New System.Drawing.Point(3, 303)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(78, 54)
        Me.Button3.TabIndex = 2
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'ButtonSolretorEliminaSSCC
        '
        Me.ButtonSolretorEliminaSSCC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorEliminaSSCC.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ButtonSolretorEliminaSSCC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSolretorEliminaSSCC.ForeColor = System.Drawing.Color.Gray
        Me.ButtonSolretorEliminaSSCC.Location = New System.Drawing.Point(3, 183)
        Me.ButtonSolretorEliminaSSCC.Name = "ButtonSolretorEliminaSSCC"
        Me.ButtonSolretorEliminaSSCC.Size = New System.Drawing.Size(78, 54)
        Me.ButtonSolretorEliminaSSCC.TabIndex = 5
        Me.ButtonSolretorEliminaSSCC.UseVisualStyleBackColor = True
        '
        'TimerPause
        '
        Me.TimerPause.Interval = 60000
        '
        'PrintForm1
        '
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'TimerPrint1
        '
        Me.TimerPrint1.Interval = 1000
        '
        'FormSolretor2AtividadesPavilhoes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1003, 614)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretor2AtividadesPavilhoes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Atividade Pavilhões"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbDadosMaquina.ResumeLayout(False)
        Me.gbDadosMaquina.PerformLayout()
        CType(Me.dgvIntervencoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbArtigo.ResumeLayout(False)
        Me.gbArtigo.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ButtonSolretorSair As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorEliminaSSCC As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorPrint As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timeretiquetapequena As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents gbDadosMaquina As System.Windows.Forms.GroupBox
    Friend WithEvents btListaArtigos As System.Windows.Forms.Button
    Friend WithEvents gbArtigo As System.Windows.Forms.GroupBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents MpK_Calendar1 As MPK_Calendar.MPK_Calendar
    Friend WithEvents TimerPause As System.Windows.Forms.Timer
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents TimerPrint1 As System.Windows.Forms.Timer
    Friend WithEvents btTabIntervencoes As System.Windows.Forms.Button
    Friend WithEvents lbIntervencao As System.Windows.Forms.Label
    Friend WithEvents cbIntervencao As System.Windows.Forms.ComboBox
    Friend WithEvents cbPavilhao As System.Windows.Forms.ComboBox
    Friend WithEvents tbMotivo As System.Windows.Forms.TextBox
    Friend WithEvents lbMotivo As System.Windows.Forms.Label
    Friend WithEvents blPavilhao As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tbObs As System.Windows.Forms.TextBox
    Friend WithEvents tbPesquisa As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgvIntervencoes As System.Windows.Forms.DataGridView
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents lbDataIntervencao As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbPesquisaPavilhao As System.Windows.Forms.TextBox
End Class
