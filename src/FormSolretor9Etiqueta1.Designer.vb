<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSolretor9Etiqueta1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSolretor9Etiqueta1))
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
        Me.LabelSolretorRequisicao = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LabelSolretorCodArtigo = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelSolretorNomeCliente = New System.Windows.Forms.Label()
        Me.LabelEtiqCXNum = New System.Windows.Forms.Label()
        Me.LabelSolretorEstado = New System.Windows.Forms.Label()
        Me.LabelSolretorDataSSCC = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LabelSolretorEtiqCodInterno = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LabelSolretorDescritivo = New System.Windows.Forms.Label()
        Me.LabelSolretorEstadoSSCC = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.BarcodeProfessionalChecSSCC = New Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional()
        Me.BarcodeProfessional3 = New Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional()
        Me.BarcodeProfessional2 = New Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional()
        Me.BarcodeProfessional1 = New Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional()
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.LabelTituloFornecedor = New System.Windows.Forms.Label()
        Me.LabelSolretorNumSSCCMisto = New System.Windows.Forms.Label()
        Me.LabelSolretorRequezição = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LabelSolretorSSCCOld = New System.Windows.Forms.Label()
        Me.LabelSolretorArmazem = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelSolretorAlergeneos = New System.Windows.Forms.Label()
        Me.LabelSolretorCodBarSSCC = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelSolretorNomeLicença
        '
        Me.LabelSolretorNomeLicença.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorNomeLicença.Location = New System.Drawing.Point(5, 9)
        Me.LabelSolretorNomeLicença.Name = "LabelSolretorNomeLicença"
        Me.LabelSolretorNomeLicença.Size = New System.Drawing.Size(285, 22)
        Me.LabelSolretorNomeLicença.TabIndex = 0
        Me.LabelSolretorNomeLicença.Text = "Demonstrativo"
        Me.LabelSolretorNomeLicença.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelSSCC
        '
        Me.LabelSSCC.AutoSize = True
        Me.LabelSSCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSSCC.Location = New System.Drawing.Point(176, 137)
        Me.LabelSSCC.Name = "LabelSSCC"
        Me.LabelSSCC.Size = New System.Drawing.Size(43, 13)
        Me.LabelSSCC.TabIndex = 1
        Me.LabelSSCC.Text = "SSCC:"
        Me.LabelSSCC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelSolretorSSCC
        '
        Me.LabelSolretorSSCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorSSCC.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelSolretorSSCC.Location = New System.Drawing.Point(215, 137)
        Me.LabelSolretorSSCC.Name = "LabelSolretorSSCC"
        Me.LabelSolretorSSCC.Size = New System.Drawing.Size(156, 14)
        Me.LabelSolretorSSCC.TabIndex = 1
        Me.LabelSolretorSSCC.Text = " 560123456789123456789"
        Me.LabelSolretorSSCC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 137)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Quantidade:"
        '
        'LabelSolretorQtd
        '
        Me.LabelSolretorQtd.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorQtd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorQtd.Location = New System.Drawing.Point(86, 133)
        Me.LabelSolretorQtd.Name = "LabelSolretorQtd"
        Me.LabelSolretorQtd.Size = New System.Drawing.Size(84, 23)
        Me.LabelSolretorQtd.TabIndex = 1
        Me.LabelSolretorQtd.Text = " 000"
        Me.LabelSolretorQtd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(188, 117)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "GTIN:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelSolretorGTIN
        '
        Me.LabelSolretorGTIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorGTIN.Location = New System.Drawing.Point(235, 117)
        Me.LabelSolretorGTIN.Name = "LabelSolretorGTIN"
        Me.LabelSolretorGTIN.Size = New System.Drawing.Size(136, 13)
        Me.LabelSolretorGTIN.TabIndex = 1
        Me.LabelSolretorGTIN.Tag = ""
        Me.LabelSolretorGTIN.Text = " 12345678912345"
        Me.LabelSolretorGTIN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(188, 98)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Validade:"
        '
        'LabelSolretorDataValidade
        '
        Me.LabelSolretorDataValidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorDataValidade.Location = New System.Drawing.Point(279, 96)
        Me.LabelSolretorDataValidade.Name = "LabelSolretorDataValidade"
        Me.LabelSolretorDataValidade.Size = New System.Drawing.Size(92, 14)
        Me.LabelSolretorDataValidade.TabIndex = 1
        Me.LabelSolretorDataValidade.Text = " aaMMdd"
        Me.LabelSolretorDataValidade.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(212, 77)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Lote:"
        '
        'LabelSolretorLote
        '
        Me.LabelSolretorLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorLote.Location = New System.Drawing.Point(254, 77)
        Me.LabelSolretorLote.Name = "LabelSolretorLote"
        Me.LabelSolretorLote.Size = New System.Drawing.Size(117, 14)
        Me.LabelSolretorLote.TabIndex = 1
        Me.LabelSolretorLote.Text = " L123456"
        Me.LabelSolretorLote.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(4, 117)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "G. Remessa:"
        '
        'LabelSolretorEncomenda
        '
        Me.LabelSolretorEncomenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorEncomenda.Location = New System.Drawing.Point(86, 117)
        Me.LabelSolretorEncomenda.Name = "LabelSolretorEncomenda"
        Me.LabelSolretorEncomenda.Size = New System.Drawing.Size(103, 13)
        Me.LabelSolretorEncomenda.TabIndex = 1
        Me.LabelSolretorEncomenda.Text = " Enc123456"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(10, 96)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(74, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Requisição:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelSolretorRequisicao
        '
        Me.LabelSolretorRequisicao.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorRequisicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorRequisicao.Location = New System.Drawing.Point(86, 96)
        Me.LabelSolretorRequisicao.Name = "LabelSolretorRequisicao"
        Me.LabelSolretorRequisicao.Size = New System.Drawing.Size(96, 13)
        Me.LabelSolretorRequisicao.TabIndex = 1
        Me.LabelSolretorRequisicao.Text = " Req123456"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 14)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 15)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Cód. Artigo:"
        '
        'LabelSolretorCodArtigo
        '
        Me.LabelSolretorCodArtigo.AutoSize = True
        Me.LabelSolretorCodArtigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorCodArtigo.Location = New System.Drawing.Point(85, 12)
        Me.LabelSolretorCodArtigo.Name = "LabelSolretorCodArtigo"
        Me.LabelSolretorCodArtigo.Size = New System.Drawing.Size(104, 20)
        Me.LabelSolretorCodArtigo.TabIndex = 1
        Me.LabelSolretorCodArtigo.Text = " aaa321456"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelTituloFornecedor)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorNomeCliente)
        Me.GroupBox1.Controls.Add(Me.LabelSolretorNomeLicença)
        Me.GroupBox1.Controls.Add(Me.LabelEtiqCXNum)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(377, 57)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'LabelTituloFornecedor
        '
        Me.LabelTituloFornecedor.AutoSize = True
        Me.LabelTituloFornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTituloFornecedor.Location = New System.Drawing.Point(4, 37)
        Me.LabelTituloFornecedor.Name = "LabelTituloFornecedor"
        Me.LabelTituloFornecedor.Size = New System.Drawing.Size(77, 13)
        Me.LabelTituloFornecedor.TabIndex = 8
        Me.LabelTituloFornecedor.Text = "Fornecedor:"
        Me.LabelTituloFornecedor.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Cliente:"
        '
        'LabelSolretorNomeCliente
        '
        Me.LabelSolretorNomeCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorNomeCliente.Location = New System.Drawing.Point(61, 32)
        Me.LabelSolretorNomeCliente.Name = "LabelSolretorNomeCliente"
        Me.LabelSolretorNomeCliente.Size = New System.Drawing.Size(229, 22)
        Me.LabelSolretorNomeCliente.TabIndex = 9
        Me.LabelSolretorNomeCliente.Text = "Demonstrativo"
        Me.LabelSolretorNomeCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEtiqCXNum
        '
        Me.LabelEtiqCXNum.BackColor = System.Drawing.Color.White
        Me.LabelEtiqCXNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEtiqCXNum.ForeColor = System.Drawing.Color.Black
        Me.LabelEtiqCXNum.Location = New System.Drawing.Point(296, 9)
        Me.LabelEtiqCXNum.Name = "LabelEtiqCXNum"
        Me.LabelEtiqCXNum.Size = New System.Drawing.Size(77, 37)
        Me.LabelEtiqCXNum.TabIndex = 8
        Me.LabelEtiqCXNum.Text = "90"
        Me.LabelEtiqCXNum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelSolretorEstado
        '
        Me.LabelSolretorEstado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSolretorEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorEstado.Location = New System.Drawing.Point(6, 33)
        Me.LabelSolretorEstado.Name = "LabelSolretorEstado"
        Me.LabelSolretorEstado.Size = New System.Drawing.Size(73, 37)
        Me.LabelSolretorEstado.TabIndex = 1
        Me.LabelSolretorEstado.Text = "A"
        Me.LabelSolretorEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSolretorDataSSCC
        '
        Me.LabelSolretorDataSSCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorDataSSCC.Location = New System.Drawing.Point(310, 11)
        Me.LabelSolretorDataSSCC.Name = "LabelSolretorDataSSCC"
        Me.LabelSolretorDataSSCC.Size = New System.Drawing.Size(61, 13)
        Me.LabelSolretorDataSSCC.TabIndex = 1
        Me.LabelSolretorDataSSCC.Text = "15-06-2007"
        Me.LabelSolretorDataSSCC.Visible = False
        '
        'LabelSolretorNumSSCCMisto
        '
        Me.LabelSolretorNumSSCCMisto.BackColor = System.Drawing.Color.White
        Me.LabelSolretorNumSSCCMisto.Font = New System.Drawing.Font("Microsoft Sans Serif", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorNumSSCCMisto.Location = New System.Drawing.Point(6, 10)
        Me.LabelSolretorNumSSCCMisto.Name = "LabelSolretorNumSSCCMisto"
        Me.LabelSolretorNumSSCCMisto.Size = New System.Drawing.Size(365, 140)
        Me.LabelSolretorNumSSCCMisto.TabIndex = 1
        Me.LabelSolretorNumSSCCMisto.Text = "999999999"
        Me.LabelSolretorNumSSCCMisto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelSolretorNumSSCCMisto.Visible = False
        '
        'LabelSolretorRequezição
        '
        Me.LabelSolretorRequezição.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorRequezição.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorRequezição.Location = New System.Drawing.Point(86, 96)
        Me.LabelSolretorRequezição.Name = "LabelSolretorRequezição"
        Me.LabelSolretorRequezição.Size = New System.Drawing.Size(96, 13)
        Me.LabelSolretorRequezição.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(86, 33)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Descritivo:"
        '
        'LabelSolretorSSCCOld
        '
        Me.LabelSolretorSSCCOld.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorSSCCOld.Location = New System.Drawing.Point(200, 33)
        Me.LabelSolretorSSCCOld.Name = "LabelSolretorSSCCOld"
        Me.LabelSolretorSSCCOld.Size = New System.Drawing.Size(171, 13)
        Me.LabelSolretorSSCCOld.TabIndex = 1
        Me.LabelSolretorSSCCOld.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelSolretorArmazem
        '
        Me.LabelSolretorArmazem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorArmazem.Location = New System.Drawing.Point(250, 14)
        Me.LabelSolretorArmazem.Name = "LabelSolretorArmazem"
        Me.LabelSolretorArmazem.Size = New System.Drawing.Size(121, 13)
        Me.LabelSolretorArmazem.TabIndex = 1
        Me.LabelSolretorArmazem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 158)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Alergéneos:"
        Me.Label1.Visible = False
        '
        'LabelSolretorAlergeneos
        '
        Me.LabelSolretorAlergeneos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorAlergeneos.Location = New System.Drawing.Point(86, 158)
        Me.LabelSolretorAlergeneos.Name = "LabelSolretorAlergeneos"
        Me.LabelSolretorAlergeneos.Size = New System.Drawing.Size(285, 13)
        Me.LabelSolretorAlergeneos.TabIndex = 1
        Me.LabelSolretorAlergeneos.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LabelSolretorNumSSCCMisto)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorRequezição)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorSSCCOld)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorArmazem)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorAlergeneos)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorEstado)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorEtiqCodInterno)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorDataSSCC)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorLote)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.LabelSSCC)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorSSCC)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorDescritivo)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorCodArtigo)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorDataValidade)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorGTIN)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorQtd)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorEncomenda)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorEstadoSSCC)
        Me.GroupBox2.Controls.Add(Me.LabelSolretorRequisicao)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 56)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(377, 180)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'LabelSolretorEtiqCodInterno
        '
        Me.LabelSolretorEtiqCodInterno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorEtiqCodInterno.Location = New System.Drawing.Point(86, 78)
        Me.LabelSolretorEtiqCodInterno.Name = "LabelSolretorEtiqCodInterno"
        Me.LabelSolretorEtiqCodInterno.Size = New System.Drawing.Size(117, 14)
        Me.LabelSolretorEtiqCodInterno.TabIndex = 7
        Me.LabelSolretorEtiqCodInterno.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(2, 78)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(81, 13)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "Cod. Interno:"
        '
        'LabelSolretorDescritivo
        '
        Me.LabelSolretorDescritivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorDescritivo.Location = New System.Drawing.Point(86, 46)
        Me.LabelSolretorDescritivo.Name = "LabelSolretorDescritivo"
        Me.LabelSolretorDescritivo.Size = New System.Drawing.Size(285, 31)
        Me.LabelSolretorDescritivo.TabIndex = 1
        Me.LabelSolretorDescritivo.Text = "AAAAAA aaa aaa aaa a"
        '
        'LabelSolretorEstadoSSCC
        '
        Me.LabelSolretorEstadoSSCC.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolretorEstadoSSCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorEstadoSSCC.Location = New System.Drawing.Point(6, 30)
        Me.LabelSolretorEstadoSSCC.Name = "LabelSolretorEstadoSSCC"
        Me.LabelSolretorEstadoSSCC.Size = New System.Drawing.Size(17, 69)
        Me.LabelSolretorEstadoSSCC.TabIndex = 3
        Me.LabelSolretorEstadoSSCC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelSolretorEstadoSSCC.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.LabelSolretorCodBarSSCC)
        Me.GroupBox4.Controls.Add(Me.BarcodeProfessional1)
        Me.GroupBox4.Controls.Add(Me.BarcodeProfessionalChecSSCC)
        Me.GroupBox4.Controls.Add(Me.BarcodeProfessional3)
        Me.GroupBox4.Controls.Add(Me.BarcodeProfessional2)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 235)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(377, 228)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        '
        'BarcodeProfessionalChecSSCC
        '
        Me.BarcodeProfessionalChecSSCC.AutoSize = False
        Me.BarcodeProfessionalChecSSCC.BackColor = System.Drawing.Color.White
        Me.BarcodeProfessionalChecSSCC.BarcodePadding = New Neodynamic.WinControls.BarcodeProfessional.Margin(0R, 0R, 0R, 0R)
        Me.BarcodeProfessionalChecSSCC.BarHeight = 0.5R
        Me.BarcodeProfessionalChecSSCC.BarRatio = 4R
        Me.BarcodeProfessionalChecSSCC.BarWidth = 0.020416666666666666R
        Me.BarcodeProfessionalChecSSCC.BarWidthAdjustment = 0R
        Me.BarcodeProfessionalChecSSCC.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.BarcodeProfessionalChecSSCC.BorderWidth = 0R
        Me.BarcodeProfessionalChecSSCC.Code = "(00)356015170000000015"
        Me.BarcodeProfessionalChecSSCC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessionalChecSSCC.GuardBarHeight = 0.25R
        Me.BarcodeProfessionalChecSSCC.Location = New System.Drawing.Point(11, 155)
        Me.BarcodeProfessionalChecSSCC.Name = "BarcodeProfessionalChecSSCC"
        Me.BarcodeProfessionalChecSSCC.Pdf417AspectRatio = 0R
        Me.BarcodeProfessionalChecSSCC.PlanetHeightShortBar = 0.1R
        Me.BarcodeProfessionalChecSSCC.PlanetHeightTallBar = 0.2R
        Me.BarcodeProfessionalChecSSCC.PostnetHeightShortBar = 0.1R
        Me.BarcodeProfessionalChecSSCC.PostnetHeightTallBar = 0.2R
        Me.BarcodeProfessionalChecSSCC.QuietZoneWidth = 0.1R
        Me.BarcodeProfessionalChecSSCC.Size = New System.Drawing.Size(359, 52)
        Me.BarcodeProfessionalChecSSCC.Symbology = CType(85, Neodynamic.WinControls.BarcodeProfessional.Symbology)
        Me.BarcodeProfessionalChecSSCC.TabIndex = 3
        Me.BarcodeProfessionalChecSSCC.TextFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessionalChecSSCC.TextForeColor = System.Drawing.Color.Black
        Me.BarcodeProfessionalChecSSCC.TiffCompression = CType(1, Neodynamic.WinControls.BarcodeProfessional.TiffCompression)
        '
        'BarcodeProfessional3
        '
        Me.BarcodeProfessional3.AutoSize = False
        Me.BarcodeProfessional3.BackColor = System.Drawing.Color.White
        Me.BarcodeProfessional3.BarcodePadding = New Neodynamic.WinControls.BarcodeProfessional.Margin(0R, 0R, 0R, 0R)
        Me.BarcodeProfessional3.BarHeight = 0.5R
        Me.BarcodeProfessional3.BarRatio = 2R
        Me.BarcodeProfessional3.BarWidth = 0.010416666666666666R
        Me.BarcodeProfessional3.BarWidthAdjustment = 0R
        Me.BarcodeProfessional3.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.BarcodeProfessional3.BorderWidth = 0R
        Me.BarcodeProfessional3.Code = "1234567890"
        Me.BarcodeProfessional3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional3.GuardBarHeight = 0.25R
        Me.BarcodeProfessional3.Location = New System.Drawing.Point(6, 11)
        Me.BarcodeProfessional3.Name = "BarcodeProfessional3"
        Me.BarcodeProfessional3.Pdf417AspectRatio = 0R
        Me.BarcodeProfessional3.PlanetHeightShortBar = 0.1R
        Me.BarcodeProfessional3.PlanetHeightTallBar = 0.2R
        Me.BarcodeProfessional3.PostnetHeightShortBar = 0.1R
        Me.BarcodeProfessional3.PostnetHeightTallBar = 0.2R
        Me.BarcodeProfessional3.QuietZoneWidth = 0.1R
        Me.BarcodeProfessional3.Size = New System.Drawing.Size(365, 66)
        Me.BarcodeProfessional3.Symbology = CType(85, Neodynamic.WinControls.BarcodeProfessional.Symbology)
        Me.BarcodeProfessional3.TabIndex = 2
        Me.BarcodeProfessional3.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional3.TextForeColor = System.Drawing.Color.Black
        Me.BarcodeProfessional3.TiffCompression = CType(1, Neodynamic.WinControls.BarcodeProfessional.TiffCompression)
        '
        'BarcodeProfessional2
        '
        Me.BarcodeProfessional2.AutoSize = False
        Me.BarcodeProfessional2.AztecCodeProcessTilde = True
        Me.BarcodeProfessional2.BackColor = System.Drawing.Color.White
        Me.BarcodeProfessional2.BarcodePadding = New Neodynamic.WinControls.BarcodeProfessional.Margin(0R, 0R, 0R, 0R)
        Me.BarcodeProfessional2.BarHeight = 0.5R
        Me.BarcodeProfessional2.BarRatio = 4R
        Me.BarcodeProfessional2.BarWidth = 0.010416666666666666R
        Me.BarcodeProfessional2.BarWidthAdjustment = 0R
        Me.BarcodeProfessional2.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.BarcodeProfessional2.BorderWidth = 0R
        Me.BarcodeProfessional2.CodabarStartChar = CType(2, Neodynamic.WinControls.BarcodeProfessional.CodabarStartStopChar)
        Me.BarcodeProfessional2.CodabarStopChar = CType(3, Neodynamic.WinControls.BarcodeProfessional.CodabarStartStopChar)
        Me.BarcodeProfessional2.Code = "Ê15220228Ê37500Ë400sss"
        Me.BarcodeProfessional2.DataMatrixProcessTilde = True
        Me.BarcodeProfessional2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional2.GuardBarHeight = 0.25R
        Me.BarcodeProfessional2.HibcFormatHumanReadableText = False
        Me.BarcodeProfessional2.Location = New System.Drawing.Point(6, 83)
        Me.BarcodeProfessional2.MaxiCodeProcessTilde = True
        Me.BarcodeProfessional2.Name = "BarcodeProfessional2"
        Me.BarcodeProfessional2.Pdf417AspectRatio = 0R
        Me.BarcodeProfessional2.PlanetHeightShortBar = 0.1R
        Me.BarcodeProfessional2.PlanetHeightTallBar = 0.2R
        Me.BarcodeProfessional2.PostnetHeightShortBar = 0.1R
        Me.BarcodeProfessional2.PostnetHeightTallBar = 0.2R
        Me.BarcodeProfessional2.QRCodeProcessTilde = True
        Me.BarcodeProfessional2.QuietZoneWidth = 0.1R
        Me.BarcodeProfessional2.Size = New System.Drawing.Size(365, 66)
        Me.BarcodeProfessional2.Symbology = CType(85, Neodynamic.WinControls.BarcodeProfessional.Symbology)
        Me.BarcodeProfessional2.TabIndex = 2
        Me.BarcodeProfessional2.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional2.TextForeColor = System.Drawing.Color.Black
        Me.BarcodeProfessional2.TiffCompression = CType(1, Neodynamic.WinControls.BarcodeProfessional.TiffCompression)
        '
        'BarcodeProfessional1
        '
        Me.BarcodeProfessional1.AutoSize = False
        Me.BarcodeProfessional1.BackColor = System.Drawing.Color.White
        Me.BarcodeProfessional1.BarcodePadding = New Neodynamic.WinControls.BarcodeProfessional.Margin(0R, 0R, 0R, 0R)
        Me.BarcodeProfessional1.BarHeight = 0.5R
        Me.BarcodeProfessional1.BarRatio = 4R
        Me.BarcodeProfessional1.BarWidth = 0.020416666666666666R
        Me.BarcodeProfessional1.BarWidthAdjustment = 0R
        Me.BarcodeProfessional1.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.BarcodeProfessional1.BorderWidth = 0R
        Me.BarcodeProfessional1.Code = "1234567890"
        Me.BarcodeProfessional1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional1.GuardBarHeight = 0.25R
        Me.BarcodeProfessional1.Location = New System.Drawing.Point(6, 155)
        Me.BarcodeProfessional1.Name = "BarcodeProfessional1"
        Me.BarcodeProfessional1.Pdf417AspectRatio = 0R
        Me.BarcodeProfessional1.PlanetHeightShortBar = 0.1R
        Me.BarcodeProfessional1.PlanetHeightTallBar = 0.2R
        Me.BarcodeProfessional1.PostnetHeightShortBar = 0.1R
        Me.BarcodeProfessional1.PostnetHeightTallBar = 0.2R
        Me.BarcodeProfessional1.QuietZoneWidth = 0.1R
        Me.BarcodeProfessional1.Size = New System.Drawing.Size(365, 52)
        Me.BarcodeProfessional1.Symbology = CType(85, Neodynamic.WinControls.BarcodeProfessional.Symbology)
        Me.BarcodeProfessional1.TabIndex = 2
        Me.BarcodeProfessional1.TextFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeProfessional1.TextForeColor = System.Drawing.Color.Black
        Me.BarcodeProfessional1.TiffCompression = CType(1, Neodynamic.WinControls.BarcodeProfessional.TiffCompression)
        '
        'LabelSolretorCodBarSSCC
        '
        Me.LabelSolretorCodBarSSCC.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolretorCodBarSSCC.Location = New System.Drawing.Point(6, 208)
        Me.LabelSolretorCodBarSSCC.Name = "LabelSolretorCodBarSSCC"
        Me.LabelSolretorCodBarSSCC.Size = New System.Drawing.Size(365, 16)
        Me.LabelSolretorCodBarSSCC.TabIndex = 4
        Me.LabelSolretorCodBarSSCC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PrintForm1
        '
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'FormSolretor9Etiqueta1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(401, 475)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormSolretor9Etiqueta1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormSolretor9Etiqueta1"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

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
    Friend WithEvents LabelSolretorRequisicao As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorCodArtigo As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelSolretorEstado As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorDescritivo As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorDataSSCC As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents LabelSolretorEstadoSSCC As System.Windows.Forms.Label
    Friend WithEvents BarcodeProfessional1 As Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional
    Friend WithEvents BarcodeProfessional3 As Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional
    Friend WithEvents BarcodeProfessional2 As Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional
    Friend WithEvents LabelSolretorEtiqCodInterno As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqCXNum As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorNomeCliente As System.Windows.Forms.Label
    Friend WithEvents BarcodeProfessionalChecSSCC As Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional
    Friend WithEvents LabelTituloFornecedor As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorNumSSCCMisto As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorRequezição As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorSSCCOld As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorArmazem As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorAlergeneos As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorCodBarSSCC As System.Windows.Forms.Label
End Class
