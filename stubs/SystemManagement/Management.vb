' Stand-in for System.Management's WMI classes: Win32_Printer answered from the machine's CUPS printers (lpstat), SetDefaultPrinter through lpadmin -d.
Imports System.Collections.Generic
Imports System.Diagnostics

Namespace System.Management

    Public Class ManagementObjectSearcher
        Private ReadOnly _query As String

        Public Sub New(queryString As String)
            _query = queryString
        End Sub

        ' Every query is taken as "Select * from Win32_Printer": one object a CUPS destination.
        Public Function [Get]() As ManagementObjectCollection
            Dim lista As New ManagementObjectCollection
            Dim omissao = Cups("lpstat -d").Split(":"c).Last().Trim()
            For Each linha In Cups("lpstat -e").Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                lista.Add(New ManagementObject(linha.Trim(), linha.Trim() = omissao))
            Next
            Return lista
        End Function

        Friend Shared Function Cups(comando As String) As String
            Dim partes = comando.Split({" "c}, 2)
            Dim p As New ProcessStartInfo(partes(0), partes(1)) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
            Using pr = Process.Start(p)
                Dim saida = pr.StandardOutput.ReadToEnd()
                pr.WaitForExit()
                Return saida
            End Using
        End Function
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
    End Class

    Public Class ManagementObject
        Public ReadOnly Property Properties As New PropertyDataCollection

        Friend Sub New(nome As String, porDefeito As Boolean)
            Properties.Add("Name", nome)
            Properties.Add("Default", porDefeito)
        End Sub

        ' Win32_Printer.SetDefaultPrinter: makes this printer CUPS' default; 0 is success as in WMI.
        Public Function InvokeMethod(methodName As String, args As Object()) As Object
            If Not String.Equals(methodName, "SetDefaultPrinter", StringComparison.OrdinalIgnoreCase) Then Throw New NotSupportedException(methodName)
            ManagementObjectSearcher.Cups("lpadmin -d " & Properties("Name").Value)
            Return 0UI
        End Function
    End Class

    Public Class PropertyDataCollection
        Private ReadOnly _itens As New Dictionary(Of String, PropertyData)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(propertyName As String) As PropertyData
            Get
                Return _itens(propertyName)
            End Get
        End Property

        Friend Sub Add(nome As String, valor As Object)
            _itens(nome) = New PropertyData With {.Value = valor}
        End Sub
    End Class

    Public Class PropertyData
        Public Property Value As Object
    End Class

End Namespace
