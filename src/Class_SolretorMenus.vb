''' <summary>
''' Menu helper of the developer test menu (FormSolretor0Principal.Menu13ToolStripMenuItem_Click,
''' which no menu item calls).
''' </summary>
Public Class Class_SolretorMenus
    ''' <summary>
    ''' Nothing in the program shows what this test did; the main window's ActivaMenu and
    ''' PercorreMenus do the menu work.
    ''' </summary>
    Public Sub Navega2()
    End Sub
End Class
