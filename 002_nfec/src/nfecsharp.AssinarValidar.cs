/*
 * Signs and validates XML files for the COM interface, reading settings from the HKCU key
 * SOFTWARE\nfecsharp: TipoAssinatura for signing, and PathSchema, OrgaoGerador and PathErro for
 * validation. Both methods hand the work to util, open the registry key on each call and close it
 * in finally. An exception inside their try block is shown in a warning message box, and the
 * method returns an empty string or false. When validation fails, the text in ValidaArq.txt under
 * PathErro is shown in a frmMsg dialog, and the file is deleted afterwards.
 */
namespace nfec
{
    using Microsoft.Win32;
    using System;
    using System.IO;
    using System.Text;
    using System.Windows.Forms;

    public partial class nfecsharp : Infecsharp
    {
        public string AssinarArquivoXML(string pathArquivo, string tagURI)
        {
            util util = new util();
            RegistryKey key = Registry.CurrentUser.OpenSubKey(@"SOFTWARE\nfecsharp", true);
            string retorno = string.Empty;
            try
            {
                // A missing TipoAssinatura value makes ToString throw; the message box then
                // appears and the empty string is returned.
                retorno = util.AssinarXML(pathArquivo, key.GetValue("TipoAssinatura").ToString(), tagURI);
            }
            catch (Exception exception)
            {
                MessageBox.Show(exception.Message + "#pathArquivo = " + pathArquivo, "Validar Arquivo XML", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
            finally
            {
                key.Close();
            }
            return retorno;
        }

        public bool ValidarArquivoXML(string pathArquivo, string schema)
        {
            util util = new util();
            RegistryKey key = Registry.CurrentUser.OpenSubKey(@"SOFTWARE\nfecsharp", true);
            bool valido = false;
            try
            {
                // An empty PathSchema falls back to the program folder. There is no separator
                // between OrgaoGerador and schema: PathSchema C:\app, OrgaoGerador abc and schema
                // def.xsd give C:\app\abcdef.xsd.
                string pastaSchema = (key.GetValue("PathSchema").ToString() == string.Empty) ? Application.StartupPath : key.GetValue("PathSchema").ToString();
                string arquivoSchema = pastaSchema + @"\" + key.GetValue("OrgaoGerador").ToString() + schema;
                valido = util.ValidarXML(pathArquivo, arquivoSchema);
                string pathErro = (key.GetValue("PathErro").ToString() == string.Empty) ? Application.StartupPath : key.GetValue("PathErro").ToString();
                string path = pathErro + @"\ValidaArq.txt";
                // ValidaArq.txt is only read and deleted after a failed validation; after a
                // successful one it is not touched.
                if (!valido)
                {
                    if (File.Exists(path))
                    {
                        StreamReader reader = new StreamReader(path);
                        StringBuilder builder = new StringBuilder();
                        while (reader.Peek() >= 0)
                        {
                            builder.Append(reader.ReadLine() + "\r\n");
                        }
                        reader.Close();
                        frmMsg message = new frmMsg();
                        message.Text = "Validar Arquivo XML";
                        message.txtMsg.Text = builder.ToString();
                        message.txtMsg.SelectionLength = 0;
                        message.ShowDialog();
                        // Runs after ShowDialog returns, so the file is removed once the user
                        // closes the dialog, and a later validation starts without the old text.
                        File.Delete(path);
                    }
                }
            }
            catch (Exception exception)
            {
                MessageBox.Show("Erro:\n" + exception.Message + "\n\nPathArquivo = " + pathArquivo + "\nSchema = " + schema, "Validar Arquivo XML", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
            finally
            {
                key.Close();
            }
            return valido;
        }
    }
}
