' A Windows Forms screen for palletizing that holds labels for pallet and article data (SSCC,
' GTIN, lot, dates, quantity, location), text boxes for lot and weight, and a packing-date picker.
' The class-level fields give every method one shared SQL connection, command, reader and
' transaction slot, plus cached article values. The constructor only builds the controls, and
' Dispose releases the component container before the base form.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormSolretor1Paletizacao1
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in this class attach to these controls' events through Handles
    ''' clauses, and Friend exposes them to the rest of the assembly.
    ''' </summary>
    Friend WithEvents LabelSolretorGeralArtigoId As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeralDescrição As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeralCodigoArtigo As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerDataEmbalamento As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbSolretorGeral00SSCC As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lbSolretorGTIN As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbSolretorArmazem As System.Windows.Forms.Label
    Friend WithEvents lbSolretorLote As System.Windows.Forms.Label
    Friend WithEvents lbSolretorEAM As System.Windows.Forms.Label
    Friend WithEvents lbSolretorDataProducao As System.Windows.Forms.Label
    Friend WithEvents lbSolretorDataValidade As System.Windows.Forms.Label
    Friend WithEvents lbSolretorQuantidade As System.Windows.Forms.Label
    Friend WithEvents lbSolretorDescrArtigo As System.Windows.Forms.Label
    Friend WithEvents lbSolretorArtigo As System.Windows.Forms.Label
    Friend WithEvents lbSolretorLocalizacao As System.Windows.Forms.Label
    Friend WithEvents lbSolretorBase As System.Windows.Forms.Label
    Friend WithEvents lbSolretorCx As System.Windows.Forms.Label
    Friend WithEvents lbSolretorCls As System.Windows.Forms.Label
    Friend WithEvents lbSolretorCat As System.Windows.Forms.Label
    Friend WithEvents tbLote As System.Windows.Forms.TextBox
    Friend WithEvents tbPeso As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbSolretorPeso As System.Windows.Forms.Label

    ''' <summary>
    ''' The connection is built from conecçao when the form is instantiated, before the constructor
    ''' body runs, and is shared by every method of the form.
    ''' </summary>
    Dim con As New SqlConnection(conecçao)
    Dim cmd As SqlCommand
    Dim dr As SqlDataReader
    ''' <summary>
    ''' Starts as Nothing, meaning no transaction has been begun yet.
    ''' </summary>
    Dim estadoTrans As SqlTransaction = Nothing

    Dim objTri As New Obj_Triagem
    Dim objLote As New obj_SolretorMovLotes

    Dim flagArtigo As Boolean = False
    ''' <summary>
    ''' These strings start as String.Empty rather than Nothing, so they can be concatenated or
    ''' compared before any value is loaded.
    ''' </summary>
    Dim ValidadeLote As String = String.Empty
    Dim DataPostura As String = String.Empty
    Dim SSCCAtual As String = String.Empty

    Dim artigo As String = String.Empty
    Dim descArtigo As String = String.Empty
    ''' <summary>
    ''' Numeric fields start at 0 until a value is assigned.
    ''' </summary>
    Dim qtd As Double
    Dim Lote As String = String.Empty
    Dim CodArmazem As String = String.Empty
    Dim EAM As String = String.Empty
    Dim Categoria As String = String.Empty
    Dim classe As String = String.Empty
    Dim peso As Double
    Dim base As String = String.Empty
    Dim caixa As String = String.Empty
    Dim dataValidade As String = String.Empty
    Dim dataProducao As String = String.Empty
    Dim DataEmbalamento As String = String.Empty

    ''' <summary>
    ''' InitializeComponent must run first, because it creates the controls that the fields above
    ''' refer to.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if disposing the components
        ' throws.
        Try
            ' When disposing is False, the call comes from the finalizer, so managed components
            ' are left alone. The container may also be Nothing if no components were added.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
