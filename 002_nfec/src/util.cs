/*
 * Holds static text and number helpers for building and reading XML text: a lookup from two-letter
 * state abbreviations to the numbers written beside them, text cleanup that strips or replaces
 * punctuation and accented letters, truncation from either end, fixed-decimal number formatting
 * with a dot separator, and a regex lookup of a tag's content. LimpaTexto calls retiraAcentos as
 * its last step, so characters it removes first disappear instead of becoming spaces. FormataValor
 * shows a MessageBox on failure, so it needs a UI context.
 */
using System;
using System.Windows.Forms;

using System.Text.RegularExpressions;

namespace nfec
{
    partial class util
    {
        public static bool ret = false;
        private const string namespaceNFe = "http://www.portalfiscal.inf.br/nfe";

        /// <summary>
        /// Compares against each abbreviation in turn with exact, case-sensitive string equality
        /// and returns the number in the matching branch, e.g. "SP" gives 35. Anything else,
        /// including "sp", " SP" or null, falls through to 0.
        /// </summary>
        public static int CodUFIBGE(string UF)
        {
            if ((UF == "AC")) //12 
            {
                return 12;

            }
            else if ((UF == "AL")) //27 
            {
                return 27;

            }
            else if ((UF == "AP")) //16 
            {
                return 16;

            }
            else if ((UF == "AM")) //13 
            {
                return 13;

            }
            else if ((UF == "BA")) //29 
            {
                return 29;

            }
            else if ((UF == "CE")) //23 
            {
                return 23;

            }
            else if ((UF == "DF")) //53 
            {
                return 53;

            }
            else if ((UF == "ES")) //32 
            {
                return 32;

            }
            else if ((UF == "GO")) //52 
            {
                return 52;

            }
            else if ((UF == "MA")) //21 
            {
                return 21;

            }
            else if ((UF == "MT")) //51 
            {
                return 51;

            }
            else if ((UF == "MS")) //50 
            {
                return 50;

            }
            else if ((UF == "MG")) //31 
            {
                return 31;

            }
            else if ((UF == "PA")) //15 
            {
                return 15;

            }
            else if ((UF == "PB")) //25 
            {
                return 25;

            }
            else if ((UF == "PR")) //41 
            {
                return 41;

            }
            else if ((UF == "PE")) //26 
            {
                return 26;

            }
            else if ((UF == "PI")) //22 
            {
                return 22;

            }
            else if ((UF == "RJ")) //33 
            {
                return 33;

            }
            else if ((UF == "RN")) //24 
            {
                return 24;

            }
            else if ((UF == "RS")) //43 
            {
                return 43;

            }
            else if ((UF == "RO")) //11 
            {
                return 11;

            }
            else if ((UF == "RR")) //14 
            {
                return 14;

            }
            else if ((UF == "SC")) //42 
            {
                return 42;

            }
            else if ((UF == "SP")) //35 
            {
                return 35;

            }
            else if ((UF == "SE")) //28 
            {
                return 28;

            }
            else if ((UF == "TO")) //17
            {
                return 17;
            }
            else
            {
                return 0;
            }
        }

        /// <summary>
        /// Retira os acentos e caracteres especiais
        /// </summary>
        /// <param name="texto"></param>
        /// <returns></returns>
        private static string retiraAcentos(string texto)
        {
            // Each character here is swapped for the character at the same index in sem_acento, so
            // the two strings must stay aligned. Punctuation maps to spaces, e.g. "Ação-1" becomes
            // "Acao 1".
            string com_acento = "ÀÁÂÃÄÅàáâãäåÒÓÔÕÖØòóôõöøÈÉÊËèéêëÇçÌÍÎÏìíîïÙÚÛÜùúûüÿÑñ !@#$%^*()+=-[]\\\';,./{}|\":<>?ªº";
            string sem_acento = "AAAAAAaaaaaaOOOOOOooooooEEEEeeeeCcIIIIiiiiUUUUuuuuyNn                               ";
            for (int i = 0; i < com_acento.Length; i++)
            {
                texto = texto.Replace(com_acento[i].ToString(), sem_acento[i].ToString());
            }
            return texto;
        }

