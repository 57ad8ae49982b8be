// Web reference (SOAP 1.1 client) of the SEFAZ version 1 service NfeCancelamento: header and message as strings; the caller sets Url.
using System.Web.Services;
using System.Web.Services.Protocols;

namespace nfec.sefazNfeCancelamento
{
    [WebServiceBinding(Name = "NfeCancelamentoSoap", Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeCancelamento")]
    public class NfeCancelamento : SoapHttpClientProtocol
    {
        [SoapDocumentMethod("http://www.portalfiscal.inf.br/nfe/wsdl/NfeCancelamento/nfeCancelamentoNF")]
        public string nfeCancelamentoNF(string nfeCabecMsg, string nfeDadosMsg)
        {
            return (string)this.Invoke("nfeCancelamentoNF", new object[] { nfeCabecMsg, nfeDadosMsg })[0];
        }
    }
}
