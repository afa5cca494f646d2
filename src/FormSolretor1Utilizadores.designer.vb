<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretor1Utilizadores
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
        Dim ButtonSolretorEditar As System.Windows.Forms.Button
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor1Utilizadores))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboBoxSolretorSector = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBoxSolretorForm = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBoxSolretorLingua = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxSolretorVoipPassword = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretorVoipUser = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretorTelefone = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretorTelemovel = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretorEmail = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxBln1001SuperUtilizador = New System.Windows.Forms.CheckBox()
        Me.ComboBoxSolretorIDPerfil = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxSolretorIDEticadata = New System.Windows.Forms.TextBox()
        Me.TextBoxPasswordcheck = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretorPassword = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretorLogin = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretorNomeUtilizador = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretorIDUtilizador = New System.Windows.Forms.TextBox()
        Me.DataGridViewSolretorUtilizadores = New System.Windows.Forms.DataGridView()
        Me.ToolTipSolretorResetmenu = New System.Windows.Forms.ToolTip(Me.components)
        Me.ButtonSolretorAlterar = New System.Windows.Forms.Button()
        Me.ButtonSolretorNovo = New System.Windows.Forms.Button()
        Me.ButtonSolretorRemover = New System.Windows.Forms.Button()
        Me.ButtonSolretorFechar = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        ButtonSolretorEditar = New System.Windows.Forms.Button()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridViewSolretorUtilizadores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonSolretorEditar
        '
        ButtonSolretorEditar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        ButtonSolretorEditar.Dock = System.Windows.Forms.DockStyle.Fill
        ButtonSolretorEditar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ButtonSolretorEditar.ForeColor = System.Drawing.Color.LightGray
        ButtonSolretorEditar.Image = CType(resources.GetObject("ButtonSolretorEditar.Image"), System.Drawing.Image)
        ButtonSolretorEditar.Location = New System.Drawing.Point(3, 63)
        ButtonSolretorEditar.Name = "ButtonSolretorEditar"
        ButtonSolretorEditar.Size = New System.Drawing.Size(78, 54)
        ButtonSolretorEditar.TabIndex = 9
        Me.ToolTipSolretorResetmenu.SetToolTip(ButtonSolretorEditar, "Edita Utilizador")
        ButtonSolretorEditar.UseVisualStyleBackColor = True
        AddHandler ButtonSolretorEditar.Click, AddressOf Me.ButtonSolretorEditar_Click
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.ComboBoxSolretorSector)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.ComboBoxSolretorForm)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.ComboBoxSolretorLingua)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(457, 111)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Opções"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(26, 78)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 13)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "Sector:"
        '
        'ComboBoxSolretorSector
        '
        Me.ComboBoxSolretorSector.Enabled = False
        Me.ComboBoxSolretorSector.FormattingEnabled = True
        Me.ComboBoxSolretorSector.Items.AddRange(New Object() {"Português", "Inglês", "Françês", "Espanhol"})
        Me.ComboBoxSolretorSector.Location = New System.Drawing.Point(105, 75)
        Me.ComboBoxSolretorSector.Name = "ComboBoxSolretorSector"
        Me.ComboBoxSolretorSector.Size = New System.Drawing.Size(242, 21)
        Me.ComboBoxSolretorSector.TabIndex = 4
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(9, 51)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(58, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Formulário:"
        '
        'ComboBoxSolretorForm
        '
        Me.ComboBoxSolretorForm.Enabled = False
        Me.ComboBoxSolretorForm.FormattingEnabled = True
        Me.ComboBoxSolretorForm.Items.AddRange(New Object() {"Português", "Inglês", "Françês", "Espanhol"})
        Me.ComboBoxSolretorForm.Location = New System.Drawing.Point(105, 47)
        Me.ComboBoxSolretorForm.Name = "ComboBoxSolretorForm"
        Me.ComboBoxSolretorForm.Size = New System.Drawing.Size(242, 21)
        Me.ComboBoxSolretorForm.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(25, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Lingua:"
        '
        'ComboBoxSolretorLingua
        '
        Me.ComboBoxSolretorLingua.FormattingEnabled = True
        Me.ComboBoxSolretorLingua.Items.AddRange(New Object() {"Português", "Inglês", "Françês", "Espanhol"})
        Me.ComboBoxSolretorLingua.Location = New System.Drawing.Point(105, 19)
        Me.ComboBoxSolretorLingua.Name = "ComboBoxSolretorLingua"
        Me.ComboBoxSolretorLingua.Size = New System.Drawing.Size(242, 21)
        Me.ComboBoxSolretorLingua.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.TextBoxSolretorVoipPassword)
        Me.GroupBox3.Controls.Add(Me.TextBoxSolretorVoipUser)
        Me.GroupBox3.Controls.Add(Me.TextBoxSolretorTelefone)
        Me.GroupBox3.Controls.Add(Me.TextBoxSolretorTelemovel)
        Me.GroupBox3.Controls.Add(Me.TextBoxSolretorEmail)
        Me.GroupBox3.Location = New System.Drawing.Point(25, 24)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(415, 193)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Contactos"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 157)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 13)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Voip Password:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 123)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 13)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Voip Username:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(36, 95)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Telefone:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(29, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Telemóvel:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(54, 33)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(34, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "email:"
        '
        'TextBoxSolretorVoipPassword
        '
        Me.TextBoxSolretorVoipPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSolretorVoipPassword.Location = New System.Drawing.Point(105, 154)
        Me.TextBoxSolretorVoipPassword.Name = "TextBoxSolretorVoipPassword"
        Me.TextBoxSolretorVoipPassword.Size = New System.Drawing.Size(304, 20)
        Me.TextBoxSolretorVoipPassword.TabIndex = 4
        Me.TextBoxSolretorVoipPassword.UseSystemPasswordChar = True
        '
        'TextBoxSolretorVoipUser
        '
        Me.TextBoxSolretorVoipUser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSolretorVoipUser.Location = New System.Drawing.Point(105, 123)
        Me.TextBoxSolretorVoipUser.Name = "TextBoxSolretorVoipUser"
        Me.TextBoxSolretorVoipUser.Size = New System.Drawing.Size(304, 20)
        Me.TextBoxSolretorVoipUser.TabIndex = 3
        '
        'TextBoxSolretorTelefone
        '
        Me.TextBoxSolretorTelefone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSolretorTelefone.Location = New System.Drawing.Point(105, 92)
        Me.TextBoxSolretorTelefone.Name = "TextBoxSolretorTelefone"
        Me.TextBoxSolretorTelefone.Size = New System.Drawing.Size(304, 20)
        Me.TextBoxSolretorTelefone.TabIndex = 2
        '
        'TextBoxSolretorTelemovel
        '
        Me.TextBoxSolretorTelemovel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSolretorTelemovel.Location = New System.Drawing.Point(105, 61)
        Me.TextBoxSolretorTelemovel.Name = "TextBoxSolretorTelemovel"
        Me.TextBoxSolretorTelemovel.Size = New System.Drawing.Size(304, 20)
        Me.TextBoxSolretorTelemovel.TabIndex = 1
        '
        'TextBoxSolretorEmail
        '
        Me.TextBoxSolretorEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSolretorEmail.Location = New System.Drawing.Point(105, 30)
        Me.TextBoxSolretorEmail.Name = "TextBoxSolretorEmail"
        Me.TextBoxSolretorEmail.Size = New System.Drawing.Size(304, 20)
        Me.TextBoxSolretorEmail.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.CheckBoxBln1001SuperUtilizador)
        Me.GroupBox2.Controls.Add(Me.ComboBoxSolretorIDPerfil)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.TextBoxSolretorIDEticadata)
        Me.GroupBox2.Controls.Add(Me.TextBoxPasswordcheck)
        Me.GroupBox2.Controls.Add(Me.TextBoxSolretorPassword)
        Me.GroupBox2.Controls.Add(Me.TextBoxSolretorLogin)
        Me.GroupBox2.Controls.Add(Me.TextBoxSolretorNomeUtilizador)
        Me.GroupBox2.Controls.Add(Me.TextBoxSolretorIDUtilizador)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 18)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(377, 297)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Identificação"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(24, 223)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(170, 17)
        Me.CheckBox2.TabIndex = 14
        Me.CheckBox2.Text = "Administrador (Recebe alertas)"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(24, 269)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(143, 17)
        Me.CheckBox1.TabIndex = 13
        Me.CheckBox1.Text = "Pode Visualizar Formulas"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBoxBln1001SuperUtilizador
        '
        Me.CheckBoxBln1001SuperUtilizador.AutoSize = True
        Me.CheckBoxBln1001SuperUtilizador.Location = New System.Drawing.Point(24, 246)
        Me.CheckBoxBln1001SuperUtilizador.Name = "CheckBoxBln1001SuperUtilizador"
        Me.CheckBoxBln1001SuperUtilizador.Size = New System.Drawing.Size(173, 17)
        Me.CheckBoxBln1001SuperUtilizador.TabIndex = 12
        Me.CheckBoxBln1001SuperUtilizador.Text = "Super Utilizador (Pode Eliminar)"
        Me.CheckBoxBln1001SuperUtilizador.UseVisualStyleBackColor = True
        '
        'ComboBoxSolretorIDPerfil
        '
        Me.ComboBoxSolretorIDPerfil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxSolretorIDPerfil.FormattingEnabled = True
        Me.ComboBoxSolretorIDPerfil.Location = New System.Drawing.Point(105, 150)
        Me.ComboBoxSolretorIDPerfil.Name = "ComboBoxSolretorIDPerfil"
        Me.ComboBoxSolretorIDPerfil.Size = New System.Drawing.Size(266, 21)
        Me.ComboBoxSolretorIDPerfil.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 184)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "ID Eticadata:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(43, 153)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Perfil:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Password:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(40, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Login:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(38, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Nome:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(55, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "ID:"
        '
        'TextBoxSolretorIDEticadata
        '
        Me.TextBoxSolretorIDEticadata.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSolretorIDEticadata.Location = New System.Drawing.Point(105, 181)
        Me.TextBoxSolretorIDEticadata.Name = "TextBoxSolretorIDEticadata"
        Me.TextBoxSolretorIDEticadata.Size = New System.Drawing.Size(266, 20)
        Me.TextBoxSolretorIDEticadata.TabIndex = 5
        '
        'TextBoxPasswordcheck
        '
        Me.TextBoxPasswordcheck.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPasswordcheck.Location = New System.Drawing.Point(183, 120)
        Me.TextBoxPasswordcheck.Name = "TextBoxPasswordcheck"
        Me.TextBoxPasswordcheck.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxPasswordcheck.Size = New System.Drawing.Size(188, 20)
        Me.TextBoxPasswordcheck.TabIndex = 3
        Me.TextBoxPasswordcheck.UseSystemPasswordChar = True
        '
        'TextBoxSolretorPassword
        '
        Me.TextBoxSolretorPassword.Location = New System.Drawing.Point(105, 120)
        Me.TextBoxSolretorPassword.Name = "TextBoxSolretorPassword"
        Me.TextBoxSolretorPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxSolretorPassword.Size = New System.Drawing.Size(69, 20)
        Me.TextBoxSolretorPassword.TabIndex = 3
        Me.TextBoxSolretorPassword.UseSystemPasswordChar = True
        '
        'TextBoxSolretorLogin
        '
        Me.TextBoxSolretorLogin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSolretorLogin.Location = New System.Drawing.Point(105, 90)
        Me.TextBoxSolretorLogin.Name = "TextBoxSolretorLogin"
        Me.TextBoxSolretorLogin.Size = New System.Drawing.Size(266, 20)
        Me.TextBoxSolretorLogin.TabIndex = 2
        '
        'TextBoxSolretorNomeUtilizador
        '
        Me.TextBoxSolretorNomeUtilizador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSolretorNomeUtilizador.Location = New System.Drawing.Point(105, 60)
        Me.TextBoxSolretorNomeUtilizador.Name = "TextBoxSolretorNomeUtilizador"
        Me.TextBoxSolretorNomeUtilizador.Size = New System.Drawing.Size(266, 20)
        Me.TextBoxSolretorNomeUtilizador.TabIndex = 1
        '
        'TextBoxSolretorIDUtilizador
        '
        Me.TextBoxSolretorIDUtilizador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSolretorIDUtilizador.Enabled = False
        Me.TextBoxSolretorIDUtilizador.Location = New System.Drawing.Point(105, 30)
        Me.TextBoxSolretorIDUtilizador.Name = "TextBoxSolretorIDUtilizador"
        Me.TextBoxSolretorIDUtilizador.Size = New System.Drawing.Size(266, 20)
        Me.TextBoxSolretorIDUtilizador.TabIndex = 0
        '
        'DataGridViewSolretorUtilizadores
        '
        Me.DataGridViewSolretorUtilizadores.AllowUserToAddRows = False
        Me.DataGridViewSolretorUtilizadores.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewSolretorUtilizadores.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewSolretorUtilizadores.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewSolretorUtilizadores.BackgroundColor = System.Drawing.SystemColors.Window
        Me.DataGridViewSolretorUtilizadores.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SunkenHorizontal
        Me.DataGridViewSolretorUtilizadores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewSolretorUtilizadores.EnableHeadersVisualStyles = False
        Me.DataGridViewSolretorUtilizadores.Location = New System.Drawing.Point(12, 12)
        Me.DataGridViewSolretorUtilizadores.MultiSelect = False
        Me.DataGridViewSolretorUtilizadores.Name = "DataGridViewSolretorUtilizadores"
        Me.DataGridViewSolretorUtilizadores.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewSolretorUtilizadores.Size = New System.Drawing.Size(396, 590)
        Me.DataGridViewSolretorUtilizadores.TabIndex = 3
        '
        'ButtonSolretorAlterar
        '
        Me.ButtonSolretorAlterar.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSolretorAlterar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonSolretorAlterar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorAlterar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSolretorAlterar.ForeColor = System.Drawing.Color.LightGray
        Me.ButtonSolretorAlterar.Image = CType(resources.GetObject("ButtonSolretorAlterar.Image"), System.Drawing.Image)
        Me.ButtonSolretorAlterar.Location = New System.Drawing.Point(3, 183)
        Me.ButtonSolretorAlterar.Name = "ButtonSolretorAlterar"
        Me.ButtonSolretorAlterar.Size = New System.Drawing.Size(78, 54)
        Me.ButtonSolretorAlterar.TabIndex = 12
        Me.ToolTipSolretorResetmenu.SetToolTip(Me.ButtonSolretorAlterar, "Grava Alterações")
        Me.ButtonSolretorAlterar.UseVisualStyleBackColor = False
        '
        'ButtonSolretorNovo
        '
        Me.ButtonSolretorNovo.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSolretorNovo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonSolretorNovo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorNovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSolretorNovo.ForeColor = System.Drawing.Color.LightGray
        Me.ButtonSolretorNovo.Image = CType(resources.GetObject("ButtonSolretorNovo.Image"), System.Drawing.Image)
        Me.ButtonSolretorNovo.Location = New System.Drawing.Point(3, 3)
        Me.ButtonSolretorNovo.Name = "ButtonSolretorNovo"
        Me.ButtonSolretorNovo.Size = New System.Drawing.Size(78, 54)
        Me.ButtonSolretorNovo.TabIndex = 8
        Me.ToolTipSolretorResetmenu.SetToolTip(Me.ButtonSolretorNovo, "Adiciona Novo Utilizador")
        Me.ButtonSolretorNovo.UseVisualStyleBackColor = False
        '
        'ButtonSolretorRemover
        '
        Me.ButtonSolretorRemover.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonSolretorRemover.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorRemover.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSolretorRemover.ForeColor = System.Drawing.Color.LightGray
        Me.ButtonSolretorRemover.Image = CType(resources.GetObject("ButtonSolretorRemover.Image"), System.Drawing.Image)
        Me.ButtonSolretorRemover.Location = New System.Drawing.Point(3, 123)
        Me.ButtonSolretorRemover.Name = "ButtonSolretorRemover"
        Me.ButtonSolretorRemover.Size = New System.Drawing.Size(78, 54)
        Me.ButtonSolretorRemover.TabIndex = 10
        Me.ToolTipSolretorResetmenu.SetToolTip(Me.ButtonSolretorRemover, "Elimina Utilizador")
        Me.ButtonSolretorRemover.UseVisualStyleBackColor = True
        '
        'ButtonSolretorFechar
        '
        Me.ButtonSolretorFechar.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSolretorFechar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonSolretorFechar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorFechar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSolretorFechar.ForeColor = System.Drawing.Color.LightGray
        Me.ButtonSolretorFechar.Image = CType(resources.GetObject("ButtonSolretorFechar.Image"), System.Drawing.Image)
        Me.ButtonSolretorFechar.Location = New System.Drawing.Point(3, 557)
        Me.ButtonSolretorFechar.Name = "ButtonSolretorFechar"
        Me.ButtonSolretorFechar.Size = New System.Drawing.Size(78, 54)
        Me.ButtonSolretorFechar.TabIndex = 11
        Me.ToolTipSolretorResetmenu.SetToolTip(Me.ButtonSolretorFechar, "Fecha Janela")
        Me.ButtonSolretorFechar.UseVisualStyleBackColor = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Silver
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Panel1.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridViewSolretorUtilizadores)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1003, 614)
        Me.SplitContainer1.SplitterDistance = 915
        Me.SplitContainer1.TabIndex = 13
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(426, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(477, 590)
        Me.TabControl1.TabIndex = 9
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(469, 564)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Contactos"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(469, 564)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Identificação"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(469, 564)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Opções e Acessos"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Silver
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorFechar, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorNovo, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(ButtonSolretorEditar, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorRemover, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorAlterar, 0, 3)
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
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(3, 423)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(78, 68)
        Me.Button1.TabIndex = 11
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'FormSolretor1Utilizadores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(1003, 614)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretor1Utilizadores"
        Me.Text = "Gestão de Utilizadores e Perfis"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DataGridViewSolretorUtilizadores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridViewSolretorUtilizadores As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonSolretorFechar As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorRemover As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorNovo As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorAlterar As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxSolretorIDPerfil As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSolretorIDEticadata As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSolretorPassword As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSolretorLogin As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSolretorNomeUtilizador As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSolretorIDUtilizador As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSolretorVoipPassword As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSolretorVoipUser As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSolretorTelefone As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSolretorTelemovel As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSolretorEmail As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSolretorLingua As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSolretorForm As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSolretorSector As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTipSolretorResetmenu As System.Windows.Forms.ToolTip
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBoxPasswordcheck As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxBln1001SuperUtilizador As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CheckBox2 As CheckBox
End Class
