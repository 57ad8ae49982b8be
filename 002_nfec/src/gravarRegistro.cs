// Chave do nfec no registro (HKCU) e o valor com a pasta onde a validação de XML grava os erros.
namespace nfec
{
    internal class gravarRegistro
    {
        public const string subKey = @"SOFTWARE\nfecsharp";
        public const string chvValidarXml = "PathErro";
    }
}
