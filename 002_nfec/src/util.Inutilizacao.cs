/*
 * Sends an inutilização request read from an XML file to one of two web-service clients. The
 * choice depends on whether the URL contains -ws/services/NfeInutilizacao after its first
 * character. Both paths attach the certificate found by serial and can show request and reply.
 * Both save the reply under a name built from the request's tpAmb, CNPJ, serie, nNFIni and nNFFin
 * values, then close the registry key opened at the start. The newer path takes the state and data
 * version from that key; the older one sends fixed header text.
 */
using System;
using System.Xml;
using System.Web;
using System.Web.Services.Protocols;
using System.Security.Cryptography.X509Certificates;

using System.IO;
using System.Windows.Forms;
using Microsoft.Win32;

namespace nfec
{
    partial class util
    {
        public string NfeInutilizacao(string noSerieCert , string hostWS , string pathXML , bool trace)
        {
            // The same key serves both paths: the newer one reads state, version and output folder
            // from it, the older one only the output folder.
            RegistryKey chaveReg = Registry.CurrentUser.OpenSubKey("CHAVE_REGISTRO_PLACEHOLDER", true);
            Certificado certificado = new Certificado();
            if (hostWS.IndexOf("-ws/services/NfeInutilizacao") > 0) // WEBSERVICE NOVO
            {
                //==============================================================================
                nfec.NFeInutilizacao2.NfeInutilizacao2 cteWS = new nfec.NFeInutilizacao2.NfeInutilizacao2();
                nfec.NFeInutilizacao2.nfeCabecMsg cabecWS = new nfec.NFeInutilizacao2.nfeCabecMsg();
                //Cabeçalho...
                cabecWS.cUF = Convert.ToString(CodUFIBGE(chaveReg.GetValue("VALOR_UF_PLACEHOLDER").ToString()));
                cabecWS.versaoDados = chaveReg.GetValue("VALOR_VERSAO_PLACEHOLDER").ToString();
                cteWS.Url = hostWS;
                cteWS.nfeCabecMsgValue = cabecWS;
                cteWS.ClientCertificates.Add(certificado.BuscaNroSerie(noSerieCert));
                //Carrega o XML
                XmlDocument xml = new XmlDocument();
                // Load parses the file directly, so a malformed request fails here before the
                // service is called.
                xml.Load(pathXML);
                //Mostra o arquivo Enviado
                if (trace)
                {
                    DialogResult vendoXMLEnv = MessageBox.Show(xml.DocumentElement.InnerXml, "Mensagem Enviada");
                }

                // ---- chamada da funcao --------------
                XmlNode retorna2 = cteWS.nfeInutilizacaoNF2(xml.DocumentElement);
                cteWS.Dispose();
                // -------------------------------------
                string result = retorna2.InnerXml;

                //Caminho
                string[] caminho = new string[8];
                // An empty folder value falls back to the startup folder. Example: tpAmb 2, CNPJ
                // X, serie 1, nNFIni 10 and nNFFin 20 give <folder>\ArqRetorno_2X11020.xml, since
                // the parts are joined without separators.
                caminho[0] = (chaveReg.GetValue("VALOR_PATH_PLACEHOLDER").ToString() == string.Empty ? Application.StartupPath : chaveReg.GetValue("VALOR_PATH_PLACEHOLDER").ToString());
                caminho[1] = @"\ArqRetorno_";
                caminho[2] = RetornaValorTag(xml.DocumentElement.InnerXml, "tpAmb");
                caminho[3] = RetornaValorTag(xml.DocumentElement.InnerXml, "CNPJ");
                caminho[4] = RetornaValorTag(xml.DocumentElement.InnerXml, "serie");
                caminho[5] = RetornaValorTag(xml.DocumentElement.InnerXml, "nNFIni");
                caminho[6] = RetornaValorTag(xml.DocumentElement.InnerXml, "nNFFin");
                caminho[7] = ".xml";
                //Gravar o XML
                StreamWriter tw = new StreamWriter(String.Concat(caminho));
                tw.WriteLine(result);
                tw.Close();
                chaveReg.Close();
                //Mostra o arquivo retornado
                if (trace)
                {
                    DialogResult vendoXMLRec = MessageBox.Show(retorna2.InnerXml, "Mensagem Recebida");
                }
                //Trata o retorno
                result = RetornaValorTag(result, "retConsCad");
                if (result != string.Empty)
                {
                    result = result;
                }
                else
                {
                    result = retorna2.InnerText;
                }
                return result;
            }
            else // WEBSERVICE ANTIGO
            {
                //==============================================================================
                nfec.sefazNfeInutilizacaoNF.NfeInutilizacao ws = new nfec.sefazNfeInutilizacaoNF.NfeInutilizacao();
                ws.Url = hostWS;
                ws.ClientCertificates.Add(certificado.BuscaNroSerie(noSerieCert));
                
                //Prepara o arquivo para envio
                String nfeCabecMsg = "<nfeCabecMsg xmlns=\"http://www.portalfiscal.inf.br/nfe/wsdl/NfeInutilizacao\"><cUF>35</cUF><versaoDados>1.07</versaoDados></nfeCabecMsg>";
                string conteudoarq = String.Empty;
                //Carrega o XML 
                StreamReader sr = new StreamReader(pathXML);
                // ReadLine strips line breaks, so the request is sent as one line with its lines
                // joined directly.
                while (sr.Peek() >= 0)
                {
                    conteudoarq += sr.ReadLine();
                }
                sr.Close();
                //Mostra o arquivo Enviado
                if (trace)
                {
                    DialogResult vendoXMLEnv = MessageBox.Show("Mensagem Enviada ---------" + nfeCabecMsg + "------------------" + conteudoarq, "MENSAGEM ENVIADA");
                }

                // ---- chamada da funcao --------------
                String retorna = ws.nfeInutilizacaoNF(nfeCabecMsg, conteudoarq);
                // -------------------------------------
                if (trace)
                {
                    DialogResult vendoXMLRec = MessageBox.Show(retorna, "MENSAGEM RECEBIDA");
                }
                ws.Dispose();

                //Caminho
                string[] caminho = new string[8];
                caminho[0] = (chaveReg.GetValue("VALOR_PATH_PLACEHOLDER").ToString() == string.Empty ? Application.StartupPath : chaveReg.GetValue("VALOR_PATH_PLACEHOLDER").ToString());
                caminho[1] = @"\ArqRetorno_";
                // Here the name parts come from the raw request text rather than a parsed
                // document, joined the same way as in the newer path.
                caminho[2] = RetornaValorTag(conteudoarq, "tpAmb");
                caminho[3] = RetornaValorTag(conteudoarq, "CNPJ");
                caminho[4] = RetornaValorTag(conteudoarq, "serie");
                caminho[5] = RetornaValorTag(conteudoarq, "nNFIni");
                caminho[6] = RetornaValorTag(conteudoarq, "nNFFin");
                caminho[7] = ".xml";
                // Retornando o arquivo
                StreamWriter tw = new StreamWriter(String.Concat(caminho));
                tw.WriteLine(retorna);
                tw.Close();
                chaveReg.Close();

                // Only the content of the retInutNFe tag is returned; the full reply stays in the
                // saved file.
                retorna = RetornaValorTag(retorna, "retInutNFe");

                return retorna;
            }
        }
    }
}
