''' <summary>
''' Covers start-up and login. Main picks the default database in AppPath and refuses this device,
''' while frmLogin checks the user, the employee and the link between them, sets ReUSUARIO and
''' ReFUNCIONARIO, and opens frmPrincipal.
''' </summary>
Public Class InicioTests
    <Fact>
    Public Sub O_inicio_recusa_este_dispositivo_que_nao_esta_na_lista()
        Responder()
        Module1.Main()
        Assert.Equal(cls.AppPath & "\WELVINIX.sdf", cls.vBanco)
        Assert.Equal({"Dispositivo não autorizado"}, Mensagens)
        ' The refusal opens no screen.
        Assert.Empty(Telas)
    End Sub

    <Fact>
    Public Sub Entrar_abre_o_menu_para_usuario_e_funcionario_ligados()
        NovoBanco()
        ' The globals set by NovoBanco are cleared so the login is seen to set them.
        ReUSUARIO = Nothing
        Dim f As New frmLogin
        f.Show()
        f.txtUSUARIO.Text = "ANA"
        f.txtFUNCIONARIO.Text = "1002"
        f.btnENTRAR.PerformClick()
        Assert.Equal({"frmPrincipal"}, Telas)
        Assert.Equal("ANA", ReUSUARIO)
        Assert.Equal("1002", ReFUNCIONARIO)
        f.Close()
    End Sub

    <Fact>
    Public Sub Entrar_recusa_usuario_funcionario_e_par_nao_ligado_cada_um_com_sua_mensagem()
        NovoBanco()
        Dim f As New frmLogin
        f.Show()
        ' Each pair fails a different check: unknown user, unknown employee, and a known employee
        ' not linked to the user. Each gets its own message.
        For Each caso In {({"XYZ", "1001", "Usuário não encontrado"}), ({"JOS", "9999", "Funcionário não encontrado"}), ({"JOS", "1003", "Funcionário não indicado no usuário"})}
            f.txtUSUARIO.Text = caso(0)
            f.txtFUNCIONARIO.Text = caso(1)
            Responder()
            f.btnENTRAR.PerformClick()
            Assert.Equal({caso(2)}, Mensagens)
            Assert.Empty(Telas)
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub Sem_banco_Entrar_abre_o_menu_para_a_primeira_importacao()
        cls.Desconecta_Banco()
        ' With no database file, an empty login goes straight to the menu without any message,
        ' leaving the first import to the user.
        cls.vBanco = Path.Combine(Path.GetTempPath(), "WELVINIX_" & Guid.NewGuid().ToString("N") & ".sdf")
        Dim f As New frmLogin
        f.Show()
        Responder()
        f.btnENTRAR.PerformClick()
        Assert.Equal({"frmPrincipal"}, Telas)
        Assert.Empty(Mensagens)
        f.Close()
    End Sub
End Class
