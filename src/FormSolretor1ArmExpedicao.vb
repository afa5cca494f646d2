' Declares, as one partial part of a Windows Forms form class, the form's child controls and the
' class-level fields its other parts share. The controls are declared WithEvents, so any Handles
' clause in the class can bind to their events. The fields hold database state (two SQL
' transactions and one data reader), producer and destination identifiers, lot date strings, and
' ERP sales-document objects with error and warning text. They live as long as the form instance,
' not a single call.
#Region "imports"
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.VBMath
Imports StdBE800
Imports GcpBE800
Imports ErpBS800


#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormSolretor1ArmExpedicao
    Inherits System.Windows.Forms.Form

    'Requerido por Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these controls directly, not only
    ''' this form.
    ''' </summary>
    Friend WithEvents LabelSolretorQtdEmFalta As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanelGrava As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBoxMatricula As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents PanelGoogleMaps As System.Windows.Forms.Panel
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents LabelrstEstado As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents PanelEliminaLinSSCC As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanelSSCCLin As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents LabelSolretorEliminaDescricao As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorEliminaQTD As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorEliminaCodigoart As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorEliminaSSCC As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorEliminaqtdunidades As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorEliminaqtdcx As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorEliminaIdLinha As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorEliminaIdLinhasscclin As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxSolretorQtdPalete As System.Windows.Forms.TextBox
    Friend WithEvents LabelSolretorPalete As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSolretorPaletes As System.Windows.Forms.CheckBox
    Friend WithEvents Bonus As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFacturaReserva As System.Windows.Forms.CheckBox
    Friend WithEvents LabelFacturaReserva As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSolretor2Serie As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PanelQtdPaletes As System.Windows.Forms.Panel
    Friend WithEvents lbQuantidadePaletes As System.Windows.Forms.Label
    Friend WithEvents tbQtdPaletes As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers can update these
    ''' controls without marshaling calls.
    ''' </summary>
    Friend WithEvents TimerMultiplasEtiquetas As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cbTipoDoc As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents LabelSolretorModPag As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorCodPostalLocalidade As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorNumContribuinte As System.Windows.Forms.Label

#Region "Variaveis Globais"

    ''' <summary>
    ''' Dim at class level makes these fields Private, so every partial part of this class can use
    ''' them but no outside code can.
    ''' </summary>
    Dim Transacao As SqlClient.SqlTransaction ' variavel de transacao (mexer na questão dos lotes caso o documento não tenha exito)
    ''' <summary>
    ''' This is separate from Transacao, so two transactions can be open at once, each committed or
    ''' rolled back on its own.
    ''' </summary>
    Dim Transacao1 As SqlClient.SqlTransaction ' variavel de transacao (mexer na questão dos lotes caso o documento não tenha exito)
    ''' <summary>
    ''' A SqlDataReader keeps its connection busy until it is closed, so this shared reader must be
    ''' closed before another command runs on that connection, unless multiple active result sets
    ''' are enabled.
    ''' </summary>
    Dim drr As SqlDataReader


    Dim Produtor As Integer
    Dim IdDestino As Integer
    Dim IdTProducao As Integer
    Dim descProdutor As String


    ''' <summary>
    ''' These dates are held as String, so any ordering or comparison on them is textual unless they
    ''' are parsed first.
    ''' </summary>
    Dim DataValidadeLote_Val_Max As String
    Dim dtPostura As String


    ''' <summary>
    ''' These object references are Nothing until some code in the class assigns them, and they then
    ''' persist between calls on the same form instance.
    ''' </summary>
    Dim objDocVenda As GcpBEDocumentoVenda
    Dim objTabVenda As GcpBETabVenda
    Dim strErro As String
    Dim strAvisos As String

#End Region

End Class
