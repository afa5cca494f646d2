Public Class FormSolretor9Etiqueta3
    ''' <summary>
    ''' Sets the barcode library's shared license properties each time the form loads, ahead of any
    ''' barcode drawing.
    ''' </summary>
    Private Sub FormSolretor9Etiqueta3_Load(sender As Object, e As EventArgs) Handles Me.Load
        Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional.LicenseOwner = "Exemplo Software-Standard Edition-Developer License"
        Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional.LicenseKey = "YOUR_LICENSE_KEY"
    End Sub
    ''' <summary>
    ''' Callers set this flag; it is read on every repaint.
    ''' </summary>
    Public escondeNomeLicenca As Boolean
    Private Sub FormSolretor9Etiqueta3_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        ' Label visibility follows the flag whenever the form repaints.
        If escondeNomeLicenca = True Then
            LabelEtiqCXNomeLicença.Visible = False
        Else
            LabelEtiqCXNomeLicença.Visible = True
        End If
        ' The company name is re-read from the shared global on each repaint.
        LabelEtiqCXNomeLicença.Text = Class_SolretorGlobais.NomeEmpresa
    End Sub
End Class
