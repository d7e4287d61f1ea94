''' <summary>
''' Tests the request list, frmSS_List, with code, location, deadline and text per row. A double
''' click opens the request and Novo opens a new one. After either screen returns the list reloads,
''' so rows deleted or added meanwhile show up. An empty list disables the grid.
''' </summary>
Public Class SS_ListaTests
    <Fact>
    Public Sub Menu_abre_a_lista_de_SS_duplo_clique_abre_a_SS_e_Novo_abre_a_nova()
        NovoBanco()
        Dim p As New frmPrincipal
        p.Show()
        Responder()
        p.btn_SS.PerformClick()
        Assert.Equal({"frmSS_List"}, Telas)
        p.Close()
        Dim f As New frmSS_List
        f.Show()
        Assert.Equal({"0125000871|01.TRT.004|18/12/2026 00:00:00|Vazamento de solução de cloro na bomba dosadora da estação de tratamento.",
                      "SS_1|01.BOM.001|08/01/2027 00:00:00|Ruído anormal no mancal lado acoplamento da bomba BB-101.",
                      "SS_2|01.SUB.003|15/01/2027 00:00:00|Porta do painel CCM-02 sem trinco, fica aberta com a vibração."}, Linhas(f.dgLista_SS))
        Assert.True(f.dgLista_SS.Enabled)
        f.dgLista_SS.CurrentCell = New DataGridCell(1, 0)
        ' SS_1 is deleted while its screen is open. After the reload two rows remain, yet
        ' SS_CODIGO and SS_STATUS keep what the double click picked.
        Responder(New Action(Of Form)(Sub(x) Gravar("DELETE FROM SMISS WHERE SS_CODIGO='SS_1'")))
        ClicarDuasVezes(f.dgLista_SS)
        Assert.Equal({"frmSS_Dados"}, Telas)
        Assert.Equal({"SS_1", "1"}, {SS_CODIGO, SS_STATUS})
        Assert.Equal(2, Linhas(f.dgLista_SS).Count)
        Responder(New Action(Of Form)(Sub(x) Gravar("INSERT INTO SMISS (SS_CODIGO,LOC_CODIGO,SS_STATUS) VALUES ('SS_3','01.BOM.002','1')")))
        f.btn_ACAO.PerformClick()
        Assert.Equal({"frmSS_Nova"}, Telas)
        ' A request with no deadline or text lists those fields empty.
        Assert.Equal("SS_3|01.BOM.002||", Linhas(f.dgLista_SS)(2))
        f.Close()
    End Sub

    <Fact>
    Public Sub Lista_vazia_ao_voltar_desabilita_a_grade()
        NovoBanco()
        Dim f As New frmSS_List
        f.Show()
        Responder(New Action(Of Form)(Sub(x) Gravar("DELETE FROM SMISS")))
        f.btn_ACAO.PerformClick()
        Assert.Empty(Linhas(f.dgLista_SS))
        Assert.False(f.dgLista_SS.Enabled)
        f.Close()
    End Sub
End Class
