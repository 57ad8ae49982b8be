/*
 * Sends an NF-e cancellation request read from an XML file to a web service and returns the
 * reply's status as text. The host URL picks the client. A URL containing "Cancelamento2" gets a
 * typed header filled from the Software\nfec registry key and is sent the loaded document element.
 * Any other URL gets a fixed header string and the file's raw text. Both paths pick a client
 * certificate by serial number, save the raw reply in an inu folder under a name taken from the
 * chNFe tag, and reduce the reply to its cStat and xMotivo values.
 */
using System;

namespace nfec
{
    partial class util
    {
        #region NFe Cancelamento

        public string NfeCancelamento(string tpAmb, string noSerieCert, string hostWS, string pathXML, bool trace)
        {
            string strXML;
            // The key is opened writable and is only read here, for the UFCod, versaoDados and Dir
            // values, then closed in each branch before returning.
            Microsoft.Win32.RegistryKey reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(@"Software\nfec", true);
            Certificado cert = new Certificado();
            // The match must start after the first character, so a URL that begins with the word
            // itself takes the other branch.
            if (hostWS.IndexOf("Cancelamento2", StringComparison.OrdinalIgnoreCase) > 0)
            {
                nfec.NFeCancelamento2.NfeCancelamento2 ws = new nfec.NFeCancelamento2.NfeCancelamento2();
                nfec.NFeCancelamento2.nfeCabecMsg NFeCabecMsgVer = new nfec.NFeCancelamento2.nfeCabecMsg();
                // The stored state value goes through CodUFIBGE before it is sent as cUF.
                NFeCabecMsgVer.cUF = CodUFIBGE(reg.GetValue("UFCod").ToString()).ToString();
                NFeCabecMsgVer.versaoDados = reg.GetValue("versaoDados").ToString();
                
                ws.Url = hostWS;
                ws.nfeCabecMsgValue = NFeCabecMsgVer;
                ws.ClientCertificates.Add(cert.BuscaNroSerie(noSerieCert));

                System.Xml.XmlDocument doc = new System.Xml.XmlDocument();
                doc.Load(pathXML);
                if (trace)
                    System.Windows.Forms.MessageBox.Show(doc.DocumentElement.InnerXml, "XML NFeInutilizacao");
                
                // The whole root element is passed as a node, not the file's text.
                System.Xml.XmlNode retorno = ws.nfeCancelamentoNF2(doc.DocumentElement);
                if (trace)
                    System.Windows.Forms.MessageBox.Show(retorno.InnerXml, "XML retorno NFeInutilizacao");

                strXML = retorno.InnerXml;

                // Grava o xml de retorno do cancelamento "-proc-cnc.xml"
                System.IO.StreamWriter sw = new System.IO.StreamWriter((reg.GetValue("Dir").ToString() == String.Empty ? System.Windows.Forms.Application.StartupPath : reg.GetValue("Dir").ToString()) +
                            @"\inu\" + RetornaValorTag(doc.DocumentElement.InnerXml, "chNFe") + @"-proc-cnc.xml");
                // An empty Dir value falls back to the application's startup folder; a chNFe of
                // 123 gives inu\123-proc-cnc.xml there.
                sw.WriteLine(strXML);
                sw.Close();

                ws.Dispose();
                reg.Close();

                string vmotivo = RetornaValorTag(strXML, "xMotivo");
                // A cStat of "101" with xMotivo "X" gives "101 - X", and an empty xMotivo leaves
                // just "101".
                strXML = RetornaValorTag(strXML, "cStat") + (vmotivo == string.Empty ? string.Empty : " - " + vmotivo);
                // When neither tag is found, the reply's plain text is returned instead.
                if(strXML == string.Empty)
                    strXML = retorno.InnerText;

            }           
            else
            {
                nfec.sefazNfeCancelamento.NfeCancelamento ws = new nfec.sefazNfeCancelamento.NfeCancelamento();
                ws.Url = hostWS;
                ws.ClientCertificates.Add(cert.BuscaNroSerie(noSerieCert));
                string strCABEC;
                // The header is fixed here and does not use the registry's versaoDados value.
                strCABEC = @"<cabecMsg xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""1.02""><versaoDados>1.07</versaoDados></cabecMsg>";
                string strDados;

                strDados = string.Empty;
                System.IO.StreamReader SR = new System.IO.StreamReader(pathXML);
                // Lines are joined with no separator, so the file's line breaks are dropped before
                // sending.
                while (SR.Peek() >= 0)
                {
                    strDados = strDados + SR.ReadLine();
                }
                SR.Close();                

                if (trace)
                    System.Windows.Forms.MessageBox.Show("CONTEUDO DO ARQUIVO:\r\n\r\nCABEC [" + strCABEC + "]\r\n\r\nXML [" + strDados, "XML");
                // This service takes the header and the data as strings and returns its reply as a
                // string.
                strXML = ws.nfeCancelamentoNF(strCABEC, strDados);
                ws.Dispose();

                if (trace)
                    System.Windows.Forms.MessageBox.Show(strXML, "XML RETORNO");

                // Grava o xml de retorno do cancelamento "-proc-cnc.xml"
                System.IO.StreamWriter sw = new System.IO.StreamWriter((reg.GetValue("Dir").ToString() == String.Empty ? System.Windows.Forms.Application.StartupPath : reg.GetValue("Dir").ToString()) +
                        @"\inu\" + RetornaValorTag(strDados, "chNFe") + @"-proc-cnc.xml");
                sw.WriteLine(strXML);
                sw.Close();

                reg.Close();

                string vmotivo = RetornaValorTag(strXML, "xMotivo");
                // This branch has no fallback, so a reply lacking both tags yields an empty
                // string.
                strXML = RetornaValorTag(strXML, "cStat") + (vmotivo == string.Empty ? string.Empty : " - " + vmotivo);
            }
            return strXML;
        }
        #endregion
    }
}
