' Windows Forms form part holding default label and SSCC counts and flags, plus a Dispose override
' releasing designer components.
Partial Public Class FormSolretor3CriaEtiquetas
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer

    Private QtdSSCCs As Integer = 1
    Private QtdEtiqPorSSCC As Integer = 1
    Private etiquetas_a_imprimir As Integer = 1
    ''' <summary>
    ''' Done counters start at zero while the targets start at one.
    ''' </summary>
    Private etiquetas_impressas As Integer = 0
    Private sscc_a_gravar As Integer = 1
    Private sscc_gravados As Integer = 0
    ''' <summary>
    ''' Of the three label-type flags, only the box flag starts True.
    ''' </summary>
    Private etiqueta_SSCC As Boolean = False
    Private etiqueta_CX As Boolean = True
    Private etiqueta_Rotulo As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base form still disposes if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
