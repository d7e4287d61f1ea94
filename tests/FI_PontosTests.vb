''' <summary>
''' Covers frmFI_PI, the list of inspection points of the sheet in FI_CODIGO; the last grid column
''' is the point ID. The selected row feeds the values screen, opened by double click or button, and
''' the actions screen, which sets the point globals and reloads the grid when closed.
''' </summary>
Public Class FI_PontosTests
    <Fact>
    Public Sub Lista_os_pontos_da_folha_e_abre_valores_e_providencias_do_ponto_escolhido()
        NovoBanco()
        FI_CODIGO = "0125001234"
        Dim f As New frmFI_PI
        f.Show()
        ' The code 0125001234 is shown as 01:25/00123-4.
        Assert.Equal("01:25/00123-4", f.vFI_CODIGO.Text)
        Assert.Equal({"01.BOM.001|TEMPERATURA|TERMÔMETRO INFRAVERMELHO|N||1",
                      "01.BOM.001|VIBRAÇÃO|MEDIDOR DE VIBRAÇÃO|N||2",
                      "01.BOM.001|NÍVEL DE ÓLEO|VISUAL|||3",
                      "01.BOM.002|PRESSÃO|MANÔMETRO|||4",
                      "01.BOM.002|RUÍDO|AUDITIVO|||5"}, Linhas(f.dgPontos))
        Dim ponto As String = Nothing
        f.dgPontos.CurrentCell = New DataGridCell(1, 0)
        ' The point is read inside the action, while frmFI_Valores is still open, because the
        ' timer closes it right afterwards.
        Responder(New Action(Of Form)(Sub(x) ponto = CType(x, frmFI_Valores).vVI_CODIGO.Text))
        ClicarDuasVezes(f.dgPontos)
        Assert.Equal({"frmFI_Valores"}, Telas)
        Assert.Equal("VIBRAÇÃO", ponto)
        f.dgPontos.CurrentCell = New DataGridCell(2, 0)
        Responder(New Action(Of Form)(Sub(x) ponto = CType(x, frmFI_Valores).vVI_CODIGO.Text))
        f.btnPopValores.PerformClick()
        Assert.Equal({"frmFI_Valores"}, Telas)
        Assert.Equal("NÍVEL DE ÓLEO", ponto)
        f.dgPontos.CurrentCell = New DataGridCell(3, 0)
        ' This change stands in for an action saved on point ID 4. The M in row 3 afterwards
        ' proves the grid was reloaded.
        Responder(New Action(Of Form)(Sub(x) Gravar("UPDATE SMIRI1P SET TS_CODIGO='M' WHERE ID=4")))
        f.btnPopProvidencias.PerformClick()
        Assert.Equal({"frmFI_Providencias"}, Telas)
        ' VI_CODIGO receives the point's code (003), not its description, and ID receives the last
        ' grid column.
        Assert.Equal({"01.BOM.002", "003", "MANÔMETRO", "4"}, {LOC_CODIGO, VI_CODIGO, MI_TITULO, ID})
        Assert.Equal("01.BOM.002|PRESSÃO|MANÔMETRO||M|4", Linhas(f.dgPontos)(3))
        f.Close()
        Gravar("DELETE FROM SMIRI1P")
        f = New frmFI_PI
        f.Show()
        ' With no points, the grid and both buttons are disabled.
        Assert.Equal({False, False, False}, {f.dgPontos.Enabled, f.btnPopValores.Enabled, f.btnPopProvidencias.Enabled})
        f.Close()
    End Sub
End Class
