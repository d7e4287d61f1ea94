''' <summary>
''' Shows that frmOS_MP puts the global OS_CODIGO and OS_STATUS in its header and lists each heavy
''' machine of order 01004546 with quantity, date and two further fields.
''' </summary>
Public Class OS_MaquinasTests
    <Fact>
    Public Sub Lista_as_maquinas_pesadas_da_ordem()
        NovoBanco()
        OS_CODIGO = "01004546"
        OS_STATUS = "EXECUTADA"
        Dim f As New frmOS_MP
        f.Show()
        Assert.Equal({"01004546", "EXECUTADA"}, {f.vOS_CODIGO.Text, f.vOS_STATUS.Text})
        Assert.Equal({"GUINDASTE 30 T|1|10/12/2026 00:00:00|0900|0300", "PLATAFORMA ELEVATÓRIA|1|10/12/2026 00:00:00|0900|0600"}, Linhas(f.dgMaquinas))
        f.Close()
    End Sub
End Class
