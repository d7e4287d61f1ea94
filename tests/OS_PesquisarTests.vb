''' <summary>
''' Drives the search dialog from the order list. Pesquisa builds the action that fills code, title
''' and equipment and presses Pesquisar, and the list then holds only matching orders. Filters add
''' up, a fragment of the code is enough, and an apostrophe is searched as typed without any
''' message. Leaving with Sair keeps the filtered list, but the filter is dropped at the next
''' reload.
''' </summary>
Public Class OS_PesquisarTests
    ''' <summary>The answer for frmOS_Pesquisar: fills the three fields and taps Pesquisar.</summary>
    Private Function Pesquisa(ByVal codigo As String, ByVal titulo As String, ByVal equipamento As String) As Action(Of Form)
        Return Sub(t)
                   Dim p As frmOS_Pesquisar = t
                   p.vOS_CODIGO.Text = codigo
                   p.vOS_TITULO.Text = titulo
                   p.vSRC_CODIGO.Text = equipamento
                   p.btnPesquisar.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub Pesquisar_pelo_codigo_deixa_so_a_ordem_na_lista()
        NovoBanco()
        Dim f As New frmOS_List
        f.Show()
        ' The fragment 4521 finds only 01004521.
        Responder(Pesquisa("4521", "", ""))
        f.btn_PESQUISAR.PerformClick()
        Assert.Equal({"frmOS_Pesquisar"}, Telas)
        Assert.Equal({"01004521|INSPEÇÃO PAINEL ELÉTRICO CCM-02|EMITIDA|4|2|2|2|1"}, Linhas(f.dgLista_OS))
        f.Close()
    End Sub

    <Fact>
    Public Sub Os_filtros_se_somam_e_o_apostrofo_fica_no_texto()
        NovoBanco()
        Dim f As New frmOS_List
        f.Show()
        Responder(Pesquisa("", "bomba", ""))
        f.btn_PESQUISAR.PerformClick()
        Assert.Equal(2, Linhas(f.dgLista_OS).Count)
        ' Adding the equipment narrows the two bomba orders to 01004554.
        Responder(Pesquisa("", "bomba", "BB-102"))
        f.btn_PESQUISAR.PerformClick()
        Assert.Equal({"01004554"}, Linhas(f.dgLista_OS).ConvertAll(Function(l) l.Split("|"c)(0)))
        ' An apostrophe must neither raise a message nor match anything.
        Responder(Pesquisa("", "D'ÁGUA", ""))
        f.btn_PESQUISAR.PerformClick()
        Assert.Empty(Mensagens)
        Assert.Empty(Linhas(f.dgLista_OS))
        f.Close()
    End Sub

    <Fact>
    Public Sub Sair_da_pesquisa_nao_refaz_a_lista_mas_tira_o_filtro()
        NovoBanco()
        Dim f As New frmOS_List
        f.Show()
        Responder(Pesquisa("4521", "", ""))
        f.btn_PESQUISAR.PerformClick()
        ' Sair leaves the single-row list as it was; the reload after the data screen closes shows
        ' all six orders.
        Responder(New Action(Of Form)(Sub(t) CType(t, frmOS_Pesquisar).Sair.PerformClick()))
        f.btn_PESQUISAR.PerformClick()
        Assert.Single(Linhas(f.dgLista_OS))
        f.dgLista_OS.CurrentCell = New DataGridCell(0, 0)
        Clicar(f.dgLista_OS)
        Responder()
        ClicarDuasVezes(f.dgLista_OS)
        Assert.Equal(6, Linhas(f.dgLista_OS).Count)
        f.Close()
    End Sub
End Class
