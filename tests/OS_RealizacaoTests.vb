''' <summary>
''' Tests the screens that close an order: frmIReal records it as done and frmNReal as not done. On
''' success each one writes the new status code to SMIOS, stamps MODI_OPER and adds an export row to
''' SMIOSP. It also sets the global OS_STATUS to the status text and disposes itself. On refusal it
''' shows one message, stays open and writes nothing. Non-realization is refused for planned or
''' programmed orders, including one reached with Próximo in frmOS_Dados.
''' </summary>
Public Class OS_RealizacaoTests
    <Fact>
    Public Sub Informar_realizacao_grava_status_5_e_a_linha_de_exportacao()
        NovoBanco()
        ' Blanking the responsible and notes shows that the values typed in the form are what gets
        ' written.
        Gravar("UPDATE SMIOS SET CT_NOME_R=NULL,OS_OBS=NULL WHERE OS_CODIGO='01004513'")
        OS_CODIGO = "01004513"
        OS_STATUS = "EMITIDA"
        Dim f As New frmIReal
        f.Show()
        Assert.Equal("01:00451-3", f.vOS_CODIGO.Text)
        ' Cause 004 is picked. The SMIOSP row also carries the order's service type M and effect
        ' 0002 as they were, and N for the unchecked copy box.
        f.vCI_CODIGO.SelectedValue = "004"
        f.vOS_COPIA.Checked = False
        f.vCT_NOME_R.Text = "JOSÉ M. SILVA"
        f.vOS_OBS.Text = "ROLAMENTOS TROCADOS"
        f.btn_ACAO.PerformClick()
        Assert.Empty(Mensagens)
        Assert.True(f.IsDisposed)
        Assert.Equal("EXECUTADA", OS_STATUS)
        ' EXECUTADA is stored as status code 5.
        Assert.Equal("5|004|JOSÉ M. SILVA|JOS", Valor("SELECT OS_STATUS||'|'||CI_CODIGO||'|'||CT_NOME_R||'|'||MODI_OPER FROM SMIOS WHERE OS_CODIGO='01004513'"))
        Assert.Equal("01004513|5|M|004|0002|JOSÉ M. SILVA|ROLAMENTOS TROCADOS|JOS|N", Valor("SELECT OS_CODIGO||'|'||OS_STATUS||'|'||TS_CODIGO||'|'||CI_CODIGO||'|'||EF_CODIGO||'|'||CT_NOME_R||'|'||OS_OBS||'|'||MODI_OPER||'|'||OS_COPIA FROM SMIOSP"))
        ' Without "copiar" the actual quantities stay as they were.
        Assert.Equal(0D, CDec(Valor("SELECT SUM(OS_MT_Q_R) FROM SMIOS2 WHERE OS_CODIGO='01004513'")))
    End Sub

    ''' <summary>
    ''' Copy starts checked, so pressing the action with no edits copies.
    ''' </summary>
    <Fact>
    Public Sub Copiar_passa_o_previsto_para_o_real_de_materiais_e_ferramentas_ainda_sem_real_e_da_mao_de_obra()
        NovoBanco()
        ' Two orders in turn: 01004513 with every real quantity zero, and 01004538 with some
        ' already filled.
        For Each os In {"01004513", "01004538"}
            OS_CODIGO = os
            Dim f As New frmIReal
            f.Show()
            Assert.True(f.vOS_COPIA.Checked)
            f.btn_ACAO.PerformClick()
        Next
        Assert.Empty(Mensagens)
        ' Planned materials of 01004513 sum to 2 + 2 + 0,5 = 4,5, and its three tools to 3, all
        ' copied because their real values were zero.
        Assert.Equal(4.5D, CDec(Valor("SELECT SUM(OS_MT_Q_R) FROM SMIOS2 WHERE OS_CODIGO='01004513'")))
        Assert.Equal(3D, CDec(Valor("SELECT SUM(OS_FR_Q_R) FROM SMIOS3 WHERE OS_CODIGO='01004513'")))
        ' 12 is the planned labour of 01004513, now its real hours.
        Assert.Equal(12D, CDec(Valor("SELECT SUM(OS_MO_HR_R) FROM SMIOS4 WHERE OS_CODIGO='01004513'")))
        ' 01004538 already had 1,2 of 2 used: kept. Its 1,5 labour hours become the planned 2.
        Assert.Equal(1.2D, CDec(Valor("SELECT OS_MT_Q_R FROM SMIOS2 WHERE OS_CODIGO='01004538'")))
        Assert.Equal(2D, CDec(Valor("SELECT OS_MO_HR_R FROM SMIOS4 WHERE OS_CODIGO='01004538'")))
        ' Both closings wrote an export row with status 5 and copy flag S.
        Assert.Equal(2, Valor("SELECT COUNT(*) FROM SMIOSP WHERE OS_STATUS='5' AND OS_COPIA='S'"))
    End Sub

    <Fact>
    Public Sub Realizacao_de_ordem_sem_servico_causa_e_efeito_validos_lista_tudo_que_falta_e_nao_grava()
        NovoBanco()
        ' A null service type, a cause with no match and an empty effect fail all three checks.
        ' The errors are joined with CRLF here, not with line feeds as on the material screen.
        Gravar("UPDATE SMIOS SET TS_CODIGO=NULL,CI_CODIGO='999',EF_CODIGO='' WHERE OS_CODIGO='01004521'")
        OS_CODIGO = "01004521"
        OS_STATUS = "EMITIDA"
        Dim f As New frmIReal
        f.Show()
        f.btn_ACAO.PerformClick()
        Assert.Equal({"- TP. SERV. INVÁLIDO" & vbCrLf & "- CAUSA INVÁLIDA" & vbCrLf & "- EFEITO INVÁLIDO" & vbCrLf}, Mensagens)
        Assert.False(f.IsDisposed)
        ' The stored status stays at code 4, EMITIDA.
        Assert.Equal("4", Valor("SELECT OS_STATUS FROM SMIOS WHERE OS_CODIGO='01004521'"))
        Assert.Equal(0, Valor("SELECT COUNT(*) FROM SMIOSP"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Informar_nao_realizacao_grava_status_7_motivo_e_a_linha_de_exportacao()
        NovoBanco()
        OS_CODIGO = "01004521"
        OS_STATUS = "EMITIDA"
        Dim f As New frmNReal
        f.Show()
        ' The location title is looked up from the order.
        Assert.Equal("SUBESTAÇÃO PRINCIPAL", f.vLOC_TITULO.Text)
        ' Reason 02 is picked; NÃO EXECUTADA is stored as code 7 with the reason in MN_CODIGO.
        f.vMN_CODIGO.SelectedValue = "02"
        f.btn_ACAO.PerformClick()
        Assert.Empty(Mensagens)
        Assert.True(f.IsDisposed)
        Assert.Equal("NÃO EXECUTADA", OS_STATUS)
        Assert.Equal("7|02|JOS", Valor("SELECT OS_STATUS||'|'||MN_CODIGO||'|'||MODI_OPER FROM SMIOS WHERE OS_CODIGO='01004521'"))
        Assert.Equal("01004521|7|02|JOS", Valor("SELECT OS_CODIGO||'|'||OS_STATUS||'|'||MN_CODIGO||'|'||MODI_OPER FROM SMIOSP"))
    End Sub

    <Fact>
    Public Sub Nao_realizacao_sem_motivo_e_recusada()
        NovoBanco()
        ' With the reason table empty no reason can be picked, so the form refuses.
        Gravar("DELETE FROM SMIMN")
        OS_CODIGO = "01004521"
        OS_STATUS = "EMITIDA"
        Dim f As New frmNReal
        f.Show()
        f.btn_ACAO.PerformClick()
        Assert.Equal({"MOTIVO N.EXEC. INVÁLIDO"}, Mensagens)
        Assert.False(f.IsDisposed)
        Assert.Equal("4", Valor("SELECT OS_STATUS FROM SMIOS WHERE OS_CODIGO='01004521'"))
        Assert.Equal(0, Valor("SELECT COUNT(*) FROM SMIOSP"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Nao_realizacao_de_ordem_planejada_ou_programada_e_recusada()
        NovoBanco()
        ' Each entry is code|status text|stored status code; refusal must leave both the global
        ' and the stored status unchanged.
        For Each os In {"01004562|PLANEJADA|1", "01004554|PROGRAMADA|2"}
            Dim c = os.Split("|"c)
            OS_CODIGO = c(0)
            OS_STATUS = c(1)
            Dim f As New frmNReal
            f.Show()
            Responder()
            f.btn_ACAO.PerformClick()
            Assert.Equal({"FUNÇÃO NÃO SUPORTADA. SOMENTE PARA OS EMITIDA, EXECUTADA, PARC. EXECUTADA OU NÃO EXECUTADA"}, Mensagens)
            Assert.False(f.IsDisposed)
            Assert.Equal(c(1), OS_STATUS)
            Assert.Equal(c(2), Valor("SELECT OS_STATUS FROM SMIOS WHERE OS_CODIGO='" & c(0) & "'"))
            f.Close()
        Next
        Assert.Equal(0, Valor("SELECT COUNT(*) FROM SMIOSP"))
    End Sub

    <Fact>
    Public Sub Nao_realizacao_de_ordem_programada_alcancada_com_proximo_e_recusada()
        NovoBanco()
        OS_CODIGO = "01004546"
        OS_STATUS = "EXECUTADA"
        Dim f As New frmOS_Dados
        f.Show()
        ' Próximo moves from 01004546 to 01004554, which is PROGRAMADA, and frmNReal is refused
        ' for that order.
        f.btnProximo.PerformClick()
        Assert.Equal("PROGRAMADA", f.vOS_STATUS.Text)
        Responder(New Action(Of Form)(Sub(t) CType(t, frmNReal).btn_ACAO.PerformClick()))
        f.btn_NREALIZAR.PerformClick()
        Assert.Equal({"FUNÇÃO NÃO SUPORTADA. SOMENTE PARA OS EMITIDA, EXECUTADA, PARC. EXECUTADA OU NÃO EXECUTADA"}, Mensagens)
        Assert.Equal("2", Valor("SELECT OS_STATUS FROM SMIOS WHERE OS_CODIGO='01004554'"))
        Assert.Equal(0, Valor("SELECT COUNT(*) FROM SMIOSP"))
        f.Close()
    End Sub
End Class
