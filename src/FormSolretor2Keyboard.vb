''' <summary>
''' On-screen keyboard. It types into the control that had the focus when it was created.
''' </summary>
Public Class FormSolretor2Keyboard
    ''' <summary>
    ''' Control that receives the keys; it stays Nothing when no focused child control is found, and
    ''' then only OK does anything.
    ''' </summary>
    Private Alvo As Control

    Public Sub New()
        InitializeComponent()
        ' Read in the constructor because once ShowDialog runs, this form becomes the active one.
        Dim f As Form = Form.ActiveForm
        If f Is Nothing AndAlso Application.OpenForms.Count > 0 Then f = Application.OpenForms(Application.OpenForms.Count - 1)
        ' From an MDI child the search moves to its parent and then to the parent's active child,
        ' so the target comes from the child in front.
        If f IsNot Nothing AndAlso f.MdiParent IsNot Nothing Then f = f.MdiParent
        If f IsNot Nothing AndAlso f.ActiveMdiChild IsNot Nothing Then f = f.ActiveMdiChild
        Dim c As Control = f
        ' Descends through nested containers to the innermost focused control.
        Do While TypeOf c Is ContainerControl AndAlso CType(c, ContainerControl).ActiveControl IsNot Nothing
            c = CType(c, ContainerControl).ActiveControl
        Loop
        If c IsNot f Then Alvo = c
        ' Each "|" ends a key row: every character becomes a 60-wide key that types itself, and
        ' the row's last key gets a flow break.
        For Each linha As String In "1234567890|QWERTYUIOP|ASDFGHJKL,|ZXCVBNM.-".Split("|"c)
            For Each ch As Char In linha
                NovaTecla(ch, ch, 60)
            Next
            FlowLayoutPanelTeclas.SetFlowBreak(FlowLayoutPanelTeclas.Controls(FlowLayoutPanelTeclas.Controls.Count - 1), True)
        Next
        NovaTecla("Espaço", " ", 258)
        NovaTecla("←", "BS", 126)
        NovaTecla("Limpar", "CLR", 126)
        Me.AcceptButton = NovaTecla("OK", "OK", 126)
    End Sub

    Private Function NovaTecla(ByVal texto As String, ByVal valor As String, ByVal largura As Integer) As Button
        Dim b As New Button With {.Text = texto, .Tag = valor, .Size = New Size(largura, 60), .Font = New Font("Microsoft Sans Serif", 14.0!), .BackColor = Color.White}
        AddHandler b.Click, AddressOf Tecla_Click
        FlowLayoutPanelTeclas.Controls.Add(b)
        Return b
    End Function

    Private Sub Tecla_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim k As String = CType(sender, Button).Tag
        If k = "OK" Then Me.Close() : Exit Sub
        If Alvo Is Nothing Then Exit Sub
        Dim t As TextBoxBase = TryCast(Alvo, TextBoxBase)
        If k = "CLR" Then
            Alvo.Text = ""
        ElseIf k = "BS" Then
            If t Is Nothing Then
                If Alvo.Text.Length > 0 Then Alvo.Text = Alvo.Text.Substring(0, Alvo.Text.Length - 1)
            Else
                ' With no selection, the character before the caret is selected so the next line
                ' deletes it; "ABC" with the caret after B becomes "AC".
                If t.SelectionLength = 0 AndAlso t.SelectionStart > 0 Then t.Select(t.SelectionStart - 1, 1)
                t.SelectedText = ""
            End If
        ElseIf t Is Nothing Then
            ' Controls that are not text boxes only get characters appended at the end.
            Alvo.Text &= k
        Else
            t.SelectedText = k
        End If
    End Sub
End Class
