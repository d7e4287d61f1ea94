Public Class OS_ListaTests
    <Fact>
    Public Sub Lista_as_ordens_com_as_pendencias_e_abre_os_dados_no_duplo_clique()
        NovoBanco()
        Dim f As New frmOS_List
        f.Show()
        Assert.Contains("01004513|TROCA DE ROLAMENTOS BOMBA BB-101|EMITIDA|5|3|3|3|1", Linhas(f.dgLista_OS))
        f.dgLista_OS.CurrentCell = New DataGridCell(1, 0)
        Clicar(f.dgLista_OS)
        Assert.Equal("01004521", OS_CODIGO)
        ClicarDuasVezes(f.dgLista_OS)
        Assert.Equal({"frmOS_Dados"}, Telas)
        f.Close()
    End Sub
End Class
