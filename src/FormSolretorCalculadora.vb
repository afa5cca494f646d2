' Calculates left to right with no operator precedence. acumulado holds the running total,
' operacao the pending operator, and novo marks that the next digit starts a new number. For
' example, 1, 2, +, 3, = shows 12, then 3, then 15.
Imports System.Globalization

''' <summary>
''' A plain calculator with a decimal comma.
''' </summary>
Public Class FormSolretorCalculadora
    ''' <summary>
    ''' Parsing and display both use this comma, so "2,5" reads as 2.5.
    ''' </summary>
    Private nf As New NumberFormatInfo With {.NumberDecimalSeparator = ","}
    Private acumulado As Double
    Private operacao As String = ""
    Private novo As Boolean = True

    Private Sub FormSolretorCalculadora_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        NovaTecla("C", 258)
        For Each k As Char In "789÷456×123−0,=+"
            NovaTecla(k, 60)
        Next
    End Sub

    Private Sub NovaTecla(ByVal texto As String, ByVal largura As Integer)
        Dim b As New Button With {.Text = texto, .Size = New Size(largura, 50), .Font = New Font("Microsoft Sans Serif", 16.0!), .BackColor = Color.White}
        AddHandler b.Click, AddressOf Tecla_Click
        FlowLayoutPanelTeclas.Controls.Add(b)
    End Sub

    Private Sub Tecla_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim k As String = CType(sender, Button).Text
        Select Case k
            Case "C"
                acumulado = 0 : operacao = "" : novo = True
                TextBoxSolretorVisor.Text = "0"
            Case ","
                If novo Then TextBoxSolretorVisor.Text = "0" : novo = False
                If Not TextBoxSolretorVisor.Text.Contains(",") Then TextBoxSolretorVisor.Text &= ","
            Case "+", "−", "×", "÷", "="
                ' Pressing operators in a row only replaces the pending one, since novo is still
                ' True.
                If Not novo Then
                    Dim v As Double
                    Double.TryParse(TextBoxSolretorVisor.Text, NumberStyles.Float, nf, v)
                    Select Case operacao
                        Case "+" : acumulado += v
                        Case "−" : acumulado -= v
                        Case "×" : acumulado *= v
                        ' Double division by zero gives infinity instead of raising an error.
                        Case "÷" : acumulado /= v
                        ' With no pending operator, the number on the display becomes the total.
                        Case Else : acumulado = v
                    End Select
                    TextBoxSolretorVisor.Text = acumulado.ToString(nf)
                End If
                ' "=" clears the pending operator so the next operator starts from the result.
                operacao = If(k = "=", "", k)
                novo = True
            Case Else
                ' Replacing a lone "0" keeps leading zeros off the display.
                If novo OrElse TextBoxSolretorVisor.Text = "0" Then TextBoxSolretorVisor.Text = ""
                TextBoxSolretorVisor.Text &= k
                novo = False
        End Select
    End Sub
End Class
