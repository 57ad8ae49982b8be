' Holds the settings, certificate and folder paths used for NF-e XML files, and turns an XML file
' into a signed copy on disk. CertificadoSelecionar fills oCertificado and Certificado from the
' CurrentUser MY store, from a certificate file with its password, or from a picker dialog, and
' XMLAssinar calls it when Certificado is empty. XMLAssinar then calls TipoArquivoXML, which scans
' for the first recognised element name to set ArquivoEsquema and TagAssinar. It signs the single
' TagAssinar element through its Id attribute and writes the result to the given path, also
' keeping it in XMLDoc. Failures surface as message boxes, a False or error-text result, and a
' code left in ErroAssinar.
<System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)> _
Partial Public Class Alsalia_NFe : Inherits Alsalia_Funcao : Implements NFEletronica

    ''' <summary>
    ''' Assigned by XMLAssinar after a signature is computed, to the signed document itself; it
    ''' stays Nothing until then and keeps the last signed document across later calls.
    ''' </summary>
    Public XMLDoc As System.Xml.XmlDocument
	''' <summary>
	''' _Enviado starts as an empty XmlDocument, so Enviado is not Nothing unless a caller assigns
	''' Nothing; _Retorno starts with no value.
	''' </summary>
	Public _Enviado As New System.Xml.XmlDocument
	Public _Retorno As System.Xml.XmlElement 

