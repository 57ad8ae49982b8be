''' <summary>
''' Writes a fixed set of NF-e settings under the current user's nfe registry key and reads some of
''' them back for display. Btn_Grava_Click runs Nfe_Config_Ambientes_v2, which creates the key if
''' needed, stores model, paths, state, environment and one of two sets of service addresses chosen
''' by the environment number, then passes the open key to Nfe_Servidor_Sefaz before closing it.
''' Button1_Click reopens the key and shows NoSerieCertificado (never written here), the status
''' service address, the state code and the environment in lbl_Reg. The registry is the only link
''' between the two buttons, so the display reflects only values already saved.
''' </summary>
Public Class Frm_RegWin

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim Key_NFE As Microsoft.Win32.RegistryKey

            ' If the key does not exist yet, OpenSubKey returns Nothing, the first GetValue
            ' throws, and the Catch shows the message instead of filling the label.
            Key_NFE = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("nfe", True)


            ' A value that is absent comes back as Nothing: CStr keeps it Nothing, which prints as
            ' empty, and CInt turns it into 0, so an unset Ambiente shows as "tpAmb :0".
            Dim Serie As String = CStr(Key_NFE.GetValue("NoSerieCertificado"))
            Dim Service As String = CStr(Key_NFE.GetValue("NfeStatusServico"))
            Dim Cuf As Int32 = CInt(Key_NFE.GetValue("UnidadeFederadaCodigo"))
            Dim Ambiente As Int32 = CInt(Key_NFE.GetValue("Ambiente"))
            Key_NFE.Close()

            Dim sb As New System.Text.StringBuilder

            sb.AppendLine("Serie :" & Serie)
            sb.AppendLine("SWS :" & Service)
            sb.AppendLine("Cuf :" & Cuf)
            sb.AppendLine("tpAmb :" & Ambiente)

            lbl_Reg.Text = sb.ToString


        Catch tociso As Exception
            MsgBox(tociso.Message)
        End Try
    End Sub

    Private Sub Btn_Grava_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Grava.Click
        Nfe_Config_Ambientes_v2()
    End Sub

    Public Sub Nfe_Config_Ambientes_v2()
        Try
            ' Fixed at 2 and copied into the Short tpAmb, which SetValue stores as the text "2"
            ' rather than a DWORD; CInt in Button1_Click reads it back as 2. Because it never
            ' changes, the Else branch is the one always written.
            Dim sistema As Int16 = 2
            Dim PATH As String
            PATH = Application.StartupPath

            Dim Key_NFE As Microsoft.Win32.RegistryKey

            Key_NFE = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("nfe", True)

            ' OpenSubKey returns Nothing when the key is absent, as on a first run; CreateSubKey
            ' makes it writable so every SetValue below has a key to write to.
            If Key_NFE Is Nothing Then
                Dim newKey As Microsoft.Win32.RegistryKey
                newKey = Microsoft.Win32.Registry.CurrentUser
                Key_NFE = newKey.CreateSubKey("nfe")
            End If

            ' Integer arguments are stored as DWORD values and strings as text values.
            Key_NFE.SetValue("Modelo", 55)
            Key_NFE.SetValue("Serie", 1)

            ' Variaveis comuns
            Key_NFE.SetValue("DataPacket", PATH & "\nfe\NfeDataPacket.xtr")
            ' Built from the executable's folder at the moment of saving, whereas schemas is
            ' stored as a relative path.
            Key_NFE.SetValue("DanfeLogo", PATH & "\nfe\logo.jpg")
            Key_NFE.SetValue("schemas", "nfe\schemas\")

            '-----------------------------------DANFE TIPO A4 RETRATO---------------------------------
            ' Insere o nome da empresa no cabeçalho do DANFE.

            Key_NFE.SetValue("DanfeInfo", "Projeto Integração Nf-e")

            '---------------------------------------------------------------------------------------------
            Dim tpAmb As Short = sistema


            'Ini - Config emitente
            'Variaveis da empresa

            Key_NFE.SetValue("UnidadeFederada", "SP")

            ' Codigo estado é 35
            Key_NFE.SetValue("UnidadeFederadaCodigo", 35)

            '1 = Produção e 2 = Homologação
            Key_NFE.SetValue("Ambiente", tpAmb)

            Key_NFE.SetValue("CNPJ", "11222333000181")
            Key_NFE.SetValue("AtivaTrace", 0)

            Key_NFE.SetValue("VerProc", "2.00")

            Key_NFE.SetValue("PathPrincipal", PATH)

            'tipoDanfe 0 = Sem Definição
            '1 – DANFE Croqui Retrato A4
            Key_NFE.SetValue("TipoDanfe", 1)

            '///TOTALIZA CFOP NA PARTICIPAÇÃO DOS VALORES POR CFOP
            Key_NFE.SetValue("TotalizarCfop", 0)

            Key_NFE.SetValue("DataPacketFormSeg", PATH & "\nfe\NFeFormSeguranca.xtr")

            'Fim - Config


            'Ini - Config Ambiente produção 
            '1 = Produção e 2 = Homologação
            If tpAmb = 1 Then

                ' Both branches write the same seven value names, so readers find every service
                ' address whichever environment was saved.
                Key_NFE.SetValue("NfeCancelamento", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfecancelamento2.asmx")
                Key_NFE.SetValue("NfeConsultaProtocolo", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfeconsulta2.asmx")
                Key_NFE.SetValue("NfeInutilizacao", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfeinutilizacao2.asmx")
                Key_NFE.SetValue("NfeRecepcao", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nferecepcao2.asmx")
                Key_NFE.SetValue("NfeRetRecepcao", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nferetrecepcao2.asmx")
                Key_NFE.SetValue("NfeStatusServico", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfestatusservico2.asmx")
                Key_NFE.SetValue("NfeConsultaNF", "https://nfe.fazenda.sp.gov.br/nfeWEB/services/cadconsultacadastro2.asmx")

            Else
                Key_NFE.SetValue("NfeRecepcao", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nferecepcao2.asmx")
                Key_NFE.SetValue("NfeRetRecepcao", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nferetrecepcao2.asmx")
                Key_NFE.SetValue("NfeCancelamento", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfecancelamento2.asmx")
                Key_NFE.SetValue("NfeInutilizacao", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfeinutilizacao2.asmx")
                Key_NFE.SetValue("NfeStatusServico", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfestatusservico2.asmx")
                Key_NFE.SetValue("NfeConsultaNF", "https://homologacao.nfe.fazenda.sp.gov.br/nfeWEB/services/cadconsultacadastro2.asmx")
                Key_NFE.SetValue("NfeConsultaProtocolo", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfeconsulta2.asmx")

            End If
            ' Receives the key while it is still open, so the Close must stay after this call.
            Nfe_Servidor_Sefaz(Key_NFE)
            Key_NFE.Close()

        Catch tociso As Exception

            ' Any failure, such as a denied registry write, ends the method here; values set
            ' before the failure stay in the registry.
            MsgBox(tociso.Message)

        End Try
    End Sub

    Private Sub Frm_RegWin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
