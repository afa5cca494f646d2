Partial Public Class FormSolretor1X64Comunications
    Inherits Form

#Region "Declarações"
    ''' <summary>
    ''' Every listed screen except START is set up with mode 33. START and any unlisted name get
    ''' mode 1, and an unlisted name is still passed on unchanged.
    ''' </summary>
    Private Sub AskScreen(ByRef TerminalId As String, ByRef ScrName As String)
        Select Case ScrName
            Case "LOGIN"
                Module1.T_InitScreen(TerminalId, ScrName, 33, 0, 0)
            Case "ArmExp"
                Module1.T_InitScreen(TerminalId, "ArmExp", 33, 0, 0)
            Case "AExp00"
                Module1.T_InitScreen(TerminalId, "AExp00", 33, 0, 0)
            Case "AExp01"
                Module1.T_InitScreen(TerminalId, "AExp01", 33, 0, 0)
            Case "ENCOMENDA"
                Module1.T_InitScreen(TerminalId, "ENCOMENDA", 33, 0, 0)
            Case "BONUS"
                Module1.T_InitScreen(TerminalId, "BONUS", 33, 0, 0)
            Case "STK"
                Module1.T_InitScreen(TerminalId, "STK", 33, 0, 0)
            Case "TRF_1"
                Module1.T_InitScreen(TerminalId, "TRF_1", 33, 0, 0)
            Case "START"
                Module1.T_InitScreen(TerminalId, "START", 1, 0, 0)
            Case Else
                Module1.T_InitScreen(TerminalId, ScrName, 1, 0, 0)
        End Select
        ' Keep this order: set up, then fill, then send.
        DoScreen(ScrName)
        Module1.T_SendScreen()
    End Sub


#End Region
End Class