#Region "Propriedades"

    ''' <summary>
    ''' The URL properties store whatever they are given, with no checking or normalising.
    ''' </summary>
    Private _URLEvento As String
    Public Property URLEvento() As String Implements NFEletronica.URLEvento
        Get
            Return _URLEvento
        End Get
        Set(ByVal valor As String)
            _URLEvento = valor
        End Set
    End Property

    Private _URLRecepcao As String
    Public Property URLRecepcao() As String Implements NFEletronica.URLRecepcao
        Get
            Return _URLRecepcao
        End Get
        Set(ByVal valor As String)
            _URLRecepcao = valor
        End Set
    End Property

    Private _URLRetRecepcao As String
    Public Property URLRetRecepcao() As String Implements NFEletronica.URLRetRecepcao
        Get
            Return _URLRetRecepcao
        End Get
        Set(ByVal valor As String)
            _URLRetRecepcao = valor
        End Set
    End Property

    Private _URLCancelamento As String
    Public Property URLCancelamento() As String Implements NFEletronica.URLCancelamento
        Get
            Return _URLCancelamento
        End Get
        Set(ByVal valor As String)
            _URLCancelamento = valor
        End Set
    End Property

    Private _URLInutilizacao As String
    Public Property URLInutilizacao() As String Implements NFEletronica.URLInutilizacao
        Get
            Return _URLInutilizacao
        End Get
        Set(ByVal valor As String)
            _URLInutilizacao = valor
        End Set
    End Property

    Private _URLStatusServico As String
    Public Property URLStatusServico() As String Implements NFEletronica.URLStatusServico
        Get
            Return _URLStatusServico
        End Get
        Set(ByVal valor As String)
            _URLStatusServico = valor
        End Set
    End Property

    Private _URLConsultaCadastro As String
    Public Property URLConsultaCadastro() As String Implements NFEletronica.URLConsultaCadastro
        Get
            Return _URLConsultaCadastro
        End Get
        Set(ByVal valor As String)
            _URLConsultaCadastro = valor
        End Set
    End Property

    Private _URLConsultaProtocolo As String
    Public Property URLConsultaProtocolo() As String Implements NFEletronica.URLConsultaProtocolo
        Get
            Return _URLConsultaProtocolo
        End Get
        Set(ByVal valor As String)
            _URLConsultaProtocolo = valor
        End Set
    End Property

    Private _URLConsultaDestino As String
    Public Property URLConsultaDestino() As String Implements NFEletronica.URLConsultaDestino
        Get
            Return _URLConsultaDestino
        End Get
        Set(ByVal valor As String)
            _URLConsultaDestino = valor
        End Set
    End Property

    Private _URLDownloadNF As String
    Public Property URLDownloadNF() As String Implements NFEletronica.URLDownloadNF
        Get
            Return _URLDownloadNF
        End Get
        Set(ByVal valor As String)
            _URLDownloadNF = valor
        End Set
    End Property

    ''' <summary>
    ''' The Cad_ properties are stored as given; none of them is read by the certificate or signing
    ''' methods below.
    ''' </summary>
    Private _Cad_CNPJ As String
    Public Property Cad_CNPJ() As String Implements NFEletronica.Cad_CNPJ
        Get
            Return _Cad_CNPJ
        End Get
        Set(ByVal valor As String)
            _Cad_CNPJ = valor
        End Set
    End Property

    Private _Cad_Bairro As String
    Public Property Cad_Bairro() As String Implements NFEletronica.Cad_Bairro
        Get
            Return _Cad_Bairro
        End Get
        Set(ByVal valor As String)
            _Cad_Bairro = valor
        End Set
    End Property

    Private _Cad_Cidade As String
    Public Property Cad_Cidade() As String Implements NFEletronica.Cad_Cidade
        Get
            Return _Cad_Cidade
        End Get
        Set(ByVal valor As String)
            _Cad_Cidade = valor
        End Set
    End Property

    Private _Cad_CodCidade As String
    Public Property Cad_CodCidade() As String  Implements NFEletronica.Cad_CodCidade
        Get
            Return _Cad_CodCidade
        End Get
        Set(ByVal valor As String)
            _Cad_CodCidade = valor
        End Set
    End Property

    Private _Cad_Endereco As String
    Public Property Cad_Endereco() As String Implements NFEletronica.Cad_Endereco
        Get
            Return _Cad_Endereco
        End Get
        Set(ByVal valor As String)
            _Cad_Endereco = valor
        End Set
    End Property

    Private _Cad_Estado As String
    Public Property Cad_Estado() As String Implements NFEletronica.Cad_Estado
        Get
            Return _Cad_Estado
        End Get
        Set(ByVal valor As String)
            _Cad_Estado = valor
        End Set
    End Property

    Private _Cad_Fantasia As String
    Public Property Cad_Fantasia() As String Implements NFEletronica.Cad_Fantasia
        Get
            Return _Cad_Fantasia
        End Get
        Set(ByVal valor As String)
            _Cad_Fantasia = valor
        End Set
    End Property

    Private _Cad_Inscricao As String
    Public Property Cad_Inscricao() As String Implements NFEletronica.Cad_Inscricao
        Get
            Return _Cad_Inscricao
        End Get
        Set(ByVal valor As String)
            _Cad_Inscricao = valor
        End Set
    End Property

    Private _Cad_Numero As String
    Public Property Cad_Numero() As String Implements NFEletronica.Cad_Numero
        Get
            Return _Cad_Numero
        End Get
        Set(ByVal valor As String)
            _Cad_Numero = valor
        End Set
    End Property

    Private _Cad_Razao As String
    Public Property Cad_Razao() As String Implements NFEletronica.Cad_Razao
        Get
            Return _Cad_Razao
        End Get
        Set(ByVal valor As String)
            _Cad_Razao = valor
        End Set
    End Property

    Private _Cad_CEP As String
    Public Property Cad_CEP() As String Implements NFEletronica.Cad_CEP
        Get
            Return _Cad_CEP
        End Get
        Set(ByVal valor As String)
            _Cad_CEP = valor
        End Set
    End Property

    Private _Cad_Cnae As String
    Public Property Cad_Cnae() As String Implements NFEletronica.Cad_Cnae
        Get
            Return _Cad_Cnae
        End Get
        Set(ByVal valor As String)
            _Cad_Cnae = valor
        End Set
    End Property

    ''' <summary>
    ''' Subject distinguished name of the certificate to use. An empty value makes XMLAssinar call
    ''' CertificadoSelecionar, and each successful selection overwrites it with the chosen
    ''' certificate's Subject, so later lookups by name find that same certificate.
    ''' </summary>
    Private _Certificado As String
    Public Property Certificado() As String Implements NFEletronica.Certificado
        Get
            Return _Certificado
        End Get
        Set(ByVal valor As String)
            _Certificado = valor
        End Set
    End Property

    ''' <summary>
    ''' Password for the file at CaminhoCertificado; it is used only by CertificadoSelecionar's file
    ''' branch, which is tried only when Certificado is empty.
    ''' </summary>
    Private _SenhaCertificado As String
    Public Property SenhaCertificado() As String Implements NFEletronica.SenhaCertificado
        Get
            Return _SenhaCertificado
        End Get
        Set(ByVal valor As String)
            _SenhaCertificado = valor
        End Set
    End Property

    ''' <summary>
    ''' Certificate used for signing. XMLAssinar signs with it directly when its Subject equals
    ''' Certificado; otherwise it falls back to searching the store by name.
    ''' </summary>
    Private _oCertificado As System.Security.Cryptography.X509Certificates.X509Certificate2
    Public Property oCertificado() As System.Security.Cryptography.X509Certificates.X509Certificate2 Implements NFEletronica.oCertificado
        Get
            Return _oCertificado
        End Get
        Set(ByVal valor As System.Security.Cryptography.X509Certificates.X509Certificate2)
            _oCertificado = valor
        End Set
    End Property

    Private _CaminhoCertificado As String
    Public Property CaminhoCertificado() As String Implements NFEletronica.CaminhoCertificado
        Get
            Return _CaminhoCertificado
        End Get
        Set(ByVal valor As String)
            _CaminhoCertificado = valor
        End Set
    End Property

    Private _UFSigla As String
    Public Property UFSigla() As String Implements NFEletronica.UFSigla
        Get
            Return _UFSigla
        End Get
        Set(ByVal valor As String)
            _UFSigla = valor
        End Set
    End Property

    ' The folders are kept as full paths: Mono finds a file under a relative Windows path such as
    ' c:\Renvavo\... only once the path is made absolute.
    Private _LocalEnviado As String
    Public Property LocalEnviado() As String Implements NFEletronica.LocalEnviado
        Get
            Return _LocalEnviado
        End Get
        Set(ByVal valor As String)
            _LocalEnviado = IO.Path.GetFullPath(valor)
        End Set
    End Property

    Private _LocalRetorno As String
    Public Property LocalRetorno() As String Implements NFEletronica.LocalRetorno
        Get
            Return _LocalRetorno
        End Get
        Set(ByVal valor As String)
            _LocalRetorno = IO.Path.GetFullPath(valor)
        End Set
    End Property

    Private _LocalCancela As String
    Public Property LocalCancela() As String Implements NFEletronica.LocalCancela
        Get
            Return _LocalCancela
        End Get
        Set(ByVal valor As String)
            _LocalCancela = IO.Path.GetFullPath(valor)
        End Set
    End Property

    Private _LocalEsquema As String
    Public Property LocalEsquema() As String Implements NFEletronica.LocalEsquema
        Get
            Return _LocalEsquema
        End Get
        Set(ByVal valor As String)
            _LocalEsquema = IO.Path.GetFullPath(valor)
        End Set
    End Property

    ''' <summary>
    ''' LocalEntrada is kept exactly as given, not turned into a full path like the other Local
    ''' folders.
    ''' </summary>
    Private _LocalEntrada As String
    Public Property LocalEntrada() As String Implements NFEletronica.LocalEntrada
        Get
            Return _LocalEntrada
        End Get
        Set(ByVal valor As String)
            _LocalEntrada = valor
        End Set
    End Property

    Private _LocalAutoriza As String
    Public Property LocalAutoriza() As String Implements NFEletronica.LocalAutoriza
        Get
            Return _LocalAutoriza
        End Get
        Set(ByVal valor As String)
            _LocalAutoriza = IO.Path.GetFullPath(valor)
        End Set
    End Property

    ''' <summary>
    ''' Holds the last signing outcome as text: "0" once XMLAssinar passes its file checks, "2" when
    ''' no certificate is found by name (also set by CertificadoSelecionar), "4" when TagAssinar is
    ''' missing from the XML, "5" when it occurs more than once.
    ''' </summary>
    Private _ErroAssinar As String
    Public Property ErroAssinar() As String Implements NFEletronica.ErroAssinar
        Get
            Return _ErroAssinar
        End Get
        Set(ByVal valor As String)
            _ErroAssinar = valor
        End Set
    End Property

    ''' <summary>
    ''' Schema file name chosen by TipoArquivoXML from the first recognised element; it keeps its
    ''' previous value when no element is recognised.
    ''' </summary>
    Private _ArquivoEsquema As String
    Public Property ArquivoEsquema() As String Implements NFEletronica.ArquivoEsquema
        Get
            Return _ArquivoEsquema
        End Get
        Set(ByVal valor As String)
            _ArquivoEsquema = valor
        End Set
    End Property

    ''' <summary>
    ''' Name of the element XMLAssinar signs. TipoArquivoXML changes it only for NFe, cancNFe and
    ''' inutNFe files; other file types leave the previous value in place, so signing then looks for
    ''' whatever tag was set before.
    ''' </summary>
    Private _TagAssinar As String
    Public Property TagAssinar() As String Implements NFEletronica.TagAssinar
        Get
            Return _TagAssinar
        End Get
        Set(ByVal valor As String)
            _TagAssinar = valor
        End Set
    End Property

    Private _Ambiente As String
    Public Property Ambiente() As String Implements NFEletronica.Ambiente
        Get
            Return _Ambiente
        End Get
        Set(ByVal valor As String)
            _Ambiente = valor
        End Set
    End Property

    Private _Sequencia As String
    Public Property Sequencia() As String Implements NFEletronica.Sequencia
        Get
            Return _Sequencia
        End Get
        Set(ByVal valor As String)
            _Sequencia = valor
        End Set
    End Property

    Private _ArquivoEnviado As String
    Public Property ArquivoEnviado() As String Implements NFEletronica.ArquivoEnviado
        Get
            Return _ArquivoEnviado
        End Get
        Set(ByVal valor As String)
            _ArquivoEnviado = valor
        End Set
    End Property

    Private _ArquivoRetorno As String
    Public Property ArquivoRetorno() As String Implements NFEletronica.ArquivoRetorno
        Get
            Return _ArquivoRetorno
        End Get
        Set(ByVal valor As String)
            _ArquivoRetorno = valor
        End Set
    End Property

    Private _CNPJ As String
    Public Property CNPJ() As String Implements NFEletronica.CNPJ
        Get
            Return _CNPJ
        End Get
        Set(ByVal valor As String)
            _CNPJ = valor
        End Set
    End Property

    Private _Estado As String
    Public Property Estado() As String Implements NFEletronica.Estado
        Get
            Return _Estado
        End Get
        Set(ByVal valor As String)
            _Estado = valor
        End Set
    End Property

    Private _Inscricao As String
    Public Property Inscricao() As String Implements NFEletronica.Inscricao
        Get
            Return _Inscricao
        End Get
        Set(ByVal valor As String)
            _Inscricao = valor
        End Set
    End Property

    Private _TextoXML As String
    Public Property TextoXML() As String Implements NFEletronica.TextoXML
        Get
            Return _TextoXML
        End Get
        Set(ByVal valor As String)
            _TextoXML = valor
        End Set
    End Property

    Private _TextoRetorno As String
    Public Property TextoRetorno() As String Implements NFEletronica.TextoRetorno
        Get
            Return _TextoRetorno
        End Get
        Set(ByVal valor As String)
            _TextoRetorno = valor
        End Set
    End Property

    Private _TpEmissao As String
    Public Property TpEmissao() As String Implements NFEletronica.TpEmissao
        Get
            Return _TpEmissao
        End Get
        Set(ByVal valor As String)
            _TpEmissao = valor
        End Set
    End Property

    Private _TpEvento As String
    Public Property TpEvento() As String Implements NFEletronica.TpEvento
        Get
            Return _TpEvento
        End Get
        Set(ByVal valor As String)
            _TpEvento = valor
        End Set
    End Property

    Private _NomeArquivo As String
    Public Property NomeArquivo() As String Implements NFEletronica.NomeArquivo
        Get
            Return _NomeArquivo
        End Get
        Set(ByVal valor As String)
            _NomeArquivo = valor
        End Set
    End Property

    Private _NFeLote As String
    Public Property NFeLote() As String Implements NFEletronica.NFeLote
        Get
            Return _NFeLote
        End Get
        Set(ByVal valor As String)
            _NFeLote = valor
        End Set
    End Property

    Private _NFeNota As String
    Public Property NFeNota() As String Implements NFEletronica.NFeNota
        Get
            Return _NFeNota
        End Get
        Set(ByVal valor As String)
            _NFeNota = valor
        End Set
    End Property

    Private _NFeTexto As String
    Public Property NFeTexto() As String Implements NFEletronica.NFeTexto
        Get
            Return _NFeTexto
        End Get
        Set(ByVal valor As String)
            _NFeTexto = valor
        End Set
    End Property

    Private _NFeSerie As String
    Public Property NFeSerie() As String Implements NFEletronica.NFeSerie
        Get
            Return _NFeSerie
        End Get
        Set(ByVal valor As String)
            _NFeSerie = valor
        End Set
    End Property

    Private _NFeChave As String
    Public Property NFeChave() As String Implements NFEletronica.NFeChave
        Get
            Return _NFeChave
        End Get
        Set(ByVal valor As String)
            _NFeChave = valor
        End Set
    End Property

    Private _NFeRecibo As String
    Public Property NFeRecibo() As String Implements NFEletronica.NFeRecibo
        Get
            Return _NFeRecibo
        End Get
        Set(ByVal valor As String)
            _NFeRecibo = valor
        End Set
    End Property

    Private _NFeStatus As String
    Public Property NFeStatus() As String Implements NFEletronica.NFeStatus
        Get
            Return _NFeStatus
        End Get
        Set(ByVal valor As String)
            _NFeStatus = valor
        End Set
    End Property

    Private _NFeMotivo As String
    Public Property NFeMotivo() As String Implements NFEletronica.NFeMotivo
        Get
            Return _NFeMotivo
        End Get
        Set(ByVal valor As String)
            _NFeMotivo = valor
        End Set
    End Property

    Private _NFeDHRecibo As String
    Public Property NFeDHRecibo() As String Implements NFEletronica.NFeDHRecibo
        Get
            Return _NFeDHRecibo
        End Get
        Set(ByVal valor As String)
            _NFeDHRecibo = valor
        End Set
    End Property

    Private _NFeJustifica As String
    Public Property NFeJustifica() As String Implements NFEletronica.NFeJustifica
        Get
            Return _NFeJustifica
        End Get
        Set(ByVal valor As String)
            _NFeJustifica = valor
        End Set
    End Property

    Private _NFeDtEmissao As String
	Public Property NFeDtEmissao() As String Implements NFEletronica.NFeDtEmissao
		Get
			Return _NFeDtEmissao
		End Get
		Set(ByVal valor As String)
			_NFeDtEmissao = valor
		End Set
	End Property

    Private _NFeProtocolo As String
	Public Property NFeProtocolo() As String Implements NFEletronica.NFeProtocolo
		Get
			Return _NFeProtocolo
		End Get
		Set(ByVal valor As String)
			_NFeProtocolo = valor
		End Set
	End Property

	''' <summary>
	''' Enviado and Retorno read and write the public fields _Enviado and _Retorno, so callers reach
	''' the same objects through either.
	''' </summary>
	Public Property Enviado() As System.Xml.XmlDocument Implements NFEletronica.Enviado
		Get
			Return _Enviado
		End Get
		Set(ByVal valor As System.Xml.XmlDocument)
			_Enviado = valor
		End Set
	End Property

	Public Property Retorno() As System.Xml.XmlElement Implements NFEletronica.Retorno
		Get
			Return _Retorno
		End Get
		Set(ByVal valor As System.Xml.XmlElement)
			_Retorno = valor
		End Set
	End Property

