' Looks up a customer order typed for the chosen series in SQL Server views, fills the customer
' labels and builds one button per order line, coloured by how much is satisfied and shipped.
' Clicking a line button reloads that line, works out its pending quantity and lists the open
' pallets (SSCCs) and warehouse stock for its article as further buttons. Clicking a pallet
' button, or typing a code in TextBox1 and pressing Button10, makes that pallet active and
' proposes a quantity to withdraw. The steps hand state to each other through control text and
' Tags: the order number in TextBoxSolretorNumEncomenda.Tag, the line Id in each line button's
' Tag, the article code in LabelSolretorGeralCodArtigo and the missing quantity in
' LabelSolretorQtdEmFalta. Because of this the calls have to run in that order, and clicking the
' order box clears it all for a new order.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.SqlClient.SqlConnection


Partial Public Class FormSolretor1ArmExpedicao
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Loads the order typed in TextBoxSolretorNumEncomenda for the chosen series. It fills the customer
   ''' labels, then builds the line buttons. It stops with a message if the order is not found.
   ''' </summary>
   Private Sub CarregaEncomenda()
      FlowLayoutPanelSolretorLinEnc.Controls.Clear()
      LabelFacturaReserva.Visible = False
      Dim CodigoArtigoEncomenda As String
      Dim DescricaoArtigoEncomenda As String
      Dim cabDoc As New Obj_SolretorMovFornecedorCab
      Dim existreserva As Boolean

      CodigoArtigoEncomenda = String.Empty
      DescricaoArtigoEncomenda = String.Empty
      Dim obj_Expedicao As Obj_SolretorMovExpedicao
      Dim ExisteExpedicao As Boolean
      obj_Expedicao = New Obj_SolretorMovExpedicao



      Try
         ' If the text is not a whole number, CInt throws and the error is swallowed.
         ' ExisteExpedicao then keeps its default of False, so the next block resets the
         ' expedition Tag to 0.
         obj_Expedicao.ProcuraExpedicaoEncomenda(CInt(TextBoxSolretorNumEncomenda.Text), LabelSolretorNumExpedicao.Tag, ExisteExpedicao, LabelSolretorNumExpedicao.Text)

      Catch ex As Exception

      End Try

      If ExisteExpedicao = False Then
         LabelSolretorNumExpedicao.Tag = 0
      End If
      Try
         ' If CInt throws here, the order-number label below is not copied.
         cabDoc.numeroDocumento = CInt(TextBoxSolretorNumEncomenda.Text)
         LabelSolretorGeral402NumEncomenda.Text = TextBoxSolretorNumEncomenda.Text
      Catch ex As Exception

      End Try

      'verifica se a encomenda ja vem com reserva =)
      FlowLayoutPanelSolretorLinEnc.Controls.Clear()

      existreserva = False
      ' With an empty order box, none of the lookups run and only the progress bar is reset.
      If TextBoxSolretorNumEncomenda.Text <> "" Then
         Dim count_encome As Integer
         count_encome = 0
         Dim str As String = " select * from   USR_Solretor2PRI_View_GetDadosCliente_By_Enco" & _
         " where [Num Doc]=@NumDoc and Serie =@Serie "
         ' The Tag keeps the number that was actually loaded. actualizaLinhasEncomenda and
         ' respondebotoes read the Tag, not the live text.
         TextBoxSolretorNumEncomenda.Tag = TextBoxSolretorNumEncomenda.Text
         Dim cn As New SqlConnection(conecçao)
         cn.Open()
         Dim _sqlCommand As New SqlCommand(str, cn)
         _sqlCommand.Parameters.AddWithValue("@NumDoc", TextBoxSolretorNumEncomenda.Text)
         _sqlCommand.Parameters.AddWithValue("@Serie", ComboBoxSolretor2Serie.Text)
         Dim dr As SqlDataReader = _sqlCommand.ExecuteReader()

         ' The result of Read is not checked. If there is no row, the first dr.Item throws and is
         ' caught, and that is how a missing order is detected.
         dr.Read()

         ' Set before any field is read, so the reservation check further down passes whenever the
         ' order was found.
         existreserva = True
         Try
            ' count_encome becomes 1 only when Nome reads and converts. This one field decides
            ' whether the order counts as found.
            LabelSolretorNomeCliente.Text = dr.Item("Nome")
            count_encome = count_encome + 1
         Catch ex As Exception
            count_encome = 0

         End Try

         ' Each field has its own Try. A missing or unconvertible column leaves just that label
         ' with whatever text it already had.
         Try
            LabelSolretorNumCliente.Text = dr.Item("Entidade")
         Catch ex As Exception

         End Try

         Try
            LabelSolretorNumContribuinte.Text = dr.Item("NumContribuinte")
         Catch ex As Exception

         End Try

         Try
            LabelSolretorMoradaLin1.Text = dr.Item("Morada")
         Catch ex As Exception

         End Try
         Try
            LabelSolretorObs.Text = dr.Item("Observacoes")
         Catch ex As Exception

         End Try


         Try
            LabelSolretorMoradaLin2.Text = dr.Item("Localidade")
         Catch ex As Exception

         End Try
         Try
            LabelSolretorCodigoPostal.Text = dr.Item("CodPostal")
         Catch ex As Exception

         End Try
         Try
            LabelSolretorCodPostalLocalidade.Text = dr.Item("CodPostalLocalidade")
         Catch ex As Exception

         End Try
         Try
            LabelSolretorModPag.Text = dr.Item("ModoPag")
         Catch ex As Exception

         End Try
         Try
            LabelSolretorDataEntrega.Text = dr.Item("DataVencimento")
         Catch ex As Exception

         End Try
         ' Reader and connection are closed before actualizaLinhasEncomenda, which opens its own
         ' connections.
         dr.Close()
         cn.Close()

         If count_encome > 0 Then

         Else

            MsgBox("O Número que inseriu não existe como Encomenda de Cliente", MsgBoxStyle.Exclamation, tituloMensagem)
            ' The box is cleared and refocused so the operator can type the number again. The
            ' early exit skips the progress-bar reset at the end.
            TextBoxSolretorNumEncomenda.Text = ""
            TextBoxSolretorNumEncomenda.Focus()
            Exit Sub

         End If


         If existreserva = True Then


         Else
            MsgBox("não existe Factura de Reserva")
            Exit Sub
         End If

         actualizaLinhasEncomenda()
         ' A non-empty observation is highlighted so the operator notices it.
         If LabelSolretorObs.Text = "" Then
            LabelSolretorObs.BackColor = Color.Transparent
         Else
            LabelSolretorObs.BackColor = Color.AntiqueWhite
         End If

         ' The bar is set to 100 and then straight away to 0 on the next line, so it always ends
         ' at 0 on this path.
         FormSolretor0Principal.ToolStripProgressBar1.Value = 100
      End If
      FormSolretor0Principal.ToolStripProgressBar1.Value = 0
   End Sub
