''' <summary>
''' Checks that frmOS_RE shows the formatted code, status and the route steps joined by CRLF for
''' order 01004546, and leaves all three fields blank for a code with no order.
''' </summary>
Public Class OS_RoteiroTests
    <Fact>
    Public Sub Mostra_o_roteiro_da_ordem()
        NovoBanco()
        OS_CODIGO = "01004546"
        Dim f As New frmOS_RE
        f.Show()
        Assert.Equal("01:00454-6", f.vOS_CODIGO.Text)
        Assert.Equal("EXECUTADA", f.vOS_STATUS.Text)
        Assert.Equal("1. Despressurizar e drenar a linha de vapor." & vbCrLf & "2. Substituir a junta do flange de saída." & vbCrLf & "3. Fazer teste hidrostático a 15 bar.", f.vOS_ROTEIRO.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Ordem_que_nao_existe_deixa_os_campos_em_branco()
        NovoBanco()
        ' No order has this code in the fresh database.
        OS_CODIGO = "09999999"
        Dim f As New frmOS_RE
        f.Show()
        Assert.Equal({"", "", ""}, {f.vOS_CODIGO.Text, f.vOS_STATUS.Text, f.vOS_ROTEIRO.Text})
        f.Close()
    End Sub
End Class
