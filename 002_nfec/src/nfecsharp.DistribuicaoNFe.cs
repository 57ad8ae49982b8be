/*
 * Builds a combined XML file for an access key and returns its path, or a value from Module.d when
 * inputs are absent. The base folder comes from a registry value, or from the startup path when
 * that value is empty. The last file matching the key is copied line by line, minus the first 38
 * characters of each line, between registry values, followed by the inner XML of one node of the
 * receipt file named after nRec.
 */
using System.IO;
using System.Text;
using System.Windows.Forms;
using System.Xml;
using Microsoft.Win32;

namespace nfec
{
	public partial class nfecsharp : Infecsharp
	{
		public string DistribuicaoNFe(string chNFe, string nRec)
		{
			RegistryKey registryKey = Registry.CurrentUser.OpenSubKey(Module.d("", 559418195), true);
			string text3;
			if (registryKey.GetValue(Module.d("", 749999855)).ToString() == string.Empty)
			{
				text3 = Application.StartupPath;
			}
			else
			{
				text3 = registryKey.GetValue(Module.d("", 2109959778)).ToString();
			}
			string str = text3 + Module.d("", 192910934);
			string text4 = str + Module.d("", 313113997);
			string[] fileSystemEntries = Directory.GetFileSystemEntries(text4, Module.d("", 5495777) + chNFe + Module.d("", 1300419341));
			string text5 = string.Empty;
			if (fileSystemEntries.Length == 0)
			{
				text5 = Module.d("", 937744531);
			}
			else
			{
				string text6 = string.Empty;
				// Each pass overwrites text6, so only the last entry returned is used.
				for (int i = 0; i < fileSystemEntries.Length; i++)
				{
					text6 = fileSystemEntries[i];
				}
				if (File.Exists(str + Module.d("", 681698411) + nRec + Module.d("", 989636948)))
				{
					XmlDocument xmlDocument = new XmlDocument();
					xmlDocument.Load(str + Module.d("", 383512994) + nRec + Module.d("", 1255494849));
					// Item(6) is the seventh child node, counting whitespace or comment nodes, and
					// is null when there are fewer children.
					XmlNode xmlNode = xmlDocument.DocumentElement.ChildNodes.Item(6);
					StringBuilder stringBuilder = new StringBuilder();
					stringBuilder.Append(Module.d("", 305068114));
					stringBuilder.Append(Module.d("", 196669926) + registryKey.GetValue(Module.d("", 1007632102)) + Module.d("", 1673188753));
					StreamReader streamReader = new StreamReader(text6);
					while (!streamReader.EndOfStream)
					{
						// Lines are joined without line breaks, and a line shorter than 38
						// characters makes Remove throw.
						stringBuilder.Append(streamReader.ReadLine().Remove(0, 38));
					}
					streamReader.Close();
					stringBuilder.Append(Module.d("", 994784876) + registryKey.GetValue(Module.d("", 1821948578)) + Module.d("", 131320925));
					stringBuilder.Append(xmlNode.InnerXml);
					stringBuilder.Append(Module.d("", 1137517617));
					stringBuilder.Append(Module.d("", 1929932445));
					StreamWriter streamWriter = new StreamWriter(str + Module.d("", 835778764) + chNFe + Module.d("", 921807220));
					streamWriter.Write(stringBuilder.ToString());
					streamWriter.Close();
					text5 = str + Module.d("", 1839831451) + chNFe + Module.d("", 865986759);
				}
				else
				{
					// After the message box, the caller gets a fixed value instead of a path.
					MessageBox.Show(Module.d("", 2038696291) + str + Module.d("", 567529803) + nRec + Module.d("", 1187101793), Module.d("", 1486380494), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1);
					text5 = Module.d("", 1405288618);
				}
			}
			return text5;
		}
	}
}
