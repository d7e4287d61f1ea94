''' <summary>
''' Covers frmFI_Providencias for the point chosen by the globals FI_CODIGO, LOC_CODIGO, VI_CODIGO
''' and ID. It loads the stored action into combo boxes, checks that a cause comes with an answer on
''' whether the action was done, saves to SMIRI1P and disposes itself on success.
''' </summary>
Public Class FI_ProvidenciasTests
    <Fact>
    Public Sub Mostra_e_grava_a_providencia_do_ponto()
        NovoBanco()
        Gravar("UPDATE SMIRI1P SET TS_CODIGO='I',CI_CODIGO='004' WHERE ID=12")
        FI_CODIGO = "0125001269" : LOC_CODIGO = "01.CAL.002" : VI_CODIGO = "001" : ID = "12"
        Dim f As New frmFI_Providencias
        f.Show()
        Assert.Equal({"01:25/00126-9", "CALDEIRARIA - CALDEIRA 1", "TEMPERATURA"}, {f.vFI_CODIGO.Text, f.vLOC_CODIGO.Text, f.vVI_CODIGO.Text})
        ' The combos start from the stored values; the effect and reliability values come from the
        ' sample row.
        Assert.Equal({"I", "004", "0003", "02", "NÃO"}, {f.vTS_CODIGO.SelectedValue, f.vCI_CODIGO.SelectedValue, f.vEF_CODIGO.SelectedValue, f.vSS_CONFIAB.SelectedValue, f.vPROV_REAL.Text})
        f.vTS_CODIGO.SelectedValue = "E"
        f.vCI_CODIGO.SelectedValue = "003"
        f.vEF_CODIGO.SelectedValue = "0004"
        f.vSS_CONFIAB.SelectedValue = "01"
        ' Index 1 of vPROV_REAL is saved as S.
        f.vPROV_REAL.SelectedIndex = 1
        Responder()
        f.btnOK.PerformClick()
        Assert.Equal({"Providência informada com sucesso"}, Mensagens)
        Assert.Equal(1, Valor("SELECT COUNT(*) FROM SMIRI1P WHERE ID=12 AND TS_CODIGO='E' AND CI_CODIGO='003' AND EF_CODIGO='0004' AND SS_CONFIAB='01' AND PROV_REAL='S'"))
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub Com_causa_exige_informar_se_foi_realizada_e_sem_causa_grava_N()
        NovoBanco()
        FI_CODIGO = "0125001234" : LOC_CODIGO = "01.BOM.001" : VI_CODIGO = "002" : ID = "2"
        Dim f As New frmFI_Providencias
        f.Show()
        f.vCI_CODIGO.SelectedValue = "001"
        ' With a cause chosen, index 0 of vPROV_REAL counts as no answer. The save is refused,
        ' PROV_REAL stays NULL and the form stays open.
        f.vPROV_REAL.SelectedIndex = 0
        Responder()
        f.btnOK.PerformClick()
        Assert.Equal({"Especifique se a providência já foi realizada"}, Mensagens)
        Assert.Equal(DBNull.Value, Valor("SELECT PROV_REAL FROM SMIRI1P WHERE ID=2"))
        Assert.False(f.IsDisposed)
        ' The last cause item means no cause. It saves CI_CODIGO as an empty string and PROV_REAL
        ' as N without asking.
        f.vCI_CODIGO.SelectedIndex = f.vCI_CODIGO.Items.Count - 1
        Responder()
        f.btnOK.PerformClick()
        Assert.Equal({"Providência informada com sucesso"}, Mensagens)
        Assert.Equal(1, Valor("SELECT COUNT(*) FROM SMIRI1P WHERE ID=2 AND CI_CODIGO='' AND PROV_REAL='N'"))
    End Sub
End Class
