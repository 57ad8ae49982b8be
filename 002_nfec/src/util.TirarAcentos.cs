/*
 * Turns accented Latin letters into plain ASCII letters, one character at a time, and copies every
 * other character unchanged into a new string. An empty input gives an empty string.
 */
using System.Net.Sockets;
using System.Security.Permissions;
using System.Web;

namespace nfec {
	internal partial class util {
		/// <summary>
		/// texto must not be null, since texto.Length is read first. Only the precomposed letters
		/// in the chain below are mapped. For example, "Ação Ñ" becomes "Acao Ñ"; Ë, Ï, Ö, and a
		/// letter followed by a separate combining accent pass through as they are.
		/// </summary>
		public static string TirarAcentos(string texto) {
    string s = "";
    string c = "";
    // Exactly one output character is appended for each input character, so the result always has
    // the same length as texto.
    for (int nInd = 0; nInd < texto.Length; nInd++)
    {
        // s holds the same character as a string. The first test compares s and the rest compare
        // the char itself, which gives the same result.
        s = texto[nInd].ToString();
        if (s == "Ä")
            c = c + "A";
        else if (texto[nInd] == 'Á')
            c = c + "A";
        else if (texto[nInd] == 'Â')
            c = c + "A";
        else if (texto[nInd] == 'À')
            c = c + "A";
        else if (texto[nInd] == 'Ã')
            c = c + "A";
        else if (texto[nInd] == 'ä')
            c = c + "a";
        else if (texto[nInd] == 'á')
            c = c + "a";
        else if (texto[nInd] == 'â')
            c = c + "a";
        else if (texto[nInd] == 'à')
            c = c + "a";
        else if (texto[nInd] == 'ã')
            c = c + "a";
        else if (texto[nInd] == 'É')
            c = c + "E";
        else if (texto[nInd] == 'Ê')
            c = c + "E";
        else if (texto[nInd] == 'È')
            c = c + "E";
        else if (texto[nInd] == 'é')
            c = c + "e";
        else if (texto[nInd] == 'ê')
            c = c + "e";
        else if (texto[nInd] == 'è')
            c = c + "e";
        else if (texto[nInd] == 'Í')
            c = c + "I";
        else if (texto[nInd] == 'Î')
            c = c + "I";
        else if (texto[nInd] == 'Ì')
            c = c + "I";
        else if (texto[nInd] == 'í')
            c = c + "i";
        else if (texto[nInd] == 'î')
            c = c + "i";
        else if (texto[nInd] == 'ì')
            c = c + "i";
        else if (texto[nInd] == 'Ó')
            c = c + "O";
        else if (texto[nInd] == 'Ô')
            c = c + "O";
        else if (texto[nInd] == 'Ò')
            c = c + "O";
        else if (texto[nInd] == 'Õ')
            c = c + "O";
        else if (texto[nInd] == 'ó')
            c = c + "o";
        else if (texto[nInd] == 'ô')
            c = c + "o";
        else if (texto[nInd] == 'ò')
            c = c + "o";
        else if (texto[nInd] == 'õ')
            c = c + "o";
        else if (texto[nInd] == 'Ü')
            c = c + "U";
        else if (texto[nInd] == 'Ú')
            c = c + "U";
        else if (texto[nInd] == 'Û')
            c = c + "U";
        else if (texto[nInd] == 'Ù')
            c = c + "U";
        else if (texto[nInd] == 'ü')
            c = c + "u";
        else if (texto[nInd] == 'ú')
            c = c + "u";
        else if (texto[nInd] == 'û')
            c = c + "u";
        else if (texto[nInd] == 'ù')
            c = c + "u";
        else if (texto[nInd] == 'Ç')
            c = c + "C";
        else if (texto[nInd] == 'ç')
            c = c + "c";
        else
            c = c + texto[nInd];
    }
    
    return c;
}
	}
}
