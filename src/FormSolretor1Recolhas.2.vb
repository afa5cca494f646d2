Imports System
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Threading

Partial Public Class FormSolretor1Recolhas
    Inherits System.Windows.Forms.Form

End Class
