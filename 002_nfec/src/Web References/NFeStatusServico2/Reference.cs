// Web reference (SOAP 1.2 client) of the SEFAZ service NfeStatusServico2; the caller sets Url.
using System.Web.Services;
using System.Web.Services.Description;
using System.Web.Services.Protocols;
using System.Xml;
using System.Xml.Serialization;

namespace nfec.NFeStatusServico2
{
    [WebServiceBinding(Name = "NfeStatusServico2Soap12", Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeStatusServico2")]
    public class NfeStatusServico2 : SoapHttpClientProtocol
    {
        /// <summary>
        /// Header attached to every request; being InOut, it is overwritten by a header the service
        /// sends back, so set cUF and versaoDados before each status call.
        /// </summary>
        public nfeCabecMsg nfeCabecMsgValue;

        public NfeStatusServico2()
        {
            // Sets SOAP 1.2 in place of the default SOAP 1.1 envelope, as the binding name Soap12
            // requires.
            this.SoapVersion = SoapProtocolVersion.Soap12;
        }

        [SoapHeader("nfeCabecMsgValue", Direction = SoapHeaderDirection.InOut)]
        [SoapDocumentMethod("http://www.portalfiscal.inf.br/nfe/wsdl/NfeStatusServico2/nfeStatusServicoNF2", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Bare)]
        [return: XmlElement(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeStatusServico2")]
        public XmlNode nfeStatusServicoNF2([XmlElement(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeStatusServico2")] XmlNode nfeDadosMsg)
        {
            // Bare style sends the nfeDadosMsg node as the body element with no wrapper element;
            // Invoke returns an array of response parts, and item 0 is the reply node.
            return (XmlNode)this.Invoke("nfeStatusServicoNF2", new object[] { nfeDadosMsg })[0];
        }
    }

    [XmlType(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeStatusServico2")]
    [XmlRoot(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeStatusServico2", IsNullable = false)]
    public class nfeCabecMsg : SoapHeader
    {
        /// <summary>
        /// These fields become child elements of the header in declaration order; a field left null
        /// is not serialized.
        /// </summary>
        public string cUF;
        public string versaoDados;
    }
}
