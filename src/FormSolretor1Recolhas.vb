' Holds the designer-side half of a Windows Forms screen: the control fields, its disposal logic
' and the form's per-instance working state. Each control is a WithEvents field, so handlers in
' any part of this partial class can bind to it with a Handles clause. Alongside the controls sit
' fields shared by the form's methods: a SQL connection, command, reader and transaction, business
' objects created with the form, and flags, counters and identifier strings. The constructor calls
' InitializeComponent, which has to run before any control field is read, because until then every
' control field is Nothing.
Imports System.ComponentModel
Imports System.Threading
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports MPK_Calendar
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormSolretor1Recolhas
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not from the finalizer
        ' path, and only when the container exists, because components stays Nothing when no
        ' designer component needed it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether disposing is True or False, so the form and its child
        ' controls are torn down in both paths.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves any Handles-bound
    ''' event handler onto the new instance and off the old one.
    ''' </summary>
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ButtonSolretorSair As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorEliminaSSCC As System.Windows.Forms.Button
    Friend WithEvents btRetroceder As System.Windows.Forms.Button
    Friend WithEvents ButtonReimprimir As System.Windows.Forms.Button
    Friend WithEvents btAvancar As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorPrint As System.Windows.Forms.Button
    Friend WithEvents btLimpaDados As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These are Windows Forms timers, so their Tick handlers run on the UI thread and may update
    ''' controls directly without marshalling.
    ''' </summary>
    Friend WithEvents TimerPrint As System.Windows.Forms.Timer
    Friend WithEvents TimerPause As System.Windows.Forms.Timer
    Friend WithEvents Timeretiquetapequena As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbRecolha As System.Windows.Forms.Label
    Friend WithEvents lbPavilhao As System.Windows.Forms.Label
    Friend WithEvents lbLote As System.Windows.Forms.Label
    Friend WithEvents tbLote As System.Windows.Forms.TextBox
    Friend WithEvents cbPavilhao As System.Windows.Forms.ComboBox
    Friend WithEvents tbRecolha As System.Windows.Forms.TextBox
    Friend WithEvents lbDataInicio As System.Windows.Forms.Label
    Friend WithEvents lbDataValidade As System.Windows.Forms.Label
    Friend WithEvents tbUtilizador As System.Windows.Forms.TextBox
    Friend WithEvents lbUser As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btFinalizarRecolha As System.Windows.Forms.Button
    Friend WithEvents btInicioRecolha As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents gbRecolha_Cab As System.Windows.Forms.GroupBox
    Friend WithEvents PanelInferior As System.Windows.Forms.Panel
    Friend WithEvents gbInfRecolha_lin As System.Windows.Forms.GroupBox
    Friend WithEvents PanelGridView As System.Windows.Forms.Panel
    Friend WithEvents dgvRecolha_Lin As System.Windows.Forms.DataGridView
    Friend WithEvents PanelLeft As System.Windows.Forms.Panel
    Friend WithEvents lbDestino As System.Windows.Forms.Label
    Friend WithEvents cbDestino As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbTipoOvo As System.Windows.Forms.ComboBox
    Friend WithEvents lbTipoProducao As System.Windows.Forms.Label
    Friend WithEvents cbTipoProducao As System.Windows.Forms.ComboBox
    Friend WithEvents PanelLeftFundo As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPNumeros As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents bt1 As System.Windows.Forms.Button
    Friend WithEvents btC As System.Windows.Forms.Button
    Friend WithEvents bt0 As System.Windows.Forms.Button
    Friend WithEvents btVirgula As System.Windows.Forms.Button
    Friend WithEvents bt9 As System.Windows.Forms.Button
    Friend WithEvents bt8 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents bt6 As System.Windows.Forms.Button
    Friend WithEvents bt5 As System.Windows.Forms.Button
    Friend WithEvents bt4 As System.Windows.Forms.Button
    Friend WithEvents bt3 As System.Windows.Forms.Button
    Friend WithEvents bt2 As System.Windows.Forms.Button
    Friend WithEvents lbPeso As System.Windows.Forms.Label
    Friend WithEvents tbPeso As System.Windows.Forms.TextBox
    Friend WithEvents lbQuantidade As System.Windows.Forms.Label
    Friend WithEvents tbQuantidade As System.Windows.Forms.TextBox
    Friend WithEvents tbDataFim As System.Windows.Forms.TextBox
    Friend WithEvents tbDataInicio As System.Windows.Forms.TextBox
    Friend WithEvents tbDataRegisto As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbMaquina As System.Windows.Forms.Label
    Friend WithEvents cbMaquina As System.Windows.Forms.ComboBox
    Friend WithEvents lbArtigo As System.Windows.Forms.Label
    Friend WithEvents cbArtigo As System.Windows.Forms.ComboBox
    Friend WithEvents tbQtdDz As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbArmazem As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' This field's type comes from the Visual Basic PowerPacks library, so the project must
    ''' reference that assembly for the form to compile.
    ''' </summary>
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents tbDataValidade As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dgvArtigo As System.Windows.Forms.DataGridView
    Friend WithEvents tbCodArtigo As System.Windows.Forms.TextBox
    Friend WithEvents gbArtigo As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PanelArtigo As System.Windows.Forms.Panel
    ''' <summary>
    ''' A PrintPreviewDialog renders whatever PrintDocument is assigned to its Document property,
    ''' and that document raises PrintPage events to draw each page.
    ''' </summary>
    Friend WithEvents PrintPreviewDialogResumo As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lbSolreTor_EANArtigo As System.Windows.Forms.Label
    Friend WithEvents lbSolreTor_IA_30_Qtd As System.Windows.Forms.Label
    Friend WithEvents lbSolretor_IA_37_QtdNumUnid As System.Windows.Forms.Label
    Friend WithEvents lbSolretorPeso As System.Windows.Forms.Label
    Friend WithEvents lbSolretorGTIN As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btSair As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbPesoMedioOvo As System.Windows.Forms.Label
    Friend WithEvents TimerPrintResumoRec As System.Windows.Forms.Timer

    'Variavel que guarda o modulo em que estamos
    ''' <summary>
    ''' Variavel que guarda o modulo em que estamos
    ''' </summary>
    ''' <remarks></remarks>
    Private modulo As String = "Recolhas"
    'objectos de ligação ao Professional
    'objecto cliente GCP
    Private objCliente As GcpBE800.GcpBECliente 'declara um objecto da classe clienete
    ''' <summary>
    ''' These GcpBE800 objects are declared without New, so each stays Nothing until some method
    ''' assigns it, and any member access before that throws a NullReferenceException.
    ''' </summary>
    Private ObjTabStock As GcpBE800.GcpBETabStock
    Private OBJdocCompra As GcpBE800.GcpBEDocumentoCompra
    Private ObjTabCompra As GcpBE800.GcpBETabCompra

    ''' <summary>
    ''' Class-level Dim declares a Private field, so these messages persist between method calls on
    ''' the same form instance.
    ''' </summary>
    Dim strErro As String 'controla a mensagem de erro
    Dim strAvisos As String 'controla a mensagem de erro 
    ''' <summary>
    ''' The connection is built with the form but not opened. Its connection string is read once, at
    ''' construction, from RENLENO.Class_SolretorGlobais.conecçao, so a later change to that value
    ''' does not reach this instance.
    ''' </summary>
    Dim conn As New SqlConnection(RENLENO.Class_SolretorGlobais.conecçao)
    Dim cmdd As New SqlCommand
    ''' <summary>
    ''' A single reader shares the connection with cmdd. While it is open, other commands on the
    ''' same connection fail unless multiple active result sets is enabled, so it has to be closed
    ''' before the next command runs.
    ''' </summary>
    Dim dr As SqlDataReader
    ''' <summary>
    ''' The transaction starts as Nothing, and flagTrans starts False. A command that runs on the
    ''' connection while a transaction is open must have that transaction assigned, or it fails.
    ''' </summary>
    Dim estadoTrans As SqlTransaction = Nothing
    ''' <summary>
    ''' These business objects are created eagerly, one set per form instance, so their state
    ''' carries over between operations until they are reassigned.
    ''' </summary>
    Dim objSSCC As New obj_SolretorMovSSCC
    Dim objTri As New Obj_Triagem
    Dim objLote As New obj_SolretorMovLotes
    Dim objERP As New Obj_SolretorERP
    Dim flagTrans As Boolean = False
    ''' <summary>
    ''' Both SSCC strings start empty rather than Nothing, so string comparisons and concatenations
    ''' on them work before any value is loaded.
    ''' </summary>
    Dim idsscc As String = String.Empty
    Dim GeralSSCC As String = String.Empty
    ''' <summary>
    ''' One Dim declares five Boolean fields, and all of them start False.
    ''' </summary>
    Dim peso, qtdUn, qtdDz, modificador, flag As Boolean

    ''' <summary>
    ''' numeroLinha is set to 0 explicitly. TotalLinha and loteId get the Integer default, which is
    ''' also 0.
    ''' </summary>
    Dim numeroLinha As Integer = 0
    Dim TotalLinha As Integer
    Dim loteId As Integer

    ''' <summary>
    ''' The constructor builds the controls, while field initializers such as the connection and
    ''' business objects have already run by the time InitializeComponent is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
