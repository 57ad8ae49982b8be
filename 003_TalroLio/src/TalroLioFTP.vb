' Declares an FTP client contract: upload, download, delete, rename, size and existence checks,
' and directory creation and removal. Host, user and password are held as properties.
Imports Microsoft.VisualBasic
Public Interface TalroLioFTP
    Function Download(ByVal NomeAntigo As String, ByVal LocalArquivo As String, Optional ByVal PermitOverwrite As Boolean = False) As Boolean
    ''' <summary>
    ''' UploadFile returns a String and takes its progress bar ByRef as a ProgressBar. DownloadFile
    ''' takes Progress as Object and returns a Boolean.
    ''' </summary>
    Function UploadFile(ByVal LocalFile As String, ByVal ServerFile As String, Optional ByRef Progress As System.Windows.Forms.ProgressBar = Nothing) As String
    Function DownloadFile(ByVal ServerFile As String, ByVal LocalFile As String, Optional ByVal Progress As Object = Nothing) As Boolean
    Function Upload(ByVal LocalArquivo As String, Optional ByVal targetFilename As String = "") As Boolean
    Function FtpDelete(ByVal filename As String) As Boolean
    Function ExisteArquivo(ByVal Filename As String) As Boolean
    Function GetFileSize(ByVal Filename As String) As Long
    Function FtpRenomear(ByVal NomeAntigo As String, ByVal NomeNovo As String) As Boolean
    Function FtpCriarDiretorio(ByVal Caminho As String) As Boolean
    Function FtpExcluirDiretorio(ByVal Caminho As String) As Boolean
    Property HostName() As String
    Property UserName() As String
    Property PassWord() As String
End Interface
