''' <summary>
''' Checks the export screen on a fresh sample database. Each test records rows through cls or
''' direct SQL, picks a dialect in cboBanco, clicks export and then inspects the lines written to
''' SOLLAVIK_EXPORT.TXT in AppPath.
''' </summary>
Public Class ExportacaoTests
    Private Function Exportar(ByVal banco As String) As String()
        Dim f As New frmExportar
        f.Show()
        f.cboBanco.Text = banco
        Responder()
        f.btnEXPORTAR.PerformClick()
        ' Responder just before the click clears the message list, so this demands that the
        ' success box is the only one the export raised.
        Assert.Equal({"Dados exportados com sucesso"}, Mensagens)
        f.Close()
        Return File.ReadAllLines(cls.AppPath & "\SOLLAVIK_EXPORT.TXT")
    End Function

    <Fact>
    Public Sub Exportar_escreve_cada_tabela_e_os_registros_feitos_no_dialeto_do_ORACLE()
        NovoBanco()
        cls.Insere_Apontamentos("01004513", "2026-12-14", "1001", "01", 8.3, 12.15)
        cls.Informar_Real("01004521", "EMITIDA", "C", "001", "0001", "JOSE", "OK", False)
        ' The doubled apostrophes store texts that hold single quotes, which the export has to
        ' escape again.
        Gravar("UPDATE SMISS SET SS_TEXTO='Vazamento d''água no selo',SS_COMENT='Infiltração d''água no painel' WHERE SS_CODIGO='SS_1'")
        Gravar("UPDATE SMISS SET SS_PRAZO=NULL WHERE SS_CODIGO='SS_2'")
        Gravar("UPDATE SMIFI SET FI_OBS=NULL")
        Dim linhas = Exportar("ORACLE")
        Assert.Equal(8, linhas.Count(Function(l) l.StartsWith("CREATE TABLE SOLLAVIK_MOB_")))
        ' The date 2026-12-14 goes out as TO_DATE with a two-digit year ('14/12/26'), and 8.3 is
        ' written with two decimals as 8.30.
        Assert.Contains("INSERT INTO SOLLAVIK_MOB_OSAP (OS_CODIGO,OS_DATA,FN_CODIGO,TA_CODIGO,OS_AP_INI,OS_AP_FIM) VALUES ('01004513',TO_DATE('14/12/26 00:00:00','DD/MM/YY HH24:MI:SS'),'1001','01',8.30,12.15)", linhas)
        ' JOS in the row is the ReUSUARIO that NovoBanco sets.
        Assert.Single(linhas, Function(l) l.StartsWith("INSERT INTO SOLLAVIK_MOB_OSP ") AndAlso l.Contains("VALUES ('01004521','5','C','001','0001','','JOSE','OK','','JOS',TO_DATE("))
        ' There must be exactly one INSERT per row of SMIOSMD.
        Assert.Equal(CInt(Valor("SELECT COUNT(*) FROM SMIOSMD")), linhas.Count(Function(l) l.StartsWith("INSERT INTO SOLLAVIK_MOB_OSMDP ")))
        Dim ss = linhas.Single(Function(l) l.Contains("VALUES ('SS_1',"))
        Assert.Contains("'Vazamento d''água no selo'", ss)
        Assert.Contains("'Infiltração d''água no painel'", ss)
        ' An even number of quotes in the SS_1 line shows that each quote inside the texts was
        ' doubled, so the statement stays well formed.
        Assert.Equal(0, ss.Count(Function(c) c = "'"c) Mod 2)
        ' The SS_PRAZO nulled above is written as a bare NULL, not as an empty quoted value.
        Assert.Contains("'03',NULL,''", linhas.Single(Function(l) l.Contains("VALUES ('SS_2',")))
    End Sub

    <Fact>
    Public Sub No_SQL_SERVER_as_datas_vao_em_CAST_e_valores_vazios_em_NULL()
        NovoBanco()
        cls.Insere_Apontamentos("01004513", "2026-12-14", "1001", "01", 8.3, 12.15)
        Dim linhas = Exportar("SQL SERVER")
        Assert.Contains("CREATE TABLE SOLLAVIK_MOB_OSAP (OS_CODIGO CHAR(8),OS_DATA DATETIME,FN_CODIGO CHAR(10),TA_CODIGO CHAR(2),OS_AP_INI NUMERIC(5,2),OS_AP_FIM NUMERIC(5,2))", linhas)
        Assert.Contains("INSERT INTO SOLLAVIK_MOB_OSAP (OS_CODIGO,OS_DATA,FN_CODIGO,TA_CODIGO,OS_AP_INI,OS_AP_FIM) VALUES ('01004513',CAST('14/12/2026 00:00:00' AS DATETIME),'1001','01',8.30,12.15)", linhas)
        ' The Oracle date form must not leak into this dialect, and no value may be left blank
        ' between two commas.
        Assert.DoesNotContain(linhas, Function(l) l.Contains("TO_DATE(") OrElse l.Contains(",,"))
    End Sub
End Class
