/* Stand-in for the fiscal-printer, fuel-pump and signing DLLs that TalroLio declares (BemaFI32, BemaMFD2,
   Daruma32, DarumaFrameWork, CONVECF, InterfaceEpson, Elgin, DLLG2, the pump concentrators, sign_bema,
   user32). Every function appends its name to the log file named by TALROLIO_DEVICE_LOG (default
   /tmp/talrolio-devices.log), fills each all-blank text buffer it was handed with zeros, as an idle
   device with empty counters answers, and returns the success value its callers test for; the serial
   readings also leave their text in the file the DLL uses (C:\Retorno.TXT, C:\IMPRESSAO.TXT).
   md5FromFile, genkkey and generateEAD do their real work (MD5 of a file, RSA-1024 key pair, EAD line).
   Build: gcc -shared -fPIC -o libtalrolio-devices.so devices.c -lcrypto */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>
#include <openssl/evp.h>
#include <openssl/bn.h>
#include <openssl/rsa.h>

static void rec(const char *name)
{
    const char *p = getenv("TALROLIO_DEVICE_LOG");
    FILE *f = fopen(p && *p ? p : "/tmp/talrolio-devices.log", "a");
    if (f) { fprintf(f, "%s\n", name); fclose(f); }
}

/* A Windows path names a file as Mono 6.8 leaves it: File.Move and File.Exists take the name as it
   is, streams under MONO_IOMAP=all read backslashes as separators. Writes keep the name as it is;
   reads take it as it is when such a file exists, else with the separators. */
static FILE *abrir(const char *nome, const char *modo)
{
    char p[4096];
    snprintf(p, sizeof p, "%s", nome);
    if (*modo != 'w' && access(p, F_OK) != 0)
        for (char *c = p; *c; c++) if (*c == '\\') *c = '/';
    return fopen(p, modo);
}

static void answer(const char *sig, void **a)
{
    for (int i = 0; sig[i]; i++) {
        char *s = a[i];
        if (sig[i] != 's' || !s || !*s || s[strspn(s, " ")]) continue;
        memset(s, '0', strlen(s));
    }
}

#define ARGS void *a0, void *a1, void *a2, void *a3, void *a4, void *a5, void *a6, void *a7, void *a8, void *a9, \
    void *a10, void *a11, void *a12, void *a13, void *a14, void *a15, void *a16, void *a17, void *a18, void *a19, void *a20
