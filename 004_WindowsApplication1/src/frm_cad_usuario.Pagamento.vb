' Runs the user form's load and save cycle and shapes its amount boxes. Leaving the id box
' uppercases the id, opens the matching usuario row into the shared recordset TB and copies it
' into the controls through Atualizar_Form, which must run while TB is open. Rotina_Salvar checks
' the id, the name and the active flag in that order. It then reopens TB only to learn whether the
' row exists, and calls Gravar_BD to insert or Alterar_Bd to update. Amount boxes filter keys
' through SoNumeros and rewrite themselves with two decimals on leaving, which the SQL builders
' rely on when swapping the comma for a dot.
Imports System
Imports ADODB
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.VisualBasic.Devices

Partial Public Class frm_cad_usuario
    Inherits System.Windows.Forms.Form

#Region " Rotinas "

    ''' <summary>
    ''' TryParse in the current culture turns text it cannot read, such as 12a, into 0, so the box
    ''' ends as 0,00 under a comma-decimal culture. An empty box is set to 0,00 without parsing.
    ''' </summary>
    Private Sub txt_cota_mensal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_cota_mensal.LostFocus
        If txt_cota_mensal.Text <> "" Then
            Dim valor As Double
            If Not Double.TryParse(txt_cota_mensal.Text, valor) Then valor = 0
            txt_cota_mensal.Text = valor.ToString("#0.00")
        Else
            txt_cota_mensal.Text = "0,00"
        End If
    End Sub

    Private Sub txt_salario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_salario.KeyPress
        Dim i As Short = Asc(e.KeyChar)      'recebe o valor da tecla
        i = SoNumeros(i)                     'chama a rotina que filtra o caracteres
        ' False converts to 0 here, so this test is the same as comparing with 0: a key SoNumeros
        ' rejects is marked handled and never reaches the box.
        If i = False Then e.Handled = True
    End Sub

    ''' <summary>
    ''' The Double assignment converts the text in the current culture, and only after IsNumeric has
    ''' accepted it. For example, 1500 becomes 1500,00 under a comma-decimal culture, and
    ''' non-numeric or empty text becomes 0,00.
    ''' </summary>
    Private Sub txt_salario_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_salario.LostFocus
        If IsNumeric(txt_salario.Text) Then
            Dim valor As Double = txt_salario.Text
            txt_salario.Text = valor.ToString("#0.00")
        Else
            txt_salario.Text = "0,00"
        End If
    End Sub

    Private Sub txt_ajuda_custo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ajuda_custo.KeyPress
        Dim i As Short = Asc(e.KeyChar)      'recebe o valor da tecla
        i = SoNumeros(i)                     'chama a rotina que filtra o caracteres
        If i = False Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Same two-decimal rewrite as the salary box, so the save always finds either a number or 0,00
    ''' here.
    ''' </summary>
    Private Sub txt_ajuda_custo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ajuda_custo.LostFocus
        If IsNumeric(txt_ajuda_custo.Text) Then
            Dim valor As Double = txt_ajuda_custo.Text
            txt_ajuda_custo.Text = valor.ToString("#0.00")
        Else
            txt_ajuda_custo.Text = "0,00"
        End If
    End Sub

    Private Sub txt_comissao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_comissao.KeyPress
        Dim i As Short = Asc(e.KeyChar)      'recebe o valor da tecla
        i = SoNumeros(i)                     'chama a rotina que filtra o caracteres
        If i = False Then e.Handled = True
    End Sub

    Private Sub txt_comissao_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_comissao.LostFocus
        If IsNumeric(txt_comissao.Text) Then
            Dim valor As Double = txt_comissao.Text
            txt_comissao.Text = valor.ToString("#0.00")
        Else
            txt_comissao.Text = "0,00"
        End If
    End Sub

    Private Sub txt_salario_familia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_salario_familia.KeyPress
        Dim i As Short = Asc(e.KeyChar)      'recebe o valor da tecla
        i = SoNumeros(i)                     'chama a rotina que filtra o caracteres
        If i = False Then e.Handled = True
    End Sub

    Private Sub txt_salario_familia_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_salario_familia.LostFocus
        If IsNumeric(txt_salario_familia.Text) Then
            Dim valor As Double = txt_salario_familia.Text
            txt_salario_familia.Text = valor.ToString("#0.00")
        Else
            txt_salario_familia.Text = "0,00"
        End If
    End Sub

    Private Sub txt_vale_refeicao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_vale_refeicao.KeyPress
        Dim i As Short = Asc(e.KeyChar)      'recebe o valor da tecla
        i = SoNumeros(i)                     'chama a rotina que filtra o caracteres
        If i = False Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Same rewrite: under a comma-decimal culture, 18,3 is shown as 18,30.
    ''' </summary>
    Private Sub txt_vale_refeicao_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_vale_refeicao.LostFocus
        If IsNumeric(txt_vale_refeicao.Text) Then
            Dim valor As Double = txt_vale_refeicao.Text
            txt_vale_refeicao.Text = valor.ToString("#0.00")
        Else
            txt_vale_refeicao.Text = "0,00"
        End If
    End Sub

    Private Sub txt_vale_transporte_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_vale_transporte.KeyPress
        Dim i As Short = Asc(e.KeyChar)      'recebe o valor da tecla
        i = SoNumeros(i)                     'chama a rotina que filtra o caracteres
        If i = False Then e.Handled = True
    End Sub

    Private Sub txt_vale_transporte_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_vale_transporte.LostFocus
        If IsNumeric(txt_vale_transporte.Text) Then
            Dim valor As Double = txt_vale_transporte.Text
            txt_vale_transporte.Text = valor.ToString("#0.00")
        Else
            txt_vale_transporte.Text = "0,00"
        End If
    End Sub

    Private Sub txt_vale_combustivel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_vale_combustivel.KeyPress
        Dim i As Short = Asc(e.KeyChar)      'recebe o valor da tecla
        i = SoNumeros(i)                     'chama a rotina que filtra o caracteres
        If i = False Then e.Handled = True
    End Sub

    Private Sub txt_vale_combustivel_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_vale_combustivel.LostFocus
        If IsNumeric(txt_vale_combustivel.Text) Then
            Dim valor As Double = txt_vale_combustivel.Text
            txt_vale_combustivel.Text = valor.ToString("#0.00")
        Else
            txt_vale_combustivel.Text = "0,00"
        End If
    End Sub

    Private Sub txt_plano_saude_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_plano_saude.KeyPress
        Dim i As Short = Asc(e.KeyChar)      'recebe o valor da tecla
        i = SoNumeros(i)                     'chama a rotina que filtra o caracteres
        If i = False Then e.Handled = True
    End Sub

    Private Sub txt_plano_saude_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_plano_saude.LostFocus
        If IsNumeric(txt_plano_saude.Text) Then
            Dim valor As Double = txt_plano_saude.Text
            txt_plano_saude.Text = valor.ToString("#0.00")
        Else
            txt_plano_saude.Text = "0,00"
        End If
    End Sub

    Private Sub txt_seguro_vida_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_seguro_vida.KeyPress
        Dim i As Short = Asc(e.KeyChar)      'recebe o valor da tecla
        i = SoNumeros(i)                     'chama a rotina que filtra o caracteres
        If i = False Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Same rewrite as the other amount boxes. It feeds seguro_vida after the comma is swapped for
    ''' a dot.
    ''' </summary>
    Private Sub txt_seguro_vida_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_seguro_vida.LostFocus
        If IsNumeric(txt_seguro_vida.Text) Then
            Dim valor As Double = txt_seguro_vida.Text
            txt_seguro_vida.Text = valor.ToString("#0.00")
        Else
            txt_seguro_vida.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' Bound to txt_nome_mae's LostFocus. Leaving the mother's name switches the tab control to
    ''' TabPage3 and puts the cursor on the notes box, so keyboard entry carries on across tabs.
    ''' </summary>
    Private Sub txt_mae_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_nome_mae.LostFocus
        tb_dados.SelectedTab = TabPage3
        txt_observacao.Focus()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' Clears the form through limpar_form and returns focus to the id box, ready for the next id.
    ''' </summary>
    Private Sub Rotina_Limpar()
        limpar_form()
        txt_id_usuario.Focus()
    End Sub

    ''' <summary>
    ''' Doubles backslashes and then single quotes so that a value stays inside its quoted SQL
    ''' literal. The values joined into the SQL below are wrapped in it.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Fills the controls from the current row of TB, so the caller must have opened TB on a
    ''' usuario row and not yet closed it. limpar_form runs first, so a field that fails to load
    ''' stays blank rather than keeping the previous user's value.
    ''' </summary>
    Private Sub Atualizar_Form()
        limpar_form()
        ' From here a failing assignment, for instance CDate of a value it cannot convert, is
        ' skipped and the following fields still load.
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
        dt_data_nascimento.Value = CDate(TB.Fields("data_nascimento").Value)
        txt_naturalidade.Text = TB.Fields("naturalidade").Value
        cmb_estado_civil.Text = TB.Fields("estado_civil").Value
        txt_nome_pai.Text = TB.Fields("nome_pai").Value
        txt_nome_mae.Text = TB.Fields("nome_mae").Value
        cmb_acesso_sistema.Text = TB.Fields("acesso_sistema").Value
        txt_observacao.Text = TB.Fields("observacao").Value
        txt_cargo.Text = TB.Fields("cargo").Value
        ' Amounts are shown with two decimals, matching what the LostFocus handlers produce, so a
        ' numeric 1500.5 appears as 1500,50 under a comma-decimal culture.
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
        ' Hours are put into the pickers' Text, which is the same property the insert and update
        ' read them from.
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
    End Sub

    ''' <summary>
    ''' Uppercasing before the query means the lookup and any later save use the same uppercase id.
    ''' </summary>
    Private Sub txt_id_usuario_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_usuario.LostFocus
        txt_id_usuario.Text = txt_id_usuario.Text.ToUpper
        ' Any error while opening or reading the recordset jumps to erro, which shows a message
        ' and keeps focus on the id box.
        On Error GoTo erro
        If txt_id_usuario.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from usuario where id_usuario = '" & Texto_Sql(txt_id_usuario.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' When no row exists, the form keeps what was typed, so the same id can then be saved
            ' as a new user.
            If TB.RecordCount > 0 Then
                Atualizar_Form()
            End If
            TB.Close()
        End If
        On Error GoTo 0
        ' Exit Sub keeps the normal path from falling into the erro block.
        Exit Sub
