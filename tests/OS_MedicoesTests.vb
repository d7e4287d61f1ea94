Imports System.Collections.Generic

Public Class OS_MedicoesTests
    ''' <summary>
    ''' Row 1 of order 01004513 is Mancal LOA. The double click swaps the grid for pnInformar with
    ''' the reference filled in. Button1 saves value, status and action, then brings the grid back.
    ''' </summary>
    <Fact>
    Public Sub Duplo_clique_abre_o_painel_e_Ok_grava_valor_situacao_e_providencia()
        NovoBanco()
        OS_CODIGO = "01004513"
        Dim f As New frmOS_MD
        f.Show()
        Assert.Equal(3, Linhas(f.dgMedicoes).Count)
        Assert.StartsWith("Mancal LOA (VIBRAÇÃO,MEDIDOR DE VIBRAÇÃO)|Máx. 4,5 mm/s|||", Linhas(f.dgMedicoes)(1))
        f.dgMedicoes.CurrentCell = New DataGridCell(1, 0)
        ClicarDuasVezes(f.dgMedicoes)
        Assert.True(f.pnInformar.Visible)
        Assert.False(f.dgMedicoes.Visible)
        Assert.Equal("Máx. 4,5 mm/s", f.vMD_REFER_INF.Text)
        ' Dot input; the grid shows two decimals with a comma, 5,20, and Não OK for the NOK radio.
        f.vMD_VALOR_INF.Text = "5.2"
        f.vMD_STATUS_INF_NOK.Checked = True
        f.vMD_PROVIDENCIA_INF.Text = "TROCAR ROLAMENTO"
        f.Button1.PerformClick()
        Assert.Empty(Mensagens)
        Assert.False(f.pnInformar.Visible)
        Assert.StartsWith("Mancal LOA (VIBRAÇÃO,MEDIDOR DE VIBRAÇÃO)|Máx. 4,5 mm/s|5,20|Não OK|TROCAR ROLAMENTO|", Linhas(f.dgMedicoes)(1))
        f.Close()
    End Sub

    ''' <summary>
    ''' Row 1 of order 01004546 already holds 192 and Não OK; OK without edits must write the same
    ''' value, status and action back.
    ''' </summary>
    <Fact>
    Public Sub Ok_sem_mudar_mantem_o_valor_e_a_situacao_lidos_e_sem_situacao_grava_vazio()
        NovoBanco()
        OS_CODIGO = "01004546"
        Dim f As New frmOS_MD
        f.Show()
        f.dgMedicoes.CurrentCell = New DataGridCell(1, 0)
        ClicarDuasVezes(f.dgMedicoes)
        ' A stored value comes back into the panel with two decimals and a dot.
        Assert.Equal("192.00", f.vMD_VALOR_INF.Text)
        Assert.True(f.vMD_STATUS_INF_NOK.Checked)
        f.Button1.PerformClick()
        Assert.Empty(Mensagens)
        Assert.Equal(192D, CDec(Valor("SELECT MD_VALOR FROM SMIOSMD WHERE MD_PONTO='Flange de saída'")))
        Assert.Equal("Não OK|Abrir SS para isolamento térmico", Valor("SELECT MD_STATUS||'|'||MD_PROVIDENCIA FROM SMIOSMD WHERE MD_PONTO='Flange de saída'"))

        f.dgMedicoes.CurrentCell = New DataGridCell(0, 0)
        ClicarDuasVezes(f.dgMedicoes)
        ' With neither radio checked the status is stored as an empty string.
        f.vMD_STATUS_INF_OK.Checked = False
        f.Button1.PerformClick()
        Assert.Equal("", Valor("SELECT MD_STATUS FROM SMIOSMD WHERE MD_PONTO='Pressão de teste'"))
        f.Close()
    End Sub

    ''' <summary>
    ''' cmbFiltrar chooses what vOS_CODIGO selects by: index 1 a location, index 2 an equipment,
    ''' index 0 an order.
    ''' </summary>
    <Fact>
    Public Sub Filtra_por_localizacao_e_por_equipamento()
        NovoBanco()
        OS_CODIGO = "01004513"
        Dim f As New frmOS_MD
        f.Show()
        f.cmbFiltrar.SelectedIndex = 1
        f.vOS_CODIGO.SelectedValue = "01.SUB.003"
        Assert.Equal({"Barramento fase R", "Bucha H1", "Bucha X1", "Corrente do alimentador"}, Pontos(f))
        f.cmbFiltrar.SelectedIndex = 2
        f.vOS_CODIGO.SelectedValue = "CL-01"
        Assert.Equal({"Flange de saída", "Pressão de teste"}, Pontos(f))
        Assert.True(f.dgMedicoes.Enabled)
        f.cmbFiltrar.SelectedIndex = 0
        ' Removing every point of 01004521 before selecting it leaves the grid empty and disabled.
        Gravar("DELETE FROM SMIOSMD WHERE OS_CODIGO='01004521'")
        f.vOS_CODIGO.SelectedValue = "01004521"
        Assert.Empty(Linhas(f.dgMedicoes))
        Assert.False(f.dgMedicoes.Enabled)
        f.Close()
    End Sub

    ''' <summary>
    ''' btn_SS on the open panel opens frmSS_Nova; the action reads that form's OS_CODIGO to show it
    ''' carries the current order.
    ''' </summary>
    <Fact>
    Public Sub Gerar_solicitacao_no_painel_abre_nova_SS_da_ordem()
        NovoBanco()
        OS_CODIGO = "01004513"
        Dim f As New frmOS_MD
        f.Show()
        f.dgMedicoes.CurrentCell = New DataGridCell(0, 0)
        ClicarDuasVezes(f.dgMedicoes)
        Dim daOrdem As String = Nothing
        Responder(New Action(Of Form)(Sub(t) daOrdem = CType(t, frmSS_Nova).OS_CODIGO))
        f.btn_SS.PerformClick()
        Assert.Equal({"frmSS_Nova"}, Telas)
        Assert.Equal("01004513", daOrdem)
        f.Close()
    End Sub

    ''' <summary>The points the grid lists, sorted, as its query has no ORDER BY.</summary>
    Private Function Pontos(ByVal f As frmOS_MD) As List(Of String)
        ' Keeps the text before " (" in each row, the point name; the name is followed by the
        ' quantity and instrument in parentheses.
        Pontos = Linhas(f.dgMedicoes).ConvertAll(Function(l) l.Substring(0, l.IndexOf(" (")))
        Pontos.Sort()
    End Function
End Class
