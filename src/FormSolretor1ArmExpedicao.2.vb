Imports STDBE800
Imports ErpBS800
Imports System.Data.SqlClient
Imports System.Math
Imports System.Net.Mail
Imports System.Collections.Generic
Imports System.Deployment.Application
Imports System.Data.Odbc
Imports System.Data.OleDb
Partial Public Class FormSolretor1ArmExpedicao
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private qtdEtiqueta As String = String.Empty
    Private objTriagem As Obj_Triagem = New Obj_Triagem()
    Private objMovLote As New obj_SolretorMovLotes()
    Private EncFechada As Boolean = False
    Private ExpedicaoFechada As Boolean = False
    Private SSCCBloqueado As Boolean = False
    ''' <summary>
    ''' Field initializers run after MyBase.New and before InitializeComponent, so this connection
    ''' object exists before any control event can fire.
    ''' </summary>
    Dim conn As New SqlConnection(Class_SolretorGlobais.conecçao)
    Dim cmdd As SqlCommand = New SqlCommand()
    Dim numDocErp As String = String.Empty
    Dim qtdLinhaEnc As String = String.Empty
    Dim IdLinha As String = String.Empty
    Dim flagTransation As Boolean = False
    Dim QtdPaleteEncomenda As Integer = 1
    Dim EtiquetaNumero As Integer = 0
    Dim TipoDocERP As String = String.Empty

    Sub New()
        MyBase.New()
        ' Esta chamada é exigida pelo Windows Form Designer.
        InitializeComponent()

        ' Adicione qualquer inicialização depois da chamada a InitializeComponent().

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer adds no components, hence the check; managed
        ' parts are released only on an explicit Dispose, never from the finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
