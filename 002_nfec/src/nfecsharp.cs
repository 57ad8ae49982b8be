/*
 * Exposes a COM-visible class that binds a native DANFE printing routine and computes the
 * modulo-11 check digit of an access key.
 */
using System;
using System.Runtime.InteropServices;

namespace nfec
{
    #region Class infecsharp
    [ComVisible(true)]
    [ProgId("nfec.nfecsharp")]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    public partial class nfecsharp : Infecsharp
    {
        #region Importa布es para Imprimir
        /// <summary>
        /// Strings are marshalled as ANSI under stdcall, so the native export must match this
        /// signature exactly.
        /// </summary>
        [DllImport("nfedel.dll", EntryPoint = "ImprimeDanfe", CharSet = CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        static extern bool ImprimeDanfe(String pathXML, String pathPDF, Int32 ambiente, Int32 tipoImp, bool formSeguranca);
        #endregion

        /// <summary>Dígito verificador da chave de acesso: módulo 11, pesos 2 a 9 da direita; resto 0 ou 1 dá 0.</summary>
        private static int DigitoModulo11(string chave)
        {
            int soma = 0, peso = 2;
            for (int i = chave.Length - 1; i >= 0; i--)
            {
                soma += (chave[i] - '0') * peso;
                // Weights cycle 2 to 9, then restart at 2.
                peso = (peso == 9) ? 2 : peso + 1;
            }
            // Example: "12" gives 2·2 + 1·3 = 7, remainder 7, digit 4.
            return (soma % 11 < 2) ? 0 : 11 - soma % 11;
        }
    }
    #endregion
}