#Region "XFORMS ITEMS"
   Private Sub TextBoxSolretorNumEncomenda_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorNumEncomenda.MouseClick

      ' Every single click resets the whole picking screen: order, expedition, SSCC header, all
      ' three button panels and the helper-held values. This prepares the form for a new order.
      TextBoxSolretorNumEncomenda.Text = ""
      LabelSolretorObs.Text = ""
      LabelSolretorNumExpedicao.Text = 0
      LabelSolretorNumExpedicao.Tag = 0
      LabelSolretorSSCCCab.Text = 0
      FlowLayoutPanelSolretorLinEnc.Controls.Clear()
      FlowLayoutPanelSSCC.Controls.Clear()
      FlowLayoutPanelSolretorSSCCExpedidos.Controls.Clear()
      PanelEliminaLinSSCC.Visible = False
      LimpaValoresGeralSSCCMistoCab()
      LimpaValoresGeralSSCCMistoLin()
      actualizaBotoesLinhaSSCC()
      limpaValoresDocumento()
      LimpaValoresSSCCQtdEnc()
   End Sub

   Private Sub TextBoxSolretorNumEncomenda_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorNumEncomenda.MouseDoubleClick
      ' The on-screen keyboard opens only when the Teclado flag is on. The first click of the
      ' double-click has already cleared the box through the MouseClick handler.
      If Teclado = True Then
         Dim f2K As New FormSolretor2Keyboard
         f2K.ShowDialog()
      End If

   End Sub