        /// <summary>
        /// Remove caracteres especiais
        /// </summary>
        /// <param name="strTexto"></param>
        /// <returns></returns>
        public static string LimpaTexto(string strTexto)
        {
            // Null and empty input skip the removals. Null comes back as null, and empty comes
            // back empty from retiraAcentos.
            if (strTexto != null && strTexto != string.Empty)
            { 
                 // These characters are deleted before retiraAcentos runs. So "a/b" becomes "ab",
                 // while "a-b", which is only handled there, becomes "a b".
                 strTexto = strTexto.Replace("€", "");
                 strTexto = strTexto.Replace("ˆ", "");
                 strTexto = strTexto.Replace("°", "");
                 strTexto = strTexto.Replace("%", "");
                 strTexto = strTexto.Replace("!", "");
                 strTexto = strTexto.Replace(">", "");
                 strTexto = strTexto.Replace("<", "");
                 strTexto = strTexto.Replace("/", "");
                 strTexto = strTexto.Replace("\\", "");
                 strTexto = strTexto.Replace("&", "");
                 strTexto = strTexto.Replace("^", "");
                 strTexto = strTexto.Replace("*", "");
                 strTexto = strTexto.Replace("~", "");    
                 strTexto = strTexto.Replace("´", "");
                 strTexto = strTexto.Replace("ª", "");
         
             }        
            return strTexto != null ? retiraAcentos(strTexto) : strTexto;
        }//fim 

        /// <summary>
        /// Corta o Texto por q.tde digitos
        /// Utilizar nos campos q tem restrição de tamanho
        /// </summary>
        public static string CortaTexto(string texto, int digitos)
        {
            // Keeps the first digitos characters, e.g. ("ABCDEF", 4) gives "ABCD". Null text
            // throws, and a negative digitos throws from Substring.
            return texto.Length > digitos ? texto.Substring(0, digitos) : texto;
        }//fim

        /// <summary>
        /// Corta o Texto por q.tde digitos apartir da Esquerda
        /// Utilizar nos campos q tem restrição de tamanho
        /// </summary>
        public static string CortaTextoEsquerda(string texto, int digitos)
        {
            // Keeps the last digitos characters, e.g. ("ABCDEF", 4) gives "CDEF"; shorter text is
            // returned unchanged.
            return texto.Length > digitos ? texto.Substring(texto.Length - digitos, digitos) : texto;
        }//fim

        /// <summary>
        /// //SE O NUMERO NAO POSSUIR DECIMAL, RETORNAR O MESMO VALOR, ADICIONANDO "." E O  q.tde decimais
        /// Ex(1500 , 4)----1500.0000
        /// </summary>
        public static string FormataValor(string valor, int decimais)
        {
            // Blank or whitespace-only input is formatted as zero. Null throws here, outside the
            // try.
            if(valor.Trim() == string.Empty)
                valor = "0";
            string dec = string.Empty;
            try
            {
                for (int i = 0; i < decimais; i++)
                {
                    dec = dec + ("0");
                }//fim for

                // For decimais 4 this builds "{0:0.0000}", which rounds to exactly four places.
                dec = ("{0:0.") + (dec) + ("}");

                return String.Format(dec, Convert.ToDouble(valor.Replace(".", ","))).Replace(",", ".");
            }
            catch (Exception)
            {
                MessageBox.Show("\t O VALOR NÃO FOI FORMATADO CORRETAMENTE !!", "ERRO FORMATAÇÃO DE VALORES NOTA FISCAL!! VALOR: " + valor,
                    MessageBoxButtons.OK, MessageBoxIcon.Warning);
                // On a parse failure the caller gets the input back unformatted after the warning.
                return valor;
            }
        }

        /// <summary>
        /// Retorna o Conteúdo da tag passado por parametro
        /// </summary>
        /// <param name="xml"></param>
        /// <param name="tag"></param>
        /// <returns></returns>
        private string RetornaValorTag(string xml, string tag)
        {
            // The tag is inserted unescaped, so regex metacharacters in it change the pattern.
            // [^<,>]* lets attributes follow the name, but it also lets a longer name that starts
            // with tag match. The lazy group returns the first element's content. Because "." does
            // not cross line breaks, content spanning lines is not found.
            Regex rg = new Regex("<[/]*" + tag + @"[^<,>]*>(.*?)</" + tag + @"[^<,>]*>");
            Match mc = rg.Match(xml);
            // With no match, group 1 is empty, so the result is "" rather than null.
            return mc.Groups[1].Value.Trim();
        }
    }
}
