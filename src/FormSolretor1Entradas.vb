' Partial part of a Windows Forms form that declares its controls and its form-level working
' state. The controls include radio-button sets with _sim, _nao and sometimes _na options, a
' timer, text boxes, combo boxes, a flow panel and a PrintForm. The state includes GcpBE800
' purchase-document objects, message strings, and SQL transaction, command and reader fields.
' Because these fields are class-level, every part of this partial class shares the same
' instances.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormSolretor1Entradas
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new instance to the
    ''' field moves those handlers to it automatically.
    ''' </summary>
    Friend WithEvents RadioButton2_nao1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons are mutually exclusive only within the same parent container, so which _sim,
    ''' _nao and _na buttons exclude each other depends on where each is added.
    ''' </summary>
    Friend WithEvents GroupBoxP4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4_na As System.Windows.Forms.RadioButton
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label_Parametro4 As System.Windows.Forms.Label
    Friend WithEvents RadioButton4_sim As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4_nao As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Only sim and nao buttons are declared for sets 3 and 6, while sets 4 and 5 also have an _na
    ''' button.
    ''' </summary>
    Friend WithEvents GroupBoxP3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label_Parametro3 As System.Windows.Forms.Label
    Friend WithEvents RadioButton3_sim As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3_nao As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxP5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton5_na As System.Windows.Forms.RadioButton
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label_Parametro5 As System.Windows.Forms.Label
    Friend WithEvents RadioButton5_sim As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5_nao As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxP6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label_Parametro6 As System.Windows.Forms.Label
    Friend WithEvents RadioButton6_sim As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6_nao As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch controls
    ''' directly, but a slow handler blocks the form.
    ''' </summary>
    Friend WithEvents TimerEtiquetasMultiplas As System.Windows.Forms.Timer
    Friend WithEvents Label61 As System.Windows.Forms.Label
    ''' <summary>
    ''' Text is a String, so an empty or non-numeric value makes CInt throw unless it is checked
    ''' first.
    ''' </summary>
    Friend WithEvents TextBoQtdEtiq As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanelEncomendas As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TextBoxNumFornecedor As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxGrau As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    ''' <summary>
    ''' PrintForm comes from the Visual Basic Power Packs, so that assembly must be referenced for
    ''' the form to build.
    ''' </summary>
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents ComboBoxLocalizacao As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents cbSerie As System.Windows.Forms.ComboBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents LabelDocumento As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label

    ''' <summary>
    ''' These are declared without New and stay Nothing until assigned, so using any member earlier
    ''' throws NullReferenceException.
    ''' </summary>
    Dim OBJdocCompra As GcpBE800.GcpBEDocumentoCompra
    Dim LinhaDocCompra As GcpBE800.GcpBELinhaDocumentoCompra
    Dim ObjTabCompra As GcpBE800.GcpBETabCompra
    Dim ObjTabCompra1 As GcpBE800.GcpBETabCompra
    Dim strErro As String
    Dim strAvisos As String
    ' -------------------------------------------------------------------------

    Dim encIntegrada As Boolean

    ' --------------------------------------------------------------------------------------------------
    ' Variáveis para Ligaçao à Base de Dados
    ' --------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' While Transacao is open, every SqlCommand run on con must have its Transaction property set
    ''' to Transacao, or ADO.NET throws. Closing con with the transaction still pending rolls the
    ''' work back, so commit or roll back first.
    ''' </summary>
    Dim Transacao As SqlTransaction
    Dim cmd As SqlCommand
    ''' <summary>
    ''' While this reader is open, its connection cannot run another command unless MARS is enabled,
    ''' so close it before reusing cmd.
    ''' </summary>
    Dim dr As SqlDataReader

    ' --------------------------------------------------------------------------------------------------
    ' Declaração de objectos
    ' --------------------------------------------------------------------------------------------------

    Dim etiquetapequena As Integer
    ''' <summary>
    ''' As a form field, this starts at 0 and keeps its value between calls until code resets it.
    ''' </summary>
    Dim EtiquetaNumero As Integer

End Class
