''' <summary>
''' Shows the SMIRI1P points that cls.Rec_Dados_DS_PI returns for the current FI_CODIGO. Each click
''' copies the selected row into shared variables, and the child forms for values or actions are
''' opened after that copy. After a child form closes the grid is reloaded, and after the values
''' form it also returns to the row that form reports.
''' </summary>
Public Class frmFI_PI

    Private Sub frmFI_PI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        monta_grid()
        vFI_CODIGO.Text = cls.mascara_FI(FI_CODIGO)
        cls.Rec_Dados_DS_PI()

    End Sub
    Private Sub monta_grid()
        dgPontos.DataSource = cls.Rec_Dados_DS_PI().Tables("SMIRI1P")
        ' With no rows, the grid and both child-form buttons are disabled. This means
        ' Atualiza_Variaveis is never reached through them on an empty grid.
        dgPontos.Enabled = dgPontos.DataSource.Rows.Count > 0
        btnPopValores.Enabled = dgPontos.Enabled
        btnPopProvidencias.Enabled = dgPontos.Enabled
    End Sub

    Private Sub btnSair_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    Private Sub dgPontos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgPontos.Click
        Atualiza_Variaveis()

    End Sub

    Private Sub dgPontos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgPontos.DoubleClick, btnPopValores.Click
        Atualiza_Variaveis()
        Dim x As New frmFI_Valores
        ' The row index goes into the values form and is read back after loadForm returns, so the
        ' grid can be reloaded and put back on the row the child ended on.
        x.CurrentRow = nRow
        cls.loadForm(x, Me)
        Me.nRow = x.CurrentRow
        monta_grid()
        dgPontos.CurrentRowIndex = nRow

    End Sub

    Private Sub btnPopProvidencias_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPopProvidencias.Click
        Atualiza_Variaveis()
        cls.loadForm(New frmFI_Providencias, Me)
        monta_grid()
    End Sub

    Private Sub Atualiza_Variaveis()
        LOC_CODIGO = Trim(dgPontos.Item(dgPontos.CurrentRowIndex, 0))
        ' Column 1 holds a VI title, which f_decod looks up in SMIVI to get the VI_CODIGO. Column
        ' 5 feeds ID.
        VI_CODIGO = cls.f_decod("VI_TITULO", Trim(dgPontos.Item(dgPontos.CurrentRowIndex, 1)), "SMIVI", "VI_CODIGO")
        MI_TITULO = Trim(dgPontos.Item(dgPontos.CurrentRowIndex, 2))
        ID = Trim(dgPontos.Item(dgPontos.CurrentRowIndex, 5))
        nRow = dgPontos.CurrentRowIndex
    End Sub

    Private Sub dgPontos_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgPontos.CurrentCellChanged

    End Sub
    Dim nRow As Integer
End Class
