Public Class FormSolretor2TiposDocumento

    ''' <summary>
    ''' FlowLayoutPanelSolretorTiposDocumento stays Nothing until InitializeComponent has run.
    ''' </summary>
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

End Class
