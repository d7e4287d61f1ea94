''' <summary>
''' Covers frmFI_Realizar, which records the completion of the sheet in FI_CODIGO. It sets status C,
''' saves date, time, employee and notes, closes on success and shows the saved values when opened
''' again.
''' </summary>
Public Class FI_RealizarTests
    <Fact>
    Public Sub Grava_a_realizacao_com_status_C_e_a_mostra_ao_reabrir()
        NovoBanco()
        FI_CODIGO = "0125001242"
        Dim f As New frmFI_Realizar
        f.Show()
        ' The time starts at 0030, the planned time of this sheet.
        Assert.Equal({"01:25/00124-2", "0030"}, {f.vFI_CODIGO.Text, f.vFI_TEMPO_R.Text})
        f.vFI_DATA_R.Value = #12/14/2026#
        f.vFI_TEMPO_R.Text = "0040"
        f.vFN_CODIGO.SelectedValue = "1002"
        f.vFI_OBS.Text = "SEM ANOMALIAS"
        Responder()
        f.btnOK.PerformClick()
        Assert.Equal({"Realização Informada com sucesso"}, Mensagens)
        ' The employee chosen in vFN_CODIGO is stored in FM_NOME.
        Assert.Equal(1, Valor("SELECT COUNT(*) FROM SMIFI WHERE FI_CODIGO='0125001242' AND FI_STATUS='C' AND FI_TEMPO_R='0040' AND FM_NOME='1002' AND FI_OBS='SEM ANOMALIAS'"))
        Assert.True(f.IsDisposed)
        f = New frmFI_Realizar
        f.Show()
        Assert.Equal(#12/14/2026#, f.vFI_DATA_R.Value.Date)
        Assert.Equal({"0040", "1002", "SEM ANOMALIAS"}, {f.vFI_TEMPO_R.Text, f.vFN_CODIGO.SelectedValue, f.vFI_OBS.Text})
        f.Close()
    End Sub

    <Fact>
    Public Sub Duracao_vazia_ou_so_com_espacos_avisa_e_nao_grava()
        NovoBanco()
        FI_CODIGO = "0125001242"
        Dim f As New frmFI_Realizar
        f.Show()
        ' A time of only spaces counts as empty.
        f.vFI_TEMPO_R.Text = "  "
        Responder()
        f.btnOK.PerformClick()
        Assert.Equal({"- DURAÇÃO INVÁLIDA" & vbCrLf}, Mensagens)
        ' The status stays E: nothing was written, and the form remains open for a correction.
        Assert.Equal("E", Valor("SELECT FI_STATUS FROM SMIFI WHERE FI_CODIGO='0125001242'"))
        Assert.False(f.IsDisposed)
        f.Close()
    End Sub
End Class
