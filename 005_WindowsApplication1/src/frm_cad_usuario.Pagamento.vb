' Handles the pay and benefit fields of the user form, loads a stored user into the controls and
' saves the form. Each benefit box filters keystrokes through SoNumeros and, on leaving, rewrites
' its text as a two-decimal number. Leaving the user id box runs a parameterized lookup into the
' shared recordset TB. When a row comes back, Atualizar_Form copies it into the controls while TB
' is still open, and only then is TB closed. Rotina_Salvar repeats the same lookup and lets the
' row count decide between Gravar_BD and Alterar_Bd.
Imports System.Data.SqlClient
Imports ADODB
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Partial Public Class frm_cad_usuario
    Inherits Form

    ''' <summary>
    ''' Any key for which SoNumeros returns 0 is swallowed by setting Handled, so it never reaches
    ''' the box; the same filter is repeated for each benefit field below.
    ''' </summary>
    Private Sub txt_salario_familia_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_salario_familia.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Normalizes the amount when the box loses focus, and the other benefit boxes below follow the
    ''' same pattern. TryParse uses the current culture and leaves l at 0 on failure, so unreadable
    ''' text turns into zero instead of raising. With a comma decimal culture, "12,5" becomes
    ''' "12,50". An empty box gets the literal "0,00".
    ''' </summary>
    Private Sub txt_salario_familia_LostFocus(sender As Object, e As EventArgs) Handles txt_salario_familia.LostFocus
        If txt_salario_familia.Text <> "" Then
            Dim l As Double

            Double.TryParse(txt_salario_familia.Text, l)
            ' The "#0.00" pattern keeps at least one integer digit and exactly two decimals with
            ' no group separators, so 1234.567 is shown as 1234.57 with the culture's decimal
            ' mark.
            txt_salario_familia.Text = l.ToString("#0.00")
        Else
            txt_salario_familia.Text = "0,00"
        End If
    End Sub

    Private Sub txt_vale_refeicao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_vale_refeicao.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_vale_refeicao_LostFocus(sender As Object, e As EventArgs) Handles txt_vale_refeicao.LostFocus
        If txt_vale_refeicao.Text <> "" Then
            Dim l As Double

            Double.TryParse(txt_vale_refeicao.Text, l)
            txt_vale_refeicao.Text = l.ToString("#0.00")
        Else
            txt_vale_refeicao.Text = "0,00"
        End If
    End Sub

    Private Sub txt_vale_transporte_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_vale_transporte.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_vale_transporte_LostFocus(sender As Object, e As EventArgs) Handles txt_vale_transporte.LostFocus
        If txt_vale_transporte.Text <> "" Then
            Dim l As Double

            Double.TryParse(txt_vale_transporte.Text, l)
            txt_vale_transporte.Text = l.ToString("#0.00")
        Else
            txt_vale_transporte.Text = "0,00"
        End If
    End Sub

    Private Sub txt_vale_combustivel_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_vale_combustivel.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_vale_combustivel_LostFocus(sender As Object, e As EventArgs) Handles txt_vale_combustivel.LostFocus
        If txt_vale_combustivel.Text <> "" Then
            Dim l As Double

            Double.TryParse(txt_vale_combustivel.Text, l)
            txt_vale_combustivel.Text = l.ToString("#0.00")
        Else
            txt_vale_combustivel.Text = "0,00"
        End If
    End Sub

    Private Sub txt_plano_saude_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_plano_saude.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_plano_saude_LostFocus(sender As Object, e As EventArgs) Handles txt_plano_saude.LostFocus
        If txt_plano_saude.Text <> "" Then
            Dim l As Double

            Double.TryParse(txt_plano_saude.Text, l)
            txt_plano_saude.Text = l.ToString("#0.00")
        Else
            txt_plano_saude.Text = "0,00"
        End If
    End Sub

    Private Sub txt_seguro_vida_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_seguro_vida.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_seguro_vida_LostFocus(sender As Object, e As EventArgs) Handles txt_seguro_vida.LostFocus
        If txt_seguro_vida.Text <> "" Then
            Dim l As Double

            Double.TryParse(txt_seguro_vida.Text, l)
            txt_seguro_vida.Text = l.ToString("#0.00")
        Else
            txt_seguro_vida.Text = "0,00"
        End If
    End Sub


    ''' <summary>
    ''' Leaving the mother's name box jumps to the third tab; the tab is selected first so the
    ''' observation box becomes visible and can take the focus.
    ''' </summary>
    Private Sub txt_mae_LostFocus(sender As Object, e As EventArgs) Handles txt_nome_mae.LostFocus
        tb_dados.SelectedTab = TabPage3
        txt_observacao.Focus()
    End Sub
    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub
    ''' <summary>
    ''' Clears every control through limpar_form and puts the cursor back on the user id, the box
    ''' whose LostFocus starts the next lookup.
    ''' </summary>
    Private Sub Rotina_Limpar()
        limpar_form()
        txt_id_usuario.Focus()
    End Sub
    ''' <summary>
    ''' Copies the current row of TB into the controls, so TB must be open and positioned on a row
    ''' when this runs. The form is cleared first. On Error Resume Next then makes every failing
    ''' assignment skip to the next line, for example a Null column that cannot become text or a
    ''' value a control rejects. That control keeps the value limpar_form gave it.
    ''' </summary>
    Private Sub Atualizar_Form()
        limpar_form()
        On Error Resume Next
        txt_id_usuario.Text = TB.Fields("id_usuario").Value
        'A senha gravada é cifrada: não volta ao formulário; deixada em branco, a gravação mantém a gravada
        txt_data_admissao.Text = TB.Fields("data_admissao").Value
        txt_nome.Text = TB.Fields("nome").Value
        txt_endereco.Text = TB.Fields("endereco").Value
        txt_bairro.Text = TB.Fields("bairro").Value
        txt_cidade.Text = TB.Fields("cidade").Value
        cmb_uf.Text = TB.Fields("uf").Value
        txt_cep.Text = TB.Fields("cep").Value
        txt_telefone.Text = TB.Fields("telefone").Value
        txt_celular.Text = TB.Fields("celular").Value
        txt_email.Text = TB.Fields("email").Value
        txt_cpf.Text = TB.Fields("cpf").Value
        txt_rg.Text = TB.Fields("rg").Value
        txt_titulo_eleitor.Text = TB.Fields("titulo_eleitor").Value
        txt_ctps.Text = TB.Fields("ctps").Value
        txt_serie.Text = TB.Fields("serie").Value
        txt_pis.Text = TB.Fields("pis").Value
        txt_cnh.Text = TB.Fields("cnh").Value
        dt_data_nascimento.Value = TB.Fields("data_nascimento").Value
        txt_naturalidade.Text = TB.Fields("naturalidade").Value
        cmb_estado_civil.Text = TB.Fields("estado_civil").Value
        txt_nome_pai.Text = TB.Fields("nome_pai").Value
        txt_nome_mae.Text = TB.Fields("nome_mae").Value
        cmb_acesso_sistema.Text = TB.Fields("acesso_sistema").Value
        txt_observacao.Text = TB.Fields("observacao").Value
        txt_cargo.Text = TB.Fields("cargo").Value
        ' Money columns pass through Format with "#0.00" so they show two decimals, matching what
        ' the LostFocus handlers produce; a stored 150 appears as 150,00 or 150.00 depending on
        ' the culture.
        txt_cota_mensal.Text = Format(TB.Fields("cota_mensal").Value, "#0.00")
        txt_salario.Text = Format(TB.Fields("salario").Value, "#0.00")
        txt_ajuda_custo.Text = Format(TB.Fields("ajuda_custo").Value, "#0.00")
        txt_comissao.Text = Format(TB.Fields("comissao").Value, "#0.00")
        txt_salario_familia.Text = Format(TB.Fields("salario_familia").Value, "#0.00")
        txt_vale_refeicao.Text = Format(TB.Fields("vale_refeicao").Value, "#0.00")
        txt_vale_transporte.Text = Format(TB.Fields("vale_transporte").Value, "#0.00")
        txt_vale_combustivel.Text = Format(TB.Fields("vale_combustivel").Value, "#0.00")
        txt_plano_saude.Text = Format(TB.Fields("plano_saude").Value, "#0.00")
        txt_seguro_vida.Text = Format(TB.Fields("seguro_vida").Value, "#0.00")
        txt_banco_deposito.Text = TB.Fields("banco_deposito").Value
        txt_agencia.Text = TB.Fields("agencia").Value
        txt_conta.Text = TB.Fields("conta").Value
        ' Time columns are handed to the pickers as text and parsed by each control; a value a
        ' control cannot take is skipped by the error mode set above.
        dt_hora_entrada_1.Text = TB.Fields("hora_entrada_1").Value
        dt_hora_saida_1.Text = TB.Fields("hora_saida_1").Value
        dt_hora_entrada_2.Text = TB.Fields("hora_entrada_2").Value
        dt_hora_saida_2.Text = TB.Fields("hora_saida_2").Value
        cmb_funcionario_ativo.Text = TB.Fields("funcionario_ativo").Value
        cmb_atend_venda.Text = TB.Fields("atend_venda").Value
        cmb_cargo.Text = TB.Fields("cargo_ocupacao").Value
        txt_comissao_01.Text = Format(TB.Fields("comissao_01").Value, "#0.00")
        txt_comissao_02.Text = Format(TB.Fields("comissao_02").Value, "#0.00")
        txt_comissao_03.Text = Format(TB.Fields("comissao_03").Value, "#0.00")
        txt_comissao_04.Text = Format(TB.Fields("comissao_04").Value, "#0.00")
        txt_id_empresa.Text = TB.Fields("id_empresa").Value
        cmb_razao_empresa.Text = TB.Fields("razao_social_empresa").Value
        TXT_E_MAIL_DE_ENVIO.Text = TB.Fields("email_de_envio").Value
        TXT_SENHA_E_MAIL.Text = TB.Fields("senha_e_mail").Value
        cmb_apura_venda.Text = TB.Fields("acesso_apura_venda").Value
        cmb_cargo = TB.Fields("cargo").Value
        cmb_carregar_gerenciamento.Text = TB.Fields("carregar_gerenciamento").value
        ' Each weekday has two entry and exit pairs plus a stored total, all copied as stored;
        ' nothing here recomputes the totals.
        txt_hora_entrada_01_segunda.Text = TB.Fields("hora_entrada_01_segunda").Value
        txt_hora_saida_01_segunda.Text = TB.Fields("hora_saida_01_segunda").Value
        txt_hora_entrada_02_segunda.Text = TB.Fields("hora_entrada_02_segunda").Value
        txt_hora_saida_02_segunda.Text = TB.Fields("hora_saida_02_segunda").Value
        txt_hora_total_segunda.Text = TB.Fields("hora_total_segunda").Value
        txt_hora_entrada_01_terca.Text = TB.Fields("hora_entrada_01_terca").Value
        txt_hora_saida_01_terca.Text = TB.Fields("hora_saida_01_terca").Value
        txt_hora_entrada_02_terca.Text = TB.Fields("hora_entrada_02_terca").Value
        txt_hora_saida_02_terca.Text = TB.Fields("hora_saida_02_terca").Value
        txt_hora_total_terca.Text = TB.Fields("hora_total_terca").Value
        txt_hora_entrada_01_quarta.Text = TB.Fields("hora_entrada_01_quarta").Value
        txt_hora_saida_01_quarta.Text = TB.Fields("hora_saida_01_quarta").Value
        txt_hora_entrada_02_quarta.Text = TB.Fields("hora_entrada_02_quarta").Value
        txt_hora_saida_02_quarta.Text = TB.Fields("hora_saida_02_quarta").Value
        txt_hora_total_quarta.Text = TB.Fields("hora_total_quarta").Value
        txt_hora_entrada_01_quinta.Text = TB.Fields("hora_entrada_01_quinta").Value
        txt_hora_saida_01_quinta.Text = TB.Fields("hora_saida_01_quinta").Value
        txt_hora_entrada_02_quinta.Text = TB.Fields("hora_entrada_02_quinta").Value
        txt_hora_saida_02_quinta.Text = TB.Fields("hora_saida_02_quinta").Value
        txt_hora_total_quinta.Text = TB.Fields("hora_total_quinta").Value
        txt_hora_entrada_01_sexta.Text = TB.Fields("hora_entrada_01_sexta").Value
        txt_hora_saida_01_sexta.Text = TB.Fields("hora_saida_01_sexta").Value
        txt_hora_entrada_02_sexta.Text = TB.Fields("hora_entrada_02_sexta").Value
        txt_hora_saida_02_sexta.Text = TB.Fields("hora_saida_02_sexta").Value
        txt_hora_total_sexta.Text = TB.Fields("hora_total_sexta").Value
        txt_hora_entrada_01_sabado.Text = TB.Fields("hora_entrada_01_sabado").Value
        txt_hora_saida_01_sabado.Text = TB.Fields("hora_saida_01_sabado").Value
        txt_hora_entrada_02_sabado.Text = TB.Fields("hora_entrada_02_sabado").Value
        txt_hora_saida_02_sabado.Text = TB.Fields("hora_saida_02_sabado").Value
        txt_hora_total_sabado.Text = TB.Fields("hora_total_sabado").Value
        txt_hora_entrada_01_domingo.Text = TB.Fields("hora_entrada_01_domingo").Value
        txt_hora_saida_01_domingo.Text = TB.Fields("hora_saida_01_domingo").Value
        txt_hora_entrada_02_domingo.Text = TB.Fields("hora_entrada_02_domingo").Value
        txt_hora_saida_02_domingo.Text = TB.Fields("hora_saida_02_domingo").Value
        txt_hora_total_domingo.Text = TB.Fields("hora_total_domingo").Value
        txt_id_empresa_acesso.Text = TB.Fields("id_empresa_acesso").Value
        cmb_nome_empresa_acesso.Text = TB.Fields("nome_empresa_acesso").Value
    End Sub

    ''' <summary>
    ''' Looks up the typed id and fills the form when it exists. The id is upper-cased first, so the
    ''' lookup and a later save in Rotina_Salvar use the same key. If no row matches, the form keeps
    ''' what the user typed, which lets a new user be entered under that id.
    ''' </summary>
    Private Sub txt_id_usuario_LostFocus(sender As Object, e As EventArgs) Handles txt_id_usuario.LostFocus
        txt_id_usuario.Text = txt_id_usuario.Text.ToUpper
        On Error GoTo L0
        If txt_id_usuario.Text <> "" Then
            TB = New ADODB.Recordset
            ' A client-side cursor is used so RecordCount gives the real number of rows; ADO
            ' server-side cursors can report -1.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from usuario where id_usuario = ?"
            ' The id travels as a single varchar parameter sized to its own length and bound to
            ' the ? placeholder, not joined into the SQL text.
            cmd.Parameters.Append(cmd.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(txt_id_usuario.Text), txt_id_usuario.Text))
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Atualizar_Form reads from TB, so it has to run before the Close below.
            If TB.RecordCount > 0 Then Atualizar_Form()
            TB.Close()
        End If
        On Error GoTo 0
        Exit Sub

' Any error from opening or reading the lookup lands here; the user is told the data is invalid
' and sent back to the id box.
L0:
        MsgBox("Dado inválido.", MsgBoxStyle.Critical, "Erro.")
        txt_id_usuario.Focus()
    End Sub
    ''' <summary>
    ''' Saves the form after three checks in order: id filled, name filled, and active flag exactly
    ''' "Sim" or "Não". Each failure shows a message and focuses the offending control without
    ''' touching the database. The same lookup as the id LostFocus then decides the path: no row
    ''' means Gravar_BD, an existing row means Alterar_Bd.
    ''' </summary>
    Private Sub Rotina_Salvar()

        If txt_id_usuario.Text <> "" Then
            If txt_nome.Text <> "" Then
                If cmb_funcionario_ativo.Text = "Sim" Or cmb_funcionario_ativo.Text = "Não" Then

                    TB = New ADODB.Recordset
                    TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    Dim cmd As New ADODB.Command
                    cmd.ActiveConnection = Conexao
                    cmd.CommandText = "Select * from usuario where id_usuario = ?"
                    cmd.Parameters.Append(cmd.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(txt_id_usuario.Text), txt_id_usuario.Text))
                    TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                    ' TB stays open while Gravar_BD or Alterar_Bd runs and is closed in Finally
                    ' whatever happens. If either throws, the message is shown and the form is not
                    ' cleared, so the typed data stays for another try.
                    Try
                        If TB.RecordCount = 0 Then
                            Gravar_BD()
                        Else
                            Alterar_Bd()
                        End If

                        limpar_form()

                        txt_id_usuario.Focus()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro.")
                    Finally
                        TB.Close()
                    End Try

                Else
                    MsgBox("Informe se o funcionário é ativo ou não.", MsgBoxStyle.Critical, "Erro.")
                    cmb_funcionario_ativo.Focus()
                End If
            Else
                MsgBox("Informe o nome do usuário.", MsgBoxStyle.Critical, "Erro.")
                txt_nome.Focus()
            End If
        Else
            MsgBox("Informe o código do usuário.", MsgBoxStyle.Critical, "Erro.")
            txt_id_usuario.Focus()
        End If

    End Sub

End Class
