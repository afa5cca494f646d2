' Fills the label forms FormSolretor9Etiqueta1 and FormSolretor9Etiqueta2 with data for one pallet
' SSCC. ImprimeEtiqueta and ImprimeEtiquetaExp follow the same path: clear the label texts, read
' the pallet header row from USR_Solretor2_M2003_SSCC_Cab, get an expiry date from
' obj_SolretorMovLotes.ProcuraValidade, then write the text labels and barcode codes.
' ImprimeEtiqueta also checks the history table to show or hide the allergen and expiry fields.
' ImprimeEtiquetaExp takes the quantity from the shipping line for the given order. The forms are
' shared state, so any visibility flag or state badge that a method does not set carries over from
' the previous call.
Imports System.Data.SqlClient

Public Class Obj_SolretorImpressao

    ''' <summary>
    ''' Clears label text only. Barcodes, visibility, LabelSolretorEstado and LabelSolretorEstadoSSCC are left
    ''' as they were.
    ''' </summary>
    Public Sub LimpaEtiqueta()
        FormSolretor9Etiqueta1.LabelSolretorCodArtigo.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorDataValidade.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorDescritivo.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorEncomenda.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorGTIN.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorLote.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorQtd.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorRequezição.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorSSCC.Text = ""

        ' The old-SSCC text is cleared here because ImprimeEtiquetaExp never sets it. Without
        ' this, an expedition label would show the Old value from an earlier ImprimeEtiqueta call.
        FormSolretor9Etiqueta1.LabelSolretorSSCCOld.Text = ""
    End Sub


    ''' <summary>
    ''' Blanks the caption labels (LabelSSCC, Label3 to Label18) and the SSCC value on
    ''' FormSolretor9Etiqueta1. The fill methods in this class never rewrite those captions. Only
    ''' text is changed; visibility stays as it was.
    ''' </summary>
    Public Sub LimpaCabEtiqueta()
        FormSolretor9Etiqueta1.LabelSSCC.Text = ""
        FormSolretor9Etiqueta1.Label5.Text = ""
        FormSolretor9Etiqueta1.Label7.Text = ""
        FormSolretor9Etiqueta1.Label15.Text = ""
        FormSolretor9Etiqueta1.Label9.Text = ""
        FormSolretor9Etiqueta1.Label18.Text = ""
        FormSolretor9Etiqueta1.Label3.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorSSCC.Text = ""
        FormSolretor9Etiqueta1.LabelSolretorSSCC.Text = ""
    End Sub

    ''' <summary>
    ''' Fills FormSolretor9Etiqueta1 for one SSCC in this order: pallet header, two history checks,
    ''' expiry lookup, then labels and barcodes. Old is shown unchanged in LabelSolretorSSCCOld.
    ''' </summary>
    Public Sub ImprimeEtiqueta(ByVal SSCC As String, ByVal NumEnc As String, ByVal User As String, ByVal Old As String)

        LimpaEtiqueta()
        ' If the header query finds no row, this stays 0, and both history queries below then
        ' search for pallet id 0.
        Dim vNumUnico As Integer = 0
        '' Cabeçalho
        Dim vArtigoCod As String = ""
        Dim vArtigoDesc As String = ""
        Dim vGtin As String = ""
        Dim vQtd As Double = 0.0
        Dim vLote As String = ""
        Dim vData As Date
        Dim vDataVal As Date
        Dim vEstado As String = ""
        Dim veliminado As Boolean = False
        Dim vCodArmazem As String = ""
        Dim vNatureza As String = ""

        ' One connection is opened and closed three times in sequence. Each block closes it in
        ' Finally, so the next Open does not fail on an already open connection.
        Dim ConnCab As SqlConnection = New SqlConnection(Class_SolretorGlobais.conecçao)
        Try
            ConnCab.Open()
            Dim SqlcmdCab As SqlCommand = New SqlCommand("SELECT [intM2003IdCabSSCC],[strM2003ArtigoCodigo],[strM2003ArtigoDescricao],[strM2003IA_01_GTIN],[strM2003IA_10_Lote],[fltM2003QtdActual],[strM2003EstadoPalete],[bitM2003Eliminado],[strCodArmazem],[dtmM2003DataRegisto],[strM2003Natureza] FROM [USR_Solretor2_M2003_SSCC_Cab] WHERE [strM2003IA_00_SSCC] = @SSCC", ConnCab)
            SqlcmdCab.Parameters.AddWithValue("@SSCC", SSCC)
            Dim RdCab As SqlDataReader = SqlcmdCab.ExecuteReader()
            ' The result of Read is not checked. If no row matches, every Item access below throws
            ' and is swallowed. The variables then keep their defaults: empty strings, 0, and the
            ' zero Date. A DBNull column also fails the conversion and keeps its default.
            RdCab.Read()
            'Numero unico IntM2003IdCabSSCC
            Try
                vNumUnico = RdCab.Item("intM2003IdCabSSCC")
            Catch ex As Exception

            End Try
            'CODIGO
            Try
                vArtigoCod = RdCab.Item("strM2003ArtigoCodigo")
            Catch ex As Exception
            End Try
            'DESCRITIVO
            Try
                vArtigoDesc = RdCab.Item("strM2003ArtigoDescricao")
            Catch ex As Exception
            End Try
            'GTIN
            Try
                vGtin = RdCab.Item("strM2003IA_01_GTIN")
            Catch ex As Exception
            End Try
            'LOTE
            Try
                vLote = RdCab.Item("strM2003IA_10_Lote")
            Catch ex As Exception
            End Try
            'QTD
            Try
                vQtd = RdCab.Item("fltM2003QtdActual")
            Catch ex As Exception
            End Try
            'ESTADO
            Try
                vEstado = RdCab.Item("strM2003EstadoPalete")
            Catch ex As Exception
            End Try
            'eliminado
            Try
                veliminado = RdCab.Item("bitM2003Eliminado")
            Catch ex As Exception
                ' A null or unreadable deleted flag counts as not deleted, so the ELIMINADO badge
                ' needs an explicit true value.
                veliminado = False
            End Try

            'Armazem
            Try
                vCodArmazem = RdCab.Item("strCodArmazem")
            Catch ex As Exception
            End Try
            'DATA
            Try
                ' If the registration date is null, vData stays the zero Date, and
                ' LabelSolretorDataSSCC shows 01/01/0001 in the current culture's format.
                vData = RdCab.Item("dtmM2003DataRegisto")
            Catch ex As Exception
            End Try
            'Natureza
            Try
                vNatureza = RdCab.Item("strM2003Natureza")
            Catch ex As Exception
            End Try
            RdCab.Close()
        Catch ex As Exception
        Finally
            ConnCab.Close()
        End Try
        '' Fim Cabeçalho

        Try
            ConnCab.Open()
            ' Any history row for this pallet id with action 1 in module '5.03' makes the allergen
            ' caption and value visible. HasRows only tests whether such a row exists; no rows are
            ' read.
            Dim SqlcmdAux As SqlCommand = New SqlCommand("SELECT * " & _
                                                 " FROM [USR_Solretor2_M2021_Historico]" & _
                                                 " WHERE [intM2021IdSSCC] = " & vNumUnico & " AND [intM2021IdAcao] = 1 AND [strM2021Modulo] = '5.03'", ConnCab)
            Dim RdAux As SqlDataReader = SqlcmdAux.ExecuteReader()
            If RdAux.HasRows = True Then
                FormSolretor9Etiqueta1.Label1.Visible = True
                FormSolretor9Etiqueta1.LabelSolretorAlergeneos.Visible = True
                Dim oParceiroComp As SAPbobsCOM.Items
                oParceiroComp = oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oItems)
                If oParceiroComp.GetByKey(vArtigoCod) Then
                End If
                ' The allergen text comes from the SAP Business One item's user field
                ' U_MG_Alergeneos, keyed by the article code read from the header.
                FormSolretor9Etiqueta1.LabelSolretorAlergeneos.Text = oParceiroComp.UserFields.Fields.Item("U_MG_Alergeneos").Value
            Else
                FormSolretor9Etiqueta1.Label1.Visible = False
                FormSolretor9Etiqueta1.LabelSolretorAlergeneos.Visible = False
            End If
        Catch ex As Exception
            ' On any error the message is shown, the allergen fields are hidden and the method
            ' continues filling the label.
            MsgBox("Erro de impressão." & vbNewLine & "ERRO: " & ex.Message, MsgBoxStyle.Information, Title:="Be-Trace")
            FormSolretor9Etiqueta1.Label1.Visible = False
            FormSolretor9Etiqueta1.LabelSolretorAlergeneos.Visible = False
        Finally
            ConnCab.Close()
        End Try

        Try
            ConnCab.Open()
            ' This check covers both modules '5.00' and '5.03'. A match hides the expiry caption
            ' Label7 and its date; no match shows them. So a '5.03' pallet shows allergens and
            ' hides the expiry date, while a '5.00' pallet only hides the expiry date.
            Dim SqlcmdAux As SqlCommand = New SqlCommand("SELECT * " & _
                                                         " FROM [USR_Solretor2_M2021_Historico]" & _
                                                         " WHERE [intM2021IdSSCC] = " & vNumUnico & " AND [intM2021IdAcao] = 1 AND ([strM2021Modulo] = '5.00' OR [strM2021Modulo] = '5.03')", ConnCab)
            Dim RdAux As SqlDataReader = SqlcmdAux.ExecuteReader()
            If RdAux.HasRows = True Then
                FormSolretor9Etiqueta1.Label7.Visible = False
                FormSolretor9Etiqueta1.LabelSolretorDataValidade.Visible = False
            Else
                FormSolretor9Etiqueta1.Label7.Visible = True
                FormSolretor9Etiqueta1.LabelSolretorDataValidade.Visible = True
            End If
        Catch ex As Exception
            ' On error the expiry fields are shown, the opposite of the allergen fallback above.
            MsgBox("Erro de impressão." & vbNewLine & "ERRO: " & ex.Message, MsgBoxStyle.Information, Title:="Be-Trace")
            FormSolretor9Etiqueta1.Label7.Visible = True
            FormSolretor9Etiqueta1.LabelSolretorDataValidade.Visible = True
        Finally
            ConnCab.Close()
        End Try


        Dim movLotes As obj_SolretorMovLotes = New obj_SolretorMovLotes
        Try
            ' Errors here are swallowed. If the call does not set vDataVal, it stays the zero
            ' Date, so the label shows 01-01-0001 and the barcode date becomes 010101.
            movLotes.ProcuraValidade(vArtigoCod, vLote, vDataVal)
        Catch ex As Exception
        End Try

        FormSolretor9Etiqueta1.LabelSolretorCodArtigo.Text = vArtigoCod
        FormSolretor9Etiqueta1.LabelSolretorDataValidade.Text = Format(vDataVal, "dd-MM-yyyy")
        FormSolretor9Etiqueta1.LabelSolretorDescritivo.Text = vArtigoDesc
        FormSolretor9Etiqueta1.LabelSolretorEncomenda.Text = NumEnc
        FormSolretor9Etiqueta1.LabelSolretorGTIN.Text = vGtin
        FormSolretor9Etiqueta1.LabelSolretorLote.Text = vLote
        ' The Double converts to text with the current culture. For example, 12.5 appears as 12,5
        ' under a Portuguese culture, and the same text goes into the AI 37 barcode below.
        FormSolretor9Etiqueta1.LabelSolretorQtd.Text = vQtd
        FormSolretor9Etiqueta1.LabelSolretorRequezição.Text = User
        FormSolretor9Etiqueta1.LabelSolretorSSCC.Text = SSCC
        FormSolretor9Etiqueta1.LabelSolretorSSCCOld.Text = Old
        FormSolretor9Etiqueta1.LabelSolretorEstado.Text = vEstado

        ' A deleted pallet takes precedence over NAO CONFORME. If neither applies,
        ' LabelSolretorEstadoSSCC is not touched and keeps the text and visibility left by the
        ' previous label.
        If veliminado Then
            FormSolretor9Etiqueta1.LabelSolretorEstadoSSCC.Text = "ELIMINADO"
            FormSolretor9Etiqueta1.LabelSolretorEstadoSSCC.Visible = True
        ElseIf vNatureza = "NAO CONFORME" Then
            FormSolretor9Etiqueta1.LabelSolretorEstadoSSCC.Text = vNatureza
            FormSolretor9Etiqueta1.LabelSolretorEstadoSSCC.Visible = True
        End If
        ' The barcode codes join GS1 application identifiers, each preceded by Ê: 02 for the GTIN,
        ' 37 for the count, 17 for the expiry date as yyMMdd, 10 for the batch and 00 for the
        ' SSCC. For example, GTIN G with quantity 40 gives Ê02GÊ3740.
        FormSolretor9Etiqueta1.BarcodeProfessional2.Code = "Ê02" & vGtin & "Ê37" & vQtd
        FormSolretor9Etiqueta1.BarcodeProfessional3.Code = "Ê17" & Format(vDataVal, "yyMMdd") & "Ê10" & vLote
        FormSolretor9Etiqueta1.BarcodeProfessional1.Code = "Ê00" & SSCC
        ' The human-readable SSCC line uses the bracketed (00) form instead of the Ê prefix.
        FormSolretor9Etiqueta1.LabelSolretorCodBarSSCC.Text = "(00)" & SSCC

        FormSolretor9Etiqueta1.BarcodeProfessional3.DisplayCode = True
        FormSolretor9Etiqueta1.BarcodeProfessional2.DisplayCode = True

        ' .Date drops the time of day, so only the registration date is shown.
        FormSolretor9Etiqueta1.LabelSolretorDataSSCC.Text = vData.Date
        FormSolretor9Etiqueta1.LabelSolretorArmazem.Text = vCodArmazem
        ' Single-article labels always hide the mixed-pallet number.
        FormSolretor9Etiqueta1.LabelSolretorNumSSCCMisto.Visible = False

    End Sub
    ''' <summary>
    ''' Changes only FormSolretor9Etiqueta2's SSCC text and barcode code. Both are blanked first and
    ''' then set from SSCC.
    ''' </summary>
    Public Sub ImprimeEtiquetaRotulos(ByVal SSCC As String)
        FormSolretor9Etiqueta2.LabelSolretorCodBarSSCC.Text = ""
        FormSolretor9Etiqueta2.BarcodeProfessional1.Code = ""
        FormSolretor9Etiqueta2.LabelSolretorCodBarSSCC.Text = "Ê00" & SSCC
        FormSolretor9Etiqueta2.BarcodeProfessional1.Code = "(00)" & SSCC
    End Sub
    ''' <summary>
    ''' Differs from ImprimeEtiqueta in three ways: it runs no history checks, so allergen and
    ''' expiry visibility stay as last set; it sets Label11 to ENCOMENDA:; and it reads the quantity
    ''' from the shipping line for NumEnc instead of the pallet's current quantity.
    ''' </summary>
    Public Sub ImprimeEtiquetaExp(ByVal SSCC As String, ByVal NumEnc As String, ByVal User As String)


        '' Cabeçalho
        Dim vArtigoCod As String = ""
        Dim vArtigoDesc As String = ""
        Dim vGtin As String = ""
        Dim vQtd As Double = 0.0
        Dim vLote As String = ""
        Dim vData As Date
        Dim vDataVal As Date
        Dim vEstado As String = ""
        Dim veliminado As Boolean = False
        Dim vCodArmazem As String = ""
        Dim vNatureza As String = ""

        FormSolretor9Etiqueta1.Label11.Text = "ENCOMENDA:"
        LimpaEtiqueta()

        Try
            Dim ConnCab As SqlConnection = New SqlConnection(Class_SolretorGlobais.conecçao)
            ConnCab.Open()
            Dim SqlcmdCab As SqlCommand = New SqlCommand("SELECT [strM2003ArtigoCodigo],[strM2003ArtigoDescricao],[strM2003IA_01_GTIN],[strM2003IA_10_Lote],[fltM2003QtdActual],[strM2003EstadoPalete],[bitM2003Eliminado],[strCodArmazem],[dtmM2003DataRegisto],[strM2003Natureza] FROM [USR_Solretor2_M2003_SSCC_Cab] WHERE [strM2003IA_00_SSCC] = @SSCC", ConnCab)
            SqlcmdCab.Parameters.AddWithValue("@SSCC", SSCC)
            Dim RdCab As SqlDataReader = SqlcmdCab.ExecuteReader()
            ' As in ImprimeEtiqueta, a missing row or a null column leaves that variable at its
            ' default. The connection is closed only on the success path.
            RdCab.Read()

            Try
                vArtigoCod = RdCab.Item("strM2003ArtigoCodigo")
            Catch ex As Exception
            End Try

            Try
                vArtigoDesc = RdCab.Item("strM2003ArtigoDescricao")
            Catch ex As Exception
            End Try
            'GTIN
            Try
                vGtin = RdCab.Item("strM2003IA_01_GTIN")
            Catch ex As Exception
            End Try
            'LOTE
            Try
                vLote = RdCab.Item("strM2003IA_10_Lote")
            Catch ex As Exception
            End Try

            'ESTADO
            Try
                vEstado = RdCab.Item("strM2003EstadoPalete")
            Catch ex As Exception
            End Try
            'eliminado
            Try
                ' A null or unreadable flag counts as not deleted.
                veliminado = RdCab.Item("bitM2003Eliminado")
            Catch ex As Exception
                veliminado = False
            End Try

            'Armazem
            Try
                vCodArmazem = RdCab.Item("strCodArmazem")
            Catch ex As Exception
            End Try
            'DATA
            Try
                vData = RdCab.Item("dtmM2003DataRegisto")
            Catch ex As Exception
            End Try
            'Natureza
            Try
                vNatureza = RdCab.Item("strM2003Natureza")
            Catch ex As Exception
            End Try
            RdCab.Close()
            ConnCab.Close()
        Catch ex As Exception
        End Try
        '' Fim Cabeçalho

        '' Linhas
        'QTD
        Try
            Dim ConnLin As SqlConnection = New SqlConnection(Class_SolretorGlobais.conecçao)
            ConnLin.Open()
            ' Only the first matching line is read. If one SSCC has several lines for the same
            ' order, the quantity comes from whichever row SQL Server returns first, since there
            ' is no ORDER BY. NumEnc is sent as a string against the order-number column; a failed
            ' conversion is swallowed and vQtd stays 0.
            Dim SqlcmdLin As SqlCommand = New SqlCommand("SELECT [fltM2011Quantidade] FROM [USR_Solretor2_M2011_MovimentosExpedicao_Lin] WHERE [strM2011SSCC] = @SSCC and [intM2011NumEncomenda] = @NumEnc", ConnLin)
            SqlcmdLin.Parameters.AddWithValue("@SSCC", SSCC)
            SqlcmdLin.Parameters.AddWithValue("@NumEnc", NumEnc)
            Dim RdLin As SqlDataReader = SqlcmdLin.ExecuteReader()
            RdLin.Read()
            Try
                vQtd = RdLin.Item("fltM2011Quantidade")
            Catch ex As Exception
            End Try
            RdLin.Close()
            ConnLin.Close()
        Catch ex As Exception
        End Try

        Dim movLotes As obj_SolretorMovLotes = New obj_SolretorMovLotes
        ' This call is not wrapped in Try. An exception from ProcuraValidade goes back to the
        ' caller before any label text below is written.
        movLotes.ProcuraValidade(vArtigoCod, vLote, vDataVal)

        FormSolretor9Etiqueta1.LabelSolretorCodArtigo.Text = vArtigoCod
        FormSolretor9Etiqueta1.LabelSolretorDataValidade.Text = Format(vDataVal, "dd-MM-yyyy")
        FormSolretor9Etiqueta1.LabelSolretorDescritivo.Text = vArtigoDesc
        FormSolretor9Etiqueta1.LabelSolretorEncomenda.Text = NumEnc
        FormSolretor9Etiqueta1.LabelSolretorGTIN.Text = vGtin
        FormSolretor9Etiqueta1.LabelSolretorLote.Text = vLote
        FormSolretor9Etiqueta1.LabelSolretorQtd.Text = vQtd
        FormSolretor9Etiqueta1.LabelSolretorRequezição.Text = User
        FormSolretor9Etiqueta1.LabelSolretorSSCC.Text = SSCC
        FormSolretor9Etiqueta1.LabelSolretorEstado.Text = vEstado

        ' Same precedence as ImprimeEtiqueta: deleted wins over NAO CONFORME, and if neither
        ' applies, the badge keeps its previous state.
        If veliminado Then
            FormSolretor9Etiqueta1.LabelSolretorEstadoSSCC.Text = "ELIMINADO"
            FormSolretor9Etiqueta1.LabelSolretorEstadoSSCC.Visible = True
        ElseIf vNatureza = "NAO CONFORME" Then
            FormSolretor9Etiqueta1.LabelSolretorEstadoSSCC.Text = "NAO CONFORME"
            FormSolretor9Etiqueta1.LabelSolretorEstadoSSCC.Visible = True
        End If

        ' Same GS1 layout as in ImprimeEtiqueta, but the AI 37 count here is the quantity from the
        ' shipping line.
        FormSolretor9Etiqueta1.BarcodeProfessional2.Code = "Ê02" & vGtin & "Ê37" & vQtd
        FormSolretor9Etiqueta1.BarcodeProfessional3.Code = "Ê17" & Format(vDataVal, "yyMMdd") & "Ê10" & vLote
        FormSolretor9Etiqueta1.BarcodeProfessional1.Code = "Ê00" & SSCC
        FormSolretor9Etiqueta1.LabelSolretorCodBarSSCC.Text = "(00)" & SSCC

        FormSolretor9Etiqueta1.BarcodeProfessional3.DisplayCode = True
        FormSolretor9Etiqueta1.BarcodeProfessional2.DisplayCode = True

        FormSolretor9Etiqueta1.LabelSolretorDataSSCC.Text = vData.Date
        FormSolretor9Etiqueta1.LabelSolretorArmazem.Text = vCodArmazem
        FormSolretor9Etiqueta1.LabelSolretorNumSSCCMisto.Visible = False

    End Sub
End Class
