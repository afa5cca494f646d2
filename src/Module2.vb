''' <summary>
''' The link to the ERP: the company object the screens post through.
''' </summary>
Public Module Module2

    Public oCompany As New SAPbobsCOM.Company

    ''' <summary>
    ''' Connects oCompany to the business database (BDados on Server, with the SQL user). Returns 0
    ''' when connected, otherwise the error code; GetLastErrorDescription gives the reason.
    ''' </summary>
    Public Function LigaSAP() As Integer
        oCompany.Server = Class_SolretorGlobais.Server
        oCompany.CompanyDB = Class_SolretorGlobais.BDados
        oCompany.DbUserName = Class_SolretorGlobais.usersql
        oCompany.DbPassword = Class_SolretorGlobais.Pass
        Return oCompany.Connect()
    End Function

End Module
