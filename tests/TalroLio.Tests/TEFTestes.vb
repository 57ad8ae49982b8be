''' <summary>
''' A TEF card payment through the file exchange with the TEF manager, whose part this test plays in
''' the Requisicao/Resposta folders, and its voucher printed on the fiscal printer.
''' </summary>
Public Class TEFTestes
    Implements IClassFixture(Of Ambiente)

    Private ReadOnly Pedidos As New List(Of String), Ids As New List(Of String)

    ''' <summary>Answers each INTPOS.001 request: a CRT with an approved payment, every request with INTPOS.STS.</summary>
    Private Sub Gerenciador(req As String, resp As String)
        Do
            Threading.Thread.Sleep(100)
            If Not File.Exists(req & "INTPOS.001") Then Continue Do
            Threading.Thread.Sleep(100)
            Dim l() As String = File.ReadAllLines(req & "INTPOS.001")
            File.Delete(req & "INTPOS.001")
            Dim cmd As String = l(0).Substring(10), id As String = l.First(Function(x) x.StartsWith("001-000")).Substring(10)
            SyncLock Pedidos
                Pedidos.Add(cmd)
                Ids.Add(id)
            End SyncLock
            If cmd = "CRT" Then File.WriteAllLines(resp & "INTPOS.001", {"000-000 = CRT", "001-000 = " & id, "002-000 = 123", "003-000 = 1000", "009-000 = 0", "010-000 = REDE", "012-000 = 9876", "027-000 = FIN", "029-001 = ""COMPROVANTE""", "999-999 = 0"})
            File.WriteAllText(resp & "INTPOS.STS", "999-999 = 0")
        Loop
    End Sub

    ''' <summary>The TEF of a BEMATECH printer, with the test's manager answering in the folder's req/ and resp/.</summary>
    Private Function TEF(pasta As String) As Global.TalroLio.Alsalia_TEF
        Dim d As String = Ambiente.Pasta & pasta
        Directory.CreateDirectory(d & "req")
        Directory.CreateDirectory(d & "resp")
        Dim g As New Threading.Thread(Sub() Gerenciador(d & "req/", d & "resp/")) With {.IsBackground = True}
        g.Start()
        Return New Global.TalroLio.Alsalia_TEF With {.Impressora = "BEMATECH", .Requisicao = d & "req/", .Resposta = d & "resp/", .TEFVia = 1}
    End Function

    <Fact>
    Public Sub Pagamento_Com_Cartao_Confirmado()
        Dim t = TEF("tef/")
        Ambiente.Chamadas()
        Assert.True(t.TEFTransacao("CRT", "10,00", "123"))
        Assert.Equal({"9876", "REDE", "1000"}, {t.TEFNsu, t.TEFRede, t.TEFValor})
        Assert.True(t.TEFImprime("01", "CARTAO", "10,00", "123"))
        t.TEFConfirma()
        Assert.Equal({"ATV", "CRT", "CNF"}, Pedidos)
        Assert.Equal({"Bematech_FI_AbreComprovanteNaoFiscalVinculado", "Bematech_FI_UsaComprovanteNaoFiscalVinculado", "Bematech_FI_FechaComprovanteNaoFiscalVinculado"}, Ambiente.Chamadas().Where(Function(n) n.Contains("Vinculado")))
    End Sub

    ''' <summary>Two payments in a row: each confirmation carries its own payment's id.</summary>
    <Fact>
    Public Sub Dois_Pagamentos_Seguidos()
        Dim t = TEF("tef2/")
        For i As Integer = 1 To 2
            Assert.True(t.TEFTransacao("CRT", "10,00", "123"))
            t.TEFConfirma()
        Next
        Assert.Equal({"ATV", "CRT", "CNF", "ATV", "CRT", "CNF"}, Pedidos)
        Assert.Equal({Ids(1), Ids(4)}, {Ids(2), Ids(5)})
        Assert.NotEqual(Ids(1), Ids(4))
    End Sub
End Class
