/*
 * Builds, signs and sends a cancellation request, composes an NF-e access key, and passes DANFE
 * data on to ImprimeDanfe, with settings read from a registry key under HKCU. NfeCancelamento
 * writes cancNFe to canc_{nProt}_{chNFe}.xml in the PathTempXML folder, or the program folder when
 * that value is empty. It then signs infCanc through AssinarArquivoXML and gives
 * util.NfeCancelamento the path of the copy in the SIGNED subfolder. ChaveAcessoNFe only pads and
 * joins its arguments and appends the digit from DigitoModulo11. NFeDanfe reads DrabedorOF114406
 * as an integer and forwards it with the paths.
 */
using System;
using System.IO;
using System.Security;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Security.Cryptography.Xml;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using System.Xml.Schema;
using Microsoft.Win32;

namespace nfec
{
    public partial class nfecsharp : Infecsharp
    {
        #region INFe Members

        public string NfeCancelamento(string chNFe, string nProt, string xJust)
        {
            RegistryKey regkey = Registry.CurrentUser.OpenSubKey(@"Software\NFeClass", true);
            string pathTempXML = (regkey.GetValue("PathTempXML").ToString() != string.Empty)
                ? regkey.GetValue("PathTempXML").ToString()
                : Application.StartupPath;

            // For nProt 123 and chNFe K, with PathTempXML C:\tmp, the file is
            // C:\tmp\canc_123_K.xml; the signed path built below repeats the same parts.
            string pathXMLCanc = pathTempXML + @"\canc_" + nProt + "_" + chNFe + ".xml";
            string result = string.Empty ;
            try
            {
                // The writer is closed in finally before signing, so the whole file is flushed to
                // disk when AssinarArquivoXML reads it.
                StreamWriter sw = new StreamWriter(pathXMLCanc, false);
                try
                {
                    sw.WriteLine("<?xml version=\"1.0\" encoding=\"utf-8\"?>");
                    sw.WriteLine("<cancNFe versao=\"" + regkey.GetValue("WMS_1502").ToString() + "\" xmlns=\"http://www.portalfiscal.inf.br/nfe\">");
                    // The Id is "ID" followed by the key; the signature reference points at this
                    // Id, and the tag name infCanc is what the signing step looks up.
                    sw.WriteLine("<infCanc xmlns:ns2=\"http://www.w3.org/2000/09/xmldsig#\" Id=\"ID" + chNFe + "\">");
                    sw.WriteLine("<tpAmb>" + regkey.GetValue("DrabedorOF114406").ToString() + "</tpAmb>");
                    sw.WriteLine("<xServ>CANCELAR</xServ>");
                    sw.WriteLine("<chNFe>" + chNFe + "</chNFe>");
                    sw.WriteLine("<nProt>" + nProt + "</nProt>");
                    sw.WriteLine("<xJust>" + util.CortaTexto(util.LimpaTexto(xJust), 250) + "</xJust>");
                    sw.WriteLine("</infCanc></cancNFe>");
                }
                finally
                {
                    sw.Close();
                }

                string ret = AssinarArquivoXML(pathXMLCanc, "infCanc");

                util objTransmitir = new util();

                string Drabedor = regkey.GetValue("DrabedorOF114406").ToString();

                // Rebuilds the folder with the same fallback as pathTempXML and joins the parts,
                // for example C:\tmp plus \SIGNED\canc_, nProt, _, chNFe and .xml.
                string[] strUrlLoad = new string[6];
                strUrlLoad[0] = (regkey.GetValue("PathTempXML").ToString() != string.Empty)
                ? regkey.GetValue("PathTempXML").ToString()
                : Application.StartupPath;
                strUrlLoad[1] = @"\SIGNED\canc_";
                strUrlLoad[2] = nProt;
                strUrlLoad[3] = @"_";
                strUrlLoad[4] = chNFe;
                strUrlLoad[5] = ".xml";

                result = objTransmitir.NfeCancelamento(Drabedor, regkey.GetValue("NoSerieCertificado").ToString(), regkey.GetValue("NfeCancelamento").ToString(), string.Concat(strUrlLoad), false);
            }
            catch (Exception ex)
            {
                string texto = "Erro/Msg: " + ex.Message + "\r\nchNFe: " + chNFe + "\r\nnProt: " + nProt + "\r\nxJust: " + xJust;
                MessageBox.Show(texto, "Autorizar Cancelamento", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                // After any failure the method returns an empty string, so a caller cannot tell
                // apart the different errors.
                result = "";
            }
            finally
            {
                regkey.Close();
            }
            return result;
        }

        public string ChaveAcessoNFe(string cUF, string dtEmissao, string cnpjEmissor, int modelo
            , int serie, int noNFe, int tpEmis, int codNum)
        {
            // With cUF 35, a LimpaTexto result of 12345678 for the date (Substring(2, 4) gives
            // 3456), a 14-character CNPJ, modelo 55, serie 1, noNFe 123, tpEmis 1 and codNum
            // 12345678, the parts are 35, 3456, the CNPJ, 55, 001, 000000123, 1 and 12345678: 43
            // characters. The formats pad but never cut, so serie 1000 gives four digits and
            // shifts every later field. A date result shorter than six characters makes Substring
            // throw, and nothing here catches it.
            string chave = string.Concat(
                cUF
                , util.LimpaTexto(dtEmissao).Substring(2, 4)
                , util.LimpaTexto(cnpjEmissor)
                , string.Format("{0:00}", modelo)
                , string.Format("{0:000}", serie)
                , string.Format("{0:000000000}", noNFe)
                , string.Format("{0}", tpEmis)
                , string.Format("{0:00000000}", codNum)
                );

            // Appends one check digit, making the 43-character example 44 long.
            return chave + DigitoModulo11(chave).ToString();
        }

        public void NFeDanfe(string pathXML, string pathPDF, int tipoImp, bool formSeguranca)
        {
            RegistryKey regkey = Registry.CurrentUser.OpenSubKey(@"Software\NFeClass", true);
            try
            {
                string strUrlXMl = @"" + pathXML;
                string strUrlPDF = @"" + pathPDF;
                // Convert.ToInt32 throws FormatException on non-numeric text; there is no catch,
                // only the finally that closes the key.
                int tpAmb = System.Convert.ToInt32(regkey.GetValue("DrabedorOF114406").ToString());

                ImprimeDanfe(strUrlXMl, strUrlPDF, tpAmb, tipoImp, formSeguranca);
            }

            finally
            {

                regkey.Close();
            }

        }
        #endregion
    }
}
