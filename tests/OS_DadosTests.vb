''' <summary>
''' Covers frmOS_Dados, which shows the order in the global OS_CODIGO across tabs and grids and
''' pages between orders. The tests cover the extra-fields tab fed by SMIOSXX, which is removed when
''' that table is missing, and the detail menu that opens the order's other screens.
''' </summary>
Public Class OS_DadosTests
    <Fact>
    Public Sub Mostra_a_ordem_nas_abas_e_passa_para_a_seguinte_e_a_anterior()
        NovoBanco()
        ' A second line is added to the sheet text. It shows up as a grid row with an empty first
        ' cell.
        Gravar("UPDATE SMIEQP SET SRC_FICHA=SRC_FICHA||'" & vbLf & "Revisado em 2025' WHERE SRC_CODIGO='BB-101'")
        OS_CODIGO = "01004513"
        Dim f As New frmOS_Dados
        f.Show()
        ' The code 01004513 is shown as 01:00451-3.
        Assert.Equal({"01:00451-3", "EMITIDA", "TROCA DE ROLAMENTOS BOMBA BB-101", "PREVENTIVA", "DESGASTE NATURAL", "VIBRAÇÃO EXCESSIVA", "MECÂNICA", "MECÂNICO", "CASA DE BOMBAS - ÁGUA BRUTA"},
                     {f.vOS_CODIGO.Text, f.vOS_STATUS.Text, f.vOS_TITULO.Text, f.vOS_TIPO.Text, f.vOS_CAUSA.Text, f.vOS_EFEITO.Text, f.vOS_MODALIDADE.Text, f.vOS_SERVICO.Text, f.vLOC_CODIGO.Text})
        Assert.Contains("Modelo|Meganorm 80-250", Linhas(f.dgEquipamento))
        Assert.Contains("|Revisado em 2025", Linhas(f.dgEquipamento))
        Assert.Contains("Hora Inicial|08:00|00:00", Linhas(f.dgPrevReal))
        Assert.Contains("PRIORIDADE|ALTA", Linhas(f.dgAdicionais))
        Assert.False(f.btnAnterior.Enabled)
        f.btnProximo.PerformClick()
        ' Paging moves the global OS_CODIGO, and the fields on every tab follow it.
        Assert.Equal("01004521", OS_CODIGO)
        Assert.Equal("01:00452-1", f.vOS_CODIGO4.Text)
        Assert.Contains("PRIORIDADE|MÉDIA", Linhas(f.dgAdicionais))
        f.btnAnterior.PerformClick()
        Assert.Equal("01004513", OS_CODIGO)
        Assert.Equal("TROCA DE ROLAMENTOS BOMBA BB-101", f.vOS_TITULO3.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Na_ultima_ordem_nao_ha_seguinte_e_sem_campos_adicionais_a_aba_fica_vazia()
        NovoBanco()
        OS_CODIGO = "01004562"
        Dim f As New frmOS_Dados
        f.Show()
        Assert.False(f.btnProximo.Enabled)
        Assert.True(f.btnAnterior.Enabled)
        ' The last order keeps all five tabs, and its extra-fields grid is just empty.
        Assert.Equal(5, f.tcOS.TabPages.Count)
        Assert.Empty(Linhas(f.dgAdicionais))
        f.Close()
    End Sub

    <Fact>
    Public Sub Sem_a_tabela_SMIOSXX_a_aba_de_campos_adicionais_some()
        NovoBanco()
        Gravar("DROP TABLE SMIOSXX")
        OS_CODIGO = "01004513"
        Dim f As New frmOS_Dados
        f.Show()
        Assert.Equal(4, f.tcOS.TabPages.Count)
        f.btnProximo.PerformClick()
        ' The tab stays removed after paging, with the other four in their order.
        Assert.Equal({"Localização", "Causa/Efeito", "Equipamento", "Previsto/Real"}, f.tcOS.TabPages.Cast(Of TabPage).Select(Function(t) t.Text))
        f.Close()
    End Sub

    <Fact>
    Public Sub Detalhamento_abre_as_telas_da_ordem()
        NovoBanco()
        OS_CODIGO = "01004513"
        Dim f As New frmOS_Dados
        f.Show()
        Dim abertas As New List(Of String)
        ' Each menu item opens one modal screen, which the timer closes before the next click.
        For Each item As MenuItem In f.btn_DETALHAMENTO.MenuItems
            Responder()
            item.PerformClick()
            abertas.AddRange(Telas)
        Next
        Assert.Equal({"frmOS_RE", "frmOS_NS", "frmOS_MP", "frmOS_FR", "frmOS_MT1", "frmOS_T"}, abertas)
        f.Close()
    End Sub
End Class
