/*
 * Asks the web service for the processing result of a submitted batch, given the receipt number
 * and environment. The NfeRetRecepcao2 client is used when the URL contains RetRecepcao2, in any
 * letter case, after its first character. Both paths build a consReciNFe request, attach the
 * certificate found by serial and save the reply as RetornoRecibo<chNFe>.xml in the NFeDestDanfe
 * folder or the startup folder. Both return the xMotivo of each protNFe element, one per line.
 * Settings come from the current user's Software\NFe key, which is closed before either path
 * returns.
 */
using System;
using System.IO;
using System.Xml;
using System.Windows.Forms;
using System.Security.Cryptography.X509Certificates;
using Microsoft.Win32;

namespace nfec
{
    partial class util
    {
        public string NfeRetRecepcao(string tbAmb, string noSerieCert, string hostWS, string nRec, bool trace)
        {
                {
                    RegistryKey k = Registry.CurrentUser;
                    RegistryKey c = k.OpenSubKey("Software\\NFe", true);

                    Certificado certificado = new Certificado();

                    if (hostWS.IndexOf("RetRecepcao2", StringComparison.OrdinalIgnoreCase) > 0)
                    {
                        NFeRetRecepcao2.NfeRetRecepcao2 servico = new NFeRetRecepcao2.NfeRetRecepcao2();
                        NFeRetRecepcao2.nfeCabecMsg nfeCabec = new NFeRetRecepcao2.nfeCabecMsg();

                        // UFCod and VersaoDados fill the SOAP header, and the same data version
                        // goes into the request and the saved file.
                        nfeCabec.cUF = (CodUFIBGE(c.GetValue("UFCod").ToString())).ToString();
                        nfeCabec.versaoDados = c.GetValue("VersaoDados").ToString();

                        servico.Url = hostWS;
                        servico.nfeCabecMsgValue = nfeCabec;
                        servico.ClientCertificates.Add(certificado.BuscaNroSerie(noSerieCert));

                        string strConsNfeNfeXml = "<consReciNFe xmlns=\"http://www.portalfiscal.inf.br/nfe\" versao=\"" + nfeCabec.versaoDados + "\"><tpAmb>" + tbAmb + "</tpAmb><nRec>" + nRec + "</nRec></consReciNFe>";

                        XmlDocument docConsulta = new XmlDocument();
                        docConsulta.LoadXml(strConsNfeNfeXml);

                        if (trace)
                            MessageBox.Show(docConsulta.DocumentElement.InnerXml, "XML enviado");

                        XmlNode retorno = servico.nfeRetRecepcao2(docConsulta.DocumentElement);
                        string strRetorno = retorno.InnerXml;

                        servico.Dispose();

                        if (trace)
                            MessageBox.Show(retorno.InnerXml, "XML recebido");

                        string strCStat = RetornaValorTag(strRetorno, "cStat");
                        string strModeloXml;

                        if (c.GetValue("NFeDestDanfe").ToString() != string.Empty)
                        {
                            strModeloXml = c.GetValue("NFeDestDanfe").ToString();
                        }
                        else
                        {
                            strModeloXml = Application.StartupPath;
                        }

                        // Any "NFe" text in the chNFe value is removed before the value becomes
                        // part of the file name.
                        StreamWriter swRetorno = new StreamWriter(strModeloXml + @"\RetornoRecibo" + (RetornaValorTag(retorno.InnerXml, "chNFe")).Replace("NFe", string.Empty) + ".xml");
                        // The whole reply content is saved inside an nfeProc element with the data
                        // version.
                        swRetorno.WriteLine("<nfeProc xmlns=\"http://www.portalfiscal.inf.br/nfe\" versao=\"" + nfeCabec.versaoDados + "\">" + retorno.InnerXml + "</nfeProc>");
                        swRetorno.Close();
                        
                        string strRetorno1 = string.Empty;

                        // Each pass reads xMotivo from the text starting at the next <protNFe,
                        // then keeps only what follows its </protNFe>, skipping that tag's 10
                        // characters. Example: two protNFe blocks give "motivo1\r\nmotivo2\r\n".
                        while (strRetorno.IndexOf("<protNFe") >= 0)
                        {
                            strRetorno1 = strRetorno1 + RetornaValorTag(strRetorno.Substring(strRetorno.IndexOf("<protNFe")), "xMotivo") + "\r\n";
                            strRetorno = strRetorno.Substring(strRetorno.IndexOf("</protNFe>") + 10, strRetorno.Length - (strRetorno.IndexOf("</protNFe>") + 10));
                        }
                        // CDATA markers are removed so the collected motives read as plain text.
                        strRetorno1 = strRetorno1.Replace("<![CDATA[", string.Empty);
                        strRetorno1 = strRetorno1.Replace("]]>", string.Empty);

                        c.Close();

                        // When the reply has no protNFe, its plain text is returned instead of an
                        // empty string.
                        if (strRetorno1 != string.Empty)
                            return strRetorno1;
                        else
                            return retorno.InnerText;
                    }
                    else
                    {
                        sefazNfeRetRecepcao.NfeRetRecepcao servico = new sefazNfeRetRecepcao.NfeRetRecepcao();

                        servico.Url = hostWS;
                        servico.ClientCertificates.Add(certificado.BuscaNroSerie(noSerieCert));

                        // The older operation receives the text <![CDATA[ as its first argument
                        // and a request with the fixed version 1.10 as its second.
                        string nfeDados = "<![CDATA[";
                        string strConsNfeNfeXml = "<consReciNFe xmlns=\"http://www.portalfiscal.inf.br/nfe\" versao=\"1.10\"><tpAmb>" + tbAmb + "</tpAmb><nRec>" + nRec + "</nRec></consReciNFe>";

                        if (trace)
                            MessageBox.Show(namespaceNFe + nfeDados + "\r\n" + strConsNfeNfeXml, "XML enviado");

                        string retorno = servico.nfeRetRecepcao(nfeDados, strConsNfeNfeXml);

                        servico.Dispose();

                        if (trace)
                            MessageBox.Show(retorno, "XML recebido");

                        string strModeloXml;

                        if (c.GetValue("NFeDestDanfe").ToString() != string.Empty)
                        {
                            strModeloXml = c.GetValue("NFeDestDanfe").ToString();
                        }
                        else
                        {
                            strModeloXml = Application.StartupPath;
                        }

                        // Here the chNFe value goes into the file name unchanged, and the raw
                        // reply is saved without a wrapper.
                        StreamWriter swRetorno = new StreamWriter(strModeloXml + @"\RetornoRecibo" + RetornaValorTag(retorno, "chNFe") + ".xml");

                        swRetorno.WriteLine(retorno);
                        swRetorno.Close();
                        string xMotivo = string.Empty;
                        // Same loop as the NfeRetRecepcao2 path, but with no CDATA removal and no
                        // fallback, so a reply without protNFe returns an empty string.
                        while (retorno.IndexOf("<protNFe") >= 0)
                        {
                            xMotivo = xMotivo + RetornaValorTag(retorno.Substring(retorno.IndexOf("<protNFe")), "xMotivo") + "\r\n";
                            retorno = retorno.Substring(retorno.IndexOf("</protNFe>") + 10, retorno.Length - (retorno.IndexOf("</protNFe>") + 10));
                        }

                        c.Close();

                        return xMotivo;
                    }
                }
        }
    }
}
