Public Class InicioTests
    <Fact>
    Public Sub Este_dispositivo_nao_esta_na_lista()
        Assert.StartsWith("N", cls.CheckDeviceID(cls.GetDeviceID()))
    End Sub
End Class
