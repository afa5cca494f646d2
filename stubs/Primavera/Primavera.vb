' Stand-in for the Primavera ERP v8 interop libraries (GcpBE800, BasBE800, Interop.ErpBS800): only the types the program names.
' The program only declares these types; its one call is ErpBS.FechaEmpresaTrabalho. StdBE800, IGcpBS800 and ErpBS800 are
' only imported, with no type named from them, so they stay unresolved imports (warning BC40056).
Namespace GcpBE800
    Public Class GcpBEDocumentoStock
    End Class
    Public Class GcpBETabStock
    End Class
    Public Class GcpBEDocumentoCompra
    End Class
    Public Class GcpBELinhaDocumentoCompra
    End Class
    Public Class GcpBETabCompra
    End Class
    Public Class GcpBEDocumentoVenda
    End Class
    Public Class GcpBETabVenda
    End Class
    Public Class GcpBECliente
    End Class
End Namespace

Namespace BasBE800
    Public Class errores
    End Class
End Namespace

Namespace Interop.ErpBS800
    ''' <summary>The ERP engine: the program only closes the company it works in.</summary>
    Public Class ErpBS
        ' No company is opened through this stand-in, so closing has nothing to release.
        Public Sub FechaEmpresaTrabalho()
        End Sub
    End Class
End Namespace
