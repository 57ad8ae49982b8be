// Web reference (SOAP 1.1 client) of the SEFAZ version 1 service NfeRecepcao: header and message as strings; the caller sets Url.
using System.Web.Services;
using System.Web.Services.Protocols;

namespace nfec.sefazNfeRecepcao
{
    [WebServiceBinding(Name = "NfeRecepcaoSoap", Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeRecepcao")]
    public class NfeRecepcao : SoapHttpClientProtocol
    {
        [SoapDocumentMethod("http://www.portalfiscal.inf.br/nfe/wsdl/NfeRecepcao/nfeRecepcaoLote")]
        public string nfeRecepcaoLote(string nfeCabecMsg, string nfeDadosMsg)
        {
            return (string)this.Invoke("nfeRecepcaoLote", new object[] { nfeCabecMsg, nfeDadosMsg })[0];
        }
    }
}
