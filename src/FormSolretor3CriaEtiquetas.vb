' Declares the fields of a partial Windows form: a timer, a group box, a set of labels, one text
' box and a Neodynamic barcode control, plus one private integer. The controls are declared Friend
' WithEvents, so other code in the same assembly can reach them, and methods can handle their
' events through Handles clauses.
Imports System.Data.SqlClient
Imports System.Math
Imports Neodynamic.WinControls.BarcodeProfessional

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormSolretor3CriaEtiquetas
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because it is declared WithEvents, this timer's Tick event can be bound with a Handles
    ''' clause, and it fires only while Enabled is true.
    ''' </summary>
    Friend WithEvents TimerPrintEtiq3 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelEtiqRotNCx As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqRotQuantidade As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqRotLote As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqRotCodInterno As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents BarcodeProfessional5 As Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents LabelScrEtiq3NomeLicença As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqRotCliente As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqRotCodArtigo As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqRot_Validade As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    ''' <summary>
    ''' This text box is the only editable input declared here; all the other display fields are
    ''' Labels.
    ''' </summary>
    Friend WithEvents TextBoxEtiq3NCx As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqRotNCxTotal As System.Windows.Forms.Label
    Friend WithEvents LabelEtiqRotDescArtigo As System.Windows.Forms.Label

   ''' <summary>
   ''' Holds zero, the Integer default, until code assigns it.
   ''' </summary>
   Private EtiquetaNumero As Integer       'número da etiqueta Solretor em produção

End Class
