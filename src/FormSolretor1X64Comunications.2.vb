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

    ''' <summary>
    ''' The terminal sent screen Check back: DoScreen runs again outside a screen definition, so its
    ''' T_Get* calls hand back what was typed; then the PC sends the next screen. The shipping and
    ''' transfer screens (AExp*, ENCOMENDA, BONUS, TRF_*, Trf_Arm, ArmDest*) go back to MENU.
    ''' </summary>
    Private Sub ReceiveScreen(ByRef TerminalId As String, ByRef Check As String)
        Dim flag As Boolean
        DoScreen(Check)
        Select Case Check
            Case "LOGIN"
                Dim conLog As New SqlClient.SqlConnection(conecçaolog)
                conLog.Open()
                Dim cmdLog As New SqlClient.SqlCommand("select StrT1001Login, StrT1001Utilizador from USR_SOLRETOR2_T1001Utilizadores where StrT1001Login=@login and StrT1001password=@password", conLog)
                cmdLog.Parameters.AddWithValue("@login", Trim(Replace(nome, Chr(0), "")))
                cmdLog.Parameters.AddWithValue("@password", Trim(Replace(password, Chr(0), "")))
                Dim d As SqlClient.SqlDataReader = cmdLog.ExecuteReader
                flag = d.Read()
                If flag Then
                    x_login(T) = d("StrT1001Login") & ""
                    X_Nome(T) = d("StrT1001Utilizador") & ""
                End If
                d.Close()
                conLog.Close()
                AskScreen(TerminalId, If(flag, "USEROK", "USERNOTOK"))
            Case "STK_1", "STK_3"
                ' Quebras (STK_1) and Acerto/contagem (STK_3): the SSCC must exist; a count also
                ' records it in the chosen stock count, deleted or not.
                LimpaVarSSCC()
                X_Sscc(T) = Trim(Replace(SSCC, Chr(0), ""))
                LeSSCC(X_Sscc(T), X_ArtigoCod(T), X_ArtigoDescricao(T), X_QtdActual(T), X_Lote(T), X_Eliminado(T))
                If X_ArtigoCod(T) = "" Then
                    AskScreen(TerminalId, If(Check = "STK_1", "Error_STK_Quebras_Ext", "ERROR_STK_Acertos_Ext"))
                    Exit Sub
                End If
                If Check = "STK_3" And CodInventario <> "00" Then insereStock(X_Sscc(T))
                If X_Eliminado(T) Then
                    AskScreen(TerminalId, If(Check = "STK_1", "SSCCElim_STK_Quebras", "SSCCEliminadoAcertoStock"))
                Else
                    AskScreen(TerminalId, If(Check = "STK_1", "STK_2", "STK_4"))
                End If
            Case "STK_2", "STK_4"
                ' The new quantity must be below the SSCC's (alteraQtdStockSSCC_X64's rule).
                ActualizaQtdSSCC(flag)
                If flag Then
                    AskScreen(TerminalId, If(Check = "STK_2", "STK_1", "STK_3"))
                Else
                    AskScreen(TerminalId, If(Check = "STK_2", "STK_ERROR_Quebras", "ERRO_QTD_STK"))
                End If
            Case Else
                AskScreen(TerminalId, "MENU")
        End Select
    End Sub


#End Region
End Class
