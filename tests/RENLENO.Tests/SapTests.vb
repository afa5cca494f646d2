' Tests the program's ERP link through SAPbobsCOM objects. Liga connects the globals to the test
' database and fails the test unless Module2.LigaSAP returns 0. Each test then seeds ERP tables
' with plain SQL through Sql and drives one Obj_SolretorSAP method, or a form, against the shared
' Module2.oCompany. Results are read back either through SAPbobsCOM recordsets or with Sql, so
' both routes must reach the same data.
Imports System.Data.SqlClient
Imports System.Reflection

' ERP link: Module2.oCompany connected after login, Obj_SolretorSAP's series, partner type, production undo and order close.
Public Class SapTests


    ''' <summary>
    ''' Every test but the first starts here, so the ERP calls that follow run on a company LigaSAP
    ''' has already connected.
    ''' </summary>
    Private Shared Sub Liga()
        TestDb.Liga()
        Assert.Equal(0, Module2.LigaSAP())
    End Sub

    <Fact>
    Public Sub TheMainWindowConnectsTheCompanyWhenItOpensAfterLogin()
        TestDb.Liga()
        ' A fresh, unconnected Company replaces whatever an earlier test left, so only the form's
        ' Load handler can connect it.
        Module2.oCompany = New SAPbobsCOM.Company
        Dim principal As New FormSolretor0Principal
        principal.GetType().GetMethod("FormSolretor0Principal_Load", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(principal, {Nothing, EventArgs.Empty})
        Dim rs As SAPbobsCOM.Recordset = Module2.oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.BoRecordset)
        ' count(*) returns a row even when OITM is empty, so EoF being false shows that the query
        ' ran, and that needs the company Load connected.
        rs.DoQuery("select count(*) as n from OITM")
        Assert.False(rs.EoF)
    End Sub

    <Fact>
    Public Sub ProcuraSerieFindsTheSeriesOfTheSectionAndDocumentType()
        Liga()
        ' Both series are named T1-ABATE and differ only in ObjectCode, so the lookup must match
        ' the section and type name and the object code together.
        Sql("INSERT INTO NNM1 (Series, ObjectCode, SeriesName, NextNumber) VALUES (71, '60', 'T1-ABATE', 1)")
        Sql("INSERT INTO NNM1 (Series, ObjectCode, SeriesName, NextNumber) VALUES (72, '59', 'T1-ABATE', 1)")
        Dim serie As Integer
        Dim sap As New Obj_SolretorSAP
        sap.ProcuraSerie("T1", "ABATE", 60, serie)
        Assert.Equal(71, serie)
        sap.ProcuraSerie("T1", "ABATE", 59, serie)
        Assert.Equal(72, serie)
        ' Section T2 matches neither row, and serie must come back 0 rather than keep the 72 from
        ' the previous call.
        sap.ProcuraSerie("T2", "ABATE", 60, serie)
        Assert.Equal(0, serie)
    End Sub

    <Fact>
    Public Sub VerificaTipoEntidadeTellsNationalFromForeignPartners()
        Liga()
        ' The rows differ only in Country: PT must give 1, ES gives 2, and a card code with no
        ' OCRD row gives 0.
        Sql("INSERT INTO OCRD (CardCode, CardName, Country) VALUES ('CPT', 'Nacional', 'PT')")
        Sql("INSERT INTO OCRD (CardCode, CardName, Country) VALUES ('CES', 'Estrangeiro', 'ES')")
        Dim sap As New Obj_SolretorSAP
        Assert.Equal(1, sap.VerificaTipoEntidade("CPT"))
        Assert.Equal(2, sap.VerificaTipoEntidade("CES"))
        Assert.Equal(0, sap.VerificaTipoEntidade("NAOHA"))
    End Sub

    <Fact>
    Public Sub FechaOrdemProducaoClosesTheOrderTheUserNames()
        Liga()
        Sql("INSERT INTO OITM (ItemCode, ItemName, OnHand) VALUES ('FO1', 'Ovos', 0)")
        Dim ordem As SAPbobsCOM.ProductionOrders = Module2.oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oProductionOrders)
        ordem.ItemNo = "FO1"
        ordem.PlannedQuantity = 10
        Assert.Equal(0, ordem.Add())
        Dim chave As String = ""
        ' GetNewObjectCode gives the DocEntry of the order just added, but FechaOrdemProducao
        ' takes the DocNum, so the DocNum is read from OWOR by that key.
        Module2.oCompany.GetNewObjectCode(chave)
        Dim docNum As String = CStr(Sql("SELECT DocNum FROM OWOR WHERE DocEntry = " & CInt(chave)))
        ' erro starts non-empty so that the empty result below proves the method clears it on
        ' success.
        Dim erro As String = "x"
        Call New Obj_SolretorSAP().FechaOrdemProducao(docNum, erro)
        Assert.Equal("", erro)
        Assert.Equal("L", Sql("SELECT Status FROM OWOR WHERE DocEntry = " & CInt(chave)))
        Call New Obj_SolretorSAP().FechaOrdemProducao("99999", erro)
        Assert.NotEqual("", erro)
    End Sub

    <Fact>
    Public Sub EliminaSSCCProdSapReturnsTheComponentsAndTakesTheProductOut()
        Liga()
        Sql("INSERT INTO OITM (ItemCode, ItemName, OnHand) VALUES ('EP1', 'Palete', 0)")
        Sql("INSERT INTO OITM (ItemCode, ItemName, OnHand) VALUES ('EC1', 'Componente', 10)")
        Sql("INSERT INTO OITW (ItemCode, WhsCode, OnHand) VALUES ('EC1', 'A1', 10)")
        ' The production of SSCC 0001 as the production screen posts it: the issue of a component and the receipt of the product.
        Dim saida As SAPbobsCOM.Documents = Module2.oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oInventoryGenExit)
        ' Both documents carry SSCC 0001 in Comments. The issue takes 4 of the 10 components,
        ' which leaves 6 in A1.
        saida.Comments = "0001"
        saida.Lines.ItemCode = "EC1" : saida.Lines.WarehouseCode = "A1" : saida.Lines.Quantity = 4
        Assert.Equal(0, saida.Add())
        Dim entrada As SAPbobsCOM.Documents = Module2.oCompany.GetBusinessObject(SAPbobsCOM.BoObjectTypes.oInventoryGenEntry)
        entrada.Comments = "0001"
        entrada.Lines.ItemCode = "EP1" : entrada.Lines.WarehouseCode = "A1" : entrada.Lines.Quantity = 1
        entrada.Lines.BatchNumbers.BatchNumber = "L1" : entrada.Lines.BatchNumbers.Quantity = 1
        Assert.Equal(0, entrada.Add())
        Assert.Equal(6.0, CDbl(Sql("SELECT OnHand FROM OITW WHERE ItemCode = 'EC1' AND WhsCode = 'A1'")))

        Dim erro As Boolean, mensagem As String = ""
        ' The second argument ends up in each receipt line's U_XX_Motivo and the third in the
        ' Comments of the undo documents; erro and mensagem come back by reference.
        Call New Obj_SolretorSAP().EliminaSSCCProd_SAP("0001", "35", "partida", "admin", erro, mensagem)
        Assert.False(erro, mensagem)
        ' The undo returns the 4 components, so A1 goes from 6 back to 10. It also issues the one
        ' product unit, so EP1 falls from 1 to 0.
        Assert.Equal(10.0, CDbl(Sql("SELECT OnHand FROM OITW WHERE ItemCode = 'EC1' AND WhsCode = 'A1'")))
        Assert.Equal(0.0, CDbl(Sql("SELECT OnHand FROM OITW WHERE ItemCode = 'EP1' AND WhsCode = 'A1'")))
        Assert.Equal("L1", Sql("SELECT B.BatchNum FROM IBT1 B INNER JOIN OIGE D ON D.DocEntry = B.BaseEntry WHERE B.BaseType = 60 AND D.Comments = 'partida'"))
        Assert.Equal("35", Sql("SELECT L.U_XX_Motivo FROM IGN1 L INNER JOIN OIGN D ON D.DocEntry = L.DocEntry WHERE D.Comments = 'partida'"))

        ' No documents carry 0002, so erro must come back True.
        Call New Obj_SolretorSAP().EliminaSSCCProd_SAP("0002", "35", "", "admin", erro, mensagem)
        Assert.True(erro)
    End Sub

    <Fact>
    Public Sub TheLabelReprintShowsTheAllergensOfTheItemFromItsUserField()
        Liga()
        Sql("INSERT INTO OITM (ItemCode, ItemName, U_MG_Alergeneos) VALUES ('AL1', 'Ovo', 'Ovo e derivados')")
        Sql("INSERT INTO USR_Solretor2_M2003_SSCC_Cab (strM2003IA_00_SSCC, strM2003ArtigoCodigo, strM2003IA_10_Lote, fltM2003QtdActual) VALUES ('356000000000000017', 'AL1', 'L9', 5)")
        Sql("INSERT INTO USR_Solretor2_M2005_Lotes (strM2005Lote, StrM2005CodArtigo, dtmM2005DataValidadeMax) VALUES ('L9', 'AL1', '2030-01-31')")
        Dim id As Integer = Sql("SELECT intM2003IdCabSSCC FROM USR_Solretor2_M2003_SSCC_Cab WHERE strM2003IA_00_SSCC = '356000000000000017'")
        Sql("INSERT INTO USR_Solretor2_M2021_Historico (intM2021IdSSCC, intM2021IdAcao, strM2021Modulo) VALUES (" & id & ", 1, '5.03')")
        Using d As New Dialogos
            Call New Obj_SolretorImpressao().ImprimeEtiqueta("356000000000000017", "", "admin", "")
            Assert.Equal("", String.Join("|", d.Titulos))
        End Using
        ' The reprint fills the project's default instance of the label form, so its labels are
        ' read there after the call.
        Dim etiqueta = Global.RENLENO.My.MyProject.Forms.FormSolretor9Etiqueta1
        Assert.Equal("Ovo e derivados", etiqueta.LabelSolretorAlergeneos.Text)
        ' (00) is the GS1 application identifier for an SSCC, shown before its digits.
        Assert.Equal("(00)356000000000000017", etiqueta.LabelSolretorCodBarSSCC.Text)
    End Sub

End Class
