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

        ' A hidden form is shown while it prints: Mono reports the children of a hidden form as hidden.
        Public Sub Print()
            Dim oculto = Not Form.Visible
            If oculto Then Form.Show()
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
            If oculto Then Form.Hide()
        End Sub

        ' Mono's DrawToBitmap paints a control without its children: draw them over it, back to front.
        ' A transparent label hides what lies behind it, so an empty one is left out.
        Private Shared Sub Draw(c As Control, g As Graphics, x As Integer, y As Integer)
            Dim s = If(TypeOf c Is Form, c.ClientSize, c.Size)
            If s.Width < 1 OrElse s.Height < 1 Then Return
            If TypeOf c Is Label Then Rotulo(DirectCast(c, Label), g, x, y) : Return
            Using b As New Bitmap(s.Width, s.Height)
                c.DrawToBitmap(b, New Rectangle(Point.Empty, s))
                g.DrawImage(b, x, y)
            End Using
            For i = c.Controls.Count - 1 To 0 Step -1
                Dim k = c.Controls(i)
                If k.Visible AndAlso Not (TypeOf k Is Label AndAlso k.Text = "" AndAlso k.BackColor.A < 255) Then Draw(k, g, x + k.Left, y + k.Top)
            Next
        End Sub

        ' A label is painted as Windows paints it, clipped: Mono leaves out a line that does not fit its height.
        Private Shared Sub Rotulo(l As Label, g As Graphics, x As Integer, y As Integer)
            Dim r As New Rectangle(x, y, l.Width, l.Height), a = CInt(l.TextAlign), clip = g.Clip
            Using fundo As New SolidBrush(If(l.BackColor.A = 255, l.BackColor, l.Parent.BackColor)), letra As New SolidBrush(l.ForeColor),
                  f As New StringFormat With {.Alignment = If((a And &H111) <> 0, StringAlignment.Near, If((a And &H222) <> 0, StringAlignment.Center, StringAlignment.Far)),
                                              .LineAlignment = If(a < &H10, StringAlignment.Near, If(a < &H100, StringAlignment.Center, StringAlignment.Far))}
                g.FillRectangle(fundo, r)
                If l.BorderStyle <> BorderStyle.None Then g.DrawRectangle(Pens.Black, x, y, l.Width - 1, l.Height - 1)
                g.SetClip(r)
                g.DrawString(l.Text, l.Font, letra, r, f)
                g.Clip = clip
            End Using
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
