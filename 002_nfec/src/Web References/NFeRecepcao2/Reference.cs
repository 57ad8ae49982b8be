// Web reference (SOAP 1.2 client) of the SEFAZ service NfeRecepcao2; the caller sets Url.
using System.Web.Services;
using System.Web.Services.Description;
using System.Web.Services.Protocols;
using System.Xml;
using System.Xml.Serialization;

namespace nfec.NFeRecepcao2
{
    [WebServiceBinding(Name = "NfeRecepcao2Soap12", Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeRecepcao2")]
    public class NfeRecepcao2 : SoapHttpClientProtocol
    {
        /// <summary>
        /// The SOAP header of each call; being InOut, a header returned by the service is written
        /// back here, so cUF and versaoDados must be set before calling.
        /// </summary>
        public nfeCabecMsg nfeCabecMsgValue;

        public NfeRecepcao2()
        {
            // Switches the envelope from the default SOAP 1.1 to SOAP 1.2, the version the Soap12
            // binding declares.
            this.SoapVersion = SoapProtocolVersion.Soap12;
        }

        [SoapHeader("nfeCabecMsgValue", Direction = SoapHeaderDirection.InOut)]
        [SoapDocumentMethod("http://www.portalfiscal.inf.br/nfe/wsdl/NfeRecepcao2/nfeRecepcaoLote2", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Bare)]
        [return: XmlElement(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeRecepcao2")]
        public XmlNode nfeRecepcaoLote2([XmlElement(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeRecepcao2")] XmlNode nfeDadosMsg)
        {
            // The lot node passed as nfeDadosMsg becomes the body element itself (Bare style);
            // item 0 of what Invoke returns is the reply node.
            return (XmlNode)this.Invoke("nfeRecepcaoLote2", new object[] { nfeDadosMsg })[0];
        }
    }

    [XmlType(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeRecepcao2")]
    [XmlRoot(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeRecepcao2", IsNullable = false)]
    public class nfeCabecMsg : SoapHeader
    {
        /// <summary>
        /// Serialized as child elements of the header in declaration order; a null field is not
        /// written.
        /// </summary>
        public string cUF;
        public string versaoDados;
    }
}
