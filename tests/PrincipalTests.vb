''' <summary>
''' Tests the main menu, frmPrincipal: each button opens its screen, Sair hides the menu, and a
''' successful import closes it. The second test shows that closed child screens are disposed.
''' Forcing garbage collection afterwards does not end the program, since the menu still opens the
''' next screen.
''' </summary>
Public Class PrincipalTests
    <Fact>
    Public Sub O_menu_abre_cada_tela_e_Sair_fecha()
        NovoBanco()
        Dim f As New frmPrincipal
        f.Show()
        ' Telas lists screens in opening order, matching this button order.
        For Each item In {f.btn_OS, f.btn_FI, f.btn_SS, f.btn_IMPORTAR, f.btn_EXPORTAR, f.MenuItem1}
            item.PerformClick()
        Next
        Assert.Equal({"frmOS_List", "frmFI_List", "frmSS_List", "frmImpor", "frmExportar", "frmAbout"}, Telas)
        Assert.True(f.Visible)
        f.btn_SAIR.PerformClick()
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub Telas_fechadas_sao_liberadas_e_o_coletor_nao_encerra_o_programa()
        NovoBanco()
        Dim f As New frmPrincipal
        f.Show()
        Dim lista As Form = Nothing
        Responder(New Action(Of Form)(Sub(t)
                                          lista = t
                                          Clicar(CType(t, frmOS_List).dgLista_OS)
                                          ClicarDuasVezes(CType(t, frmOS_List).dgLista_OS)
                                      End Sub))
        f.btn_OS.PerformClick()
        Assert.Equal({"frmOS_List", "frmOS_Dados"}, Telas)
        Assert.True(lista.IsDisposed)
        ' Collecting after the list form is disposed must leave the menu working.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        f.btn_FI.PerformClick()
        Assert.Equal({"frmFI_List"}, Telas.Skip(2))
        f.Close()
    End Sub

    <Fact>
    Public Sub O_menu_fecha_depois_de_uma_importacao_bem_sucedida()
        NovoBanco()
        Dim f As New frmPrincipal
        f.Show()
        ' Setting Importado on the import screen is what makes the menu close after it returns.
        Responder(New Action(Of Form)(Sub(t) CType(t, frmImpor).Importado = True))
        f.btn_IMPORTAR.PerformClick()
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub Sobre_mostra_o_nome_e_a_versao_e_fecha()
        Dim f As New frmAbout
        f.Show()
        ' The about box takes its name from the main form's title and its version from the
        ' assembly.
        Assert.Equal(New frmPrincipal().Text, f.lblNome.Text)
        Assert.Equal("Versão " & GetType(frmAbout).Assembly.GetName().Version.ToString, f.lblVersao.Text)
        f.btnOK.PerformClick()
        Assert.False(f.Visible)
    End Sub
End Class
