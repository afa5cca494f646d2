' Defines a Windows form that builds its controls through InitializeComponent when constructed,
' and whose Dispose override frees the designer component container before handing off to the base
' form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormSolretor1ProducaoPesagens
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal, not during finalization, and is
        ' skipped when it was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TimerPause As System.Windows.Forms.Timer
    Friend WithEvents CheckBoxEtiquetaPequena As System.Windows.Forms.CheckBox
    Friend WithEvents Timeretiquetapequena As System.Windows.Forms.Timer
    Friend WithEvents ComboBoxSolretorLocalizacao As System.Windows.Forms.ComboBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' Per-instance flag that starts as False for each new form.
    ''' </summary>
    Dim SemStock As Boolean = False

End Class
