''' <summary>
''' Drives frmFI_Dados, which shows the sheet named by the global FI_CODIGO, pages through the
''' sheets and reloads after its modal screens close. The tests cover the extra-fields tab fed by
''' SMIFIXX, the completion and non-completion buttons, and what happens when that table is missing.
''' </summary>
Public Class FI_DadosTests
    <Fact>
    Public Sub Mostra_a_folha_com_os_campos_adicionais_navega_e_recarrega_apos_a_realizacao()
        NovoBanco()
        FI_CODIGO = "0125001242"
        Dim f As New frmFI_Dados
        f.Show()
        Assert.Equal({"0125001242", "SUBESTAÇÃO PRINCIPAL", "EMITIDA", "OPERANDO", "ELÉTRICA", "26/51", "0030"},
                     {f.vFI_CODIGO.Text, f.vLOC_CODIGO.Text, f.vFI_STATUS.Text, f.vFI_TIPO.Text, f.vMM_CODIGO.Text, f.vFI_SEM_P.Text, f.vFI_TEMPO_P.Text})
        ' The extra fields come as name/value rows, with the sheet code as the first row.
        Assert.Equal({"FI_CODIGO|0125001242", "ROTA|ROTA 07 - SUBESTAÇÃO", "TURNO|TARDE", "EQUIPE|ELÉTRICA B"}, Linhas(f.dgAdicionais))
        f.btnProximo.PerformClick()
        ' Paging also moves the global FI_CODIGO, not just the labels.
        Assert.Equal({"0125001250", "DESMONTADO", "LUBRIFICAÇÃO"}, {FI_CODIGO, f.vFI_TIPO.Text, f.vMM_CODIGO.Text})
        ' The next sheet has no extra fields, so the grid empties rather than keeping the previous
        ' rows.
        Assert.Empty(Linhas(f.dgAdicionais))
        f.btnProximo.PerformClick()
        ' From 0125001242, two steps forward reach 0125001269, the last sheet, so Next turns off.
        ' Three steps back then reach the first one, 0125001234.
        Assert.False(f.btnProximo.Enabled)
        f.btnAnterior.PerformClick()
        f.btnAnterior.PerformClick()
        f.btnAnterior.PerformClick()
        Assert.Equal("0125001234", f.vFI_CODIGO.Text)
        Assert.False(f.btnAnterior.Enabled)
        ' The action stands in for frmFI_Realizar saving the completion. Once that screen closes,
        ' this form must reread the sheet to show status C as REALIZADA and the new time.
        Responder(New Action(Of Form)(Sub(x) Gravar("UPDATE SMIFI SET FI_STATUS='C',FI_TEMPO_R='0040' WHERE FI_CODIGO='0125001234'")))
        f.btnRealizar.PerformClick()
        Assert.Equal({"frmFI_Realizar"}, Telas)
        Assert.Equal({"0125001234", "REALIZADA", "0040"}, {f.vFI_CODIGO.Text, f.vFI_STATUS.Text, f.vFI_TEMPO_R.Text})
        f.Close()
    End Sub

    <Fact>
    Public Sub Nao_realizacao_pergunta_e_so_com_Sim_limpa_a_realizacao_e_poe_status_N()
        NovoBanco()
        Gravar("UPDATE SMIFI SET FI_STATUS='C',FI_SEM_R='2651',FI_TEMPO_R='0040',FM_NOME='1001',FI_DATA_R='2026-12-14',FI_OBS='SEM ANOMALIAS',FI_VAL=5,FI_PRO=2 WHERE FI_CODIGO='0125001242'")
        FI_CODIGO = "0125001242"
        Dim f As New frmFI_Dados
        f.Show()
        ' The box is answered No first, so nothing may change.
        Responder(DialogResult.No)
        f.btnNRealizar.PerformClick()
        ' The code 0125001242 is shown in the question as 01:25/00124-2.
        Assert.Equal({"Confirma a não realização da FI 01:25/00124-2?"}, Mensagens)
        Assert.Equal("C", Valor("SELECT FI_STATUS FROM SMIFI WHERE FI_CODIGO='0125001242'"))
        Responder()
        f.btnNRealizar.PerformClick()
        ' Only after Yes is every completion field cleared, the date set to NULL, the numbers to
        ' zero and the status to N.
        Assert.Equal(1, Valor("SELECT COUNT(*) FROM SMIFI WHERE FI_CODIGO='0125001242' AND FI_STATUS='N' AND FI_SEM_R='' AND FI_TEMPO_R='' AND FM_NOME='' AND FI_DATA_R IS NULL AND FI_OBS='' AND FI_VAL=0 AND FI_PRO=0"))
        Assert.Equal({"0125001242", "NÃO REALIZADA", ""}, {f.vFI_CODIGO.Text, f.vFI_STATUS.Text, f.vFM_NOME.Text})
        f.Close()
    End Sub

    <Fact>
    Public Sub Sem_a_tabela_SMIFIXX_a_aba_de_campos_adicionais_sai_uma_vez_so()
        NovoBanco()
        Gravar("DROP TABLE SMIFIXX")
        FI_CODIGO = "0125001234"
        Dim f As New frmFI_Dados
        f.Show()
        ' Without SMIFIXX only the location tab remains.
        Assert.Equal(1, f.tcFI.TabPages.Count)
        Assert.Same(f.tpLocalizacao, f.tcFI.TabPages(0))
        f.btnProximo.PerformClick()
        ' Paging must not add the tab back or remove a second one.
        Assert.Equal(1, f.tcFI.TabPages.Count)
        Assert.Equal("0125001242", f.vFI_CODIGO.Text)
        f.Close()
    End Sub
End Class
