''' <summary>
''' Checks that frmOS_NS shows the order code formatted as 01:00453-8, the status text and the
''' safety rules joined by CRLF. A status code with no text leaves all three fields blank.
''' </summary>
Public Class OS_NormasTests
    <Fact>
    Public Sub Mostra_as_normas_de_seguranca_da_ordem()
        NovoBanco()
        OS_CODIGO = "01004538"
        Dim f As New frmOS_NS
        f.Show()
        Assert.Equal("01:00453-8", f.vOS_CODIGO.Text)
        Assert.Equal("PARC. EXECUTADA", f.vOS_STATUS.Text)
        Assert.Equal("Usar óculos de segurança e luvas nitrílicas." & vbCrLf & "Não lubrificar com o compressor em carga.", f.vOS_NORMAS.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Ordem_com_situacao_desconhecida_deixa_os_campos_em_branco()
        NovoBanco()
        ' Status 9 has no description, so even the code field stays empty.
        Gravar("UPDATE SMIOS SET OS_STATUS='9' WHERE OS_CODIGO='01004538'")
        OS_CODIGO = "01004538"
        Dim f As New frmOS_NS
        f.Show()
        Assert.Equal({"", "", ""}, {f.vOS_CODIGO.Text, f.vOS_STATUS.Text, f.vOS_NORMAS.Text})
        f.Close()
    End Sub
End Class
