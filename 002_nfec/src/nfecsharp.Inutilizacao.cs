/*
 * Builds an inutNFe request for the number range nNFIni to nNFFin and writes it to the XML folder
 * under Pasta, or under the program folder. It signs infInut through AssinarArquivoXML and, when
 * the signed copy exists in XML\SIGNED, sends it with util.NfeInutilizacao. UF, CNPJ, Modelo,
 * Serie, Versao, Ambiente, Pasta, the certificate serial and the service value are read from a
 * registry key other than the one the signing method opens. Problems are shown in message boxes.
 * The returned string is what util.NfeInutilizacao gives back, a message text, or empty.
 */
using System;
using System.IO;
using System.Security;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Runtime.InteropServices;
using Microsoft.Win32;
using System.Windows.Forms;
using System.Drawing.Printing;
using System.IO.Ports;

namespace nfec
{
	/// <summary>
	/// Descrição resumida de nfecsharp.
	/// </summary>
    public partial class nfecsharp : Infecsharp
    {
        public string NfeInutilizacao(string ano, string nNFIni, string nNFFin, string xJust)
        {
            string retorno =string.Empty;

            // Only justifications shorter than 15 characters are rejected here, and the caller
            // receives this message as the result instead of a service reply.
            if (xJust.Length < 15)
            {
                retorno =("Justificativa deve ter entre 15 e 255 caracteres.");
                return retorno ;
            }

            RegistryKey key;

            key = Registry.CurrentUser.OpenSubKey("Software\\WebGarcom\\0", true); //Apenas para ler configurações
            // The same text serves as the Id and as the file name, so PathPed and PathRet stay in
            // step. Modelo 55, Serie 1, nNFIni 10 and nNFFin 20 add 55, 001, 000000010 and
            // 000000020 after the CNPJ. Non-numeric values make Convert.ToInt32 throw here, before
            // the try, so the error reaches the caller rather than a message box.
            string texto = util.CodUFIBGE(key.GetValue("UF").ToString()) +
                        util.CortaTextoEsquerda(ano, 2) +
                        util.LimpaTexto(key.GetValue("CNPJ").ToString()) +
                        string.Format("{0:00}", Convert.ToInt32(key.GetValue("Modelo").ToString())) + //Modelo
                        string.Format("{0:000}", Convert.ToInt32(key.GetValue("Serie").ToString())) +
                        string.Format("{0:000000000}", Convert.ToInt32(nNFIni)) +
                        string.Format("{0:000000000}", Convert.ToInt32(nNFFin));

            string pasta;
			
			if(key.GetValue("Pasta").ToString()!=string.Empty)
			{
				pasta = key.GetValue("Pasta").ToString ();
			}
			else
			{
				pasta = System.Windows.Forms.Application.StartupPath;
			}

            string PathPed = pasta + @"\XML\InuXml-Ped" + texto + ".xml";

            try
            {
                StreamWriter writer;

                writer = new StreamWriter(PathPed, false);

                try
                {
                    writer.WriteLine(@"<?xml version=""1.0"" encoding=""UTF-8""?>");
                    writer.WriteLine(@"<inutNFe xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""" + key.GetValue("Versao").ToString() + @"""> ");
                    writer.WriteLine(@"	<infInut Id=""ID" + texto + @""">");
                    writer.WriteLine(@"		<tpAmb>" + key.GetValue("Ambiente").ToString() + @"</tpAmb>");
                    writer.WriteLine(@"		<xServ>INUTILIZAR</xServ>");
                    writer.WriteLine(@"		<cUF>" + util.CodUFIBGE(key.GetValue("UF").ToString()) + @"</cUF>");
                    writer.WriteLine(@"		<ano>" + util.CortaTextoEsquerda(ano, 2) + @"</ano>");
                    writer.WriteLine(@"		<CNPJ>" + util.LimpaTexto(key.GetValue("CNPJ").ToString()) + @"</CNPJ>");
                    writer.WriteLine(@"		<mod>" + string.Format("{0:00}", Convert.ToInt32(key.GetValue("Modelo").ToString())) + @"</mod>");
                    // serie, nNFIni and nNFFin are written as given, unpadded, while the Id above
                    // pads them to three and nine digits.
                    writer.WriteLine(@"		<serie>" + key.GetValue("Serie").ToString() + @"</serie>");
                    writer.WriteLine(@"		<nNFIni>" + nNFIni + @"</nNFIni>");
                    writer.WriteLine(@"		<nNFFin>" + nNFFin + @"</nNFFin>");
                    writer.WriteLine(@"		<xJust>" + util.LimpaTexto(xJust) + @"</xJust>");
                    writer.WriteLine("\t</infInut>\r\n</inutNFe>");
                }
                finally
                {
                    // Closing in finally flushes the request to disk before AssinarArquivoXML
                    // reads it.
                    writer.Close();
                }

                //Aqui a gente assina o XML.
                string Resultado = AssinarArquivoXML(PathPed, "infInut");

                if( key.GetValue("Pasta").ToString()!=string.Empty)
				{
					pasta = key.GetValue("Pasta").ToString ();
				}
				else
				{
					pasta = System.Windows.Forms.Application.StartupPath;
				}


				string PathRet = pasta + @"\XML\SIGNED\InuXml-Ped"+texto+".xml";

                // The send only happens when the signed copy exists; a missing copy means signing
                // did not write it, and the path is returned and shown.
                if (File.Exists(PathRet))
                {
                    util utilitario = new util();

                    retorno = utilitario.NfeInutilizacao(
                       key.GetValue("NoSerieCertificado").ToString(),
                       key.GetValue("NfeInutilizacao").ToString(),
                       PathRet,
                       false
                       );
                }
                else
                {                    
                    retorno = "Arquivo " + PathRet;
                    MessageBox.Show(retorno, "NFECsharp", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                }
            }
            catch (Exception ex)
            {
                // On an exception the method returns whatever retorno already held, which is empty
                // unless the service call assigned it.
                string s1 = "Houve o seguinte problema: " + ex.Message + "    Arquivo: " + texto + "    Nota: " + xJust;
                MessageBox.Show(s1, "NFECsharp", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
            finally
            {
                key.Close();
            }

            return retorno;
        }
    }
}
