' Declares the controls of a Windows Forms window, along with the code that builds the form and
' later releases it. The constructor creates the controls through InitializeComponent. Dispose
' frees the designer's component container before the base form cleans up. Six form-level fields
' hold flags and a count, and they start cleared for each new instance.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormSolretor1ArmazemExpedicao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Field initializers run before the constructor body, so every new form begins with these
    ''' flags False and the count at zero.
    ''' </summary>
    Dim EncFechada As Boolean = False
    Dim ExpedicaoFechada As Boolean = False
    Dim SSCCBloqueado As Boolean = False
    Dim QTDAtiva As Integer = 0
    Dim ArtBonus As Boolean = False
    Dim QtdBonusSuperior As Boolean = False

    ''' <summary>
    ''' InitializeComponent has to run before the control fields are used, because they stay Nothing
    ''' until it creates them and hooks up their handlers.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the container throws, so
        ' the form's own window resources are still released.
        Try
            ' The container is disposed only on an explicit Dispose, where disposing is True, and
            ' not during finalization. It can also be Nothing.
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
    ''' WithEvents lets methods declared with Handles bind to these controls. Assigning a new
    ''' control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents ButtonSolretorSeguinte As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorAnterior As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents ButtonSolretorGravar As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents ButtonTiposPalete As System.Windows.Forms.Button
    Friend WithEvents PanelEliminaLinSSCC As System.Windows.Forms.Panel
    Friend WithEvents LabelSolretorEliminaDescricao As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorEliminaIdLinhasscclin As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorEliminaIdLinha As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorEliminaSSCC As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorEliminaqtdunidades As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorEliminaqtdcx As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorEliminaQTD As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorEliminaCodigoart As System.Windows.Forms.Label
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanelSSCCLin As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanelGrava As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' ToolTip and HelpProvider are extender providers that attach tip text or help to other
    ''' controls instead of being drawn themselves.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBoxMatricula As System.Windows.Forms.TextBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label

End Class
