' Declares the public class obj_SolretorEticadata with no members or behaviour.
Imports System.Data.SqlClient

Public Class obj_SolretorEticadata

End Class
