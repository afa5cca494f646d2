' Sets the Neodynamic BarcodeProfessional license owner and key when the form loads, and copies
' NomeEmpresa into a label whenever the form paints.
Imports System.Drawing.Printing


Public Class FormSolretor9EtiquetaExp

    Private Sub FormSolretor9EtiquetaExp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'É NECESSÁRIO DEFINIR A LICENÇA DO CONTROL ATRAVES DO CODIGO
        Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional.LicenseOwner = "<LICENSE_OWNER>"
        Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional.LicenseKey = "<LICENSE_KEY>"
    End Sub

    Private Sub FormSolretor9EtiquetaExp_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Runs on every repaint, so the label picks up later changes to NomeEmpresa without
        ' reopening the form.
        LabelEtiqCXNomeLicença.Text = NomeEmpresa
    End Sub
End Class
