Partial Class FormSolretor3CriaEtiquetas
    Inherits System.Windows.Forms.Form

    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEtiq1QtdEtiqSSCC As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEtiq1QtdSSCC As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxSolretorEtiquetaSSCC As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSolretorEtiqRemessa As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEtiq1QtdPal As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxSolretorEtiquetaLote As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxSolretorEtiquetaArtigo As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSolretorEtiquetaQtdPal As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSolretorEtiquetaQtdCx As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSolretorEtiquetaDescArt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSolretorEtiquetaCodArt As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ButtonSolretorEtiquetaFechaJanela As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ButtonSolretorEtiquetaPrint As System.Windows.Forms.Button
    Friend WithEvents DateTimePickerSolretorEtiqueta As System.Windows.Forms.DateTimePicker
    Private WithEvents ComboBoxSolretorEtiquetaGTIN As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxSolretorVarianteProd As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSolretorEAN13 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSolretorRequisicao As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TimerPrintEtiq1 As System.Windows.Forms.Timer
    Friend WithEvents TimerEtiquetasMultiplas As System.Windows.Forms.Timer
    Friend WithEvents TimerPrintEtiq2 As System.Windows.Forms.Timer


    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelScrEtiq1CodBarSSCC As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelScrEtiq1Estado As System.Windows.Forms.Label
    Friend WithEvents LabelScrEtiq1NomeLicença As System.Windows.Forms.Label
    Friend WithEvents LabelScrEtiq1DataSSCC As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LabelSSCC As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LabelScrEtiq1SSCC As System.Windows.Forms.Label
    Friend WithEvents LabelScrEtiq1Descritivo As System.Windows.Forms.Label
    Friend WithEvents LabelScrEtiq1CodArtigo As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LabelScrEtiq1Lote As System.Windows.Forms.Label
    Friend WithEvents LabelScrEtiq1Validade As System.Windows.Forms.Label
    Friend WithEvents LabelScrEtiq1GTIN As System.Windows.Forms.Label
    Friend WithEvents LabelScrEtiq1Qtd As System.Windows.Forms.Label
End Class
