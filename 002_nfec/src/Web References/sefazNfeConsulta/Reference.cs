// Web reference (SOAP 1.1 client) of the SEFAZ version 1 service NfeConsulta: header and message as strings; the caller sets Url.
using System.Web.Services;
using System.Web.Services.Protocols;

namespace nfec.sefazNfeConsulta
{
    [WebServiceBinding(Name = "NfeConsultaSoap", Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsulta")]
    public class NfeConsulta : SoapHttpClientProtocol
    {
        [SoapDocumentMethod("http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsulta/nfeConsultaNF")]
        public string nfeConsultaNF(string nfeCabecMsg, string nfeDadosMsg)
        {
            return (string)this.Invoke("nfeConsultaNF", new object[] { nfeCabecMsg, nfeDadosMsg })[0];
        }
    }
}
