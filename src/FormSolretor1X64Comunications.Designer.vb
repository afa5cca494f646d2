Partial Class FormSolretor1X64Comunications
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.CheckBoxInventário = New System.Windows.Forms.CheckBox()
        Me.ComboBoxSolretorInventarios = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxArmazem = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBoxX64 = New System.Windows.Forms.TextBox()
        Me.TextBoxSolretorSCCPicking = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button() : Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button() : Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button() : Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button() : Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button() : Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button() : Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button() : Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button() : Me.Button16 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Size = New System.Drawing.Size(120, 60)
        Me.PictureBox1.Name = "PictureBox1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(150, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Porta COM"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox1.Location = New System.Drawing.Point(150, 35)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(110, 21)
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(280, 12)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(90, 50)
        Me.Button19.Text = "Ligar"
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(380, 12)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(90, 50)
        Me.Button18.Text = "Desligar"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Linen
        Me.Label4.Location = New System.Drawing.Point(490, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 25)
        Me.Label4.Text = "OFF"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(560, 25)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(200, 25)
        '
        'Button17
        '
        Me.Button17.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.Button17.Location = New System.Drawing.Point(880, 12)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(90, 50)
        Me.Button17.Text = "Sair"
        '
        'CheckBoxInventário
        '
        Me.CheckBoxInventário.AutoSize = True
        Me.CheckBoxInventário.Location = New System.Drawing.Point(12, 87)
        Me.CheckBoxInventário.Name = "CheckBoxInventário"
        Me.CheckBoxInventário.Text = "Inventário"
        '
        'ComboBoxSolretorInventarios
        '
        Me.ComboBoxSolretorInventarios.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSolretorInventarios.Enabled = False
        Me.ComboBoxSolretorInventarios.Location = New System.Drawing.Point(120, 85)
        Me.ComboBoxSolretorInventarios.Name = "ComboBoxSolretorInventarios"
        Me.ComboBoxSolretorInventarios.Size = New System.Drawing.Size(250, 21)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(390, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Armazém"
        '
        'TextBoxArmazem
        '
        Me.TextBoxArmazem.Location = New System.Drawing.Point(460, 85)
        Me.TextBoxArmazem.Name = "TextBoxArmazem"
        Me.TextBoxArmazem.ReadOnly = True
        Me.TextBoxArmazem.Size = New System.Drawing.Size(120, 20)
        Me.ToolTip1.SetToolTip(Me.TextBoxArmazem, "Clique para escolher o armazém")
        '
        'TableLayoutPanel1: one button per terminal, its number in Tag
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.RowCount = 4
        For i As Integer = 0 To 3
            Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
            Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Next
        Dim terminais() As System.Windows.Forms.Button = {Button1, Button2, Button3, Button4, Button5, Button6, Button7, Button8, Button9, Button10, Button11, Button12, Button13, Button14, Button15, Button16}
        For i As Integer = 0 To 15
            terminais(i).Dock = System.Windows.Forms.DockStyle.Fill
            terminais(i).Name = "Button" & (i + 1)
            terminais(i).Tag = i + 1
            terminais(i).Text = "Terminal " & (i + 1)
            Me.TableLayoutPanel1.Controls.Add(terminais(i), i Mod 4, i \ 4)
        Next
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 120)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(480, 240)
        '
        'TextBoxX64
        '
        Me.TextBoxX64.Location = New System.Drawing.Point(510, 120)
        Me.TextBoxX64.Multiline = True
        Me.TextBoxX64.Name = "TextBoxX64"
        Me.TextBoxX64.ReadOnly = True
        Me.TextBoxX64.Size = New System.Drawing.Size(460, 240)
        '
        'TextBoxSolretorSCCPicking
        '
        Me.TextBoxSolretorSCCPicking.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.TextBoxSolretorSCCPicking.Location = New System.Drawing.Point(12, 370)
        Me.TextBoxSolretorSCCPicking.Multiline = True
        Me.TextBoxSolretorSCCPicking.Name = "TextBoxSolretorSCCPicking"
        Me.TextBoxSolretorSCCPicking.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxSolretorSCCPicking.Size = New System.Drawing.Size(958, 270)
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'FormSolretor1X64Comunications
        '
        Me.ClientSize = New System.Drawing.Size(984, 652)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox1, Me.Label3, Me.ComboBox1, Me.Button19, Me.Button18, Me.Label4, Me.ProgressBar1, Me.Button17, Me.CheckBoxInventário, Me.ComboBoxSolretorInventarios, Me.Label1, Me.TextBoxArmazem, Me.TableLayoutPanel1, Me.TextBoxX64, Me.TextBoxSolretorSCCPicking})
        Me.Name = "FormSolretor1X64Comunications"
        Me.Text = "X64 Comunicações"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents TextBoxX64 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxInventário As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxSolretorInventarios As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxArmazem As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSolretorSCCPicking As System.Windows.Forms.TextBox
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
