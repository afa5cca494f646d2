' Declares the state of a Windows Forms form. That state is one SQL Server connection built from
' the shared connection string Class_SolretorGlobais.conecçao, a command and reader for queries,
' scalar working fields, and a block of equally sized arrays. The constructor builds the designer
' controls, and Dispose releases the designer components before the base form.
Imports System.Data.SqlClient
Imports StdBE800
Imports BasBE800.errores


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormSolretor1X64Comunications
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Created with the form instance, before the body of New runs; constructing a SqlConnection
    ''' does not open it.
    ''' </summary>
    Dim con As New System.Data.SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)

    Dim cmd As SqlCommand
    Dim dr As SqlDataReader
    Dim terminalId As String
    Dim pos As Integer
    Dim com As Integer
    Dim statusCom As Boolean
    Dim texto As String
    Dim T As Integer 'total de devoluçoes com sscc da guia
    Dim encomenda As String 'doc enc para solretor 1
    Dim qtd As Double 'qtd da encomenda que foi expedida
    Dim SSCC As String 'numero sscc da guia de devolucao
    Dim NovoSscc As String 'GLO2205000000071
    Dim nome As String
    Dim password As String


    Dim IdInventario As Integer


    ''' <summary>
    ''' Starts as an empty string, unlike the other String fields, which start as Nothing.
    ''' </summary>
    Dim CodInventario As String = ""

    ''' <summary>
    ''' A VB bound of 99 gives 100 elements, indexes 0 to 99. Every X_ and x_ array below has the
    ''' same bound, so one index reaches the same slot in each.
    ''' </summary>
    Dim X_Nome(99) As String
    Dim x_login(99) As String
    Dim X_Pass(99) As String
    Dim X_Qtd(99) As Double
    Dim X_QtdBONUS(99) As Double
    Dim X_Sscc(99) As String
    Dim X_SsccDestino(99) As String
    Dim X_ArtigoCod(99) As String
    Dim X_ArtigoId(99) As Integer
    Dim X_ArtigoDescricao(99) As String
    Dim X_Lote(99) As String
    Dim X_QtdActual(99) As Double
    Dim X_Eliminado(99) As Boolean
    Dim x_idSSCCCab(99) As Integer
    Dim x_idSSCCLin(99) As Integer
    Dim X_NumItem(99) As Integer
    Dim X_Encomenda(99) As String
    Dim X_DocEntry(99) As Integer
    Dim X_CodCliente(99) As String
    Dim X_NomeCliente(99) As String
    Dim X_EncCabID(99) As Integer
    Dim X_Requesicao(99) As String
    Dim X_ExpediçãoCab(99) As Integer
    Dim X_IdTipoDocInterno(99) As Integer
    Dim X_TipoDocExterno(99) As String
    Dim X_NumDocInterno(99) As Integer
    Dim X_NumDocExterno(99) As Integer
    Dim X_IntergradoEti(99) As Boolean
    Dim X_Matricula(99) As String ' save matricula da viatura qnd documneto intergrado!!!!
    Dim X_TemExpedicao(99) As Boolean ' Expedição já encerrada
    Dim X_Bonus(99) As Boolean 'linha com quantidade bonus
    Dim X_QtdPend(99) As Double
    Dim X_artNaEncomenda(99) As Boolean
    Dim X_EncL_ID(99) As String
    Dim X_CodArmazem(99) As String
    Dim X_ArmDest1(99) As String
    Dim X_ArmDest2(99) As String
    Dim X_ArmDest3(99) As String
    Dim X_ArmDest4(99) As String
    Dim X_ArmDestDesc1(99) As String
    Dim X_ArmDestDesc2(99) As String
    Dim X_ArmDestDesc3(99) As String
    Dim X_ArmDestDesc4(99) As String

    Dim X_ErroSap(99) As String

    ''' <summary>
    ''' InitializeComponent must run here so the designer controls exist before the form is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False on the finalizer path, where managed components must not be touched;
        ' components stays Nothing when the designer added none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