erro:
        MsgBox("Dado inválido.", vbCritical, "Erro.")
        txt_id_usuario.Focus()
    End Sub

    ''' <summary>
    ''' Checks run in order: id, then name, then an active flag that is exactly Sim or Não. The
    ''' first check that fails shows its message and focuses that control, so a blank flag or any
    ''' other text stops the save.
    ''' </summary>
    Private Sub Rotina_Salvar()
        If txt_id_usuario.Text <> "" Then
            If txt_nome.Text <> "" Then
                If cmb_funcionario_ativo.Text = "Sim" Or cmb_funcionario_ativo.Text = "Não" Then
                    TB = New ADODB.Recordset
                    TB.CursorLocation = CursorLocationEnum.adUseClient
                    ' TB is opened here only for its RecordCount. The row is not read or written
                    ' through the recordset; the write goes through Conexao in Gravar_BD or
                    ' Alterar_Bd.
                    TB.Open("Select * from usuario where id_usuario = '" & Texto_Sql(txt_id_usuario.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    Try
                        ' Zero rows means a new id and an insert; any other count means an update
                        ' of the existing row.
                        If TB.RecordCount = 0 Then
                            Gravar_BD()
                        Else
                            Alterar_Bd()
                        End If
                        ' Clearing happens only after the write returned without error, so a
                        ' failed save leaves the user's input in place for correction.
                        limpar_form()
                        txt_id_usuario.Focus()
                    Catch ex As Exception
                        MsgBox(ex.Message, vbCritical, "Erro.")
                    Finally
                        ' Finally closes TB whether the write succeeded or threw.
                        TB.Close()
                    End Try
                Else
                    MsgBox("Informe se o funcionário é ativo ou não.", vbCritical, "Erro.")
                    cmb_funcionario_ativo.Focus()
                End If
            Else
                MsgBox("Informe o nome do usuário.", vbCritical, "Erro.")
                txt_nome.Focus()
            End If
        Else
            MsgBox("Informe o código do usuário.", vbCritical, "Erro.")
            txt_id_usuario.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Inserts a new usuario row. The value list follows the column list position by position, so a
    ''' column added or moved in one list must be matched in the other. The password always passes
    ''' through Senha_Cifrada, amounts get a dot as decimal separator (250,75 is sent as '250.75'),
    ''' and dates use yyyy-MM-dd.
    ''' </summary>
    Private Sub Gravar_BD()
        sql = "insert into usuario(id_usuario,senha,data_admissao,nome,endereco,bairro,cidade,uf,cep,telefone,celular," & _
                                    "email,cpf,rg,titulo_eleitor, ctps,serie,pis,cnh,data_nascimento,naturalidade,estado_civil," & _
                                    "nome_pai,nome_mae,acesso_sistema,observacao,cargo,cota_mensal,salario, ajuda_custo,comissao," & _
                                    "salario_familia,vale_refeicao,vale_transporte,vale_combustivel,plano_saude,seguro_vida,banco_deposito,agencia, " & _
                                    "conta,hora_entrada_1,hora_saida_1,hora_entrada_2,hora_saida_2,funcionario_ativo,atend_venda,cargo_ocupacao," & _
                                    "comissao_01,comissao_02,comissao_03,comissao_04) values ('" & _
        Texto_Sql(txt_id_usuario.Text) & "', '" & _
        Texto_Sql(Senha_Cifrada(txt_senha.Text)) & "', '" & _
        Format(txt_data_admissao.Value, "yyyy-MM-dd") & "','" & _
        Texto_Sql(txt_nome.Text) & "','" & _
        Texto_Sql(txt_endereco.Text) & "','" & _
        Texto_Sql(txt_bairro.Text) & "','" & _
        Texto_Sql(txt_cidade.Text) & "', '" & _
        Texto_Sql(cmb_uf.Text) & "','" & _
        Texto_Sql(txt_cep.Text) & "', '" & _
        Texto_Sql(txt_telefone.Text) & "','" & _
        Texto_Sql(txt_celular.Text) & "','" & _
        Texto_Sql(txt_email.Text) & "','" & _
        Texto_Sql(txt_cpf.Text) & "', '" & _
        Texto_Sql(txt_rg.Text) & "','" & _
        Texto_Sql(txt_titulo_eleitor.Text) & "','" & _
        Texto_Sql(txt_ctps.Text) & "','" & _
        Texto_Sql(txt_serie.Text) & "','" & _
        Texto_Sql(txt_pis.Text) & "','" & _
        Texto_Sql(txt_cnh.Text) & "', '" & _
        Format(dt_data_nascimento.Value, "yyyy-MM-dd") & "', '" & _
        Texto_Sql(txt_naturalidade.Text) & "','" & _
        Texto_Sql(cmb_estado_civil.Text) & "','" & _
        Texto_Sql(txt_nome_pai.Text) & "', '" & _
        Texto_Sql(txt_nome_mae.Text) & "','" & _
        Texto_Sql(cmb_acesso_sistema.Text) & "','" & _
        Texto_Sql(txt_observacao.Text) & "', '" & _
        Texto_Sql(txt_cargo.Text) & "','" & _
        Texto_Sql(Replace(txt_cota_mensal.Text, ",", ".")) & "', '" & _
        Texto_Sql(Replace(txt_salario.Text, ",", ".")) & "','" & _
        Texto_Sql(Replace(txt_ajuda_custo.Text, ",", ".")) & "', '" & _
        Texto_Sql(Replace(txt_comissao.Text, ",", ".")) & "','" & _
        Texto_Sql(Replace(txt_salario_familia.Text, ",", ".")) & "', '" & _
        Texto_Sql(Replace(txt_vale_refeicao.Text, ",", ".")) & "','" & _
        Texto_Sql(Replace(txt_vale_transporte.Text, ",", ".")) & "','" & _
        Texto_Sql(Replace(txt_vale_combustivel.Text, ",", ".")) & "', '" & _
        Texto_Sql(Replace(txt_plano_saude.Text, ",", ".")) & "', '" & _
        Texto_Sql(Replace(txt_seguro_vida.Text, ",", ".")) & "','" & _
        Texto_Sql(txt_banco_deposito.Text) & "','" & _
        Texto_Sql(txt_agencia.Text) & "', '" & _
        Texto_Sql(txt_conta.Text) & "','" & _
        dt_hora_entrada_1.Text & "','" & _
        dt_hora_saida_1.Text & "','" & _
        dt_hora_entrada_2.Text & "', '" & _
        dt_hora_saida_2.Text & "', '" & _
        Texto_Sql(cmb_funcionario_ativo.Text) & "','" & _
        Texto_Sql(cmb_atend_venda.Text) & "','" & _
        Texto_Sql(cmb_cargo.Text) & "', '" & _
        Texto_Sql(Replace(txt_comissao_01.Text, ",", ".")) & "','" & _
        Texto_Sql(Replace(txt_comissao_02.Text, ",", ".")) & "','" & _
        Texto_Sql(Replace(txt_comissao_03.Text, ",", ".")) & "','" & _
        Texto_Sql(Replace(txt_comissao_04.Text, ",", ".")) & "')"
        ' This runs inside Rotina_Salvar's Try, so a database error here ends in that routine's
        ' message box and leaves the form filled.
        Conexao.Execute(sql)
        On Error GoTo 0
    End Sub

#End Region

End Class
