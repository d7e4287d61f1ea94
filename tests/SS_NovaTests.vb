''' <summary>
''' Tests for the new service request form: each test resets the database with NovoBanco, opens
''' frmSS_Nova, fills its fields, calls Responder, then clicks Save. Results are checked through the
''' recorded Mensagens and through SQL reads of SMISS. The tests expect a fresh database to hold
''' three SMISS rows, so the next code is SS_3.
''' </summary>
Public Class SS_NovaTests
    <Fact>
    Public Sub Grava_a_nova_SS_com_o_proximo_codigo_status_1_e_o_usuario()
        NovoBanco()
        Dim f As New frmSS_Nova
        f.Show()
        ' These item counts depend on the seeded lookup tables, so changing the seed data breaks
        ' this assertion.
        Assert.Equal({6, 5, 5, 5, 4, 4, 4, 3}, {f.vLOC_CODIGO.Items.Count, f.vCI_CODIGO.Items.Count, f.vEF_CODIGO.Items.Count, f.vTS_CODIGO.Items.Count,
                                                f.vMM_CODIGO.Items.Count, f.vCC_CODIGO.Items.Count, f.vEO_CODIGO.Items.Count, f.vSS_CONFIAB.Items.Count})
        f.vLOC_CODIGO.SelectedValue = "01.UTL.005"
        f.vCI_CODIGO.SelectedValue = "002"
        f.vEF_CODIGO.SelectedValue = "0003"
        f.vTS_CODIGO.SelectedValue = "L"
        f.vMM_CODIGO.SelectedValue = "L"
        f.vCC_CODIGO.SelectedValue = "10100"
        f.vEO_CODIGO.SelectedValue = "0101010"
        f.vSS_CONFIAB.SelectedValue = "01"
        f.vSS_TEXTO.Text = "Mancal 2 aquecendo"
        f.vSS_COMENT.Text = "Falta graxa"
        f.vSS_PRAZO.Value = Now.AddDays(3)
        Responder()
        f.btn_SALVAR.PerformClick()
        Assert.Equal({"SS inserida com sucesso sob código provisório SS_3"}, Mensagens)
        ' An empty SRC_CODIGO is expected when no OS_CODIGO is given, and ADIC_OPER is expected to
        ' hold the user 'JOS'.
        Assert.Equal(1, Valor("SELECT COUNT(*) FROM SMISS WHERE SS_CODIGO='SS_3' AND LOC_CODIGO='01.UTL.005' AND CI_CODIGO='002' AND EF_CODIGO='0003' AND TS_CODIGO='L' AND MM_CODIGO='L' AND CC_CODIGO='10100' AND EO_CODIGO='0101010' AND SS_CONFIAB='01' AND SS_TEXTO='Mancal 2 aquecendo' AND SS_COMENT='Falta graxa' AND SS_STATUS='1' AND SRC_CODIGO='' AND ADIC_OPER='JOS'"))
        ' Only the date parts are compared, because the saved deadline and this Now are taken at
        ' slightly different instants.
        Assert.Equal(Now.AddDays(3).Date, CDate(Valor("SELECT SS_PRAZO FROM SMISS WHERE SS_CODIGO='SS_3'")).Date)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub Prazo_ate_agora_avisa_e_nao_grava()
        NovoBanco()
        Dim f As New frmSS_Nova
        f.Show()
        ' One minute in the past makes the deadline fall before now. The warning ends with vbCrLf,
        ' and the form stays open, so the test closes it itself.
        f.vSS_PRAZO.Value = Now.AddMinutes(-1)
        Responder()
        f.btn_SALVAR.PerformClick()
        Assert.Equal({"- PRAZO DEVE SER MAIOR QUE HOJE" & vbCrLf}, Mensagens)
        Assert.Equal(3, Valor("SELECT COUNT(*) FROM SMISS"))
        Assert.False(f.IsDisposed)
        f.Close()
    End Sub

    <Fact>
    Public Sub Codigo_segue_o_maior_numero_e_nao_a_ordem_do_texto()
        NovoBanco()
        ' SS_9 sorts above SS_10 as text, so the expected SS_11 shows that the code follows the
        ' numeric maximum.
        Gravar("INSERT INTO SMISS (SS_CODIGO,SS_STATUS) VALUES ('SS_9','1')")
        Gravar("INSERT INTO SMISS (SS_CODIGO,SS_STATUS) VALUES ('SS_10','1')")
        Dim f As New frmSS_Nova
        f.Show()
        f.vSS_PRAZO.Value = Now.AddDays(1)
        Responder()
        f.btn_SALVAR.PerformClick()
        Assert.Equal({"SS inserida com sucesso sob código provisório SS_11"}, Mensagens)
    End Sub

    <Fact>
    Public Sub Aberta_das_medicoes_traz_os_dados_da_ordem_e_grava_o_equipamento()
        NovoBanco()
        ' OS_CODIGO is set before Show so that loading fills the combos from that order.
        Dim f As New frmSS_Nova With {.OS_CODIGO = "01004513"}
        f.Show()
        Assert.Equal({"01.BOM.001", "001", "0002", "M", "M", "10200", "0101010"},
                     {f.vLOC_CODIGO.SelectedValue, f.vCI_CODIGO.SelectedValue, f.vEF_CODIGO.SelectedValue, f.vTS_CODIGO.SelectedValue,
                      f.vMM_CODIGO.SelectedValue, f.vCC_CODIGO.SelectedValue, f.vEO_CODIGO.SelectedValue})
        f.vSS_PRAZO.Value = Now.AddDays(1)
        Responder()
        f.btn_SALVAR.PerformClick()
        ' Here SRC_CODIGO is expected to be BB-101, not the empty value seen without an order.
        Assert.Equal("BB-101", Valor("SELECT SRC_CODIGO FROM SMISS WHERE SS_CODIGO='SS_3'"))
    End Sub
End Class
