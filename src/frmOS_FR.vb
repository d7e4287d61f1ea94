''' <summary>
''' Lists the tool rows of SMIOS3 in a grid and lets the user enter a quantity for one tool of the
''' work order held in OS_CODIGO, which is read from outside the form. Double-clicking column 3
''' fills the text box, shows the entry panel above the grid, pushes the grid down and enables
''' InputPanel1. The OK button writes the value with a parameterized UPDATE through the shared
''' cls.vCmd, then hides the panel, restores the grid's position and reloads it.
''' </summary>
Public Class frmOS_FR
    Private Sub sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sair.Click
        Me.InputPanel1.Enabled = False
        Me.Close()
    End Sub

    Private Sub frmOS_FR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        monta_grid()
        Me.vOS_CODIGO.Text = OS_CODIGO
        Me.vOS_STATUS.Text = OS_STATUS
        cls.Rec_Dados_DS_FR()
    End Sub
    Private Sub monta_grid()
        dg_FERRAMENTAS.DataSource = cls.Rec_Dados_DS_FR().Tables("SMIOS3")
    End Sub

    Private Sub btn_OSFR_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OSFR_OK.Click
        Dim vPosy As Integer = 35
        ' Column 0 of the selected row holds the tool code that the UPDATE matches on.
        Dim vFR_CODIGO As String = CType(Me.dg_FERRAMENTAS.Item(Me.dg_FERRAMENTAS.CurrentRowIndex, 0), String)
        Dim vCmdText As String = "UPDATE SMIOS3 SET OS_FR_Q_R=@vOS_FR_Q_R WHERE OS_CODIGO=@OS_CODIGO AND FR_CODIGO=@FR_CODIGO"

        cls.vCmd.CommandText = vCmdText
        ' vCmd lives on cls, so parameters left over from any earlier command are cleared before
        ' the three new ones are added.
        cls.vCmd.Parameters.Clear()
        cls.vCmd.Parameters.Add(New SqlServerCe.SqlCeParameter("@vOS_FR_Q_R", cls.nvl(Me.vOS_FR_Q_R.Text, "NULL")))
        cls.vCmd.Parameters.Add(New SqlServerCe.SqlCeParameter("@OS_CODIGO", OS_CODIGO))
        cls.vCmd.Parameters.Add(New SqlServerCe.SqlCeParameter("@FR_CODIGO", vFR_CODIGO))
        Try
            cls.vCmd.ExecuteNonQuery()
        Catch Exp As Exception
            ' After an error the panel still closes and the grid reloads, so the typed value is
            ' discarded.
            MsgBox(Exp.Message, MsgBoxStyle.Critical, "Erro")
        End Try
        pnInformar.Hide()
        ' The hidden panel is parked just below the grid, 35+193=228.
        pnInformar.Location = New Point(0, vPosy + dg_FERRAMENTAS.Size.Height)
        Me.dg_FERRAMENTAS.Location = New Point(0, vPosy)
        Me.InputPanel1.Enabled = False
        monta_grid()
    End Sub
    Private Sub dg_FERRAMENTAS_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dg_FERRAMENTAS.DoubleClick

        OS_FR_Q_R()

    End Sub
    Private Sub OS_FR_Q_R()
        Dim vPosY As Integer = 35

        ' Only a double-click in column 3 opens the entry panel; a double-click in any other
        ' column does nothing.
        If Me.dg_FERRAMENTAS.CurrentCell.ColumnNumber = 3 Then
            ' Commas become dots, so "2,5" is shown as "2.5".
            Me.vOS_FR_Q_R.Text = Me.dg_FERRAMENTAS.Item(Me.dg_FERRAMENTAS.CurrentRowIndex, 3).ToString.Replace(",", ".")
            ' If column 3 is empty, column 2's value is offered as the starting quantity.
            If Me.vOS_FR_Q_R.Text = "" Then
                Me.vOS_FR_Q_R.Text = Me.dg_FERRAMENTAS.Item(Me.dg_FERRAMENTAS.CurrentRowIndex, 2).ToString.Replace(",", ".")
            End If
            ' The panel takes y=35 and the grid moves down by the panel's height, 35+39=74.
            Me.dg_FERRAMENTAS.Location = New Point(0, Me.pnInformar.Size.Height + vPosY)
            pnInformar.Location = New Point(0, vPosY)
            pnInformar.Show()
            Me.vOS_FR_Q_R.Focus()
            ' The whole prefilled quantity is selected, so typing replaces it.
            Me.vOS_FR_Q_R.SelectAll()
            Me.InputPanel1.Enabled = True
        End If

    End Sub

End Class