#define LIST { a0, a1, a2, a3, a4, a5, a6, a7, a8, a9, a10, a11, a12, a13, a14, a15, a16, a17, a18, a19, a20 }
#define F(name, ok, sig) int name(ARGS) { void *a[] = LIST; rec(#name); answer(sig, a); return ok; }
/* The serial readings, which the DLL leaves in a fixed file that the library then moves. */
#define W(name, ok, sig, arquivo) int name(ARGS) { void *a[] = LIST; FILE *f; rec(#name); answer(sig, a); \
    if ((f = abrir(arquivo, "w"))) { fprintf(f, "%s\r\n", #name); fclose(f); } return ok; }
#define S(name, sig) char *name(ARGS) { void *a[] = LIST; rec(#name); answer(sig, a); return strdup(""); }

F(Bematech_FI_AberturaDoDia, 1, "ss")
F(Bematech_FI_AbreComprovanteNaoFiscalVinculado, 1, "sss")
F(Bematech_FI_AbreCupomMFD, 1, "sss")
F(Bematech_FI_AbrePortaSerial, 1, "")
F(Bematech_FI_AbreRelatorioGerencialMFD, 1, "s")
F(Bematech_FI_AcionaGaveta, 1, "")
F(Bematech_FI_AcionaGuilhotinaMFD, 1, "s")
F(Bematech_FI_CancelaCupom, 1, "")
F(Bematech_FI_CancelaItemGenerico, 1, "s")
F(Bematech_FI_CGC_IE, 1, "ss")
F(Bematech_FI_ClicheProprietario, 1, "s")
F(Bematech_FI_ContadorComprovantesCreditoMFD, 1, "s")
F(Bematech_FI_ContadorCupomFiscalMFD, 1, "s")
F(Bematech_FI_ContadorRelatoriosGerenciaisMFD, 1, "s")
F(Bematech_FI_DadosUltimaReducaoMFD, 1, "s")
F(Bematech_FI_DataHoraGravacaoUsuarioSWBasicoMFAdicional, 1, "sss")
F(Bematech_FI_DataHoraImpressora, 1, "ss")
F(Bematech_FI_DataMovimento, 1, "s")
F(Bematech_FI_DownloadMFD, 1, "sssss")
F(Bematech_FI_EfetuaFormaPagamento, 1, "ss")
F(Bematech_FI_EstornoNaoFiscalVinculadoMFD, 1, "sss")
F(Bematech_FI_FechaComprovanteNaoFiscalVinculado, 1, "")
F(Bematech_FI_FechaCupomResumido, 1, "ss")
F(Bematech_FI_FechaRelatorioGerencial, 1, "")
F(Bematech_FI_FormatoDadosMFD, 1, "sssssss")
F(Bematech_FI_GeraRegistrosCAT52MFDEx, 1, "sss")
F(Bematech_FI_GeraRelatorioSintegraMFD, 1, "issssssssssssss")
F(Bematech_FI_GrandeTotal, 1, "s")
F(Bematech_FI_HabilitaDesabilitaRetornoEstendidoMFD, 1, "s")
F(Bematech_FI_IniciaFechamentoCupom, 1, "sss")
F(Bematech_FI_LeituraMemoriaFiscalDataMFD, 1, "sss")
F(Bematech_FI_LeituraMemoriaFiscalReducaoMFD, 1, "sss")
W(Bematech_FI_LeituraMemoriaFiscalSerialDataMFD, 1, "sss", "C:\\Retorno.TXT")
W(Bematech_FI_LeituraMemoriaFiscalSerialReducaoMFD, 1, "sss", "C:\\Retorno.TXT")
F(Bematech_FI_LeituraX, 1, "")
W(Bematech_FI_LeituraXSerial, 1, "", "C:\\Retorno.TXT")
F(Bematech_FI_MarcaModeloTipoImpressoraMFD, 1, "sss")
F(Bematech_FI_NomeiaRelatorioGerencialMFD, 1, "ss")
F(Bematech_FI_NumeroCaixa, 1, "s")
F(Bematech_FI_NumeroCupom, 1, "s")
F(Bematech_FI_NumeroIntervencoes, 1, "s")
F(Bematech_FI_NumeroLoja, 1, "s")
F(Bematech_FI_NumeroOperacoesNaoFiscais, 1, "s")
F(Bematech_FI_NumeroReducoes, 1, "s")
F(Bematech_FI_NumeroSerieMFD, 1, "s")
F(Bematech_FI_ProgramaAliquota, 1, "si")
F(Bematech_FI_ProgramaFormaPagamentoMFD, 1, "ss")
F(Bematech_FI_ProgramaHorarioVerao, 1, "")
F(Bematech_FI_ReducaoZ, 1, "ss")
F(Bematech_FI_RelatorioGerencial, 1, "s")
F(Bematech_FI_RetornoAliquotas, 1, "s")
F(Bematech_FI_RetornoImpressora, 1, "ppp")
F(Bematech_FI_RetornoImpressoraMFD, 1, "pppp")
F(Bematech_FI_Sangria, 1, "s")
F(Bematech_FI_StatusEstendidoMFD, 1, "p")
F(Bematech_FI_SubTotal, 1, "s")
F(Bematech_FI_Suprimento, 1, "ss")
F(Bematech_FI_TerminaFechamentoCupom, 1, "s")
F(Bematech_FI_UltimoItemVendido, 1, "s")
F(Bematech_FI_UsaComprovanteNaoFiscalVinculado, 1, "s")
F(Bematech_FI_UsaUnidadeMedida, 1, "s")
F(Bematech_FI_VendaBruta, 1, "s")
F(Bematech_FI_VendeItem, 1, "sssssisss")
F(Bematech_FI_VerificaEstadoImpressora, 1, "ppp")
F(Bematech_FI_VerificaEstadoImpressoraMFD, 1, "pppp")
F(Bematech_FI_VerificaImpressoraLigada, 1, "")
F(Bematech_FI_VerificaZPendente, 1, "s")
F(Bematech_FI_VersaoDll, 1, "s")
F(Bematech_FI_VersaoFirmware, 1, "s")
F(BemaGeraRegistrosTipoE, 1, "sssssssssssssssssssss")
F(RFD_ConvertedaMFDData, 1, "ss")
F(SetClock, 1, "s")
F(VB_CloseSerial, 1, "")
F(VB_CloseSocket, 1, "")
F(VB_OpenSerial, 1, "s")
F(VB_OpenSocket, 1, "s")
F(VB_SendReceiveText, 1, "si")
F(VB_SendText, 1, "s")
F(ECF_AberturaDoDia, 1, "ss")
F(ECF_AbreComprovanteNaoFiscalVinculadoMFD, 1, "ssssss")
F(ECF_AbreCupomMFD, 1, "sss")
F(ECF_AbrePortaSerial, 1, "")
F(ECF_AbreRelatorioGerencialMFD, 1, "s")
F(ECF_AcionaGaveta, 1, "")
F(ECF_CancelaCupom, 1, "")
F(ECF_CancelaItemGenerico, 1, "s")
F(ECF_CGC_IE, 1, "ss")
F(ECF_ClicheProprietario, 1, "s")
F(ECF_ContadorComprovantesCreditoMFD, 1, "s")
F(ECF_ContadorCupomFiscalMFD, 1, "s")
F(ECF_ContadorRelatoriosGerenciaisMFD, 1, "s")
F(ECF_DadosUltimaReducaoMFD, 1, "s")
F(ECF_DataHoraImpressora, 1, "ss")
F(ECF_DataMovimento, 1, "s")
F(ECF_DownloadMFD, 1, "sssss")
F(ECF_EfetuaFormaPagamento, 1, "ss")
F(ECF_EstornoNaoFiscalVinculadoMFD, 1, "sss")
F(ECF_FechaComprovanteNaoFiscalVinculado, 1, "")
F(ECF_FechaCupomResumido, 1, "ss")
F(ECF_FechaRelatorioGerencial, 1, "")
F(ECF_FormatoDadosMFD, 1, "sssssss")
F(ECF_GrandeTotal, 1, "s")
F(ECF_HabilitaDesabilitaRetornoEstendidoMFD, 1, "s")
F(ECF_IniciaFechamentoCupom, 1, "sss")
F(ECF_LeituraMemoriaFiscalData, 1, "ss")
F(ECF_LeituraMemoriaFiscalReducao, 1, "ss")
W(ECF_LeituraMemoriaFiscalSerialData, 1, "ss", "C:\\IMPRESSAO.TXT")
W(ECF_LeituraMemoriaFiscalSerialReducao, 1, "ss", "C:\\IMPRESSAO.TXT")
F(ECF_LeituraX, 1, "")
F(ECF_LeituraXSerial, 1, "")
F(ECF_MarcaModeloTipoImpressoraMFD, 1, "sss")
F(ECF_NomeiaRelatorioGerencialMFD, 1, "ss")
F(ECF_NumCaixa, 1, "s")
F(ECF_NumeroCupom, 1, "s")
F(ECF_NumeroIntervencoes, 1, "s")
F(ECF_NumeroLoja, 1, "s")
F(ECF_NumeroOperacoesNaoFiscais, 1, "s")
F(ECF_NumeroReducoes, 1, "s")
F(ECF_NumeroSerie, 1, "s")
F(ECF_ProgramaAliquota, 1, "si")
F(ECF_ProgramaFormaPagamentoMFD, 1, "ss")
F(ECF_ProgramaHorarioVerao, 1, "")
F(ECF_ReducaoZ, 1, "ss")
F(ECF_RelatorioGerencial, 1, "s")
F(ECF_RelatorioSintegraMFD, 1, "isssssssssssss")
F(ECF_RetornoAliquotas, 1, "s")
F(ECF_RetornoImpressoraMFD, 1, "pppp")
F(ECF_Sangria, 1, "s")
F(ECF_SubTotal, 1, "s")
F(ECF_Suprimento, 1, "ss")
F(ECF_TerminaFechamentoCupom, 1, "s")
F(ECF_UltimoItemVendido, 1, "s")
F(ECF_UsaComprovanteNaoFiscalVinculado, 1, "s")
F(ECF_VendaBruta, 1, "s")
F(ECF_VendeItem, 1, "sssssisss")
F(ECF_VerificaEstadoImpressoraMFD, 1, "pppp")
F(ECF_VerificaFlagCorteMFD, 1, "s")
F(ECF_VerificaImpressoraLigada, 1, "")
F(ECF_VerificaZPendente, 1, "s")
F(ECF_VersaoDll, 1, "s")
F(ECF_VersaoFirmware, 1, "s")
F(Daruma_FI_AbreComprovanteNaoFiscalVinculado, 1, "sss")
F(Daruma_FI_AbreCupom, 1, "s")
F(Daruma_FI_AbrePortaSerial, 1, "")
F(Daruma_FI_AbreRelatorioGerencial, 1, "")
F(Daruma_FI_AcionaGaveta, 1, "")
F(Daruma_FI_CancelaCupom, 1, "")
F(Daruma_FI_CancelaItemGenerico, 1, "s")
F(Daruma_FI_COO, 1, "ss")
F(Daruma_FI_DadosUltimaReducao, 1, "s")
F(Daruma_FI_DataHoraImpressora, 1, "ss")
F(Daruma_FI_EfetuaFormaPagamento, 1, "ss")
F(Daruma_FI_FechaComprovanteNaoFiscalVinculado, 1, "")
F(Daruma_FI_FechaCupomResumido, 1, "ss")
F(Daruma_FI_FechaRelatorioGerencial, 1, "")
F(Daruma_FI_FundoCaixa, 1, "ss")
F(Daruma_FI_GrandeTotal, 1, "s")
F(Daruma_FI_IdentificaConsumidor, 1, "sss")
F(Daruma_FI_IniciaFechamentoCupom, 1, "sss")
F(Daruma_FI_LeituraMemoriaFiscalData, 1, "ss")
F(Daruma_FI_LeituraMemoriaFiscalReducao, 1, "ss")
F(Daruma_FI_LeituraMemoriaFiscalSerialData, 1, "ss")
F(Daruma_FI_LeituraMemoriaFiscalSerialReducao, 1, "ss")
F(Daruma_FI_LeituraX, 1, "")
F(Daruma_FI_LeituraXSerial, 1, "")
F(Daruma_FI_ProgramaAliquota, 1, "si")
F(Daruma_FI_ProgramaFormasPagamento, 1, "s")
F(Daruma_FI_ProgramaHorarioVerao, 1, "")
F(Daruma_FI_ReducaoZ, 1, "ss")
F(Daruma_FI_RelatorioGerencial, 1, "s")
F(Daruma_FI_RetornaErroExtendido, 1, "s")
F(Daruma_FI_RetornarVersaoDLL, 1, "s")
F(Daruma_FI_RetornoAliquotas, 1, "s")
F(Daruma_FI_RetornoImpressora, 1, "ppp")
F(Daruma_FI_Sangria, 1, "s")
F(Daruma_FI_StatusComprovanteNaoFiscalVinculado, 1, "s")
F(Daruma_FI_StatusCupomFiscal, 1, "s")
F(Daruma_FI_StatusRelatorioGerencial, 1, "s")
F(Daruma_FI_SubTotal, 1, "s")
F(Daruma_FI_Suprimento, 1, "ss")
F(Daruma_FI_TerminaFechamentoCupom, 1, "s")
F(Daruma_FI_TipoUltimoDocumento, 1, "s")
F(Daruma_FI_UltimoItemVendido, 1, "s")
F(Daruma_FI_UsaComprovanteNaoFiscalVinculado, 1, "s")
F(Daruma_FI_UsaUnidadeMedida, 1, "s")
F(Daruma_FI_VendaBruta, 1, "s")
F(Daruma_FI_VendeItem, 1, "sssssisss")
F(Daruma_FI_VerificaEstadoImpressora, 1, "ppp")
F(Daruma_FI_VerificaImpressoraLigada, 1, "")
F(Daruma_FI_VerificaZPendente, 1, "s")
F(Daruma_FIMFD_AcionarGuilhotina, 1, "")
F(Daruma_FIMFD_DownloadDaMFD, 1, "ss")
F(Daruma_FIMFD_GerarAtoCotepePafCOO, 1, "ss")
F(Daruma_FIMFD_GerarAtoCotepePafData, 1, "ss")
F(Daruma_FIMFD_GerarMFPAF_Data, 1, "ss")
F(Daruma_FIMFD_ProgramaRelatoriosGerenciais, 1, "s")
F(Daruma_FIMFD_RetornaInformacao, 1, "ss")
F(Daruma_Registry_AlterarRegistry, 1, "sss")
F(Daruma_Registry_MFD_LeituraMFCompleta, 1, "s")
F(Daruma_Registry_Path, 1, "s")
F(Daruma_Sintegra_GerarRegistrosArq, 1, "ssssssssssssss")
F(Daruma_TEF_ImprimirResposta, 1, "sss")
F(confCadastrar_ECF_Daruma, 1, "sss")
F(confHabilitarHorarioVerao_ECF_Daruma, 1, "")
F(eAbrirGaveta_ECF_Daruma, 1, "")
F(eAcionarGuilhotina_ECF_Daruma, 1, "s")
F(eInterpretarAviso_ECF_Daruma, 1, "ip")
F(eInterpretarErro_ECF_Daruma, 1, "ip")
F(eInterpretarRetorno_ECF_Daruma, 1, "ip")
F(eVerificarVersaoDLL_Daruma, 1, "s")
F(iCCDAbrirSimplificado_ECF_Daruma, 1, "ssss")
F(iCCDFechar_ECF_Daruma, 1, "")
F(iCCDImprimirArquivo_ECF_Daruma, 1, "s")
F(iCCDImprimirTexto_ECF_Daruma, 1, "s")
F(iCFAbrir_ECF_Daruma, 1, "sss")
F(iCFAbrirPadrao_ECF_Daruma, 1, "")
F(iCFCancelar_ECF_Daruma, 1, "")
F(iCFCancelarItem_ECF_Daruma, 1, "s")
F(iCFEfetuarPagamento_ECF_Daruma, 1, "sss")
F(iCFEfetuarPagamentoPadrao_ECF_Daruma, 1, "")
F(iCFEncerrarConfigMsg_ECF_Daruma, 1, "s")
F(iCFTotalizarCupom_ECF_Daruma, 1, "ss")
F(iCFTotalizarCupomPadrao_ECF_Daruma, 1, "")
F(iCFVender_ECF_Daruma, 1, "ssssssss")
F(iCFVenderSemDesc_ECF_Daruma, 1, "ssssss")
F(iLeituraX_ECF_Daruma, 1, "")
F(iReducaoZ_ECF_Daruma, 1, "ss")
F(iRGAbrirPadrao_ECF_Daruma, 1, "")
F(iRGFechar_ECF_Daruma, 1, "")
F(iRGImprimirTexto_ECF_Daruma, 1, "s")
F(iSangria_ECF_Daruma, 1, "ss")
F(iSuprimento_ECF_Daruma, 1, "ss")
F(rCFSubTotal_ECF_Daruma, 1, "s")
F(rCFVerificarStatus_ECF_Daruma, 1, "sp")
F(rDataHoraImpressora_ECF_Daruma, 1, "ss")
F(regAlterarValor_Daruma, 1, "ss")
F(rGerarRelatorio_ECF_Daruma, 1, "ssss")
F(rInfoEstentida1_ECF_Daruma, 1, "s")
F(rLeituraX_ECF_Daruma, 1, "")
F(rRetornarDadosReducaoZ_ECF_Daruma, 1, "s")
F(rRetornarInformacao_ECF_Daruma, 1, "ss")
F(rStatusUltimoCmdInt_ECF_Daruma, 1, "pp")
F(rVerificarImpressoraLigada_ECF_Daruma, 1, "")
F(rVerificarReducaoZ_ECF_Daruma, 1, "s")
F(DLLG2_AdicionaParam, 0, "issi")
F(DLLG2_ConfiguraDriver, 0, "iis")
F(DLLG2_DefineTimeout, 0, "ii")
F(DLLG2_EncerraDriver, 0, "i")
F(DLLG2_ExecutaComando, 0, "is")
F(DLLG2_IniciaDriver, 1, "s")
F(DLLG2_LeTimeout, 0, "i")
F(DLLG2_LimpaParams, 0, "i")
S(DLLG2_ListaParams, "isi")
S(DLLG2_ObtemCircunstancia, "isi")
F(DLLG2_ObtemCodErro, 0, "i")
S(DLLG2_ObtemNomeErro, "isi")
S(DLLG2_ObtemNomeLog, "si")
S(DLLG2_ObtemRetornos, "isi")
F(DLLG2_Retorno, 0, "iisisi")
F(DLLG2_SetaArquivoLog, 0, "s")
S(DLLG2_Versao, "si")
F(Gera_AtoCotepe1704, 1, "ssss")
F(Elgin_AberturaDoDia, 1, "ss")
F(Elgin_AbreComprovanteNaoFiscalVinculado, 1, "sss")
F(Elgin_AbreCupomMFD, 1, "sss")
F(Elgin_AbrePortaSerial, 1, "")
F(Elgin_AbreRelatorioGerencialMFD, 1, "s")
F(Elgin_AcionaGaveta, 1, "")
F(Elgin_AcionaGuilhotinaMFD, 1, "s")
F(Elgin_CancelaCupom, 1, "")
F(Elgin_CancelaItemGenerico, 1, "s")
F(Elgin_CGC_IE, 1, "ss")
F(Elgin_ClicheProprietario, 1, "s")
F(Elgin_ContadorComprovantesCreditoMFD, 1, "s")
F(Elgin_ContadorCupomFiscalMFD, 1, "s")
F(Elgin_ContadorRelatoriosGerenciaisMFD, 1, "s")
F(Elgin_DadosUltimaReducaoMFD, 1, "s")
F(Elgin_DataHoraImpressora, 1, "ss")
F(Elgin_DataHoraSoftwareBasico, 1, "ss")
F(Elgin_DataMovimento, 1, "s")
F(Elgin_DownloadMFD, 1, "sssss")
F(Elgin_EfetuaFormaPagamento, 1, "ss")
F(Elgin_EstornoNaoFiscalVinculadoMFD, 1, "sss")
F(Elgin_FechaComprovanteNaoFiscalVinculado, 1, "")
F(Elgin_FechaCupomResumido, 1, "ss")
F(Elgin_FechaRelatorioGerencial, 1, "")
F(Elgin_FlagsFiscais, 1, "p")
F(Elgin_FormatoDadosMFD, 1, "sssssss")
F(Elgin_GeraArquivoATO17Binario, 1, "sssssss")
F(Elgin_GrandeTotal, 1, "s")
F(Elgin_HabilitaDesabilitaRetornoEstendidoMFD, 1, "s")
F(Elgin_IniciaFechamentoCupom, 1, "sss")
F(Elgin_LeituraMemoriaFiscalData, 1, "sss")
F(Elgin_LeituraMemoriaFiscalReducao, 1, "sss")
W(Elgin_LeituraMemoriaFiscalSerialData, 1, "sss", "C:\\IMPRESSAO.TXT")
W(Elgin_LeituraMemoriaFiscalSerialReducao, 1, "sss", "C:\\IMPRESSAO.TXT")
F(Elgin_LeituraX, 1, "")
W(Elgin_LeituraXSerial, 1, "", "C:\\IMPRESSAO.TXT")
F(Elgin_MarcaModeloTipoImpressoraMFD, 1, "sss")
F(Elgin_NomeiaRelatorioGerencialMFD, 1, "ss")
F(Elgin_NumeroCaixa, 1, "s")
F(Elgin_NumeroCupom, 1, "s")
F(Elgin_NumeroIntervencoes, 1, "s")
F(Elgin_NumeroLoja, 1, "s")
F(Elgin_NumeroOperacoesNaoFiscais, 1, "s")
F(Elgin_NumeroReducoes, 1, "s")
F(Elgin_NumeroSerie, 1, "s")
F(Elgin_ProgramaAliquota, 1, "si")
F(Elgin_ProgramaFormaPagamentoMFD, 1, "ss")
F(Elgin_ProgramaHorarioVerao, 1, "")
F(Elgin_ReducaoZ, 1, "ss")
F(Elgin_RelatorioGerencial, 1, "s")
F(Elgin_RelatorioSintegraMFD, 1, "isssssssssssss")
F(Elgin_RetornoAliquotas, 1, "s")
F(Elgin_RetornoImpressora, 1, "ps")
F(Elgin_Sangria, 1, "s")
F(Elgin_SubTotal, 1, "s")
F(Elgin_Suprimento, 1, "ss")
F(Elgin_TerminaFechamentoCupom, 1, "s")
F(Elgin_UltimoItemVendido, 1, "s")
F(Elgin_UsaComprovanteNaoFiscalVinculado, 1, "s")
F(Elgin_VendaBruta, 1, "s")
F(Elgin_VendeItem, 1, "sssssisss")
F(Elgin_VerificaEstadoImpressoraMFD, 1, "pppp")
F(Elgin_VerificaImpressoraLigada, 1, "")
F(Elgin_VerificaZPendente, 1, "p")
F(Elgin_VersaoFirmware, 1, "s")
F(EPSON_Config_Aliquota, 0, "si")
F(EPSON_Config_Forma_Pagamento, 0, "iis")
F(EPSON_Config_Horario_Verao_Habilita, 0, "")
F(EPSON_Config_Relatorio_Gerencial, 0, "s")
F(EPSON_Fiscal_Abrir_Cupom, 0, "ssssi")
F(EPSON_Fiscal_Cancelar_Cupom, 0, "")
F(EPSON_Fiscal_Cancelar_Item, 0, "s")
F(EPSON_Fiscal_Dados_Usuario, 0, "ssssi")
F(EPSON_Fiscal_Desconto_Acrescimo_Subtotal, 0, "siii")
F(EPSON_Fiscal_Fechar_Cupom, 0, "ii")
F(EPSON_Fiscal_Fechar_CupomEx, 0, "s")
F(EPSON_Fiscal_Mensagem_Aplicacao, 0, "ss")
F(EPSON_Fiscal_Obter_SubTotal, 0, "s")
F(EPSON_Fiscal_Pagamento, 0, "ssiss")
F(EPSON_Fiscal_Vender_Item, 0, "sssissisi")
F(EPSON_Impressora_Abrir_Gaveta, 0, "")
F(EPSON_Impressora_Cortar_Papel, 0, "")
F(EPSON_NaoFiscal_Abrir_CCD, 0, "ssis")
F(EPSON_NaoFiscal_Abrir_Relatorio_Gerencial, 0, "s")
F(EPSON_NaoFiscal_Cancelar_CCD, 0, "ssiss")
F(EPSON_NaoFiscal_Fechar_CCD, 0, "i")
F(EPSON_NaoFiscal_Fechar_Relatorio_Gerencial, 0, "i")
F(EPSON_NaoFiscal_Fundo_Troco, 0, "si")
F(EPSON_NaoFiscal_Imprimir_Linha, 0, "s")
F(EPSON_NaoFiscal_Sangria, 0, "si")
F(EPSON_Obter_Arquivos_Binarios, 0, "ssiss")
F(EPSON_Obter_AtoCOTEPE_SeparadoEX, 0, "si")
F(EPSON_Obter_Cliche_Usuario, 0, "s")
F(EPSON_Obter_Contadores, 0, "s")
F(EPSON_Obter_Dados_Arquivos_MF_MFD, 0, "ssiiiisss")
F(EPSON_Obter_Dados_Impressora, 0, "s")
F(EPSON_Obter_Dados_MF_MFD, 0, "ssiiiis")
F(EPSON_Obter_Dados_Ultima_RZ, 0, "s")
F(EPSON_Obter_Estado_Cupom, 0, "s")
F(EPSON_Obter_Estado_MFD, 0, "s")
F(EPSON_Obter_GT, 0, "s")
F(EPSON_Obter_Hora_Relogio, 0, "s")
F(EPSON_Obter_Numero_ECF_Loja, 0, "s")
F(EPSON_Obter_Numero_Ultimo_Item, 0, "s")
F(EPSON_Obter_Tabela_Aliquotas, 0, "s")
F(EPSON_Obter_Versao_DLL, 0, "s")
F(EPSON_RelatorioFiscal_LeituraX, 0, "")
F(EPSON_RelatorioFiscal_RZ, 0, "ssis")
F(EPSON_RelatorioFiscal_Salvar_LeituraX, 0, "s")
F(EPSON_Serial_Abrir_Porta, 0, "ii")
F(AlteraDataHora, 0, "s")
F(AlteraModoFuncionamento, 0, "ss")
F(Finalizar, 0, "")
F(InicializaComunicacao, 0, "s")
F(LeAbastecidaTxt, 0, "ss")
F(LeStatusTxt, 0, "s")
F(Medliq_AlteraVL, 0, "ss")
F(Medliq_EncerranteLT, 0, "ss")
F(BlockInput, 1, "i")
F(CloseWindow, 1, "p")
F(GetSystemMenu, 1, "pi")
F(MoveWindow, 1, "piiiii")
F(RemoveMenu, 1, "pii")
F(SendMessage, 1, "piii")
F(SetForegroundWindow, 1, "p")
F(ShowWindow, 1, "pi")
F(VwTech_AlteraDH, 0, "s")
F(VwTech_AlteraVL, 0, "ss")
F(VwTech_ApagaVenda, 0, "s")
F(VwTech_ConectaCOM, 0, "ssi")
F(VwTech_ConectaTCP, 0, "iss")
F(VwTech_DescontaCOM, 0, "")
F(VwTech_DescontaTCP, 0, "")
F(VwTech_EncerranteLT, 0, "ss")
F(VwTech_LerVenda, 0, "s")

static int md5(const char *arquivo, unsigned char *h)
{
    FILE *f = abrir(arquivo, "rb");
    if (!f) return 0;
    EVP_MD_CTX *c = EVP_MD_CTX_new();
    unsigned char b[8192];
    size_t n;
    EVP_DigestInit_ex(c, EVP_md5(), NULL);
    while ((n = fread(b, 1, sizeof b, f)) > 0) EVP_DigestUpdate(c, b, n);
    EVP_DigestFinal_ex(c, h, NULL);
    EVP_MD_CTX_free(c);
    fclose(f);
    return 1;
}

/* Writes the number as hex, left-padded with zeros to the width of the caller's buffer (256). */
static void hex(const BIGNUM *v, char *out)
{
    char *h = BN_bn2hex(v);
    size_t w = strlen(out), n = strlen(h);
    if (n <= w) { memset(out, '0', w - n); memcpy(out + w - n, h, n); }
    OPENSSL_free(h);
}

int md5FromFile(const char *arquivo, char *md5hex)
{
    unsigned char h[16];
    rec("md5FromFile");
    if (!md5(arquivo, h) || strlen(md5hex) < 32) return 0;
    for (int i = 0; i < 16; i++) sprintf(md5hex + 2 * i, "%02x", h[i]);
    return 1;
}

int genkkey(char *publica, char *privada)
{
    BIGNUM *n = NULL, *d = NULL;
    EVP_PKEY *k = EVP_RSA_gen(1024);
    rec("genkkey");
    if (!k || !EVP_PKEY_get_bn_param(k, "n", &n) || !EVP_PKEY_get_bn_param(k, "d", &d)) return 0;
    hex(n, publica);
    hex(d, privada);
    BN_free(n); BN_free(d); EVP_PKEY_free(k);
    return 1;
}

/* RSA-1024 PKCS#1 v1.5 signature of the file's MD5 with the key pair from genkkey (e = 65537);
   with Assinar "1" the line EAD<signature> is appended to the file. */
int generateEAD(const char *arquivo, const char *publica, const char *privada, char *ead, const char *assinar)
{
    static const unsigned char info[] = { 0x30, 0x20, 0x30, 0x0c, 0x06, 0x08, 0x2a, 0x86, 0x48, 0x86, 0xf7, 0x0d, 0x02, 0x05, 0x05, 0x00, 0x04, 0x10 };
    unsigned char m[128];
    BIGNUM *n = NULL, *d = NULL, *s = BN_new(), *x = NULL;
    BN_CTX *ctx = BN_CTX_new();
    int ok = 0;
    rec("generateEAD");
    memset(m, 0xff, sizeof m);
    m[0] = 0; m[1] = 1; m[128 - 16 - sizeof info - 1] = 0;
    memcpy(m + 128 - 16 - sizeof info, info, sizeof info);
    if (md5(arquivo, m + 112) && BN_hex2bn(&n, publica) && BN_hex2bn(&d, privada) && BN_num_bits(n) == 1024
        && (x = BN_bin2bn(m, sizeof m, NULL)) && BN_mod_exp(s, x, d, n, ctx)) {
        char *h = BN_bn2hex(s), linha[257];
        memset(linha, '0', 256 - strlen(h));
        strcpy(linha + 256 - strlen(h), h);
        OPENSSL_free(h);
        if (strlen(ead) >= 256) memcpy(ead, linha, 256);
        ok = 1;
        if (assinar && strcmp(assinar, "1") == 0) {
            FILE *f = abrir(arquivo, "ab");
            ok = f && fprintf(f, "EAD%s\r\n", linha) > 0;
            if (f) fclose(f);
        }
    }
    BN_free(n); BN_free(d); BN_free(s); BN_free(x); BN_CTX_free(ctx);
    return ok;
}
