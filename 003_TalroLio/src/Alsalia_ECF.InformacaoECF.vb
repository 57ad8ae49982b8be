' Reads identification data, counters and totals from the fiscal printer named by Impressora and
' stores them in the class's ECF fields. Each brand has its own branch. Most branches first set
' each field they use to a blank buffer of fixed width. They then call that brand's library, which
' hands replies back through those buffers. Amounts get a comma before their last two characters,
' and some dates and times get separators, but each branch applies a different set of these steps.
' Fields a branch never assigns keep their earlier contents, and an Impressora value that matches
' no branch leaves every field unchanged.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic
Imports VB = Microsoft.VisualBasic
Imports System
Partial Public Class Alsalia_ECF : Inherits Alsalia_Funcao
	Implements TalroLioECF
    ''' <summary>
    ''' Must run after Impressora holds one of the brand names tested below; the DATAREGIS branch
    ''' also reads through CanalSerial. The fields are the output, filled as side effects.
    ''' </summary>
    Public Function InformacaoECF() As Integer Implements TalroLioECF.InformacaoECF
        ' sIndice carries the information number asked of the Daruma calls; in the EPSON branch it
        ' is reused as the 7-character buffer for the store and ECF numbers.
        Dim sIndice As String
        Dim sInformacao As String
        ' sRetorno carries a field's blank buffer into a vendor call and the reply back out;
        ' sRetorno_auxiliar and sInformacao do the same for the second and third outputs of
        ' Bematech calls that return several values.
        Dim sRetorno As String
        Dim sRetorno_auxiliar As String

        ' DARUMA32 asks Daruma_FIMFD_RetornaInformacao for each item by a numeric index; the width
        ' given to each field below is the room that reply has.
        If Impressora = "DARUMA32" Then
            ' ClicheECF, FirmwareECF and DtUsuario are reset here but never read in this branch,
            ' so they come out as blanks of these widths.
            ClicheECF = Space(400)
            TipoECF = Space(7)
            MarcaECF = Space(20)
            ModeloECF = Space(20)
            VersaoDLL = Space(8)
            LojaECF = Space(4)
            NumeroECF = Space(2)
            SerieECF = Space(20)
            FirmwareECF = Space(4)
            MFAdiciona = Space(2)
            DataSW = Space(14)
            HoraSW = Space(14)
            DtUsuario = Space(21)

            VersaoSB = Space(6)

            EmpRazao = Space(40)
            EmpEndereco = Space(69)
            EmpCNPJ = Space(20)
            EmpInscricao = Space(20)

            DtMovimento = Space(8)
            CCF = Space(6)
            COO = Space(6)
            CDC = Space(4)
            CRO = Space(3)
            GNF = Space(6)
            GRG = Space(6)
            CRZ = Space(4)
            GDT = Space(18)
            VBD = Space(18)

            ' The gross sales value comes from its own call rather than by index.
            sRetorno = VBD
            Daruma_FI_VendaBruta(sRetorno)
            VBD = sRetorno
            ' Treats the reply as an amount in cents: an 18-character "000000000000012345" becomes
            ' "0000000000000123,45". A reply shorter than two characters makes Len - 2 negative,
            ' and Mid then raises an ArgumentException.
            VBD = Mid(VBD, 1, Len(VBD) - 2) & "," & Right(VBD, 2)

            ' Index "1" fills GDT, which then gets the same comma insertion as VBD.
            sIndice = "1"
            sRetorno = GDT
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            GDT = sRetorno
            GDT = Mid(GDT, 1, Len(GDT) - 2) & "," & Right(GDT, 2)
            sIndice = "70"
            sRetorno = DtMovimento
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            DtMovimento = sRetorno
            ' Characters 1-2, 3-4 and 5-8 of the reply are joined with slashes, so "12345678"
            ' becomes "12/34/5678"; anything past character 8 is dropped.
            DtMovimento = Mid(DtMovimento, 1, 2) & "/" & Mid(DtMovimento, 3, 2) & "/" & Mid(DtMovimento, 5, 4)
            sIndice = "79"
            sRetorno = TipoECF
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            TipoECF = sRetorno
            sIndice = "24"
            sRetorno = CRZ
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            CRZ = sRetorno
            sIndice = "26"
            sRetorno = COO
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            COO = sRetorno
            sIndice = "28"
            sRetorno = GNF
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            GNF = sRetorno
            sIndice = "30"
            sRetorno = CCF
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            CCF = sRetorno
            sIndice = "33"
            sRetorno = GRG
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            GRG = sRetorno
            sIndice = "45"
            sRetorno = CDC
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            CDC = sRetorno
            sIndice = "23"
            sRetorno = CRO
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            CRO = sRetorno
            sIndice = "80"
            sRetorno = MarcaECF
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            MarcaECF = sRetorno
            sIndice = "81"
            sRetorno = ModeloECF
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            ModeloECF = sRetorno
            sIndice = "78"
            sRetorno = SerieECF
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            SerieECF = sRetorno
            sIndice = "83"
            sRetorno = VersaoSB
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            VersaoSB = sRetorno
            ' Index "81" is queried again into ModeloECF, replacing the value read above with a
            ' fresh reply to the same index.
            sIndice = "81"
            sRetorno = ModeloECF
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            ModeloECF = sRetorno

            ' Index "85" is read twice, first into the 14-character DataSW buffer, whose
            ' characters 1-8 become a slashed date.
            sIndice = "85"
            sRetorno = DataSW
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            DataSW = sRetorno
            DataSW = Mid(DataSW, 1, 2) & "/" & Mid(DataSW, 3, 2) & "/" & Mid(DataSW, 5, 4)
            ' The second read goes into HoraSW, and only characters 9-14 are kept: a reply
            ' "12345678901234" gives DataSW "12/34/5678" and HoraSW "90:12:34".
            sIndice = "85"
            sRetorno = HoraSW
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            HoraSW = sRetorno
            HoraSW = Mid(HoraSW, 9, 2) & ":" & Mid(HoraSW, 11, 2) & ":" & Mid(HoraSW, 13, 2)
            sIndice = "86"
            sRetorno = MFAdiciona
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            MFAdiciona = sRetorno

            sIndice = "87"
            sRetorno = EmpRazao
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            EmpRazao = sRetorno

            sIndice = "89"
            sRetorno = EmpEndereco
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            EmpEndereco = sRetorno

            sIndice = "90"
            sRetorno = EmpCNPJ
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            EmpCNPJ = sRetorno

            sIndice = "94"
            sRetorno = NumeroECF
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            NumeroECF = sRetorno

            sIndice = "91"
            sRetorno = EmpInscricao
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            EmpInscricao = sRetorno

            sIndice = "129"
            sRetorno = LojaECF
            Daruma_FIMFD_RetornaInformacao(sIndice, sRetorno)
            LojaECF = sRetorno

            ' The DLL version comes from its own call, not from an index.
            sRetorno = VersaoDLL
            Daruma_FI_RetornarVersaoDLL(sRetorno)
            VersaoDLL = sRetorno

        ElseIf Impressora = "DARUMA" Then
            ' DARUMA mirrors DARUMA32 with rRetornarInformacao_ECF_Daruma taking the index, but
            ' nothing here reads VBD, so VBD stays as 18 spaces.
            ClicheECF = Space(400)
            TipoECF = Space(7)
            MarcaECF = Space(20)
            ModeloECF = Space(20)
            VersaoDLL = Space(8)
            LojaECF = Space(4)
            NumeroECF = Space(2)
            SerieECF = Space(20)
            FirmwareECF = Space(4)
            MFAdiciona = Space(2)
            DataSW = Space(14)
            HoraSW = Space(14)
            DtUsuario = Space(21)

            VersaoSB = Space(6)

            EmpRazao = Space(40)
            EmpEndereco = Space(69)
            EmpCNPJ = Space(20)
            EmpInscricao = Space(20)

            DtMovimento = Space(8)
            CCF = Space(6)
            COO = Space(6)
            CDC = Space(4)
            CRO = Space(3)
            GNF = Space(6)
            GRG = Space(6)
            CRZ = Space(4)
            GDT = Space(18)
            VBD = Space(18)


            ' Indexes and the formatting after each read match the DARUMA32 branch one for one.
            sIndice = "1"
            sRetorno = GDT
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            GDT = sRetorno
            GDT = Mid(GDT, 1, Len(GDT) - 2) & "," & Right(GDT, 2)
            sIndice = "70"
            sRetorno = DtMovimento
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            DtMovimento = sRetorno
            DtMovimento = Mid(DtMovimento, 1, 2) & "/" & Mid(DtMovimento, 3, 2) & "/" & Mid(DtMovimento, 5, 4)
            sIndice = "79"
            sRetorno = TipoECF
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            TipoECF = sRetorno
            sIndice = "24"
            sRetorno = CRZ
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            CRZ = sRetorno
            sIndice = "26"
            sRetorno = COO
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            COO = sRetorno
            sIndice = "28"
            sRetorno = GNF
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            GNF = sRetorno
            sIndice = "30"
            sRetorno = CCF
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            CCF = sRetorno
            sIndice = "33"
            sRetorno = GRG
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            GRG = sRetorno
            sIndice = "45"
            sRetorno = CDC
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            CDC = sRetorno
            sIndice = "23"
            sRetorno = CRO
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            CRO = sRetorno
            sIndice = "80"
            sRetorno = MarcaECF
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            MarcaECF = sRetorno
            sIndice = "81"
            sRetorno = ModeloECF
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            ModeloECF = sRetorno
            sIndice = "78"
            sRetorno = SerieECF
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            SerieECF = sRetorno
            sIndice = "83"
            sRetorno = VersaoSB
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            VersaoSB = sRetorno
            sIndice = "81"
            sRetorno = ModeloECF
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            ModeloECF = sRetorno

            sIndice = "85"
            sRetorno = DataSW
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            DataSW = sRetorno
            DataSW = Mid(DataSW, 1, 2) & "/" & Mid(DataSW, 3, 2) & "/" & Mid(DataSW, 5, 4)
            sIndice = "85"
            sRetorno = HoraSW
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            HoraSW = sRetorno
            HoraSW = Mid(HoraSW, 9, 2) & ":" & Mid(HoraSW, 11, 2) & ":" & Mid(HoraSW, 13, 2)
            sIndice = "86"
            sRetorno = MFAdiciona
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            MFAdiciona = sRetorno

            sIndice = "87"
            sRetorno = EmpRazao
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            EmpRazao = sRetorno

            sIndice = "89"
            sRetorno = EmpEndereco
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            EmpEndereco = sRetorno

            sIndice = "90"
            sRetorno = EmpCNPJ
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            EmpCNPJ = sRetorno

            sIndice = "94"
            sRetorno = NumeroECF
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            NumeroECF = sRetorno

            sIndice = "91"
            sRetorno = EmpInscricao
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            EmpInscricao = sRetorno

            sIndice = "129"
            sRetorno = LojaECF
            rRetornarInformacao_ECF_Daruma(sIndice, sRetorno)
            LojaECF = sRetorno

            sRetorno = VersaoDLL
            ' The version here comes from eVerificarVersaoDLL_Daruma.
            eVerificarVersaoDLL_Daruma(sRetorno)
            VersaoDLL = sRetorno

        ElseIf Impressora = "BEMATECH" Then
            ' BEMATECH uses one call per value, some of which return two or three values. HoraSW
            ' and VersaoSB are not touched and keep earlier contents; EmpRazao and EmpEndereco are
            ' reset but never read.
            ClicheECF = Space(186)
            VersaoDLL = Space(8)
            LojaECF = Space(4)
            NumeroECF = Space(4)
            MarcaECF = Space(15)
            ModeloECF = Space(20)
            TipoECF = Space(7)
            SerieECF = Space(20)
            FirmwareECF = Space(4)
            MFAdiciona = Space(1)
            DataSW = Space(21)
        DtUsuario = Space(21)

        DtMovimento = Space(6)

        EmpRazao = Space(40)
        EmpEndereco = Space(69)
        EmpCNPJ = Space(19)
        EmpInscricao = Space(16)

        CCF = Space(6)
        COO = Space(6)
        CDC = Space(4)
        CRO = Space(3)
        GNF = Space(6)
        GRG = Space(6)
        CRZ = Space(4)
        GDT = Space(18)
        VBD = Space(18)

        sRetorno = DtMovimento
        Bematech_FI_DataMovimento(sRetorno)
        DtMovimento = sRetorno
        ' The six-character date is split 2+2+2, so "123456" becomes "12/34/56", unlike the 2+2+4
        ' split of the Daruma branches.
        DtMovimento = Mid(DtMovimento, 1, 2) & "/" & Mid(DtMovimento, 3, 2) & "/" & Mid(DtMovimento, 5, 2)

        sRetorno = MarcaECF
            sRetorno_auxiliar = ModeloECF
            sInformacao = TipoECF
            ' The copies back show the output order: first argument to MarcaECF, second to
            ' ModeloECF, third to TipoECF.
            Bematech_FI_MarcaModeloTipoImpressoraMFD(sRetorno, sRetorno_auxiliar, sInformacao)
            TipoECF = sInformacao
            ModeloECF = sRetorno_auxiliar
            MarcaECF = sRetorno

            sRetorno = ClicheECF
            Bematech_FI_ClicheProprietario(sRetorno)
            ClicheECF = sRetorno

            sRetorno = VersaoDLL
        Bematech_FI_VersaoDll(sRetorno)
        VersaoDLL = sRetorno

        sRetorno = NumeroECF
        Bematech_FI_NumeroCaixa(sRetorno)
        NumeroECF = sRetorno

        sRetorno = SerieECF
        Bematech_FI_NumeroSerieMFD(sRetorno)
        SerieECF = sRetorno
            ' The serial number is trimmed and passed through LpNumero before it is stored.
            SerieECF = LpNumero(Trim(SerieECF))

            sRetorno = LojaECF
        Bematech_FI_NumeroLoja(sRetorno)
        LojaECF = sRetorno

        sRetorno = FirmwareECF
        Bematech_FI_VersaoFirmware(sRetorno)
        FirmwareECF = sRetorno

        sRetorno = DtUsuario
            sRetorno_auxiliar = DataSW
            sInformacao = MFAdiciona
            ' First output goes to DtUsuario, second to DataSW, third to MFAdiciona; DataSW is not
            ' reformatted in this branch.
            Bematech_FI_DataHoraGravacaoUsuarioSWBasicoMFAdicional(sRetorno, sRetorno_auxiliar, sInformacao)
            MFAdiciona = sInformacao
            DataSW = sRetorno_auxiliar
        DtUsuario = sRetorno

            sRetorno = EmpCNPJ
            sRetorno_auxiliar = EmpInscricao
            ' EmpCNPJ comes back in the first argument and EmpInscricao in the second.
            Bematech_FI_CGC_IE(sRetorno, sRetorno_auxiliar)
            EmpInscricao = sRetorno_auxiliar
            EmpCNPJ = sRetorno

            sRetorno = GDT
            Bematech_FI_GrandeTotal(sRetorno)
            GDT = sRetorno
            GDT = Mid(GDT, 1, Len(GDT) - 2) & "," & Right(GDT, 2)

            sRetorno = VBD
            Bematech_FI_VendaBruta(sRetorno)
            VBD = sRetorno
            ' VBD is trimmed and passed through LpNumero before the comma goes in, while GDT above
            ' gets the comma straight from the raw buffer.
            VBD = LpNumero(Trim(VBD))
            VBD = Mid(VBD, 1, Len(VBD) - 2) & "," & Right(VBD, 2)

            sRetorno = CDC
            Bematech_FI_ContadorComprovantesCreditoMFD(sRetorno)
            CDC = sRetorno

            sRetorno = COO
            Bematech_FI_NumeroCupom(sRetorno)
            COO = sRetorno

            ' CRZ and CCF are trimmed before LpNumero, GNF and GRG go to LpNumero untrimmed, and
            ' CDC, COO and CRO are stored as returned.
            sRetorno = CRZ
            Bematech_FI_NumeroReducoes(sRetorno)
            CRZ = sRetorno
            CRZ = LpNumero(Trim(CRZ))

            sRetorno = GNF
            Bematech_FI_NumeroOperacoesNaoFiscais(sRetorno)
            GNF = sRetorno
            GNF = LpNumero(GNF)

            sRetorno = GRG
            Bematech_FI_ContadorRelatoriosGerenciaisMFD(sRetorno)
            GRG = sRetorno
            GRG = LpNumero(GRG)

            sRetorno = CCF
            Bematech_FI_ContadorCupomFiscalMFD(sRetorno)
            CCF = sRetorno
            CCF = LpNumero(Trim(CCF))

            sRetorno = CRO
            Bematech_FI_NumeroIntervencoes(sRetorno)
            CRO = sRetorno
        Else

            ' EPSON replies come in buffers with fixed positions that are sliced apart.
            ' FirmwareECF, MFAdiciona, DataSW, HoraSW, DtUsuario and VersaoSB are neither reset
            ' nor read, and MarcaECF stays 10 blanks.
            If Impressora = "EPSON" Then
                ClicheECF = Space(186)

                TipoECF = Space(10)
                MarcaECF = Space(10)
                ModeloECF = Space(10)
                VersaoDLL = Space(8)
                LojaECF = Space(3)
                NumeroECF = Space(3)

                EmpRazao = Space(40)
                EmpEndereco = Space(69)
                EmpCNPJ = Space(20)
                EmpInscricao = Space(20)

                DtMovimento = Space(70)
                CCF = Space(6)
                COO = Space(6)
                CDC = Space(4)
                CRO = Space(3)
                GNF = Space(6)
                GRG = Space(6)
                CRZ = Space(4)
                GDT = Space(18)
                VBD = Space(18)

                ' The status goes to MdlDarumaFR.iRetorno, so it stays visible there after this
                ' method. Only on zero are characters 1-20, 61-80 and 81-100 trimmed into
                ' SerieECF, ModeloECF and TipoECF. Characters 21-60 are unread. On any other
                ' status, SerieECF keeps its earlier value because this branch never resets it,
                ' while ModeloECF and TipoECF stay blank.
                sRetorno = Space(110)
                MdlDarumaFR.iRetorno = EPSON_Obter_Dados_Impressora(sRetorno)
                If MdlDarumaFR.iRetorno = 0 Then
                    SerieECF = Trim(Mid(sRetorno, 1, 20))
                    ModeloECF = Trim(Mid(sRetorno, 61, 20))
                    TipoECF = Trim(Mid(sRetorno, 81, 20))
                End If

                ' sIndice is reused as a 7-character buffer: characters 1-3 go to LojaECF and 5-7
                ' to NumeroECF, and the fourth is skipped. The call's status is not checked.
                sIndice = Space(7)
                EPSON_Obter_Numero_ECF_Loja(sIndice)
                LojaECF = Mid(sIndice, 1, 3)
                NumeroECF = Mid(sIndice, 5, 3)

                ' ClicheECF and VersaoDLL are passed straight to the calls at the widths set
                ' above.
                Call EPSON_Obter_Cliche_Usuario(ClicheECF)
                Call EPSON_Obter_Versao_DLL(VersaoDLL)

                sRetorno = Space(100)

                ' The 100-character reply is read as 6-character slots: COO at 1, CRZ at 7, CRO at
                ' 13, GNF at 19, CDC at 25, GRG at 37 and CCF at 43. The slot at 31 and everything
                ' past 48 are unread. The counters are copied only on a zero status; otherwise
                ' they keep the blank widths set above. CDC and CRO end up 6 characters wide, not
                ' 4 and 3.
                MdlDarumaFR.iRetorno = EPSON_Obter_Contadores(sRetorno)

                If MdlDarumaFR.iRetorno = 0 Then
                    COO = Mid(sRetorno, 1, 6)
                    CCF = Mid(sRetorno, 43, 6)
                    CDC = Mid(sRetorno, 25, 6)
                    CRO = Mid(sRetorno, 13, 6)
                    GNF = Mid(sRetorno, 19, 6)
                    GRG = Mid(sRetorno, 37, 6)
                    CRZ = Mid(sRetorno, 7, 6)
                End If

                ' The reply gets the same comma insertion as in the other branches.
                sRetorno = GDT
                EPSON_Obter_GT(sRetorno)
                GDT = sRetorno
                GDT = Mid(GDT, 1, Len(GDT) - 2) & "," & Right(GDT, 2)

                sRetorno = VBD
                EPSON_Obter_GT(sRetorno)
                VBD = sRetorno
                VBD = Mid(GDT, 1, Len(VBD) - 2) & "," & Right(VBD, 2)

            ElseIf Impressora = "DATAREGIS" Then
                ' DATAREGIS reads each value by name through CanalSerial with readers for text,
                ' integer, date and currency. Those results replace the blank buffers, and no
                ' slicing or comma insertion follows. VersaoDLL, FirmwareECF, MFAdiciona, DataSW,
                ' DtUsuario, EmpRazao and EmpEndereco stay blank, and HoraSW and VersaoSB are
                ' untouched.
                ClicheECF = Space(186)
                VersaoDLL = Space(8)
                LojaECF = Space(4)
                NumeroECF = Space(4)
                MarcaECF = Space(15)
                ModeloECF = Space(20) 'Extra introduzido no Dataregis
                TipoECF = Space(7) 'Extra
                SerieECF = Space(20) 'Extra
                FirmwareECF = Space(4) 'Extra
                MFAdiciona = Space(1)
                DataSW = Space(21)
            DtUsuario = Space(21)

            EmpRazao = Space(40)
            EmpEndereco = Space(69)
            EmpCNPJ = Space(20)
            EmpInscricao = Space(20)

            ' This blank is overwritten by the DataAbertura read below.
            DtMovimento = Space(70)
            ModeloECF = DataRegis_LeTexto(CanalSerial, "Modelo")
            LojaECF = DataRegis_LeInteiro(CanalSerial, "Loja")
            ClicheECF = DataRegis_LeTexto(CanalSerial, "Cliche")
            NumeroECF = DataRegis_LeInteiro(CanalSerial, "ECF")
            SerieECF = DataRegis_LeTexto(CanalSerial, "NumeroSerieECF")
            TipoECF = DataRegis_LeTexto(CanalSerial, "TipoECF")
            EmpCNPJ = DataRegis_LeTexto(CanalSerial, "CNPJ")
            EmpInscricao = DataRegis_LeTexto(CanalSerial, "IE")
            MarcaECF = DataRegis_LeTexto(CanalSerial, "Marca")
            DtMovimento = DataRegis_LeData(CanalSerial, "DataAbertura")
            CCF = DataRegis_LeInteiro(CanalSerial, "CCF")
            CDC = DataRegis_LeInteiro(CanalSerial, "CDC")
            COO = DataRegis_LeInteiro(CanalSerial, "COO")
            CRO = DataRegis_LeInteiro(CanalSerial, "CRO")
            CRZ = DataRegis_LeInteiro(CanalSerial, "CRZ")
            GNF = DataRegis_LeInteiro(CanalSerial, "GNF")
            GRG = DataRegis_LeInteiro(CanalSerial, "GRG")
            GDT = DataRegis_LeMoeda(CanalSerial, "GT")
            ' VBD is the current GT less GTInicial: 1500.00 and 1200.00 give 300.00, the amount
            ' added since the initial total.
            VBD = GDT - DataRegis_LeMoeda(CanalSerial, "GTInicial")

        ElseIf (Impressora = "SWEDA") Then
                ' SWEDA passes the fields themselves to the ECF_* calls, with no local carrying
                ' the buffer. CRO gets 4 characters and VBD 14, against 3 and 18 in the Bematech
                ' branch. MFAdiciona, DataSW, DtUsuario, EmpRazao and EmpEndereco are reset but
                ' not read, and HoraSW and VersaoSB are untouched.
                ClicheECF = Space(186)

                VersaoDLL = Space(8)

                LojaECF = Space(4)
                NumeroECF = Space(4)
                MarcaECF = Space(15)
                ModeloECF = Space(20)
                TipoECF = Space(7)
                SerieECF = Space(20)
                FirmwareECF = Space(4)
                MFAdiciona = Space(1)
                DataSW = Space(21)
                DtUsuario = Space(21)
                CCF = Space(6)
                COO = Space(6)
                CDC = Space(4)
                CRO = Space(4)
                GNF = Space(6)
                GRG = Space(6)
                CRZ = Space(4)
                GDT = Space(18)
                VBD = Space(14)

                'Usuário:
                EmpRazao = Space(40)
                EmpEndereco = Space(69)
                EmpCNPJ = Space(20)
                EmpInscricao = Space(20)

                DtMovimento = Space(70) 'Antes (6) passou no registro a ver (70) para poder carregar a dataentrada

                ' Outputs arrive in the order MarcaECF, ModeloECF, TipoECF.
                ECF_MarcaModeloTipoImpressoraMFD(MarcaECF, ModeloECF, TipoECF)
                ECF_ClicheProprietario(ClicheECF)
                ECF_NumCaixa(NumeroECF)
                ECF_NumeroSerie(SerieECF)
                ECF_NumeroLoja(LojaECF)
                ECF_VersaoFirmware(FirmwareECF)
                ECF_VersaoDll(VersaoDLL)

                ECF_CGC_IE(EmpCNPJ, EmpInscricao)
                ' DtMovimento is stored as returned, without slashes, in its 70-character buffer.
                ECF_DataMovimento(DtMovimento)
                ECF_GrandeTotal(GDT)
                ' GDT gets the comma from the raw buffer, while VBD is first trimmed and passed
                ' through LpNumero.
                GDT = Mid(GDT, 1, Len(GDT) - 2) & "," & Right(GDT, 2)
                ECF_VendaBruta(VBD)
                VBD = LpNumero(Trim(VBD))
                VBD = Mid(VBD, 1, Len(VBD) - 2) & "," & Right(VBD, 2)
                ECF_ContadorComprovantesCreditoMFD(CDC)
                ECF_NumeroCupom(COO)
                ECF_NumeroReducoes(CRZ)
                ' The trim and LpNumero rules for CRZ, GNF, GRG and CCF match the Bematech branch;
                ' CDC, COO and CRO are stored as returned.
                CRZ = LpNumero(Trim(CRZ))
                ECF_NumeroOperacoesNaoFiscais(GNF)
                GNF = LpNumero(GNF)
                ECF_ContadorRelatoriosGerenciaisMFD(GRG)
                GRG = LpNumero(GRG)
                ECF_ContadorCupomFiscalMFD(CCF)
                CCF = LpNumero(Trim(CCF))
                ECF_NumeroIntervencoes(CRO)

            ElseIf (Impressora = "ELGIN") Then
                ' ELGIN gives FirmwareECF 8 characters and HoraSW 10. VersaoDLL, MFAdiciona,
                ' DtUsuario, EmpRazao and EmpEndereco are reset but not read, so they stay blank,
                ' and VersaoSB is untouched.
                ClicheECF = Space(186)

                VersaoDLL = Space(8)

                LojaECF = Space(4)
                NumeroECF = Space(4)
                MarcaECF = Space(15)
                ModeloECF = Space(20)
                TipoECF = Space(7)
                SerieECF = Space(20)
                FirmwareECF = Space(8)
                MFAdiciona = Space(1)
                DataSW = Space(21)
                HoraSW = Space(10)
                DtUsuario = Space(21)
                CCF = Space(6)
                COO = Space(6)
                CDC = Space(4)
                CRO = Space(4)
                GNF = Space(6)
                GRG = Space(6)
                CRZ = Space(4)
                GDT = Space(18)
                VBD = Space(14)

                'Usuário:
                EmpRazao = Space(40)
                EmpEndereco = Space(69)
                EmpCNPJ = Space(18)
                EmpInscricao = Space(15)

                DtMovimento = Space(6)

                ' Totals are read first: GDT gets the comma from its raw buffer, and VBD is
                ' trimmed and passed through LpNumero before the comma goes in.
                Elgin_GrandeTotal(GDT)
                GDT = Mid(GDT, 1, Len(GDT) - 2) & "," & Right(GDT, 2)
                Elgin_VendaBruta(VBD)
                VBD = LpNumero(Trim(VBD))
                VBD = Mid(VBD, 1, Len(VBD) - 2) & "," & Right(VBD, 2)

                Elgin_DataMovimento(DtMovimento)
                ' The six-character date is split 2+2+2, the same as in the Bematech branch.
                DtMovimento = Mid(DtMovimento, 1, 2) & "/" & Mid(DtMovimento, 3, 2) & "/" & Mid(DtMovimento, 5, 2)
                Elgin_MarcaModeloTipoImpressoraMFD(MarcaECF, ModeloECF, TipoECF)

                Elgin_ClicheProprietario(ClicheECF)

                Elgin_NumeroCaixa(NumeroECF)
                Elgin_NumeroSerie(SerieECF)
                Elgin_NumeroLoja(LojaECF)
                Elgin_VersaoFirmware(FirmwareECF)

                Elgin_CGC_IE(EmpCNPJ, EmpInscricao)

                ' DataSW and HoraSW come back as separate outputs, so unlike the Daruma branches
                ' neither is sliced afterwards.
                Elgin_DataHoraSoftwareBasico(DataSW, HoraSW)

                Elgin_ContadorComprovantesCreditoMFD(CDC)
                Elgin_NumeroCupom(COO)
                Elgin_NumeroReducoes(CRZ)
                ' CRZ and CCF are trimmed before LpNumero, GNF and GRG are not, and CDC, COO and
                ' CRO are stored as returned.
                CRZ = LpNumero(Trim(CRZ))

                Elgin_NumeroOperacoesNaoFiscais(GNF)
                GNF = LpNumero(GNF)
                Elgin_ContadorRelatoriosGerenciaisMFD(GRG)
                GRG = LpNumero(GRG)
                Elgin_ContadorCupomFiscalMFD(CCF)
                CCF = LpNumero(Trim(CCF))
                Elgin_NumeroIntervencoes(CRO)
            End If
        End If
    End Function
End Class
