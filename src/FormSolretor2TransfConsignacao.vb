' Windows Form declaring its labels, two group boxes and two buttons as WithEvents fields, plus
' three Boolean flags. The constructor calls InitializeComponent, which must run first so the
' control fields hold controls rather than Nothing. Dispose releases the components container
' before handing cleanup to the base Form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormSolretor2TransfConsignacao
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field can be named in a Handles clause. Assigning a new control to the field
    ''' moves any such handler from the old control to the new one.
    ''' </summary>
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeralIdLinhaEnc As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeralQuantidade As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeralLote As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeralCodArtigo As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeralArtigoId As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeralNumItemMovimento As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeralNumItem As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeralEstadoSSCC As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeralTipoSSCC As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeralCodTipoMovimento As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeralIdCabSSCC As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeralIdLinhaSSCC As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeralUser As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeralDataRegisto As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeralPeso As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeralModulo As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeral422PaisOrigem As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeral403CodRota As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeral402NumEncomenda As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeral400NumRequesicao As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents LabelSolretorGeral00SSCC As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelArmOrigemCodigo As System.Windows.Forms.Label
    Friend WithEvents LabelArmDestinoCodigo As System.Windows.Forms.Label
    Friend WithEvents LabelArmDestinoMorada As System.Windows.Forms.Label
    Friend WithEvents LabelArmOrigemMorada As System.Windows.Forms.Label
    ''' <summary>
    ''' GroupBox3 and GroupBox4 can hold other controls. Their children are disposed along with them
    ''' when the form is disposed.
    ''' </summary>
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelCodPNDestino As System.Windows.Forms.Label
    Friend WithEvents LabelConPNOrigem As System.Windows.Forms.Label
    Friend WithEvents LabelNomePNDestino As System.Windows.Forms.Label
    Friend WithEvents LabelNomePNOrigem As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Both buttons are WithEvents, so click handling is bound through Handles clauses rather than
    ''' AddHandler calls.
    ''' </summary>
    Friend WithEvents ButtonEliminaSSCC_Exp As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button

    ''' <summary>
    ''' The three flags start as False on every new form instance, and the constructor does not
    ''' change them.
    ''' </summary>
    Private EncFechada As Boolean = False
    Private ExpedicaoFechada As Boolean = False
    Private SSCCBloqueado As Boolean = False

    ''' <summary>
    ''' InitializeComponent creates and configures the controls. Until it runs, every control field
    ''' above is Nothing, and touching one would throw a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is disposed only when disposing is True, meaning Dispose was
        ' called explicitly. On the finalizer path those managed objects may already have been
        ' collected. The null check covers a form whose design added nothing that needs the
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's window handle and child controls are
        ' released even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

End Class
