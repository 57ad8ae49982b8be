/*
 * Submits an NFe batch file to the reception web service, using the newer client when the URL
 * contains https and the older one otherwise. Both paths read the batch file into one string and
 * send it with the certificate found by serial. Both save the reply as
 * Retorno-<nRec>-RET-REC-ENV.xml under the PathNFe folder or the startup folder. When the reply's
 * cStat is 104, both move the batch file into that folder under a Lote- name. The result is the
 * reply's nRec and tpAmb values joined by a semicolon.
 */
using System;
using System.IO;
using System.Security.Cryptography.X509Certificates;
using nfec;
using nfec.NFeRecepcao2;
using nfec.sefazNfeRecepcao;
using Microsoft.Win32;
using System.Windows.Forms;
using System.Xml;

namespace nfec
{
	/// <summary>
	/// util
	/// Classe de operações gerais referentes ao NFe
	/// </summary>
    internal partial class util
    {
		/// <summary>
		/// Método NfeRecepcao
		/// Efetua a submissão do lote da NFe junto a SEFAZ
		/// </summary>
		/// <param name="noSerieCert">
		/// número de série do certificado digital
		/// </param>
		/// <param name="hostWS">
		/// URL do webservice
		/// </param>
		/// <param name="pathLoteXML">
		/// Caminho para o arquivo XML contendo o lote para transmissão
		/// </param>
		/// <param name="trace">
		/// habilita mensagens tipo Trace
		/// </param>
		/// <returns>
		/// Retorna a string contendo a resposta SEFAZ
		/// </returns>
		public string NfeRecepcao(string noSerieCert, string hostWS,
			string pathLoteXML, bool trace)
		{
			RegistryKey key = Registry.CurrentUser;
			RegistryKey subkeyNFe =
				key.OpenSubKey(@"Software\\NFeVenda\\PrjNFE", true);
			string lote;
			Certificado certificado = new Certificado();
			// The test is IndexOf >= 0, so https anywhere in the URL, including at its start,
			// selects the NfeRecepcao2 client.
			if (hostWS.IndexOf(@"https") >= 0) {
				NfeRecepcao2 WSNfeRecepcao2 = new NfeRecepcao2();
				nfeCabecMsg nfecabec = new nfeCabecMsg();
				// State and data version for the SOAP header come from UFEnvio and
				// VersaoWSNfeRecepcao under the same key.
				nfecabec.cUF =
					Convert.ToString(CodUFIBGE(
						subkeyNFe.GetValue(@"UFEnvio").ToString()));
				nfecabec.versaoDados =
					subkeyNFe.GetValue(@"VersaoWSNfeRecepcao").ToString();
				WSNfeRecepcao2.Url = hostWS;
				WSNfeRecepcao2.nfeCabecMsgValue = nfecabec;
				WSNfeRecepcao2.ClientCertificates
					.Add(certificado.BuscaNroSerie(noSerieCert));
				lote = string.Empty;
				StreamReader arquivo =
					new StreamReader(pathLoteXML);
				// Lines are joined without breaks, so the batch is parsed and sent as a single
				// line.
				while (arquivo.Peek() >= 0) {
					lote = lote + arquivo.ReadLine();
				}
				arquivo.Close();
				XmlDocument lote2xml = new XmlDocument();
				lote2xml.LoadXml(lote);
				if (trace) {
					MessageBox
						.Show(lote2xml.DocumentElement.InnerXml, @"Lote");
				}
				XmlNode retorno =
					WSNfeRecepcao2
						.nfeRecepcaoLote2(lote2xml.DocumentElement);
				string strRetorno = retorno.InnerXml;
				WSNfeRecepcao2.Dispose();
				if (trace) {
					MessageBox.Show(retorno.InnerText, @"Retorno");
				}
				string raiz =
					subkeyNFe.GetValue(@"PathNFe").ToString() ==
						string.Empty ?
					Application
						.StartupPath :
					subkeyNFe.GetValue(@"PathNFe").ToString();
				StreamWriter txtretorno =
					new StreamWriter(raiz + @"\\Retorno-" +
						RetornaValorTag(strRetorno, "nRec") +
						@"-RET-REC-ENV.xml");
				// InnerXml leaves out the outer element, so the saved file wraps the reply in a
				// retEnviNFe element carrying the header's data version.
				txtretorno
					.WriteLine(@"<retEnviNFe versao=""" +
						nfecabec.versaoDados + @""">" + "\r\n" +
						strRetorno +
						"</retEnviNFe>");
				txtretorno.Close();
				// Only a cStat of 104 moves the batch file; for any other status it stays at
				// pathLoteXML.
				if (RetornaValorTag(strRetorno, "cStat") == "104") {
					string arquivoloteentrada = pathLoteXML;
					// Keeps at most 20 characters after the last backslash. Example:
					// C:\lotes\lote123.xml has its backslash at index 8 and length 20, so Min(20,
					// 11) keeps lote123.xml. The file then moves to
					// <folder>\\Lote-lote123.xml-<nRec>-ENV.xml.
					string arquivolotesaida =
						pathLoteXML
							.Substring(pathLoteXML
								.LastIndexOf(@"\") + 1, Math.Min(20, pathLoteXML.Length - pathLoteXML.LastIndexOf(@"\") - 1));
					string arquivoloteprocessado =
						subkeyNFe.GetValue(@"PathNFe").ToString() ==
							string.Empty ?
						Application
							.StartupPath :
						subkeyNFe.GetValue(@"PathNFe").ToString();
					System.IO.File
						.Move(arquivoloteentrada,
							arquivoloteprocessado +
							@"\\Lote-" +
							arquivolotesaida +
							@"-" +
							RetornaValorTag(strRetorno, "nRec") +
							@"-ENV.xml");
				}
				subkeyNFe.Close();
				// Example: nRec R and tpAmb 2 in the reply give the result "R;2".
				lote =
					RetornaValorTag(strRetorno, "nRec") +
					";" +
					RetornaValorTag(strRetorno, "tpAmb");
				lote = lote.Replace("\r\n", string.Empty);
				lote =
					lote == string.Empty ?
						retorno.InnerText :
						lote;
			}
			else {
				nfec.sefazNfeRecepcao.NfeRecepcao
					WSNfeRecepcao = new nfec.sefazNfeRecepcao.NfeRecepcao();
				WSNfeRecepcao.Url = hostWS;
				WSNfeRecepcao.ClientCertificates
					.Add(certificado.BuscaNroSerie(noSerieCert));
				// The older operation takes this fixed application name as its first argument,
				// alongside the batch text.
				string nomeaplicacao = "Proj_NFE_URLS";
				lote = string.Empty;
				StreamReader arquivo =
					new StreamReader(pathLoteXML);
				while (arquivo.Peek() >= 0) {
					lote = lote + arquivo.ReadLine();
				}
				arquivo.Close();
				if (trace) {
					MessageBox
						.Show(@"NomeAplicacao: " +
						nomeaplicacao + @" Lote: " + lote, @"Lote");
				}
				// The older client returns the reply as a string, which replaces the batch text in
				// lote and is then read with RetornaValorTag.
				lote = WSNfeRecepcao.nfeRecepcaoLote(nomeaplicacao, lote);
				WSNfeRecepcao.Dispose();
				if (trace) {
					MessageBox.Show(lote, @"Retorno");
				}
				string raiz =
					subkeyNFe.GetValue(@"PathNFe").ToString() ==
						string.Empty ?
					Application
						.StartupPath :
					subkeyNFe.GetValue(@"PathNFe").ToString();
				StreamWriter txtretorno =
					new StreamWriter(raiz + @"\\Retorno-" +
						RetornaValorTag(lote, "nRec") +
						@"-RET-REC-ENV.xml");
				// Unlike the newer path, the reply is saved as received, without a retEnviNFe
				// wrapper.
				txtretorno.WriteLine(lote);
				txtretorno.Close();
				if (RetornaValorTag(lote, "cStat") == "104") {
					string arquivoloteentrada = pathLoteXML;
					string arquivolotesaida =
						pathLoteXML
							.Substring(pathLoteXML
								.LastIndexOf(@"\") + 1, Math.Min(20, pathLoteXML.Length - pathLoteXML.LastIndexOf(@"\") - 1));
					string arquivoloteprocessado =
						subkeyNFe.GetValue(@"PathNFe").ToString() ==
							string.Empty ?
						Application
							.StartupPath :
						subkeyNFe.GetValue(@"PathNFe").ToString();
					System.IO.File
						.Move(arquivoloteentrada,
							arquivoloteprocessado +
							@"\\Lote-" +
							arquivolotesaida +
							@"-" +
							RetornaValorTag(lote, "nRec") +
							@"-ENV.xml");
				}
				subkeyNFe.Close();
				lote =
					RetornaValorTag(lote, "nRec") +
					";" +
					RetornaValorTag(lote, "tpAmb");
			}
			return lote;
		}
    }
}
