// Web reference (SOAP 1.1 client) of the SEFAZ version 1 service NfeStatusServico: header and message as strings; the caller sets Url.
using System.Web.Services;
using System.Web.Services.Protocols;

namespace nfec.sefazNfeStatusServico
{
    [WebServiceBinding(Name = "NfeStatusServicoSoap", Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeStatusServico")]
    public class NfeStatusServico : SoapHttpClientProtocol
    {
        [SoapDocumentMethod("http://www.portalfiscal.inf.br/nfe/wsdl/NfeStatusServico/nfeStatusServicoNF")]
        public string nfeStatusServicoNF(string nfeCabecMsg, string nfeDadosMsg)
        {
            return (string)this.Invoke("nfeStatusServicoNF", new object[] { nfeCabecMsg, nfeDadosMsg })[0];
        }
    }
}
