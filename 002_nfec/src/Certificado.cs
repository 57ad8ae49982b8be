using System;
using System.Net.Mail;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Windows.Forms;
using nfec;

namespace nfec
{
  /// <summary>
  /// Looks up a signing certificate in the current user's personal store, either by the value given
  /// or, when that value is empty, through a Windows selection dialog; both methods return an empty
  /// certificate instead of null when nothing is chosen or found.
  /// </summary>
  public class Certificado
  {
    
    /// <summary>
    /// Retorna o certificado com o Nome indicado.
    /// </summary>
    public X509Certificate2 BuscaNome(string Nome)
    {

        // Starts empty, so every exit path, including the catch, returns a non-null object that
        // callers must check for emptiness.
        X509Certificate2 certificado = new X509Certificate2();

        try
        {
            //Busca certificados ICP-BRASIL 
            X509Store store = new X509Store("My", StoreLocation.CurrentUser);
            // OpenExistingOnly makes Open throw if the store does not exist, which lands in the
            // catch and returns the empty certificate.
            store.Open(OpenFlags.ReadOnly | OpenFlags.OpenExistingOnly);
            X509Certificate2Collection cert = store.Certificates;
            // Only the dialog path uses this time-valid subset, while the name lookup searches the
            // unfiltered digital-signature collection, so it can match an expired certificate.
            X509Certificate2Collection validos = cert.Find(X509FindType.FindByTimeValid, DateTime.Now, false);
            X509Certificate2Collection colecao = cert.Find(X509FindType.FindByKeyUsage, X509KeyUsageFlags.DigitalSignature, false);
            X509Certificate2Collection colecao2;

            if (Nome == "")
            {
                // The dialog lists certificates that are both currently valid and usable for
                // digital signatures; SingleSelection limits the result to at most one item.
                colecao2 = X509Certificate2UI.SelectFromCollection(validos.Find(X509FindType.FindByKeyUsage, X509KeyUsageFlags.DigitalSignature, false), "Selecionar Certificado", "xxxxxxx", X509SelectionFlag.SingleSelection);

                if (colecao2.Count == 0)
                {
                    // Cancelling the dialog returns an empty collection; Reset keeps the returned
                    // certificate empty.
                    certificado.Reset();
                    Console.WriteLine("Nenhum certificado digital selecionado!", "ERRO");
                }
                else
                {
                    certificado = colecao2[0];
                }
            }
            else
            {
                // Nome must be the subject distinguished name; the final false means validity is
                // not checked.
                colecao2 = colecao.Find(X509FindType.FindBySubjectDistinguishedName, Nome, false);

                if (colecao2.Count == 0)
                {
                    Console.WriteLine("Certificado digital não encontrado: " + Nome, "ERRO");
                    certificado.Reset();
                }
                else
                {
                    // If several certificates share the subject, the first in store order wins.
                    certificado = colecao2[0];
                }
            }
            
            
            store.Close();
            return certificado;
        }
        catch (Exception err)
        {
            // Errors are only written to the console, so the caller sees the same empty
            // certificate as a failed lookup.
            Console.WriteLine(err.Message);
            return certificado;
        }
    }

    /// <summary>
    /// Retorna o certificado selecionado
    /// pelo número de série em formato HEX.
    /// </summary>
    public X509Certificate2 BuscaNroSerie(string NroSerie)
    {
        //Corrigido Versão 1.4.1.0 - Em caso de NroSerie em branco atualiza para string empty
        NroSerie = (NroSerie == "") ? string.Empty : NroSerie;

        X509Certificate2 certificado = new X509Certificate2();
        try
        {
            //Busca certificados ICP-BRASIL 
            X509Store store = new X509Store("My", StoreLocation.CurrentUser);
            store.Open(OpenFlags.ReadOnly | OpenFlags.OpenExistingOnly);
            X509Certificate2Collection cert = store.Certificates;
            X509Certificate2Collection validos = cert.Find(X509FindType.FindByTimeValid, DateTime.Now, false);
            X509Certificate2Collection colecao = cert.Find(X509FindType.FindByKeyUsage, X509KeyUsageFlags.DigitalSignature, false);
            X509Certificate2Collection colecao2;

            // Same flow as BuscaNome: an empty serial number opens the selection dialog instead of
            // searching.
            if (NroSerie == "")
            {
                colecao2 = X509Certificate2UI.SelectFromCollection(validos.Find(X509FindType.FindByKeyUsage, X509KeyUsageFlags.DigitalSignature, false), "Certificado Digital", "Selecione o Certificado Digital para uso no aplicativo ", X509SelectionFlag.SingleSelection);

                if (colecao2.Count == 0)
                {
                    certificado.Reset();
                    Console.WriteLine("Problemas no certificado digital ou Senha Errada!" + NroSerie, "ERRO");
                }
                else
                {
                    certificado = colecao2[0];
                }
            }
            else
            {
                // The serial number is matched as a hex string, as the summary describes, against
                // the digital-signature certificates regardless of validity.
                colecao2 = colecao.Find(X509FindType.FindBySerialNumber, NroSerie, false);

                if (colecao2.Count == 0)
                {
                    certificado.Reset();
                    Console.WriteLine("Certificado digital não encontrado: " + NroSerie, "ERRO");
                }
                else
                {
                    // With duplicates across issuers, the first match is taken.
                    certificado = colecao2[0];
                }
            }

            store.Close();
            return certificado;
        }
        catch (Exception err)
        {
            Console.WriteLine(err.Message);
            return certificado;
        }
    }
  }
  
}
