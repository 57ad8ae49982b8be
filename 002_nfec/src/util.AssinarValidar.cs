/*
 * Signs an XML file with a certificate chosen by serial number, and validates XML files against an
 * XSD schema. Signing reads the whole file and hands it to AssinaturaDigital. On a zero result it
 * writes the signed text into a SIGNED folder beside the input and moves the input into a BAK
 * folder. Validation streams the document through a validating reader. ValidarXML sets the static
 * ret flag to true; the static handler clears it and appends message, column and line to
 * ValidaArq.txt for each reported issue, so ret must be reset before each run.
 */
using System;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Xml;
using System.IO;
using System.Xml.Schema;
using Microsoft.Win32;
using System.Web;
using System.Windows.Forms;


namespace nfec
{
    partial class util
    {
        #region AssinarXML String
        public String AssinarXML(String pathArquivo, String noSerieCert, String tagUri)
        {
            if (!File.Exists(pathArquivo))
                return "Arquivo não encontrado: " + pathArquivo;

            String xml;
            using (StreamReader sr = File.OpenText(pathArquivo))
            {
                xml = sr.ReadToEnd();
                sr.Close();
            }

            AssinaturaDigital oAD = new AssinaturaDigital();
            X509Certificate2 ICPBRCertificadoDigital = new X509Certificate2();
            Certificado oCertificado = new Certificado();

            // The serial "NFE" is treated as no serial and passed on as an empty string.
            ICPBRCertificadoDigital = oCertificado.BuscaNroSerie((noSerieCert == "NFE") ? String.Empty : noSerieCert);

            Int32 iRetorno = oAD.Assinar(xml, tagUri, ICPBRCertificadoDigital);

            if (iRetorno == 0)
            {
                // Example: pathArquivo C:\dados\nota.xml gives volume C:\dados\ and filename nota.
                // The length minus 4 drops a four-character extension such as .xml.
                string volume = pathArquivo.Substring(0, pathArquivo.LastIndexOf("\\") + 1).Trim();
                string filename = pathArquivo.Substring(pathArquivo.LastIndexOf("\\") + 1, (pathArquivo.Length - 4) - (pathArquivo.LastIndexOf("\\") + 1)).Trim();
                if (File.Exists(volume + @"\SIGNED\" + filename + ".xml")) File.Delete(volume + @"\SIGNED\" + filename + ".xml");
                StreamWriter sw = File.CreateText(volume + @"\SIGNED\" + filename + ".xml");
                sw.Write(oAD.XMLStringAssinado);
                sw.Close();
                sw.Dispose();
                // An existing backup is deleted first because File.Move throws when the target
                // file exists.
                if (File.Exists(volume + @"\BAK\" + filename + ".xml")) File.Delete(volume + @"\BAK\" + filename + ".xml");
                File.Move(pathArquivo, volume + @"\BAK\" + filename + ".xml");
            }

            // Returned on success and failure alike, so the caller can tell the outcomes apart
            // only by this message.
            return oAD.mensagemResultado;
        }
        #endregion

        #region Valida XML com Schema XML informado
        public Boolean ValidarXML(String pathXML, String pathSchema)
        {
            //Variavel Global de Retorno
            ret = true;
            //Carregar o XML
            XmlTextReader xtr = new XmlTextReader(new StreamReader(pathXML));
            XmlValidatingReader v = new XmlValidatingReader(xtr);
            //Cria uma Coleção de Schemas para o xsi
            XmlSchemaCollection mySchemaCollecion = new XmlSchemaCollection();
            mySchemaCollecion.Add(null, pathSchema);
            //Adiciona a coleção a coleção já existente do próprio XmlValidatingReader
            v.Schemas.Add(mySchemaCollecion);
            v.ValidationEventHandler += new ValidationEventHandler(reader_ValidationEventHandler);

            while (v.Read());
            v.Close();

            return ret;
        }

        private static void reader_ValidationEventHandler(object sender, ValidationEventArgs e)
        {
            String sNomeArquivo;

            RegistryKey key, regDiretorio;
            key = Registry.CurrentUser;
            regDiretorio = key.OpenSubKey(gravarRegistro.subKey, true);
            // The log folder comes from the registry value that gravarRegistro.chvValidarXml
            // names, falling back to the program's startup folder when that value is empty.
            if (!(regDiretorio.GetValue(gravarRegistro.chvValidarXml).ToString() == String.Empty))
                sNomeArquivo = regDiretorio.GetValue(gravarRegistro.chvValidarXml).ToString();
            else
                sNomeArquivo = Application.StartupPath;

            sNomeArquivo += @"\ValidaArq.txt";

            ret = false;
            // The log is opened in append mode, so entries from earlier runs stay in the file.
            StreamWriter arquivoErro = new StreamWriter(sNomeArquivo, true);
            arquivoErro.WriteLine("Erro: " + TirarAcentos(e.Exception.Message));
            arquivoErro.WriteLine("Coluna: " + e.Exception.LinePosition.ToString());
            arquivoErro.WriteLine("Linha: " + e.Exception.LineNumber.ToString());
            arquivoErro.Close();
            // regDiretorio stays open: under Mono closing it also closes the caller's key on the same path.
        }
        #endregion

    }
}
