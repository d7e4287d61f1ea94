''' <summary>
''' Covers frmImpor, which runs the statements of an import file line by line against cls's
''' database. It asks before overwriting existing data, reports success or a failure logged to
''' IMPORT_LOG.TXT in AppPath, and warns when the file is missing; Importado tells whether it
''' finished.
''' </summary>
Public Class ImportacaoTests
    <Fact>
    Public Sub Importar_Dados_cria_o_banco_e_carrega_o_arquivo_padrao()
        cls.Desconecta_Banco()
        ' A new path that does not exist yet, so the import has to create the database.
        cls.vBanco = Path.Combine(Path.GetTempPath(), "WELVINIX_" & Guid.NewGuid().ToString("N") & ".sdf")
        Dim f As New frmImpor
        f.Show()
        Responder()
        ' The browse button opens one modal screen, which the timer closes. The text box then
        ' holds the default file in AppPath.
        Clicar(f.btnProcurar)
        Assert.Equal(1, Telas.Count)
        Assert.Equal(cls.AppPath & "\SOLLAVIK_IMPORT.DAT", f.txtArquivo.Text)
        f.btn_IMPORTAR.PerformClick()
        Assert.Equal({"Dados importados com sucesso"}, Mensagens)
        Assert.True(f.Importado)
        Assert.Equal(6, cls.Contar("OS_CODIGO", "SMIOS"))
        Assert.Equal("INSPEÇÃO PAINEL ELÉTRICO CCM-02", Valor("SELECT OS_TITULO FROM SMIOS WHERE OS_CODIGO='01004521'"))
        ' A clean import leaves no log file.
        Assert.False(File.Exists(cls.AppPath & "\IMPORT_LOG.TXT"))
    End Sub

    <Fact>
    Public Sub Com_dados_existentes_pergunta_antes_e_Nao_deixa_tudo_como_esta()
        NovoBanco()
        ' The question below still appears with SMIOS emptied, so it does not depend on that table
        ' alone.
        Gravar("DELETE FROM SMIOS")
        Dim f As New frmImpor
        f.Show()
        Responder(DialogResult.No)
        f.btn_IMPORTAR.PerformClick()
        Assert.Equal({"Esse processo irá apagar os dados já existentes. Deseja prosseguir?"}, Mensagens)
        Assert.False(f.Importado)
        Assert.True(f.Visible)
        ' No leaves the table as it was and the form open.
        Assert.Equal(0, cls.Contar("OS_CODIGO", "SMIOS"))
        Responder(DialogResult.Yes)
        f.btn_IMPORTAR.PerformClick()
        Assert.True(f.Importado)
        Assert.Equal(6, cls.Contar("OS_CODIGO", "SMIOS"))
    End Sub

    <Fact>
    Public Sub Uma_instrucao_com_erro_vai_para_o_log_e_um_arquivo_ausente_e_avisado()
        NovoBanco()
        Dim arquivo As String = Path.GetTempFileName()
        ' The file mixes a DROP of a missing table, an INSERT into it, a blank line and a valid
        ' UPDATE.
        File.WriteAllLines(arquivo, {"DROP TABLE NAO_EXISTE", "INSERT INTO NAO_EXISTE (A) VALUES (1)", "", "UPDATE SMIOS SET OS_TITULO='X'"})
        Dim f As New frmImpor
        f.Show()
        f.txtArquivo.Text = arquivo
        f.btn_IMPORTAR.PerformClick()
        Dim log As String = cls.AppPath & "\IMPORT_LOG.TXT"
        ' The first box is the overwrite question, answered Yes by default, so the error notice is
        ' the second message.
        Assert.Equal("Houve erro na importação dos dados, verifique o arquivo " & log, Mensagens(1))
        Assert.False(f.Importado)
        Dim texto As String = File.ReadAllText(log)
        File.Delete(log)
        Assert.Contains("INSERT INTO NAO_EXISTE (A) VALUES (1)", texto)
        ' The failed INSERT is logged but the failed DROP is not.
        Assert.DoesNotContain("DROP", texto)
        ' The UPDATE after the failures still ran, so the import goes on past a failing line.
        Assert.Equal("X", Valor("SELECT MAX(OS_TITULO) FROM SMIOS"))

        f = New frmImpor
        f.Show()
        f.txtArquivo.Text = arquivo & ".nao"
        Responder()
        f.btn_IMPORTAR.PerformClick()
        ' A missing file is reported on its own, with no overwrite question before it.
        Assert.Equal({"Arquivo de importação não foi encontrado"}, Mensagens)
        f.Close()
    End Sub
End Class
