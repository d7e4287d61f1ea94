' Shows one service order: on load it reads the order matching OS_CODIGO, with its status name
' from SMIOSST, into three text boxes; Sair closes the form.
Option Explicit On
Imports System.Data.SqlServerCe

Public Class frmOS_NS

    Private Sub frmOS_NS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Registro As SqlCeDataReader
        Dim vSql As String = "SELECT OS_CODIGO,OS_NORMAS,SMIOSST.OS_STATU_N FROM SMIOS,SMIOSST WHERE SMIOS.OS_CODIGO = @OS_CODIGO AND SMIOSST.OS_STATUS=SMIOS.OS_STATUS"
        'Define o commando
        cls.vCmd.CommandText = vSql
        ' Clearing first drops any parameters left on cls.vCmd before @OS_CODIGO is added.
        cls.vCmd.Parameters.Clear()
        cls.vCmd.Parameters.AddWithValue("@OS_CODIGO", OS_CODIGO)
        'Cria o datareader
        Registro = cls.vCmd.ExecuteReader
        cls.vCmd.Parameters.Clear()
        ' With no matching row, the text boxes keep their earlier contents.
        If Registro.Read Then
            vOS_CODIGO.Text = CStr(cls.mascara_OS(CStr(Registro("OS_CODIGO"))))
            ' ToString turns a database null into an empty string, where CStr would throw.
            vOS_NORMAS.Text = Registro("OS_NORMAS").ToString
            vOS_STATUS.Text = CStr(Registro("OS_STATU_N"))
        End If
        Registro.Close()
    End Sub

    Private Sub Sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sair.Click
        Me.Close()
    End Sub
End Class
