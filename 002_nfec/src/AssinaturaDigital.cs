// Assinatura digital (XMLDSig) de um XML da NF-e: assina o elemento tagUri pelo seu Id, com o certificado dado.
using System;
using System.Security.Cryptography.X509Certificates;
using System.Security.Cryptography.Xml;
using System.Xml;

namespace nfec
{
    public class AssinaturaDigital
    {
        public string XMLStringAssinado;
        public string mensagemResultado;

        /// <summary>
        /// Assina o único elemento tagUri do XML (referência "#" + Id, transformações enveloped e C14N,
        /// RSA-SHA1 como pede a NF-e) e põe a Signature no fim do elemento pai. Retorna 0 quando assinou.
        /// </summary>
        public int Assinar(string xml, string tagUri, X509Certificate2 certificado)
        {
            try
            {
                XmlDocument doc = new XmlDocument();
                doc.LoadXml(xml);
                XmlNodeList tags = doc.GetElementsByTagName(tagUri);
                if (tags.Count != 1)
                {
                    mensagemResultado = "A tag " + tagUri + " deve existir uma única vez no XML (encontradas: " + tags.Count + ")";
                    return 1;
                }
                XmlElement elemento = (XmlElement)tags[0];
                SignedXml assinado = new SignedXml(doc);
                assinado.SigningKey = certificado.PrivateKey;
                assinado.SignedInfo.SignatureMethod = SignedXml.XmlDsigRSASHA1Url;
                Reference referencia = new Reference("#" + elemento.GetAttribute("Id"));
                referencia.DigestMethod = SignedXml.XmlDsigSHA1Url;
                referencia.AddTransform(new XmlDsigEnvelopedSignatureTransform());
                referencia.AddTransform(new XmlDsigC14NTransform());
                assinado.AddReference(referencia);
                KeyInfo keyInfo = new KeyInfo();
                keyInfo.AddClause(new KeyInfoX509Data(certificado));
                assinado.KeyInfo = keyInfo;
                assinado.ComputeSignature();
                elemento.ParentNode.AppendChild(doc.ImportNode(assinado.GetXml(), true));
                XMLStringAssinado = doc.OuterXml;
                mensagemResultado = "Assinatura realizada com sucesso";
                return 0;
            }
            catch (Exception ex)
            {
                mensagemResultado = "Erro ao assinar o XML: " + ex.Message;
                return 2;
            }
        }
    }
}
