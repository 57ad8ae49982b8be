// Web reference (SOAP 1.2 client) of the SEFAZ service NfeCancelamento2; the caller sets Url.
using System.Web.Services;
using System.Web.Services.Description;
using System.Web.Services.Protocols;
using System.Xml;
using System.Xml.Serialization;

namespace nfec.NFeCancelamento2
{
    [WebServiceBinding(Name = "NfeCancelamento2Soap12", Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeCancelamento2")]
    public class NfeCancelamento2 : SoapHttpClientProtocol
    {
        /// <summary>
        /// Header sent with every call; being InOut, a header the service returns is written back
        /// into this field, so set cUF and versaoDados before each call.
        /// </summary>
        public nfeCabecMsg nfeCabecMsgValue;

        public NfeCancelamento2()
        {
            // Replaces the default SOAP 1.1 envelope with SOAP 1.2, the version the binding name
            // Soap12 declares.
            this.SoapVersion = SoapProtocolVersion.Soap12;
        }

        [SoapHeader("nfeCabecMsgValue", Direction = SoapHeaderDirection.InOut)]
        [SoapDocumentMethod("http://www.portalfiscal.inf.br/nfe/wsdl/NfeCancelamento2/nfeCancelamentoNF2", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Bare)]
        [return: XmlElement(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeCancelamento2")]
        public XmlNode nfeCancelamentoNF2([XmlElement(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeCancelamento2")] XmlNode nfeDadosMsg)
        {
            // With Bare, literal style the nfeDadosMsg node itself becomes the body element;
            // Invoke returns the response parts as an array, and item 0 is the returned node.
            return (XmlNode)this.Invoke("nfeCancelamentoNF2", new object[] { nfeDadosMsg })[0];
        }
    }

    [XmlType(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeCancelamento2")]
    [XmlRoot(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeCancelamento2", IsNullable = false)]
    public class nfeCabecMsg : SoapHeader
    {
        /// <summary>
        /// XmlSerializer writes these fields as child elements of the header in declaration order,
        /// and leaves out a field that is null.
        /// </summary>
        public string cUF;
        public string versaoDados;
    }
}