#End Region

#Region "FUNCOES"

   ''' <summary>
   ''' Builds one button per line of the order stored in TextBoxSolretorNumEncomenda.Tag, coloured by how
   ''' much has been satisfied and shipped.
   ''' </summary>
   Private Sub actualizaLinhasEncomenda()
      FlowLayoutPanelSolretorLinEnc.Controls.Clear()
      Dim linha As String = String.Empty
      Dim linhaC As String = String.Empty
      Dim codigo As String = String.Empty
      Dim codigoC As String = String.Empty
      Dim existelinha As Boolean = False
      Dim qtddz, qtde, qtdeacum As Double
      qtde = 0
      qtdeacum = 0
      Dim str As String

      ' Filters by order number and series, so the same number in another series is not mixed in.
      str = "select * from USR_Solretor2PRI_View_GetLinhasEncomenda where NumDoc =@NumDoc and Serie =@Serie"

      Dim cn As New SqlConnection(conecçao)
      cn.Open()
      Dim _sqlCommand As New SqlCommand(str, cn)
      _sqlCommand.Parameters.AddWithValue("@NumDoc", Convert.ToString(TextBoxSolretorNumEncomenda.Tag))
      _sqlCommand.Parameters.AddWithValue("@Serie", ComboBoxSolretor2Serie.Text)
      ' drr is a form-level reader, shared with respondebotoes.
      drr = _sqlCommand.ExecuteReader()
      Do While drr.Read()
         linha = Convert.ToString(drr.Item("Id"))
         codigo = drr.Item("Artigo")
         linhaC = drr.Item("Descricao")
         qtddz = drr.Item("Qtd.Dz")

         'Qtd satisfeita
         Try
            ' If Qtd.Satisfeita cannot be read, qtde keeps 0 from the reset at the end of the
            ' previous row.
            qtde = drr.Item("Qtd.Satisfeita")
         Catch

         End Try

         codigoC = codigo & vbNewLine & linhaC & vbNewLine & qtddz
         Dim Esp As Integer
         ' Fechado 0 means the line is open. EncFechada is overwritten on every row, so after the
         ' loop it reflects the last line read.
         Esp = drr("Fechado")
         If Esp = 0 Then
            existelinha = True
            EncFechada = False
         Else
            existelinha = False
            EncFechada = True
         End If

         'B)------------------------------------- exisgencia verificacao dos botoes
         Dim btn2 As New Button
         ' A second connection is opened because cn still has drr open. Without MARS, one
         ' connection cannot run a second command while a reader is open on it.
         Dim conn As New SqlConnection(conecçao)
         conn.Open()
         Dim Cmdread As New SqlCommand("select intM2011IdEncLin,Expedido from USR_Solretor2PRI_View_QtdExpedida where intM2011IdEncLin = @IdEncLin and intM2011NumEncomenda = @NumEncomenda ", conn)
         Cmdread.Parameters.AddWithValue("@IdEncLin", linha)
         ' This filters by the text box rather than by the Tag used for the line query.
         Cmdread.Parameters.AddWithValue("@NumEncomenda", TextBoxSolretorNumEncomenda.Text)
         Dim qtdger As Double
         Dim qtdexpd As Double
         qtdger = qtddz
         Dim drr4 As SqlDataReader = Cmdread.ExecuteReader()
         ' If no shipping row exists, dr.Item throws and qtdexpd falls back to 0.
         drr4.Read()
         Try
            qtdexpd = drr4.Item("Expedido")
         Catch ex As Exception
            qtdexpd = 0
         End Try

         ' Colours are tested in this order: fully shipped is dark grey and still clickable; fully
         ' satisfied is dark grey and disabled; over-shipped is orange; nothing shipped is
         ' GreenYellow (codes ending in B) or LightYellow; partly shipped is LawnGreen (B) or
         ' Yellow. For example, 10 ordered, 4 shipped, 0 satisfied and code ending in B gives
         ' LawnGreen.
         If qtdger = qtdexpd Then
            btn2.BackColor = Color.DarkGray
            btn2.FlatStyle = FlatStyle.Flat
         Else
            If qtde = qtddz Then
               btn2.BackColor = Color.DarkGray
               btn2.FlatStyle = FlatStyle.Flat
               btn2.Enabled = False
            Else
               If qtdger < qtdexpd Then

                  btn2.BackColor = Color.Orange

               Else
                  If qtdexpd = 0 Then
                     If Microsoft.VisualBasic.Right(codigo, 1) = "B" Then
                        btn2.BackColor = Color.GreenYellow
                        btn2.FlatStyle = FlatStyle.Standard
                     ElseIf Microsoft.VisualBasic.Right(codigo, 1) <> "B" Then
                        btn2.BackColor = Color.LightYellow
                        btn2.FlatStyle = FlatStyle.Standard
                     End If
                  Else
                     If Microsoft.VisualBasic.Right(codigo, 1) = "B" Then
                        btn2.BackColor = Color.LawnGreen
                        btn2.FlatStyle = FlatStyle.Standard
                     ElseIf Microsoft.VisualBasic.Right(codigo, 1) <> "B" Then
                        btn2.BackColor = Color.Yellow
                        btn2.FlatStyle = FlatStyle.Standard
                     End If

                  End If
               End If
            End If
         End If

         ' Closed lines are disabled whatever colour they got above.
         If existelinha = False Then
            btn2.Enabled = False

         End If
         ' The caption shows satisfied plus shipped out of ordered. For example, 3 satisfied and 4
         ' shipped of 10 reads "7 de 10".
         qtdeacum = qtde + qtdexpd
         ' The line Id in the Tag is what respondebotoes reads back to reload the line.
         btn2.Tag = linha
         btn2.Text = qtdeacum & " de " & qtddz & vbNewLine & codigo & vbNewLine & linhaC
         ' Both counters are reset so a failed read on the next row cannot carry this row's values
         ' over.
         qtdeacum = 0
         qtde = 0
         btn2.Width = 190
         btn2.Height = 50
         btn2.FlatAppearance.BorderSize = 0

         drr4.Close()
         conn.Close()
         FlowLayoutPanelSolretorLinEnc.Controls.Add(btn2)
         AddHandler btn2.Click, AddressOf respondebotoes

      Loop

   End Sub

   Private Sub respondebotoes(ByVal sender As Object, ByVal e As System.EventArgs)
      PanelSSCCActivo.Visible = False
      LabelSolretorQtdBonus.Text = 0
      Bonus.Checked = False
      Dim linhaDoc As Obj_SolretorMovLin
      Dim codigoArtigo As String
      Dim btn As Button = CType(sender, Button)
      linhaDoc = New Obj_SolretorMovLin
      Dim descricaoArtigo, linhaC As String
      Dim idLinhaBotao As String = btn.Tag
      linhaDoc.IdLinha = btn.Tag
      IdLinha = btn.Tag
      Dim numEncomendas As Integer = 0
      Dim qtdEncomenda, qtdPendente, qtdSatisfeita As Double
      Dim str As String = "select Count(*)[Num Doc] from USR_Solretor2PRI_View_GetDadosCliente_By_Enco where [Num Doc]=@NumDoc"
      Dim strLinha, codigoC As String

      ' conn is form-level and may have been left open. Opening a connection that is already open
      ' throws, so it is closed first.
      If Not conn.State = ConnectionState.Closed Then
         conn.Close()
      End If
      conn.Open()
      cmdd = New SqlCommand(str, conn)
      ' This count uses only the order number, without the series.
      cmdd.Parameters.AddWithValue("@NumDoc", Convert.ToString(TextBoxSolretorNumEncomenda.Tag))
      drr = cmdd.ExecuteReader()
      drr.Read()
      Try
         ' If the count cannot be read, numEncomendas is 0 and the click stops with a message.
         numEncomendas = drr.Item("Num Doc")
      Catch ex As Exception
         numEncomendas = 0
      End Try
      drr.Close()
      conn.Close()

      If numEncomendas <> 0 Then

      Else
         MsgBox("não existe enc")
         Exit Sub
      End If

      codigoC = String.Empty
      linhaC = String.Empty
      codigoArtigo = String.Empty
      descricaoArtigo = String.Empty
      strLinha = "select * from USR_Solretor2PRI_View_GetLinhasEncomenda where Id=@Id"

      If Not conn.State = ConnectionState.Closed Then
         conn.Close()
      End If
      conn.Open()
      cmdd = New SqlCommand(strLinha, conn)
      ' The line is reloaded by Id, so the figures are current rather than the ones baked into the
      ' button caption.
      cmdd.Parameters.AddWithValue("@Id", linhaDoc.IdLinha)
      drr = cmdd.ExecuteReader()
      drr.Read()
      ' Each field is read in its own Try. A missing value leaves its variable at its empty-string
      ' or 0 default.
      Try
         codigoArtigo = drr.Item("Artigo")
      Catch ex As Exception

      End Try
      Try
         qtdEncomenda = drr.Item("Qtd.Dz")
      Catch ex As Exception

      End Try
      Try
         descricaoArtigo = drr.Item("Descricao")
      Catch ex As Exception

      End Try
      Try
         qtdSatisfeita = drr.Item("Qtd.Satisfeita")
      Catch ex As Exception

      End Try
      drr.Close()
      conn.Close()

      FormSolretor0Principal.ToolStripProgressBar1.Value = 0
      linhaDoc.codigo = codigoArtigo
      linhaDoc.Quantidade = qtdEncomenda
      linhaDoc.Descrição = descricaoArtigo
      Try
         qtdLinhaEnc = qtdEncomenda
      Catch ex As Exception
         qtdLinhaEnc = "0"
      End Try
      LabelSolretorGeralIdLinhaEnc.Text = linhaDoc.IdLinha
      ' Must run before the pending calculation, which reads LabelSolretorSSCCAcomulado.
      lerAcomulado()
      ' Pending is ordered minus satisfied minus already picked into SSCCs. For example, 100 − 30
      ' − 20 gives 50.
      qtdPendente = qtdEncomenda - qtdSatisfeita - CDbl(LabelSolretorSSCCAcomulado.Text)
      linhaDoc.QuantidadePendente = qtdPendente
      FormSolretor0Principal.ToolStripProgressBar1.Value = 100
      FormSolretor0Principal.ToolStripProgressBar1.Value = 0

      LabelSolretorGeralCodArtigo.Text = linhaDoc.codigo
      LabelSolretorCodArtigo.Text = linhaDoc.codigo
      LabelSolretorQtdEnc.Text = linhaDoc.Quantidade
      LabelSolretorQtd.Text = CDbl(LabelSolretorQtdEnc.Text)
      LabelSolretorGeralQtdPend.Text = linhaDoc.QuantidadePendente
      ' LabelSolretorQtdEmFalta is the figure respondebotoessscc later caps its proposed
      ' withdrawal against.
      LabelSolretorQtdEmFalta.Text = linhaDoc.QuantidadePendente
      linhaDoc.QuantidadeSatisfeita = qtdSatisfeita
      LabelSolretorGeralQtdSat.Text = linhaDoc.QuantidadeSatisfeita
      LabelRslDescricao.Text = linhaDoc.Descrição
      LabelSolretorGeralIdLinha.Text = linhaDoc.IdLinha
      LabelSolretorGeralIdLinhaEnc.Text = linhaDoc.IdLinha
      ' The price, discount, VAT and article-id fields are not assigned in this method. These
      ' labels therefore show whatever a new Obj_SolretorMovLin holds.
      LabelSolretorGeralPrecoUn.Text = linhaDoc.PreçoUnitario
      LabelSolretorGeralDesc1.Text = linhaDoc.Desconto1
      LabelSolretorGeralDesc2.Text = linhaDoc.Desconto2
      LabelSolretorGeralDesc3.Text = linhaDoc.Desconto3
      LabelSolretorGeralCodIva.Text = linhaDoc.CodTaxaIVA
      LabelSolretorGeralTaxaIva.Text = linhaDoc.TaxaIVA
      LabelSolretorGeralArtigoId.Text = linhaDoc.idArtigo
      lerAcomulado()
      ' Runs after LabelSolretorGeralCodArtigo is set above, because the pallet and stock queries
      ' filter by that label.
      actualizaSSCCbotons()
      ' Hides the manual SSCC entry until it is shown again.
      TextBox1.Visible = False
      Button10.Visible = False
   End Sub

   Private Sub actualizaSSCCbotons()
      Dim artigoId As Integer
      Dim qtdActual As Double
      FlowLayoutPanelSolretorSCCStock.Controls.Clear()
      Dim cn As New SqlConnection(conecçao)
      cn.Open()
      ' Both totals start at 0, so an article with no open pallets or no stock row shows 0.
      LabelSolretorStockSSCCAberto.Text = 0
      LabelSolretorStockArm.Text = 0
      Dim cmd As SqlCommand
      Dim dr As SqlDataReader
      Dim btn As Button
      Dim textoBotao, sscc As String
      Dim i As Integer
      Dim cmdStock As SqlCommand
      Dim drStock As SqlDataReader
      Try
         cmd = New SqlCommand("select strM2003IA_00_SSCC, strM2003IA_10_Lote, intM2003ArtigoId, strM2003ArtigoCodigo, fltM2003QuantidadeActual, intM2003QtdEmUnidades from USR_Solretor2_View_SSCCAbertos where strM2003ArtigoCodigo = @Artigo ", cn)
         cmd.Parameters.AddWithValue("@Artigo", LabelSolretorGeralCodArtigo.Text)
         dr = cmd.ExecuteReader()
         ' The outer loop walks every result set the reader returns; the inner loop walks every
         ' row.
         Do
            Do While dr.Read()
               sscc = String.Empty
               textoBotao = String.Empty
               For i = 0 To dr.FieldCount - 1
                  Try
                     sscc = dr.Item("strM2003IA_00_SSCC")
                  Catch ex As Exception

                  End Try
                  Try
                     textoBotao = CDbl(dr.Item("fltM2003QuantidadeActual")) & vbNewLine & dr.Item("strM2003IA_10_Lote")
                  Catch ex As Exception

                  End Try
                  qtdActual = dr.Item("fltM2003QuantidadeActual")
                  Try
                     artigoId = dr.Item("intM2003ArtigoId")
                  Catch ex As Exception

                  End Try
               Next
               btn = New Button
               ' The SSCC code in the Tag is what respondebotoessscc looks up when the button is
               ' clicked.
               btn.Tag = sscc
               btn.Text = textoBotao
               btn.Width = 100
               btn.Height = 40
               btn.FlatAppearance.BorderSize = 0
               btn.FlatStyle = FlatStyle.Popup
               ' The open-pallet quantities are added up into a running total. For example,
               ' pallets of 12 and 8 give 20.
               LabelSolretorStockSSCCAberto.Text = CDbl(LabelSolretorStockSSCCAberto.Text) + qtdActual
               ' Overwritten on each row, so the last pallet read decides the article id shown.
               LabelSolretorGeralArtigoId.Text = artigoId
               FlowLayoutPanelSolretorSCCStock.Controls.Add(btn)
               AddHandler btn.Click, AddressOf respondebotoessscc
            Loop
         Loop While dr.NextResult()
         dr.Close()
         cn.Close()
      Catch ex As Exception

      End Try

      Try
         cn.Open()
         ' Uses the same connection, which the first block closed after reading. The stock shown
         ' comes from the first row only.
         cmdStock = New SqlCommand("select stock from USR_Solretor2PRI_View_StockArmazem where strM2003ArtigoCodigo = @Artigo ", cn)
         cmdStock.Parameters.AddWithValue("@Artigo", LabelSolretorGeralCodArtigo.Text)
         drStock = cmdStock.ExecuteReader()
         ' The progress bar moves 30, then 100, then back to 0 as the stock query runs.
         FormSolretor0Principal.ToolStripProgressBar1.Value = 30
         drStock.Read()
         Try
            LabelSolretorStockArm.Text = drStock.Item("stock")
         Catch ex As Exception

         End Try
         FormSolretor0Principal.ToolStripProgressBar1.Value = 100
         drStock.Close()
      Catch ex As Exception

      End Try
      FormSolretor0Principal.ToolStripProgressBar1.Value = 0
      cn.Close()
   End Sub



   ''' <summary>
   ''' Loads the chosen SSCC (typed in TextBox1, else the clicked button's Tag) into the active panel
   ''' and proposes the smaller of the quantity missing and its stock, as the SAP twin does.
   ''' </summary>
   Private Sub respondebotoessscc(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
      TextBoxSolretorQtdRetirada.Text = 0
      LabelSolretorSSCCActivo.Text = ""
      LabelSSCCActivoLote.Text = ""
      LabelSSCCActivoValidade.Text = ""
      Dim StockSSCC As Double
      ' A code typed in TextBox1 takes priority and is then cleared. Otherwise the clicked
      ' button's Tag is used, which is Button10's own Tag when it is pressed with an empty box.
      Dim codeSSCC As String = TextBox1.Text
      If codeSSCC = "" Then
         codeSSCC = CType(sender, Button).Tag
      Else
         TextBox1.Text = ""
      End If
      Dim conn As New SqlConnection(conecçao)
      conn.Open()
      Try
         Dim cmdSSCC As New SqlCommand("select strM2003IA_00_SSCC, fltM2003QtdActual, strM2003IA_15_DataMinimaValidade,strM2003IA_10_Lote from USR_Solretor2_M2003_SSCC_Cab where strM2003IA_00_SSCC = @SSCC ", conn)
         ' A Nothing Tag is turned into an empty string, because a parameter with no value is
         ' treated as not supplied and the command would fail.
         cmdSSCC.Parameters.AddWithValue("@SSCC", If(codeSSCC, String.Empty))
         Dim readerr As SqlDataReader = cmdSSCC.ExecuteReader
         ' If the SSCC is not found, the labels stay empty and StockSSCC stays 0.
         If readerr.Read() Then
            LabelSolretorSSCCActivo.Text = readerr("strM2003IA_00_SSCC")
            LabelSSCCActivoLote.Text = readerr("strM2003IA_10_Lote").ToString
            LabelSSCCActivoValidade.Text = readerr("strM2003IA_15_DataMinimaValidade").ToString
            ' A DBNull quantity is skipped, so the stock stays 0 instead of failing the
            ' conversion.
            If Not IsDBNull(readerr("fltM2003QtdActual")) Then StockSSCC = readerr("fltM2003QtdActual")
         End If
         readerr.Close()
      Catch ex As Exception
      End Try
      conn.Close()
      PanelSSCCActivo.Visible = True
      TextBox1.Visible = False
      Button10.Visible = False
      lerAcomulado()
      LabelSolretorSSCCActivoStock.Text = StockSSCC
      ' Both sides are compared after CInt, which rounds fractions. For example, missing 50 with
      ' stock 30 proposes 30, and missing 20 with stock 30 proposes 20. The stock branch copies
      ' the text as it is, while the other branch writes the rounded missing quantity.
      If CInt(LabelSolretorQtdEmFalta.Text) > CInt(LabelSolretorSSCCActivoStock.Text) Then
         TextBoxSolretorQtdRetirada.Text = LabelSolretorSSCCActivoStock.Text
      Else
         TextBoxSolretorQtdRetirada.Text = CInt(LabelSolretorQtdEmFalta.Text)
      End If
   End Sub

#End Region
 

End Class
