' Lists the SMIOST task rows whose OS_CODIGO matches the form's code, and double-clicking a task's
' OK column cycles its flag. On load the form copies OS_CODIGO and OS_STATUS into labels, fills
' the grid and hides the edit panel. Each flag change is written through the shared command
' cls.vCmd, and the grid cell changes only if that write succeeds.
Imports System.Data.SqlServerCe

Partial Public Class frmOS_T
    Private Sub frmOS_T_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vOS_CODIGO.Text = OS_CODIGO
        vOS_STATUS.Text = OS_STATUS
        MONTA_GRID()
        pnlEditar.Visible = False
    End Sub

    ''' <summary>
    ''' The double-click handler reads TR_NUM at grid index 0 and TR_OK at index 3, which matches
    ''' this SELECT field order.
    ''' </summary>
    Sub MONTA_GRID()
        Dim vDV As clsDataView
        vDV = New clsDataView(dgTarefas)
        vDV.Sql("SELECT TR_NUM,TR_TITULO,TR_DURACAO,TR_OK FROM SMIOST WHERE OS_CODIGO=@OS_CODIGO")
        vDV.AddParameter("@OS_CODIGO", OS_CODIGO)
        vDV.AddColumn("Núm.", 40)
        vDV.AddColumn("Título", 100)
        vDV.AddColumn("Dur.", 30)
        vDV.AddColumn("OK", 20)
        vDV.Bind()
    End Sub

    Private Sub dgTarefas_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgTarefas.DoubleClick
        Dim CELL As DataGridCell
        CELL = dgTarefas.CurrentCell
        If CELL.ColumnNumber < 0 Then
            Exit Sub
        End If
        If dgTarefas.CurrentCell.ColumnNumber = 3 Then
            Dim I As Integer
            I = dgTarefas.CurrentRowIndex
            Dim vSQL As String
            Dim vTR_NUM As String
            Dim vTR_OK As String
            vTR_NUM = CStr(dgTarefas(I, 0))
            ' The flag cycles S to N, N to a single space, and any other value to S, so S, N,
            ' space, S repeats.
            If dgTarefas(I, 3) = "S" Then
                vTR_OK = "N"
            Else
                If dgTarefas(I, 3) = "N" Then
                    vTR_OK = " "
                Else
                    vTR_OK = "S"
                End If
            End If
            vSQL = "UPDATE SMIOST SET TR_OK=@TR_OK WHERE OS_CODIGO=@OS_CODIGO AND TR_NUM=@TR_NUM"
            cls.vCmd.CommandText = vSQL
            ' cls.vCmd is shared, so earlier parameters are cleared before these three are added.
            cls.vCmd.Parameters.Clear()
            cls.vCmd.Parameters.Add(New SqlCeParameter("@TR_OK", vTR_OK))
            cls.vCmd.Parameters.Add(New SqlCeParameter("@OS_CODIGO", OS_CODIGO))
            cls.vCmd.Parameters.Add(New SqlCeParameter("@TR_NUM", vTR_NUM))
            Try
                cls.vCmd.ExecuteNonQuery()
                ' The cell is set only after ExecuteNonQuery succeeds, so the grid never shows a
                ' value the database did not store.
                dgTarefas(I, 3) = vTR_OK
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro")
                Exit Sub
            End Try
        End If
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Close()
    End Sub
End Class
