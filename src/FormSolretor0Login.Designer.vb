<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretor0Login
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents UsernameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Botao_Login_OK As System.Windows.Forms.Button
    Friend WithEvents Botao_Login_Cancel As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor0Login))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Botao_LoginSystem_Cancel = New System.Windows.Forms.Button()
        Me.Botao_LoginSystem_Ok = New System.Windows.Forms.Button()
        Me.ComboBoxTipoSQL = New System.Windows.Forms.ComboBox()
        Me.TextBoxSolretorPaisEan = New System.Windows.Forms.TextBox()
        Me.TextBoxPrint = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretorRegCodipor = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretorEtiPass = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretorSqlPass = New System.Windows.Forms.TextBox()
        Me.ComboBoxSolretorSistema = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label_TipoSQL = New System.Windows.Forms.Label()
        Me.Label_ServidorSQL = New System.Windows.Forms.Label()
        Me.Label_BDadosERP = New System.Windows.Forms.Label()
        Me.ComboBoxSolretorSessao = New System.Windows.Forms.ComboBox()
        Me.Label_PaisEAN = New System.Windows.Forms.Label()
        Me.Label_ERPPass = New System.Windows.Forms.Label()
        Me.Label_Impressora = New System.Windows.Forms.Label()
        Me.Label_RegCodipor = New System.Windows.Forms.Label()
        Me.Label_ERPUser = New System.Windows.Forms.Label()
        Me.Label_SQLPass = New System.Windows.Forms.Label()
        Me.Label_SQLUser = New System.Windows.Forms.Label()
        Me.Label_Sistema = New System.Windows.Forms.Label()
        Me.ComboBoxSolretorEtiUser = New System.Windows.Forms.ComboBox()
        Me.Label_BDadosSOLRETOR = New System.Windows.Forms.Label()
        Me.ComboBoxSolretorSqlUser = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSolretorExercício = New System.Windows.Forms.ComboBox()
        Me.Label_Exercicio = New System.Windows.Forms.Label()
        Me.ComboBoxRstsERVIDOR = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSolretorBd = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.Botao_TecladoToutchOff = New System.Windows.Forms.Button()
        Me.PanelDadosServidor = New System.Windows.Forms.Panel()
        Me.LabelSolretorServer = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelSolretorExercicio = New System.Windows.Forms.Label()
        Me.LabelSolretorLicençaNome = New System.Windows.Forms.Label()
        Me.LabelRSTPC = New System.Windows.Forms.Label()
        Me.LabelSolretorBD = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Botao_Login_Cancel = New System.Windows.Forms.Button()
        Me.Botao_Login_TecladoToutchOn = New System.Windows.Forms.Button()
        Me.Botao_Login_OK = New System.Windows.Forms.Button()
        Me.Botao_Login_SystemSetup = New System.Windows.Forms.Button()
        Me.LabelSolretorSessao = New System.Windows.Forms.Label()
        Me.UsernameLabel = New System.Windows.Forms.Label()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.UsernameTextBox = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelDadosServidor.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Botao_LoginSystem_Cancel)
        Me.Panel2.Controls.Add(Me.Botao_LoginSystem_Ok)
        Me.Panel2.Controls.Add(Me.ComboBoxTipoSQL)
        Me.Panel2.Controls.Add(Me.TextBoxSolretorPaisEan)
        Me.Panel2.Controls.Add(Me.TextBoxPrint)
        Me.Panel2.Controls.Add(Me.TextBoxSolretorRegCodipor)
        Me.Panel2.Controls.Add(Me.TextBoxSolretorEtiPass)
        Me.Panel2.Controls.Add(Me.TextBoxSolretorSqlPass)
        Me.Panel2.Controls.Add(Me.ComboBoxSolretorSistema)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label_TipoSQL)
        Me.Panel2.Controls.Add(Me.Label_ServidorSQL)
        Me.Panel2.Controls.Add(Me.Label_BDadosERP)
        Me.Panel2.Controls.Add(Me.ComboBoxSolretorSessao)
        Me.Panel2.Controls.Add(Me.Label_PaisEAN)
        Me.Panel2.Controls.Add(Me.Label_ERPPass)
        Me.Panel2.Controls.Add(Me.Label_Impressora)
        Me.Panel2.Controls.Add(Me.Label_RegCodipor)
        Me.Panel2.Controls.Add(Me.Label_ERPUser)
        Me.Panel2.Controls.Add(Me.Label_SQLPass)
        Me.Panel2.Controls.Add(Me.Label_SQLUser)
        Me.Panel2.Controls.Add(Me.Label_Sistema)
        Me.Panel2.Controls.Add(Me.ComboBoxSolretorEtiUser)
        Me.Panel2.Controls.Add(Me.Label_BDadosSOLRETOR)
        Me.Panel2.Controls.Add(Me.ComboBoxSolretorSqlUser)
        Me.Panel2.Controls.Add(Me.ComboBoxSolretorExercício)
        Me.Panel2.Controls.Add(Me.Label_Exercicio)
        Me.Panel2.Controls.Add(Me.ComboBoxRstsERVIDOR)
        Me.Panel2.Controls.Add(Me.ComboBoxSolretorBd)
        Me.Panel2.Location = New System.Drawing.Point(0, 365)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(697, 285)
        Me.Panel2.TabIndex = 19
        Me.Panel2.Visible = False
        '
        'Botao_LoginSystem_Cancel
        '
        Me.Botao_LoginSystem_Cancel.BackColor = System.Drawing.Color.Transparent
        Me.Botao_LoginSystem_Cancel.BackgroundImage = CType(resources.GetObject("Botao_LoginSystem_Cancel.BackgroundImage"), System.Drawing.Image)
        Me.Botao_LoginSystem_Cancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Botao_LoginSystem_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Botao_LoginSystem_Cancel.ForeColor = System.Drawing.Color.LightGray
        Me.Botao_LoginSystem_Cancel.Location = New System.Drawing.Point(466, 230)
        Me.Botao_LoginSystem_Cancel.Name = "Botao_LoginSystem_Cancel"
        Me.Botao_LoginSystem_Cancel.Size = New System.Drawing.Size(48, 48)
        Me.Botao_LoginSystem_Cancel.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.Botao_LoginSystem_Cancel, "Cancela as Alterações Efectuadas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " e Sai sem Gravar")
        Me.Botao_LoginSystem_Cancel.UseVisualStyleBackColor = False
        '
        'Botao_LoginSystem_Ok
        '
        Me.Botao_LoginSystem_Ok.BackColor = System.Drawing.Color.Transparent
        Me.Botao_LoginSystem_Ok.BackgroundImage = CType(resources.GetObject("Botao_LoginSystem_Ok.BackgroundImage"), System.Drawing.Image)
        Me.Botao_LoginSystem_Ok.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Botao_LoginSystem_Ok.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Botao_LoginSystem_Ok.ForeColor = System.Drawing.Color.Silver
        Me.Botao_LoginSystem_Ok.Location = New System.Drawing.Point(520, 230)
        Me.Botao_LoginSystem_Ok.Name = "Botao_LoginSystem_Ok"
        Me.Botao_LoginSystem_Ok.Size = New System.Drawing.Size(48, 48)
        Me.Botao_LoginSystem_Ok.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.Botao_LoginSystem_Ok, "Grava Alterações e Sai")
        Me.Botao_LoginSystem_Ok.UseVisualStyleBackColor = False
        '
        'ComboBoxTipoSQL
        '
        Me.ComboBoxTipoSQL.FormattingEnabled = True
        Me.ComboBoxTipoSQL.Items.AddRange(New Object() {"SQL 2008", "SQL 2005"})
        Me.ComboBoxTipoSQL.Location = New System.Drawing.Point(201, 72)
        Me.ComboBoxTipoSQL.Name = "ComboBoxTipoSQL"
        Me.ComboBoxTipoSQL.Size = New System.Drawing.Size(110, 21)
        Me.ComboBoxTipoSQL.TabIndex = 20
        Me.ComboBoxTipoSQL.Text = "SQL 2008"
        '
        'TextBoxSolretorPaisEan
        '
        Me.TextBoxSolretorPaisEan.Location = New System.Drawing.Point(397, 179)
        Me.TextBoxSolretorPaisEan.Name = "TextBoxSolretorPaisEan"
        Me.TextBoxSolretorPaisEan.Size = New System.Drawing.Size(171, 20)
        Me.TextBoxSolretorPaisEan.TabIndex = 19
        '
        'TextBoxPrint
        '
        Me.TextBoxPrint.Location = New System.Drawing.Point(201, 205)
        Me.TextBoxPrint.Name = "TextBoxPrint"
        Me.TextBoxPrint.Size = New System.Drawing.Size(367, 20)
        Me.TextBoxPrint.TabIndex = 19
        '
        'TextBoxSolretorRegCodipor
        '
        Me.TextBoxSolretorRegCodipor.Location = New System.Drawing.Point(201, 179)
        Me.TextBoxSolretorRegCodipor.Name = "TextBoxSolretorRegCodipor"
        Me.TextBoxSolretorRegCodipor.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxSolretorRegCodipor.TabIndex = 19
        '
        'TextBoxSolretorEtiPass
        '
        Me.TextBoxSolretorEtiPass.AcceptsReturn = True
        Me.TextBoxSolretorEtiPass.BackColor = System.Drawing.Color.Cornsilk
        Me.TextBoxSolretorEtiPass.Location = New System.Drawing.Point(397, 153)
        Me.TextBoxSolretorEtiPass.Name = "TextBoxSolretorEtiPass"
        Me.TextBoxSolretorEtiPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxSolretorEtiPass.Size = New System.Drawing.Size(171, 20)
        Me.TextBoxSolretorEtiPass.TabIndex = 19
        Me.TextBoxSolretorEtiPass.UseSystemPasswordChar = True
        '
        'TextBoxSolretorSqlPass
        '
        Me.TextBoxSolretorSqlPass.BackColor = System.Drawing.Color.Cornsilk
        Me.TextBoxSolretorSqlPass.Location = New System.Drawing.Point(397, 99)
        Me.TextBoxSolretorSqlPass.Name = "TextBoxSolretorSqlPass"
        Me.TextBoxSolretorSqlPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxSolretorSqlPass.Size = New System.Drawing.Size(171, 20)
        Me.TextBoxSolretorSqlPass.TabIndex = 19
        Me.TextBoxSolretorSqlPass.UseSystemPasswordChar = True
        '
        'ComboBoxSolretorSistema
        '
        Me.ComboBoxSolretorSistema.Enabled = False
        Me.ComboBoxSolretorSistema.FormattingEnabled = True
        Me.ComboBoxSolretorSistema.Location = New System.Drawing.Point(201, 230)
        Me.ComboBoxSolretorSistema.Name = "ComboBoxSolretorSistema"
        Me.ComboBoxSolretorSistema.Size = New System.Drawing.Size(110, 21)
        Me.ComboBoxSolretorSistema.TabIndex = 18
        Me.ComboBoxSolretorSistema.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label8.Location = New System.Drawing.Point(153, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(368, 23)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "C O N F I G U R A Ç Ã O "
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_TipoSQL
        '
        Me.Label_TipoSQL.AutoSize = True
        Me.Label_TipoSQL.BackColor = System.Drawing.Color.Transparent
        Me.Label_TipoSQL.Location = New System.Drawing.Point(108, 76)
        Me.Label_TipoSQL.Name = "Label_TipoSQL"
        Me.Label_TipoSQL.Size = New System.Drawing.Size(52, 13)
        Me.Label_TipoSQL.TabIndex = 8
        Me.Label_TipoSQL.Text = "Tipo SQL"
        Me.Label_TipoSQL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_ServidorSQL
        '
        Me.Label_ServidorSQL.AutoSize = True
        Me.Label_ServidorSQL.BackColor = System.Drawing.Color.Transparent
        Me.Label_ServidorSQL.Location = New System.Drawing.Point(108, 48)
        Me.Label_ServidorSQL.Name = "Label_ServidorSQL"
        Me.Label_ServidorSQL.Size = New System.Drawing.Size(70, 13)
        Me.Label_ServidorSQL.TabIndex = 8
        Me.Label_ServidorSQL.Text = "&Servidor SQL"
        Me.Label_ServidorSQL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_BDadosERP
        '
        Me.Label_BDadosERP.AutoSize = True
        Me.Label_BDadosERP.BackColor = System.Drawing.Color.Transparent
        Me.Label_BDadosERP.Location = New System.Drawing.Point(108, 103)
        Me.Label_BDadosERP.Name = "Label_BDadosERP"
        Me.Label_BDadosERP.Size = New System.Drawing.Size(90, 13)
        Me.Label_BDadosERP.TabIndex = 9
        Me.Label_BDadosERP.Text = "&Base Dados ERP"
        Me.Label_BDadosERP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxSolretorSessao
        '
        Me.ComboBoxSolretorSessao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSolretorSessao.FormattingEnabled = True
        Me.ComboBoxSolretorSessao.Location = New System.Drawing.Point(201, 153)
        Me.ComboBoxSolretorSessao.Name = "ComboBoxSolretorSessao"
        Me.ComboBoxSolretorSessao.Size = New System.Drawing.Size(110, 21)
        Me.ComboBoxSolretorSessao.TabIndex = 16
        '
        'Label_PaisEAN
        '
        Me.Label_PaisEAN.AutoSize = True
        Me.Label_PaisEAN.BackColor = System.Drawing.Color.Transparent
        Me.Label_PaisEAN.Location = New System.Drawing.Point(340, 182)
        Me.Label_PaisEAN.Name = "Label_PaisEAN"
        Me.Label_PaisEAN.Size = New System.Drawing.Size(54, 13)
        Me.Label_PaisEAN.TabIndex = 9
        Me.Label_PaisEAN.Text = "País EAN"
        Me.Label_PaisEAN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_ERPPass
        '
        Me.Label_ERPPass.AutoSize = True
        Me.Label_ERPPass.BackColor = System.Drawing.Color.Transparent
        Me.Label_ERPPass.Location = New System.Drawing.Point(339, 156)
        Me.Label_ERPPass.Name = "Label_ERPPass"
        Me.Label_ERPPass.Size = New System.Drawing.Size(55, 13)
        Me.Label_ERPPass.TabIndex = 9
        Me.Label_ERPPass.Text = "ERP Pass"
        Me.Label_ERPPass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Impressora
        '
        Me.Label_Impressora.AutoSize = True
        Me.Label_Impressora.BackColor = System.Drawing.Color.Transparent
        Me.Label_Impressora.Location = New System.Drawing.Point(108, 208)
        Me.Label_Impressora.Name = "Label_Impressora"
        Me.Label_Impressora.Size = New System.Drawing.Size(58, 13)
        Me.Label_Impressora.TabIndex = 9
        Me.Label_Impressora.Text = "Impressora"
        '
        'Label_RegCodipor
        '
        Me.Label_RegCodipor.AutoSize = True
        Me.Label_RegCodipor.BackColor = System.Drawing.Color.Transparent
        Me.Label_RegCodipor.Location = New System.Drawing.Point(108, 182)
        Me.Label_RegCodipor.Name = "Label_RegCodipor"
        Me.Label_RegCodipor.Size = New System.Drawing.Size(69, 13)
        Me.Label_RegCodipor.TabIndex = 9
        Me.Label_RegCodipor.Text = "Reg. Codipor"
        Me.Label_RegCodipor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_ERPUser
        '
        Me.Label_ERPUser.AutoSize = True
        Me.Label_ERPUser.BackColor = System.Drawing.Color.Transparent
        Me.Label_ERPUser.Location = New System.Drawing.Point(340, 129)
        Me.Label_ERPUser.Name = "Label_ERPUser"
        Me.Label_ERPUser.Size = New System.Drawing.Size(54, 13)
        Me.Label_ERPUser.TabIndex = 9
        Me.Label_ERPUser.Text = "ERP User"
        Me.Label_ERPUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_SQLPass
        '
        Me.Label_SQLPass.AutoSize = True
        Me.Label_SQLPass.BackColor = System.Drawing.Color.Transparent
        Me.Label_SQLPass.Location = New System.Drawing.Point(340, 102)
        Me.Label_SQLPass.Name = "Label_SQLPass"
        Me.Label_SQLPass.Size = New System.Drawing.Size(54, 13)
        Me.Label_SQLPass.TabIndex = 9
        Me.Label_SQLPass.Text = "SQL Pass"
        Me.Label_SQLPass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_SQLUser
        '
        Me.Label_SQLUser.AutoSize = True
        Me.Label_SQLUser.BackColor = System.Drawing.Color.Transparent
        Me.Label_SQLUser.Location = New System.Drawing.Point(341, 76)
        Me.Label_SQLUser.Name = "Label_SQLUser"
        Me.Label_SQLUser.Size = New System.Drawing.Size(53, 13)
        Me.Label_SQLUser.TabIndex = 9
        Me.Label_SQLUser.Text = "SQL User"
        Me.Label_SQLUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Sistema
        '
        Me.Label_Sistema.AutoSize = True
        Me.Label_Sistema.BackColor = System.Drawing.Color.Transparent
        Me.Label_Sistema.Enabled = False
        Me.Label_Sistema.Location = New System.Drawing.Point(108, 233)
        Me.Label_Sistema.Name = "Label_Sistema"
        Me.Label_Sistema.Size = New System.Drawing.Size(44, 13)
        Me.Label_Sistema.TabIndex = 9
        Me.Label_Sistema.Text = "Sistema"
        Me.Label_Sistema.Visible = False
        '
        'ComboBoxSolretorEtiUser
        '
        Me.ComboBoxSolretorEtiUser.BackColor = System.Drawing.Color.Cornsilk
        Me.ComboBoxSolretorEtiUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSolretorEtiUser.FormattingEnabled = True
        Me.ComboBoxSolretorEtiUser.Location = New System.Drawing.Point(397, 125)
        Me.ComboBoxSolretorEtiUser.Name = "ComboBoxSolretorEtiUser"
        Me.ComboBoxSolretorEtiUser.Size = New System.Drawing.Size(171, 21)
        Me.ComboBoxSolretorEtiUser.TabIndex = 16
        '
        'Label_BDadosSOLRETOR
        '
        Me.Label_BDadosSOLRETOR.AutoSize = True
        Me.Label_BDadosSOLRETOR.BackColor = System.Drawing.Color.Transparent
        Me.Label_BDadosSOLRETOR.Location = New System.Drawing.Point(108, 129)
        Me.Label_BDadosSOLRETOR.Name = "Label_BDadosSOLRETOR"
        Me.Label_BDadosSOLRETOR.Size = New System.Drawing.Size(90, 13)
        Me.Label_BDadosSOLRETOR.TabIndex = 9
        Me.Label_BDadosSOLRETOR.Text = "Base Dados SOLRETOR"
        Me.Label_BDadosSOLRETOR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxSolretorSqlUser
        '
        Me.ComboBoxSolretorSqlUser.BackColor = System.Drawing.Color.Cornsilk
        Me.ComboBoxSolretorSqlUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSolretorSqlUser.FormattingEnabled = True
        Me.ComboBoxSolretorSqlUser.Location = New System.Drawing.Point(397, 72)
        Me.ComboBoxSolretorSqlUser.Name = "ComboBoxSolretorSqlUser"
        Me.ComboBoxSolretorSqlUser.Size = New System.Drawing.Size(171, 21)
        Me.ComboBoxSolretorSqlUser.TabIndex = 16
        '
        'ComboBoxSolretorExercício
        '
        Me.ComboBoxSolretorExercício.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSolretorExercício.FormattingEnabled = True
        Me.ComboBoxSolretorExercício.Location = New System.Drawing.Point(201, 125)
        Me.ComboBoxSolretorExercício.Name = "ComboBoxSolretorExercício"
        Me.ComboBoxSolretorExercício.Size = New System.Drawing.Size(110, 21)
        Me.ComboBoxSolretorExercício.TabIndex = 16
        '
        'Label_Exercicio
        '
        Me.Label_Exercicio.AutoSize = True
        Me.Label_Exercicio.BackColor = System.Drawing.Color.Transparent
        Me.Label_Exercicio.Location = New System.Drawing.Point(108, 157)
        Me.Label_Exercicio.Name = "Label_Exercicio"
        Me.Label_Exercicio.Size = New System.Drawing.Size(52, 13)
        Me.Label_Exercicio.TabIndex = 9
        Me.Label_Exercicio.Text = "Exercício"
        Me.Label_Exercicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxRstsERVIDOR
        '
        Me.ComboBoxRstsERVIDOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRstsERVIDOR.FormattingEnabled = True
        Me.ComboBoxRstsERVIDOR.Location = New System.Drawing.Point(201, 45)
        Me.ComboBoxRstsERVIDOR.Name = "ComboBoxRstsERVIDOR"
        Me.ComboBoxRstsERVIDOR.Size = New System.Drawing.Size(367, 21)
        Me.ComboBoxRstsERVIDOR.TabIndex = 11
        '
        'ComboBoxSolretorBd
        '
        Me.ComboBoxSolretorBd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSolretorBd.FormattingEnabled = True
        Me.ComboBoxSolretorBd.Location = New System.Drawing.Point(201, 99)
        Me.ComboBoxSolretorBd.Name = "ComboBoxSolretorBd"
        Me.ComboBoxSolretorBd.Size = New System.Drawing.Size(110, 21)
        Me.ComboBoxSolretorBd.TabIndex = 12
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DimGray
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PasswordLabel)
        Me.Panel1.Controls.Add(Me.Botao_TecladoToutchOff)
        Me.Panel1.Controls.Add(Me.PanelDadosServidor)
        Me.Panel1.Controls.Add(Me.Botao_Login_Cancel)
        Me.Panel1.Controls.Add(Me.Botao_Login_TecladoToutchOn)
        Me.Panel1.Controls.Add(Me.Botao_Login_OK)
        Me.Panel1.Controls.Add(Me.Botao_Login_SystemSetup)
        Me.Panel1.Controls.Add(Me.LabelSolretorSessao)
        Me.Panel1.Controls.Add(Me.UsernameLabel)
        Me.Panel1.Controls.Add(Me.PasswordTextBox)
        Me.Panel1.Controls.Add(Me.UsernameTextBox)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(685, 329)
        Me.Panel1.TabIndex = 14
        '
        'PasswordLabel
        '
        Me.PasswordLabel.BackColor = System.Drawing.Color.Transparent
        Me.PasswordLabel.ForeColor = System.Drawing.Color.White
        Me.PasswordLabel.Location = New System.Drawing.Point(356, 268)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(55, 13)
        Me.PasswordLabel.TabIndex = 2
        Me.PasswordLabel.Text = "&Password"
        Me.PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Botao_TecladoToutchOff
        '
        Me.Botao_TecladoToutchOff.BackColor = System.Drawing.Color.Transparent
        Me.Botao_TecladoToutchOff.BackgroundImage = CType(resources.GetObject("Botao_TecladoToutchOff.BackgroundImage"), System.Drawing.Image)
        Me.Botao_TecladoToutchOff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Botao_TecladoToutchOff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Botao_TecladoToutchOff.ForeColor = System.Drawing.Color.Gray
        Me.Botao_TecladoToutchOff.Location = New System.Drawing.Point(82, 246)
        Me.Botao_TecladoToutchOff.Name = "Botao_TecladoToutchOff"
        Me.Botao_TecladoToutchOff.Size = New System.Drawing.Size(56, 56)
        Me.Botao_TecladoToutchOff.TabIndex = 27
        Me.Botao_TecladoToutchOff.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.Botao_TecladoToutchOff, "Activa Teclado no Ecrã")
        Me.Botao_TecladoToutchOff.UseVisualStyleBackColor = False
        '
        'PanelDadosServidor
        '
        Me.PanelDadosServidor.BackColor = System.Drawing.Color.Gray
        Me.PanelDadosServidor.Controls.Add(Me.LabelSolretorServer)
        Me.PanelDadosServidor.Controls.Add(Me.Label7)
        Me.PanelDadosServidor.Controls.Add(Me.LabelSolretorExercicio)
        Me.PanelDadosServidor.Controls.Add(Me.LabelSolretorLicençaNome)
        Me.PanelDadosServidor.Controls.Add(Me.LabelRSTPC)
        Me.PanelDadosServidor.Controls.Add(Me.LabelSolretorBD)
        Me.PanelDadosServidor.Controls.Add(Me.Label5)
        Me.PanelDadosServidor.Controls.Add(Me.Label19)
        Me.PanelDadosServidor.Controls.Add(Me.Label20)
        Me.PanelDadosServidor.Controls.Add(Me.Label21)
        Me.PanelDadosServidor.Location = New System.Drawing.Point(432, 87)
        Me.PanelDadosServidor.Name = "PanelDadosServidor"
        Me.PanelDadosServidor.Size = New System.Drawing.Size(225, 105)
        Me.PanelDadosServidor.TabIndex = 26
        Me.PanelDadosServidor.Visible = False
        '
        'LabelSolretorServer
        '
        Me.LabelSolretorServer.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorServer.Font = New System.Drawing.Font("Arial Rounded MT Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorServer.ForeColor = System.Drawing.Color.White
        Me.LabelSolretorServer.Location = New System.Drawing.Point(75, 6)
        Me.LabelSolretorServer.Name = "LabelSolretorServer"
        Me.LabelSolretorServer.Size = New System.Drawing.Size(180, 13)
        Me.LabelSolretorServer.TabIndex = 15
        Me.LabelSolretorServer.Text = "Servidor SQL"
        Me.LabelSolretorServer.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(7, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 14)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Software Licenciado a:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LabelSolretorExercicio
        '
        Me.LabelSolretorExercicio.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorExercicio.Font = New System.Drawing.Font("Arial Rounded MT Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorExercicio.ForeColor = System.Drawing.Color.White
        Me.LabelSolretorExercicio.Location = New System.Drawing.Point(75, 32)
        Me.LabelSolretorExercicio.Name = "LabelSolretorExercicio"
        Me.LabelSolretorExercicio.Size = New System.Drawing.Size(180, 13)
        Me.LabelSolretorExercicio.TabIndex = 15
        Me.LabelSolretorExercicio.Text = "EX 2007"
        Me.LabelSolretorExercicio.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LabelSolretorLicençaNome
        '
        Me.LabelSolretorLicençaNome.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorLicençaNome.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorLicençaNome.ForeColor = System.Drawing.Color.White
        Me.LabelSolretorLicençaNome.Location = New System.Drawing.Point(7, 86)
        Me.LabelSolretorLicençaNome.Name = "LabelSolretorLicençaNome"
        Me.LabelSolretorLicençaNome.Size = New System.Drawing.Size(251, 14)
        Me.LabelSolretorLicençaNome.TabIndex = 1
        Me.LabelSolretorLicençaNome.Text = "Demonstrativo"
        Me.LabelSolretorLicençaNome.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LabelRSTPC
        '
        Me.LabelRSTPC.BackColor = System.Drawing.Color.Transparent
        Me.LabelRSTPC.Font = New System.Drawing.Font("Arial Rounded MT Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRSTPC.ForeColor = System.Drawing.Color.White
        Me.LabelRSTPC.Location = New System.Drawing.Point(75, 45)
        Me.LabelRSTPC.Name = "LabelRSTPC"
        Me.LabelRSTPC.Size = New System.Drawing.Size(180, 13)
        Me.LabelRSTPC.TabIndex = 25
        Me.LabelRSTPC.Text = "EX 2007"
        Me.LabelRSTPC.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LabelSolretorBD
        '
        Me.LabelSolretorBD.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorBD.Font = New System.Drawing.Font("Arial Rounded MT Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorBD.ForeColor = System.Drawing.Color.White
        Me.LabelSolretorBD.Location = New System.Drawing.Point(75, 19)
        Me.LabelSolretorBD.Name = "LabelSolretorBD"
        Me.LabelSolretorBD.Size = New System.Drawing.Size(180, 13)
        Me.LabelSolretorBD.TabIndex = 15
        Me.LabelSolretorBD.Text = "BD SOLRETOR"
        Me.LabelSolretorBD.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label5.Location = New System.Drawing.Point(19, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 11)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Servidor SQL:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label19.Location = New System.Drawing.Point(5, 21)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(68, 11)
        Me.Label19.TabIndex = 22
        Me.Label19.Text = "Base Dados SOLRETOR:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label20.Location = New System.Drawing.Point(5, 34)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(68, 11)
        Me.Label20.TabIndex = 23
        Me.Label20.Text = "Base Dados ERP:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label21.Location = New System.Drawing.Point(19, 47)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(54, 11)
        Me.Label21.TabIndex = 24
        Me.Label21.Text = "Computador:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Botao_Login_Cancel
        '
        Me.Botao_Login_Cancel.BackColor = System.Drawing.Color.Transparent
        Me.Botao_Login_Cancel.BackgroundImage = CType(resources.GetObject("Botao_Login_Cancel.BackgroundImage"), System.Drawing.Image)
        Me.Botao_Login_Cancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Botao_Login_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Botao_Login_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Botao_Login_Cancel.ForeColor = System.Drawing.Color.Gray
        Me.Botao_Login_Cancel.Location = New System.Drawing.Point(217, 247)
        Me.Botao_Login_Cancel.Name = "Botao_Login_Cancel"
        Me.Botao_Login_Cancel.Size = New System.Drawing.Size(56, 56)
        Me.Botao_Login_Cancel.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.Botao_Login_Cancel, "Cancela e Sai da Aplicação")
        Me.Botao_Login_Cancel.UseVisualStyleBackColor = False
        '
        'Botao_Login_TecladoToutchOn
        '
        Me.Botao_Login_TecladoToutchOn.BackColor = System.Drawing.Color.Transparent
        Me.Botao_Login_TecladoToutchOn.BackgroundImage = CType(resources.GetObject("Botao_Login_TecladoToutchOn.BackgroundImage"), System.Drawing.Image)
        Me.Botao_Login_TecladoToutchOn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Botao_Login_TecladoToutchOn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Botao_Login_TecladoToutchOn.ForeColor = System.Drawing.Color.Gray
        Me.Botao_Login_TecladoToutchOn.Location = New System.Drawing.Point(82, 246)
        Me.Botao_Login_TecladoToutchOn.Name = "Botao_Login_TecladoToutchOn"
        Me.Botao_Login_TecladoToutchOn.Size = New System.Drawing.Size(56, 56)
        Me.Botao_Login_TecladoToutchOn.TabIndex = 13
        Me.Botao_Login_TecladoToutchOn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.Botao_Login_TecladoToutchOn, "Desliga Teclado no Ecrã")
        Me.Botao_Login_TecladoToutchOn.UseVisualStyleBackColor = False
        '
        'Botao_Login_OK
        '
        Me.Botao_Login_OK.BackColor = System.Drawing.Color.Transparent
        Me.Botao_Login_OK.BackgroundImage = CType(resources.GetObject("Botao_Login_OK.BackgroundImage"), System.Drawing.Image)
        Me.Botao_Login_OK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Botao_Login_OK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Botao_Login_OK.ForeColor = System.Drawing.Color.Gray
        Me.Botao_Login_OK.Location = New System.Drawing.Point(277, 247)
        Me.Botao_Login_OK.Name = "Botao_Login_OK"
        Me.Botao_Login_OK.Size = New System.Drawing.Size(56, 56)
        Me.Botao_Login_OK.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.Botao_Login_OK, "Confirma e Entra na Aplicação")
        Me.Botao_Login_OK.UseVisualStyleBackColor = False
        '
        'Botao_Login_SystemSetup
        '
        Me.Botao_Login_SystemSetup.BackColor = System.Drawing.Color.Transparent
        Me.Botao_Login_SystemSetup.BackgroundImage = CType(resources.GetObject("Botao_Login_SystemSetup.BackgroundImage"), System.Drawing.Image)
        Me.Botao_Login_SystemSetup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Botao_Login_SystemSetup.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Botao_Login_SystemSetup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Botao_Login_SystemSetup.ForeColor = System.Drawing.Color.Gray
        Me.Botao_Login_SystemSetup.Location = New System.Drawing.Point(20, 247)
        Me.Botao_Login_SystemSetup.Name = "Botao_Login_SystemSetup"
        Me.Botao_Login_SystemSetup.Size = New System.Drawing.Size(56, 56)
        Me.Botao_Login_SystemSetup.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.Botao_Login_SystemSetup, "Configurações de Sistema")
        Me.Botao_Login_SystemSetup.UseVisualStyleBackColor = False
        '
        'LabelSolretorSessao
        '
        Me.LabelSolretorSessao.Font = New System.Drawing.Font("Arial Rounded MT Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorSessao.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LabelSolretorSessao.Location = New System.Drawing.Point(373, 8)
        Me.LabelSolretorSessao.Name = "LabelSolretorSessao"
        Me.LabelSolretorSessao.Size = New System.Drawing.Size(29, 13)
        Me.LabelSolretorSessao.TabIndex = 15
        Me.LabelSolretorSessao.Text = "7"
        Me.LabelSolretorSessao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelSolretorSessao.Visible = False
        '
        'UsernameLabel
        '
        Me.UsernameLabel.BackColor = System.Drawing.Color.Transparent
        Me.UsernameLabel.ForeColor = System.Drawing.Color.White
        Me.UsernameLabel.Location = New System.Drawing.Point(372, 236)
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.UsernameLabel.Size = New System.Drawing.Size(39, 13)
        Me.UsernameLabel.TabIndex = 0
        Me.UsernameLabel.Text = "&Login"
        Me.UsernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordTextBox.Location = New System.Drawing.Point(432, 260)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordTextBox.Size = New System.Drawing.Size(225, 26)
        Me.PasswordTextBox.TabIndex = 3
        '
        'UsernameTextBox
        '
        Me.UsernameTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsernameTextBox.Location = New System.Drawing.Point(432, 228)
        Me.UsernameTextBox.Name = "UsernameTextBox"
        Me.UsernameTextBox.Size = New System.Drawing.Size(225, 26)
        Me.UsernameTextBox.TabIndex = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(21, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(373, 190)
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.DimGray
        Me.Button2.Location = New System.Drawing.Point(432, 16)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(225, 74)
        Me.Button2.TabIndex = 23
        Me.Button2.Text = "Sistema Integrado de Rastreabilidade"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'FormSolretor0Login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(681, 329)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSolretor0Login"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelDadosServidor.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_ServidorSQL As System.Windows.Forms.Label
    Friend WithEvents Label_BDadosERP As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRstsERVIDOR As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSolretorBd As System.Windows.Forms.ComboBox
    Friend WithEvents Botao_Login_TecladoToutchOn As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelSolretorServer As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorBD As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorLicençaNome As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSolretorExercício As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSolretorSessao As System.Windows.Forms.ComboBox
    Friend WithEvents Label_BDadosSOLRETOR As System.Windows.Forms.Label
    Friend WithEvents Label_Exercicio As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorSessao As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorExercicio As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSolretorSistema As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Sistema As System.Windows.Forms.Label
    Friend WithEvents TextBoxSolretorSqlPass As System.Windows.Forms.TextBox
    Friend WithEvents Label_SQLPass As System.Windows.Forms.Label
    Friend WithEvents Label_SQLUser As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSolretorSqlUser As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxSolretorRegCodipor As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSolretorPaisEan As System.Windows.Forms.TextBox
    Friend WithEvents Label_PaisEAN As System.Windows.Forms.Label
    Friend WithEvents Label_RegCodipor As System.Windows.Forms.Label
    Friend WithEvents TextBoxSolretorEtiPass As System.Windows.Forms.TextBox
    Friend WithEvents Label_ERPPass As System.Windows.Forms.Label
    Friend WithEvents Label_ERPUser As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSolretorEtiUser As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxPrint As System.Windows.Forms.TextBox
    Friend WithEvents Label_Impressora As System.Windows.Forms.Label
    Friend WithEvents ComboBoxTipoSQL As System.Windows.Forms.ComboBox
    Friend WithEvents Label_TipoSQL As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents LabelRSTPC As System.Windows.Forms.Label
    Friend WithEvents Botao_Login_SystemSetup As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Botao_LoginSystem_Ok As System.Windows.Forms.Button
    Friend WithEvents PanelDadosServidor As System.Windows.Forms.Panel
    Friend WithEvents Botao_TecladoToutchOff As System.Windows.Forms.Button
    Friend WithEvents Botao_LoginSystem_Cancel As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
