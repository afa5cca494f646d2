' Holds the form's shared state: a SQL connection built from a global connection string, three
' separate Obj_Triagem instances, six flags defaulting to "SIM", a navigation flag and a counter
' starting at one. The constructor builds the designer controls, and Dispose releases the
' component container before the base form.
Imports System.Data.SqlClient

Partial Public Class FormSolretor1Entradas
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer

    'VARIAVEIS DE TRANSPORTE-------------------------------------------------------------------------
    'CABEÇALHO
    Dim numDocErp As String = String.Empty

    Dim objGeral As New Obj_Triagem
    Dim objTriagem As New Obj_Triagem
    Dim SSCC_por_Integrar As Integer = 0


    ''' <summary>
    ''' The connection object is created with the form but is not opened here.
    ''' </summary>
    Dim con As New SqlConnection(Class_SolretorGlobais.conecçao)
    Dim objEnt As New Obj_Triagem

    Dim Parametro1 As String = "SIM"
    Dim Parametro2 As String = "SIM"
    Dim Parametro3 As String = "SIM"
    Dim Parametro4 As String = "SIM"
    Dim Parametro5 As String = "SIM"
    Dim Parametro6 As String = "SIM"
    Dim ParametroObs As String = String.Empty

    Dim FlagNavega As Boolean = False
    Dim QtdEtiq As Integer = 1

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit dispose, not from the finalizer
        ' path, and only if the designer created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
