// Web reference (SOAP 1.1 client) of the SEFAZ version 1 service NfeRetRecepcao: header and message as strings; the caller sets Url.
using System.Web.Services;
using System.Web.Services.Protocols;

namespace nfec.sefazNfeRetRecepcao
{
    [WebServiceBinding(Name = "NfeRetRecepcaoSoap", Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeRetRecepcao")]
    public class NfeRetRecepcao : SoapHttpClientProtocol
    {
        [SoapDocumentMethod("http://www.portalfiscal.inf.br/nfe/wsdl/NfeRetRecepcao/nfeRetRecepcao")]
        public string nfeRetRecepcao(string nfeCabecMsg, string nfeDadosMsg)
        {
            return (string)this.Invoke("nfeRetRecepcao", new object[] { nfeCabecMsg, nfeDadosMsg })[0];
        }
    }
}
