' Code-behind for a palletising form that records stock entries with SSCC data, either one article
' typed into the form or a batch taken from the rows of DataGridView1. Both paths copy values into
' form labels and shared fields first, and then pass them to
' obj_SolretorMovSSCC.NovoSSCCInsercaoStock inside a SqlTransaction opened on the shared
' connection con. The transaction is committed only after every insert succeeds; otherwise it is
' rolled back by its name "MyTransaction". The success message and LimpaEcra run only when no
' exception was caught. Event handlers load article lists, keep the weight label in sync, restrict
' keys and fill the warehouse combo.
Imports System.Data.SqlClient

Partial Public Class FormSolretor1Paletizacao1
    Inherits System.Windows.Forms.Form

    'espaco para declaracao de variáveis

    Private Sub GravaListaArtigos()
        ' Set in the Catch block, so the success message and screen reset further down are skipped
        ' after a rollback.
        Dim rollback As Boolean = False
        Try
            con.Open()
            estadoTrans = con.BeginTransaction("MyTransaction")
            ' Stops one row before the last, which is the empty new-row entry when the grid allows
            ' users to add rows; all written rows share one transaction.
            For y As Integer = 0 To DataGridView1.Rows.Count - 2
                ' Each row refills the labels that GravaSSCC reads, so the values of one row
                ' cannot carry over into the next.
                LimpaVariaveis()
                lbSolretorArtigo.Text = DataGridView1.Rows.Item(y).Cells("Artigo").Value
                lbSolretorDescrArtigo.Text = DataGridView1.Rows.Item(y).Cells("Descricao").Value
                lbSolretorEAM.Text = DataGridView1.Rows.Item(y).Cells("CodBarras").Value
                lbSolretorLote.Text = DataGridView1.Rows.Item(y).Cells("Lote").Value
                lbSolretorArmazem.Text = DataGridView1.Rows.Item(y).Cells("Armazem").Value
                lbSolretorLocalizacao.Text = DataGridView1.Rows.Item(y).Cells("Localizacao").Value
                DateTimePickerSolretorDataValidade.Value = DataGridView1.Rows.Item(y).Cells("Validade").Value
                DateTimePickerDataEmbalamento.Value = DataGridView1.Rows.Item(y).Cells("DataFabrico").Value
                lbSolretorQuantidade.Text = DataGridView1.Rows.Item(y).Cells("StkActual").Value
                lbSolretorCat.Text = DataGridView1.Rows.Item(y).Cells("cat").Value
                lbSolretorCls.Text = DataGridView1.Rows.Item(y).Cells("cls").Value
                lbSolretorCx.Text = DataGridView1.Rows.Item(y).Cells("c").Value
                lbSolretorBase.Text = DataGridView1.Rows.Item(y).Cells("b").Value
                lbSolretorPeso.Text = DataGridView1.Rows.Item(y).Cells("Peso").Value
                peso = Convert.ToDouble(lbSolretorPeso.Text)
                EAM = lbSolretorEAM.Text
                ' The GTIN is the EAN with one leading zero, so a 13-digit code becomes 14
                ' characters.
                lbSolretorGTIN.Text = "0" & EAM
                qtd = Convert.ToDouble(lbSolretorQuantidade.Text)
                ' Label dates use the compact two-digit-year, month, day form, while the lot and
                ' posting dates below keep a full timestamp pattern.
                lbSolretorDataValidade.Text = Format(DateTimePickerSolretorDataValidade.Value, "yyMMdd")
                lbSolretorDataProducao.Text = Format(DateTimePickerDataEmbalamento.Value, "yyMMdd")
                ValidadeLote = Format(DateTimePickerSolretorDataValidade.Value, "MM-dd-yyyy HH:mm:ss")
                DataPostura = Format(DateTimePickerDataEmbalamento.Value, "MM-dd-yyyy HH:mm:ss")
                'grava linha e o lote respectivo
                GravaSSCC(con, estadoTrans)
            Next
            ' Commits only when every row's GravaSSCC succeeded; one failing row undoes the rows
            ' already inserted.
            estadoTrans.Commit()
        Catch ex As Exception
            MsgBox("Erro Inserção Lista Artigos: " + ex.Message + vbLf + "Fonte:" + ex.Source + vbLf + "Detalhe:" + ex.StackTrace, MsgBoxStyle.Information)
            dr.Close()
            estadoTrans.Rollback("MyTransaction")
            rollback = True
        Finally
            con.Close()
        End Try
        If rollback = False Then
            MsgBox("Lista de Artigos e respeticas quantidades inserida com Sucesso!", MsgBoxStyle.Information, Class_SolretorGlobais.tituloMensagem)
            LimpaEcra()
        End If
    End Sub
    ''' <summary>
    ''' Clears only the text labels; the date pickers and the cat, cls, c, b and Peso labels are
    ''' overwritten by the next row anyway.
    ''' </summary>
    Private Sub LimpaVariaveis()
        lbSolretorArtigo.Text = ""
        lbSolretorDescrArtigo.Text = ""
        lbSolretorEAM.Text = ""
        lbSolretorLote.Text = ""
        lbSolretorArmazem.Text = ""
        lbSolretorLocalizacao.Text = ""
        lbSolretorQuantidade.Text = ""
    End Sub
    ''' <summary>
    ''' Takes the caller's connection and transaction, so its stock insert joins the batch that
    ''' GravaListaArtigos commits or rolls back.
    ''' </summary>
    Private Sub GravaSSCC(ByVal con As SqlConnection, ByVal estadoTrans As SqlTransaction)
        ' The lot validity timestamp is passed as both date arguments of GravaLote.
        objLote.GravaLote(lbLote.Tag, lbSolretorLote.Text, lbSolretorArtigo.Text, ValidadeLote, ValidadeLote)
        Dim obj As New obj_SolretorMovSSCC()
        obj.NovoSSCCInsercaoStock(lbSolretorArtigo.Text, lbSolretorDescrArtigo.Text, 0, Format(Now, "MM-dd-yyyy HH:mm:ss"),
                                  lbSolretorGeral00SSCC.Text, lbSolretorGTIN.Text, lbSolretorEAM.Text, "", "", lbSolretorLote.Text, lbSolretorDataProducao.Text, lbSolretorDataProducao.Text, "", lbSolretorDataValidade.Text, "",
                                  lbSolretorDataValidade.Text, lbSolretorDataProducao.Text, "",
                                  "", "", "", CDbl(qtd), "", "", "", "", "", "", "", "", "", "", "", "", Class_SolretorGlobais.CodPaisEAN, "1", qtd, 0, qtd, 0, 0, lbSolretorArmazem.Text, 0, 0, CDbl(peso), Format(Now, "MM-dd-yyyy HH:mm:ss"),
                                  Class_SolretorGlobais.GlobalUtilizador, False, "", "", "", "", False, "", "", ValidadeLote, lbSolretorCat.Text, lbSolretorCls.Text, 0, 0, 0, 0, 0, 0, DataPostura, 0,
                                  0, lbSolretorCx.Text, lbSolretorBase.Text, con, estadoTrans)
    End Sub
    ''' <summary>
    ''' Copies the single-article inputs into the shared fields that GravaArtigo passes to
    ''' NovoSSCCInsercaoStock, so it must run before that call.
    ''' </summary>
    Private Sub PreparaSSCC(ByVal quantidade As Double)
        qtd = quantidade
        artigo = lbArtigo.Text
        descArtigo = lbDescricaoArtigo.Text
        Lote = lbLote.Text
        CodArmazem = lbCodArm.Text
        EAM = lbEAM.Text
        lbSolretorGTIN.Text = "0" & EAM
        Categoria = lbCat.Text
        classe = lbCl.Text
        base = lbBase.Text
        caixa = lbCx.Text
        dataValidade = Format(DateTimePickerSolretorDataValidade.Value, "yyMMdd")
        dataProducao = Format(DateTimePickerDataEmbalamento.Value, "yyMMdd")
        ' The packing date is the same yyMMdd production date.
        DataEmbalamento = dataProducao
        ValidadeLote = Format(DateTimePickerSolretorDataValidade.Value, "MM-dd-yyyy HH:mm:ss")
        DataPostura = Format(DateTimePickerDataEmbalamento.Value, "MM-dd-yyyy HH:mm:ss")
    End Sub
    Private Sub GravaArtigo()
        Dim Es As String() 'Declare variable Es as Arr
        Dim errormsg As Boolean = False
        Dim EAM As String
        Dim auxstring As String
        ' A validity date equal to today is treated as not yet chosen, because the picker starts
        ' on the current date.
        If Format(DateTimePickerSolretorDataValidade.Value, "dd-MM-yyyy") = Format(Now, "dd-MM-yyyy") Then
            MsgBox(" Falta inserir a Data de Validade ")
            Exit Sub
        End If
        If lbLote.Text = "" Then
            MsgBox("Falta inserir o Lote do Artigo!")
            Exit Sub
        End If
        If TextBoxSolretorQtdSSCC.Text = "" Then
            MsgBox("Falta inserir a Quantidade do Artigo!")
            Exit Sub
        End If
        If lbCodArm.Text = "" Then
            MsgBox("Falta inserir o Armazem de Destino")
            Exit Sub
        End If
        If lbArtigo.Text = "" Then
            MsgBox("Indique o Artigo a inserir!")
            Exit Sub
        End If
        ' Must parse as a whole Int32, so "12.5" or an empty-looking value is rejected here even
        ' though the value passed on later is a Double.
        Dim Quatidade As Integer
        Try
            Quatidade = Convert.ToInt32(TextBoxSolretorQtdSSCC.Text)
        Catch ex As Exception
            MsgBox("Quantidade inserida incorreta! Apenas caracteres númericos são admitidos!", MsgBoxStyle.Exclamation, Class_SolretorGlobais.tituloMensagem)
            Exit Sub
        End Try
        Try
            auxstring = lbSolretorPeso.Text
            ' The dot is turned into a comma before Double.Parse, so the parse relies on the
            ' current culture reading a comma as the decimal mark.
            auxstring = auxstring.Replace(".", ",")
            peso = Double.Parse(auxstring)
        Catch ex As Exception
            MsgBox("Peso inserido incorreto! Apenas caracteres númericos são admitidos!", MsgBoxStyle.Exclamation, Class_SolretorGlobais.tituloMensagem)
            Exit Sub
        End Try
        If lbBase.Text = "" Then
        Else
            auxstring = lbBase.Text
            Try
                ' A base with fewer than three uppercase-X parts makes Es(2) throw, and the catch
                ' retries with a lowercase x; "10X20X30" gives Es(2) = "30" and auxstring "10X20".
                Es = auxstring.Split("X")
                EAM = Es(2)
            Catch
                ' If the lowercase split also has fewer than three parts, this index error is not
                ' caught and leaves GravaArtigo.
                Es = auxstring.Split("x")
                EAM = Es(2)
            End Try
            auxstring = Es(0) + "X" + Es(1)
        End If
        objLote.GravaLote(lbLote.Tag, lbSolretorLote.Text, lbSolretorArtigo.Text, ValidadeLote, ValidadeLote)
        PreparaSSCC(Convert.ToDouble(TextBoxSolretorQtdSSCC.Text))
        Dim obj As New obj_SolretorMovSSCC()
        Try
            con.Open()
            estadoTrans = con.BeginTransaction("MyTransaction")
            ' Me.EAM is the field set by PreparaSSCC, not the local EAM declared in this method.
            obj.NovoSSCCInsercaoStock(artigo, descArtigo, 0, Format(Now, "MM-dd-yyyy HH:mm:ss"), lbSolretorGeral00SSCC.Text,
            lbSolretorGTIN.Text, Me.EAM, "", "", Lote, dataProducao, DataEmbalamento, "", dataValidade, "", dataValidade, dataProducao, "", "", "", "", CDbl(qtd), "", "", "", "", "", "", "", "", "", "", "", "", Class_SolretorGlobais.CodPaisEAN, "1",
            qtd, 0, qtd, 0, 0, CodArmazem, 0, 0, CDbl(peso), Format(Now, "MM-dd-yyyy HH:mm:ss"), Class_SolretorGlobais.GlobalUtilizador, False, "", "", "", "", False, "", "",
            ValidadeLote, Categoria, classe, 0, 0, 0, 0, 0, 0, DataPostura, 0, 0, caixa, base, con, estadoTrans)
            ' A single insert, but it still uses the shared transaction so that the Catch block
            ' can roll it back.
            estadoTrans.Commit()
        Catch ex As Exception
            MsgBox("Erro:33 " + ex.Message + vbLf + "Fonte:" + ex.Source + vbLf + "Detalhe:" + ex.StackTrace, MsgBoxStyle.Information)
            dr.Close()
            estadoTrans.Rollback("MyTransaction")
            errormsg = True
        Finally
            con.Close()
        End Try
        If errormsg = True Then
        Else
            MsgBox("Quantidade de Stock inserida com Sucesso!", MsgBoxStyle.Information, Class_SolretorGlobais.tituloMensagem)
            LimpaEcra()
        End If
    End Sub

    Private Sub btSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSair.Click
        Me.Close()
    End Sub


    Private Sub tbCodArtigoConsStock_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbCodArtigoConsStock.KeyDown
        ' An empty code with Enter shows the first tab with every article; any other code shows
        ' the second tab with the matching table.
        If e.KeyCode = Keys.Enter Then
            If tbCodArtigoConsStock.Text = "" Then
                Tab_MovArmazem.SelectTab(0)
                flagArtigo = True
                CarregaTodosArtigos()
            Else
                Tab_MovArmazem.SelectTab(1)
                CarregaTabela()
            End If
        End If
    End Sub

    Private Sub tbPeso_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPeso.TextChanged
        ' Mirrors the typed weight into the label that GravaArtigo later parses.
        lbSolretorPeso.Text = tbPeso.Text
    End Sub

    Private Sub tbPeso_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPeso.KeyPress, TextBoxSolretorQtdSSCC.KeyPress
        ' SoNumeros returns 0 for a rejected key; setting Handled then stops the character from
        ' reaching the text box.
        Dim KeyAsciiValue As Short = Asc(e.KeyChar)
        KeyAsciiValue = ModuleValidaTextBox.SoNumeros(KeyAsciiValue)
        If KeyAsciiValue = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' This handler is shared by the lot, quantity and weight boxes. It opens the on-screen
    ''' keyboard modally only when Class_SolretorGlobais.Teclado is True.
    ''' </summary>
    Private Sub tbLote_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbLote.MouseClick, TextBoxSolretorQtdSSCC.MouseClick, tbPeso.MouseClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim Frm As New FormSolretor2Keyboard
            Frm.ShowDialog()
        End If
    End Sub

    Private Sub cbArmazemDestino_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbArmazemDestino.DropDown
        ' Cleared and reloaded every time the list opens, so it reflects the view at that moment
        ' and does not pile up duplicates.
        cbArmazemDestino.Items.Clear()
        Try
            Dim _SQL As String = "select Descricao from View_USR_Solretor2PRI_Armazens"
            objTri.CarregarComboBox(_SQL, cbArmazemDestino, "")
        Catch ex As Exception
            MsgBox("Erro: " + ex.Message + vbLf + "Fonte:" + ex.Source + vbLf + "Detalhe:" + ex.StackTrace, MsgBoxStyle.Exclamation, Class_SolretorGlobais.tituloMensagem)
        End Try
    End Sub

    Private Sub cbArmazemDestino_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbArmazemDestino.SelectionChangeCommitted
        Dim myItem As String = String.Empty
        myItem = cbArmazemDestino.SelectedItem
        ' Single quotes in the description are doubled so the literal stays valid; "A'B" becomes
        ' 'A''B'.
        Dim _SQL As String = "select * from View_USR_Solretor2PRI_Armazens where Descricao='" & Replace(myItem, "'", "''") & "'"
        objTri.DevolveIdDescricaoCbox(_SQL, cbArmazemDestino, "Armazem")
    End Sub

End Class
