' Partial Windows Forms class that declares the controls of a stock-movement screen and the state
' its handlers share. Alongside the controls it holds ERP stock document objects, one SQL
' connection with its command, reader and optional transaction, helper objects, and values
' captured when the form is created. The constructor builds the control tree, and Dispose releases
' the designer's component container before the base form cleans up.
Imports StdBE800
Imports GcpBE800
Imports System.Data.SqlClient
Imports ErpBS800
Imports IGcpBS800

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormSolretor1Triagens

    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbDataPostura As System.Windows.Forms.Label
    Friend WithEvents lbPavilhao As System.Windows.Forms.Label
    Friend WithEvents lbSSCCMisto As System.Windows.Forms.Label
    Friend WithEvents lbUser As System.Windows.Forms.Label
    Friend WithEvents lbNEncomenda As System.Windows.Forms.Label
    Friend WithEvents lbQuantidadeUni As System.Windows.Forms.Label
    Friend WithEvents lbean As System.Windows.Forms.Label
    Friend WithEvents lbGtin As System.Windows.Forms.Label
    Friend WithEvents lbDescricaoArtigo As System.Windows.Forms.Label
    Friend WithEvents tbQtdCaixas As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpValidadeLote As System.Windows.Forms.DateTimePicker
    Friend WithEvents PanelListaArtigos As System.Windows.Forms.Panel
    Friend WithEvents btSair As System.Windows.Forms.Button
    Friend WithEvents dgvArtigo As System.Windows.Forms.DataGridView
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbSolretorGeralLote As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageListaArtigos As System.Windows.Forms.TabPage
    Friend WithEvents dgvEncOriginouTotalByArtigo As System.Windows.Forms.DataGridView
    Friend WithEvents dgvListaArtigosProducao As System.Windows.Forms.DataGridView
    Friend WithEvents dgvStock As System.Windows.Forms.DataGridView
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TabPageListaLotesDisp As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents FlowLayoutPanelSolretor2Lotes As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar

    Private modulo As String = "Triagem"
    Private OBJdocstock As GcpBEDocumentoStock
    Private ObjTabStock As GcpBETabStock
    Private strErro As String
    Private strAvisos As String

    Dim numDocErp As String = String.Empty
    Dim ErrorGravaDocErp As String = String.Empty

    Dim numDocErp1 As String = String.Empty
    Dim ErrorGravaDocErp1 As String = String.Empty

    ''' <summary>
    ''' Each form instance gets its own connection built from the shared connection string; creating
    ''' it does not open it.
    ''' </summary>
    Private conn As New SqlConnection(Class_SolretorGlobais.conecçao)
    Private cmdd As New SqlCommand
    Private dr As SqlDataReader
    ''' <summary>
    ''' Starts as Nothing, so code using it must tell whether a transaction is actually in progress.
    ''' </summary>
    Private estadoTrans As SqlTransaction = Nothing

    Private objMovLotes As New obj_SolretorMovLotes
    Private objERP As New Obj_SolretorERP
    Private objTriagem As New Obj_Triagem
    Private EAN As String = String.Empty
    Private nomeCategoria As String
    Private nomeClasse As String
    Private nomeBase As String
    Private nomeCaixa As String
    Private nomelinha As String
    Dim refCategoria As New Button
    Dim refClasse As New Button
    Dim refBase As New Button
    Dim refCaixa As New Button
    Dim refLinha As New Button
    Private validadelote As DateTime
    Dim t As String
    Dim m As MsgBoxResult
    Dim m1 As MsgBoxResult
    Dim flag As Boolean
    Dim flagValidade As Boolean = False
    Dim flagLote As Boolean = False
    Dim primeiraVez As Integer = 0

    Private cat As String 'categoria
    Private cl As String 'classe
    Private b As String 'base
    Private cx As String 'caixa
    Private armazemDestino As String = String.Empty

    ''' <summary>
    ''' Field initializers run once, when the form is constructed, so this timestamp marks form
    ''' creation and does not move while the form stays open.
    ''' </summary>
    Dim dataAtual As DateTime = Now
    ''' <summary>
    ''' The pattern puts the month first and uses a 24-hour clock, so 2:05:09 PM on day 3 of month 7
    ''' becomes "07-03-" plus the four-digit year, then " 14:05:09". The result is fixed at
    ''' construction, the same as dataAtual.
    ''' </summary>
    Dim dd As String = Format(dataAtual, "MM-dd-yyyy HH:mm:ss")
    Dim DataAuxiliar As String
    Dim DataAuxiliar1 As DateTime
    ''' <summary>
    ''' The logged-in user is copied from the shared globals at construction, so a later change to
    ''' the global does not reach this form.
    ''' </summary>
    Private userLogin As String = Class_SolretorGlobais.GlobalUtilizador
    Private encLinha As String = ""
    Private nEncomenda As String = ""
    Private LinhaAntiga As String = ""

    Private IndexRowDGv As Integer = 0

    ''' <summary>
    ''' Field initializers, including the new connection and helper objects, have already run before
    ''' InitializeComponent creates and lays out the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only on an explicit dispose; on the finalizer path,
        ' managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed in both paths, whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub

End Class
