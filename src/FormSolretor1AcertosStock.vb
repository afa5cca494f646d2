' Declares the designer-side portion of a Windows Forms form: its controls, its disposal logic and
' the form-level state that its handlers share. Field initializers build one instance each of the
' helper objects and the SQL connection when the form is constructed. The constructor then builds
' the controls. Flags, the command, the reader and the document strings are instance fields, so
' every event handler reads and changes the same values.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormSolretor1AcertosStock
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose still runs even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, so the managed component
            ' container is left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class attach to these controls' events; each stays
    ''' Nothing until assigned.
    ''' </summary>
    Friend WithEvents btAcertosBeTrace As System.Windows.Forms.Button
    Friend WithEvents btAcertosERP As System.Windows.Forms.Button
    Friend WithEvents gbAcertosBeTrace As System.Windows.Forms.GroupBox
    Friend WithEvents lbDifBTrace As System.Windows.Forms.Label
    Friend WithEvents lbExistenteBTrace As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents lbSolretorDtValidade As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents lbSolretorDataProducao As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents gbAcertosPrimavera As System.Windows.Forms.GroupBox
    Friend WithEvents lbDifERP As System.Windows.Forms.Label
    Friend WithEvents lbExistenteERP As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents tbQtdERP As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents tbContagem As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanelSSCC As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents lbStockGeralLoteERP As System.Windows.Forms.Label
    Friend WithEvents lbArm As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button

#Region "Declarações"

    Dim modulo As String = "Acertos Stock"
    ''' <summary>
    ''' Each form instance gets its own helper objects, created before the constructor body runs.
    ''' </summary>
    Dim objERP As New Obj_SolretorERP
    Dim objTri As New Obj_Triagem
    Dim objMovLotes As New obj_SolretorMovLotes
    Dim x As New obj_SolretorMovSSCC

    ''' <summary>
    ''' These two are declared but not created, so they stay Nothing until some handler assigns
    ''' them.
    ''' </summary>
    Dim OBJdocstock As GcpBE800.GcpBEDocumentoStock
    Dim ObjTabStock As GcpBE800.GcpBETabStock
    ''' <summary>
    ''' Building the connection only stores the connection string, read from Class_SolretorGlobais when
    ''' the form is constructed. It is not opened here. Every query on this form shares this one
    ''' connection object.
    ''' </summary>
    Dim con As New SqlClient.SqlConnection(Class_SolretorGlobais.conecçao)
    ''' <summary>
    ''' The command and reader start as Nothing and are shared by every query on the form.
    ''' </summary>
    Dim cmd As SqlClient.SqlCommand
    Dim dr As SqlClient.SqlDataReader
    Dim strErro As String
    Dim strAvisos As String
    ''' <summary>
    ''' These start as empty strings, not Nothing, so they can be compared or concatenated before
    ''' anything is assigned.
    ''' </summary>
    Dim numDocErp As String = String.Empty
    Dim ErrorGravaDocErp As String = String.Empty

    Dim flagArtigo As Boolean = False
    Dim flagQuebras As Boolean = False
    Dim calc As Double = 0
    Dim FlagAcertosStock As Boolean = False

    Dim flagAbas As Boolean = False
    Dim flagDoc As Boolean = False
    Dim flagBTrace As Boolean = False

    ''' <summary>
    ''' Unlike the other flags, which start False, this one starts True.
    ''' </summary>
    Dim flagAtualizaListaArtigos As Boolean = True

    Dim SSCCAtual As String = String.Empty

#End Region

    ''' <summary>
    ''' VB runs the field initializers above before this body, so the connection and helper objects
    ''' already exist when InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
