' Stand-in for the Neodynamic BarcodeProfessional WinForms control: Code 128 and GS1-128 drawn with ZXing.Net.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms

Namespace Neodynamic.WinControls.BarcodeProfessional

    ' The designers cast 85 for the GS1 labels ("(00)..." codes).
    Public Enum Symbology
        Code128 = 0
        GS1128 = 85
    End Enum

    Public Enum TiffCompression
        LZW
        Rle
    End Enum

    Public Enum CodabarStartStopChar
        A
        B
        C
        D
    End Enum

    Public Class Margin
        Public Property Left As Double
        Public Property Top As Double
        Public Property Right As Double
        Public Property Bottom As Double
        Public Sub New(left As Double, top As Double, right As Double, bottom As Double)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
    End Class

    Public Class BarcodeProfessional
        Inherits Control

        Private Shared ReadOnly Fnc1 As Char = ChrW(&HF1)
        Private Shared ReadOnly Marks As Char() = {ChrW(&HCA), ChrW(&HCB)} ' Ê and Ë stand for FNC1 before an AI
        Private _code As String = ""
        Private _symbology As Symbology = Symbology.Code128
        Private _displayCode As Boolean

        ''' <summary>
        ''' LicenseOwner and LicenseKey are stored but never read, so nothing this stub draws
        ''' depends on them, whereas the library control uses them to license its output.
        ''' </summary>
        Public Shared Property LicenseOwner As String
        Public Shared Property LicenseKey As String

        ''' <summary>
        ''' This value and the other settings down to PostnetHeightTallBar are kept but never read:
        ''' OnPaint takes bar height and module width from the control's size, whereas the library
        ''' sizes the bars from these values.
        ''' </summary>
        Public Property BarHeight As Double = 1
        Public Property BarRatio As Double = 2
        Public Property BarWidth As Double = 0.01
        Public Property BarWidthAdjustment As Double
        Public Property BorderWidth As Double
        Public Property GuardBarHeight As Double
        Public Property Pdf417AspectRatio As Double
        Public Property PlanetHeightShortBar As Double
        Public Property PlanetHeightTallBar As Double
        Public Property PostnetHeightShortBar As Double
        Public Property PostnetHeightTallBar As Double
        Public Property QuietZoneWidth As Double ' inches, like BarWidth
        Public Property AztecCodeProcessTilde As Boolean
        Public Property DataMatrixProcessTilde As Boolean
        Public Property MaxiCodeProcessTilde As Boolean
        Public Property QRCodeProcessTilde As Boolean
        Public Property HibcFormatHumanReadableText As Boolean
        Public Property BarcodePadding As New Margin(0, 0, 0, 0) ' inches
        Public Property BorderStyle As Border3DStyle = Border3DStyle.Adjust
        Public Property IsbnSupplementCode As String = ""
        Public Property TextFont As Font = Control.DefaultFont
        Public Property TextForeColor As Color = Color.Black
        Public Property TiffCompression As TiffCompression
        Public Property CodabarStartChar As CodabarStartStopChar
        Public Property CodabarStopChar As CodabarStartStopChar

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Code As String
            Get
                Return _code
            End Get
            Set(value As String)
                _code = If(value, "") : Invalidate()
            End Set
        End Property

        Public Property Symbology As Symbology
            Get
                Return _symbology
            End Get
            Set(value As Symbology)
                _symbology = value : Invalidate()
            End Set
        End Property

        Public Property DisplayCode As Boolean
            Get
                Return _displayCode
            End Get
            Set(value As Boolean)
                _displayCode = value : Invalidate()
            End Set
        End Property

        ' Contents for ZXing: markers and, for GS1-128, the "(AI)" openings become FNC1; GS1-128 starts with FNC1.
        Private Function Contents() As String
            Dim s = _code
            For Each m In Marks
                s = s.Replace(m, Fnc1)
            Next
            If _symbology = Symbology.GS1128 Then
                s = s.Replace(")", "").Replace("("c, Fnc1)
                If s = "" OrElse s(0) <> Fnc1 Then s = Fnc1 & s
            End If
            Return s
        End Function

        ' Human-readable line: each marker shows its AI in parentheses.
        Private Function HumanText() As String
            Dim parts = _code.Split(Marks)
            Dim t = parts(0)
            For i = 1 To parts.Length - 1
                Dim n = AiLength(parts(i))
                t &= "(" & parts(i).Substring(0, n) & ")" & parts(i).Substring(n)
            Next
            Return t
        End Function

        ' GS1 AI lengths by their first two digits.
        Private Shared Function AiLength(s As String) As Integer
            If s.Length < 2 Then Return s.Length
            Dim p = s.Substring(0, 2), n = 4
            If " 00 01 02 10 11 12 13 15 16 17 20 21 22 30 37 ".Contains(" " & p & " ") OrElse p(0) = "9"c Then
                n = 2
            ElseIf " 23 24 25 40 41 42 71 ".Contains(" " & p & " ") Then
                n = 3
            End If
            Return Math.Min(n, s.Length)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics, dpi = g.DpiX, p = BarcodePadding
            Dim r As New RectangleF(CSng(p.Left * dpi), CSng(p.Top * dpi), Width - CSng((p.Left + p.Right) * dpi), Height - CSng((p.Top + p.Bottom) * dpi))
            If _displayCode Then
                Dim th = TextFont.GetHeight(g)
                r.Height -= th
                Using b As New SolidBrush(TextForeColor), f As New StringFormat With {.Alignment = StringAlignment.Center}
                    g.DrawString(HumanText(), TextFont, b, New RectangleF(r.X, r.Bottom, r.Width, th), f)
                End Using
            End If
            If _code = "" OrElse r.Height <= 0 Then Return
            Dim m As ZXing.Common.BitMatrix
            Try
                m = New ZXing.OneD.Code128Writer().encode(Contents(), ZXing.BarcodeFormat.CODE_128, 1, 1,
                    New Dictionary(Of ZXing.EncodeHintType, Object) From {{ZXing.EncodeHintType.MARGIN, 0}})
            Catch ex As ArgumentException
                Return ' characters Code 128 cannot carry
            End Try
            ' Module width comes from the width left between the two quiet zones, divided by the
            ' module count, not from BarWidth as in the library; e.g. 300 px wide, QuietZoneWidth
            ' 0.1 at 96 dpi gives q = 9.6, and a 101-module code gives w = (300 - 19.2) / 101,
            ' about 2.78 px; if the quiet zones use up the whole width, they are dropped.
            Dim q = CSng(QuietZoneWidth * dpi), w = (r.Width - 2 * q) / m.Width
            If w <= 0 Then w = r.Width / m.Width
            Dim x0 = r.X + (r.Width - w * m.Width) / 2
            Using b As New SolidBrush(ForeColor)
                For i = 0 To m.Width - 1
                    Dim a = CInt(x0 + i * w)
                    If m(i, 0) Then g.FillRectangle(b, a, CInt(r.Y), CInt(x0 + (i + 1) * w) - a, CInt(r.Height))
                Next
            End Using
        End Sub
    End Class

End Namespace

Namespace Neodynamic.WinControls.BarcodeProfessional.Designer
    Friend Module DesignerNamespace
    End Module
End Namespace
