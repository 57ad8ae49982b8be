''' <summary>The exchange files: SPED Fiscal, SPED PIS/COFINS, Sintegra and the PAF-ECF files with their EAD signature.</summary>
Public Class ArquivosTestes
    Implements IClassFixture(Of Ambiente)

    ''' <summary>Block 9 counts every record written, itself included, and 9999 the lines of the file.</summary>
    <Fact>
    Public Sub SPED_Fiscal_Com_Encerramento()
        ' Each test writes its own file under Pasta, which Ambiente empties once per run, so no
        ' test sees another test's lines.
        Dim s As New Global.TalroLio.Alsalia_SPED_FI With {.Arquivo = Ambiente.Pasta & "sped-fiscal.txt"}
        ' Dates go in as dd/MM/yyyy and the CNPJ with punctuation; the first line checked below
        ' shows them written as 01012024 and 11222333000181.
        s.Registro_0000("009", "0", "01/01/2024", "31/01/2024", "EMPRESA TESTE", "11.222.333/0001-81", "", "SP", "111111111111", "3550308", "", "", "A", "1")
        s.Registro_0005("TESTE", "01001000", "RUA A", "1", "", "CENTRO", "1133334444", "", "")
        s.Registro_0990()
        s.Registro_9001("0")
        s.Registro_9900()
        s.Registro_9999()
        Dim l() As String = File.ReadAllLines(s.Arquivo)
        Assert.Equal("|0000|009|0|01012024|31012024|EMPRESA TESTE|11222333000181||SP|111111111111|3550308|||A|1|", l(0))
        ' Skip(3) passes 0000, 0001 and 0005; 0001 is written without being called, as the
        ' PIS/COFINS test also shows. The 4 in 0990 counts those three records plus 0990 itself.
        Assert.Equal({"|0990|4|", "|9001|0|", "|9900|0000|1|"}, l.Skip(3).Take(3))
        ' 9900 has one line per record type in the file. The line for 9900 itself says 8 here, and
        ' 7 in the PIS/COFINS file, which has no 0005.
        Assert.Contains("|9900|9900|8|", l)
        ' 9999 must equal the file's own line count, its own line included.
        Assert.Equal("|9999|" & l.Length & "|", l.Last)
    End Sub

    <Fact>
    Public Sub SPED_PIS_COFINS_Com_Encerramento()
        Dim s As New Global.TalroLio.Alsalia_SPED_PC With {.Arquivo = Ambiente.Pasta & "sped-pc.txt"}
        s.Registro_0000("002", "0", "0", "", "01/01/2024", "31/01/2024", "EMPRESA TESTE", "11222333000181", "SP", "3550308", "", "00", "1")
        s.Registro_0990()
        s.Registro_9001("0")
        s.Registro_9900()
        s.Registro_9999()
        Dim l() As String = File.ReadAllLines(s.Arquivo)
        ' 0001 follows 0000 without being called, so 0990 counts three records.
        Assert.Equal({"|0000|002|0|0||01012024|31012024|EMPRESA TESTE|11222333000181|SP|3550308||00|1|", "|0001|0|", "|0990|3|"}, l.Take(3))
        Assert.Contains("|9900|9900|7|", l)
        Assert.Equal("|9999|" & l.Length & "|", l.Last)
    End Sub

    ''' <summary>Block C's records are written, and counted in C990, 9900 and 9999.</summary>
    <Fact>
    Public Sub SPED_PIS_COFINS_Bloco_C_Contado_No_Encerramento()
        Dim s As New Global.TalroLio.Alsalia_SPED_PC With {.Arquivo = Ambiente.Pasta & "sped-pc-c.txt"}
        s.Registro_0000("002", "0", "0", "", "01/01/2024", "31/01/2024", "EMPRESA TESTE", "11222333000181", "SP", "3550308", "", "00", "1")
        Assert.True(s.Registro_C489("123", "1"))
        s.Registro_C860("59", "900001", "15/01/2024", "1", "9")
        s.Registro_C870("5102", "10", "P1", "01", "10", "1,65", "0,17", "01", "10", "7,6", "0,76", "")
        s.Registro_C990()
        s.Registro_9001("0")
        s.Registro_9900()
        s.Registro_9999()
        Dim l() As String = File.ReadAllLines(s.Arquivo)
        ' Skip(2) passes 0000 and 0001; the date 15/01/2024 is written as 15012024.
        Assert.Equal({"|C489|123|1|", "|C860|59|900001|15012024|1|9|"}, l.Skip(2).Take(2))
        ' The value 10 is written with two decimals, as 10,00.
        Assert.StartsWith("|C870|5102|10,00|P1|", l(4))
        ' 4 is C489, C860 and C870 plus C990 itself.
        Assert.Equal("|C990|4|", l(5))
        Assert.Contains("|9900|C870|1|", l)
        Assert.Equal("|9999|" & l.Length & "|", l.Last)
    End Sub

    ''' <summary>C880 is written with every value given, in C870's order, and counted in C990, 9900 and 9999.</summary>
    <Fact>
    Public Sub SPED_PIS_COFINS_C880_Gravado_E_Contado()
        Dim s As New Global.TalroLio.Alsalia_SPED_PC With {.Arquivo = Ambiente.Pasta & "sped-pc-c880.txt"}
        s.Registro_0000("002", "0", "0", "", "01/01/2024", "31/01/2024", "EMPRESA TESTE", "11222333000181", "SP", "3550308", "", "00", "1")
        s.Registro_C860("59", "900001", "15/01/2024", "1", "9")
        ' The values are passed as loose text such as "2" and "0,8"; the expected line shows them
        ' with two decimals.
        Assert.True(s.Registro_C880("5102", "10", "P1", "03", "2", "0,8", "1,6", "03", "2", "3,7", "7,4", "1.01"))
        s.Registro_C990()
        s.Registro_9001("0")
        s.Registro_9900()
        s.Registro_9999()
        Dim l() As String = File.ReadAllLines(s.Arquivo)
        ' Index 3 because 0000, 0001 and C860 come first. 0,8 becomes 0,80 and 3,7 becomes 3,70,
        ' while the last field is written as given.
        Assert.Equal("|C880|5102|10,00|P1|03|2,00|0,80|1,60|03|2,00|3,70|7,40|1.01|", l(3))
        ' 3 is C860, C880 and C990.
        Assert.Equal("|C990|3|", l(4))
        Assert.Contains("|9900|C880|1|", l)
        Assert.Equal("|9999|" & l.Length & "|", l.Last)
    End Sub

    ''' <summary>C491, C495 and C499 (the C490 group), C609, C830 and C890 are written with their own tags and counted in C990, 9900 and 9999.</summary>
    <Fact>
    Public Sub SPED_PIS_COFINS_C491_A_C890_Gravados_E_Contados()
        Dim s As New Global.TalroLio.Alsalia_SPED_PC With {.Arquivo = Ambiente.Pasta & "sped-pc-c490.txt"}
        s.Registro_0000("002", "0", "0", "", "01/01/2024", "31/01/2024", "EMPRESA TESTE", "11222333000181", "SP", "3550308", "", "00", "1")
        ' Every writer here must return True. The values are already formatted and are written
        ' unchanged, 1,6500 included.
        Assert.True(s.Registro_C490("01/01/2024", "31/01/2024", "2D"))
        Assert.True(s.Registro_C491("P1", "01", "5102", "10,00", "10,00", "1,6500", "", "", "0,17", "1.01"))
        Assert.True(s.Registro_C495("P1", "01", "5102", "10,00", "10,00", "7,6000", "", "", "0,76", "1.01"))
        Assert.True(s.Registro_C499("101", "1"))
        Assert.True(s.Registro_C609("102", "1"))
        Assert.True(s.Registro_C830("103", "1"))
        Assert.True(s.Registro_C890("104", "1"))
        s.Registro_C990()
        s.Registro_9001("0")
        s.Registro_9900()
        s.Registro_9999()
        Dim l() As String = File.ReadAllLines(s.Arquivo)
        ' Eight lines from index 2, ending in C990's 8: the seven records above plus C990 itself.
        Assert.Equal({"|C490|01012024|31012024|2D|", "|C491|P1|01|5102|10,00|10,00|1,6500|||0,17|1.01|", "|C495|P1|01|5102|10,00|10,00|7,6000|||0,76|1.01|",
                      "|C499|101|1|", "|C609|102|1|", "|C830|103|1|", "|C890|104|1|", "|C990|8|"}, l.Skip(2).Take(8))
        ' Each record named must have a 9900 line with a count of exactly 1.
        For Each r As String In {"C491", "C495", "C499", "C609", "C830", "C890"}
            Assert.Contains("|9900|" & r & "|1|", l)
        Next
        Assert.Equal("|9999|" & l.Length & "|", l.Last)
    End Sub

    ''' <summary>C170 with the numeric values that the item has no use for left out: they are written as zero.</summary>
    <Fact>
    Public Sub SPED_PIS_COFINS_C170_Sem_Os_Valores_Que_Nao_Usa()
        Dim s As New Global.TalroLio.Alsalia_SPED_PC With {.Arquivo = Ambiente.Pasta & "sped-pc-c170.txt"}
        s.Registro_0000("002", "0", "0", "", "01/01/2024", "31/01/2024", "EMPRESA TESTE", "11222333000181", "SP", "3550308", "", "00", "1")
        ' Named arguments leave out the numeric values the item does not use; the expected line
        ' has 0,00 or 0,0000 in their places.
        Assert.True(s.Registro_C170(Item:="1", CodProduto:="P1", Descricao:="PRODUTO", Qde:="2", Unidade:="UN", Valor:="20", Movimento:="0", CstICMS:="00", CFOP:="5102",
                                    CstPIS:="01", BasePIS:="20", AliquotaPIS:="1,65", ValorPIS:="0,33", CstCOFINS:="01", BaseCOFINS:="20", AliquotaCOFINS:="7,6", ValorCOFINS:="1,52"))
        ' Formatting traced: quantity 2 gets five decimals (2,00000), value 20 gets two (20,00)
        ' and rate 1,65 gets four (1,6500); CST ICMS 00 is written as 000. Index 2 skips 0000 and
        ' 0001.
        Assert.Equal("|C170|1|P1|PRODUTO|2,00000|UN|20,00|0,00|0|000|5102||0,00|0,00|0,00|0,00|0,00|0,00|1|||0,00|0,00|0,00|01|20,00|1,6500||0,0000|0,33|01|20,00|7,6000||0,0000|1,52||",
                     File.ReadAllLines(s.Arquivo)(2))
    End Sub

    ''' <summary>C160 reaches the file, and a date given as text is written as ddMMyyyy.</summary>
    <Fact>
    Public Sub SPED_Fiscal_Grava_C160_E_Datas_Em_Texto()
        Dim s As New Global.TalroLio.Alsalia_SPED_FI With {.Arquivo = Ambiente.Pasta & "sped-fiscal-c.txt"}
        s.Registro_0000("009", "0", "01/01/2024", "31/01/2024", "EMPRESA TESTE", "11.222.333/0001-81", "", "SP", "111111111111", "3550308", "", "", "A", "1")
        s.Registro_C160("P", "ABC1234", "1", "10", "9", "SP")
        s.Registro_M300("01", "1", "01", "1", "1", "01/2024", "05/01/2024")
        Dim l() As String = File.ReadAllLines(s.Arquivo)
        Assert.Contains("|C160|P|ABC1234|1|10|9|SP|", l)
        ' In M300, 1 becomes 1,00, the month 01/2024 becomes 012024 and the date 05/01/2024
        ' becomes 05012024.
        Assert.Contains("|M300|01|1,00|01|1,00|1,00|012024|05012024|", l)
    End Sub

    ''' <summary>The retention, event, adjustment and payment dates given as dd/MM/yyyy text are written as ddMMyyyy.</summary>
    <Fact>
    Public Sub SPED_Datas_De_Retencao_Evento_Ajuste_E_Recolhimento()
        Dim s As New Global.TalroLio.Alsalia_SPED_FI With {.Arquivo = Ambiente.Pasta & "sped-fiscal-datas.txt"}
        s.Registro_0000("009", "0", "01/03/2026", "31/03/2026", "EMPRESA TESTE", "11.222.333/0001-81", "", "SP", "111111111111", "3550308", "", "", "A", "1")
        s.Registro_F600("1", "15/03/2026", "100", "1", "5952", "0", "11222333000181", "0,65", "3", "0")
        s.Registro_F800("1", "15/03/2026", "11222333000181", "03/2026", "1", "1", "1", "100")
        s.Registro_M110("0", "10", "5", "1", "AJUSTE", "15/03/2026")
        s.Registro_1600("022026", "1", "1", "0", "0", "0", "1", "", "", "15/03/2026")
        Dim l() As String = File.ReadAllLines(s.Arquivo)
        ' Finds the single line of record r and splits it on '|'; Single throws when there is none
        ' or more than one. The leading '|' makes index 0 empty and index 1 the record name, so
        ' index n holds the record's argument n-1.
        Dim campos = Function(r As String) l.Single(Function(x) x.StartsWith("|" & r & "|")).Split("|"c)
        ' Index 3 is F600's second argument: 15/03/2026 becomes 15032026.
        Assert.Equal("15032026", campos("F600")(3))
        ' F800's date is at index 3 and its period 03/2026 is at index 5, reduced to 032026.
        Assert.Equal({"15032026", "032026"}, {campos("F800")(3), campos("F800")(5)})
        ' Index 7 is M110's sixth argument; for 1600, index 11 is its tenth.
        Assert.Equal("15032026", campos("M110")(7))
        Assert.Equal("15032026", campos("1600")(11))
        ' The PIS/COFINS writer's 1600 must convert the date the same way.
        Dim pc As New Global.TalroLio.Alsalia_SPED_PC With {.Arquivo = Ambiente.Pasta & "sped-pc-datas.txt"}
        pc.Registro_0000("002", "0", "0", "", "01/03/2026", "31/03/2026", "EMPRESA TESTE", "11222333000181", "SP", "3550308", "", "00", "1")
        pc.Registro_1600("022026", "1", "1", "0", "0", "0", "1", "", "", "15/03/2026")
        Assert.Equal("15032026", File.ReadAllLines(pc.Arquivo).Single(Function(x) x.StartsWith("|1600|")).Split("|"c)(11))
    End Sub

    <Fact>
    Public Sub Sintegra_Registros_De_126_Posicoes()
        Dim s As New Global.TalroLio.Alsalia_Sintegra With {.ArquivoSintegra = Ambiente.Pasta & "sintegra.txt"}
        s.Registro_10("11222333000181", "111111111111", "EMPRESA TESTE", "SAO PAULO", "SP", "1133334444", "01/01/2024", "31/01/2024", "3", "3", "1")
        s.Registro_11("RUA A", "1", "", "CENTRO", "01001000", "JOAO", "1133334444")
        s.Registro_50("99888777000100", "ISENTO", "10/01/2024", "SP", "55", "1", "123", "5102", "P", 100, 100, 18, 0, 0, 18, "N")
        Dim l() As String = File.ReadAllLines(s.ArquivoSintegra)
        ' Sintegra lines have a fixed width: each must be 126 characters, whatever the lengths of
        ' its fields.
        Assert.Equal({126, 126, 126}, l.Select(Function(x) x.Length))
        Assert.Equal({"10", "11", "50"}, l.Select(Function(x) x.Substring(0, 2)))
        Assert.StartsWith("1011222333000181", l(0))
        ' 01/01/2024 and 31/01/2024 become 20240101 and 20240131, followed by the last three
        ' arguments, 3, 3 and 1.
        Assert.EndsWith("2024010120240131331", l(0))
    End Sub

    ''' <summary>Record 90 closes the file: the count of each type written, then 99 with every line, itself included.</summary>
    <Fact>
    Public Sub Sintegra_Encerrado_Pelo_Registro_90()
        Dim s As New Global.TalroLio.Alsalia_Sintegra With {.ArquivoSintegra = Ambiente.Pasta & "sintegra-90.txt"}
        s.Registro_10("11222333000181", "111111111111", "EMPRESA TESTE", "SAO PAULO", "SP", "1133334444", "01/01/2024", "31/01/2024", "3", "3", "1")
        s.Registro_50("99888777000100", "ISENTO", "10/01/2024", "SP", "55", "1", "123", "5102", "P", 100, 100, 18, 0, 0, 18, "N")
        s.Registro_50("99888777000100", "ISENTO", "11/01/2024", "SP", "55", "1", "124", "5102", "P", 50, 50, 9, 0, 0, 18, "N")
        ' Passes 2 as the count for type 50 and 4 as the total of lines.
        s.Registro_90("11222333000181", "111111111111", "2", "", "", "", "", "4")
        Dim l() As String = File.ReadAllLines(s.ArquivoSintegra)
        Assert.Equal({"10", "50", "50", "90"}, l.Select(Function(x) x.Substring(0, 2)))
        ' Traced layout: 90, the 14-digit CNPJ, the IE zero-padded to 14, type 50 with its count
        ' in 8 digits, 99 with the line total in 8 digits, 75 spaces and a final 1;
        ' 2+14+14+2+8+2+8+75+1 = 126.
        Assert.Equal("90" & "11222333000181" & "00111111111111" & "50" & "00000002" & "99" & "00000004" & Space(75) & "1", l.Last)
    End Sub

    ''' <summary>Code 128C: every pair of digits stands as one symbol, 96 too, and so does a check value of 96 (both Chr(128)).</summary>
    <Fact>
    Public Sub Codigo_De_Barras_128C_Com_O_Valor_96()
        Dim f As New Global.TalroLio.Alsalia_Funcao
        ' Each symbol value v is written as Chr(v + 32): start C (105) is Chr(137) and stop (106)
        ' is Chr(138). For 96 the check is (105 + 96) mod 103 = 98, which is Chr(130).
        Assert.Equal(Chr(137) & Chr(128) & Chr(130) & Chr(138), f.GerarCODE128C("96"))
        ' For 94 the check is (105 + 94) mod 103 = 96, so here Chr(128) stands for the check
        ' value.
        Assert.Equal(Chr(137) & Chr(126) & Chr(128) & Chr(138), f.GerarCODE128C("94"))
    End Sub

    ''' <summary>The product table of the PAF, then its MD5 and the EAD line signed with a new key pair.</summary>
    <Fact>
    Public Sub PAF_Tabela_De_Produtos_Assinada()
        Dim p As New Global.TalroLio.Alsalia_PAF With {.ArquivoPAF = Ambiente.Pasta & "produtos.txt"}
        ' The file is deleted first so that the line checks see only this run's records.
        If File.Exists(p.ArquivoPAF) Then File.Delete(p.ArquivoPAF)
        p.Abrir_ArquivoProduto("11222333000181", "111111111111", "", "EMPRESA TESTE")
        p.Enviar_ArquivoProduto("11222333000181", "001", "PRODUTO", "UN", "A", "T", "T", "1800", "10,00")
        p.Fechar_ArquivoProduto("11222333000181", "111111111111", "1")
        ' The MD5 is taken before signing, as lower-case hex without dashes, and must match
        ' Gerar_MD5 on the same unsigned file.
        Dim md5 As String = BitConverter.ToString(Security.Cryptography.MD5.Create.ComputeHash(File.ReadAllBytes(p.ArquivoPAF))).Replace("-", "").ToLower
        Assert.Equal(md5, p.Gerar_MD5(p.ArquivoPAF))
        ' A new key pair has to exist before Assinatura, which must return 1 and append the EAD
        ' line.
        Assert.True(p.Gerar_Chave())
        Assert.Equal(1, p.Assinatura(p.ArquivoPAF))
        Dim l() As String = File.ReadAllLines(p.ArquivoPAF)
        Assert.Equal({"P1", "P2", "P9", "EA"}, l.Select(Function(x) x.Substring(0, 2)))
        ' The 256 hex digits make a 128-byte signature.
        Assert.Matches("^EAD[0-9A-F]{256}$", l.Last)
    End Sub

    <Fact>
    Public Sub PAF_Registro_R01()
        Dim p As New Global.TalroLio.Alsalia_PAF With {.ArquivoPAF = Ambiente.Pasta & "r.txt"}
        If File.Exists(p.ArquivoPAF) Then File.Delete(p.ArquivoPAF)
        p.Arquivo_R01("BE0101", "", "ECF-IF", "BEMATECH", "MP-4000", "01.00.00", "01/01/2024", "10:00:00", "1", "11222333000181", "111111111111", "01/01/2024", "31/01/2024", "1.0")
        ' Text fields are left-aligned and padded with spaces to fixed widths. Date and time join
        ' as 20240101100000, and 1 is zero-padded to 001 ahead of the CNPJ.
        Assert.StartsWith("R01BE0101               ECF-IF BEMATECH            MP-4000             01.00.00  2024010110000000111222333000181", File.ReadAllText(p.ArquivoPAF))
    End Sub
End Class
