' Shows the result of a SQL Server CE query in a DataGrid, running it through the shared command
' cls.vCmd. Callers call Sql first, which clears old parameters, then AddParameter and AddColumn,
' and then Bind. Bind copies each field as text into a DataTable, builds a table style whose
' columns take the captions and widths given to AddColumn, and binds the table to the grid. Any
' error is shown in a message box.
Imports System.Data
Imports System.Data.SqlServerCe
Imports System.Windows.Forms.DataGrid
Imports System.Windows.Forms

Public Class clsDataView
    Private dgTable As DataGrid
    Private dtView As New DataTable
    Private sCommand As String
    Private sTable As String = "TABELA"
    Private aColumnSizes As New ArrayList

    Public Sub New(ByVal Grid As DataGrid)
        dgTable = Grid
    End Sub
    Sub Sql(ByVal sSql As String)
        Me.sCommand = sSql
        cls.vCmd.Parameters.Clear()
    End Sub
    Sub AddColumn(ByVal sCaption As String, ByVal nSize As Integer)
        Dim coluna As New DataColumn
        coluna.Caption = sCaption
        dtView.Columns.Add(coluna)
        Me.aColumnSizes.Add(nSize)
    End Sub
    Sub AddParameter(ByVal sParameter As String, ByVal oValor As Object)
        ' Sql clears the shared command's earlier parameters, so each one added after it is sent.
        cls.vCmd.Parameters.Add(New SqlCeParameter(sParameter, oValor))
    End Sub
    Sub Bind()
        Dim Row As DataRow
        Dim i As Integer
        Dim vReader As SqlCeDataReader
        Dim cln As DataGridTextBoxColumn
        Dim tbl As New DataGridTableStyle

        cls.vCmd.CommandText = sCommand

        Try
            vReader = cls.vCmd.ExecuteReader

            ' dtView is never emptied, so each Bind appends its rows to those from earlier calls.
            While vReader.Read
                Row = dtView.NewRow
                For i = 0 To vReader.FieldCount - 1
                    ' Fresh row cells hold DBNull rather than Nothing, so this test passes and
                    ' every field is stored. A DBNull field becomes empty text.
                    If Row.Item(i) Is Nothing = False Then Row.Item(i) = vReader(i).ToString

                Next
                dtView.Rows.Add(Row)
            End While
            vReader.Close()

            tbl.MappingName = dtView.TableName
            For i = 0 To dtView.Columns.Count - 1
                cln = New DataGridTextBoxColumn
                cln.MappingName = dtView.Columns(i).ColumnName
                ' Widths match columns by position, so the third AddColumn call sizes the third
                ' column.
                cln.Width = aColumnSizes(i)
                cln.HeaderText = dtView.Columns(i).Caption
                tbl.GridColumnStyles.Add(cln)
            Next
            dgTable.TableStyles.Clear()
            dgTable.TableStyles.Add(tbl)
            dgTable.DataSource = dtView
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "Erro")
        End Try

    End Sub
End Class
