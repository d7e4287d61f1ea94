''' <summary>
''' Lets the user view a work order's material lines in a grid and edit one quantity per line.
''' Double-clicking a cell in column 3 opens an edit panel above the grid. The OK button saves the
''' value to table SMIOS2 for the current order and material, restores the layout and rebinds the
''' grid. The order code comes from the shared OS_CODIGO, and data access goes through the shared
''' cls object and its command vCmd.
''' </summary>
Public Class frmOS_MT1

    Private Sub frmOS_MT1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call monta_grid()

        vOS_CODIGO.Text = OS_CODIGO
        vOS_STATUS.Text = OS_STATUS

        Call cls.Rec_Dados_DS_OS2

    End Sub


    ''' <summary>
    ''' The OK handler calls this again after saving, so the grid is rebound to the SMIOS2 table
    ''' after each update.
    ''' </summary>
    Private Sub monta_grid()
        dg_MATERIAIS.DataSource = cls.Rec_Dados_DS_OS2().Tables("SMIOS2")
    End Sub

    Private Sub btn_Sair_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Sair.Click
        InputPanel1.Enabled = False
        Me.Close()

    End Sub

    Private Sub OS_MT1_Q_R()

        Dim i_valor_mover As Integer = 35

        ' Only column index 3 opens the editor; a double-click on any other column does nothing.
        If dg_MATERIAIS.CurrentCell.ColumnNumber = 3 Then

            ' Commas become dots, so 2,5 shows as 2.5; an empty cell falls back to column 2's
            ' value.
            vOS_MT_Q_R.Text = dg_MATERIAIS.Item(dg_MATERIAIS.CurrentRowIndex, 3).ToString.Replace(",", ".")

            If vOS_MT_Q_R.Text = "" Then
                vOS_MT_Q_R.Text = dg_MATERIAIS.Item(dg_MATERIAIS.CurrentRowIndex, 2).ToString.Replace(",", ".")
            End If

            ' The grid moves down by the panel's height plus 35, so the panel placed at y 35 sits
            ' above it without overlapping.
            dg_MATERIAIS.Location = New System.Drawing.Point(0, pnInformar.Size.Height + i_valor_mover)
            ' sobe o painel 'Informar' ficará mais visível 
            pnInformar.Location = New System.Drawing.Point(0, i_valor_mover)

            pnInformar.Show()
            vOS_MT_Q_R.Focus()

            vOS_MT_Q_R.SelectAll()

            InputPanel1.Enabled = True

        End If

    End Sub

    Private Sub btn_OSMT_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OSMT_OK.Click
        Dim i_valor_mover As Integer = 35
        Dim vMT_CODIGO, vSQL As String

        ' Column 0 of the current row supplies the material code used in the WHERE clause.
        vMT_CODIGO = CStr(dg_MATERIAIS.Item(dg_MATERIAIS.CurrentRowIndex, 0))


        vSQL = "UPDATE SMIOS2 SET OS_MT_Q_R=@vOS_MT_Q_R WHERE OS_CODIGO=@OS_CODIGO AND MT_CODIGO=@MT_CODIGO"

        With cls
            .vCmd.CommandText = vSQL

            .vCmd.Parameters.Clear()
            .vCmd.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@vOS_MT_Q_R", .nvl(vOS_MT_Q_R.Text, "NULL")))
            .vCmd.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@OS_CODIGO", OS_CODIGO))
            .vCmd.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@MT_CODIGO", vMT_CODIGO))

            ' A failed update only shows a message; the panel still closes and the grid is rebound
            ' below.
            Try
                .vCmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro")
            End Try

        End With

        pnInformar.Hide()        'ocultar o Panel   
        pnInformar.Location = New System.Drawing.Point(0, i_valor_mover + dg_MATERIAIS.Size.Height)
        ' desce o painel 'Informar' 
        dg_MATERIAIS.Location = New System.Drawing.Point(0, i_valor_mover)       ' move o GRID   p/ suas posições originais

        InputPanel1.Enabled = False

        Call monta_grid()

    End Sub

    Private Sub dg_MATERIAIS_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dg_MATERIAIS.DoubleClick
        Call OS_MT1_Q_R()

    End Sub


    Private Sub vOS_MT_Q_R_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vOS_MT_Q_R.TextChanged

    End Sub
End Class
