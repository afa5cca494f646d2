' Looks up the default document type and department for a module code in a database view and
' returns them through ByRef arguments. It uses the connection string held in
' Class_SolretorGlobais, so the settings must be loaded first. Each column is read on its own, so
' a missing or unconvertible value leaves only that output unchanged. RetiraEnter trims the final
' character from keyboard input.
Imports System.Data.SqlClient
Public Class obj_ValoresFormulario


    Public Sub ProcuraValoresDefeiroNoModulo(ByVal CodModulo As String, ByRef IdTipoDocumentoDefeito As Integer, ByRef IdDepartamento As Integer, ByRef AbrevDocumento As String, ByRef descDepartamento As String)
        Try
            Dim dbLigaca As New SqlConnection(Class_SolretorGlobais.conecçao)
            dbLigaca.Open()
            '****************************************************
            '*****         Query                            *****
            '****************************************************
            Dim sqlCmd As New SqlCommand("select strT2010Codigo, intT2007IdDocumento, strT2007Abreviatura, intT2006IdDepartamento, strT2006Descricao FROM USR_Solretor2SAP_view_ValoresPorDefeitoNoModulo WHERE strT2010Codigo = @CodModulo", dbLigaca)
            ' Nothing is sent as an empty string, so the parameter always carries a value.
            sqlCmd.Parameters.AddWithValue("@CodModulo", If(CodModulo, String.Empty))


            '****************************************************
            '*****         Data reader                          *****
            '****************************************************
            Dim sqlDR As SqlDataReader
            sqlDR = sqlCmd.ExecuteReader()
            ' The result of Read is not checked. When no row matches, every Item call below throws
            ' and is swallowed, so all outputs keep the values the caller passed in.
            sqlDR.Read()
            Try
                CodModulo = sqlDR.Item("strT2010Codigo")
            Catch ex As Exception

            End Try
            Try
                ' A DBNull in this column cannot convert to Integer, so the exception leaves
                ' IdTipoDocumentoDefeito as it was.
                IdTipoDocumentoDefeito = sqlDR.Item("intT2007IdDocumento")
            Catch ex As Exception

            End Try
            Try
                IdDepartamento = sqlDR.Item("intT2006IdDepartamento")
            Catch ex As Exception

            End Try
            Try
                AbrevDocumento = sqlDR.Item("strT2007Abreviatura")
            Catch ex As Exception

            End Try
            Try
                descDepartamento = sqlDR.Item("strT2006Descricao")
            Catch ex As Exception

            End Try
            '****************************************************
            '*****      Fecha                                   *****
            '****************************************************
            sqlDR.Close()
            dbLigaca.Close()
        Catch ex As Exception

        End Try

    End Sub
    Public Sub RetiraEnter(ByRef stringTeclado As String)
        Dim string1 As String
        ' Drops the last character, so "123X" becomes "123". For an empty or Nothing input the
        ' length is -1, and Left rejects it with an ArgumentException.
        string1 = Left(stringTeclado, Len(stringTeclado) - 1)
        stringTeclado = string1

    End Sub
End Class
