' Stand-in for the handheld terminals' vendor API (Module1, T_* routines). COM port n is TCP 127.0.0.1:6400+n:
' each client is one terminal, shown the screens the PC sends as text; it types one line per field, key
' (F1..F3, a menu digit) or Enter. A screen sent back to the PC hands its fields to the next T_Get* calls.
Imports System.Collections.Concurrent
Imports System.Collections.Generic
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Module Module1
    Private Class Terminal
        Public Id As String
        Public Cliente As TcpClient
        Public Ecras As New BlockingCollection(Of List(Of Object()))
    End Class

    Private escuta As TcpListener
    Private ReadOnly terminais As New ConcurrentDictionary(Of String, Terminal)
    Private ReadOnly chegadas As New ConcurrentQueue(Of Object()) ' {terminal, source, screen, fields}
    Private ecra As List(Of Object()) ' the screen being defined, from T_InitScreen to T_SendScreen
    Private destino As Terminal
    Private recebidos As New Queue(Of String)

    Public Sub InitializeComm(ByVal port As Integer, ByVal baud As Integer)
        If escuta IsNot Nothing Then escuta.Stop()
        Dim l As New TcpListener(IPAddress.Loopback, 6400 + port)
        l.Start()
        escuta = l
        Dim t As New Thread(Sub() Aceita(l)) With {.IsBackground = True}
        t.Start()
    End Sub

    Public Sub TerminateComm(ByVal port As Integer)
        escuta.Stop()
        For Each term In terminais.Values
            term.Ecras.CompleteAdding()
            term.Cliente.Close()
        Next
        terminais.Clear()
    End Sub

    Private Sub Aceita(ByVal l As TcpListener)
        Dim n As Integer
        Try
            Do
                Dim c = l.AcceptTcpClient()
                n += 1
                Dim term As New Terminal With {.Id = "X64T00" & Format(n, "00"), .Cliente = c}
                terminais(term.Id) = term
                Dim t As New Thread(Sub() Corre(term)) With {.IsBackground = True}
                t.Start()
            Loop
        Catch ex As Exception ' listener stopped
        End Try
    End Sub

    ' The terminal: asks for START, then runs each screen the PC sends.
    Private Sub Corre(ByVal term As Terminal)
        Dim s = term.Cliente.GetStream()
        Dim r As New StreamReader(s), w As New StreamWriter(s) With {.AutoFlush = True}
        Try
            Dim pede As String = "START"
            Do
                If pede IsNot Nothing Then chegadas.Enqueue({term.Id, CByte(2), pede, Nothing})
                pede = Executa(term.Ecras.Take(), r, w, term.Id)
            Loop
        Catch ex As Exception ' disconnected
        End Try
        term.Cliente.Close()
        terminais.TryRemove(term.Id, term)
    End Sub

    ' Returns the screen to ask the PC for, or Nothing when the terminal waits for the PC.
    Private Function Executa(ByVal ecra As List(Of Object()), ByVal r As StreamReader, ByVal w As StreamWriter, ByVal id As String) As String
        Dim campos As New List(Of Object()) ' {label, value, length (0: Enter only)}
        Dim teclas As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim rotulo As String = ""
        For Each c In ecra
            Select Case c(0)
                Case "cls" : w.WriteLine() : w.WriteLine(New String("="c, 24))
                Case "txt" : w.Write(c(1)) : rotulo = c(1)
                Case "nl" : w.WriteLine()
                Case "bel" : w.Write(Chr(7))
                Case "campo"
                    If c(2) > 0 Then w.Write("[" & c(1) & "]")
                    campos.Add({rotulo, c(1), c(2)})
                Case "tecla" : teclas(c(1)) = c(2)
                Case "fkeys"
                    Dim f = Split(Replace(c(1), Chr(13), Chr(27)), Chr(27))
                    For i = 0 To f.Length - 1
                        If Trim(f(i)) <> "" Then w.Write("F" & (i + 1) & " " & f(i) & "  ")
                    Next
                    w.WriteLine()
                Case "read"
                    For Each f In campos
                        w.Write(vbLf & f(0) & "> ")
                        Dim v = Linha(r)
                        If teclas.ContainsKey(v) Then Return teclas(v)
                        If v <> "" AndAlso f(2) > 0 Then f(1) = Left(v, f(2))
                    Next
                    If campos.Count = 0 Then
                        w.Write(vbLf & "> ")
                        Dim v = Linha(r)
                        If teclas.ContainsKey(v) Then Return teclas(v)
                    End If
                Case "wait"
                    Dim v = Linha(r)
                    If teclas.ContainsKey(v) Then Return teclas(v)
                Case "goto" : Return c(1)
                Case "topc"
                    Dim v As New List(Of String)
                    For Each f In campos
                        If f(2) > 0 Then v.Add(f(1))
                    Next
                    chegadas.Enqueue({id, CByte(1), c(1), v})
                Case "waitpc" : Return Nothing
            End Select
        Next
        Return Nothing
    End Function

    Private Function Linha(ByVal r As StreamReader) As String
        Dim l = r.ReadLine()
        If l Is Nothing Then Throw New IOException("terminal disconnected")
        Return Trim(l)
    End Function

    ' Source 2: the terminal asks for screen Check; 1: it sends screen Check with its fields (DataIn, tab separated).
    Public Function T_CheckIfReceiveData(ByRef CheckIf As String, ByRef Check As String, ByRef source As Byte, ByRef nbytes As Integer, ByRef DataIn As String) As Boolean
        Dim e As Object() = Nothing
        If Not chegadas.TryDequeue(e) Then Return False
        Dim v As List(Of String) = If(e(3), New List(Of String))
        Dim soma As Integer
        For Each ch As Char In e(2)
            soma += AscW(ch)
        Next
        CheckIf = e(0)
        source = e(1)
        Check = e(2) & Chr(65 + soma Mod 26)
        DataIn = String.Join(vbTab, v)
        nbytes = Len(DataIn)
        recebidos = New Queue(Of String)(v)
        Return True
    End Function

    Public Sub T_InitScreen(ByVal TerminalId As String, ByVal ScrName As String, ByVal mode As Integer, ByVal a As Integer, ByVal b As Integer)
        terminais.TryGetValue(TerminalId, destino)
        ecra = New List(Of Object())
    End Sub

    Public Sub T_SendScreen()
        If destino IsNot Nothing AndAlso Not destino.Ecras.IsAddingCompleted Then destino.Ecras.Add(ecra)
        ecra = Nothing
    End Sub

    Private Sub Poe(ByVal ParamArray c As Object())
        If ecra IsNot Nothing Then ecra.Add(c)
    End Sub

    ' Outside a screen definition the T_Get* take the fields the terminal sent.
    Public Sub T_GetText(ByRef buf As String, ByVal len As Integer, ByVal flags As Integer)
        If ecra IsNot Nothing Then
            Poe("campo", Trim(Replace(buf, Chr(0), "")), len)
        ElseIf recebidos.Count > 0 Then
            buf = recebidos.Dequeue()
        End If
    End Sub

    Public Sub T_GetNumerical(ByRef v As Double, ByVal len As Integer, ByVal flags As Integer)
        If ecra IsNot Nothing Then
            Poe("campo", CStr(v), len)
        ElseIf recebidos.Count > 0 Then
            v = Val(recebidos.Dequeue())
        End If
    End Sub

    Public Sub T_GetCheckEnter()

        Poe("campo", "", 0)

    End Sub
    Public Sub T_Cls()
        Poe("cls")
    End Sub
    Public Sub T_NewLine()
        Poe("nl")
    End Sub
    Public Sub T_Read()
        Poe("read")
    End Sub
    Public Sub T_WaitChar()
        Poe("wait")
    End Sub
    Public Sub T_WaitAnyScreenFromPc()
        Poe("waitpc")
    End Sub
    Public Sub T_Beep(ByVal freq As Integer, ByVal ms As Integer)
        Poe("bel")
    End Sub
    Public Sub T_PrintInverse(ByVal s As String)
        Poe("txt", s)
    End Sub
    Public Sub T_PrintLarge(ByVal s As String)
        Poe("txt", s)
    End Sub
    Public Sub T_PrintString(ByVal s As String)
        Poe("txt", s)
    End Sub
    Public Sub T_Say(ByVal s As String)
        Poe("txt", s)
    End Sub
    Public Sub T_GotoScreen(ByVal s As String)
        Poe("goto", s)
    End Sub
    Public Sub T_OnF1GotoScreen(ByVal s As String)
        Poe("tecla", "F1", s)
    End Sub
    Public Sub T_OnF2GotoScreen(ByVal s As String)
        Poe("tecla", "F2", s)
    End Sub
    Public Sub T_OnF3GotoScreen(ByVal s As String)
        Poe("tecla", "F3", s)
    End Sub
    Public Sub T_GetLink(ByVal s As String, ByVal a As Integer, ByVal tecla As Integer)
        Poe("tecla", ChrW(tecla), s)
    End Sub
    Public Sub T_SendScreenToPc(ByVal s As String, ByVal flags As Integer)
        Poe("topc", s)
    End Sub
    Public Sub T_SetLargeFunctionKeys(ByVal s As String, ByVal n As Integer)
        Poe("fkeys", s)
    End Sub
End Module
