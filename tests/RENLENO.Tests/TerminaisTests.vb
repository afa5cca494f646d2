' Drives the communications form as a handheld terminal would. Dados seeds a pallet and a stock
' count. Sessao opens the form on a COM port, connects a TCP client as the terminal and logs in
' through the menus. Tecla sends typed lines and ticks the form's timer until the expected screen
' text arrives. The tests then read the count lines, the pallet quantity and the text files the
' form writes.
Imports System.Data.SqlClient
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Windows.Forms

' J32: a stock count taken on a handheld terminal, typed on the simulated terminal (TCP 127.0.0.1:6400 + COM port).
Public Class TerminaisTests



    ' An SSCC of 50 in warehouse A01 and an open stock count of this year.
    Private Shared Sub Dados(sscc As String, inventario As String, Optional fechado As Integer = 0)
        TestDb.Liga()
        Sql("INSERT INTO USR_Solretor2_M2003_SSCC_Cab (strM2003IA_00_SSCC, strM2003ArtigoCodigo, strM2003ArtigoDescricao, strM2003IA_10_Lote, fltM2003QtdActual, fltM2003QuantidadeActual, intM2003QtdUnCx, strCodArmazem) VALUES ('" & sscc & "', 'OVO-M', 'Ovos M', 'L1', 50, 50, 12, 'A01')")
        ' The count is given the current exercise, BdSolretor, so that the form can list it;
        ' passing fechado as 1 marks it closed.
        Sql("INSERT INTO USR_Solretor2_M2013_Inventarios_Cab (strM2013CodInventario, strM2013Descricao, strM2013Exercicio, bitM2013Fechado, bitM2013Eliminado) VALUES ('" & inventario & "', 'Contagem', '" & Class_SolretorGlobais.BdSolretor & "', " & fechado & ", 0)")
    End Sub

    ' The form open on COM 9 with the stock count chosen and a terminal logged in, at "Acerto de Stock".
    Private Class Sessao
        Implements IDisposable
        Public Form As New FormSolretor1X64Comunications
        Public Saida As New Text.StringBuilder
        Private ReadOnly terminal As TcpClient

        Public Sub New(inventario As String)
            Form.Show()
            Form.CheckBoxInventário.Checked = True
            ' FindString matches the start of the item text, so the code followed by " <-> " picks
            ' this count and not one whose code only begins the same way.
            Form.ComboBoxSolretorInventarios.SelectedIndex = Form.ComboBoxSolretorInventarios.FindString(inventario & " <-> ")
            Form.TextBoxArmazem.Text = "A01"
            Form.ComboBox1.SelectedItem = "9"
            Clica(Form, "Button19_Click")
            ' The terminal connects only after the start button's handler has run for COM 9.
            terminal = New TcpClient("127.0.0.1", 6409)
            Tecla("RASTREIO")
            Tecla("USER OK", "", "admin", "admin")
            Tecla("Acerto de Stock", "", "2", "1")
        End Sub

        ' Types the lines, then lets the form poll until the terminal shows texto.
        Public Sub Tecla(texto As String, ParamArray linhas As String())
            Dim s = terminal.GetStream()
            ' Each line is sent followed by a line feed, so an empty string acts as a bare Enter.
            Dim b = Text.Encoding.UTF8.GetBytes(String.Join("", linhas.Select(Function(l) l & vbLf)))
            s.Write(b, 0, b.Length)
            ' The buffer is cleared after the write so that only the replies to these keystrokes
            ' are searched.
            Saida.Clear()
            Dim fim = Now.AddSeconds(15), buf(4095) As Byte
            Do Until Saida.ToString().Contains(texto) OrElse Now > fim
                ' The timer handler is called directly on the test thread, so the form's polling
                ' runs only when this loop ticks it.
                Clica(Form, "Timer1_Tick")
                Threading.Thread.Sleep(50)
                Do While s.DataAvailable
                    Saida.Append(Text.Encoding.UTF8.GetString(buf, 0, s.Read(buf, 0, buf.Length)))
                Loop
            Loop
            ' If 15 seconds pass without the text, the loop ends and this assertion fails,
            ' reporting everything received.
            Assert.Contains(texto, Saida.ToString())
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            terminal.Close()
            Clica(Form, "Button18_Click")
            Form.Close()
        End Sub
    End Class

    <Fact>
    Public Sub ACountOnTheTerminalRecordsTheSSCCInTheStockCountAndLowersItsQuantity()
        ' The code under test writes its count files under C:, so the working directory moves to a
        ' fresh temporary folder and is restored in Finally.
        Dim pasta = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "j32-" & Guid.NewGuid().ToString("N")))
        Dim antes = Environment.CurrentDirectory
        Environment.CurrentDirectory = pasta.FullName
        IO.Directory.CreateDirectory("C:") ' under Mono the code's C:\ is a folder "C:" in the working directory
        Try
            Dados("003560000000000321", "INV32")
            Using t As New Sessao("INV32")
                ' The SSCC followed by two empty lines reaches the new-quantity prompt. 40 then
                ' replaces the pallet's 50 and returns to the menu.
                t.Tecla("Qtd Nova", "003560000000000321", "", "")
                t.Tecla("Acerto de Stock", "40")
            End Using
        Finally
            Environment.CurrentDirectory = antes
        End Try
        Dim idInv = Sql("SELECT intM2013Id FROM USR_Solretor2_M2013_Inventarios_Cab WHERE strM2013CodInventario = 'INV32'")
        ' The count line keeps the quantity from before the change, 50, while the pallet header
        ' drops to 40.
        Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM USR_Solretor2_M2014_Inventarios_Lin WHERE strM2014SSCC = '003560000000000321' AND intM2014IdCab = " & idInv & " AND strM2014User = 'admin' AND strM2014CodArmazem = 'A01' AND fltM2014QtdActual = 50")))
        Assert.Equal(40.0, CDbl(Sql("SELECT fltM2003QtdActual FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = '003560000000000321'")))
        Assert.Contains("admin - 003560000000000321 - Qtd: 50", IO.File.ReadAllText(IO.Path.Combine(pasta.FullName, "C:", "INV32.txt")))
        Assert.Contains("003560000000000321 - Qtd: 50 -> 40", IO.File.ReadAllText(IO.Path.Combine(pasta.FullName, "C:", "Alter_INV32.txt")))
        pasta.Delete(True)
    End Sub

    <Fact>
    Public Sub AnUnknownSSCCIsRefusedOnTheTerminalAndNotCounted()
        Dados("003560000000000322", "INV33")
        Using t As New Sessao("INV33")
            t.Tecla("SSCC não Encontrado", "003569999999999999", "", "")
        End Using
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM USR_Solretor2_M2014_Inventarios_Lin WHERE strM2014SSCC = '003569999999999999'")))
    End Sub

    <Fact>
    Public Sub AClosedStockCountIsNotOffered()
        Dados("003560000000000323", "INV34", 1)
        Dim f As New FormSolretor1X64Comunications
        f.CheckBoxInventário.Checked = True
        ' The form is never shown: checking the box alone fills the list, and a closed count must
        ' not appear in it.
        Assert.Equal(-1, f.ComboBoxSolretorInventarios.FindString("INV34 <-> "))
        f.Dispose()
    End Sub
End Class
