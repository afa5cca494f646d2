''' <summary>
''' Classe que gera a etiqueta Nr. 1.
''' </summary>
Public Class FormSolretor9Etiqueta1
    ''' <summary>
    ''' When True, the Paint handler hides the label that shows the company name.
    ''' </summary>
    Public escondeNomeLicenca As Boolean

    Private Sub FormSolretor9Etiqueta1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Sets the barcode library's shared license properties when the form loads.
        Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional.LicenseOwner = "<LICENSE_OWNER>"
        Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional.LicenseKey = "<LICENSE_KEY>"
    End Sub

    Private Sub FormSolretor9Etiqueta1_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        ' Visibility is reapplied on every repaint, so a change to escondeNomeLicenca shows on the
        ' next repaint.
        If escondeNomeLicenca Then
            LabelSolretorNomeLicença.Visible = False
        Else
            LabelSolretorNomeLicença.Visible = True
        End If

        ' The text is re-read from NomeEmpresa on each paint.
        LabelSolretorNomeLicença.Text = Class_SolretorGlobais.NomeEmpresa
    End Sub
End Class
