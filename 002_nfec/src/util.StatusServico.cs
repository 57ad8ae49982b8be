/*
 * Checks a service's status by building a consStatServ XML request, sending it through one of two
 * SOAP client classes picked by the endpoint URL, and returning the cStat value from the reply.
 * The version and UF are read from the current user's Software\NFe registry key, and the client
 * certificate is found by its serial number. When trace is set, the request and the reply are
 * shown in message boxes.
 */
using System;
using System.Xml;
using System.Security.Cryptography.X509Certificates;
using System.Windows.Forms;
using Microsoft.Win32;

namespace nfec
{
    partial class util
    {
        public string NfeStatusServico(string cUF, string tpAmb, string noSerieCert, string hostWS, bool trace)
        {
            string retorno;
            Certificado cert = new Certificado();

			RegistryKey myKey;
			myKey = Registry.CurrentUser.OpenSubKey("Software\\NFe\\", true);

			// Because the test is IndexOf > 0, a URL containing "-nfe.asmx" anywhere after its
			// first character takes the header-based client, which takes the request as an
			// XmlNode; every other URL takes the string-based client.
			if (hostWS.IndexOf(("-nfe.asmx")) > 0)
                {
                    nfec.NFeStatusServico2.NfeStatusServico2 sefazStatusServico = new nfec.NFeStatusServico2.NfeStatusServico2();
                    nfec.NFeStatusServico2.nfeCabecMsg cabecMsg = new nfec.NFeStatusServico2.nfeCabecMsg();

					// The SOAP header gets the registry UF converted by CodUFIBGE, while the
					// request body below uses the cUF parameter as passed.
					cabecMsg.cUF = CodUFIBGE(myKey.GetValue("UF").ToString()).ToString();
					cabecMsg.versaoDados = myKey.GetValue("Versao").ToString();

					sefazStatusServico.Url = hostWS;

					sefazStatusServico.nfeCabecMsgValue = cabecMsg;

					sefazStatusServico.ClientCertificates.Add(cert.BuscaNroSerie(noSerieCert));

					string cteStatusServico = "<consStatServ versao=\"" + cabecMsg.versaoDados  + "\" xmlns=\"http://www.portalfiscal.inf.br/nfe\"><tpAmb>" + tpAmb + "</tpAmb><cUF>" + cUF + "</cUF><xServ>STATUS</xServ></consStatServ>";

					XmlDocument StatusServico = new XmlDocument();
					// The string is parsed so that its root element can be passed as a node;
					// malformed content throws XmlException here.
					StatusServico.LoadXml(cteStatusServico);

					if (trace)
					{
						MessageBox.Show(StatusServico.DocumentElement.InnerXml, "cteStatusServico");
					}

					XmlNode xmlStatusServico = sefazStatusServico.nfeStatusServicoNF2(StatusServico.DocumentElement);

					sefazStatusServico.Dispose();

					if (trace)
					{
						MessageBox.Show(xmlStatusServico.InnerXml, "xmlStatusServico");
					}

					string strXMLStatus = xmlStatusServico.InnerXml;

					retorno = RetornaValorTag(strXMLStatus, "cStat");

					// Any ">" left in the extracted cStat text is removed.
					retorno = retorno.Replace(">", string.Empty);

					strXMLStatus = retorno;

					myKey.Close();

					// If no cStat value was extracted, the whole inner text of the reply is
					// returned.
					if (strXMLStatus == string.Empty) { strXMLStatus = xmlStatusServico.InnerText; }

					retorno = strXMLStatus;
				}
				else
				{

					nfec.sefazNfeStatusServico.NfeStatusServico sefazStatusServico = new nfec.sefazNfeStatusServico.NfeStatusServico();

					sefazStatusServico.Url = hostWS;

					sefazStatusServico.ClientCertificates.Add(cert.BuscaNroSerie(noSerieCert));

					string versao = "";
					// In this branch, both the version and the UF in the body come from the
					// registry.
					string cteStatusServico = "<consStatServ versao=\"" + myKey.GetValue("Versao").ToString() + "\" xmlns=\"http://www.portalfiscal.inf.br/nfe\"><tpAmb>" + tpAmb + "</tpAmb><cUF>" + CodUFIBGE(myKey.GetValue("UF").ToString()).ToString() + "</cUF><xServ>STATUS</xServ></consStatServ>";
					
					if (trace)
					{
						MessageBox.Show(versao + "\n" + cteStatusServico, "XML Envio");
					}

					string strXMLStatus = sefazStatusServico.nfeStatusServicoNF(versao, cteStatusServico);

					sefazStatusServico.Dispose();
					myKey.Close();

					if (trace)
					{
						MessageBox.Show(strXMLStatus, "Retorno Status Serviço");
					}

					// The cStat value is taken directly from the string reply.
					retorno = RetornaValorTag(strXMLStatus, "cStat");
				}

				return retorno;
		}
    }
}
