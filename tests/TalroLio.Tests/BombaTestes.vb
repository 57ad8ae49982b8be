''' <summary>Fuel-pump readings and price setting through a MEDLIQ concentrator on the device stand-in.</summary>
Public Class BombaTestes
    Implements IClassFixture(Of Ambiente)

    <Fact>
    Public Sub Leituras_E_Preco_Do_Bico()
        Dim b As New Global.TalroLio.Alsalia_BOMBA With {.Modelo = "MEDLIQ", .DecQDE = 3}
        Ambiente.Chamadas()
        Assert.Equal(0, b.Conecta("TCP", "127.0.0.1", "1771"))
        b.LerVenda()
        Assert.Equal("STs" & New String("0"c, 24), b.Texto)
        Assert.Equal(New String("0"c, 22), b.LerEncerrante("01"))
        Assert.Equal(0, b.Litro)
        b.SetPreco("01", "5,899")
        Assert.Equal(0, b.Retorno)
        Assert.Equal(0, b.Desconecta())
        Assert.Equal({"InicializaComunicacao", "LeAbastecidaTxt", "LeStatusTxt", "Medliq_EncerranteLT", "Medliq_AlteraVL", "Finalizar"}, Ambiente.Chamadas())
    End Sub
End Class
