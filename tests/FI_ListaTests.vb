''' <summary>
''' Covers the sheet list. The main menu opens it as a modal screen, its grid shows one row per
''' sheet with a count in the last column, and a double click sets FI_CODIGO and opens frmFI_Dados
''' before the list reloads.
''' </summary>
Public Class FI_ListaTests
    <Fact>
    Public Sub Menu_abre_a_lista_de_folhas_com_as_pendencias_e_o_duplo_clique_abre_a_folha()
        NovoBanco()
        Dim p As New frmPrincipal
        p.Show()
        Responder()
        p.btn_FI.PerformClick()
        Assert.Equal({"frmFI_List"}, Telas)
        p.Close()
        ' It is opened again here without a modal loop so that its grid can be read.
        Dim f As New frmFI_List
        f.Show()
        Assert.Equal({"0125001234|01.BOM.001|MECÂNICA|EMITIDA|3",
                      "0125001242|01.SUB.003|ELÉTRICA|EMITIDA|3",
                      "0125001250|01.UTL.005|LUBRIFICAÇÃO|PROGRAMADA|3",
                      "0125001269|01.CAL.002|INSTRUMENTAÇÃO|EMITIDA|1"}, Linhas(f.dgLista_FI))
        Assert.True(f.dgLista_FI.Enabled)
        f.dgLista_FI.CurrentCell = New DataGridCell(3, 0)
        ' While frmFI_Dados is open, every point of sheet 0125001269 gets situation C. After it
        ' closes, the reloaded row shows 0 in place of 1.
        Responder(New Action(Of Form)(Sub(x) Gravar("UPDATE SMIRI1P SET VI_SITUAC='C' WHERE FI_CODIGO='0125001269'")))
        ClicarDuasVezes(f.dgLista_FI)
        Assert.Equal({"frmFI_Dados"}, Telas)
        Assert.Equal("0125001269", FI_CODIGO)
        Assert.Equal("0125001269|01.CAL.002|INSTRUMENTAÇÃO|EMITIDA|0", Linhas(f.dgLista_FI)(3))
        f.Close()
    End Sub

    <Fact>
    Public Sub Sem_folhas_a_grade_fica_vazia_e_desabilitada()
        NovoBanco()
        Gravar("DELETE FROM SMIFI")
        Dim f As New frmFI_List
        f.Show()
        Assert.Empty(Linhas(f.dgLista_FI))
        ' An empty list also disables the grid.
        Assert.False(f.dgLista_FI.Enabled)
        f.Close()
    End Sub
End Class
