''' <summary>The fiscal-printer jobs of Alsalia_ECF as a Bematech printer (the clock also as a DATAREGIS one), on the device stand-in.</summary>
Public Class ECFTestes
    Implements IClassFixture(Of Ambiente)

    Private ReadOnly ECF As New Global.TalroLio.Alsalia_ECF With {.Impressora = "BEMATECH"}

    ''' <summary>The calls made since the last look whose names hold one of the parts, in order.</summary>
    Private Shared Function Feitas(ParamArray partes() As String) As String()
        Return Ambiente.Chamadas().Where(Function(n) partes.Any(Function(p) n.EndsWith(p))).ToArray
    End Function

    <Fact>
    Public Sub Venda_Com_Abertura_Do_Dia()
        Ambiente.Chamadas()
        Ambiente.Mensagens.Clear()
        Assert.True(ECF.Abrir_Porta("COM1"))
        Assert.True(ECF.Abrir_Dia(50, "01", "DINHEIRO"))
        Assert.Equal(New String("0"c, 79), ECF.Consultar_Aliquota())
        Assert.True(ECF.Enviar_Fiscal("", "", ""))
        Assert.True(ECF.Enviar_Item("001", "PRODUTO", "UN", "FF", 2, "10,00", 0, "$"))
        Assert.True(ECF.Enviar_Total("A", "$", "0", "01", "DINHEIRO", "20,00"))
        Assert.True(ECF.Enviar_Pagamento("01", "DINHEIRO", "20,00"))
        Assert.True(ECF.Enviar_Fechamento("OBRIGADO", ""))
        Assert.Equal({"Bematech_FI_AbrePortaSerial", "Bematech_FI_AberturaDoDia", "Bematech_FI_AbreCupomMFD", "Bematech_FI_VendeItem", "Bematech_FI_IniciaFechamentoCupom", "Bematech_FI_EfetuaFormaPagamento", "Bematech_FI_TerminaFechamentoCupom"},
                     Feitas("AbrePortaSerial", "AberturaDoDia", "AbreCupomMFD", "VendeItem", "IniciaFechamentoCupom", "EfetuaFormaPagamento", "TerminaFechamentoCupom"))
        Assert.Equal("000000", ECF.COO)
        Assert.Empty(Ambiente.Mensagens)
    End Sub

    <Fact>
    Public Sub Cancelamento_De_Item_E_Cupom()
        Assert.True(ECF.Enviar_Fiscal("", "", ""))
        Assert.True(ECF.Enviar_Item("001", "PRODUTO", "UN", "FF", 1, "10,00", 0, "$"))
        Ambiente.Chamadas()
        Assert.True(ECF.Cancelar_Item("001"))
        Assert.True(ECF.Cancelar_Fiscal())
        Assert.Equal({"Bematech_FI_CancelaItemGenerico", "Bematech_FI_CancelaCupom"}, Feitas("CancelaItemGenerico", "CancelaCupom"))
    End Sub

    <Fact>
    Public Sub Leitura_X_E_Reducao_Z_Depois_Da_Pergunta()
        Ambiente.Mensagens.Clear()
        Ambiente.Chamadas()
        Assert.True(ECF.Leitura_X())
        Assert.True(ECF.Z_Reducao())
        Assert.Equal({"Bematech_FI_LeituraX", "Bematech_FI_ReducaoZ"}, Feitas("LeituraX", "ReducaoZ"))
        Assert.Equal(2, Ambiente.Mensagens.Count)
        Assert.Contains("Leitura X", Ambiente.Mensagens(0))
        Assert.Contains("REDUÇÃO Z", Ambiente.Mensagens(1))
    End Sub

    <Fact>
    Public Sub Sangria_E_Suprimento()
        Ambiente.Chamadas()
        Assert.True(ECF.Enviar_Sangria("10,00", "RETIRADA"))
        Assert.True(ECF.Enviar_Suprimento("10,00", "01", "DINHEIRO"))
        Assert.Equal({"Bematech_FI_Sangria", "Bematech_FI_Suprimento"}, Feitas("Sangria", "Suprimento"))
    End Sub

    ''' <summary>The serial reading lands in the PAF folder; the MFD download is turned into the Ato Cotepe file.</summary>
    <Fact>
    Public Sub Memoria_Fiscal_E_Arquivo_Ato_Cotepe()
        Ambiente.Chamadas()
        Assert.True(ECF.Ver_MemoriaMFD("01/01/2024", "31/01/2024", False, True, True))
        Assert.True(File.Exists(Ambiente.Pasta & "\Retorno.txt"))
        Assert.True(ECF.Ver_ArquivoMFD("01/01/2024", "31/01/2024", True))
        Assert.Equal({"Bematech_FI_LeituraMemoriaFiscalSerialDataMFD", "Bematech_FI_DownloadMFD", "BemaGeraRegistrosTipoE"}, Feitas("SerialDataMFD", "DownloadMFD", "TipoE"))
    End Sub

    ''' <summary>Status_Conferir accepts the printer only while its serial, grand total and file list match WinPAF.XML.</summary>
    <Fact>
    Public Sub Conferencia_PAF_Recusa_Outro_ECF()
        Dim paf As New Global.TalroLio.Alsalia_PAF
        File.WriteAllText(Ambiente.Pasta & "Identifica.TXT", "TALROLIO.EXE")
        Dim md5 As String = paf.Gera_AMD5(Ambiente.Pasta & "Identifica.TXT")
        paf.Arquivo_WinPAF(New String("0"c, 20), "0", "", "", md5, "", "", "", "", "", "", "", "", md5)
        Assert.True(ECF.Status_Conferir())
        paf.Arquivo_WinPAF("BE050975610000012345", "0", "", "", md5, "", "", "", "", "", "", "", "", md5)
        Ambiente.Mensagens.Clear()
        Assert.False(ECF.Status_Conferir())
        Assert.Contains("não confere", Ambiente.Mensagens.Single)
    End Sub

    ''' <summary>A DATAREGIS printer's clock is read twice, once for the date and once for the time.</summary>
    <Fact>
    Public Sub Data_E_Hora_Da_DataRegis()
        Dim dataregis As New Global.TalroLio.Alsalia_ECF With {.Impressora = "DATAREGIS"}
        Ambiente.Chamadas()
        Dim dh As String = dataregis.Consultar_DtHrECF()
        Assert.Equal(2, Feitas("DLLG2_ExecutaComando").Length)
        Assert.NotEqual("", dh)
        Assert.DoesNotContain("  ", dh)
    End Sub
End Class
