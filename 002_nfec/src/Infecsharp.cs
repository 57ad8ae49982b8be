// Interface COM da classe nfecsharp: os membros públicos que ela implementa.
using System.Runtime.InteropServices;

namespace nfec
{
    /// <summary>
    /// ComVisible exposes this interface to COM, and the order in which members are declared sets
    /// their slots in the COM interface, so new members belong at the end, not between existing
    /// ones.
    /// </summary>
    [ComVisible(true)]
    public interface Infecsharp
    {
        string GerarLote(string pathNFe, int idLote);
        string NfeStatusServico();
        string AssinarArquivoXML(string pathArquivo, string tagURI);
        bool ValidarArquivoXML(string pathArquivo, string schema);
        string NfeInutilizacao(string ano, string nNFIni, string nNFFin, string xJust);
        string NfeRetRecepcao(string nRec);
        string NfeRecepcao(string pathLoteXML);
        string NfeConsulta(string chNFe);
        string NfeCancelamento(string chNFe, string nProt, string xJust);
        string ChaveAcessoNFe(string cUF, string dtEmissao, string cnpjEmissor, int modelo, int serie, int noNFe, int tpEmis, int codNum);
        /// <summary>
        /// Returns nothing; nfecsharp.NFeDanfe has no catch block, so a failure reaches the COM
        /// caller as an exception.
        /// </summary>
        void NFeDanfe(string pathXML, string pathPDF, int tipoImp, bool formSeguranca);
    }
}
