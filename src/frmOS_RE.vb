''' <summary>
''' Loads one order by OS_CODIGO, joining SMIOSST to show its status name, and fills three fields;
''' the exit button closes the form.
''' </summary>
Public Class frmOS_RE
    Private Sub frmOS_RE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim vSql As String
        Dim mvCursor As System.Data.SqlServerCe.SqlCeDataReader
        vSql = "SELECT OS_CODIGO,OS_ROTEIRO,SMIOSST.OS_STATU_N FROM SMIOS,SMIOSST WHERE SMIOS.OS_CODIGO = @OS_CODIGO AND SMIOSST.OS_STATUS=SMIOS.OS_STATUS"
        cls.vCmd.CommandText = vSql
        cls.vCmd.Parameters.Clear()
        ' Appending "" turns a Nothing code into an empty string, so the parameter always has a
        ' value.
        cls.vCmd.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@OS_CODIGO", OS_CODIGO & ""))
        mvCursor = cls.vCmd.ExecuteReader
        ' With no matching row, the fields keep their design-time text.
        If mvCursor.Read = True Then
            vOS_CODIGO.Text = cls.mascara_OS(mvCursor.Item("OS_CODIGO"))
            vOS_ROTEIRO.Text = mvCursor.Item("OS_ROTEIRO").ToString()
            vOS_STATUS.Text = mvCursor.Item("OS_STATU_N")
        End If
        ' Closing the reader and clearing parameters leaves the shared cls.vCmd ready for its next
        ' use.
        mvCursor.Close()
        cls.vCmd.Parameters.Clear()
    End Sub

    Private Sub Sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sair.Click
        Me.Close()
    End Sub
End Class
