/*
 * Prepares the machine state the nfec tests run against, as an xUnit class fixture. The
 * constructor works in a fixed order: it refuses to run without MONO_IOMAP, then rebuilds the work
 * folder, then makes a certificate until Mono's store joins its private key, then writes its
 * serial and the folder into the registry keys the library reads, and then starts the local SEFAZ
 * service if nothing answers on port 40100. Dispose stops only a service this instance started.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net.Sockets;
using System.Security.Cryptography.X509Certificates;
using System.Threading;
using Microsoft.Win32;

namespace nfec.Tests
{
    /// <summary>
    /// What a program that uses nfec sets up: its registry keys pointing at the local SEFAZ stand-in and at a
    /// work folder, and a certificate made with openssl in Mono's "My" store. Starts the stand-in when none listens.
    /// </summary>
    public class Ambiente : IDisposable
    {
        /// <summary>
        /// Deleted and made again on every construction, so no files from an earlier run remain.
        /// </summary>
        public static readonly string Pasta = Path.Combine(Path.GetTempPath(), "nfec-testes");
        public const string URL = "http://127.0.0.1:40100/";
        public const string CNPJ = "33444555000190";
        /// <summary>
        /// The serial printed by the script's last line. Several registry values receive it, so the
        /// library looks up this run's certificate.
        /// </summary>
        public readonly string Serie;
        /// <summary>
        /// Stays null when a service was already listening, so Dispose leaves that one running.
        /// </summary>
        private readonly Process Sefaz;

        /// <summary>
        /// set -e ends bash with a nonzero code at the first failing command. The serial comes from
        /// the clock in nanoseconds, so each certificate gets a new one for the lookup by serial.
        /// Every command but the last writes to files or /dev/null, so standard output holds only
        /// the part after "serial=".
        /// </summary>
        private const string Certificado = @"set -e; cd $(mktemp -d)
openssl req -x509 -set_serial $(date +%s%N) -newkey rsa:2048 -nodes -keyout c.key -out c.pem -days 30 -subj ""/CN=NFEC TESTE $$:33444555000190"" -addext keyUsage=critical,digitalSignature 2>/dev/null
openssl pkcs12 -export -in c.pem -inkey c.key -out c.pfx -passout pass:1234 -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1
openssl x509 -in c.pem -outform der -out c.cer; certmgr -add -c My c.cer >/dev/null; certmgr -importKey -c -p 1234 My c.pfx >/dev/null
openssl x509 -in c.pem -noout -serial | cut -d= -f2";

        public Ambiente()
        {
            // Checked before anything is deleted or written, so a wrong setup leaves the folder
            // and registry untouched.
            if (Environment.GetEnvironmentVariable("MONO_IOMAP") != "all") throw new InvalidOperationException("nfec writes Windows paths: run the tests with MONO_IOMAP=all (tests/run)");
            if (Directory.Exists(Pasta)) Directory.Delete(Pasta, true);
            // CreateDirectory also makes missing parents, so XML is created along with XML/SIGNED.
            foreach (string d in new[] { "SIGNED", "BAK", "XML/SIGNED", "XML/BAK", "inu" }) Directory.CreateDirectory(Path.Combine(Pasta, d));
            Environment.SetEnvironmentVariable("NFEDEL_LOG", Path.Combine(Pasta, "nfedel.log"));

            // certmgr now and then stores a key that Mono's store does not join to its certificate: make another.
            for (int i = 0; i < 5; i++)
            {
                Process sh = Process.Start(new ProcessStartInfo("bash") { UseShellExecute = false, RedirectStandardInput = true, RedirectStandardOutput = true });
                sh.StandardInput.Write(Certificado);
                sh.StandardInput.Close();
                // Reading to the end before WaitForExit keeps bash from blocking on a full output
                // pipe. Each attempt overwrites Serie, so the last certificate made is the one
                // used.
                Serie = sh.StandardOutput.ReadToEnd().Trim();
                sh.WaitForExit();
                // A failing script throws at once; only a missing key leads to another attempt.
                if (sh.ExitCode != 0) throw new InvalidOperationException("certificado de teste não criado");
                X509Store loja = new X509Store("My", StoreLocation.CurrentUser);
                loja.Open(OpenFlags.ReadOnly);
                // validOnly is false, so the self-signed, untrusted certificate is still found.
                bool comChave = loja.Certificates.Find(X509FindType.FindBySerialNumber, Serie, false).Cast<X509Certificate2>().Any(c => c.HasPrivateKey);
                loja.Close();
                // After five attempts without a key, the loop simply ends and construction goes on
                // with the last serial.
                if (comChave) break;
            }

            string[][] chaves = {
                new[] { @"SOFTWARE\nfecsharp", "TipoAssinatura", Serie, "PathSchema", Pasta, "OrgaoGerador", "", "PathErro", Pasta },
                new[] { @"SOFTWARE\NFec", "ConfigPath", Pasta, "PfxPath", Pasta + @"\c.pfx", "Uf", "SP", "Ambiente", "2", "NoSerieCertificado", Serie,
                        "NfeStatusServico", URL + "ws/NfeStatusServico2-nfe.asmx", "UFResponsavel", "SP", "ServVerNFeConsulta", "2.01", "DirRetorno", Pasta,
                        "UFCod", "SP", "versaoDados", "2.00", "Dir", Pasta },
                new[] { @"Software\NFe", "UF", "SP", "Versao", "2.00", "UFCod", "SP", "VersaoDados", "2.00", "NFeDestDanfe", Pasta },
                new[] { @"Software\WebGarcom\0", "UF", "SP", "CNPJ", CNPJ, "Modelo", "55", "Serie", "9", "Pasta", Pasta, "Versao", "2.00", "Ambiente", "2",
                        "NoSerieCertificado", Serie, "NfeInutilizacao", URL + "nfe-ws/services/NfeInutilizacao2" },
                new[] { "CHAVE_REGISTRO_PLACEHOLDER", "VALOR_UF_PLACEHOLDER", "SP", "VALOR_VERSAO_PLACEHOLDER", "2.00", "VALOR_PATH_PLACEHOLDER", Pasta },
                new[] { @"Software\SiNFE", "TPAMB", "2", "NoSerieCertificado", Serie, "NfeRecepcao", URL + "ws/NfeRecepcao2.asmx",
                        "NfeRetRecepcao", URL + "homologacao/ws/NfeRetRecepcao2.asmx", "NfeConsulta", URL + "ws/NFeConsulta2.asmx" },
                new[] { @"Software\\NFeVenda\\PrjNFE", "UFEnvio", "SP", "VersaoWSNfeRecepcao", "2.00", "PathNFe", Pasta },
                new[] { @"Software\NFeClass", "PathTempXML", Pasta, "WMS_1502", "2.00", "DrabedorOF114406", "2", "NoSerieCertificado", Serie,
                        "NfeCancelamento", URL + "homologacao2/ws/NfeCancelamento2.asmx" } };
            foreach (string[] c in chaves)
            {
                // CreateSubKey opens an existing key and SetValue overwrites, so values a test
                // changed are reset on each construction. Each row must be a key path followed by
                // whole name and value pairs.
                RegistryKey r = Registry.CurrentUser.CreateSubKey(c[0]);
                for (int i = 1; i < c.Length; i += 2) r.SetValue(c[i], c[i + 1]);
                r.Close();
            }

            if (!Escutando())
            {
                // Walks up from the test assembly's folder to the first one holding stubs. If none
                // exists, GetDirectoryName ends at null and Path.Combine throws.
                string raiz = Path.GetDirectoryName(typeof(Ambiente).Assembly.Location);
                while (!Directory.Exists(Path.Combine(raiz, "stubs"))) raiz = Path.GetDirectoryName(raiz);
                Sefaz = Process.Start(new ProcessStartInfo("mono", Path.Combine(raiz, "stubs/Sefaz/bin/Debug/Sefaz.exe") + " 40100") { UseShellExecute = false, RedirectStandardOutput = true });
                // Polls up to 100 times at 100 ms, about ten seconds. If the port still does not
                // answer, no error is raised here.
                for (int i = 0; i < 100 && !Escutando(); i++) Thread.Sleep(100);
            }
        }

        private static bool Escutando()
        {
            // A completed connection means something listens; any failure to connect counts as not
            // listening.
            try { using (new TcpClient("127.0.0.1", 40100)) return true; }
            catch { return false; }
        }

        public void Dispose()
        {
            if (Sefaz != null) Sefaz.Kill();
        }
    }
}
