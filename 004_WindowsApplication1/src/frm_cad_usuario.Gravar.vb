' Writes and removes rows of the usuario table from the form's controls, and keeps several input
' boxes in the shape the SQL text expects. Each write builds a statement by joining control
' values, each passed through Texto_Sql, into the shared sql field and sends it through the shared
' Conexao. Alterar_Bd is reached from Rotina_Salvar once that routine has found an existing row
' for the typed id. Deletion removes the user row and then its permissao rows, and clears the
' form. The commission boxes reject keys through SoNumeros while typing and are rewritten with two
' decimals on leaving, which lets the update swap the comma for a dot.
Partial Public Class frm_cad_usuario
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes text fit inside a single-quoted SQL literal by doubling each backslash and then each
    ''' single quote, so d'agua\x becomes d''agua\\x and the quote can no longer end the literal
    ''' early.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Rewrites the editable columns of the row whose id_usuario matches the id box. data_admissao
    ''' is not in the SET list, so the admission date written at insert is left as it was.
    ''' </summary>
    Private Sub Alterar_Bd()
        ' A blank password box emits senha = senha, which keeps the stored cipher. Otherwise the
        ' typed text goes through Senha_Cifrada first. Amount boxes swap the comma for a dot, so
        ' 1500,00 is sent as '1500.00', and the birth date is written as yyyy-MM-dd, e.g.
        ' '1990-03-05', whatever the UI culture.
        sql = "update usuario set senha = " & If(txt_senha.Text = "", "senha", "'" & Texto_Sql(Senha_Cifrada(txt_senha.Text)) & "'") & ", " & _
              "nome = '" & Texto_Sql(txt_nome.Text) & "', " & _
                "endereco = '" & Texto_Sql(txt_endereco.Text) & "', " & _
                "bairro = '" & Texto_Sql(txt_bairro.Text) & "', " & _
                "cidade = '" & Texto_Sql(txt_cidade.Text) & "', " & _
                "uf = '" & Texto_Sql(cmb_uf.Text) & "', " & _
                "cep = '" & Texto_Sql(txt_cep.Text) & "', " & _
                "telefone = '" & Texto_Sql(txt_telefone.Text) & "', " & _
                "celular = '" & Texto_Sql(txt_celular.Text) & "', " & _
                "email = '" & Texto_Sql(txt_email.Text) & "', " & _
                "cpf = '" & Texto_Sql(txt_cpf.Text) & "', " & _
                "rg = '" & Texto_Sql(txt_rg.Text) & "', " & _
                "titulo_eleitor = '" & Texto_Sql(txt_titulo_eleitor.Text) & "', " & _
                    "ctps = '" & Texto_Sql(txt_ctps.Text) & "', " & _
                    "serie = '" & Texto_Sql(txt_serie.Text) & "', " & _
                    "pis = '" & Texto_Sql(txt_pis.Text) & "', " & _
                    "cnh = '" & Texto_Sql(txt_cnh.Text) & "', " & _
                    "data_nascimento = '" & Format(dt_data_nascimento.Value, "yyyy-MM-dd") & "', " & _
                    "naturalidade = '" & Texto_Sql(txt_naturalidade.Text) & "', " & _
                    "estado_civil = '" & Texto_Sql(cmb_estado_civil.Text) & "', " & _
                    "nome_pai = '" & Texto_Sql(txt_nome_pai.Text) & "', " & _
                    "nome_mae = '" & Texto_Sql(txt_nome_mae.Text) & "', " & _
                    "acesso_sistema = '" & Texto_Sql(cmb_acesso_sistema.Text) & "', " & _
                    "observacao = '" & Texto_Sql(txt_observacao.Text) & "', " & _
                    "cargo = '" & Texto_Sql(txt_cargo.Text) & "', " & _
                    "cota_mensal= '" & Texto_Sql(Replace(txt_cota_mensal.Text, ",", ".")) & "', " & _
                    "salario = '" & Texto_Sql(Replace(txt_salario.Text, ",", ".")) & "', " & _
                    "ajuda_custo = '" & Texto_Sql(Replace(txt_ajuda_custo.Text, ",", ".")) & "', " & _
                    "comissao = '" & Texto_Sql(Replace(txt_comissao.Text, ",", ".")) & "', " & _
                    "salario_familia = '" & Texto_Sql(Replace(txt_salario_familia.Text, ",", ".")) & "', " & _
                    "vale_refeicao = '" & Texto_Sql(Replace(txt_vale_refeicao.Text, ",", ".")) & "', " & _
                    "vale_transporte = '" & Texto_Sql(Replace(txt_vale_transporte.Text, ",", ".")) & "', " & _
                    "vale_combustivel = '" & Texto_Sql(Replace(txt_vale_combustivel.Text, ",", ".")) & "', " & _
                    "plano_saude = '" & Texto_Sql(Replace(txt_plano_saude.Text, ",", ".")) & "', " & _
                    "seguro_vida = '" & Texto_Sql(Replace(txt_seguro_vida.Text, ",", ".")) & "', " & _
                    "banco_deposito = '" & Texto_Sql(txt_banco_deposito.Text) & "', " & _
                    "agencia = '" & Texto_Sql(txt_agencia.Text) & "', " & _
                    "conta = '" & Texto_Sql(txt_conta.Text) & "', " & _
                    "hora_entrada_1 = '" & Texto_Sql(dt_hora_entrada_1.Text) & "', " & _
                    "hora_saida_1 = '" & Texto_Sql(dt_hora_saida_1.Text) & "', " & _
                    "hora_entrada_2 = '" & Texto_Sql(dt_hora_entrada_2.Text) & "', " & _
                    "hora_saida_2 = '" & Texto_Sql(dt_hora_saida_2.Text) & "', " & _
                    "atend_venda = '" & Texto_Sql(cmb_atend_venda.Text) & "', " & _
                    "funcionario_ativo = '" & Texto_Sql(cmb_funcionario_ativo.Text) & "', " & _
                    "cargo_ocupacao = '" & Texto_Sql(cmb_cargo.Text) & "', " & _
                    "comissao_01 = '" & Texto_Sql(Replace(txt_comissao_01.Text, ",", ".")) & "', " & _
                    "comissao_02 = '" & Texto_Sql(Replace(txt_comissao_02.Text, ",", ".")) & "', " & _
                    "comissao_03 = '" & Texto_Sql(Replace(txt_comissao_03.Text, ",", ".")) & "', " & _
                    "comissao_04 = '" & Texto_Sql(Replace(txt_comissao_04.Text, ",", ".")) & "'" & _
              "where id_usuario = '" & Texto_Sql(txt_id_usuario.Text) & "'"
        ' This runs inside Rotina_Salvar's Try, so a failing statement surfaces there as a message
        ' box and the form is not cleared.
        Conexao.Execute(sql)
        On Error GoTo 0
    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Call Rotina_Excluir()
    End Sub
    ''' <summary>
    ''' Needs a typed or loaded id. After a Yes answer it deletes the user row first, then the
    ''' permissao rows tied to the same id, and only then clears the form and refocuses the id box.
    ''' A No answer changes nothing.
    ''' </summary>
    Private Sub Rotina_Excluir()
        If txt_id_usuario.Text <> "" Then
            vPergunta = MsgBox("Deseja realmente excluir?", vbQuestion + vbYesNo, "Exclusão.")
            If vPergunta = vbYes Then
                Conexao.Execute("delete from usuario where id_usuario = '" & Texto_Sql(txt_id_usuario.Text) & "'")
                Conexao.Execute("delete from permissao where id_usuario = '" & Texto_Sql(txt_id_usuario.Text) & "'")
                limpar_form()
                txt_id_usuario.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", vbCritical, "Erro.")
            txt_id_usuario.Focus()
        End If
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Call Rotina_Salvar()
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        ' Opens the search form inside the menu's MDI frame rather than as a separate window.
        frm_pesq_usuario.MdiParent = frm_menu
        frm_pesq_usuario.Show()
    End Sub

    ''' <summary>
    ''' Turns the chosen bank description into its id_banco and writes that into txt_banco_deposito,
    ''' which is the value the insert and update store. An empty box or a description with no match
    ''' leaves the id box untouched.
    ''' </summary>
    Private Sub cmb_banco_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_banco.LostFocus
        If cmb_banco.Text <> "" Then
            TB = New ADODB.Recordset
            ' A client-side cursor makes RecordCount hold the real number of fetched rows, which
            ' the check below depends on.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from banco where descricao_banco = '" & Texto_Sql(cmb_banco.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_banco_deposito.Text = TB.Fields("id_banco").Value
            End If
            TB.Close()

        End If
    End Sub

    Private Sub txt_nome_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_nome.LostFocus
        ' The name is uppercased when the box loses focus, so the uppercase form is what gets
        ' saved.
        txt_nome.Text = txt_nome.Text.ToUpper
    End Sub


    Private Sub bt_contrato_trabalho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_contrato_trabalho.Click
        ' The work contract report opens only when a CTPS number has been entered.
        If txt_ctps.Text <> "" Then
            frm_rel_contrato_de_trabalho_mostra.Show()
        Else
            MsgBox("Sem infomar oo numero da CTPS não tem como emitir o contrato de trabalho", vbInformation, "Informação.")
        End If
    End Sub

    ''' <summary>
    ''' SoNumeros returns 0 for a key it rejects. Marking the event handled drops that key before it
    ''' reaches the box.
    ''' </summary>
    Private Sub txt_comissao_01_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_comissao_01.KeyPress
        Dim Ch As Short = Asc(e.KeyChar)
        Ch = SoNumeros(Ch)
        If Ch = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Numeric text is rewritten with two decimals in the current culture, so under a comma-decimal
    ''' culture 12,5 becomes 12,50. Anything IsNumeric rejects, an empty box included, becomes 0,00,
    ''' which the save later sends as '0.00'.
    ''' </summary>
    Private Sub txt_comissao_01_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_comissao_01.LostFocus
        Dim valor As Double
        If IsNumeric(txt_comissao_01.Text) Then
            valor = CDbl(txt_comissao_01.Text)
            txt_comissao_01.Text = valor.ToString("#0.00")
        Else
            txt_comissao_01.Text = "0,00"
        End If
    End Sub

    Private Sub txt_comissao_02_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_comissao_02.KeyPress
        Dim Ch As Short = Asc(e.KeyChar)
        Ch = SoNumeros(Ch)
        If Ch = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Same two-decimal rewrite as the first commission box.
    ''' </summary>
    Private Sub txt_comissao_02_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_comissao_02.LostFocus
        Dim valor As Double
        If IsNumeric(txt_comissao_02.Text) Then
            valor = CDbl(txt_comissao_02.Text)
            txt_comissao_02.Text = valor.ToString("#0.00")
        Else
            txt_comissao_02.Text = "0,00"
        End If
    End Sub

    Private Sub txt_comissao_03_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_comissao_03.KeyPress
        Dim Ch As Short = Asc(e.KeyChar)
        Ch = SoNumeros(Ch)
        If Ch = 0 Then e.Handled = True
    End Sub

    Private Sub txt_comissao_03_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_comissao_03.LostFocus
        Dim valor As Double
        If IsNumeric(txt_comissao_03.Text) Then
            valor = CDbl(txt_comissao_03.Text)
            txt_comissao_03.Text = valor.ToString("#0.00")
        Else
            txt_comissao_03.Text = "0,00"
        End If

    End Sub

    Private Sub txt_comissao_03_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_comissao_03.TextChanged

    End Sub

    Private Sub txt_comissao_04_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_comissao_04.KeyPress
        Dim Ch As Short = Asc(e.KeyChar)
        Ch = SoNumeros(Ch)
        If Ch = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Same rewrite for the fourth commission box. Its text feeds comissao_04 in both the insert
    ''' and the update.
    ''' </summary>
    Private Sub txt_comissao_04_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_comissao_04.LostFocus
        Dim valor As Double
        If IsNumeric(txt_comissao_04.Text) Then
            valor = CDbl(txt_comissao_04.Text)
            txt_comissao_04.Text = valor.ToString("#0.00")
        Else
            txt_comissao_04.Text = "0,00"
        End If
    End Sub

End Class
