''' <summary>
''' Tests frmSS_Dados, which shows a service request across three tabs, each repeating the code.
''' Anterior and Próximo step through requests, update the global SS_CODIGO and disable themselves
''' at either end. btn_ACAO deletes the shown request after a confirmation and closes the form only
''' when it is confirmed.
''' </summary>
Public Class SS_DadosTests
    <Fact>
    Public Sub Mostra_a_SS_nas_abas_e_navega()
        NovoBanco()
        SS_CODIGO = "SS_1"
        Dim f As New frmSS_Dados
        f.Show()
        Assert.Equal({"SS_1", "SOLICITADA", "Ruído anormal no mancal lado acoplamento da bomba BB-101.", "CASA DE BOMBAS - ÁGUA BRUTA"},
                     {f.vSS_CODIGO.Text, f.vSS_STATUS.Text, f.vSS_TEXTO.Text, f.vLOC_CODIGO.Text})
        Assert.Equal({"SS_1", "SOLICITADA", "DESALINHAMENTO", "RUÍDO ANORMAL", "MECÂNICO", "MECÂNICA"},
                     {f.vSS_CODIGO1.Text, f.vSS_STATUS1.Text, f.vSS_CAUSA.Text, f.vSS_EFEITO.Text, f.vSS_SERVICO.Text, f.vSS_MODALIDADE.Text})
        Assert.Equal({"SS_1", "UTILIDADES", "SETOR MECÂNICO", "MÉDIA", "08/01/27"},
                     {f.vSS_CODIGO2.Text, f.vCC_TITULO.Text, f.vEO_TITULO.Text, f.vCF_DESCRIC.Text, f.vSS_PRAZO.Text})
        f.btnAnterior.PerformClick()
        ' The first request shows its code formatted, 01:25/00087-1, while SS_CODIGO keeps the raw
        ' 0125000871.
        Assert.Equal({"01:25/00087-1", "ACEITA", "ESTAÇÃO DE TRATAMENTO", "0125000871"}, {f.vSS_CODIGO.Text, f.vSS_STATUS.Text, f.vLOC_CODIGO.Text, SS_CODIGO})
        Assert.False(f.btnAnterior.Enabled)
        ' Two steps go 0125000871, SS_1, SS_2; SS_2 is the last, so Próximo disables.
        f.btnProximo.PerformClick()
        f.btnProximo.PerformClick()
        Assert.Equal({"SS_2", "SS_2"}, {f.vSS_CODIGO.Text, SS_CODIGO})
        Assert.False(f.btnProximo.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub Eliminar_pergunta_e_com_Sim_apaga_a_SS_mostrada()
        NovoBanco()
        Gravar("UPDATE SMISS SET SS_STATUS='9' WHERE SS_CODIGO='SS_1'")
        SS_CODIGO = "SS_1"
        Dim f As New frmSS_Dados
        f.Show()
        ' A status missing from SMISSST shows blank, on the request asked for.
        Assert.Equal({"SS_1", ""}, {f.vSS_CODIGO.Text, f.vSS_STATUS.Text})
        Responder(DialogResult.No)
        f.btn_ACAO.PerformClick()
        Assert.Equal({"Deseja excluir essa SS?"}, Mensagens)
        Assert.Equal(3, Valor("SELECT COUNT(*) FROM SMISS"))
        Assert.False(f.IsDisposed)
        ' The deletion then targets the request now shown, SS_2, not SS_1 that the form opened
        ' with.
        f.btnProximo.PerformClick()
        Responder()
        f.btn_ACAO.PerformClick()
        Assert.Equal(0, Valor("SELECT COUNT(*) FROM SMISS WHERE SS_CODIGO='SS_2'"))
        Assert.Equal(2, Valor("SELECT COUNT(*) FROM SMISS"))
        Assert.True(f.IsDisposed)
    End Sub
End Class
