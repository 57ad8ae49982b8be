// Web reference (SOAP 1.2 client) of the SEFAZ service NfeRetRecepcao2; the caller sets Url.
using System.Web.Services;
using System.Web.Services.Description;
using System.Web.Services.Protocols;
using System.Xml;
using System.Xml.Serialization;

namespace nfec.NFeRetRecepcao2
{
    [WebServiceBinding(Name = "NfeRetRecepcao2Soap12", Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeRetRecepcao2")]
    public class NfeRetRecepcao2 : SoapHttpClientProtocol
    {
        /// <summary>
        /// Header sent with each call; because it is InOut, a header in the response is written
        /// back into it, so fill cUF and versaoDados beforehand.
        /// </summary>
        public nfeCabecMsg nfeCabecMsgValue;

        public NfeRetRecepcao2()
        {
            // The default envelope of SoapHttpClientProtocol is SOAP 1.1; this sets SOAP 1.2 to
            // match the Soap12 binding.
            this.SoapVersion = SoapProtocolVersion.Soap12;
        }

        [SoapHeader("nfeCabecMsgValue", Direction = SoapHeaderDirection.InOut)]
        [SoapDocumentMethod("http://www.portalfiscal.inf.br/nfe/wsdl/NfeRetRecepcao2/nfeRetRecepcao2", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Bare)]
        [return: XmlElement(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeRetRecepcao2")]
        public XmlNode nfeRetRecepcao2([XmlElement(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeRetRecepcao2")] XmlNode nfeDadosMsg)
        {
            // With Bare, literal style the nfeDadosMsg node is the body element itself; Invoke
            // returns the response parts, and the first one is the reply node.
            return (XmlNode)this.Invoke("nfeRetRecepcao2", new object[] { nfeDadosMsg })[0];
        }
    }

    [XmlType(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeRetRecepcao2")]
    [XmlRoot(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeRetRecepcao2", IsNullable = false)]
    public class nfeCabecMsg : SoapHeader
    {
        /// <summary>
        /// XmlSerializer writes cUF, then versaoDados, as child elements of the header, omitting a
        /// null one.
        /// </summary>
        public string cUF;
        public string versaoDados;
    }
}
