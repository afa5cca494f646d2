<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretor9EtiquetaReimprimir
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor9EtiquetaReimprimir))
        Me.LabelSolretorNomeLicença = New System.Windows.Forms.Label()
        Me.LabelSSCC = New System.Windows.Forms.Label()
        Me.LabelSolretorSSCC = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelSolretorQtd = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelSolretorGTIN = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelSolretorDataValidade = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LabelSolretorLote = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LabelSolretorEncomenda = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LabelSolretorRequezição = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LabelSolretorCodArtigo = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelSolretorEstado = New System.Windows.Forms.Label()
        Me.LabelSolretorArmazem = New System.Windows.Forms.Label()
        Me.LabelSolretorDataSSCC = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LabelSolretorEstadoSSCC = New System.Windows.Forms.Label()
        Me.LabelSolretorNumSSCCMisto = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LabelSolretorSSCCOld = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LabelSolretorDescritivo = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.LabelSolretorArtigoNaoConforme = New System.Windows.Forms.Label()
        Me.LabelSolretorCodBarSSCC = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextBoxSolretorSSCCConsulta = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ButtonReimprime = New System.Windows.Forms.Button()
        Me.ButtonCancelar = New System.Windows.Forms.Button()
        Me.TimerPrint = New System.Windows.Forms.Timer(Me.components)
        Me.Timeretiquetapequena = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.lblForn = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelSolretorNomeLicença
        '
        Me.LabelSolretorNomeLicença.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorNomeLicença.Location = New System.Drawing.Point(6, 9)
        Me.LabelSolretorNomeLicença.Name = "LabelSolretorNomeLicença"
        Me.LabelSolretorNomeLicença.Size = New System.Drawing.Size(221, 37)
        Me.LabelSolretorNomeLicença.TabIndex = 0
        Me.LabelSolretorNomeLicença.Text = "Demonstrativo"
        Me.LabelSolretorNomeLicença.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelSSCC
        '
        Me.LabelSSCC.AutoSize = True
        Me.LabelSSCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSSCC.Location = New System.Drawing.Point(9, 10)
        Me.LabelSSCC.Name = "LabelSSCC"
        Me.LabelSSCC.Size = New System.Drawing.Size(48, 16)
        Me.LabelSSCC.TabIndex = 1
        Me.LabelSSCC.Text = "SSCC"
        '
        'LabelSolretorSSCC
        '
        Me.LabelSolretorSSCC.AutoSize = True
        Me.LabelSolretorSSCC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorSSCC.Location = New System.Drawing.Point(22, 26)
        Me.LabelSolretorSSCC.Name = "LabelSolretorSSCC"
        Me.LabelSolretorSSCC.Size = New System.Drawing.Size(10, 14)
        Me.LabelSolretorSSCC.TabIndex = 1
        Me.LabelSolretorSSCC.Text = " "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(182, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "QUANTIDADE"
        '
        'LabelSolretorQtd
        '
        Me.LabelSolretorQtd.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorQtd.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorQtd.Location = New System.Drawing.Point(197, 108)
        Me.LabelSolretorQtd.Name = "LabelSolretorQtd"
        Me.LabelSolretorQtd.Size = New System.Drawing.Size(121, 29)
        Me.LabelSolretorQtd.TabIndex = 1
        Me.LabelSolretorQtd.Text = " "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(183, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 16)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "GTIN"
        '
        'LabelSolretorGTIN
        '
        Me.LabelSolretorGTIN.AutoSize = True
        Me.LabelSolretorGTIN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorGTIN.Location = New System.Drawing.Point(200, 26)
        Me.LabelSolretorGTIN.Name = "LabelSolretorGTIN"
        Me.LabelSolretorGTIN.Size = New System.Drawing.Size(10, 14)
        Me.LabelSolretorGTIN.TabIndex = 1
        Me.LabelSolretorGTIN.Text = " "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 16)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Data Validade"
        '
        'LabelSolretorDataValidade
        '
        Me.LabelSolretorDataValidade.AutoSize = True
        Me.LabelSolretorDataValidade.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorDataValidade.Location = New System.Drawing.Point(21, 66)
        Me.LabelSolretorDataValidade.Name = "LabelSolretorDataValidade"
        Me.LabelSolretorDataValidade.Size = New System.Drawing.Size(12, 18)
        Me.LabelSolretorDataValidade.TabIndex = 1
        Me.LabelSolretorDataValidade.Text = " "
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 91)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 16)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "LOTE"
        '
        'LabelSolretorLote
        '
        Me.LabelSolretorLote.AutoSize = True
        Me.LabelSolretorLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorLote.Location = New System.Drawing.Point(21, 108)
        Me.LabelSolretorLote.Name = "LabelSolretorLote"
        Me.LabelSolretorLote.Size = New System.Drawing.Size(19, 29)
        Me.LabelSolretorLote.TabIndex = 1
        Me.LabelSolretorLote.Text = " "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(22, 149)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(142, 25)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Encomenda:"
        '
        'LabelSolretorEncomenda
        '
        Me.LabelSolretorEncomenda.AutoSize = True
        Me.LabelSolretorEncomenda.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorEncomenda.Location = New System.Drawing.Point(179, 137)
        Me.LabelSolretorEncomenda.Name = "LabelSolretorEncomenda"
        Me.LabelSolretorEncomenda.Size = New System.Drawing.Size(28, 41)
        Me.LabelSolretorEncomenda.TabIndex = 1
        Me.LabelSolretorEncomenda.Text = " "
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(22, 188)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(136, 25)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Requisição:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelSolretorRequezição
        '
        Me.LabelSolretorRequezição.AutoSize = True
        Me.LabelSolretorRequezição.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorRequezição.Location = New System.Drawing.Point(179, 178)
        Me.LabelSolretorRequezição.Name = "LabelSolretorRequezição"
        Me.LabelSolretorRequezição.Size = New System.Drawing.Size(26, 37)
        Me.LabelSolretorRequezição.TabIndex = 1
        Me.LabelSolretorRequezição.Text = " "
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(183, 50)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(103, 16)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Código Artigo"
        '
        'LabelSolretorCodArtigo
        '
        Me.LabelSolretorCodArtigo.AutoSize = True
        Me.LabelSolretorCodArtigo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorCodArtigo.Location = New System.Drawing.Point(199, 66)
        Me.LabelSolretorCodArtigo.Name = "LabelSolretorCodArtigo"
        Me.LabelSolretorCodArtigo.Size = New System.Drawing.Size(12, 18)
        Me.LabelSolretorCodArtigo.TabIndex = 1
        Me.LabelSolretorCodArtigo.Text = " "
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelSolretorEstado)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorNomeLicença)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorArmazem)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorDataSSCC)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(384, 49)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'LabelSolretorEstado
        '
        Me.LabelSolretorEstado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSolretorEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorEstado.Location = New System.Drawing.Point(329, 9)
        Me.LabelSolretorEstado.Name = "LabelSolretorEstado"
        Me.LabelSolretorEstado.Size = New System.Drawing.Size(37, 37)
        Me.LabelSolretorEstado.TabIndex = 1
        Me.LabelSolretorEstado.Text = "A"
        Me.LabelSolretorEstado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelSolretorArmazem
        '
        Me.LabelSolretorArmazem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorArmazem.Location = New System.Drawing.Point(233, 14)
        Me.LabelSolretorArmazem.Name = "LabelSolretorArmazem"
        Me.LabelSolretorArmazem.Size = New System.Drawing.Size(96, 13)
        Me.LabelSolretorArmazem.TabIndex = 1
        Me.LabelSolretorArmazem.Text = "-Arm-"
        Me.LabelSolretorArmazem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelSolretorDataSSCC
        '
        Me.LabelSolretorDataSSCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorDataSSCC.Location = New System.Drawing.Point(266, 32)
        Me.LabelSolretorDataSSCC.Name = "LabelSolretorDataSSCC"
        Me.LabelSolretorDataSSCC.Size = New System.Drawing.Size(63, 13)
        Me.LabelSolretorDataSSCC.TabIndex = 1
        Me.LabelSolretorDataSSCC.Text = "15-06-2007"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LabelSolretorEstadoSSCC)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.LabelSSCC)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorCodArtigo)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorQtd)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorLote)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorRequezição)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorEncomenda)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorDataValidade)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorGTIN)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorSSCC)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorNumSSCCMisto)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 53)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(384, 218)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'LabelSolretorEstadoSSCC
        '
        Me.LabelSolretorEstadoSSCC.BackColor = System.Drawing.Color.Red
        Me.LabelSolretorEstadoSSCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorEstadoSSCC.ForeColor = System.Drawing.Color.White
        Me.LabelSolretorEstadoSSCC.Location = New System.Drawing.Point(6, 132)
        Me.LabelSolretorEstadoSSCC.Name = "LabelSolretorEstadoSSCC"
        Me.LabelSolretorEstadoSSCC.Size = New System.Drawing.Size(372, 81)
        Me.LabelSolretorEstadoSSCC.TabIndex = 3
        Me.LabelSolretorEstadoSSCC.Text = "E L I M I N A D O"
        Me.LabelSolretorEstadoSSCC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelSolretorEstadoSSCC.Visible = False
        '
        'LabelSolretorNumSSCCMisto
        '
        Me.LabelSolretorNumSSCCMisto.Font = New System.Drawing.Font("Microsoft Sans Serif", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorNumSSCCMisto.Location = New System.Drawing.Point(6, 10)
        Me.LabelSolretorNumSSCCMisto.Name = "LabelSolretorNumSSCCMisto"
        Me.LabelSolretorNumSSCCMisto.Size = New System.Drawing.Size(371, 119)
        Me.LabelSolretorNumSSCCMisto.TabIndex = 1
        Me.LabelSolretorNumSSCCMisto.Text = "999999999"
        Me.LabelSolretorNumSSCCMisto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelSolretorNumSSCCMisto.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LabelSolretorSSCCOld)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.LabelSolretorDescritivo)
        Me.GroupBox3.Location = New System.Drawing.Point(11, 270)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(384, 81)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'LabelSolretorSSCCOld
        '
        Me.LabelSolretorSSCCOld.AutoSize = True
        Me.LabelSolretorSSCCOld.Location = New System.Drawing.Point(200, 9)
        Me.LabelSolretorSSCCOld.Name = "LabelSolretorSSCCOld"
        Me.LabelSolretorSSCCOld.Size = New System.Drawing.Size(0, 13)
        Me.LabelSolretorSSCCOld.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(9, 9)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "DESCRITIVO"
        '
        'LabelSolretorDescritivo
        '
        Me.LabelSolretorDescritivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorDescritivo.Location = New System.Drawing.Point(11, 25)
        Me.LabelSolretorDescritivo.Name = "LabelSolretorDescritivo"
        Me.LabelSolretorDescritivo.Size = New System.Drawing.Size(355, 47)
        Me.LabelSolretorDescritivo.TabIndex = 1
        Me.LabelSolretorDescritivo.Text = " "
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.LabelSolretorArtigoNaoConforme)
        Me.GroupBox4.Controls.Add(Me.LabelSolretorCodBarSSCC)
        Me.GroupBox4.Location = New System.Drawing.Point(11, 350)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(384, 108)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        '
        'LabelSolretorArtigoNaoConforme
        '
        Me.LabelSolretorArtigoNaoConforme.BackColor = System.Drawing.Color.DarkOrange
        Me.LabelSolretorArtigoNaoConforme.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorArtigoNaoConforme.ForeColor = System.Drawing.Color.White
        Me.LabelSolretorArtigoNaoConforme.Location = New System.Drawing.Point(5, 11)
        Me.LabelSolretorArtigoNaoConforme.Name = "LabelSolretorArtigoNaoConforme"
        Me.LabelSolretorArtigoNaoConforme.Size = New System.Drawing.Size(372, 88)
        Me.LabelSolretorArtigoNaoConforme.TabIndex = 4
        Me.LabelSolretorArtigoNaoConforme.Text = "NÃO CONFORME"
        Me.LabelSolretorArtigoNaoConforme.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelSolretorArtigoNaoConforme.Visible = False
        '
        'LabelSolretorCodBarSSCC
        '
        Me.LabelSolretorCodBarSSCC.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorCodBarSSCC.Location = New System.Drawing.Point(6, 62)
        Me.LabelSolretorCodBarSSCC.Name = "LabelSolretorCodBarSSCC"
        Me.LabelSolretorCodBarSSCC.Size = New System.Drawing.Size(371, 42)
        Me.LabelSolretorCodBarSSCC.TabIndex = 1
        Me.LabelSolretorCodBarSSCC.Text = " "
        Me.LabelSolretorCodBarSSCC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(8, 119)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(406, 472)
        Me.Panel1.TabIndex = 3
        '
        'TextBoxSolretorSSCCConsulta
        '
        Me.TextBoxSolretorSSCCConsulta.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSolretorSSCCConsulta.Location = New System.Drawing.Point(71, 13)
        Me.TextBoxSolretorSSCCConsulta.Name = "TextBoxSolretorSSCCConsulta"
        Me.TextBoxSolretorSSCCConsulta.Size = New System.Drawing.Size(321, 38)
        Me.TextBoxSolretorSSCCConsulta.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 20)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "SSCC:"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.TextBoxSolretorSSCCConsulta)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Location = New System.Drawing.Point(7, 1)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(406, 59)
        Me.GroupBox5.TabIndex = 16
        Me.GroupBox5.TabStop = False
        '
        'ButtonReimprime
        '
        Me.ButtonReimprime.BackColor = System.Drawing.Color.Transparent
        Me.ButtonReimprime.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonReimprime.ForeColor = System.Drawing.Color.Silver
        Me.ButtonReimprime.Image = CType(resources.GetObject("ButtonReimprime.Image"), System.Drawing.Image)
        Me.ButtonReimprime.Location = New System.Drawing.Point(280, 61)
        Me.ButtonReimprime.Name = "ButtonReimprime"
        Me.ButtonReimprime.Size = New System.Drawing.Size(54, 54)
        Me.ButtonReimprime.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.ButtonReimprime, "Imprime")
        Me.ButtonReimprime.UseVisualStyleBackColor = False
        '
        'ButtonCancelar
        '
        Me.ButtonCancelar.BackColor = System.Drawing.Color.Transparent
        Me.ButtonCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonCancelar.ForeColor = System.Drawing.Color.Silver
        Me.ButtonCancelar.Image = CType(resources.GetObject("ButtonCancelar.Image"), System.Drawing.Image)
        Me.ButtonCancelar.Location = New System.Drawing.Point(360, 61)
        Me.ButtonCancelar.Name = "ButtonCancelar"
        Me.ButtonCancelar.Size = New System.Drawing.Size(54, 54)
        Me.ButtonCancelar.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.ButtonCancelar, "Cancela e Fecha Janela")
        Me.ButtonCancelar.UseVisualStyleBackColor = False
        '
        'TimerPrint
        '
        Me.TimerPrint.Interval = 2000
        '
        'Timeretiquetapequena
        '
        Me.Timeretiquetapequena.Interval = 2000
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(12, 66)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox1.TabIndex = 19
        Me.CheckBox1.Text = "Retirar nome empresa do rótulo"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'lblForn
        '
        Me.lblForn.AutoSize = True
        Me.lblForn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForn.Location = New System.Drawing.Point(12, 92)
        Me.lblForn.Name = "lblForn"
        Me.lblForn.Size = New System.Drawing.Size(0, 13)
        Me.lblForn.TabIndex = 20
        '
        'FormSolretor9EtiquetaReimprimir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Silver
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(425, 598)
        Me.Controls.Add(Me.lblForn)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.ButtonCancelar)
        Me.Controls.Add(Me.ButtonReimprime)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSolretor9EtiquetaReimprimir"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consulta e Reimpressao de Etiquetas"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelSolretorNomeLicença As System.Windows.Forms.Label
    Friend WithEvents LabelSSCC As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorSSCC As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorQtd As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGTIN As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorDataValidade As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorLote As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorEncomenda As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorRequezição As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorCodArtigo As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelSolretorEstado As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorDescritivo As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorDataSSCC As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelSolretorCodBarSSCC As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorNumSSCCMisto As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorSSCCOld As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorEstadoSSCC As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorArmazem As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSolretorSSCCConsulta As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonCancelar As System.Windows.Forms.Button
    Friend WithEvents ButtonReimprime As System.Windows.Forms.Button
    Friend WithEvents TimerPrint As System.Windows.Forms.Timer
    Friend WithEvents Timeretiquetapequena As System.Windows.Forms.Timer
    Friend WithEvents LabelSolretorArtigoNaoConforme As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblForn As System.Windows.Forms.Label
End Class
