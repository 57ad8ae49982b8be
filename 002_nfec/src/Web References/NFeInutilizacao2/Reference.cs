// Web reference (SOAP 1.2 client) of the SEFAZ service NfeInutilizacao2; the caller sets Url.
using System.Web.Services;
using System.Web.Services.Description;
using System.Web.Services.Protocols;
using System.Xml;
using System.Xml.Serialization;

namespace nfec.NFeInutilizacao2
{
    [WebServiceBinding(Name = "NfeInutilizacao2Soap12", Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeInutilizacao2")]
    public class NfeInutilizacao2 : SoapHttpClientProtocol
    {
        /// <summary>
        /// Header attached to each request; as an InOut header, it also receives the header the
        /// service returns, so set cUF and versaoDados before each call.
        /// </summary>
        public nfeCabecMsg nfeCabecMsgValue;

        public NfeInutilizacao2()
        {
            // SOAP 1.2 must be chosen here, because SoapHttpClientProtocol builds SOAP 1.1
            // envelopes by default and the binding is Soap12.
            this.SoapVersion = SoapProtocolVersion.Soap12;
        }

        [SoapHeader("nfeCabecMsgValue", Direction = SoapHeaderDirection.InOut)]
        [SoapDocumentMethod("http://www.portalfiscal.inf.br/nfe/wsdl/NfeInutilizacao2/nfeInutilizacaoNF2", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Bare)]
        [return: XmlElement(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeInutilizacao2")]
        public XmlNode nfeInutilizacaoNF2([XmlElement(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeInutilizacao2")] XmlNode nfeDadosMsg)
        {
            // Bare, literal style puts the nfeDadosMsg node directly into the body; Invoke returns
            // the response parts as an array, and element 0 is the reply node.
            return (XmlNode)this.Invoke("nfeInutilizacaoNF2", new object[] { nfeDadosMsg })[0];
        }
    }

    [XmlType(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeInutilizacao2")]
    [XmlRoot(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeInutilizacao2", IsNullable = false)]
    public class nfeCabecMsg : SoapHeader
    {
        /// <summary>
        /// XmlSerializer emits these as child elements of the header in this order, skipping any
        /// field left null.
        /// </summary>
        public string cUF;
        public string versaoDados;
    }
}
