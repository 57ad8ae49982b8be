/*
 * Gives callers three NFe web-service operations: batch submission, receipt query and access-key
 * query. Each one reads its settings from the current user's Software\SiNFE registry key and
 * passes them to the matching util method with trace switched off. The certificate serial, the
 * service URL and, for the two queries, the environment are read, and the key is closed in
 * finally. Any exception, including a missing key or value, shows a warning box and makes the
 * result the string "0".
 */
using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace nfec
{	
	public partial class nfecsharp : Infecsharp
	{		
		public string NfeRetRecepcao(string nRec)
		{
			string nfeRetRecepcao = null;
			util oNfe = new util();
			Microsoft.Win32.RegistryKey Reg = Microsoft.Win32.Registry.CurrentUser;
			Reg = Reg.OpenSubKey(@"Software\SiNFE", true);
			try{
				// Arguments are positional: TPAMB becomes tpAmb and the NfeRetRecepcao value
				// becomes the service URL. GetValue returns null for an absent value, so ToString
				// throws and the catch path runs.
				nfeRetRecepcao = oNfe.NfeRetRecepcao(Reg.GetValue(@"TPAMB").ToString(), Reg.GetValue(@"NoSerieCertificado").ToString(), Reg.GetValue(@"NfeRetRecepcao").ToString(), nRec, false);
				
			}catch(Exception ex){
				MessageBox.Show("Erro ao consultar nota." + ex.Message + @"por causa do erro: "+nRec.ToString(),"NFE", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				nfeRetRecepcao = @"0";
			}finally{
				// Reg is null only when OpenSubKey found no subkey, and then the try has already
				// failed on GetValue.
				if (Reg != null)
					Reg.Close();
			}
			return nfeRetRecepcao;
		}		
		
		public string NfeRecepcao (string pathLoteXML)
		{			
			string nfeRecepcao = null;
			util oNfe = new util();
			Microsoft.Win32.RegistryKey Reg = Microsoft.Win32.Registry.CurrentUser;
			Reg = Reg.OpenSubKey(@"Software\SiNFE", true);
			try {
				nfeRecepcao = oNfe.NfeRecepcao(Reg.GetValue(@"NoSerieCertificado").ToString(), Reg.GetValue(@"NfeRecepcao").ToString(), pathLoteXML, false);
			} catch(System.Exception ex) {				
				MessageBox.Show("Erro ao Consultar Nota " + ex.Message + @" pelo erro: "+pathLoteXML, "NFE", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				nfeRecepcao = @"0";
			} finally {
				if (Reg != null)
					Reg.Close();
			}
			return nfeRecepcao;
			
		}
		
		public string NfeConsulta (string chNFe)
		{			
			string nfeConsulta = null;
			util oNfe = new util();
			Microsoft.Win32.RegistryKey Reg = Microsoft.Win32.Registry.CurrentUser;
			Reg = Reg.OpenSubKey(@"Software\SiNFE", true);
			try {
				nfeConsulta = oNfe.NfeConsulta(Reg.GetValue(@"TPAMB").ToString(), Reg.GetValue(@"NoSerieCertificado").ToString(), Reg.GetValue(@"NfeConsulta").ToString(), chNFe, false);				
			} catch (System.Exception ex) {				
				MessageBox.Show("Erro ao consultar nota." + ex.Message + @" por causa do erro: " + chNFe, "NFE", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				nfeConsulta = @"0";
			} finally {
				if (Reg != null)
					Reg.Close();
			}
			return nfeConsulta;			
		}
		
	}
}
