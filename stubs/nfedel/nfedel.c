/* Stand-in for nfedel.dll, the native DANFE printer that nfec calls (ImprimeDanfe): it appends the call
   and its arguments to the file named by NFEDEL_LOG (default /tmp/nfedel.log) and answers success.
   Build: gcc -shared -fPIC -o libnfedel.so nfedel.c (Mono finds it for "nfedel.dll" beside nfec.dll). */
#include <stdio.h>
#include <stdlib.h>

int ImprimeDanfe(const char *pathXML, const char *pathPDF, int ambiente, int tipoImp, int formSeguranca)
{
    const char *p = getenv("NFEDEL_LOG");
    FILE *f = fopen(p && *p ? p : "/tmp/nfedel.log", "a");
    if (f) { fprintf(f, "ImprimeDanfe|%s|%s|%d|%d|%d\n", pathXML, pathPDF, ambiente, tipoImp, formSeguranca); fclose(f); }
    return 1;
}
