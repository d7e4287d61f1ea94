''' <summary>
''' Covers frmFI_Valores, which steps through the points of the sheet in FI_CODIGO starting at
''' CurrentRow. OK saves the value and situation of the current point, then moves to the next point
''' and sets the global ID to it. Situations A and C also show a reminder and open
''' frmFI_Providencias for that point, and a failed save leaves the form on the same point.
''' </summary>
Public Class FI_ValoresTests
    <Fact>
    Public Sub Ok_grava_valor_e_situacao_do_ponto_e_passa_ao_seguinte()
        NovoBanco()
        FI_CODIGO = "0125001234"
        Dim f As New frmFI_Valores
        f.Show()
        ' The value 58 is shown with a comma and three decimals, as 58,000.
        Assert.Equal({"01:25/00123-4", "CASA DE BOMBAS - ÁGUA BRUTA", "TEMPERATURA", "TERMÔMETRO INFRAVERMELHO", "58,000", "N"},
                     {f.vFI_CODIGO.Text, f.vLOC_CODIGO.Text, f.vVI_CODIGO.Text, f.vMI_CODIGO.Text, f.vVI_VALOR.Text, f.vVI_SITUAC.SelectedValue})
        Assert.False(f.btnAnterior.Enabled)
        f.btnProximo.PerformClick()
        Assert.Equal("VIBRAÇÃO", f.vVI_CODIGO.Text)
        f.btnAnterior.PerformClick()
        ' The comma is read as the decimal separator, so 61,5 is stored as 61.5.
        f.vVI_VALOR.Text = "61,5"
        f.vVI_SITUAC.SelectedValue = "N"
        Responder()
        f.btnOK.PerformClick()
        Assert.Equal({"Inspeção informada com sucesso"}, Mensagens)
        ' Situation N opens no action screen.
        Assert.Empty(Telas)
        Assert.Equal(61.5D, CDec(Valor("SELECT VI_VALOR FROM SMIRI1P WHERE ID=1")))
        Assert.Equal("N", Valor("SELECT VI_SITUAC FROM SMIRI1P WHERE ID=1"))
        ' After saving point ID 1, the form moves on to VIBRAÇÃO and sets ID to 2.
        Assert.Equal({"VIBRAÇÃO", "2"}, {f.vVI_CODIGO.Text, ID})
        f.Close()
    End Sub

    <Fact>
    Public Sub Situacao_A_ou_C_pede_providencia_do_ponto_e_valor_em_branco_grava_nulo()
        NovoBanco()
        FI_CODIGO = "0125001234" : LOC_CODIGO = "01.BOM.001"
        ' CurrentRow 1 starts at the second point, ID 2.
        Dim f As New frmFI_Valores With {.CurrentRow = 1}
        f.Show()
        f.vVI_VALOR.Text = ""
        f.vVI_SITUAC.SelectedValue = "A"
        Dim pontos As New List(Of String)
        Dim anotar = New Action(Of Form)(Sub(x) pontos.Add(ID & "|" & CType(x, frmFI_Providencias).vLOC_CODIGO.Text))
        ' The answers go in call order: OK to the success box, OK to the reminder, then the action
        ' for the action screen.
        Responder(DialogResult.OK, DialogResult.OK, anotar)
        f.btnOK.PerformClick()
        Assert.Equal({"Inspeção informada com sucesso", "Informe uma providencia se for o caso"}, Mensagens)
        Assert.Equal({"frmFI_Providencias"}, Telas)
        ' A blank value is stored as NULL, not as zero.
        Assert.Equal(DBNull.Value, Valor("SELECT VI_VALOR FROM SMIRI1P WHERE ID=2"))
        Assert.Equal("A", Valor("SELECT VI_SITUAC FROM SMIRI1P WHERE ID=2"))
        ' After OK the form has moved on to ID 3, so Next reaches ID 4.
        Assert.Equal("NÍVEL DE ÓLEO", f.vVI_CODIGO.Text)
        f.btnProximo.PerformClick()
        f.vVI_SITUAC.SelectedValue = "C"
        Responder(DialogResult.OK, DialogResult.OK, anotar)
        f.btnOK.PerformClick()
        Assert.Equal({"frmFI_Providencias"}, Telas)
        ' Each action screen shows the location of its own point. ID 4 belongs to 01.BOM.002 even
        ' though LOC_CODIGO was set to 01.BOM.001.
        Assert.Equal({"2|CASA DE BOMBAS - ÁGUA BRUTA", "4|CASA DE BOMBAS - ÁGUA TRATADA"}, pontos)
        f.Close()
    End Sub

    <Fact>
    Public Sub Gravacao_recusada_avisa_so_o_erro_e_fica_no_ponto()
        NovoBanco()
        Gravar("CREATE TRIGGER RECUSA BEFORE UPDATE ON SMIRI1P BEGIN SELECT RAISE(ABORT, 'valor recusado'); END")
        FI_CODIGO = "0125001234"
        Dim f As New frmFI_Valores
        f.Show()
        f.vVI_VALOR.Text = "61"
        Responder()
        f.btnOK.PerformClick()
        ' A refused write shows only the error text, with no success box after it.
        Assert.Single(Mensagens)
        Assert.Contains("valor recusado", Mensagens(0))
        ' The form stays on the same point and keeps the typed value.
        Assert.Equal({"TEMPERATURA", "61"}, {f.vVI_CODIGO.Text, f.vVI_VALOR.Text})
        f.Close()
    End Sub

    <Fact>
    Public Sub Ok_no_ultimo_ponto_fecha_a_tela()
        NovoBanco()
        FI_CODIGO = "0125001234"
        ' CurrentRow 4 is the fifth and last point, ID 5, so Next is disabled.
        Dim f As New frmFI_Valores With {.CurrentRow = 4}
        f.Show()
        Assert.Equal("RUÍDO", f.vVI_CODIGO.Text)
        Assert.False(f.btnProximo.Enabled)
        f.vVI_VALOR.Text = "72"
        f.vVI_SITUAC.SelectedValue = "N"
        Responder()
        f.btnOK.PerformClick()
        Assert.Equal(72D, CDec(Valor("SELECT VI_VALOR FROM SMIRI1P WHERE ID=5")))
        ' OK on the last point saves it and then hides the form.
        Assert.False(f.Visible)
        f.Close()
    End Sub
End Class
