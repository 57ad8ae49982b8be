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
        /// Paths are marshalled as ANSI strings and the return value as a four-byte Win32 BOOL, so
        /// the native export must use stdcall.
        /// </summary>
        [DllImport("nfedel.dll", EntryPoint = "ImprimeDanfe", CharSet = CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        static extern bool ImprimeDanfe(String pathXML, String pathPDF, Int32 ambiente, Int32 tipoImp, bool formSeguranca);
        #endregion
    }
    #endregion
}
