' A Windows Forms screen that keeps "permuta" records through ADODB on the shared connection
' Conexao and settles the receivables and payables linked to one of them. Each database step puts
' a new client-side recordset into the shared TB variable and closes it before the next step.
' Atualizar_Formulario reads TB as its caller leaves it. Saving first looks the code up, which
' decides between insert and update. The settle button marks the linked titles as paid. The bank
' panel's OK button then posts each title against the chosen account with a running balance and
' stores the final balance on the account.
Imports ADODB
Imports CrystalDecisions.CrystalReports.Engine

Public Class frm_cad_permuta

    ''' <summary>
    ''' F2 saves, F3 deletes, F5 clears and Esc closes, so each shortcut runs the same routine as
    ''' its button.
    ''' </summary>
    Private Sub frm_cad_permuta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Call Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_permuta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Turns Enter into a Tab so the cursor moves to the next field. Marking the key handled
        ' keeps the Enter character from going on to the focused control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_permuta_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both combo lists are filled once here. Clearing the form does not reload them.
        Call Carregar_Clientes()
        Call Carregar_Conta_Bancaria()
    End Sub

    ''' <summary>
    ''' Builds a positional command on Conexao. Values bind to the ? placeholders in the order
    ''' given, so each caller's argument list must follow its SQL text. Every value is sent as
    ''' varchar text, and a Nothing value becomes an empty string.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As Object) As ADODB.Command
        Dim comando As New ADODB.Command
        comando.ActiveConnection = Conexao
        comando.CommandText = texto
        For Each valor As Object In valores
            Dim texto_valor As String = "" & valor
            ' ADO needs a positive size for variable-length parameters, so an empty value gets
            ' size 1. For example, "000000012" gets size 9 and "" gets size 1.
            comando.Parameters.Append(comando.CreateParameter(, ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(texto_valor), 1), texto_valor))
        Next
        Return comando
    End Function

    Private Sub Carregar_Conta_Bancaria()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from conta_corrente", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' With a client-side cursor RecordCount is a real count, so an empty table simply adds
        ' nothing.
        If TB.RecordCount > 0 Then
            While Not TB.EOF
                Me.cmb_conta_corrente.Items.Add(TB.Fields("id_conta").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub Carregar_Clientes()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                ' The names are sorted. cmb_razao_social_LostFocus later maps the chosen name back
                ' to its id_cliente.
                Me.cmb_razao_social.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub


    ''' <summary>
    ''' Clears only the record fields. The bank account combo and the panel keep their state.
    ''' </summary>
    Private Sub Rotina_Limpar()
        Me.txt_id_permuta.Text = ""
        Me.txt_id_cliente.Text = ""
        Me.cmb_razao_social.Text = ""
        Me.txt_descricao.Text = ""
    End Sub

    Private Sub Rotina_Excluir()
        If Me.txt_id_permuta.Text <> "" Then
            ' Deletes by the code exactly as it is in the field. The form fields keep their values
            ' after the delete.
            Criar_Comando("delete from permuta where id_permuta = ?", Me.txt_id_permuta.Text).Execute()
        Else
            MsgBox("Informe um código ara exclusão.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Informação")
        End If
    End Sub

    Private Sub txt_id_permuta_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_permuta.LostFocus
        If Me.txt_id_permuta.Text <> "" Then
            ' Pads the code with zeros up to nine characters, so "12" becomes "000000012". The
            ' same padded text is then used for the lookup, and later for save and delete.
            Me.txt_id_permuta.Text = Me.txt_id_permuta.Text.PadLeft(9, "0"c)
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from permuta where id_permuta = ?", Me.txt_id_permuta.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' Fills the form only when the code exists. For a new code the other fields are
                ' left as they are, so the typed data can be inserted.
                Call Atualizar_Formulario()
            End If
            TB.Close()
        End If

    End Sub

    ''' <summary>
    ''' Needs TB open and positioned on a permuta row. Its only caller runs it after RecordCount
    ''' &gt; 0, when the client cursor sits on the first row.
    ''' </summary>
    Private Sub Atualizar_Formulario()
        Me.txt_id_permuta.Text = TB.Fields("id_permuta").Value
        Me.txt_id_cliente.Text = TB.Fields("id_cliente").Value
        Me.cmb_razao_social.Text = TB.Fields("razao_social").Value
        Me.txt_descricao.Text = TB.Fields("descricao").Value
    End Sub

    Private Sub Rotina_Salvar()
        If Me.txt_id_permuta.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from permuta where id_permuta = ?", Me.txt_id_permuta.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' No row with this code means insert; an existing row means update. The form is
            ' cleared in both cases.
            If TB.RecordCount = 0 Then
                Call Gravar_Permuta()
                Call Rotina_Limpar()
            Else
                Call Atualizar_permuta()
                Call Rotina_Limpar()
            End If
            TB.Close()
        Else
            MsgBox("Necessário informar o codigo da permuta para INCLUIR/ALTERAR.", MsgBoxStyle.Information, "Informação.")
            Me.txt_id_permuta.Focus()
        End If
    End Sub

    Private Sub Gravar_Permuta()
        sql = "insert into permuta(id_permuta,id_cliente,razao_social,descricao) values (?,?,?,?)"
        ' The four values follow the column list order.
        Criar_Comando(sql, txt_id_permuta.Text, txt_id_cliente.Text, cmb_razao_social.Text, txt_descricao.Text).Execute()
    End Sub

    Private Sub Atualizar_permuta()
        sql = "update permuta set id_cliente = ?,razao_social = ?,descricao = ? where id_permuta = ?"
        ' id_permuta comes last because the WHERE placeholder is the last ? in the text.
        Criar_Comando(sql, txt_id_cliente.Text, cmb_razao_social.Text, txt_descricao.Text, txt_id_permuta.Text).Execute()
    End Sub

    Private Sub cmb_razao_social_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_razao_social.LostFocus
        If Me.cmb_razao_social.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from cliente where razao_social = ?", cmb_razao_social.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' Takes the first client whose name matches. When none matches, the message is
                ' shown and txt_id_cliente keeps its previous value.
                Me.txt_id_cliente.Text = TB.Fields("id_cliente").Value
            Else
                MsgBox("Cliente nao encontrado.", MsgBoxStyle.Information, "Informação")
            End If
            TB.Close()
        End If
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Call Rotina_Salvar()
    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Call Rotina_Excluir()
    End Sub

    Private Sub bt_baixar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_baixar.Click
        If Me.txt_id_permuta.Text <> "" Then
            ' Settling marks every ct_rec and every ct_pag row that carries this permuta code as
            ' 'Pago', with today's date in yyyy-MM-dd form.
            vPesquisa0 = MsgBox("Deseja realmente baixar?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Baixa de titulos")
            If vPesquisa0 = vbYes Then

                sql = "update ct_rec set status = 'Pago', data_pagamento = ? where id_permuta = ?"
                Criar_Comando(sql, Format(Now, "yyyy-MM-dd"), Me.txt_id_permuta.Text).Execute()

                sql = "update ct_pag set status = 'Pago', data_pagamento = ? where id_permuta = ?"
                Criar_Comando(sql, Format(Now, "yyyy-MM-dd"), Me.txt_id_permuta.Text).Execute()

            End If

            ' This question is asked even when the user declined the settlement above. Answering
            ' yes only shows the panel; posting happens in bt_ok_Click.
            vPergunta = MsgBox("Deseja movimentar controle bancário?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Pergunta")
            If vPergunta = vbYes Then
                Me.Painel1.Visible = True
            End If
        End If
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        frm_pesq_permuta.Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Hides the bank panel without posting anything.
        Me.Painel1.Visible = False

    End Sub

    ''' <summary>
    ''' Walks a running balance from the account's saldo. Each receivable adds its valor_total and
    ''' each payable subtracts it, and one movement row is written per title. For example, saldo
    ''' 1000 with receivables 200 and 50 and a payable 300 gives rows 1000→1200, 1200→1250 and
    ''' 1250→950, and 950 is stored as the new saldo.
    ''' </summary>
    Private Sub bt_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_ok.Click
        If Me.cmb_conta_corrente.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from conta_corrente where id_conta = ?", Me.cmb_conta_corrente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockUnspecified)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' vSoma1 is set only when the account row exists. Otherwise nothing is
                ' posted.
                vSoma1 = TB.Fields("saldo").Value
            Else
                MsgBox("Conta bancária nao encontrada.", MsgBoxStyle.Information, "Informação.")
                TB.Close()
                Exit Sub
            End If
            TB.Close()

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from ct_rec where id_permuta = ?", Me.txt_id_permuta.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                While Not TB.EOF
                    ' vSoma2 is the balance after this title. vSoma1 still holds the balance
                    ' before it, which is written as saldo_anterior.
                    vSoma2 = vSoma1 + TB.Fields("valor_total").Value

                    ' There are 14 placeholders for 15 columns, because valor_debito is the
                    ' literal 0 for receivables. The receivable's valor_total goes into
                    ' valor_credito.
                    sql = "insert into movimento_conta_corrente(data_lancamento,id_conta_corrente,saldo_anterior,data_ultimo_saldo,valor_debito,id_historico_conta,descricao_historico_conta,d_c,id_conta_contabil,descricao_conta_contabil,complemento,saldo_atual,valor_credito,somar_balancete,id_ccusto) values (" & _
                    "?,?, " & _
                    "?,?, 0, ?,?, ?, " & _
                    "?,?, ?, ?,?, " & _
                    "?,?)"
                    ' Numbers become text using the current culture, which may use a decimal
                    ' comma. Replace turns a value such as 1250,5 into "1250.5" before it is
                    ' bound.
                    Criar_Comando(sql, Format(Now, "yyyy-MM-dd"), Me.cmb_conta_corrente.Text, _
                    Replace(vSoma1, ",", "."), Format(Now, "yyyy-MM-dd"), TB.Fields("id_historico_conta").Value, TB.Fields("descricao_historico").Value, TB.Fields("d_c").Value, _
                    TB.Fields("id_conta_contabil").Value, TB.Fields("descricao_conta_contabil").Value, "Baixa efetuada pela PERMUTA.", Replace(vSoma2, ",", "."), Replace(TB.Fields("valor_total").Value, ",", "."), _
                    TB.Fields("lancar_balancete").Value, TB.Fields("id_ccusto").Value).Execute()

                    ' Advances the running balance only after the insert, so the next row's
                    ' saldo_anterior equals this row's saldo_atual.
                    vSoma1 = vSoma1 + TB.Fields("valor_total").Value
                    TB.MoveNext()
                End While
            End If
            TB.Close()

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from ct_pag where id_permuta = ?", Me.txt_id_permuta.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                While Not TB.EOF
                    vSoma2 = vSoma1 - TB.Fields("valor_total").Value

                    ' Mirrors the receivable insert, with the fixed 0 moved to valor_credito. Here
                    ' the payable's valor_total is bound to valor_debito.
                    sql = "insert into movimento_conta_corrente(data_lancamento,id_conta_corrente,saldo_anterior,data_ultimo_saldo,valor_debito,id_historico_conta,descricao_historico_conta,d_c,id_conta_contabil,descricao_conta_contabil,complemento,saldo_atual,valor_credito,somar_balancete,id_ccusto) values (" & _
                    "?,?, " & _
                    "?,?,? , ?,?, ?, " & _
                    "?,?, ?, ?,0, " & _
                    "?,?)"
                    Criar_Comando(sql, Format(Now, "yyyy-MM-dd"), Me.cmb_conta_corrente.Text, _
                    Replace(vSoma1, ",", "."), Format(Now, "yyyy-MM-dd"), Replace(TB.Fields("valor_total").Value, ",", "."), TB.Fields("id_historico_conta").Value, TB.Fields("descricao_historico").Value, TB.Fields("d_c").Value, _
                    TB.Fields("id_conta_contabil").Value, TB.Fields("descricao_conta_contabil").Value, "Baixa efetuada pela PERMUTA.", Replace(vSoma2, ",", "."), _
                    TB.Fields("lancar_balancete").Value, TB.Fields("id_ccusto").Value).Execute()

                    ' Subtracts this payable so the next payable starts from the balance just
                    ' written.
                    vSoma1 = vSoma1 - TB.Fields("valor_total").Value
                    TB.MoveNext()
                End While
            End If
            TB.Close()

            sql = "update conta_corrente set saldo = ?, data_movimento = ? where id_conta = ?"
            ' Writes the final running balance back to the account. When the permuta has no
            ' titles, the old saldo is rewritten and only data_movimento changes to today.
            Criar_Comando(sql, Replace(vSoma1, ",", "."), Format(Now, "yyyy/MM/dd"), Me.cmb_conta_corrente.Text).Execute()

        Else
            MsgBox("Informe numero da conta bancária.", MsgBoxStyle.Information, "Informação.")
        End If

    End Sub
End Class
