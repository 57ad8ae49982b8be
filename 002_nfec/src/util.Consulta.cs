/*
 * Queries the status of one NFe by access key, choosing between two web-service clients by the
 * text of the URL. Both paths build a consSitNFe request from tpAmb and chNFe and attach the
 * certificate found by serial. Both can show request and reply in message boxes and reduce the
 * reply to "cStat - xMotivo", adding the protocol number when one is present. The NFeConsulta2
 * path takes the state and data version from the current user's Software\nfec key. The 1.07 path
 * sends fixed header text and also saves the raw reply to disk.
 */
using System;
using System.IO;
using System.Windows.Forms;
using Microsoft.Win32;

namespace nfec
{
	/// <summary>
	/// Uso: NfeConsulta(tpAmb, noSerieCert, hostWS, chNFe, trace);
	/// Passar os seguintes parâmetros;
	/// 0 - tpAmb; Ambiente de execução 1-Produção ou 2-Homologação
	///	1 - noSerieCert; Número de série do Certificado
	///	2 - Host do WebService
	/// 3 - ChNFe; Chave de Acesso
	/// 4 - trace; Exibe o XML enviado e o retorno da Sefaz
	/// </summary>
	internal partial class util
	{
		public string NfeConsulta(string tpAmb, string noSerieCert, string hostWS, string chNFe, bool trace)
        {
            RegistryKey RegAcess = Registry.CurrentUser.OpenSubKey("Software\\nfec", true);
            nfec.Certificado Cert = new nfec.Certificado();
            
            // IndexOf > 0 means the URL contains NFeConsulta2 somewhere after its first character;
            // every other URL takes the 1.07 client.
            if (hostWS.IndexOf("NFeConsulta2") > 0)
            {
                #region NFeConsulta 2.00.00 - 2.00.01
                string XMLNfe;
                string Status, Protocolo, varMotivo;
                
                NFeConsulta2.NfeConsulta2 NfeConsulta2 = new nfec.NFeConsulta2.NfeConsulta2();
                nfec.NFeConsulta2.nfeCabecMsg Cab = new nfec.NFeConsulta2.nfeCabecMsg();
                
                System.Xml.XmlDocument doc = new System.Xml.XmlDocument();
                System.Xml.XmlNode NodeRetorno;

                // The state value stored in the registry is passed through CodUFIBGE before it
                // goes into the SOAP header.
                Cab.cUF = CodUFIBGE(RegAcess.GetValue("UFResponsavel").ToString()).ToString();
                Cab.versaoDados = RegAcess.GetValue("ServVerNFeConsulta").ToString();
                NfeConsulta2.Url = hostWS;
                NfeConsulta2.nfeCabecMsgValue = Cab;
                NfeConsulta2.ClientCertificates.Add(Cert.BuscaNroSerie(noSerieCert));

                XMLNfe = "<consSitNFe xmlns=\"http://www.portalfiscal.inf.br/nfe\" versao=\"" + Cab.versaoDados  + "\">" +
                    "<tpAmb>" + tpAmb + "</tpAmb>" +
                    "<xServ>CONSULTAR</xServ>" +
                    "<chNFe>" + chNFe + "</chNFe></consSitNFe>";

                // Parsing the string into an XmlDocument lets the request be sent as an element,
                // which nfeConsultaNF2 takes.
                doc.LoadXml(XMLNfe);
                
                if (trace) MessageBox.Show(doc.DocumentElement.InnerXml, "Enviado para Sefaz");

                NodeRetorno = NfeConsulta2.nfeConsultaNF2(doc.DocumentElement);

                if (trace) MessageBox.Show(NodeRetorno.InnerXml, "Retorno Sefaz");

                NfeConsulta2.Dispose();
                RegAcess.Close();
                XMLNfe = NodeRetorno.InnerXml;

                Protocolo = RetornaValorTag(XMLNfe, "nProt");
                Status = RetornaValorTag(XMLNfe, "cStat");
                varMotivo = RetornaValorTag(XMLNfe, "xMotivo");

                // Example: cStat A, xMotivo B and nProt P give "A - B Protocolo: P"; with nProt
                // empty the result is just "A - B".
                XMLNfe = (Status + " - " + varMotivo).Trim();
                XMLNfe = XMLNfe + (Protocolo == string.Empty ? "" : " Protocolo: " + Protocolo);
                XMLNfe = (XMLNfe == string.Empty ? NodeRetorno.InnerText : XMLNfe);

                return XMLNfe;
                #endregion
            }
            else
            {
                #region NFeConsulta 1.07
                nfec.sefazNfeConsulta.NfeConsulta NfeConsulta = new nfec.sefazNfeConsulta.NfeConsulta();

                NfeConsulta.Url = hostWS;
                NfeConsulta.ClientCertificates.Add(Cert.BuscaNroSerie(noSerieCert));

                // The 1.07 header is fixed text and, unlike the NFeConsulta2 path, carries no
                // state code.
                string XMLCabec = "<nfeCabecMsg xmlns=\"http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsulta\" versaoDados=\"1.07\"></nfeCabecMsg>";
                
                string XMLNfe = "<consSitNFe xmlns=\"http://www.portalfiscal.inf.br/nfe\" versao=\"1.07\">" +
                    "<tpAmb>" + tpAmb + "</tpAmb>" +
                    "<xServ>CONSULTAR</xServ>" +
                    "<chNFe>" + chNFe + "</chNFe></consSitNFe>";

                if (trace) MessageBox.Show("Enviado para o servidor Sefaz:\r\n" + XMLCabec + "\r\n" + XMLNfe, "Enviado para Sefaz");

                string RetNotaXml = NfeConsulta.nfeConsultaNF(XMLCabec, XMLNfe);
                NfeConsulta.Dispose();

                if (trace) MessageBox.Show(RetNotaXml, "Retorno Sefaz");

                StreamWriter sw;
                
                string diretorio;
                // An empty DirRetorno value sends the saved reply to the program's startup folder.
                if (RegAcess.GetValue("DirRetorno").ToString() == string.Empty)
                    diretorio = Application.StartupPath;
                else
                    diretorio = RegAcess.GetValue("DirRetorno").ToString();

                // The file is named after the cStat value only, so a later reply with the same
                // status overwrites it.
                sw = new StreamWriter(diretorio + "\\" + RetornaValorTag(RetNotaXml, "cStat") + ".XML");
                sw.WriteLine(RetNotaXml);
                sw.Close();

                string Protocolo = RetornaValorTag(RetNotaXml, "nProt");
                RegAcess.Close();
                string Motivo = (RetornaValorTag(RetNotaXml, "cStat") + " - " + RetornaValorTag(RetNotaXml, "xMotivo")).Trim();
                Motivo = Motivo + (Protocolo == string.Empty ? "" : " Protocolo: " + Protocolo);

                return Motivo;
                #endregion
            }
        }
    }
}
