Imports Neodynamic.WinControls.BarcodeProfessional
Public Class FormSolretor9Etiqueta2
    ''' <summary>
    ''' Read on every Paint, so callers can set it to hide the company name label from the next
    ''' repaint on.
    ''' </summary>
    Public escondeNomeLicenca As Boolean

    Private Sub FormSolretor9Etiqueta2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Licence details are assigned once, when the form loads.
        BarcodeProfessional.LicenseOwner = "Exemplo Lda-Standard Edition-Developer License"
        BarcodeProfessional.LicenseKey = "YOUR_LICENSE_KEY"
    End Sub

    Private Sub FormSolretor9Etiqueta2_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        If escondeNomeLicenca Then
            LabelEtiqCXNomeLicença.Visible = False
        Else
            LabelEtiqCXNomeLicença.Visible = True
        End If

        ' Reloaded from the shared company name on each repaint.
        LabelEtiqCXNomeLicença.Text = Class_SolretorGlobais.NomeEmpresa

    End Sub
End Class
