Public Class ImportacaoTests
    <Fact>
    Public Sub Importar_Dados_cria_o_banco_e_carrega_o_arquivo_padrao()
        cls.Desconecta_Banco()
        cls.vBanco = Path.Combine(Path.GetTempPath(), "WELVINIX_" & Guid.NewGuid().ToString("N") & ".sdf")
        Dim f As New frmImpor
        f.Show()
        Responder()
        f.btn_IMPORTAR.PerformClick()
        Assert.Equal({"Dados importados com sucesso"}, Mensagens)
        Assert.True(f.Importado)
        Assert.Equal(6, cls.Contar("OS_CODIGO", "SMIOS"))
        Assert.False(File.Exists(cls.AppPath & "\IMPORT_LOG.TXT"))
    End Sub
End Class