#End Region

#Region "Certificado"

#Region "CertificadoExibir"
	''' <summary>  
	''' Exibe o certificado digital  
	''' </summary>  
	Public Function CertificadoExibir() As String Implements NFEletronica.CertificadoExibir
		' The declared result is String, so Return 0 hands back "0"; callers get "0" both when no
		' certificate is set and after the dialog closes, and only an exception yields the error
		' text.
		Try

			If oCertificado Is Nothing Then
				MessageBox.Show("Nenhum certificado foi selecionado.", "Advertência", MessageBoxButtons.OK, MessageBoxIcon.Warning)
				Return 0
			End If

			'Exibe o certificado para o usuário  
			System.Security.Cryptography.X509Certificates.X509Certificate2UI.DisplayCertificate(oCertificado)
			Return 0
		Catch ex As Exception
			MsgBox("Erro no processo CertificadoExibir nº.: " & Err.Number & " - " & Err.Description & "", MsgBoxStyle.Information, "TalroLio")
			' Err.Number and Err.Description come from the VB error object, which the Catch fills
			' from the caught exception.
			Return "Erro no processo CertificadoExibir nº.: " & Err.Number & " - " & Err.Description & ""
		End Try
	End Function
#End Region

	''' <summary>  
	''' Seleciona o certificado digital pelo nome, pelo arquivo ou pela escolha do usuário  
	''' </summary>  
	Public Function CertificadoSelecionar() As Boolean Implements NFEletronica.CertificadoSelecionar
		' Three sources are tried in order: a non-empty Certificado is looked up by subject name,
		' otherwise an existing file at CaminhoCertificado is loaded with SenhaCertificado,
		' otherwise the user picks from a dialog. Each success sets oCertificado and rewrites
		' Certificado to the certificate's Subject before returning True.
		Try
			Dim NumCertEncontrados As Integer
			Dim oCertificados As System.Security.Cryptography.X509Certificates.X509Certificate2Collection
			Dim oStoreLocal As System.Security.Cryptography.X509Certificates.X509Store
			Dim oCertSelecionados As System.Security.Cryptography.X509Certificates.X509Certificate2Collection
			Dim oCertSelecionado As System.Security.Cryptography.X509Certificates.X509Certificate2
			Dim Valida As String

            ' The function name doubles as the result variable; False stays unless a branch below
            ' reaches a selection, and Exit Function returns whatever it holds.
            CertificadoSelecionar = False

			'Se existir valor para ser pesquisado  
			If Certificado <> "" Then

				'Irei varrer todos os certificados do usuário  
				oCertSelecionado = New System.Security.Cryptography.X509Certificates.X509Certificate2

				'Abro o reservatório de certificados do usuário  
				oStoreLocal = New System.Security.Cryptography.X509Certificates.X509Store("My", System.Security.Cryptography.X509Certificates.StoreLocation.CurrentUser)
				' OpenExistingOnly opens the MY store only if it already exists and does not
				' create it.
				oStoreLocal.Open(System.Security.Cryptography.X509Certificates.OpenFlags.OpenExistingOnly)

				'Carrego os certificados encontrados  
				oCertificados = oStoreLocal.Certificates

				'Pesquiso pelo SubjectDistinguishedName  
				oCertSelecionados = oCertificados.Find(System.Security.Cryptography.X509Certificates.X509FindType.FindBySubjectDistinguishedName, Certificado, False)
				' The store is closed before the results are used; the certificates already in the
				' found collection remain usable.
				oStoreLocal.Close()
				NumCertEncontrados = oCertSelecionados.Count()

				'Se não encontrou nenhum certificado  
				If NumCertEncontrados = 0 Then
					' No match sets ErroAssinar to "2", the same code XMLAssinar uses for this
					' case, and returns False without trying the file or the picker.
					MsgBox("O software detectou problemas com o certificado digital. Código do Erro: 2", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TalroLio")
					ErroAssinar = "2"
					Exit Function
				End If
				oCertSelecionado = oCertSelecionados(0)

				'Carrego o certificado em memória  
				oCertificado = oCertSelecionado
				' Replacing Certificado by the exact Subject string lets XMLAssinar's Subject
				' comparison take oCertificado directly.
				Certificado = oCertificado.Subject

				'Informo que foi selecionado certificado  
				CertificadoSelecionar = True

				Valida = oCertificado.GetExpirationDateString

            ElseIf My.Computer.FileSystem.FileExists(CaminhoCertificado) = True Then
                Dim oCert2 As System.Security.Cryptography.X509Certificates.X509Certificate2

                ' The two-argument constructor reads the certificate file using the password; a
                ' wrong password or unreadable file throws, and the Catch turns that into a
                ' message and False.
                oCert2 = New System.Security.Cryptography.X509Certificates.X509Certificate2(CaminhoCertificado, SenhaCertificado)
                oCertificado = oCert2
                ' A file-loaded certificate need not be in the MY store; because Certificado now
                ' equals its Subject, XMLAssinar signs with oCertificado instead of finding
                ' nothing in the store.
                Certificado = oCert2.Subject

                'Informo que foi selecionado certificado  
                CertificadoSelecionar = True

                Valida = oCertificado.GetExpirationDateString

            Else
                'Irei varrer todos os certificados do usuário  
                Dim oCertTemp As New System.Security.Cryptography.X509Certificates.X509Certificate2

                'Abro o reservatório de certificados do usuário  
                Dim oStore As New System.Security.Cryptography.X509Certificates.X509Store("My", System.Security.Cryptography.X509Certificates.StoreLocation.CurrentUser)
                oStore.Open(System.Security.Cryptography.X509Certificates.OpenFlags.OpenExistingOnly)

                'Carrego os certificados encontrados  
                Dim oCertificadosTodos As System.Security.Cryptography.X509Certificates.X509Certificate2Collection = oStore.Certificates
                ' First pass of the picker filter: only certificates whose validity period
                ' includes the current time are kept; validOnly False skips chain checks.
                Dim oCertificadosComPrivateKey As System.Security.Cryptography.X509Certificates.X509Certificate2Collection = oCertificadosTodos.Find(System.Security.Cryptography.X509Certificates.X509FindType.FindByTimeValid, DateTime.Now, False)
                ' Second pass: from those, only certificates whose key usage includes
                ' DigitalSignature are offered to the user.
                Dim oCertificadosValidosPorData As System.Security.Cryptography.X509Certificates.X509Certificate2Collection = oCertificadosComPrivateKey.Find(System.Security.Cryptography.X509Certificates.X509FindType.FindByKeyUsage, System.Security.Cryptography.X509Certificates.X509KeyUsageFlags.DigitalSignature, False)
                oStore.Close()

                'Exibo os certificados para o usuário selecionar  
                Dim CertificadoSelecionados As System.Security.Cryptography.X509Certificates.X509Certificate2Collection = System.Security.Cryptography.X509Certificates.X509Certificate2UI.SelectFromCollection(oCertificadosValidosPorData, "Certificado(s) Digital(is) disponível(is)", "Selecione o certificado digital para uso no aplicativo", System.Security.Cryptography.X509Certificates.X509SelectionFlag.SingleSelection)

                ' SingleSelection returns at most one certificate; an empty collection means the
                ' user cancelled or the list was empty, and Certificado is cleared so a later
                ' XMLAssinar call runs the selection again.
                If CertificadoSelecionados.Count = 0 Then

                    Dim Mensagem As String = "Nenhum certificado digital foi selecionado ou o certificado selecionado está com problemas."
                    MessageBox.Show(Mensagem, "Advertência", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Certificado = ""

                    'Informo que não foi selecionado certificado  
                    CertificadoSelecionar = False

                Else
                    ' Index 0 is the only entry, since the dialog allows a single selection.
                    oCertTemp = CertificadoSelecionados(0)

                    oCertificado = oCertTemp
                    Certificado = oCertificado.Subject

                    'Informo que foi selecionado certificado  
                    CertificadoSelecionar = True

                    Valida = oCertificado.GetExpirationDateString

                End If
            End If

        Catch ex As Exception
            ' Any exception, from the store, the file load or the dialog, shows a message and
            ' yields False.
            MsgBox("Erro no processo CertificadoSelecionar nº.: " & Err.Number & " - " & Err.Description & "", MsgBoxStyle.Information, "TalroLio")
            CertificadoSelecionar = False
        End Try
    End Function
#End Region

#Region "Verificar Arquivo"
    ''' <summary>
    ''' Verifica qual o tipo do arquivo XML enviado e define o nome do schema que será utilizado
    ''' </summary>
    ''' <param name="ArquivoXML">Caminho completo do arquivo xml</param>
    ''' <returns>Sim/Não</returns>
    Public Function TipoArquivoXML(ByVal ArquivoXML As String) As Boolean

        ' Returns True once the reader yields any node, even if no known element appears, and
        ' False for a missing, locked or unparseable file; the schema and tag choices are side
        ' effects on ArquivoEsquema and TagAssinar.
        Dim oAuxiliarXML As System.Xml.XmlTextReader = Nothing
        Try
            TipoArquivoXML = False

            ' A missing file returns False at once, with no message.
            With System.IO.File.Exists(ArquivoXML)

                If .Equals(False) Then
                    Exit Function
                End If

            End With

            'Verifica se o arquivo pode ser aberto  
            Using S As IO.FileStream = IO.File.Open(ArquivoXML, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.Write)

                ' Opening for ReadWrite with only write sharing throws if another handle holds the
                ' file in a conflicting way, so a locked file ends in the Catch with False; the
                ' stream is closed at once and serves only as this check.
                With S
                    .Close()
                End With

                ' Pauses 100 ms after the test handle is released, before the reader opens the
                ' file again.
                System.Threading.Thread.Sleep(100)

                TipoArquivoXML = False

            End Using

            ' XmlTextReader streams the file node by node, so only the part up to the first
            ' recognised element is read.
            oAuxiliarXML = New System.Xml.XmlTextReader(ArquivoXML)

            'Leio o arquivo XML até encontrar a primeira tag conhecida  
            While (oAuxiliarXML.Read())

                ' True comes from reading at least one node, not from recognising an element.
                TipoArquivoXML = True

                Select Case oAuxiliarXML.NodeType

                    Case Xml.XmlNodeType.Element

                        ' Names are compared exactly, prefix included, so ConsCad matches only
                        ' with that capital C and a prefixed element falls to Case Else. A file
                        ' starting with nfeProc picks procNFe_v2.00.xsd and stops at once, even
                        ' though an NFe element follows inside it.
                        Select Case oAuxiliarXML.Name

                            Case "nfeProc"
                                ArquivoEsquema = "procNFe_v2.00.xsd"
                                Exit While

                            Case "procCancNFe"
                                ArquivoEsquema = "procCancNFe_v2.00.xsd"
                                Exit While

                            Case "procInutNFe"
                                ArquivoEsquema = "procInutNFe_v2.00.xsd"
                                Exit While

                            ' An NFe element reached before any other known name makes infNFe the
                            ' element to sign; inside an enviNFe batch the enviNFe case wins first
                            ' and TagAssinar is left as it was.
                            Case "NFe"
                                ArquivoEsquema = "nfe_v2.00.xsd"
                                TagAssinar = "infNFe"
                                Exit While

                            Case "enviNFe"
                                ArquivoEsquema = "enviNFe_v2.00.xsd"
                                Exit While

                            Case "cancNFe"
                                ArquivoEsquema = "cancNFe_v2.00.xsd"
                                TagAssinar = "infCanc"
                                Exit While

                            Case "inutNFe"
                                ArquivoEsquema = "inutNFe_v2.00.xsd"
                                TagAssinar = "infInut"
                                Exit While

                            Case "consSitNFe"
                                ArquivoEsquema = "consSitNFe_v2.00.xsd"
                                Exit While

                            Case "consReciNFe"
                                ArquivoEsquema = "consReciNfe_v2.00.xsd"
                                Exit While

                            Case "consStatServ"
                                ArquivoEsquema = "consStatServ_v2.00.xsd"
                                Exit While

                            Case "ConsCad"
                                ArquivoEsquema = "consCad_v2.00.xsd"
                                Exit While

                            ' Unknown elements do not stop the scan; the loop moves to the next
                            ' node, so a wrapper element around a known one is passed over.
                            Case Else
                                Exit Select
                        End Select

                        Exit Select

                End Select

            End While

            ' Close is skipped when the reader is already closed; on the Catch path it is closed
            ' without that check.
            If oAuxiliarXML IsNot Nothing Then
                If oAuxiliarXML.ReadState <> Xml.ReadState.Closed Then
                    oAuxiliarXML.Close()
                    oAuxiliarXML = Nothing
                End If
            End If

        Catch ex As Exception
            TipoArquivoXML = False
            If oAuxiliarXML IsNot Nothing Then oAuxiliarXML.Close()
            MsgBox("Erro no processo Tipo Arquivo XML nº.: " & Err.Number & " - " & Err.Description & "", MsgBoxStyle.Information, "TalroLio")
        End Try

    End Function
#End Region

#Region "XMLAssinarNota"
	''' <summary>  
	''' Processo de assinatura digital  
	''' </summary>  
	Public Function XMLAssinar(ByVal ArquivoXML As String, ByVal Salvar As String) As Boolean Implements NFEletronica.XMLAssinar

        Dim doc As System.Xml.XmlDocument
        Dim oAssinado As System.Security.Cryptography.Xml.SignedXml
        Dim X509 As System.Security.Cryptography.X509Certificates.X509Certificate2
        Dim oAuxiliarXML As Xml.XmlTextReader = Nothing

        ' The result stays False unless every step completes with ErroAssinar still "0"; the order
        ' is certificate, file checks, existing-signature scan, TipoArquivoXML for the tag,
        ' certificate lookup, then signing and writing to Salvar.
        XMLAssinar = False

		Try
			' se não selecionado o certificado, então seleciona 
			If Certificado = "" Then
				If CertificadoSelecionar() = False Then
					MsgBox("Você precisa selecionar o certificado digital para realizar a consulta de status.", MsgBoxStyle.Information, "TalroLio")
					XMLAssinar = False
					Exit Function
				End If
			End If

			'Carrego o arquivo XML para ser assinado  
			If System.IO.File.Exists(ArquivoXML) = False Then
				MsgBox("Arquivo XML não foi encontrado no caminho informado:" & vbCr & vbCr & ArquivoXML, MsgBoxStyle.Critical, "TalroLio")
				XMLAssinar = False
				Exit Function
			End If

            ' Same lock test as in TipoArquivoXML: a file held open elsewhere throws here and the
            ' Catch leaves the result False.
            Using sr As IO.FileStream = IO.File.Open(ArquivoXML, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.Write)

                With sr
                    .Close()
                End With

                System.Threading.Thread.Sleep(100)

            End Using

            ' verifica se o arquivo já está assinado 
            oAuxiliarXML = New Xml.XmlTextReader(ArquivoXML)

			'Leio o arquivo XML procurando a tag de assinatura
			While (oAuxiliarXML.Read())

                ' Any element named exactly Signature ends the call with False and no message,
                ' before the certificate store is opened or ErroAssinar is reset.
                Select Case oAuxiliarXML.NodeType

                    Case Xml.XmlNodeType.Element

                        Select Case oAuxiliarXML.Name

                            Case "Signature"
                                oAuxiliarXML.Close()
                                XMLAssinar = False
                                Exit Function

                            Case Else

                                Exit Select
                        End Select
                        Exit Select

                End Select

            End While

			' fecha o arquivo  
			oAuxiliarXML.Close()
			oAuxiliarXML = Nothing

            ' Called for its side effects on ArquivoEsquema and TagAssinar; its Boolean result is
            ' ignored, so an unrecognised file goes on with the previous TagAssinar.
            TipoArquivoXML(ArquivoXML)

			' X509 captures oCertificado for the Subject comparison below; ErroAssinar is reset to
			' "0" so a code left by an earlier call does not end this one.
			X509 = oCertificado
			ErroAssinar = "0"

            ' carrega o arquivo XML para assinar 

            Dim objStreamReader As System.IO.StreamReader = Nothing

            'Create an instance of StreamReader to read from a file.

            objStreamReader = System.IO.File.OpenText(ArquivoXML)

            ' le todo o arquivo não importa o tamanho 
            Dim BuscaChave As String = objStreamReader.ReadToEnd()
            ' The whole file is read as one string and parsed from memory below, so the file is
            ' not held open while signing and Salvar may be the same path as ArquivoXML.
            objStreamReader.Close()

            ' carrega os certificados 
            Dim oCert As New System.Security.Cryptography.X509Certificates.X509Certificate2
            ' The name search runs before the Subject comparison, so the MY store is opened on
            ' every call, even when oCertificado ends up being used.
            Dim oStore As New System.Security.Cryptography.X509Certificates.X509Store("My", System.Security.Cryptography.X509Certificates.StoreLocation.CurrentUser)
            oStore.Open(System.Security.Cryptography.X509Certificates.OpenFlags.OpenExistingOnly)
            Dim oCertCol As System.Security.Cryptography.X509Certificates.X509Certificate2Collection = oStore.Certificates
            ' Signing uses oCertificado when its Subject equals Certificado. Otherwise the
            ' certificate is taken from the CurrentUser MY store, found by the distinguished name
            ' in Certificado. With validOnly False, expired matches are also returned, and the
            ' first match is used.
            Dim CertFind As System.Security.Cryptography.X509Certificates.X509Certificate2Collection = oCertCol.Find(System.Security.Cryptography.X509Certificates.X509FindType.FindBySubjectDistinguishedName, Certificado, False)
            If X509 IsNot Nothing AndAlso X509.Subject = Certificado Then
                CertFind = New System.Security.Cryptography.X509Certificates.X509Certificate2Collection(X509)
            End If
            oStore.Close()

            ' Zero means oCertificado did not match Certificado and the store held no certificate
            ' of that name; code "2" then makes the function return False at the final check.
            If CertFind.Count = 0 Then
                MsgBox("O software detectou problemas com o certificado digital. Código do Erro: 2", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TalroLio")
                ErroAssinar = "2"
            Else
                oCert = CertFind(0)
                Dim AlgoritmoChave As String = oCert.GetKeyAlgorithm().ToString

                doc = New System.Xml.XmlDocument()
                ' PreserveWhitespace False drops insignificant whitespace at load, so the signed
                ' text written out carries none of the source indentation.
                doc.PreserveWhitespace = False
                doc.LoadXml(BuscaChave)

                ' Existe apenas uma tag a ser assinada? 
                Dim qtdeAssinatura As Integer = doc.GetElementsByTagName(TagAssinar).Count

                ' qtde menor que um, ERRO, a tag precisa ser importada do arquivo XML
                If qtdeAssinatura = 0 Then
                    ' Count 0 happens when the tag is absent, or when TagAssinar still names the
                    ' tag of a different file type.
                    MsgBox("A tag de assinatura " & TagAssinar & " não existe no arquivo XML. Código do Erro: 4")
                    ErroAssinar = "4"

                    ' qtde maior que um, ERRO, a tag precisa ser única no arquivo a ser assinado 
                ElseIf qtdeAssinatura > 1 Then
                    ' More than one match, such as several infNFe elements in an enviNFe batch,
                    ' leaves no single element to reference, so the call stops with code 5.
                    MsgBox("A tag de assinatura " & TagAssinar & " não é unica. Código do Erro: 5")
                    ErroAssinar = "5"
                Else

                    ' muito bem, apenas um objeto a ser assinado 
                    ' verifica se já existe alguma assinatura digital 
                    If doc.GetElementsByTagName("Signature").Count = 0 Then

                        ' instancia o SignedXml com a extensão do documento a ser assinado 
                        oAssinado = New System.Security.Cryptography.Xml.SignedXml(doc)

                        ' carrega a chave privada 
                        oAssinado.SigningKey = oCert.PrivateKey

                        ' cria a referencia 
                        Dim Referencia As System.Security.Cryptography.Xml.Reference
                        Referencia = New System.Security.Cryptography.Xml.Reference()

                        ' associa a TAG a ser assinada *IMPORTANTE* 
                        Dim Atributos As System.Xml.XmlAttributeCollection = doc.GetElementsByTagName(TagAssinar).Item(0).Attributes

                        ' atributo Id define qual a TAG que está sendo assinada 
                        ' letras maiúculas e minúsculas fazem diferença 
                        For Each Atributo As Xml.XmlAttribute In Atributos
                            ' For Id="NFe123" the Uri becomes "#NFe123", which SignedXml resolves
                            ' to the element carrying that Id.
                            If Atributo.Name = "Id" Then
                                Referencia.Uri = "#" + Atributo.InnerText
                            End If
                        Next

                        ' adiciona o certificado 
                        Dim Certificados As System.Security.Cryptography.Xml.XmlDsigEnvelopedSignatureTransform
                        Certificados = New System.Security.Cryptography.Xml.XmlDsigEnvelopedSignatureTransform()
                        ' Transform order matters: the enveloped transform drops any Signature
                        ' element inside the referenced node, then C14N canonicalizes what is left
                        ' before the digest is taken.
                        Referencia.AddTransform(Certificados)

                        Dim C14 As System.Security.Cryptography.Xml.XmlDsigC14NTransform
                        C14 = New System.Security.Cryptography.Xml.XmlDsigC14NTransform()
                        Referencia.AddTransform(C14)

                        ' adiciona a referencia à assinatura 
                        oAssinado.AddReference(Referencia)

                        ' define qual o tipo de assinatura KEYINFO 
                        ' a chave pode ser do tipo RSA ou DSA 
                        Dim Certificado As System.Security.Cryptography.Xml.KeyInfo
                        Certificado = New System.Security.Cryptography.Xml.KeyInfo()
                        ' KeyInfoX509Data puts the certificate itself into the signature's
                        ' KeyInfo, so a verifier can take the public key from the document.
                        Certificado.AddClause(New System.Security.Cryptography.Xml.KeyInfoX509Data(oCert))
                        oAssinado.KeyInfo = Certificado
                        ' Computes the digest of the referenced element after the transforms and
                        ' signs the resulting SignedInfo with SigningKey.
                        oAssinado.ComputeSignature()

                        ' joga a assinatura para o XML 
                        Dim Assinatura As System.Xml.XmlElement = oAssinado.GetXml()
                        ' The Signature element is appended as the last child of the root element,
                        ' for example after infNFe inside NFe; ImportNode is needed because GetXml
                        ' builds the element in another document.
                        doc.DocumentElement.AppendChild(doc.ImportNode(Assinatura, True))

                        'Monto o documento XML  
                        XMLDoc = New System.Xml.XmlDocument()
                        XMLDoc.PreserveWhitespace = False
                        ' XMLDoc ends as the same object as doc, so changes made through either
                        ' one show in both.
                        XMLDoc = doc

                        ' retorna o valor  
                        Dim TextoAssinado As String = XMLDoc.OuterXml()

                        'Salvo o arquivo assinado no disco  
                        Dim objStreamWriter As System.IO.StreamWriter
                        ' CreateText creates the file at Salvar or overwrites it, and writes UTF-8
                        ' text.
                        objStreamWriter = System.IO.File.CreateText(Salvar)

                        'Write a line of text.
                        objStreamWriter.Write(TextoAssinado)

                        'Close the file.
                        objStreamWriter.Close()

                    Else

                        MsgBox("Arquivo informado já contém a assinatura digital realizada.", MsgBoxStyle.Information, "TalroLio")
                    End If
                End If

            End If

            'Read the contents of the file.
            objStreamReader.Close()

            ' ErroAssinar is text; the comparison with 0 converts it, so "0" passes on to True
            ' while "2", "4" or "5" return False.
            If ErroAssinar <> 0 Then
                Exit Function
            End If

            XMLAssinar = True

		Catch ex As Exception
			' Any exception, such as unparseable XML, an unwritable Salvar path or a failed
			' signature, shows a message and leaves the result False; the reader is closed if it
			' is still set.
			MsgBox("Erro no processo XMLAssinar nº.: " & Err.Number & " - " & Err.Description & "", MsgBoxStyle.Information, "TalroLio")
			If oAuxiliarXML IsNot Nothing Then oAuxiliarXML.Close()
		End Try

    End Function
#End Region

End Class
