' Stand-in for Visual Basic Power Packs' PrintForm component: prints the image of a form through a PrintDocument.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks.Printing

    Public Class PrintForm
        Inherits Component

        Public Property Form As Form
        Public Property PrintAction As PrintAction = PrintAction.PrintToPrinter
        Public Property PrinterSettings As PrinterSettings ' Nothing: the default printer
        Public Property PrintFileName As String

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub Print()
            Using bmp As New Bitmap(Form.ClientSize.Width, Form.ClientSize.Height), d As New PrintDocument
                Using g = Graphics.FromImage(bmp)
                    Draw(Form, g, 0, 0)
                End Using
                If PrinterSettings IsNot Nothing AndAlso PrinterSettings.IsValid Then d.PrinterSettings = PrinterSettings
                d.PrinterSettings.PrintToFile = PrintAction = PrintAction.PrintToFile
                If d.PrinterSettings.PrintToFile Then d.PrinterSettings.PrintFileName = PrintFileName
                AddHandler d.PrintPage, Sub(s, e) e.Graphics.DrawImage(bmp, 0, 0)
                d.Print()
            End Using
        End Sub

        ' Mono's DrawToBitmap paints a control without its children: draw them over it, back to front.
        Private Shared Sub Draw(c As Control, g As Graphics, x As Integer, y As Integer)
            Dim s = If(TypeOf c Is Form, c.ClientSize, c.Size)
            If s.Width < 1 OrElse s.Height < 1 Then Return
            Using b As New Bitmap(s.Width, s.Height)
                c.DrawToBitmap(b, New Rectangle(Point.Empty, s))
                g.DrawImage(b, x, y)
            End Using
            For i = c.Controls.Count - 1 To 0 Step -1
                Dim k = c.Controls(i)
                If k.Visible Then Draw(k, g, x + k.Left, y + k.Top)
            Next
        End Sub
    End Class

End Namespace

Namespace Microsoft.VisualBasic.PowerPacks
    Friend Module PowerPacksNamespace
    End Module
End Namespace

Namespace Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
    Friend Module VB6Namespace
    End Module
End Namespace
