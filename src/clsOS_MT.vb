' Holds only private fields for a SQL Server CE connection, a command and a connected flag.
Imports System.Data.SqlServerCe

Public Class clsOS_MT
    Dim vBanco As String
    Dim vCN As New SqlCeConnection
    Dim vCmd As New SqlCeCommand
    Dim vConectado As Boolean

End Class
