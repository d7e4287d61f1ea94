' Holds only private fields for a SQL Server CE connection and command.
Imports System.Data.SqlServerCe

Public Class clsLogin
    Dim vBanco As String
    Dim vCN As New SqlCeConnection
    Dim vCmd As New SqlCeCommand

End Class
