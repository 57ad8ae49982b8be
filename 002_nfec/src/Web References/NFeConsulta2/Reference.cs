// Web reference (SOAP 1.2 client) of the SEFAZ service NfeConsulta2; the caller sets Url.
using System.Web.Services;
using System.Web.Services.Description;
using System.Web.Services.Protocols;
using System.Xml;
using System.Xml.Serialization;

namespace nfec.NFeConsulta2
{
    [WebServiceBinding(Name = "NfeConsulta2Soap12", Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsulta2")]
    public class NfeConsulta2 : SoapHttpClientProtocol
    {
        /// <summary>
        /// Sent as the SOAP header of each call and, being InOut, overwritten by a header that
        /// comes back, so fill cUF and versaoDados before calling.
        /// </summary>
        public nfeCabecMsg nfeCabecMsgValue;

        public NfeConsulta2()
        {
            // Without this line the proxy would build a SOAP 1.1 envelope, although the binding is
            // the Soap12 one.
            this.SoapVersion = SoapProtocolVersion.Soap12;
        }

        [SoapHeader("nfeCabecMsgValue", Direction = SoapHeaderDirection.InOut)]
        [SoapDocumentMethod("http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsulta2/nfeConsultaNF2", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Bare)]
        [return: XmlElement(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsulta2")]
        public XmlNode nfeConsultaNF2([XmlElement(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsulta2")] XmlNode nfeDadosMsg)
        {
            // Bare style sends the nfeDadosMsg node as the body element with no wrapper; the first
            // item Invoke returns is the service's reply node.
            return (XmlNode)this.Invoke("nfeConsultaNF2", new object[] { nfeDadosMsg })[0];
        }
    }

    [XmlType(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsulta2")]
    [XmlRoot(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsulta2", IsNullable = false)]
    public class nfeCabecMsg : SoapHeader
    {
        /// <summary>
        /// Serialized as child elements of the header, cUF first, then versaoDados; null fields are
        /// omitted.
        /// </summary>
        public string cUF;
        public string versaoDados;
    }
}
