' Chooses the web-service addresses this NF-e code uses and stores them in the object's URL
' fields, then returns an authority code string. BuscaURL first tests TpEmissao. The values "0",
' "3" and "6" each get a fixed national set of addresses. Any other value selects by the numeric
' Estado and then by Ambiente: 1 takes the production addresses and any other value takes the
' homologation ones. Each branch writes only some fields, and the rest keep what they held before,
' so callers must set TpEmissao, Ambiente and Estado first and read the fields only after the
' call. A non-empty server setting then rebases every address onto that server, keeping only each
' address's last path segment.
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography.Xml
Imports System.Security.Cryptography
Imports System.Xml.XPath
Imports <xmlns:ds="http://www.w3.org/2000/09/xmldsig#">
Imports <xmlns:nfe="http://www.portalfiscal.inf.br/nfe">
Imports <xmlns:soap12="http://www.w3.org/2003/05/soap-envelope">
Imports System.Runtime.InteropServices.Marshal
Imports System.Data.OleDb
Imports System.Web
Imports System.Security.Cryptography.Pkcs

Partial Public Class Alsalia_NFe
    Inherits Alsalia_Funcao
    Implements NFEletronica


#Region "Diversos"

#Region "BuscaURL"


    ''' <summary>
    ''' The result is UFSigla returned as Object through NFEletronica.BuscaURL, while the real
    ''' output is the side effect on the URL fields. Nothing is cleared on entry. A field that the
    ''' chosen branch does not assign therefore keeps the value from an earlier call or from
    ''' initialisation, and the server rebase at the end still runs over it.
    ''' </summary>
    Public Function BuscaURL() As Object Implements NFEletronica.BuscaURL

        ' TpEmissao is tested against the string literals "0", "3" and "6" in that order, and the
        ' first match wins. Only a value that matches none of them reaches the Estado table, so on
        ' those three paths Estado is never read.
        If TpEmissao = "0" Then
            ' Ambiente 1 picks the www addresses and any other value picks the hom ones. Every
            ' branch below uses the same two-way split, whether its test is written as Ambiente =
            ' 1 or Ambiente <> 1.
            If Ambiente = 1 Then
                ' This branch assigns only the event, download and destination-lookup addresses.
                ' URLRecepcao, URLRetRecepcao, URLCancelamento, URLInutilizacao,
                ' URLConsultaProtocolo, URLStatusServico and URLConsultaCadastro keep whatever
                ' they already held.
                URLEvento = "https://www.nfe.fazenda.gov.br/RecepcaoEvento/RecepcaoEvento.asmx"
                ' URLDownloadNF is assigned only here, in Case 15, and in the homologation branch
                ' of Case 43. On every other path it carries its earlier value.
                URLDownloadNF = "https://www.nfe.fazenda.gov.br/NfeDownloadNF/NfeDownloadNF.asmx"
                ' URLConsultaDestino is written only in this branch and in the rebase at the end.
                ' No other TpEmissao value or Estado case touches it.
                URLConsultaDestino = "https://www.nfe.fazenda.gov.br/NFeConsultaDest/NFeConsultaDest.asmx"
            Else
                ' The homologation set differs from production only by the hom prefix on the host,
                ' so the page names after the last slash are the same. A rebased server therefore
                ' sees identical names in both environments.
                URLEvento = "https://hom.nfe.fazenda.gov.br/RecepcaoEvento/RecepcaoEvento.asmx"
                URLDownloadNF = "https://hom.nfe.fazenda.gov.br/NfeDownloadNF/NfeDownloadNF.asmx"
                URLConsultaDestino = "https://hom.nfe.fazenda.gov.br/NFeConsultaDest/NFeConsultaDest.asmx"
            End If
            ' The method returns "AN" for this path whatever Estado holds.
            UFSigla = "AN"

        ElseIf TpEmissao = "3" Then
            ' For "3" the seven invoice-service fields are set and URLConsultaCadastro is cleared
            ' to an empty string in both environments. URLDownloadNF and URLConsultaDestino are
            ' left as they were.
            If Ambiente = 1 Then
                ' In production each service has its own folder with a page of the same name on
                ' one host, so the tail the rebase keeps is that page, for example
                ' NfeRecepcao2.asmx.
                URLRecepcao = "https://www.scan.fazenda.gov.br/NfeRecepcao2/NfeRecepcao2.asmx"
                URLRetRecepcao = "https://www.scan.fazenda.gov.br/NfeRetRecepcao2/NfeRetRecepcao2.asmx"
                URLCancelamento = "https://www.scan.fazenda.gov.br/NfeCancelamento2/NfeCancelamento2.asmx"
                URLInutilizacao = "https://www.scan.fazenda.gov.br/NfeInutilizacao2/NfeInutilizacao2.asmx"
                ' Protocol lookup uses page NfeConsulta2.asmx, while URLStatusServico below uses
                ' NFeStatusServico2.asmx with a capital F. The rebase keeps these spellings
                ' exactly.
                URLConsultaProtocolo = "https://www.scan.fazenda.gov.br/NfeConsulta2/NfeConsulta2.asmx"
                URLStatusServico = "https://www.scan.fazenda.gov.br/NFeStatusServico2/NFeStatusServico2.asmx"
                URLEvento = "https://www.scan.fazenda.gov.br/RecepcaoEvento/RecepcaoEvento.asmx"
                ' An empty URLConsultaCadastro is still rewritten when a server is configured.
                ' InStrRev returns 0, Mid from position 1 of an empty string is empty, and the
                ' field becomes the bare server value.
                URLConsultaCadastro = ""
            Else
                ' Homologation sits under a SCAN folder on the national homologation host rather
                ' than on a host of its own. The extra folder is dropped by the rebase, which
                ' keeps only the page name.
                URLRecepcao = "https://hom.nfe.fazenda.gov.br/SCAN/NfeRecepcao2/NfeRecepcao2.asmx"
                URLRetRecepcao = "https://hom.nfe.fazenda.gov.br/SCAN/NfeRetRecepcao2/NfeRetRecepcao2.asmx"
                URLCancelamento = "https://hom.nfe.fazenda.gov.br/SCAN/NfeCancelamento2/NfeCancelamento2.asmx"
                URLInutilizacao = "https://hom.nfe.fazenda.gov.br/SCAN/NfeInutilizacao2/NfeInutilizacao2.asmx"
                URLConsultaProtocolo = "https://hom.nfe.fazenda.gov.br/SCAN/NfeConsulta2/NfeConsulta2.asmx"
                ' Unlike production, the status page here is spelled NfeStatusServico2.asmx. A
                ' rebased server gets "NfeStatusServico2.asmx" in homologation and
                ' "NFeStatusServico2.asmx" in production, so it must accept both spellings or the
                ' lookups differ between environments.
                URLStatusServico = "https://hom.nfe.fazenda.gov.br/SCAN/NfeStatusServico2/NfeStatusServico2.asmx"
                URLEvento = "https://hom.nfe.fazenda.gov.br/SCAN/RecepcaoEvento/RecepcaoEvento.asmx"
                URLConsultaCadastro = ""
            End If
            ' "SCAN" is returned for this path, and Estado is not consulted.
            UFSigla = "SCAN"

        ElseIf TpEmissao = "6" Then
            ' Production and homologation here sit on parallel hosts that differ by the www or hom
            ' prefix, with no extra folder, unlike the "3" homologation set.
            If Ambiente = 1 Then
                URLRecepcao = "https://www.svc.fazenda.gov.br/NfeRecepcao2/NfeRecepcao2.asmx"
                URLRetRecepcao = "https://www.svc.fazenda.gov.br/NfeRetRecepcao2/NfeRetRecepcao2.asmx"
                URLCancelamento = "https://www.svc.fazenda.gov.br/NfeCancelamento2/NfeCancelamento2.asmx"
                URLInutilizacao = "https://www.svc.fazenda.gov.br/NfeInutilizacao2/NfeInutilizacao2.asmx"
                URLConsultaProtocolo = "https://www.svc.fazenda.gov.br/NfeConsulta2/NfeConsulta2.asmx"
                ' The status page keeps the NFeStatusServico2.asmx spelling in both environments
                ' of this branch, unlike the "3" branch.
                URLStatusServico = "https://www.svc.fazenda.gov.br/NFeStatusServico2/NFeStatusServico2.asmx"
                URLEvento = "https://www.svc.fazenda.gov.br/RecepcaoEvento/RecepcaoEvento.asmx"
                URLConsultaCadastro = ""
            Else
                URLRecepcao = "https://hom.svc.fazenda.gov.br/NfeRecepcao2/NfeRecepcao2.asmx"
                URLRetRecepcao = "https://hom.svc.fazenda.gov.br/NfeRetRecepcao2/NfeRetRecepcao2.asmx"
                URLCancelamento = "https://hom.svc.fazenda.gov.br/NfeCancelamento2/NfeCancelamento2.asmx"
                URLInutilizacao = "https://hom.svc.fazenda.gov.br/NfeInutilizacao2/NfeInutilizacao2.asmx"
                URLConsultaProtocolo = "https://hom.svc.fazenda.gov.br/NfeConsulta2/NfeConsulta2.asmx"
                URLStatusServico = "https://hom.svc.fazenda.gov.br/NFeStatusServico2/NFeStatusServico2.asmx"
                URLEvento = "https://hom.svc.fazenda.gov.br/RecepcaoEvento/RecepcaoEvento.asmx"
                ' As in the "3" branch, the empty cadastro address becomes the bare server value
                ' if the rebase runs.
                URLConsultaCadastro = ""
            End If
            ' The returned code "SVAN" does not come from the host name. It is a fixed literal for
            ' this TpEmissao value.
            UFSigla = "SVAN"
        Else

            ' Only the Estado values listed below are handled, and there is no Case Else. Any
            ' other number leaves every URL field and UFSigla unchanged, so the method returns
            ' whatever UFSigla held before, and the rebase still rewrites the old addresses.
            Select Case Estado

                ' Case 11 uses a shared group of addresses that Cases 12, 14, 16, 17, 25, 27, 28,
                ' 33, 42 and 53 also use. In production only the event service points to a
                ' different host from the other six services, while homologation keeps events on
                ' the same host as the rest.
                Case 11 ' Estado de Rondônia

                    ' Produção

                    If Ambiente = 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/Nferecepcao/NFeRecepcao2.asmx"
                        ' The production page names in this group mix cases, for example
                        ' NFeRecepcao2.asmx next to nfeinutilizacao2.asmx. With a server
                        ' configured, these exact tails are what it receives.
                        URLRetRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeRetRecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeCancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = ""
                        ' EVENTOS
                        URLEvento = "https://www.sefazvirtual.fazenda.gov.br/RecepcaoEvento/RecepcaoEvento.asmx"
                    Else

                        ' Homologação

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferecepcao/NfeRecepcao2.asmx"
                        ' Homologation page names in the group differ in case from production.
                        ' Inutilização is NfeInutilizacao2.asmx here against nfeinutilizacao2.asmx
                        ' in production, and the event page is recepcaoevento.asmx in lower case.
                        URLRetRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferetrecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfecancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/NfeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeconsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfestatusservico/NfeStatusServico2.asmx"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = ""
                        ' EVENTOS
                        URLEvento = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    End If
                    ' The two-letter code is returned to the caller. URLDownloadNF and
                    ' URLConsultaDestino are not assigned in this case and keep their earlier
                    ' values.
                    UFSigla = "RO"

                ' Case 12 assigns the same addresses as Case 11 in both environments, including
                ' the separate production event host. Only UFSigla differs, so a change to one of
                ' these shared addresses must be repeated in every case that copies it.
                Case 12 ' Estado do Acre 

                    ' Produção

                    If Ambiente = 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/Nferecepcao/NFeRecepcao2.asmx"
                        ' The receipt-retrieval address sits in a sibling folder of the submission
                        ' address on the same host, as everywhere in this group.
                        URLRetRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeRetRecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeCancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"

                        ' The cadastro address is empty in both environments of this case, so a
                        ' cadastro query has no target unless the rebase turns it into the bare
                        ' server value.
                        URLConsultaCadastro = ""
                        ' EVENTOS
                        URLEvento = "https://www.sefazvirtual.fazenda.gov.br/RecepcaoEvento/RecepcaoEvento.asmx"
                    Else

                        ' Homologação

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferecepcao/NfeRecepcao2.asmx"
                        ' The homologation receipt page keeps the NfeRetRecepcao2.asmx spelling
                        ' used in production, so its rebased tail is the same in both
                        ' environments.
                        URLRetRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferetrecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfecancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/NfeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeconsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfestatusservico/NfeStatusServico2.asmx"


                        ' EVENTOS
                        URLEvento = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                        ' Order inside a branch does not matter here. Each statement writes a
                        ' different field and nothing is read until after the Select, which is why
                        ' this branch can set URLConsultaCadastro after URLEvento.
                        URLConsultaCadastro = ""
                    End If
                    ' Returned as the authority code. The fields that Case 12 leaves unassigned
                    ' are the same as those for Case 11.
                    UFSigla = "AC"

                ' Case 13 uses the state's own hosts. The paths are service names with no .asmx
                ' suffix, for example services2/services/NfeRecepcao2, so the rebase keeps tails
                ' such as NfeRecepcao2 with no extension.
                Case 13 ' ESTADO DO AMAZONAS

                    ' Homologação
                    If Ambiente <> 1 Then


                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://homnfe.sefaz.am.gov.br/services2/services/NfeRecepcao2"
                        ' Both environments assign all eight service fields, including cadastro
                        ' and events. The only difference is the homnfe host prefix in place of
                        ' nfe.
                        URLRetRecepcao = "https://homnfe.sefaz.am.gov.br/services2/services/NfeRetRecepcao2"

                        ' CANCELAMENTO
                        URLCancelamento = "https://homnfe.sefaz.am.gov.br/services2/services/NfeCancelamento2"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://homnfe.sefaz.am.gov.br/services2/services/NfeInutilizacao2"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://homnfe.sefaz.am.gov.br/services2/services/NfeConsulta2"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://homnfe.sefaz.am.gov.br/services2/services/NfeStatusServico2"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = "https://homnfe.sefaz.am.gov.br/services2/services/cadconsultacadastro2"

                        ' EVENTOS
                        URLEvento = "https://homnfe.sefaz.am.gov.br/services2/services/RecepcaoEvento"
                    Else

                        ' produção
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://nfe.sefaz.am.gov.br/services2/services/NfeRecepcao2"
                        ' The production paths match the homologation ones segment by segment, so
                        ' every rebased tail is identical across environments, for example
                        ' cadconsultacadastro2 in lower case.
                        URLRetRecepcao = "https://nfe.sefaz.am.gov.br/services2/services/NfeRetRecepcao2"

                        ' CANCELAMEMTO
                        URLCancelamento = "https://nfe.sefaz.am.gov.br/services2/services/NfeCancelamento2"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfe.sefaz.am.gov.br/services2/services/NfeInutilizacao2"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfe.sefaz.am.gov.br/services2/services/NfeConsulta2"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfe.sefaz.am.gov.br/services2/services/NfeStatusServico2"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = "https://nfe.sefaz.am.gov.br/services2/services/cadconsultacadastro2"

                        ' EVENTOS
                        URLEvento = "https://nfe.sefaz.am.gov.br/services2/services/RecepcaoEvento"
                    End If
                    ' "AM" is returned. URLDownloadNF and URLConsultaDestino are left unchanged.
                    UFSigla = "AM"


                ' Case 14 uses the same group as Case 11 for the six invoice services. Unlike
                ' Cases 11 and 12, its production events stay on the group's own host, under
                ' recepcaoevento/recepcaoevento.asmx.
                Case 14 ' ESTADO RORAIMA

                    ' Produção
                    If Ambiente = 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/Nferecepcao/NFeRecepcao2.asmx"
                        ' Production addresses for submission, receipt, cancellation,
                        ' inutilização, protocol and status are character for character those of
                        ' Case 11.
                        URLRetRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeRetRecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeCancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"


                        ' EVENTOS
                        URLEvento = "https://nfe.sefazvirtual.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                        ' Cadastro is cleared to empty in production, matching the group's other
                        ' cases.
                        URLConsultaCadastro = ""
                    Else

                        ' Homologação
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferecepcao/NfeRecepcao2.asmx"
                        ' The homologation block is identical to Case 11's, including its event
                        ' address.
                        URLRetRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferetrecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfecancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/NfeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeconsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfestatusservico/NfeStatusServico2.asmx"


                        ' EVENTOS
                        URLEvento = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                        ' An empty cadastro here too, so after a rebase it holds just the server
                        ' value.
                        URLConsultaCadastro = ""
                    End If
                    ' "RR" is returned to the caller.
                    UFSigla = "RR"

                ' Case 15 uses the national virtual host set that Cases 21, 22, 23, 24 and 32 also
                ' draw on. Among the state cases, it and Case 43 homologation are the only ones
                ' that also set URLDownloadNF.
                Case 15 ' Estado do Pará

                    ' Homologação
                    If Ambiente <> 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://hom.sefazvirtual.fazenda.gov.br/NfeRecepcao2/NfeRecepcao2.asmx"
                        ' Page spellings vary within this set. Submission is NfeRecepcao2.asmx,
                        ' receipt is NFeRetRecepcao2.asmx and protocol is all lower-case
                        ' nfeconsulta2.asmx, and the rebase preserves each as written.
                        URLRetRecepcao = "https://hom.sefazvirtual.fazenda.gov.br/NFeRetRecepcao2/NFeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://hom.sefazvirtual.fazenda.gov.br/NFeCancelamento2/NFeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://hom.sefazvirtual.fazenda.gov.br/NFeInutilizacao2/NFeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://hom.sefazvirtual.fazenda.gov.br/nfeconsulta2/nfeconsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://hom.sefazvirtual.fazenda.gov.br/NFeStatusServico2/NFeStatusServico2.asmx"


                        ' EVENTOS
                        URLEvento = "https://hom.sefazvirtual.fazenda.gov.br/RecepcaoEvento/RecepcaoEvento.asmx"


                        ' CONSULTA DE DISTRIBUIÇÃO DE DF-e
                        URLDownloadNF = "https://hom.sefazvirtual.fazenda.gov.br/NfeDownloadNF/NfeDownloadNF.asmx"
                        ' Cadastro is empty in both environments. URLConsultaDestino is never
                        ' assigned in any state case, so it keeps its earlier value here.
                        URLConsultaCadastro = ""


                    Else

                        ' Produção

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://www.sefazvirtual.fazenda.gov.br/NfeRecepcao2/NfeRecepcao2.asmx"
                        ' Production repeats the homologation paths on the www host with the same
                        ' spellings, so the tails match across environments.
                        URLRetRecepcao = "https://www.sefazvirtual.fazenda.gov.br/NFeRetRecepcao2/NFeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://www.sefazvirtual.fazenda.gov.br/NFeCancelamento2/NFeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://www.sefazvirtual.fazenda.gov.br/NFeInutilizacao2/NFeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://www.sefazvirtual.fazenda.gov.br/nfeconsulta2/nfeconsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://www.sefazvirtual.fazenda.gov.br/NFeStatusServico2/NFeStatusServico2.asmx"


                        ' EVENTOS
                        URLEvento = "https://www.sefazvirtual.fazenda.gov.br/RecepcaoEvento/RecepcaoEvento.asmx"

                        ' CONSULTA DE DISTRIBUIÇÃO DE DF-e
                        URLDownloadNF = "https://www.sefazvirtual.fazenda.gov.br/NfeDownloadNF/NfeDownloadNF.asmx"
                        ' As in homologation, the download address is set and cadastro is emptied.
                        URLConsultaCadastro = ""


                    End If
                    ' "PA" is returned.
                    UFSigla = "PA"

                ' Case 16 matches Case 14 in both environments, with the group host for events in
                ' production and in homologation. Only the code returned differs.
                Case 16 ' Estado do Amapá

                    ' Homologação
                    If Ambiente <> 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferecepcao/NfeRecepcao2.asmx"
                        ' The homologation receipt address lives in the nferetrecepcao folder of
                        ' the group host, the same as in Cases 11 to 14.
                        URLRetRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferetrecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfecancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/NfeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeconsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfestatusservico/NfeStatusServico2.asmx"


                        ' EVENTOS
                        URLEvento = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                        ' Cadastro is cleared here as well, so it becomes the bare server value
                        ' after a rebase.
                        URLConsultaCadastro = ""
                    Else

                        ' Produção
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/Nferecepcao/NFeRecepcao2.asmx"
                        ' Production submission and receipt addresses are identical to those of
                        ' Case 14.
                        URLRetRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeRetRecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeCancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"


                        ' EVENTOS
                        URLEvento = "https://nfe.sefazvirtual.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                        ' The production cadastro is also empty.
                        URLConsultaCadastro = ""
                    End If
                    ' "AP" is returned.
                    UFSigla = "AP"

                ' Case 17 assigns exactly what Case 16 assigns in both environments.
                Case 17 ' Estado do Tocantins

                    ' Homologação
                    If Ambiente <> 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferecepcao/NfeRecepcao2.asmx"
                        ' The homologation receipt address is the same as Case 16's.
                        URLRetRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferetrecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfecancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/NfeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeconsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfestatusservico/NfeStatusServico2.asmx"


                        ' EVENTOS
                        URLEvento = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                        ' The homologation cadastro is emptied.
                        URLConsultaCadastro = ""
                    Else

                        ' Produção
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/Nferecepcao/NFeRecepcao2.asmx"
                        ' The production receipt address is the same as in the rest of the group.
                        URLRetRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeRetRecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeCancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"


                        ' EVENTOS
                        URLEvento = "https://nfe.sefazvirtual.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                        ' The production cadastro is emptied.
                        URLConsultaCadastro = ""
                    End If
                    ' "TO" is returned.
                    UFSigla = "TO"

                ' Case 21 uses the national virtual set and sets URLEvento to an empty string in
                ' both environments. URLConsultaCadastro is never assigned in this case, so it
                ' keeps its earlier value, and after a rebase the empty event address becomes the
                ' bare server value.
                Case 21 ' Estado do Maranhão

                    ' Homologação
                    If Ambiente <> 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://hom.sefazvirtual.fazenda.gov.br/NfeRecepcao2/NfeRecepcao2.asmx"
                        ' The homologation receipt page is NFeRetRecepcao2.asmx with a capital F,
                        ' the same as in Case 15.
                        URLRetRecepcao = "https://hom.sefazvirtual.fazenda.gov.br/NFeRetRecepcao2/NFeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://hom.sefazvirtual.fazenda.gov.br/NFeCancelamento2/NFeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://hom.sefazvirtual.fazenda.gov.br/NFeInutilizacao2/NFeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://hom.sefazvirtual.fazenda.gov.br/nfeconsulta2/nfeconsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://hom.sefazvirtual.fazenda.gov.br/NFeStatusServico2/NFeStatusServico2.asmx"


                        ' EVENTOS
                        URLEvento = ""
                    Else

                        ' Produção
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://www.sefazvirtual.fazenda.gov.br/NfeRecepcao2/NfeRecepcao2.asmx"
                        ' The production receipt address is the same as in Cases 15, 22, 23, 24
                        ' and 32.
                        URLRetRecepcao = "https://www.sefazvirtual.fazenda.gov.br/NFeRetRecepcao2/NFeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://www.sefazvirtual.fazenda.gov.br/NFeCancelamento2/NFeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://www.sefazvirtual.fazenda.gov.br/NFeInutilizacao2/NFeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://www.sefazvirtual.fazenda.gov.br/nfeconsulta2/nfeconsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://www.sefazvirtual.fazenda.gov.br/NFeStatusServico2/NFeStatusServico2.asmx"


                        ' EVENTOS
                        URLEvento = ""

                    End If
                    ' "MA" is returned.
                    UFSigla = "MA"

                ' Case 22 is identical to Case 21 in both environments, with empty events and no
                ' cadastro assignment. Only the code returned differs.
                Case 22 ' Estado do Piauí

                    ' Homologação
                    If Ambiente <> 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://hom.sefazvirtual.fazenda.gov.br/NfeRecepcao2/NfeRecepcao2.asmx"
                        ' The homologation receipt address is the same as Case 21's.
                        URLRetRecepcao = "https://hom.sefazvirtual.fazenda.gov.br/NFeRetRecepcao2/NFeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://hom.sefazvirtual.fazenda.gov.br/NFeCancelamento2/NFeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://hom.sefazvirtual.fazenda.gov.br/NFeInutilizacao2/NFeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://hom.sefazvirtual.fazenda.gov.br/nfeconsulta2/nfeconsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://hom.sefazvirtual.fazenda.gov.br/NFeStatusServico2/NFeStatusServico2.asmx"


                        ' EVENTOS
                        URLEvento = ""
                    Else

                        ' Produção
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://www.sefazvirtual.fazenda.gov.br/NfeRecepcao2/NfeRecepcao2.asmx"
                        ' The production receipt address is the same as Case 21's.
                        URLRetRecepcao = "https://www.sefazvirtual.fazenda.gov.br/NFeRetRecepcao2/NFeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://www.sefazvirtual.fazenda.gov.br/NFeCancelamento2/NFeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://www.sefazvirtual.fazenda.gov.br/NFeInutilizacao2/NFeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://www.sefazvirtual.fazenda.gov.br/nfeconsulta2/nfeconsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://www.sefazvirtual.fazenda.gov.br/NFeStatusServico2/NFeStatusServico2.asmx"



                        ' EVENTOS
                        URLEvento = ""
                    End If
                    ' "PI" is returned.
                    UFSigla = "PI"


                ' Case 23 draws the five invoice services from the national virtual set in both
                ' environments. Homologation empties both events and cadastro, while production
                ' sends events and cadastro to the state's own host.
                Case 23 ' Estado do Ceará

                    ' Homologação
                    If Ambiente <> 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://hom.sefazvirtual.fazenda.gov.br/NfeRecepcao2/NfeRecepcao2.asmx"
                        ' The homologation receipt address is the same as in the rest of the
                        ' national virtual cases.
                        URLRetRecepcao = "https://hom.sefazvirtual.fazenda.gov.br/NFeRetRecepcao2/NFeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://hom.sefazvirtual.fazenda.gov.br/NFeCancelamento2/NFeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://hom.sefazvirtual.fazenda.gov.br/NFeInutilizacao2/NFeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://hom.sefazvirtual.fazenda.gov.br/nfeconsulta2/nfeconsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://hom.sefazvirtual.fazenda.gov.br/NFeStatusServico2/NFeStatusServico2.asmx"


                        ' EVENTOS
                        URLEvento = ""
                        ' The homologation cadastro is empty, so it only becomes usable through a
                        ' rebase, which makes it the bare server value.
                        URLConsultaCadastro = ""
                    Else

                        ' Produção
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://www.sefazvirtual.fazenda.gov.br/NfeRecepcao2/NfeRecepcao2.asmx"
                        ' The production receipt address is on the national virtual host, while
                        ' events and cadastro in this same branch point elsewhere.
                        URLRetRecepcao = "https://www.sefazvirtual.fazenda.gov.br/NFeRetRecepcao2/NFeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://www.sefazvirtual.fazenda.gov.br/NFeCancelamento2/NFeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://www.sefazvirtual.fazenda.gov.br/NFeInutilizacao2/NFeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://www.sefazvirtual.fazenda.gov.br/nfeconsulta2/nfeconsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://www.sefazvirtual.fazenda.gov.br/NFeStatusServico2/NFeStatusServico2.asmx"

                        ' EVENTOS
                        URLEvento = "https://nfe.sefaz.ce.gov.br/nfe2/services/RecepcaoEvento"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = "https://nfe.sefaz.ce.gov.br/nfe2/services/CadConsultaCadastro2"
                    End If
                    ' "CE" is returned.
                    UFSigla = "CE"

                Case 24 ' Estado do Rio Grande do Norte

                    ' Homologação
                    If Ambiente <> 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://hom.sefazvirtual.fazenda.gov.br/NfeRecepcao2/NfeRecepcao2.asmx"
                        ' The homologation receipt address is the national virtual one shared with
                        ' Cases 21 and 22.
                        URLRetRecepcao = "https://hom.sefazvirtual.fazenda.gov.br/NFeRetRecepcao2/NFeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://hom.sefazvirtual.fazenda.gov.br/NFeCancelamento2/NFeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://hom.sefazvirtual.fazenda.gov.br/NFeInutilizacao2/NFeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://hom.sefazvirtual.fazenda.gov.br/nfeconsulta2/nfeconsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://hom.sefazvirtual.fazenda.gov.br/NFeStatusServico2/NFeStatusServico2.asmx"


                        ' EVENTOS


                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = ""
                    Else

                        ' Produção
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://www.sefazvirtual.fazenda.gov.br/NfeRecepcao2/NfeRecepcao2.asmx"
                        ' The production receipt address is the same national virtual address.
                        URLRetRecepcao = "https://www.sefazvirtual.fazenda.gov.br/NFeRetRecepcao2/NFeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://www.sefazvirtual.fazenda.gov.br/NFeCancelamento2/NFeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://www.sefazvirtual.fazenda.gov.br/NFeInutilizacao2/NFeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://www.sefazvirtual.fazenda.gov.br/nfeconsulta2/nfeconsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://www.sefazvirtual.fazenda.gov.br/NFeStatusServico2/NFeStatusServico2.asmx"


                        ' EVENTOS


                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = "https://webservice.set.rn.gov.br/projetonfeprod/set_nfe/servicos/CadConsultaCadastroWS.asmx"
                    End If
                    ' "RN" is returned. The production cadastro page is
                    ' CadConsultaCadastroWS.asmx, which becomes the rebased tail for that field.
                    UFSigla = "RN"

                ' Case 25 uses the group addresses of Case 14. Production sets events on the group
                ' host, while the homologation branch assigns no URLEvento, so that field keeps
                ' its earlier value.
                Case 25 ' Estado da Paraíba

                    ' Produção
                    If Ambiente = 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/Nferecepcao/NFeRecepcao2.asmx"
                        ' The production receipt address is the same as the group's.
                        URLRetRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeRetRecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeCancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"


                        ' EVENTOS
                        URLEvento = "https://nfe.sefazvirtual.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                        ' The production cadastro is emptied.
                        URLConsultaCadastro = ""
                    Else

                        ' Homologação
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferecepcao/NfeRecepcao2.asmx"
                        ' The homologation receipt address is the same as the group's.
                        URLRetRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferetrecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfecancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/NfeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeconsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfestatusservico/NfeStatusServico2.asmx"


                        ' EVENTOS
                        URLConsultaCadastro = ""
                    End If
                    ' "PB" is returned.
                    UFSigla = "PB"

                ' Case 26 uses the state's own hosts with extensionless service paths.
                ' Homologation sets events to an empty string and production to a RecepcaoEvento
                ' path, and cadastro is set in both.
                Case 26 ' Estado de Pernambuco

                    ' Homologação        
                    If Ambiente <> 1 Then

                        ' Submission is assigned without a section label but is the homologation
                        ' address of the same service family. Its tail is NfeRecepcao2, with no
                        ' extension.
                        URLRecepcao = "https://nfehomolog.sefaz.pe.gov.br/nfe-service/services/NfeRecepcao2"
                        ' Receipt sits next to submission under the same services folder, so its
                        ' rebased tail is NfeRetRecepcao2.
                        URLRetRecepcao = "https://nfehomolog.sefaz.pe.gov.br/nfe-service/services/NfeRetRecepcao2"
                        ' CANCELAMENTO
                        URLCancelamento = "https://nfehomolog.sefaz.pe.gov.br/nfe-service/services/NfeCancelamento2"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfehomolog.sefaz.pe.gov.br/nfe-service/services/NfeInutilizacao2"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfehomolog.sefaz.pe.gov.br/nfe-service/services/NfeConsulta2"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfehomolog.sefaz.pe.gov.br/nfe-service/services/NfeStatusServico2"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = "https://nfehomolog.sefaz.pe.gov.br/nfe-service/services/CadConsultaCadastro2"

                        ' EVENTOS
                        URLEvento = ""
                    Else

                        ' Produção
                        URLRecepcao = "https://nfe.sefaz.pe.gov.br/nfe-service/services/NfeRecepcao2"
                        ' The production paths match homologation segment by segment on the
                        ' production host, so the tails are identical across environments.
                        URLRetRecepcao = "https://nfe.sefaz.pe.gov.br/nfe-service/services/NfeRetRecepcao2"
                        ' CANCELAMENTO
                        URLCancelamento = "https://nfe.sefaz.pe.gov.br/nfe-service/services/NfeCancelamento2"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfe.sefaz.pe.gov.br/nfe-service/services/NfeInutilizacao2"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfe.sefaz.pe.gov.br/nfe-service/services/NfeConsulta2"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfe.sefaz.pe.gov.br/nfe-service/services/NfeStatusServico2"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = "https://nfe.sefaz.pe.gov.br/nfe-service/services/CadConsultaCadastro2"

                        ' EVENTOS
                        URLEvento = "https://nfe.sefaz.pe.gov.br/nfe-service/services/RecepcaoEvento"
                    End If
                    ' "PE" is returned.
                    UFSigla = "PE"

                ' Case 27 assigns exactly what Case 25 assigns, including the missing homologation
                ' event address.
                Case 27 ' Estado de Alagoas

                    ' Produção
                    If Ambiente = 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/Nferecepcao/NFeRecepcao2.asmx"
                        ' The production receipt address is the same as the group's.
                        URLRetRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeRetRecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeCancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"


                        ' EVENTOS
                        URLEvento = "https://nfe.sefazvirtual.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                        ' The production cadastro is emptied.
                        URLConsultaCadastro = ""
                    Else

                        ' Homologação
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferecepcao/NfeRecepcao2.asmx"
                        ' The homologation receipt address is the same as the group's.
                        URLRetRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferetrecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfecancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/NfeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeconsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfestatusservico/NfeStatusServico2.asmx"


                        ' EVENTOS
                        URLConsultaCadastro = ""
                    End If
                    ' "AL" is returned.
                    UFSigla = "AL"

                ' Case 28 is a copy of Cases 25 and 27, with events only in production.
                Case 28 ' Estado do Sergipe

                    ' Produção
                    If Ambiente = 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/Nferecepcao/NFeRecepcao2.asmx"
                        ' The production receipt address is the same as the group's.
                        URLRetRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeRetRecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeCancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"


                        ' EVENTOS
                        URLEvento = "https://nfe.sefazvirtual.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                        ' The production cadastro is emptied.
                        URLConsultaCadastro = ""
                    Else

                        ' Homologação
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferecepcao/NfeRecepcao2.asmx"
                        ' The homologation receipt address is the same as the group's.
                        URLRetRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferetrecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfecancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/NfeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeconsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfestatusservico/NfeStatusServico2.asmx"


                        ' EVENTOS
                        URLConsultaCadastro = ""
                    End If
                    ' "SE" is returned.
                    UFSigla = "SE"

                ' Case 29 uses the state's own hosts, with every invoice service page under
                ' webservices/nfenw. Homologation empties events, while production sets them under
                ' a different folder with the all-lower-case page nferecepcaoevento.asmx.
                Case 29 ' Estado da Bahia

                    ' Homologação
                    If Ambiente <> 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://hnfe.sefaz.ba.gov.br/webservices/nfenw/NfeRecepcao2.asmx"
                        ' The homologation host differs from production by a single leading
                        ' letter. The pages are the same, so the tails are the same.
                        URLRetRecepcao = "https://hnfe.sefaz.ba.gov.br/webservices/nfenw/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://hnfe.sefaz.ba.gov.br/webservices/nfenw/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://hnfe.sefaz.ba.gov.br/webservices/nfenw/NfeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://hnfe.sefaz.ba.gov.br/webservices/nfenw/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://hnfe.sefaz.ba.gov.br/webservices/nfenw/NfeStatusServico2.asmx"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = "https://hnfe.sefaz.ba.gov.br/webservices/nfenw/CadConsultaCadastro2.asmx"
                        ' EVENTOS

                        URLEvento = ""
                    Else

                        ' Produção
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://nfe.sefaz.ba.gov.br/webservices/nfenw/NfeRecepcao2.asmx"
                        ' The production pages, for example NfeRetRecepcao2.asmx, are spelled as
                        ' in homologation.
                        URLRetRecepcao = "https://nfe.sefaz.ba.gov.br/webservices/nfenw/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://nfe.sefaz.ba.gov.br/webservices/nfenw/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfe.sefaz.ba.gov.br/webservices/nfenw/NfeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfe.sefaz.ba.gov.br/webservices/nfenw/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfe.sefaz.ba.gov.br/webservices/nfenw/NfeStatusServico2.asmx"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = "https://nfe.sefaz.ba.gov.br/webservices/nfenw/CadConsultaCadastro2.asmx"
                        ' EVENTOS

                        URLEvento = "https://nfe.sefaz.ba.gov.br/webservices/sre/nferecepcaoevento.asmx"
                    End If
                    ' "BA" is returned. Cadastro is set in both environments,
                    ' CadConsultaCadastro2.asmx being the tail kept by a rebase.
                    UFSigla = "BA"


                ' Case 31 uses the state's own hosts with extensionless paths. The status page is
                ' named NfeStatus2 rather than NfeStatusServico2, so a rebased server must serve
                ' that name. Homologation empties events, while production sets them.
                Case 31 ' Estado de Minas Gerais

                    ' Homologação
                    If Ambiente <> 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://hnfe.fazenda.mg.gov.br/nfe2/services/NfeRecepcao2"
                        ' The homologation receipt tail is NfeRetRecepcao2, the same in
                        ' production.
                        URLRetRecepcao = "https://hnfe.fazenda.mg.gov.br/nfe2/services/NfeRetRecepcao2"

                        ' CANCELAMENTO
                        URLCancelamento = "https://hnfe.fazenda.mg.gov.br/nfe2/services/NfeCancelamento2"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://hnfe.fazenda.mg.gov.br/nfe2/services/NfeInutilizacao2"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://hnfe.fazenda.mg.gov.br/nfe2/services/NfeConsulta2"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://hnfe.fazenda.mg.gov.br/nfe2/services/NfeStatus2"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = "https://hnfe.fazenda.mg.gov.br/nfe2/services/cadconsultacadastro2"

                        ' EVENTOS

                        URLEvento = ""
                    Else

                        ' Produção
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://nfe.fazenda.mg.gov.br/nfe2/services/NfeRecepcao2"
                        ' The production paths mirror homologation on the host without the h
                        ' prefix.
                        URLRetRecepcao = "https://nfe.fazenda.mg.gov.br/nfe2/services/NfeRetRecepcao2"

                        ' CANCELAMENTO
                        URLCancelamento = "https://nfe.fazenda.mg.gov.br/nfe2/services/NfeCancelamento2"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfe.fazenda.mg.gov.br/nfe2/services/NfeInutilizacao2"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfe.fazenda.mg.gov.br/nfe2/services/NfeConsulta2"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfe.fazenda.mg.gov.br/nfe2/services/NfeStatus2"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = "https://nfe.fazenda.mg.gov.br/nfe2/services/cadconsultacadastro2"

                        ' EVENTOS

                        URLEvento = "https://nfe.fazenda.mg.gov.br/nfe2/services/RecepcaoEvento"
                    End If
                    ' "MG" is returned. The cadastro tail is lower-case cadconsultacadastro2 in
                    ' both environments.
                    UFSigla = "MG"

                ' Case 32 uses the national virtual set and never assigns URLEvento in either
                ' environment, so the event address keeps its earlier value. Cadastro is emptied
                ' in both.
                Case 32 ' Estado do Espírito Santo

                    ' Homologação
                    If Ambiente <> 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://hom.sefazvirtual.fazenda.gov.br/NfeRecepcao2/NfeRecepcao2.asmx"
                        ' The homologation receipt address is the same as Case 21's.
                        URLRetRecepcao = "https://hom.sefazvirtual.fazenda.gov.br/NFeRetRecepcao2/NFeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://hom.sefazvirtual.fazenda.gov.br/NFeCancelamento2/NFeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://hom.sefazvirtual.fazenda.gov.br/NFeInutilizacao2/NFeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://hom.sefazvirtual.fazenda.gov.br/nfeconsulta2/nfeconsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://hom.sefazvirtual.fazenda.gov.br/NFeStatusServico2/NFeStatusServico2.asmx"


                        ' CONSULTA DE CADASTRO

                        ' EVENTOS
                        URLConsultaCadastro = ""
                    Else

                        ' Produção
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://www.sefazvirtual.fazenda.gov.br/NfeRecepcao2/NfeRecepcao2.asmx"
                        ' The production receipt address is the same as Case 21's.
                        URLRetRecepcao = "https://www.sefazvirtual.fazenda.gov.br/NFeRetRecepcao2/NFeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://www.sefazvirtual.fazenda.gov.br/NFeCancelamento2/NFeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://www.sefazvirtual.fazenda.gov.br/NFeInutilizacao2/NFeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://www.sefazvirtual.fazenda.gov.br/nfeconsulta2/nfeconsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://www.sefazvirtual.fazenda.gov.br/NFeStatusServico2/NFeStatusServico2.asmx"

                        ' CONSULTA DE CADASTRO

                        ' EVENTOS


                        URLConsultaCadastro = ""
                    End If
                    ' "ES" is returned.
                    UFSigla = "ES"

                ' Case 33 uses the group addresses, with events on the group host in both
                ' environments like Cases 16 and 17.
                Case 33 ' Estado o Rio de Janeiro

                    ' Homologação
                    If Ambiente <> 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferecepcao/NfeRecepcao2.asmx"
                        ' The homologation receipt address is the same as the group's.
                        URLRetRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferetrecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfecancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/NfeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeconsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfestatusservico/NfeStatusServico2.asmx"


                        ' EVENTOS
                        URLEvento = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                        ' The homologation cadastro is emptied.
                        URLConsultaCadastro = ""
                    Else

                        ' Produção
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/Nferecepcao/NFeRecepcao2.asmx"
                        ' The production receipt address is the same as the group's.
                        URLRetRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeRetRecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeCancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"


                        ' EVENTOS
                        URLEvento = "https://nfe.sefazvirtual.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                        ' The production cadastro is emptied.
                        URLConsultaCadastro = ""
                    End If
                    ' "RJ" is returned.
                    UFSigla = "RJ"

                ' Case 35 uses the state's own hosts. Events live in an eventosWEB folder apart
                ' from the nfeweb folder of the other services, and cadastro is set in both
                ' environments.
                Case 35 ' Estado de São Paulo

                    ' Homologação
                    If Ambiente <> 1 Then

                        ' AUTORIZAÇÃO
                        URLEvento = "https://homologacao.nfe.fazenda.sp.gov.br/eventosWEB/services/RecepcaoEvento.asmx"
                        ' The homologation pages use mixed case, such as NfeRecepcao2.asmx, while
                        ' the production ones below are all lower case, such as nferecepcao2.asmx.
                        ' With a server configured, the tail it receives therefore depends on
                        ' Ambiente.
                        URLRecepcao = "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/NfeRecepcao2.asmx"
                        ' The homologation receipt tail is NfeRetRecepcao2.asmx.
                        URLRetRecepcao = "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/NfeInutilizacao2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/NfeStatusServico2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/NfeConsulta2.asmx"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/CadConsultaCadastro2.asmx"

                    Else

                        ' Produção
                        ' AUTORIZAÇÃO
                        URLEvento = "https://nfe.fazenda.sp.gov.br/eventosWEB/services/RecepcaoEvento.asmx"
                        ' The production submission tail is nferecepcao2.asmx, the lower-case form
                        ' of the homologation name.
                        URLRecepcao = "https://nfe.fazenda.sp.gov.br/nfeweb/services/nferecepcao2.asmx"
                        ' The production receipt tail is nferetrecepcao2.asmx. URLDownloadNF is
                        ' not assigned in either environment of this case.
                        URLRetRecepcao = "https://nfe.fazenda.sp.gov.br/nfeweb/services/nferetrecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfecancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfeinutilizacao2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfestatusservico2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfeconsulta2.asmx"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = "https://nfe.fazenda.sp.gov.br/nfeweb/services/cadconsultacadastro2.asmx"

                    End If

                    ' "SP" is returned.
                    UFSigla = "SP"

                ' Case 41 uses the state's own hosts. In homologation only cadastro and events
                ' carry a ?wsdl query, while in production every address does. Events sit in a
                ' separate nfe-evento folder with page NFeRecepcaoEvento.
                Case 41 ' Estado do Paraná

                    ' Homologação
                    If Ambiente <> 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://homologacao.nfe2.fazenda.pr.gov.br/nfe/NFeRecepcao2"
                        ' The rebase splits at the last slash, so it keeps any query. A production
                        ' address ending NFeRetRecepcao2?wsdl is rebased to the server value plus
                        ' NFeRetRecepcao2?wsdl, and this homologation one to the server value plus
                        ' NFeRetRecepcao2.
                        URLRetRecepcao = "https://homologacao.nfe2.fazenda.pr.gov.br/nfe/NFeRetRecepcao2"

                        ' CANCELAMENTO
                        URLCancelamento = "https://homologacao.nfe2.fazenda.pr.gov.br/nfe/NFeCancelamento2"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://homologacao.nfe2.fazenda.pr.gov.br/nfe/NFeInutilizacao2"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://homologacao.nfe2.fazenda.pr.gov.br/nfe/NFeConsulta2"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://homologacao.nfe2.fazenda.pr.gov.br/nfe/NFeStatusServico2"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = "https://homologacao.nfe2.fazenda.pr.gov.br/nfe/CadConsultaCadastro2?wsdl"
                        ' EVENTOS
                        URLEvento = "https://homologacao.nfe2.fazenda.pr.gov.br/nfe-evento/NFeRecepcaoEvento?wsdl"

                    Else

                        ' Produção
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://nfe2.fazenda.pr.gov.br/nfe/NFeRecepcao2?wsdl"
                        ' The production receipt address carries ?wsdl, unlike its homologation
                        ' counterpart.
                        URLRetRecepcao = "https://nfe2.fazenda.pr.gov.br/nfe/NFeRetRecepcao2?wsdl"

                        ' CANCELAMENTO
                        URLCancelamento = "https://nfe2.fazenda.pr.gov.br/nfe/NFeCancelamento2?wsdl"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfe2.fazenda.pr.gov.br/nfe/NFeInutilizacao2?wsdl"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfe2.fazenda.pr.gov.br/nfe/NFeConsulta2?wsdl"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfe2.fazenda.pr.gov.br/nfe/NFeStatusServico2?wsdl"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = "https://nfe2.fazenda.pr.gov.br/nfe/CadConsultaCadastro2?wsdl"
                        ' EVENTOS
                        URLEvento = "https://nfe2.fazenda.pr.gov.br/nfe-evento/NFeRecepcaoEvento?wsdl"
                    End If
                    ' "PR" is returned.
                    UFSigla = "PR"

                ' Case 42 uses the group addresses, with events on the group host in both
                ' environments and cadastro emptied, matching Case 33.
                Case 42 ' Estado de Santa Catarina

                    ' Produção
                    If Ambiente = 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/Nferecepcao/NFeRecepcao2.asmx"
                        ' The production receipt address is the same as the group's.
                        URLRetRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeRetRecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeCancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"

                        ' CONSULTA DE CADASTRO


                        ' EVENTOS
                        URLEvento = "https://nfe.sefazvirtual.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                        ' The production cadastro is emptied.
                        URLConsultaCadastro = ""
                    Else

                        ' Homologação
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferecepcao/NfeRecepcao2.asmx"
                        ' The homologation receipt address is the same as the group's.
                        URLRetRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferetrecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfecancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/NfeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeconsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfestatusservico/NfeStatusServico2.asmx"

                        ' CONSULTA DE CADASTRO


                        ' EVENTOS
                        URLEvento = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                        ' The homologation cadastro is emptied.
                        URLConsultaCadastro = ""
                    End If
                    ' "SC" is returned.
                    UFSigla = "SC"

                ' Case 43 uses the state's own hosts with the same folder and page layout as the
                ' group. Homologation also sets URLDownloadNF and empties cadastro, while
                ' production sets cadastro on a host apart from the other services and does not
                ' assign URLDownloadNF.
                Case 43 ' Estado do Rio Grande do Sul

                    ' Homologação
                    If Ambiente <> 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://homologacao.nfe.sefaz.rs.gov.br/ws/Nferecepcao/NFeRecepcao2.asmx"
                        ' The homologation receipt page is NfeRetRecepcao2.asmx, spelled as in
                        ' production.
                        URLRetRecepcao = "https://homologacao.nfe.sefaz.rs.gov.br/ws/NfeRetRecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://homologacao.nfe.sefaz.rs.gov.br/ws/NfeCancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://homologacao.nfe.sefaz.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://homologacao.nfe.sefaz.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://homologacao.nfe.sefaz.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"

                        ' CONSULTA DE CADASTRO


                        ' EVENTOS
                        URLEvento = "https://homologacao.nfe.sefaz.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"

                        ' CONSULTA DE DISTRIBUIÇÃO DE DF-e
                        URLDownloadNF = "https://homologacao.nfe.sefaz.rs.gov.br/ws/nfeDownloadNF/nfeDownloadNF.asmx"
                        ' The homologation cadastro is emptied, while the download address above
                        ' is the only one here in a nfeDownloadNF folder.
                        URLConsultaCadastro = ""
                    Else

                        ' Produção
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://nfe.sefaz.rs.gov.br/ws/Nferecepcao/NFeRecepcao2.asmx"
                        ' The production receipt address mirrors homologation without the
                        ' homologacao prefix.
                        URLRetRecepcao = "https://nfe.sefaz.rs.gov.br/ws/NfeRetRecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://nfe.sefaz.rs.gov.br/ws/NfeCancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfe.sefaz.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfe.sefaz.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfe.sefaz.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = "https://sef.sefaz.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"

                        ' EVENTOS
                        URLEvento = "https://nfe.sefaz.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"


                    End If
                    ' "RS" is returned.
                    UFSigla = "RS"

                ' Case 50 uses the state's own hosts, with extensionless paths under services2.
                ' The event page is RecepcaoEvento in homologation but NfeRecepcaoEvento in
                ' production, so the rebased tail changes with Ambiente.
                Case 50 ' Estado do Mato Grosso do Sul

                    ' Homologação
                    If Ambiente <> 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://homologacao.nfe.ms.gov.br/homologacao/services2/NfeRecepcao2"
                        ' The homologation receipt tail is NfeRetRecepcao2.
                        URLRetRecepcao = "https://homologacao.nfe.ms.gov.br/homologacao/services2/NfeRetRecepcao2"

                        ' CANCELAMENTO
                        URLCancelamento = "https://homologacao.nfe.ms.gov.br/homologacao/services2/NfeCancelamento2"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://homologacao.nfe.ms.gov.br/homologacao/services2/NfeInutilizacao2"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://homologacao.nfe.ms.gov.br/homologacao/services2/NfeConsulta2"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://homologacao.nfe.ms.gov.br/homologacao/services2/NfeStatusServico2"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = "https://homologacao.nfe.ms.gov.br/homologacao/services2/CadConsultaCadastro2"

                        ' EVENTOS
                        URLEvento = "https://homologacao.nfe.ms.gov.br/homologacao/services2/RecepcaoEvento"


                    Else

                        ' Produção
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://nfe.fazenda.ms.gov.br/producao/services2/NfeRecepcao2"
                        ' The production host name differs from the homologation one beyond a
                        ' prefix, and the folder is producao in place of homologacao. Neither
                        ' matters after a rebase.
                        URLRetRecepcao = "https://nfe.fazenda.ms.gov.br/producao/services2/NfeRetRecepcao2"

                        ' CANCELAMENTO
                        URLCancelamento = "https://nfe.fazenda.ms.gov.br/producao/services2/NfeCancelamento2"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfe.fazenda.ms.gov.br/producao/services2/NfeInutilizacao2"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfe.fazenda.ms.gov.br/producao/services2/NfeConsulta2"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfe.fazenda.ms.gov.br/producao/services2/NfeStatusServico2"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = "https://nfe.fazenda.ms.gov.br/producao/services2/CadConsultaCadastro2"

                        ' EVENTOS
                        URLEvento = "https://nfe.fazenda.ms.gov.br/producao/services2/NfeRecepcaoEvento"
                    End If
                    ' "MS" is returned.
                    UFSigla = "MS"

                ' Case 51 uses the state's own hosts. Homologation mixes paths: the six invoice
                ' services sit directly under nfews without a query, cadastro under
                ' nfews/v2/services, and events there with ?wsdl. Production puts every service
                ' under nfews/v2/services with ?wsdl.
                Case 51 ' Estado do Mato Grosso

                    ' Homologação
                    If Ambiente <> 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://homologacao.sefaz.mt.gov.br/nfews/NfeRecepcao2"
                        ' The homologation receipt tail is NfeRetRecepcao2, while the production
                        ' tail is NfeRetRecepcao2?wsdl.
                        URLRetRecepcao = "https://homologacao.sefaz.mt.gov.br/nfews/NfeRetRecepcao2"

                        ' CANCELAMENTO
                        URLCancelamento = "https://homologacao.sefaz.mt.gov.br/nfews/NfeCancelamento2"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://homologacao.sefaz.mt.gov.br/nfews/NfeInutilizacao2"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://homologacao.sefaz.mt.gov.br/nfews/NfeConsulta2"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://homologacao.sefaz.mt.gov.br/nfews/NfeStatusServico2"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = "https://homologacao.sefaz.mt.gov.br/nfews/v2/services/CadConsultaCadastro2"

                        ' EVENTOS
                        URLEvento = "https://homologacao.sefaz.mt.gov.br/nfews/v2/services/RecepcaoEvento?wsdl"

                    Else

                        ' Produção
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/NfeRecepcao2?wsdl"
                        ' The production receipt address carries the v2/services folder and the
                        ' ?wsdl query.
                        URLRetRecepcao = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/NfeRetRecepcao2?wsdl"

                        ' CANCELAMENTO
                        URLCancelamento = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/NfeCancelamento2?wsdl"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/NfeInutilizacao2?wsdl"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/NfeConsulta2?wsdl"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/NfeStatusServico2?wsdl"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/CadConsultaCadastro2?wsdl"

                        ' EVENTOS
                        URLEvento = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/RecepcaoEvento?wsdl"


                    End If
                    ' "MT" is returned.
                    UFSigla = "MT"

                ' Case 52 uses the state's own hosts under nfe/services/v2. In homologation ?wsdl
                ' appears only on cadastro and events, while in production it appears on every
                ' address. Both environments name the event page NfeRecepcaoEvento.
                Case 52 ' Estado de Goiás

                    ' Homologação
                    If Ambiente <> 1 Then

                        ' Submission is assigned without a section label. Its tail is NfeRecepcao2
                        ' here and NfeRecepcao2?wsdl in production.
                        URLRecepcao = "https://homolog.sefaz.go.gov.br/nfe/services/v2/NfeRecepcao2"
                        ' The homologation receipt tail is NfeRetRecepcao2.
                        URLRetRecepcao = "https://homolog.sefaz.go.gov.br/nfe/services/v2/NfeRetRecepcao2"

                        ' CANCELAMENTO
                        URLCancelamento = "https://homolog.sefaz.go.gov.br/nfe/services/v2/NfeCancelamento2"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://homolog.sefaz.go.gov.br/nfe/services/v2/NfeInutilizacao2"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://homolog.sefaz.go.gov.br/nfe/services/v2/NfeConsulta2"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://homolog.sefaz.go.gov.br/nfe/services/v2/NfeStatusServico2"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = "https://homolog.sefaz.go.gov.br/nfe/services/v2/CadConsultaCadastro2?wsdl"

                        ' EVENTOS
                        URLEvento = "https://homolog.sefaz.go.gov.br/nfe/services/v2/NfeRecepcaoEvento?wsdl"

                    Else

                        ' Produção
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://nfe.sefaz.go.gov.br/nfe/services/v2/NfeRecepcao2?wsdl"
                        ' The production receipt address carries ?wsdl.
                        URLRetRecepcao = "https://nfe.sefaz.go.gov.br/nfe/services/v2/NfeRetRecepcao2?wsdl"

                        ' CANCELAMENTO
                        URLCancelamento = "https://nfe.sefaz.go.gov.br/nfe/services/v2/NfeCancelamento2?wsdl"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfe.sefaz.go.gov.br/nfe/services/v2/NfeInutilizacao2?wsdl"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfe.sefaz.go.gov.br/nfe/services/v2/NfeConsulta2?wsdl"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfe.sefaz.go.gov.br/nfe/services/v2/NfeStatusServico2?wsdl"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = "https://nfe.sefaz.go.gov.br/nfe/services/v2/CadConsultaCadastro2?wsdl"

                        ' EVENTOS
                        URLEvento = "https://nfe.sefaz.go.gov.br/nfe/services/v2/NfeRecepcaoEvento?wsdl"

                    End If
                    ' "GO" is returned.
                    UFSigla = "GO"

                ' Case 53 uses the group addresses. Homologation empties both cadastro and events,
                ' while production empties cadastro and sets events on the group host.
                Case 53 ' Estado do Distrito Federal

                    ' Homologação
                    If Ambiente <> 1 Then

                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferecepcao/NfeRecepcao2.asmx"
                        ' The homologation receipt address is the same as the group's.
                        URLRetRecepcao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nferetrecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfecancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/NfeInutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfeconsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://homologacao.nfe.sefazvirtual.rs.gov.br/ws/nfestatusservico/NfeStatusServico2.asmx"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = ""

                        ' EVENTOS
                        URLEvento = ""
                    Else

                        ' Produção
                        ' AUTORIZAÇÃO
                        URLRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/Nferecepcao/NFeRecepcao2.asmx"
                        ' The production receipt address is the same as the group's.
                        URLRetRecepcao = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeRetRecepcao/NfeRetRecepcao2.asmx"

                        ' CANCELAMENTO
                        URLCancelamento = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeCancelamento/NfeCancelamento2.asmx"

                        ' INUTILIZAÇÃO
                        URLInutilizacao = "https://nfe.sefazvirtual.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"

                        ' CONSULTA DE PROTOCOLO
                        URLConsultaProtocolo = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"

                        ' CONSULTA DE STATUS DO SERVIÇO
                        URLStatusServico = "https://nfe.sefazvirtual.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"

                        ' CONSULTA DE CADASTRO
                        URLConsultaCadastro = ""

                        ' EVENTOS
                        URLEvento = "https://nfe.sefazvirtual.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"

                    End If
                    ' "DF" is returned.
                    UFSigla = "DF"

            End Select
        End If
        ' A server named in NFe\Servidor (the local SEFAZ stand-in, say) takes every service, each
        ' under the page name of its address above.
        Dim Servidor As String = Registro("Servidor", , "NFe")
        ' An empty setting skips the rebase entirely and leaves the chosen addresses as they are.
        ' Any non-empty value rewrites all ten URL fields, including those the branch above did
        ' not assign.
        If Servidor <> "" Then
            ' The setting is joined with no separator, so it must end in a slash. With a server
            ' value ending in "/", the address ending "/NfeRecepcao2/NfeRecepcao2.asmx" finds its
            ' last slash just before the page, so Mid keeps "NfeRecepcao2.asmx" and the result is
            ' the server value followed by that page.
            URLRecepcao = Servidor & Mid(URLRecepcao, InStrRev(URLRecepcao, "/") + 1)
            ' Running this again on an already rebased value returns the same value. The last
            ' slash is then the one ending the server value, so the tail is unchanged.
            URLRetRecepcao = Servidor & Mid(URLRetRecepcao, InStrRev(URLRetRecepcao, "/") + 1)
            ' Folders between host and page are discarded. The SCAN homologation folder and the
            ' national one therefore collapse to the same tail NfeCancelamento2.asmx.
            URLCancelamento = Servidor & Mid(URLCancelamento, InStrRev(URLCancelamento, "/") + 1)
            ' The page keeps its spelling, so nfeinutilizacao2.asmx and NfeInutilizacao2.asmx
            ' reach the server as different names.
            URLInutilizacao = Servidor & Mid(URLInutilizacao, InStrRev(URLInutilizacao, "/") + 1)
            ' An extensionless address such as one ending "/services/NfeConsulta2" yields the tail
            ' NfeConsulta2 with no suffix.
            URLConsultaProtocolo = Servidor & Mid(URLConsultaProtocolo, InStrRev(URLConsultaProtocolo, "/") + 1)
            ' For Case 31 the status tail is NfeStatus2, not NfeStatusServico2, so the server must
            ' expose that name.
            URLStatusServico = Servidor & Mid(URLStatusServico, InStrRev(URLStatusServico, "/") + 1)
            ' A cleared cadastro address has no slash. InStrRev gives 0 and Mid(…, 1) of an empty
            ' string is empty, so the field becomes the bare server value rather than staying
            ' empty.
            URLConsultaCadastro = Servidor & Mid(URLConsultaCadastro, InStrRev(URLConsultaCadastro, "/") + 1)
            ' A ?wsdl query stays in the tail, for example NFeRecepcaoEvento?wsdl for Case 41,
            ' because the split is made only at the last slash.
            URLEvento = Servidor & Mid(URLEvento, InStrRev(URLEvento, "/") + 1)
            ' URLDownloadNF is rebased even when no branch set it in this call, so its earlier
            ' value, already rebased or not, is rewritten onto the server.
            URLDownloadNF = Servidor & Mid(URLDownloadNF, InStrRev(URLDownloadNF, "/") + 1)
            ' URLConsultaDestino is treated the same way. It is set only on the "0" path, but it
            ' is rebased on every call while the setting is non-empty.
            URLConsultaDestino = Servidor & Mid(URLConsultaDestino, InStrRev(URLConsultaDestino, "/") + 1)
        End If
        ' The authority code set by the chosen branch is returned. For an Estado outside the
        ' cases, or a path that set no code, it is the value UFSigla already held.
        Return UFSigla

    End Function
#End Region

#End Region

End Class
