<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretor2Utilitarios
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor2Utilitarios))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ButtonSolretorUtil03 = New System.Windows.Forms.Button()
        Me.ButtonSolretorUtil02 = New System.Windows.Forms.Button()
        Me.ButtonSolretorUtil01 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.ButtonSolretorUtil20 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(590, 371)
        Me.SplitContainer1.SplitterDistance = 58
        Me.SplitContainer1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(170, 42)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Utilitários"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button2, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorUtil03, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorUtil02, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorUtil01, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button6, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Button7, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Button8, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Button9, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Button10, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Button11, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Button12, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Button13, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Button14, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Button15, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Button16, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Button17, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonSolretorUtil20, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Button19, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Button20, 2, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(590, 309)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Location = New System.Drawing.Point(475, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(112, 71)
        Me.Button1.TabIndex = 0
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.Location = New System.Drawing.Point(357, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(112, 71)
        Me.Button2.TabIndex = 0
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ButtonSolretorUtil03
        '
        Me.ButtonSolretorUtil03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorUtil03.Image = My.Resources.Resources.calculator1
        Me.ButtonSolretorUtil03.Location = New System.Drawing.Point(239, 3)
        Me.ButtonSolretorUtil03.Name = "ButtonSolretorUtil03"
        Me.ButtonSolretorUtil03.Size = New System.Drawing.Size(112, 71)
        Me.ButtonSolretorUtil03.TabIndex = 0
        Me.ButtonSolretorUtil03.Text = "Calculadora"
        Me.ButtonSolretorUtil03.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonSolretorUtil03.UseVisualStyleBackColor = True
        '
        'ButtonSolretorUtil02
        '
        Me.ButtonSolretorUtil02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorUtil02.Image = My.Resources.Resources.Email_App_Icon
        Me.ButtonSolretorUtil02.Location = New System.Drawing.Point(121, 3)
        Me.ButtonSolretorUtil02.Name = "ButtonSolretorUtil02"
        Me.ButtonSolretorUtil02.Size = New System.Drawing.Size(112, 71)
        Me.ButtonSolretorUtil02.TabIndex = 0
        Me.ButtonSolretorUtil02.Text = "Mensagens"
        Me.ButtonSolretorUtil02.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonSolretorUtil02.UseVisualStyleBackColor = True
        '
        'ButtonSolretorUtil01
        '
        Me.ButtonSolretorUtil01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorUtil01.Image = My.Resources.Resources.Notes
        Me.ButtonSolretorUtil01.Location = New System.Drawing.Point(3, 3)
        Me.ButtonSolretorUtil01.Name = "ButtonSolretorUtil01"
        Me.ButtonSolretorUtil01.Size = New System.Drawing.Size(112, 71)
        Me.ButtonSolretorUtil01.TabIndex = 0
        Me.ButtonSolretorUtil01.Text = "Lembretes"
        Me.ButtonSolretorUtil01.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonSolretorUtil01.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button6.Location = New System.Drawing.Point(475, 80)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(112, 71)
        Me.Button6.TabIndex = 1
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button7.Location = New System.Drawing.Point(357, 80)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(112, 71)
        Me.Button7.TabIndex = 1
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button8.Location = New System.Drawing.Point(239, 80)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(112, 71)
        Me.Button8.TabIndex = 1
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button9.Location = New System.Drawing.Point(121, 80)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(112, 71)
        Me.Button9.TabIndex = 1
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button10.Location = New System.Drawing.Point(3, 80)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(112, 71)
        Me.Button10.TabIndex = 1
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button11.Location = New System.Drawing.Point(3, 157)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(112, 71)
        Me.Button11.TabIndex = 1
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button12.Location = New System.Drawing.Point(3, 234)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(112, 72)
        Me.Button12.TabIndex = 1
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button13.Location = New System.Drawing.Point(121, 234)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(112, 72)
        Me.Button13.TabIndex = 1
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button14.Location = New System.Drawing.Point(121, 157)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(112, 71)
        Me.Button14.TabIndex = 1
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button15.Location = New System.Drawing.Point(239, 157)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(112, 71)
        Me.Button15.TabIndex = 1
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button16.Location = New System.Drawing.Point(357, 157)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(112, 71)
        Me.Button16.TabIndex = 1
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button17.Location = New System.Drawing.Point(475, 157)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(112, 71)
        Me.Button17.TabIndex = 1
        Me.Button17.UseVisualStyleBackColor = True
        '
        'ButtonSolretorUtil20
        '
        Me.ButtonSolretorUtil20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSolretorUtil20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSolretorUtil20.Image = My.Resources.Resources.Shutdown
        Me.ButtonSolretorUtil20.Location = New System.Drawing.Point(475, 234)
        Me.ButtonSolretorUtil20.Name = "ButtonSolretorUtil20"
        Me.ButtonSolretorUtil20.Size = New System.Drawing.Size(112, 72)
        Me.ButtonSolretorUtil20.TabIndex = 1
        Me.ButtonSolretorUtil20.Text = "Fechar"
        Me.ButtonSolretorUtil20.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonSolretorUtil20.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button19.Location = New System.Drawing.Point(357, 234)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(112, 72)
        Me.Button19.TabIndex = 1
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button20.Location = New System.Drawing.Point(239, 234)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(112, 72)
        Me.Button20.TabIndex = 1
        Me.Button20.UseVisualStyleBackColor = True
        '
        'FormSolretor2Utilitarios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(590, 371)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretor2Utilitarios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Utilitários"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorUtil03 As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorUtil02 As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorUtil01 As System.Windows.Forms.Button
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
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorUtil20 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
End Class
