// Web reference (SOAP 1.1 client) of the SEFAZ version 1 service NfeInutilizacao: header and message as strings; the caller sets Url.
using System.Web.Services;
using System.Web.Services.Protocols;

namespace nfec.sefazNfeInutilizacaoNF
{
    [WebServiceBinding(Name = "NfeInutilizacaoSoap", Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeInutilizacao")]
    public class NfeInutilizacao : SoapHttpClientProtocol
    {
        [SoapDocumentMethod("http://www.portalfiscal.inf.br/nfe/wsdl/NfeInutilizacao/nfeInutilizacaoNF")]
        public string nfeInutilizacaoNF(string nfeCabecMsg, string nfeDadosMsg)
        {
            return (string)this.Invoke("nfeInutilizacaoNF", new object[] { nfeCabecMsg, nfeDadosMsg })[0];
        }
    }
}
