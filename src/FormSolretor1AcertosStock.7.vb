' Reads the rows of a SQL view for one article code through the form's shared connection, command
' and reader, and copies their columns into the stock-adjustment labels. It also wires the article
' text box so that a click clears the stock tab and a double click may open a keyboard form.
Imports System.Data.SqlClient


Partial Public Class FormSolretor1AcertosStock
    Inherits System.Windows.Forms.Form

    Private Sub CarregaTabelaAbaAcertoSSCC(ByVal artigo As String)

        Dim sql As String
        Try


            sql = "select *  from USR_Solretor2PRI_View_StockBeTraceERP where Artigo = @artigo  "


            ' A connection that is already open, or in any other non-closed state, is reused as it
            ' is.
            If con.State <> ConnectionState.Closed Then


            Else
                con.Open()
            End If

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@artigo", artigo)
            dr = cmd.ExecuteReader()
            ' Every row overwrites the same labels, so the last row is what stays on screen. With
            ' no matching row, the labels keep their earlier text.
            While dr.Read()


                ' Each column has its own Try, so a value that fails to convert leaves only that
                ' label unchanged.
                Try

                    lbArtigo.Text = dr.Item("Artigo")

                    LabelSolretorArtigoCodigo.Text = lbArtigo.Text
                Catch ex As Exception
                End Try


                Try
                    lbDescricaoArtigo.Text = dr.Item("Descricao")
                Catch ex As Exception
                End Try
                Try
                    lbEAM.Text = dr.Item("CodBarras")
                Catch ex As Exception
                    ' Unlike the other labels, a failed barcode read blanks this label.
                    lbEAM.Text = ""
                End Try
                Try
                    lbLote.Text = dr.Item("LoteArtigo")
                Catch ex As Exception
                End Try
                Try
                    lbArm.Text = dr.Item("Armazem")
                Catch ex As Exception
                End Try
                Try
                Catch ex As Exception
                    lbStockGeralERP.Text = 0
                End Try

                Try
                Catch ex As Exception
                End Try

            End While
            con.Close()
            dr.Close()

        Catch ex As Exception
            ' A failure in opening, querying or reading is shown in a message box and not raised.
            MsgBox("Error:" & ex.Message)
        End Try


    End Sub

    Private Sub TextBoxSolretorCodArtigo_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorCodArtigo.MouseClick
        LimpaAbaStock()
    End Sub

    Private Sub TextBoxSolretorCodArtigo_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxSolretorCodArtigo.MouseDoubleClick
        If Class_SolretorGlobais.Teclado = True Then
            Dim fr As New FormSolretor2Keyboard
            ' The form opens modally only when the global Teclado flag is True.
            fr.ShowDialog()
        End If
    End Sub

End Class
