Imports Microsoft.Win32.Registry
Imports System.Text
Imports System.Windows.Forms

Public Class Frm_RegWin

    ''' <summary>
    ''' Shows the certificate serial, status-service address, state code and environment read from
    ''' HKCU\nfe. Any exception is shown in a message box and the label keeps its previous text.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try

            'Abre a chave no caminho especificado
            Using subkey As Microsoft.Win32.RegistryKey = CurrentUser.OpenSubKey("nfe", True)

            'Preenche as variáveis para utilizar em algum outro momento
            Dim txtCNPJ As String = subkey.GetValue("NoSerieCertificado")
            ' A missing value comes back as Nothing, so the line shows only its caption.
            ' NoSerieCertificado is not among the values Btn_Grava writes.
            Dim txtDanfeInfo As String = subkey.GetValue("NfeStatusServico")
            ' GetValue returns Object and is converted implicitly. A missing value becomes 0, and
            ' a non-numeric string throws, which ends in the message box.
            Dim txtUF As Integer = subkey.GetValue("UnidadeFederadaCodigo")
            ' Ambiente is written from an Int16, which SetValue stores as the string "2". The
            ' conversion to Integer turns that back into 2.
            Dim txtAmbiente As Integer = subkey.GetValue("Ambiente")

            Dim strTituloNFe As New StringBuilder
            strTituloNFe.AppendLine("Serie :" + txtCNPJ)
            strTituloNFe.AppendLine("SWS :" + txtDanfeInfo)
            strTituloNFe.AppendLine("Cuf :" + CStr(txtUF))
            strTituloNFe.AppendLine("tpAmb :" + CStr(txtAmbiente))

            ' lbl_Reg has AutoSize on, so it grows to fit the four lines.
            Me.lbl_Reg.Text = strTituloNFe.ToString
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Every click rewrites all the values below and overwrites whatever the key already holds.
    ''' </summary>
    Private Sub Btn_Grava_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Grava.Click

        Nfe_Config_Ambientes_v2()

    End Sub

    ''' <summary>
    ''' Writes the invoice defaults first and then the web service addresses for the chosen
    ''' environment. Nothing is rolled back, so a failure partway leaves the earlier values written.
    ''' </summary>
    Sub Nfe_Config_Ambientes_v2()

        Dim subkey As Microsoft.Win32.RegistryKey = Nothing
        Try
            Dim tpAmb As Int16
            ' This is fixed at 2, so only the homologacao (test) addresses below are written. With
            ' 1, the production addresses are written instead.
            tpAmb = 2
            ' StartupPath is the executable's folder without a trailing backslash, which is why
            ' the paths below start with "\nfe\".
            Dim PathPrincipal As String = Application.StartupPath

            subkey = CurrentUser.OpenSubKey("nfe", True)

            '		            Codigo de Retorno	    |	Retorno da SEFAZ	                                    |	Descrição/Detalhamento
            '		            
            '		            100	                    |	Autorizado o uso da NF-e	                            |	Autorização de Uso
            '		            101	                    |	Cancelamento de NF-e homologado	                        |	Cancelamento de NF-e homologado
            '		            102	                    |	Inutilização de número homologado	                    |	Inutilização de número homologado
            '		            103	                    |	Lote recebido com sucesso	                            |	Resultado satisfatório da consulta do status do servico
            '		            104	                    |	Lote processado	                                        |	Resultado satisfatório da consulta do status do servico
            '		            105	                    |	Lote em processamento	                                |	Resultado satisfatório da consulta do status do servico
            '		            106	                    |	Lote não localizado	                                    |	Resultado satisfatório da consulta do status do servico
            '		            107	                    |	Serviço em Operação	                                    |	Resultado satisfatório da consulta do status do servico
            '		            108	                    |	Serviço Paralizado Momentaneamente (curto prazo)	    |	Resultado satisfatório da consulta do status do servico
            '		            109	                    |	Serviço Paralizado sem Previsão	                        |	Resultado satisfatório da consulta do status do servico
            '		            110	                    |	Uso Denegado	                                        |	Uso Denegado
            '		            111	                    |	Consulta cadastro com uma ocorrência	                |	Consulta cadastro com retorno de uma ocorrência
            '		            112	                    |	Consulta cadastro com mais de uma ocorrência	        |	Consulta cadastro com retorno de varias ocorrência
            '		            201	                    |	Rejeição: O numero máximo de numeração de NF-e a inutilizar ultrapassou o limite	|	Pedido de Inutilização - Erro na Chave de Acesso - Erro Atributos
            '		            202	                    |	Rejeição: Falha no reconhecimento da autoria ou integridade do arquivo digital	|	Erro Atributo ID do evento não corresponde à concatenação dos campos
            '		            203	                    |	Rejeição: Emissor não habilitado para emissão da NF-e	|	Rejeição: Emissor não habilitado para emissão da NF-e
            '		            204	                    |	Rejeição: Duplicidade de NF-e [nRec:999999999999999]	|	Rejeição: Duplicidade de NF-e
            '		            205	                    |	Rejeição: NF-e está denegada na base de dados da SEFAZ [nRec:999999999999999]	|	Rejeição: NF-e está denegada na base de dados da SEFAZ
            '		            206	                    |	Rejeição: NF-e já está inutilizada na Base de dados da SEFAZ	|	Rejeição: NF-e já está inutilizada na Base de dados da SEFAZ
            '		            207	                    |	Rejeição: CNPJ do emitente inválido	                    |	CNPJ do emitente inválido
            '		            208	                    |	Rejeição: CNPJ do destinatário inválido	                |	CNPJ do destinatário inválido
            '		            209	                    |	Rejeição: IE do emitente inválido	                    |	IE do emitente inválido
            '		            210	                    |	Rejeição: IE do destinatário inválida	                |	IE do destinatário inválida
            '		            211	                    |	Rejeição: IE do substituto inválida	                    |	IE do substituto inválida
            '		            212	                    |	Rejeição: Data de emissão NF-e posterior a data de recebimento	|	Rejeição: Data de emissão NF-e posterior a data de recebimento
            '		            213	                    |	Rejeição: CNPJ-Base do Emitente difere do CNPJ-Base do Certificado Digital	|	Rejeição: CNPJ-Base do Emitente difere do CNPJ-Base do Certificado Digital
            '		            214	                    |	Rejeição: Tamanho da mensagem excedeu o limite estabelecido	|	Rejeição: Tamanho da mensagem excedeu ao limite estabelecido
            '		            215	                    |	Rejeição: Falha no schema XML	                        |	Rejeição: Falha no schema XML
            '		            216	                    |	Rejeição: Chave de Acesso difere da cadastrada	        |	Rejeição: Chave de Acesso difere da cadastrada
            '		            217	                    |	Rejeição: NF-e não consta na base de dados da SEFAZ	    |	Rejeição: NF-e não consta na base de dados da SEFAZ
            '		            218	                    |	Rejeição: NF-e já está cancelada na base de dados da SEFAZ [nRec:999999999999999]	|	Rejeição: NF-e já está cancelada na base de dados da SEFAZ

            '		            301	                    |	Denegada: Irregularidade fiscal do emitente	            |	Irregularidade fiscal do emitente
            '		            302	                    |	Denegada: Irregularidade fiscal do destinatário	        |	Irregularidade fiscal do destinatário
            '		            303	                    |	Denegada: Destinatário não habilitado a operar na UF	| Denegada: Destinatário não habilitado a operar na UF
            '		            

            'verifica se existe alguma chave.
            If subkey Is Nothing Then
                ' CreateSubKey opens the new key with write access, so the SetValue calls below
                ' work on it.
                subkey = CurrentUser.CreateSubKey("nfe")
            End If

            ' SetValue stores Integer values as REG_DWORD and strings as REG_SZ.
            subkey.SetValue("Modelo", 55)
            subkey.SetValue("Serie", 1)
            subkey.SetValue("DataPacket", PathPrincipal + "\nfe\NfeDataPacket.xtr")
            subkey.SetValue("DanfeLogo", PathPrincipal + "\nfe\logo.jpg")
            ' This is the only path here without the PathPrincipal prefix.
            subkey.SetValue("schemas", "nfe\schemas\")
            subkey.SetValue("DanfeInfo", "Projeto Integração Nf-e")
            subkey.SetValue("UnidadeFederada", "SP")
            ' Keep this in step with UnidadeFederada on the line above.
            subkey.SetValue("UnidadeFederadaCodigo", 35)
            ' Only an Int32 is stored as REG_DWORD. This Int16 is stored as REG_SZ, unlike the
            ' other numeric values.
            subkey.SetValue("Ambiente", tpAmb)
            subkey.SetValue("CNPJ", "11222333000181")
            subkey.SetValue("AtivaTrace", 0)
            subkey.SetValue("VerProc", "2.00")
            subkey.SetValue("PathPrincipal", PathPrincipal)
            subkey.SetValue("TipoDanfe", 1)
            subkey.SetValue("TotalizarCfop", 0)
            subkey.SetValue("DataPacketFormSeg", PathPrincipal + "\nfe\NFeFormSeguranca.xtr")

            ' Both branches must write the same seven value names, so that switching environments
            ' replaces every address. A name left out of one branch would keep the other
            ' environment's address.
            If tpAmb = 1 Then

                subkey.SetValue("NfeCancelamento", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfecancelamento2.asmx")
                subkey.SetValue("NfeConsultaProtocolo", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfeconsulta2.asmx")
                subkey.SetValue("NfeInutilizacao", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfeinutilizacao2.asmx")
                subkey.SetValue("NfeRecepcao", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nferecepcao2.asmx")
                subkey.SetValue("NfeRetRecepcao", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nferetrecepcao2.asmx")
                subkey.SetValue("NfeStatusServico", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfestatusservico2.asmx")
                subkey.SetValue("NfeConsultaNF", "https://nfe.fazenda.sp.gov.br/nfeWEB/services/cadconsultacadastro2.asmx")

            Else

                subkey.SetValue("NfeRecepcao", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nferecepcao2.asmx")
                subkey.SetValue("NfeRetRecepcao", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nferetrecepcao2.asmx")
                subkey.SetValue("NfeCancelamento", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfecancelamento2.asmx")
                subkey.SetValue("NfeInutilizacao", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfeinutilizacao2.asmx")
                subkey.SetValue("NfeStatusServico", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfestatusservico2.asmx")
                subkey.SetValue("NfeConsultaNF", "https://homologacao.nfe.fazenda.sp.gov.br/nfeWEB/services/cadconsultacadastro2.asmx")
                subkey.SetValue("NfeConsultaProtocolo", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfeconsulta2.asmx")

            End If


        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            If subkey IsNot Nothing Then subkey.Close()
        End Try
    End Sub

    Private Sub Frm_RegWin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
