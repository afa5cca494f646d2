' Runs a terminal dialog as a set of named screens. Each call first resets the shared entry
' buffers. The Select Case branch for ScrName then draws text with the T_ routines and declares
' input fields, links and function keys. Each branch ends in one of two ways: it jumps to another
' named screen with T_GotoScreen, or it hands its screen name to T_SendScreenToPc and then calls
' T_WaitAnyScreenFromPc. Input screens fill the class-level buffers and the X_ values indexed by
' T. Message screens print text, beep, wait for a key and jump back to an input screen.
Partial Public Class FormSolretor1X64Comunications
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ScrName is passed ByRef but is only read here. A name that matches no Case draws nothing,
    ''' because there is no Case Else, so the only effect is the buffer reset below.
    ''' </summary>
    Private Sub DoScreen(ByRef ScrName As String)

        ' These resets run before any branch, so every screen starts with a blank order and SSCC
        ' buffer. encomenda is 8 characters (Chr(0) plus 7 spaces), the same length T_GetText is
        ' given in AExp00.
        encomenda = Chr(0) & Space(7)
        ' SSCC is 23 characters (Chr(0) plus 22 spaces), matching the length 23 passed to
        ' T_GetText in the SSCC entry screens. BONUS rebuilds it shorter.
        SSCC = Chr(0) & Space(22)
        qtd = 0
        'START - INICIO
        Select Case ScrName
            ' Splash screen: after one T_WaitChar, control moves to LOGIN unconditionally.
            Case "START"
                T_Cls()
                T_PrintInverse("Solretor2-Dratalor.Rastreabilidade")
                T_NewLine()
                T_NewLine()
                T_PrintLarge("   RASTREIO")
                T_NewLine()
                T_PrintString("     www.rastreio.example  ")
                T_NewLine()
                T_NewLine()

                T_PrintString("Versão: 2.0.100")
                T_WaitChar()
                T_GotoScreen("LOGIN")

            Case "LOGIN"
                ' Function key labels are 4 characters each, separated by Chr(27). Only F1 is
                ' bound in this screen, and it goes back to START.
                T_SetLargeFunctionKeys("STAR" & Chr(27) & "LOGI" & Chr(27), 5)
                T_OnF1GotoScreen("START")
                ' nome and password are rebuilt every time LOGIN is drawn, each 16 characters
                ' (Chr(0) plus 15 spaces), so an earlier entry is not shown again.
                nome = Chr(0) & Space(15)
                password = Chr(0) & Space(15)
                T_Cls()
                T_PrintInverse("LOGIN")
                T_NewLine()
                T_NewLine()

                T_Say("NOME :")
                T_GetText(nome, 15, 0)
                T_NewLine()
                T_Say("PASS :")
                ' The password field passes -16 as its third argument, the same value NovoSscc
                ' uses, while nome passes 0.
                T_GetText(password, 15, -16)
                T_NewLine()
                T_Read()
                ' This branch does not pick a next screen itself. USEROK leads on to MENU and
                ' USERNOTOK back to LOGIN.
                T_SendScreenToPc("LOGIN", 264)
                T_WaitAnyScreenFromPc()
            Case "MENU"
                T_Cls()
                T_PrintInverse("MENU")
                T_NewLine()
                T_NewLine()

                T_Say("1- Prepara Expedicao")
                ' The third argument is a character code: 49, 50 and 51 are the codes of '1', '2'
                ' and '3', matching the option numbers printed before each link. The first
                ' argument names the screen the option opens.
                T_GetLink("AExp00", 0, 49)
                T_NewLine()

                T_Say("2- Stocks")
                T_GetLink("STK", 0, 50)
                T_NewLine()

                T_Say("3- Transferências Armazem")
                T_GetLink("TRF_1", 0, 51)
                T_NewLine()


                ' Four labels here, the last ending in Chr(13) instead of Chr(27). The four-space
                ' label keeps the third slot empty but still 4 characters wide.
                T_SetLargeFunctionKeys("STAR" & Chr(27) & "LOGI" & Chr(27) & "    " & Chr(27) & "BARC" & Chr(13), 5)
                T_OnF1GotoScreen("START")
                T_OnF2GotoScreen("LOGIN")
                T_Read()
                ' Once T_Read returns, LOGIN is the screen this branch moves to.
                T_GotoScreen("LOGIN")

            Case "AExp00"
                T_Cls()
                '****f1 - LOGOUT
                '****f2 - MENUPRINCIPAL
                T_SetLargeFunctionKeys("LOGI" & Chr(27) & "MENU" & Chr(27) & "LIST" & Chr(27) & "BARC" & Chr(13), 5)
                T_OnF1GotoScreen("LOGIN")
                T_OnF2GotoScreen("MENU")
                ' AExp00 binds F1 to LOGIN and F2 to MENU before drawing, then marks arrival with
                ' two beeps of different lengths.
                T_Beep(200, 200)
                T_Beep(100, 100)
                T_NewLine()
                T_PrintInverse("EXP ENCOMENDA")
                T_NewLine()
                T_NewLine()

                T_Say("Ecnomenda :")
                ' Order number field of length 8, read into the encomenda buffer reset at the top
                ' of DoScreen.
                T_GetText(encomenda, 8, -64)
                T_NewLine()
                T_NewLine()
                T_Say("Ok - CONFIRMA ENCOMENDA")
                ' After the confirmation line and T_Read, an extra T_WaitChar runs before the
                ' screen is sent.
                T_GetCheckEnter()
                T_NewLine()
                T_Read()
                T_WaitChar()
                ' ExpEncErro1 jumps back here, so a failed order lookup returns to this entry
                ' screen.
                T_SendScreenToPc("AExp00", 264)
                T_WaitAnyScreenFromPc()
            ' The screen shows X_NomeCliente and X_Encomenda for index T and takes an SSCC and a
            ' quantity. F3 returns to AExp00. Several message screens jump back here: qtdErro,
            ' QtdErroEnc, ExpEncErro2, ArtigoErro and ErroGravaSSCCExp.
            Case "AExp01"
                T_Cls()
                T_SetLargeFunctionKeys("LOGI" & Chr(27) & "MENU" & Chr(27) & "ENCO" & Chr(27) & "BARC" & Chr(13), 5)
                T_OnF1GotoScreen("LOGIN")
                T_OnF2GotoScreen("MENU")
                T_OnF3GotoScreen("AExp00")
                T_Beep(200, 200)
                T_Beep(100, 100)
                T_NewLine()
                T_PrintInverse(X_NomeCliente(T))
                T_NewLine()
                T_PrintInverse(X_Encomenda(T))
                T_NewLine()
                T_NewLine()

                T_Say("SSCC:")
                T_GetText(SSCC, 23, -64)
                T_NewLine()

                T_Say("Quantidade : ")
                ' The quantity goes straight into X_Qtd(T), not into the class-level qtd reset at
                ' the top. The arguments 5 and -1040 are the same as in every numeric field in
                ' this method.
                T_GetNumerical(X_Qtd(T), 5, -1040)

                T_NewLine()


                T_Read()
                T_WaitChar()
                T_SendScreenToPc("AExp01", 264)
                T_WaitAnyScreenFromPc()
            ' Stock sub-menu. Option '1' (code 49) opens STK_3 and option '2' (code 50) opens
            ' STK_1. CodInventario is printed under the title.
            Case "STK"
                SSCC = Chr(0) & Space(22)
                T_Cls()
                T_PrintInverse("S T O C K S")
                T_NewLine()
                T_PrintInverse(CodInventario)

                T_Beep(200, 200)
                T_Beep(100, 100)

                T_NewLine()
                T_NewLine()

                T_Say("1- Correção de Stock")
                T_GetLink("STK_3", 0, 49)
                T_NewLine()
                T_NewLine()

                T_Say("2- Quebras de Stok")
                T_GetLink("STK_1", 0, 50)
                T_NewLine()


                '****f1 - LOGOUT
                '****f2 - MENUPRINCIPAL
                T_SetLargeFunctionKeys("LOGI" & Chr(27) & "MENU" & Chr(27) & "    " & Chr(27) & "BARC" & Chr(13), 5)
                T_OnF1GotoScreen("LOGIN")
                T_OnF2GotoScreen("MENU")
                T_Read()
                ' After T_Read this falls back to STK itself, so the sub-menu is redrawn rather
                ' than left.
                T_GotoScreen("STK")
            ' SSCC entry for a stock breakage. STK_ERROR_Quebras, Error_STK_Quebras_Ext and
            ' SSCCElim_STK_Quebras all jump back here.
            Case "STK_1"
                SSCC = Chr(0) & Space(22)
                T_Cls()
                T_PrintInverse("Quebra De Stock")
                T_NewLine()
                T_PrintInverse(CodInventario)
                T_NewLine()

                T_NewLine()

                T_Say("SSCC:")
                T_GetText(SSCC, 23, -64)
                T_NewLine()
                T_Say("Ok ")
                T_GetCheckEnter()
                T_NewLine()
                T_Read()
                ' Here the function keys are set after T_Read and before T_WaitChar, the reverse
                ' of the order used in AExp00 and TRF_1.
                T_SetLargeFunctionKeys("LOGI" & Chr(27) & "MENU" & Chr(27) & "LIST" & Chr(27) & "BARC" & Chr(13), 5)
                T_OnF1GotoScreen("LOGIN")
                T_OnF2GotoScreen("MENU")
                T_WaitChar()
                T_SendScreenToPc("STK_1", 264)
                T_WaitAnyScreenFromPc()
            ' X_Qtd(T) is zeroed before the numeric field is declared, so the new quantity does
            ' not start from the value left by an earlier screen.
            Case "STK_2"
                X_Qtd(T) = 0
                T_Cls()
                T_PrintInverse(X_ArtigoCod(T))
                T_NewLine()
                T_PrintString("SSCC:" & X_Sscc(T))
                T_NewLine()
                T_PrintString(X_ArtigoDescricao(T))
                T_NewLine()
                T_Say("Qtd Nova : ")
                T_GetNumerical(X_Qtd(T), 5, -1040)
                T_NewLine()
                ' The current quantity is printed between dashes in large type. For example,
                ' X_QtdActual(T) of 12 prints " - 12 - ".
                T_PrintLarge(" - " & X_QtdActual(T) & " - ")
                T_NewLine()
                '****f1 - MENU
                '****f2 - STK
                T_SetLargeFunctionKeys("MENU" & Chr(27) & "STK " & Chr(27) & "    " & Chr(27) & "BARC" & Chr(27), 5)
                T_OnF1GotoScreen("MENU")
                ' F2 returns to STK_1 to scan another SSCC.
                T_OnF2GotoScreen("STK_1")
                T_Read()
                T_SendScreenToPc("STK_2", 40) ' ALL BUT AUTOUPDATE
                T_WaitAnyScreenFromPc()
            ' Same layout as STK_1, but for stock correction. ERRO_QTD_STK, ERROR_STK_Acertos_Ext
            ' and SSCCEliminadoAcertoStock all jump back here.
            Case "STK_3"
                SSCC = Chr(0) & Space(22)
                T_Cls()
                T_PrintInverse("Acerto de Stock")
                T_NewLine()
                T_PrintInverse(CodInventario)
                T_NewLine()
                T_NewLine()
                T_Beep(100, 100)
                T_Say("SSCC:")
                T_GetText(SSCC, 23, -64)
                T_NewLine()
                T_NewLine()
                T_Say("Ok - Confirma SSCC!")
                T_GetCheckEnter()
                T_NewLine()
                T_Read()
                T_SetLargeFunctionKeys("LOGI" & Chr(27) & "MENU" & Chr(27) & "LIST" & Chr(27) & "BARC" & Chr(13), 5)
                T_OnF1GotoScreen("LOGIN")
                T_OnF2GotoScreen("MENU")
                T_WaitChar()
                T_SendScreenToPc("STK_3", 264)
                T_WaitAnyScreenFromPc()
            ' Same fields and large current-quantity line as STK_2. Here F2 returns to STK_3
            ' instead of STK_1.
            Case "STK_4"
                X_Qtd(T) = 0
                T_Cls()
                T_PrintInverse(X_ArtigoCod(T))
                T_NewLine()
                T_PrintString("SSCC:" & X_Sscc(T))
                T_NewLine()
                T_PrintString(X_ArtigoDescricao(T))
                T_NewLine()
                T_Say("Qtd Nova : ")
                T_GetNumerical(X_Qtd(T), 5, -1040)
                T_NewLine()
                T_PrintLarge(" - " & X_QtdActual(T) & " - ")
                T_NewLine()
                '****f1 - MENU
                '****f2 - STK
                T_SetLargeFunctionKeys("MENU" & Chr(27) & "ASTK " & Chr(27) & "    " & Chr(27) & "BARC" & Chr(27), 5)
                T_OnF1GotoScreen("MENU")
                T_OnF2GotoScreen("STK_3")
                T_Read()
                T_SendScreenToPc("STK_4", 40) ' ALL BUT AUTOUPDATE
                T_WaitAnyScreenFromPc()
            ' SSCC entry with a confirm line. The keys are bound after T_Read, as in STK_1 and
            ' STK_3, and the screen is sent under the name Trf_Arm.
            Case "Trf_Arm"
                SSCC = Chr(0) & Space(22)
                T_Cls()
                T_PrintInverse("Trans. Armazem")
                T_NewLine()
                T_NewLine()

                T_Say("SSCC:")
                T_GetText(SSCC, 23, -64)
                T_NewLine()

                T_Say("Ok ")
                T_GetCheckEnter()
                T_NewLine()

                T_Read()
                T_SetLargeFunctionKeys("LOGI" & Chr(27) & "MENU" & Chr(27) & "LIST" & Chr(27) & "BARC" & Chr(13), 5)
                T_OnF1GotoScreen("LOGIN")
                T_OnF2GotoScreen("MENU")
                T_WaitChar()
                T_SendScreenToPc("Trf_Arm", 264)
                T_WaitAnyScreenFromPc()
            ' Opened by MENU option '3'. TransErro1 jumps back here when the SSCC is not found.
            ' T_Cls is called again after the keys are bound and the beeps sound.
            Case "TRF_1"
                T_Cls()
                '****f1 - LOGOUT
                '****f2 - MENUPRINCIPAL
                T_SetLargeFunctionKeys("LOGI" & Chr(27) & "MENU" & Chr(27) & "LIST" & Chr(27) & "BARC" & Chr(13), 5)
                T_OnF1GotoScreen("LOGIN")
                T_OnF2GotoScreen("MENU")
                T_Beep(200, 200)
                T_Beep(100, 100)
                SSCC = Chr(0) & Space(22)
                T_Cls()
                T_PrintInverse("TRANSFERENCIAS")
                T_NewLine()
                T_PrintInverse("A R M A Z E M ")
                T_NewLine()
                T_NewLine()

                T_Say("SSCC:")
                T_GetText(SSCC, 23, -64)
                T_NewLine()

                T_Say("Ok ")
                T_GetCheckEnter()
                T_NewLine()

                T_Read()
                T_WaitChar()
                T_SendScreenToPc("TRF_1", 264)
                T_WaitAnyScreenFromPc()
            ' Lists four destination warehouses, X_ArmDest1 to X_ArmDest4, each with its
            ' description. They are linked by '1' to '4' (codes 49 to 52) to the screens ArmDest1
            ' to ArmDest4.
            Case "TRF_2"
                X_Qtd(T) = 0
                T_Cls()

                T_PrintInverse(X_CodArmazem(T))
                T_NewLine()
                T_Beep(200, 200)
                T_Beep(100, 100)
                T_PrintString("SSCC:" & X_Sscc(T))
                T_NewLine()
                T_Say(X_ArmDest1(T) & " - " & X_ArmDestDesc1(T))
                T_GetLink("ArmDest1", 0, 49)
                T_NewLine()
                T_Say(X_ArmDest2(T) & " - " & X_ArmDestDesc2(T))
                T_GetLink("ArmDest2", 0, 50)
                T_NewLine()
                T_Say(X_ArmDest3(T) & " - " & X_ArmDestDesc3(T))
                T_GetLink("ArmDest3", 0, 51)
                T_NewLine()
                T_Say(X_ArmDest4(T) & " - " & X_ArmDestDesc4(T))
                T_GetLink("ArmDest4", 0, 52)
                T_NewLine()
                '****f1 - MENU
                '****f2 - STK
                T_SetLargeFunctionKeys("MENU" & Chr(27) & "STK " & Chr(27) & "    " & Chr(27) & "BARC" & Chr(27), 5)
                T_OnF1GotoScreen("MENU")
                ' F2 is labelled STK and opens STK_1.
                T_OnF2GotoScreen("STK_1")
                T_Read()
                T_SendScreenToPc("TRF_2", 40) ' ALL BUT AUTOUPDATE
                T_WaitAnyScreenFromPc()
            ' NovoSscc is reset to "1" on every draw, so its one-character field shows 1 unless
            ' the user changes it. X_SsccDestino(T) is printed below it.
            Case "ENCOMENDA"
                SSCC = Chr(0) & Space(22)
                NovoSscc = "1"
                T_Cls()

                T_PrintInverse("ENC: " & X_Encomenda(T))
                T_NewLine()
                T_PrintString(X_NomeCliente(T))
                T_NewLine()
                T_NewLine()
                T_Say("SSCC:")
                T_GetText(SSCC, 23, -64)
                T_NewLine()

                T_Say("Quantidade : ")
                T_GetNumerical(X_Qtd(T), 5, -1040)
                T_NewLine()

                T_Say("Novo SSCC-> :")
                T_GetText(NovoSscc, 1, -16)
                T_NewLine()
                T_PrintInverse(X_SsccDestino(T))

                '****f1 - MENU
                T_SetLargeFunctionKeys("MENU" & Chr(27) & "ENC " & Chr(27) & "BONU" & Chr(27) & "BARC" & Chr(13), 5)
                T_OnF1GotoScreen("MENU")
                ' F2 opens ArmExp. F3 opens BONUS, and BONUS binds F3 back to ENCOMENDA, so F3
                ' switches between the two screens.
                T_OnF2GotoScreen("ArmExp")
                T_OnF3GotoScreen("BONUS")
                T_Read()
                T_SendScreenToPc("ENCOMENDA", 40) ' ALL BUT AUTOUPDATE
                T_WaitAnyScreenFromPc()
            ' Here the SSCC buffer is 21 characters (Chr(0) plus 20 spaces), matching the length
            ' 21 given to T_GetText. The quantity goes into X_QtdBONUS(T) instead of X_Qtd(T).
            Case "BONUS"
                SSCC = Chr(0) & Space(20)
                NovoSscc = "1"
                T_Cls()

                T_PrintInverse("ENC: " & X_Encomenda(T))
                T_NewLine()

                T_PrintString(X_NomeCliente(T))
                T_NewLine()
                T_PrintInverse("-- B O N U S --")
                T_NewLine()

                T_Say("SSCC:")
                T_GetText(SSCC, 21, -64)
                T_NewLine()

                T_Say("Quantidade : ")
                T_GetNumerical(X_QtdBONUS(T), 5, -1040)
                T_NewLine()

                T_Say("Novo SSCC-> :")
                T_GetText(NovoSscc, 1, -16)
                T_NewLine()
                T_PrintInverse(X_SsccDestino(T))
                '****f1 - MENU
                T_SetLargeFunctionKeys("MENU" & Chr(27) & "ENC " & Chr(27) & "ART " & Chr(27) & "BARC" & Chr(13), 5)
                T_OnF1GotoScreen("MENU")
                T_OnF2GotoScreen("ArmExp")
                T_OnF3GotoScreen("ENCOMENDA")
                T_Read()
                T_SendScreenToPc("BONUS", 40) ' ALL BUT AUTOUPDATE
                T_WaitAnyScreenFromPc()
            ' Prints X_QtdActual(T) through CStr as the allowed maximum, gives one long beep,
            ' waits for a key and returns to AExp01 for new entry.
            Case "qtdErro"
                T_Cls()

                T_PrintInverse("QTD INVALIDA")
                T_NewLine()

                T_PrintString("QTD Superior à existente")
                T_NewLine()
                T_PrintString("P.F. Seleccione QTD Máx")

                T_NewLine()

                T_PrintLarge(CStr(X_QtdActual(T)))
                T_Beep(500, 500)
                T_WaitChar()
                T_GotoScreen("AExp01")
            ' Like qtdErro, but the maximum shown is X_QtdPend(T), with a short beep before the
            ' long one.
            Case "QtdErroEnc"
                T_Cls()

                T_PrintInverse("QTD INVALIDA")
                T_NewLine()

                T_PrintString("QTD Superior à Encomendada")
                T_NewLine()
                T_PrintString("P.F. Seleccione QTD Máx")

                T_NewLine()

                T_PrintLarge(CStr(X_QtdPend(T)))
                T_Beep(100, 100)
                T_Beep(500, 500)
                T_WaitChar()
                T_GotoScreen("AExp01")
            ' Because the order itself was not found, this error returns to AExp00 rather than
            ' AExp01.
            Case "ExpEncErro1"
                T_Cls()

                T_PrintInverse("ENC INVALIDA")
                T_NewLine()

                T_PrintString("Encomenda não Encontrada!")
                T_NewLine()

                T_PrintString("P.F. Seleccione Num. Encomenda")

                T_NewLine()

                T_Beep(100, 100)
                T_Beep(500, 500)
                T_WaitChar()
                T_GotoScreen("AExp00")
            ' Unlike ExpEncErro1, this one returns to AExp01, so the order shown there is kept and
            ' only the SSCC is entered again.
            Case "ExpEncErro2"
                T_Cls()

                T_PrintInverse("SSCC INVALIDO")
                T_NewLine()

                T_PrintString("SSCC não Encontrado!")
                T_NewLine()

                T_PrintString("P.F. Seleccione Num. Encomenda")

                T_NewLine()

                T_Beep(100, 100)
                T_Beep(500, 500)
                T_WaitChar()
                T_GotoScreen("AExp01")
            ' Same text as ExpEncErro2, but it returns to TRF_1.
            Case "TransErro1"
                T_Cls()

                T_PrintInverse("SSCC INVALIDO")
                T_NewLine()

                T_PrintString("SSCC não Encontrado!")
                T_NewLine()

                T_PrintString("P.F. Seleccione Num. Encomenda")

                T_NewLine()

                T_Beep(100, 100)
                T_Beep(500, 500)
                T_WaitChar()
                T_GotoScreen("TRF_1")
            ' Quantity rejected on a breakage. After one key press it returns to STK_1.
            Case "STK_ERROR_Quebras"
                T_Cls()

                T_PrintInverse("Quebra Stock")
                T_NewLine()
                T_PrintInverse("Qtd >= ao do SSCC!")
                T_NewLine()
                T_PrintString("Insira uma qtd valida!")

                T_NewLine()
                T_Beep(800, 500)
                T_WaitChar()
                T_GotoScreen("STK_1")
            ' SSCC not found during a breakage. After one key press it returns to STK_1.
            Case "Error_STK_Quebras_Ext"
                T_Cls()

                T_PrintInverse("SSCC INVALIDO")
                T_NewLine()

                T_PrintString("SSCC não Encontrado!")
                T_NewLine()

                T_Beep(100, 100)
                T_Beep(500, 500)
                T_WaitChar()
                T_GotoScreen("STK_1")
            Case "SSCCElim_STK_Quebras"
                T_Cls()

                T_PrintInverse("SSCC ELIMINADO")
                T_NewLine()

                T_PrintString("SSCC foi Eliminado")
                T_NewLine()
                ' Strings.Right keeps only the last 11 characters of X_Sscc(T). An 18-character
                ' value prints characters 8 to 18, and a value shorter than 11 prints whole.
                T_PrintLarge(Strings.Right(X_Sscc(T), 11))
                T_NewLine()
                T_PrintString(X_ArtigoDescricao(T))

                T_Beep(800, 500)
                T_WaitChar()
                T_GotoScreen("STK_1")
            ' Quantity rejected on a correction. It returns to STK_3 rather than STK_4, so the
            ' SSCC is scanned again.
            Case "ERRO_QTD_STK"
                T_Cls()

                T_PrintInverse("Acerto Stock")
                T_NewLine()
                T_PrintInverse("Qtd não e Valida!")
                T_NewLine()

                T_Beep(800, 500)
                T_WaitChar()
                T_GotoScreen("STK_3")
            Case "ERROR_STK_Acertos_Ext"
                T_Cls()

                T_PrintInverse("SSCC INVALIDO")
                T_NewLine()

                T_PrintString("SSCC não Encontrado!")
                T_NewLine()


                T_Beep(100, 100)
                T_Beep(500, 500)
                T_WaitChar()
                T_GotoScreen("STK_3")
            ' Same display as SSCCElim_STK_Quebras, including the 11-character tail of X_Sscc(T),
            ' but it returns to STK_3.
            Case "SSCCEliminadoAcertoStock"
                T_Cls()

                T_PrintInverse("SSCC ELIMINADO")
                T_NewLine()

                T_PrintString("SSCC ELIMINADO")
                T_NewLine()
                T_PrintLarge(Strings.Right(X_Sscc(T), 11))
                T_NewLine()
                T_PrintString(X_ArtigoDescricao(T))

                T_Beep(800, 500)
                T_WaitChar()
                T_GotoScreen("STK_3")
            ' An article not on the order returns to AExp01.
            Case "ArtigoErro"
                T_Cls()
                T_PrintInverse("ARTIGO INVALIDO")
                T_NewLine()
                T_PrintString("Artigo não encomendado!")

                T_NewLine()
                T_Beep(800, 500)
                T_WaitChar()
                T_GotoScreen("AExp01")
            ' ErroGravaSSCCExp also returns to AExp01.
            Case "ErroGravaSSCCExp"
                T_Cls()
                T_PrintInverse("SSCC Expedido")
                T_NewLine()
                T_PrintString("Erro ao gravar SSCC Expedido!")

                T_NewLine()
                T_Beep(800, 500)
                T_WaitChar()
                T_GotoScreen("AExp01")
            ' This removal message returns to ENCOMENDA rather than to a stock screen.
            Case "SSCCEliminado"
                T_Cls()

                T_PrintInverse("SSCC ELIMINADO")
                T_NewLine()

                T_PrintString("SSCC ELIMINADO")
                T_NewLine()
                T_PrintLarge(Strings.Right(X_Sscc(T), 11))
                T_NewLine()
                T_PrintString(X_ArtigoDescricao(T))

                T_Beep(800, 500)
                T_WaitChar()
                T_GotoScreen("ENCOMENDA")
            ' USEROK leads to MENU and USERNOTOK back to LOGIN, each after one key press.
            Case "USEROK"
                T_Cls()
                T_PrintString("USER OK")
                T_WaitChar()
                T_GotoScreen("MENU")
            Case "USERNOTOK"
                T_Cls()
                T_PrintString("USER NOT OK")
                T_WaitChar()
                T_GotoScreen("LOGIN")
            ' Prints X_ErroSap(T) as it stands, beeps, and always returns to MENU, whichever
            ' screen was active before.
            Case "ErroSap"
                T_Cls()
                T_PrintString(X_ErroSap(T))
                T_Beep(800, 500)
                T_WaitChar()
                T_GotoScreen("MENU")
            ' ArmDest1 to ArmDest4 differ only in which X_ArmDest and X_ArmDestDesc fields they
            ' show and in the screen name they send. The prompt says Enter, but the code only
            ' calls T_WaitChar before sending.
            Case "ArmDest1"
                T_Cls()
                T_PrintString("Seleccionou o Armazem")
                T_NewLine()
                T_PrintInverse(X_ArmDest1(T))
                T_NewLine()
                T_PrintString(X_ArmDestDesc1(T))
                T_NewLine()
                ' The empty string followed by T_NewLine leaves a blank line above the prompt.
                T_PrintString("")
                T_NewLine()
                T_PrintString("Enter para Confirmar")
                T_WaitChar()
                T_SendScreenToPc("ArmDest1", 40) ' ALL BUT AUTOUPDATE
                T_WaitAnyScreenFromPc()
            Case "ArmDest2"
                T_Cls()
                T_PrintString("Seleccionou o Armazem")
                T_NewLine()
                T_PrintInverse(X_ArmDest2(T))
                T_NewLine()
                T_PrintString(X_ArmDestDesc2(T))
                T_NewLine()
                T_PrintString("")
                T_NewLine()
                T_PrintString("Enter para Confirmar")
                T_WaitChar()
                T_SendScreenToPc("ArmDest2", 40) ' ALL BUT AUTOUPDATE
                T_WaitAnyScreenFromPc()
            Case "ArmDest3"
                T_Cls()
                T_PrintString("Seleccionou o Armazem")
                T_NewLine()
                T_PrintInverse(X_ArmDest3(T))
                T_NewLine()
                T_PrintString(X_ArmDestDesc3(T))
                T_NewLine()
                T_PrintString("")
                T_NewLine()
                T_PrintString("Enter para Confirmar")
                T_WaitChar()
                T_SendScreenToPc("ArmDest3", 40) ' ALL BUT AUTOUPDATE
                T_WaitAnyScreenFromPc()
            Case "ArmDest4"
                T_Cls()
                T_PrintString("Seleccionou o Armazem")
                T_NewLine()
                T_PrintInverse(X_ArmDest4(T))
                T_NewLine()
                T_PrintString(X_ArmDestDesc4(T))
                T_NewLine()
                T_PrintString("")
                T_NewLine()
                T_PrintString("Enter para Confirmar")
                T_WaitChar()
                T_SendScreenToPc("ArmDest4", 40) ' ALL BUT AUTOUPDATE
                T_WaitAnyScreenFromPc()
        End Select
    End Sub
End Class
