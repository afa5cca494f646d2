Imports System.Reflection
Imports System.Windows.Forms

' Labels and printing (J7 printer choice, J9 articles, J10 palletising, J11 reprint).
Public Class EtiquetasTests

    Private Shared Function Corre(alvo As Object, metodo As String, ParamArray args As Object()) As Object
        Return alvo.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(alvo, args)
    End Function

    <Fact>
    Public Sub EscolhaDeImpressoraListaAsDoCupsEGuardaAEscolha()
        Dim reg As New Obj_SolretorRegistry
        reg.Actualiza("PrintDefault", "")
        Dim lista = Global.RENLENO.My.MyProject.Forms.FormSolretor2ListaBotoes2
        Dim nomes As New List(Of String)
        AddHandler lista.Shown, Sub()
                                    Dim botoes = lista.FlowLayoutPanelSolretorListaBotoes.Controls.OfType(Of Button)()
                                    nomes.AddRange(botoes.Select(Function(b) b.Text))
                                    botoes.First(Function(b) b.Text = "PDF").PerformClick()
                                End Sub
        Corre(New FormSolretor0Principal, "SelecionarImpressoraToolStripMenuItem_Click", Nothing, EventArgs.Empty)

        Assert.Contains("PDF", nomes)
        Dim guardada As String = ""
        reg.Consulta("PrintDefault", guardada)
        Assert.Equal("PDF", guardada)
        Assert.Contains("PDF", Process.Start(New ProcessStartInfo("lpstat", "-d") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd())
    End Sub
End Class
