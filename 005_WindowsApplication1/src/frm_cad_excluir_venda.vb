' Lets an authenticated user delete a sale: the user first unlocks the sale panel with a user ID
' and password, then types a sale number whose header is loaded from venda_a. Rotina_Excluir is
' reached from the delete button or F3. It blocks the deletion when item costs are recorded,
' checks the credentials again, and removes the receivable and indicator rows. It then returns
' item quantities to stock with a kardex entry, logs the deletion, and reverts the sale header and
' items according to the checkboxes. The shared TB recordset and sql string are reused by each
' step in turn.
Imports ADODB
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class frm_cad_excluir_venda
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub
    ''' <summary>
    ''' Resets every field to its empty state and disables grp_venda, so sale data can't be edited
    ''' or deleted until bt_ok accepts the credentials again.
    ''' </summary>
    Private Sub Rotina_Limpar()
        txt_usuario.Text = ""
        txt_senha.Text = ""
        txt_id_venda.Text = ""
        txt_id_cliente.Text = ""
        txt_razao_social.Text = ""
        txt_id_fp.Text = ""
        txt_descricao_fp.Text = ""
        txt_id_cp.Text = ""
        txt_descricao_cp.Text = ""
        txt_total.Text = "0,00"
        txt_motivo.Text = ""
        txt_id_orcamento.Text = ""
        grp_venda.Enabled = False
        txt_usuario.Focus()
    End Sub

    'Monta um comando com parâmetros (?) na ordem informada
    Private Function Comando(ByVal comando_sql As String, ByVal ParamArray valores() As Object) As ADODB.Command
        ' Builds a positional command: each value fills the next "?" in order, so argument order
        ' must match the placeholders in the SQL text.
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = comando_sql
        For Each valor As Object In valores
            ' Every value is sent as text, and DBNull becomes an empty string; the database
            ' converts it to the column type.
            Dim texto As String = If(IsDBNull(valor), "", CStr(valor))
            ' The size is at least 1 so empty strings still get a valid parameter length; for
            ' example, "000000123" gets size 9.
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, texto.Length), texto))
        Next
        Return cmd
    End Function

    'Confere o usuário e a senha informados com o cadastro
    Private Function Senha_Confere() As Boolean
        ' Looks up the typed user ID and passes the stored senha of the first matching row to
        ' mod_diversas_rotinas.Senha_Confere; it returns False when no row matches.
        Dim rs As New ADODB.Recordset
        Dim confere As Boolean = False
        rs.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        rs.Open(Comando("Select * from usuario where id_usuario = ?", txt_usuario.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            If mod_diversas_rotinas.Senha_Confere(txt_senha.Text, rs.Fields("senha").Value) Then
                confere = True
            End If
        End If
        rs.Close()
        Return confere
    End Function

    Private Sub bt_ok_Click(sender As Object, e As EventArgs) Handles bt_ok.Click
        ' Empty user or password is rejected before any query; a valid pair enables grp_venda so a
        ' sale can be chosen.
        If txt_usuario.Text <> "" Then
            If txt_senha.Text <> "" Then
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open(Comando("Select * from usuario where id_usuario = ?", txt_usuario.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    If mod_diversas_rotinas.Senha_Confere(txt_senha.Text, TB.Fields("senha").Value) Then
                        grp_venda.Enabled = True
                        txt_id_venda.Focus()
                    Else
                        MsgBox("Senha inválida.", vbCritical, "Erro.")
                        txt_senha.Text = ""
                        txt_senha.Focus()
                    End If
                Else
                    MsgBox("Usuário não encontrado.", vbCritical, "Erro.")
                    ' An unknown user clears both fields, so the user ID has to be typed again.
                    txt_usuario.Text = ""
                    txt_senha.Text = ""
                    txt_usuario.Focus()
                End If
                TB.Close()
            Else
                MsgBox("Informe a senha.", vbInformation, "Informação.")
                txt_senha.Focus()
            End If
        Else
            MsgBox("Informe o usuário.", vbInformation, "Informação.")
            txt_usuario.Focus()
        End If
    End Sub
    Private Sub frm_cad_excluir_venda_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F3 runs the deletion directly, without bt_ok, which is why Rotina_Excluir checks the
        ' credentials itself.
        If e.KeyCode = Keys.F3 Then
            Call Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_excluir_venda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Turns Enter into Tab so the user can move through the fields with Enter; marking the key
        ' handled stops the default Enter behaviour.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_excluir_venda_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call Rotina_Limpar()
    End Sub

    Private Sub txt_id_venda_LostFocus(sender As Object, e As EventArgs) Handles txt_id_venda.LostFocus
        If txt_id_venda.Text <> "" Then
            ' Sale numbers are stored zero-padded to nine characters, so "123" is searched as
            ' "000000123".
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando("Select * from venda_a where id_venda = ?", txt_id_venda.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_id_venda.Text = TB.Fields("id_venda").Value
                dt_data_venda.Value = TB.Fields("data_venda").Value
                txt_id_cliente.Text = TB.Fields("id_cliente").Value
                txt_razao_social.Text = TB.Fields("razao_social").Value
                txt_id_fp.Text = TB.Fields("id_fp").Value
                txt_descricao_fp.Text = TB.Fields("descricao_fp").Value
                txt_id_cp.Text = TB.Fields("id_cp").Value
                txt_descricao_cp.Text = TB.Fields("descricao_cp").Value
                ' The total is shown with two decimals, so 1234.5 displays as 1234.50 using the
                ' current culture's separator.
                txt_total.Text = Format(TB.Fields("total_geral").Value, "###0.00")
                txt_id_orcamento.Text = TB.Fields("id_orcamento").Value
                txt_motivo.Focus()
            Else
                ' When the sale is missing, the loaded fields are cleared, so a later deletion
                ' can't log the previous sale's data.
                txt_id_cliente.Text = ""
                txt_razao_social.Text = ""
                txt_id_fp.Text = ""
                txt_descricao_fp.Text = ""
                txt_id_cp.Text = ""
                txt_descricao_cp.Text = ""
                txt_total.Text = "0,00"
                txt_id_orcamento.Text = ""
                MsgBox("Venda não encontrada.", vbInformation, "Informação.")
                txt_id_venda.Focus()
            End If
            TB.Close()
        End If
    End Sub
    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click

        Call Rotina_Excluir()
    End Sub
    Private Sub Rotina_Excluir()
        ' The cost check runs before any credential check or delete; if it blocks, nothing has
        ' been changed yet.
        vSoma_Total = 0
        'Rotina para verificar se tem custo lançados
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Comando("select * from venda_b where id_venda = ?", txt_id_venda.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vSoma_Total = 0
            While TB.EOF = False
                ' Resume Next skips a failing addition, such as a null valor_custo, and leaves the
                ' sum unchanged; MoveNext still runs, so the loop ends.
                On Error Resume Next
                vSoma_Total = vSoma_Total + TB.Fields("valor_custo").Value
                TB.MoveNext()
            End While
            On Error GoTo 0
        End If
        TB.Close()
        ' The block applies only when the summed cost exceeds 30; for example, costs of 10 and 25
        ' give 35 and stop the deletion, while 10 and 20 give 30 and let it proceed.
        If vSoma_Total > 30 Then
            MsgBox("Você não pode mais excluir esta venda. Existe custo lançado. Fale com o Administrador", vbInformation, "Informação.")
            Exit Sub
        End If

        If txt_usuario.Text = "" Then
            MsgBox("Escolha o usuário.", vbInformation, "Informação.")
            txt_usuario.Focus()
            Exit Sub
        End If
        If txt_senha.Text = "" Then
            MsgBox("Escolha a senha.", vbInformation, "Informação")
            txt_senha.Focus()
            Exit Sub
        End If
        ' Password is compared again against the database even if bt_ok accepted it, because the
        ' F3 path reaches this point with only the text fields filled.
        If Not Senha_Confere() Then
            MsgBox("Senha inválida.", vbCritical, "Erro.")
            txt_senha.Text = ""
            txt_senha.Focus()
            Exit Sub
        End If

        'Exclui o título da venda
        Comando("delete from ct_rec where id_titulo = ?", txt_id_venda.Text).Execute()


        'Excluiri houver lançamento de indicadores de venda
        Comando("delete from controle_indicador where id_venda_1 = ?", txt_id_venda.Text).Execute()

        'Reintegra estoque dos produtos
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Comando("Select * from venda_b where id_venda = ?", txt_id_venda.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBPesq.Open(Comando("select * from produto where id_produto = ?", TB.Fields("codigo_produto").Value), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount > 0 Then
                    On Error Resume Next
                    ' The kardex row records stock before and after returning the item: with
                    ' estoque_a 5, estoque_b 3 and quantidade 2, the previous stock is 8 and the
                    ' current stock is 10.
                    sql = "insert into kardex (id_produto,descricao,unidade_medida,quantidade,estoque_anterior,estoque_atual,data_movimento,id_documento,tipo_movimento, descricao_movimento,valor) values (?,?,?,?,?,?,?,?,'EXCVD','Exclusão de venda.',?)"
                    ' Commas are replaced with dots so decimal numbers formatted with a comma
                    ' reach the SQL as dot decimals; errors from this insert are ignored by Resume
                    ' Next.
                    Comando(sql, TB.Fields("codigo_produto").Value, TB.Fields("descricao_produto").Value, TB.Fields("codigo_um").Value, Replace(TB.Fields("quantidade").Value, ",", "."), Replace(TBPesq.Fields("estoque_a").Value + TBPesq.Fields("estoque_b").Value, ",", "."), Replace(TBPesq.Fields("estoque_a").Value + TBPesq.Fields("estoque_b").Value + TB.Fields("quantidade").Value, ",", "."), Format(Now, "yyyy/MM/dd"), txt_id_venda.Text, Replace(TB.Fields("valor_final").Value, ",", ".")).Execute()
                    On Error GoTo 0
                End If
                TBPesq.Close()

                ' The quantity goes back into estoque_b for every item row, whether or not the
                ' product lookup above found a row.
                sql = "update produto set estoque_b = estoque_b + ? where id_produto = ?"
                Debug.Print(sql)
                Comando(sql, Replace(CDbl(TB.Fields("quantidade").Value), ",", "."), TB.Fields("codigo_produto").Value).Execute()
                TB.MoveNext()
            End While
        Else
            ' This branch is reached after the ct_rec and controle_indicador deletes have already
            ' run.
            MsgBox("Venda não encontrada. Verifique se foi informado CODIGO DA VENDA E DA EMPRESA.", vbInformation, "Informação.")
            TB.Close()
            Exit Sub
        End If
        TB.Close()

        'Cria registro da exclusão
        sql = "insert into vendas_excluidas (id_usuario,data_venda,id_cliente,razao_social,id_fp,descricao_fp,id_cp,descricao_cp,total,id_venda, motivo,data_exclusao,id_empresa,razao_social_empresa) values (?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
        ' Logs the deletion with the form's current header fields, the reason, today's date, and
        ' the company shown on frm_menu; dates use yyyy-MM-dd here, while kardex uses yyyy/MM/dd.
        Comando(sql, txt_usuario.Text, Format(dt_data_venda.Value, "yyyy-MM-dd"), txt_id_cliente.Text, txt_razao_social.Text, txt_id_fp.Text, txt_descricao_fp.Text, txt_id_cp.Text, txt_descricao_cp.Text, Replace(txt_total.Text, ",", "."), txt_id_venda.Text, txt_motivo.Text, Format(Now, "yyyy-MM-dd"), frm_menu.TXT_ID_EMPRESA.Text, frm_menu.CMB_RAZAO_EMPRESA.Text).Execute()

        'Permite alteração

        If chk_excluir_para_alteracao.Checked = False Then
            ' With neither box checked, every header row sharing the budget ID goes back to 'orc'
            ' with its sale number blanked, so the budget can become a new sale later.
            If chk_permanecer_venda.Checked = False Then
                Dim vPermitir_Alteracao As String
                vPermitir_Alteracao = "Sim"
                sql = "update venda_a set orc_val = 'orc', id_venda = '', permitir_alteracao = '" & vPermitir_Alteracao & "' where id_orcamento = ?"
                Comando(sql, txt_id_orcamento.Text).Execute()
            Else
                'Envermelha as colunas total,subtotal, novo_valor e liquido
                sql = "update venda_a set orc_val = 'ven', permitir_alteracao = '" & "Sim" & "', venda_cancelada = '" & "S" & "', total_geral = '" & 0 & "', subtotal = '" & 0 & "', novo_valor = '" & 0 & "', valor_liquido_venda = '" & 0 & "' where id_orcamento = ?"
                Comando(sql, txt_id_orcamento.Text).Execute()
            End If
        Else
            Dim vPermitir_Alteracao As String
            vPermitir_Alteracao = "Sim"
            ' Deleting for alteration targets the header by sale number and keeps id_venda, unlike
            ' the first branch.
            sql = "update venda_a set orc_val = 'orc', permitir_alteracao = '" & vPermitir_Alteracao & "' where id_venda = ?"
            Comando(sql, txt_id_venda.Text).Execute()
        End If

        'Cancela os itens
        sql = "update venda_b set orc_val = '" & "orc" & "' where id_orcamento = ?"
        ' Items are always reverted to 'orc' by budget ID, whichever header branch ran above.
        Comando(sql, txt_id_orcamento.Text).Execute()

        If chk_excluir_acompanhamento.Checked = True Then
            'Excluir acompanhamento do orçamento para coloca novas datas
            sql = "delete from acompanhamento where id_venda = ? and id_empresa = ?"
            Comando(sql, txt_id_venda.Text, frm_menu.TXT_ID_EMPRESA.Text).Execute()
        End If

        ' Clearing the form relocks grp_venda, so the next deletion needs the credentials again.
        Call Rotina_Limpar()
        grp_venda.Enabled = False
        txt_usuario.Focus()
    End Sub

    Private Sub txt_id_venda_TextChanged(sender As Object, e As EventArgs) Handles txt_id_venda.TextChanged

    End Sub
End Class
