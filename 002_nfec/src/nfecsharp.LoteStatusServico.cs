using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using System.IO;
using Microsoft.Win32;
using System.Text;



namespace nfec
{
    public partial class nfecsharp : Infecsharp
    {
        public string GerarLote(string pathNFe, int idLote)
        {
            RegistryKey Key = Registry.CurrentUser;
            RegistryKey NFec = Key.OpenSubKey(@"SOFTWARE\NFec", true);

            string configpath_x;
            //Busca o caminho dos arquivos de configuração do NFec salvo no regedit
            if (NFec.GetValue("ConfigPath").ToString() != string.Empty)
            {
                configpath_x = NFec.GetValue("ConfigPath").ToString();
            }
            else
            {
                configpath_x = Application.StartupPath;
            }

            string configpath = configpath_x + @"\config-lote-";
            //a extenção e o nome será gerado - x seria o id lote
            string Gerar_Lote_x = string.Format("{0}", idLote);
            string name = configpath + Gerar_Lote_x + @".txt";

            // caminho e nome do arquivo que sera gerado
            string name_x = name;
            //verifica se esse arquivo existe !!
            if (File.Exists(name_x))
            {
                //se já existir ele será deletado
                File.Delete(name_x);
            }
            //caso não exista instancia para gerar o arquivo
            StreamWriter Arquivo = new StreamWriter(name);

            //StringBuilder (System.Text)
            //extende ou contrai memoria em tempo de execução
            try
            {
                StringBuilder SB_Final = new StringBuilder();
                SB_Final.Append("[Opcoes]" + "\n");
                //busca o caminho do certificado
                SB_Final.Append("CertificadoPFX=" + NFec.GetValue("PfxPath") + "\n");
                SB_Final.Append("Ambiente=" + NFec.GetValue("Ambiente") + "\n");

                //Verifica se todos os arquivo NFe do lote existem
                //Esse é o caminho de todos os arquivo NFe
                string[] lst_NFe = pathNFe.Split(Convert.ToChar(","));
                for (int i = 0; i < lst_NFe.Length; i++)
                {

                    if (lst_NFe[i] != string.Empty)
                    {
                        if (!File.Exists(lst_NFe[i]))
                        {
                            string MsgErroXML = "Arquivo " + lst_NFe[i];
                            DialogResult RMsgErroXML = MessageBox.Show(MsgErroXML, "Não existe!"
                            , MessageBoxButtons.OK, MessageBoxIcon.Information);
                        }
                        else
                        {

                            StreamReader sr = new StreamReader(lst_NFe[i]);

                            while (!sr.EndOfStream)
                            {
                                // Salva em arquivo final as linhas geradas pelo método TXT2XML->XMLToTXT
                                // sem a declaração <?xml ...?> que abre a linha
                                string linha = sr.ReadLine();
                                SB_Final.Append(linha.StartsWith("<?xml") ? linha.Remove(0, linha.IndexOf("?>") + 2) : linha);
                            }
                            sr.Close();

                            //Na hora de gerar o arquivo depois de executado a funcao
                            //é gerado o arquivo ConfigLote-#idLote que já contém todos o conteudo do seus 
                            //arquivos -nfe... txt, agora substituimos um por um.
                            string DeleteFile1 = lst_NFe[i].Replace(@"\nfe-", string.Format(@"\config-lote-{0}--", idLote) + "nfe-");
                            bool existeDel1 = File.Exists(DeleteFile1);
                            if (existeDel1)
                            {
                                //Deleta os arquivos se ele existir nfe... txt e deixa apenas o arquivo de
                                //config que contém todo conteudo.
                                string DeleteFile2 = lst_NFe[i].Replace(@"\nfe-", string.Format(@"\config-lote-{0}--", idLote) + "nfe-");
                                File.Delete(DeleteFile2);
                            }
                            //Renomeia o arquivo txt do lote com o prefixo config-lote-[idLote]--
                            string m_LstNfe_rename_i = lst_NFe[i].Replace(@"\nfe-",
                                string.Format(@"\config-lote-{0}--", idLote) + "nfe-");
                            //Move o arquivo de lugar na verdade seria equivalente ao recorte 
                            File.Move(lst_NFe[i], m_LstNfe_rename_i);
                        }
                    }
                }

                SB_Final.Append("[Sair]");

                Arquivo.WriteLine(SB_Final);

            }

            catch (Exception e)
            {
                string MsgErroXML = "Erro: " + e.Message;
                DialogResult RMsgErroXML = MessageBox.Show(MsgErroXML, "Erro TryCatch!",
                MessageBoxButtons.OK, MessageBoxIcon.Warning);

            }
            finally
            {
                Arquivo.Close();
                NFec.Close();
            }

            return name;
        }



        public string NfeStatusServico()
        {
            util Util = new util();
            RegistryKey Key = Registry.CurrentUser;
            RegistryKey NFec = Key.OpenSubKey(@"SOFTWARE\NFec", true);

            string url = string.Empty;

            try
            {
                url = Util.NfeStatusServico(util.CodUFIBGE(NFec.GetValue("Uf").ToString()).ToString(),
                NFec.GetValue("Ambiente").ToString(),
                NFec.GetValue("NoSerieCertificado").ToString(),
                NFec.GetValue("NfeStatusServico").ToString(),
                false);
            }

            catch (Exception e)
            {
                string MsgErroXML = "Erro: " + e.Message;
                DialogResult RMsgErroXML = MessageBox.Show(MsgErroXML, "Erro TryCatch!",
                MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }

            finally
            {
                NFec.Close();
            }

            return url;
        }
    }
}
