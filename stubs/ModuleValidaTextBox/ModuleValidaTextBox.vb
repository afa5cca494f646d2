' Stand-in for the ModuleValidaTextBox DLL: the key filters of the text boxes (KeyPress). Each takes
' the key's character code and gives it back when the box accepts it, 0 when it is to be dropped.
Public Module ModuleValidaTextBox

    ' Quantities and weights: digits, the decimal separators and the editing keys.
    Public Function SoNumeros(ByVal KeyAscii As Short) As Short
        If Char.IsDigit(ChrW(KeyAscii)) OrElse KeyAscii = 44 OrElse KeyAscii = 46 OrElse KeyAscii < 32 Then Return KeyAscii
        Return 0
    End Function

    ' Lots: letters, digits and the editing keys.
    Public Function LetrasNumeros(ByVal KeyAscii As Short) As Short
        If Char.IsLetterOrDigit(ChrW(KeyAscii)) OrElse KeyAscii < 32 Then Return KeyAscii
        Return 0
    End Function

End Module
