/*
 * Exercises nfecsharp and Certificado end to end through the registry values, folder and local
 * service prepared by the shared Ambiente fixture. Enviar is the common first step: it takes the
 * next note number, writes and signs a minimal NF-e, wraps it in a lot and sends it; most service
 * tests then query, cancel or resend that note. Tests that point a registry value elsewhere put it
 * back in finally, because the registry outlives each test. Janelas runs beside calls that may
 * show windows, recording and closing each one.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Security.Cryptography.X509Certificates;
using System.Security.Cryptography.Xml;
using System.Threading;
using System.Windows.Forms;
using System.Xml;
using Microsoft.Win32;
using Xunit;

namespace nfec.Tests
{
    /// <summary>The public jobs of nfecsharp and Certificado, as a program calls them, against the local SEFAZ stand-in.</summary>
    public class NfecTestes : IClassFixture<Ambiente>
    {
        private readonly nfecsharp NF = new nfecsharp();
        private readonly Ambiente Amb;
        /// <summary>
        /// Static, so every instance shares and advances it. It is whole seconds of the current
        /// time modulo 10,000,000, times 10. For example, 1,234,567 gives 12,345,670, and the first
        /// Enviar then uses 12,345,671, so runs started in different seconds begin at different
        /// numbers.
        /// </summary>
        private static int Numero = (int)(DateTime.UtcNow.Ticks / TimeSpan.TicksPerSecond % 10000000) * 10;
        private static readonly string P = Ambiente.Pasta;

        public NfecTestes(Ambiente amb) { Amb = amb; }

        /// <summary>A new NF-e 2.00, signed and sent in a lot of its own; returns its key and the lot's "nRec;tpAmb".</summary>
        private string[] Enviar()
        {
            Numero++;
            // Numero serves as both the note number and the numeric code. As the expected key in
            // Chave_De_Acesso shows, characters 35 to 42 are that code and character 43 is the
            // check digit; the two Substring calls below copy them into cNF and cDV.
            string chave = NF.ChaveAcessoNFe("35", DateTime.Now.ToString("yyyyMMdd"), Ambiente.CNPJ, 55, 1, Numero, 1, Numero);
            // Test code writes with forward slashes while library calls get backslash paths.
            // MONO_IOMAP=all, required by Ambiente, lets both reach the same files.
            File.WriteAllText(P + "/NFe" + chave + ".xml", "<?xml version=\"1.0\" encoding=\"UTF-8\"?><NFe xmlns=\"http://www.portalfiscal.inf.br/nfe\"><infNFe Id=\"NFe" + chave +
                "\" versao=\"2.00\"><ide><cUF>35</cUF><cNF>" + chave.Substring(35, 8) + "</cNF><mod>55</mod><serie>1</serie><nNF>" + Numero + "</nNF><dEmi>" +
                DateTime.Now.ToString("yyyy-MM-dd") + "</dEmi><tpEmis>1</tpEmis><cDV>" + chave.Substring(43) + "</cDV><tpAmb>2</tpAmb></ide><emit><CNPJ>" +
                Ambiente.CNPJ + "</CNPJ><xNome>EMPRESA TESTE</xNome></emit><total><ICMSTot><vNF>10.00</vNF></ICMSTot></total></infNFe></NFe>");
            Assert.Equal("Assinatura realizada com sucesso", NF.AssinarArquivoXML(P + @"\NFe" + chave + ".xml", "infNFe"));
            string nfe = File.ReadAllText(P + "/SIGNED/NFe" + chave + ".xml");
            // Cutting at "<NFe" drops the signed file's XML declaration, so the lot is one
            // well-formed document. Numero is also the lot id and part of its file name.
            File.WriteAllText(P + "/lote" + Numero + ".xml", "<enviNFe xmlns=\"http://www.portalfiscal.inf.br/nfe\" versao=\"2.00\"><idLote>" + Numero + "</idLote>" +
                nfe.Substring(nfe.IndexOf("<NFe")) + "</enviNFe>");
            return new[] { chave, NF.NfeRecepcao(P + @"\lote" + Numero + ".xml") };
        }

        [Fact]
        public void Certificado_Pela_Serie_E_Pelo_Nome()
        {
            Certificado c = new Certificado();
            // The serial from Ambiente must resolve to a certificate with its key, and the subject
            // must give the same certificate back. An unknown serial yields an empty certificate
            // with a zero handle rather than null.
            X509Certificate2 cert = c.BuscaNroSerie(Amb.Serie);
            Assert.True(cert.HasPrivateKey);
            Assert.Equal(cert.Thumbprint, c.BuscaNome(cert.Subject).Thumbprint);
            Assert.Equal(IntPtr.Zero, c.BuscaNroSerie("0123456789").Handle);
        }

        [Fact]
        public void Chave_De_Acesso()
        {
            // Worked layout: 35 state, 1108 as year and month from 2011/08/04, the 14-digit CNPJ,
            // 55 model, 001 series, 000004755 number, 1 emission type, 68111622 code, and 4 check
            // digit, 44 digits in all.
            Assert.Equal("35110811222333000181550010000047551681116224", NF.ChaveAcessoNFe("35", "2011/08/04", "11222333000181", 55, 1, 4755, 1, 68111622));
        }

        [Fact]
        public void Chave_De_Acesso_Sem_CNPJ()
        {
            // A missing CNPJ passes through the text cleaning as an empty one does.
            Assert.Equal(NF.ChaveAcessoNFe("35", "2011/08/04", "", 55, 1, 4755, 1, 68111622), NF.ChaveAcessoNFe("35", "2011/08/04", null, 55, 1, 4755, 1, 68111622));
        }

        [Fact]
        public void Assinatura_E_Validacao()
        {
            File.WriteAllText(P + "/canc.xml", "<cancNFe xmlns=\"http://www.portalfiscal.inf.br/nfe\" versao=\"2.00\"><infCanc Id=\"ID1\"><xJust>TESTE</xJust></infCanc></cancNFe>");
            Assert.Equal("Assinatura realizada com sucesso", NF.AssinarArquivoXML(P + @"\canc.xml", "infCanc"));
            // Besides the signed file in SIGNED, a file of the same name must appear in BAK.
            Assert.True(File.Exists(P + "/BAK/canc.xml"));
            XmlDocument doc = new XmlDocument();
            doc.Load(P + "/SIGNED/canc.xml");
            // Checks the signature with .NET's own SignedXml, apart from the library, and checks
            // that its first reference points at the signed element through its Id.
            SignedXml sx = new SignedXml(doc);
            sx.LoadXml((XmlElement)doc.GetElementsByTagName("Signature", SignedXml.XmlDsigNamespaceUrl)[0]);
            Assert.True(sx.CheckSignature());
            Assert.Equal("#ID1", ((Reference)sx.SignedInfo.References[0]).Uri);

            // The xs:any in the xmldsig namespace with skip lets the added Signature element
            // through the strict sequence.
            File.WriteAllText(P + "/canc.xsd", "<xs:schema xmlns:xs=\"http://www.w3.org/2001/XMLSchema\" targetNamespace=\"http://www.portalfiscal.inf.br/nfe\" elementFormDefault=\"qualified\">" +
                "<xs:element name=\"cancNFe\"><xs:complexType><xs:sequence><xs:element name=\"infCanc\"><xs:complexType><xs:sequence><xs:element name=\"xJust\"/></xs:sequence>" +
                "<xs:attribute name=\"Id\" type=\"xs:ID\"/></xs:complexType></xs:element><xs:any namespace=\"http://www.w3.org/2000/09/xmldsig#\" processContents=\"skip\"/>" +
                "</xs:sequence><xs:attribute name=\"versao\"/></xs:complexType></xs:element></xs:schema>");
            // Only the schema's name is passed. The test writes it into Pasta, which Ambiente also
            // stores as PathSchema.
            Assert.True(NF.ValidarArquivoXML(P + @"\SIGNED\canc.xml", "canc.xsd"));
        }

        [Fact]
        public void Validacao_De_Arquivo_Invalido()
        {
            File.WriteAllText(P + "/inval.xsd", "<xs:schema xmlns:xs=\"http://www.w3.org/2001/XMLSchema\" targetNamespace=\"urn:t\" elementFormDefault=\"qualified\">" +
                "<xs:element name=\"a\"><xs:complexType><xs:sequence><xs:element name=\"b\"/></xs:sequence></xs:complexType></xs:element></xs:schema>");
            File.WriteAllText(P + "/inval.xml", "<a xmlns=\"urn:t\"><c/></a>");
            CancellationTokenSource fim = new CancellationTokenSource();
            // Started before the call and cancelled in finally, so the watcher thread stops even
            // when the assertion fails.
            List<string> janelas = Janelas(fim.Token);
            try { Assert.False(NF.ValidarArquivoXML(P + @"\inval.xml", "inval.xsd")); }
            finally { fim.Cancel(); }
            Assert.Single(janelas);
            Assert.StartsWith("Erro: ", janelas[0]);
            Assert.Contains("Linha: 1", janelas[0]);
            Assert.False(File.Exists(P + "/ValidaArq.txt"));
        }

        [Fact]
        public void Status_Do_Servico_Nos_Servicos_2_E_1()
        {
            Assert.Equal("107", NF.NfeStatusServico());
            const string chave = @"HKEY_CURRENT_USER\SOFTWARE\NFec";
            // Points the service at the version 1 address; the finally puts back the value
            // Ambiente wrote.
            Registry.SetValue(chave, "NfeStatusServico", Ambiente.URL + "ws/NfeStatusServico.asmx");
            try { Assert.Equal("107", NF.NfeStatusServico()); }
            finally { Registry.SetValue(chave, "NfeStatusServico", Ambiente.URL + "ws/NfeStatusServico2-nfe.asmx"); }
        }

        [Fact]
        public void Lote_Enviado_Recibo_E_Consulta()
        {
            string[] envio = Enviar();
            string[] rec = envio[1].Split(';');
            // The receipt starts with state code 35, and the part after the semicolon is
            // environment 2.
            Assert.Equal(new[] { "35", "2" }, new[] { rec[0].Substring(0, 2), rec[1] });
            Assert.Contains("Autorizado o uso da NF-e", NF.NfeRetRecepcao(rec[0]));
            // NfeRetRecepcao also saves the reply as RetornoRecibo<key>.xml, which must hold
            // status 100.
            Assert.Contains("<cStat>100</cStat>", File.ReadAllText(P + "/RetornoRecibo" + envio[0] + ".xml"));
            Assert.StartsWith("100 - Autorizado o uso da NF-e Protocolo: 135", NF.NfeConsulta(envio[0]));
        }

        [Fact]
        public void Recibo_No_Servico_2_De_Producao()
        {
            // A production host of the 2.00 service gets the 2.00 request, as the homologation host does, and its reply is kept in the 2.00 form.
            const string chave = @"HKEY_CURRENT_USER\Software\SiNFE";
            string[] envio = Enviar();
            Registry.SetValue(chave, "NfeRetRecepcao", Ambiente.URL + "ws/NfeRetRecepcao2.asmx");
            try { Assert.Contains("Autorizado o uso da NF-e", NF.NfeRetRecepcao(envio[1].Split(';')[0])); }
            finally { Registry.SetValue(chave, "NfeRetRecepcao", Ambiente.URL + "homologacao/ws/NfeRetRecepcao2.asmx"); }
            // In the 2.00 form, the saved reply opens with nfeProc at version 2.00, followed by
            // tpAmb.
            Assert.StartsWith("<nfeProc xmlns=\"http://www.portalfiscal.inf.br/nfe\" versao=\"2.00\"><tpAmb", File.ReadAllText(P + "/RetornoRecibo" + envio[0] + ".xml"));
        }

        [Fact]
        public void Recibo_De_Lote_De_Duas_Notas_Da_O_Motivo_De_Cada_Uma()
        {
            // Two notes already authorized, sent again in one lot: each protocol of the receipt is refused on its own.
            string[] a = Enviar(), b = Enviar();
            string lote = "";
            foreach (string chave in new[] { a[0], b[0] })
            {
                string nfe = File.ReadAllText(P + "/SIGNED/NFe" + chave + ".xml");
                lote += nfe.Substring(nfe.IndexOf("<NFe"));
            }
            File.WriteAllText(P + "/lote2x" + Numero + ".xml", "<enviNFe xmlns=\"http://www.portalfiscal.inf.br/nfe\" versao=\"2.00\"><idLote>" + Numero + "</idLote>" + lote + "</enviNFe>");
            string motivos = NF.NfeRetRecepcao(NF.NfeRecepcao(P + @"\lote2x" + Numero + ".xml").Split(';')[0]);
            // One line per note, each ending in CRLF, in lot order, each quoting the receipt under
            // which that note was first authorized.
            Assert.Equal("Rejeição: Duplicidade de NF-e [nRec:" + a[1].Split(';')[0] + "]\r\nRejeição: Duplicidade de NF-e [nRec:" + b[1].Split(';')[0] + "]\r\n", motivos);
        }

        [Fact]
        public void Cancelamento()
        {
            string chave = Enviar()[0];
            string consulta = NF.NfeConsulta(chave);
            // The protocol number is everything after "Protocolo: ", whose 11 characters are
            // skipped.
            string nProt = consulta.Substring(consulta.IndexOf("Protocolo: ") + 11);
            Assert.Equal("101 - Cancelamento de NF-e homologado", NF.NfeCancelamento(chave, nProt, "Nota emitida com erro de digitação"));
            Assert.StartsWith("101 - Cancelamento de NF-e homologado", NF.NfeConsulta(chave));
        }

        [Fact]
        public void Cancelamento_No_Servico_2_De_Producao()
        {
            // A production host of the 2.00 service gets the 2.00 request, as the homologation host does, and its reply is kept in the 2.00 form.
            const string reg = @"HKEY_CURRENT_USER\Software\NFeClass";
            string chave = Enviar()[0];
            string consulta = NF.NfeConsulta(chave);
            Registry.SetValue(reg, "NfeCancelamento", Ambiente.URL + "ws/NfeCancelamento2.asmx");
            try { Assert.Equal("101 - Cancelamento de NF-e homologado", NF.NfeCancelamento(chave, consulta.Substring(consulta.IndexOf("Protocolo: ") + 11), "Nota emitida com erro de digitação")); }
            finally { Registry.SetValue(reg, "NfeCancelamento", Ambiente.URL + "homologacao2/ws/NfeCancelamento2.asmx"); }
            // The processed cancellation is saved in inu as <key>-proc-cnc.xml and begins with
            // infCanc.
            Assert.StartsWith("<infCanc", File.ReadAllText(P + "/inu/" + chave + "-proc-cnc.xml"));
        }

        [Fact]
        public void Inutilizacao()
        {
            // Reserves numbers Enviar will not take. From 100 it moves to 103, the range is 102 to
            // 103, and the next Enviar uses 104.
            Numero += 3;
            // A 5-character justification falls outside 15 to 255 characters, and the call returns
            // this message.
            Assert.Equal("Justificativa deve ter entre 15 e 255 caracteres.", NF.NfeInutilizacao("2024", "1", "2", "curta"));
            string ini = (Numero - 1).ToString(), fim = Numero.ToString();
            Assert.Contains("102Inutilização de número homologado", NF.NfeInutilizacao(DateTime.Now.ToString("yyyy"), ini, fim, "Numeracao pulada por erro no sistema"));
            // The reply file name joins 2, the CNPJ, 9 and both range ends. Ambiente writes 2 as
            // Ambiente and 9 as Serie.
            Assert.True(File.Exists(P + "/ArqRetorno_2" + Ambiente.CNPJ + "9" + ini + fim + ".xml"));
        }

        [Fact]
        public void Lote_De_Configuracao()
        {
            File.WriteAllText(P + "/nfe-1.txt", "<?xml version=\"1.0\" encoding=\"UTF-8\"?><NFe>1</NFe>");
            string lote = NF.GerarLote(P + @"\nfe-1.txt", 7);
            // The options section takes PfxPath and Ambiente from the registry. The note's text
            // follows without its declaration, with [Sair] right after it and no line break
            // between them.
            Assert.Equal("[Opcoes]\nCertificadoPFX=" + P + "\\c.pfx\nAmbiente=2\n<NFe>1</NFe>[Sair]\n", File.ReadAllText(lote));
            Assert.True(File.Exists(P + "/config-lote-7--nfe-1.txt"));
        }

        /// <summary>Whoever sits at the screen reads each window that the library shows and closes it, until fim; the windows' texts (a message window's message, else its title).</summary>
        private static List<string> Janelas(CancellationToken fim)
        {
            List<string> janelas = new List<string>();
            new Thread(() =>
            {
                // Polls every 100 ms until cancelled. IsBackground keeps the thread from holding
                // the test process open.
                while (!fim.IsCancellationRequested)
                {
                    Thread.Sleep(100);
                    try
                    {
                        // ToArray takes a snapshot. A form opening or closing during enumeration
                        // throws InvalidOperationException, which the catch swallows so the next
                        // poll tries again.
                        foreach (Form f in Application.OpenForms.Cast<Form>().Where(f => f.Visible && f.Tag == null).ToArray())
                        {
                            // The Tag marks a form as handled, so a form still visible at the next
                            // poll is not read twice.
                            f.Tag = "lida";
                            // BeginInvoke runs the action on the form's own thread. The lock
                            // guards the list that the test also reads, and setting DialogResult
                            // closes a modal form.
                            f.BeginInvoke(new Action(() => { lock (janelas) janelas.Add(f is frmMsg m ? m.txtMsg.Text : f.Text); f.DialogResult = DialogResult.OK; }));
                        }
                    }
                    catch (InvalidOperationException) { }
                }
            }) { IsBackground = true }.Start();
            return janelas;
        }

        [Fact]
        public void Lote_De_Configuracao_De_Arquivo_Em_Varias_Linhas()
        {
            // The declaration that opens the file is left out; every other line goes in whole, a short one too.
            File.WriteAllText(P + "/nfe-2.txt", "<?xml version=\"1.0\" encoding=\"UTF-8\"?>\n<NFe xmlns=\"http://www.portalfiscal.inf.br/nfe\"><infNFe Id=\"NFe35110811222333000181550010000047551681116224\" versao=\"2.00\">\n<ide><nNF>4755</nNF></ide>\n</infNFe></NFe>\n");
            CancellationTokenSource fim = new CancellationTokenSource();
            List<string> janelas = Janelas(fim.Token);
            try
            {
                // Lines of the body are joined with no separator, and the call must show no
                // window.
                string lote = NF.GerarLote(P + @"\nfe-2.txt", 8);
                Assert.Empty(janelas);
                Assert.Equal("[Opcoes]\nCertificadoPFX=" + P + "\\c.pfx\nAmbiente=2\n<NFe xmlns=\"http://www.portalfiscal.inf.br/nfe\"><infNFe Id=\"NFe35110811222333000181550010000047551681116224\" versao=\"2.00\">" +
                    "<ide><nNF>4755</nNF></ide></infNFe></NFe>[Sair]\n", File.ReadAllText(lote));
            }
            finally { fim.Cancel(); }
        }

        [Fact]
        public void Lote_Processado_Vai_Para_Lote_Com_O_Nome_Do_Arquivo()
        {
            // A lot answered 104, processed (here one that asks for the synchronous answer, with a note already
            // authorized), moves to PathNFe as Lote-<its file name, 20 characters at most>-<nRec>-ENV.xml.
            CancellationTokenSource fim = new CancellationTokenSource();
            List<string> janelas = Janelas(fim.Token);
            try
            {
                string nfe = File.ReadAllText(P + "/SIGNED/NFe" + Enviar()[0] + ".xml");
                // The name is longer than 20 characters, so the expected target cuts it. With
                // Numero 12345678, it becomes lote-sincrono-123456.
                string nome = "lote-sincrono-" + Numero + ".xml";
                File.WriteAllText(P + "/" + nome, "<enviNFe xmlns=\"http://www.portalfiscal.inf.br/nfe\" versao=\"2.00\"><idLote>" + Numero + "</idLote><indSinc>1</indSinc>" +
                    nfe.Substring(nfe.IndexOf("<NFe")) + "</enviNFe>");
                string nRec = NF.NfeRecepcao(P + @"\" + nome).Split(';')[0];
                Assert.Empty(janelas);
                Assert.True(File.Exists(P + "/Lote-" + nome.Substring(0, 20) + "-" + nRec + "-ENV.xml"));
                Assert.False(File.Exists(P + "/" + nome));
            }
            finally { fim.Cancel(); }
        }

        [Fact]
        public void Lote_Recebido_Com_104_No_Numero_Do_Recibo_Fica()
        {
            // A lot received (103) is not processed yet, whatever its receipt's number holds: the same lot is sent
            // until a receipt's number holds "104", and it stays where it is.
            CancellationTokenSource fim = new CancellationTokenSource();
            List<string> janelas = Janelas(fim.Token);
            try
            {
                string[] envio = Enviar();
                // nRec starts as the receipt from Enviar's own send of this same lot file. The
                // loop resends the lot until a receipt is 0 or holds 104.
                string nome = "lote" + Numero + ".xml", nRec = envio[1].Split(';')[0];
                while (nRec != "0" && !nRec.Contains("104")) nRec = NF.NfeRecepcao(P + @"\" + nome).Split(';')[0];
                Assert.Empty(janelas);
                Assert.True(File.Exists(P + "/" + nome));
                // The lot stays in place, and no moved file named with this receipt appears.
                Assert.False(File.Exists(P + "/Lote-" + nome + "-" + nRec + "-ENV.xml"));
            }
            finally { fim.Cancel(); }
        }

        [Fact]
        public void Danfe()
        {
            // Only the call's arguments are checked, through the line written to the file named by
            // NFEDEL_LOG. The whole file must equal that line, and false appears in it as 0.
            NF.NFeDanfe(P + @"\nfe.xml", P + @"\nfe.pdf", 1, false);
            Assert.Equal("ImprimeDanfe|" + P + "\\nfe.xml|" + P + "\\nfe.pdf|2|1|0\n", File.ReadAllText(P + "/nfedel.log"));
        }
    }
}
