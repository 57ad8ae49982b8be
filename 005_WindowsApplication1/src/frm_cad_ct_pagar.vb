' Maintains payable instalments in the ct_pag table through the ADODB connection Conexao:
' entering, editing, deleting, settling as 'Pago' and reverting to 'Aberto'. On load the lookup
' combo boxes are filled from the supplier, bank, payment form, cost centre, history and expense
' type tables. LostFocus handlers then turn a chosen description into its id (or the reverse), pad
' codes with zeros and reformat money fields before recomputing the total. Once title, instalment
' and supplier are all filled, leaving the supplier name loads any matching row through
' Atualizar_Form, which reads the shared recordset TB where the caller left it. Saving writes a
' single row, or, when a final instalment is given, one row per instalment number with advancing
' due dates; vFalha_Gravacao carries a failed write back to the caller.
Imports ADODB
Public Class frm_cad_ct_pagar

    ''' <summary>
    ''' Set to True only by the error handlers of Gravar_BD and Alterar_Bd. Gravar_BD clears it on
    ''' entry but Alterar_Bd does not, so Rotina_Salvar clears it itself before choosing a writer.
    ''' Rotina_Salvar, Rotina_Processar and Rotina_Salvar_Varios read it to decide whether to clear
    ''' the form, stop the instalment loop or reset the due date.
    ''' </summary>
    Private vFalha_Gravacao As Boolean

    ''' <summary>
    ''' F2, F3 and F4 act only while the matching button is enabled, so they follow the same enable
    ''' rules as the buttons. F5 (clear) and F6 (reverse payment) run with no such check, and Escape
    ''' closes the form.
    ''' </summary>
    Private Sub frm_cad_ct_pag_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            ' Goes through the click handler rather than Rotina_Salvar, so F2 also gets the choice
            ' between a single save and an instalment range that bt_salvar_Click makes.
            If bt_salvar.Enabled Then bt_salvar_Click(bt_salvar, EventArgs.Empty)

        ElseIf e.KeyCode = Keys.F3 Then
            If bt_excluir.Enabled Then Rotina_Excluir()

        ElseIf e.KeyCode = Keys.F4 Then
            If bt_baixar.Enabled Then Rotina_Baixar()

        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()

        ElseIf e.KeyCode = Keys.F6 Then
            Rotina_Extornar_Pagamento()

        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frm_cad_ct_pagar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter acts as Tab. Marking the key handled drops the Enter character, and SendKeys moves
        ' focus to the next control in tab order, so the LostFocus lookup or formatting of the
        ' field being left runs exactly as it would on Tab.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' limpar_form runs first so that every money box holds "0,00" before any LostFocus reaches
    ''' Calcular_Titulo, whose CDbl calls need numeric text. The accounting account list is not
    ''' loaded here, because it depends on the chosen history and is rebuilt each time its combo
    ''' gets focus.
    ''' </summary>
    Private Sub frm_cad_ct_pag_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        limpar_form()


        Carregar_fornecedor()
        Carregar_Banco()
        Carregar_Forma_Pagamento()
        Carregar_Centro_Custo()

        Carregar_Historico_Conta()

        Carregar_Tipos_de_Despesa()

        ' The panel holding the fixed day and day-interval fields stays hidden until
        ' txt_parcela_2_LostFocus finds a final instalment typed in.
        pnl_informacao.Visible = False

    End Sub

    ''' <summary>
    ''' Appends every expense type in alphabetical order, with no blank first entry and no message
    ''' when the table is empty. Items are never cleared here, and Load is its only caller.
    ''' </summary>
    Private Sub Carregar_Tipos_de_Despesa()

        TB = CreateObject("ADODB.Recordset")
        ' With a client-side cursor RecordCount returns the real number of rows instead of -1,
        ' which the RecordCount > 0 tests in this form depend on; every query here sets it before
        ' Open.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from tipo_despesa order by tipo_despesa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_tipo_despesa.Items.Add(TB.Fields("tipo_despesa").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' A blank first item is added only when at least one history exists, so the user can pick
    ''' "nothing". An empty table leaves the list empty and shows no message.
    ''' </summary>
    Private Sub Carregar_Historico_Conta()
        TB = CreateObject("ADODB.Recordset")
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from historico_conta order by descricao_historico", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_descricao_historico_conta.Items.Add("")
            Do While Not TB.EOF
                cmb_descricao_historico_conta.Items.Add(TB.Fields("descricao_historico").Value)

                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Called on every GotFocus of the account combo. It clears and refills the list with only the
    ''' accounts of the history id currently in txt_id_historico_conta, so changing the history
    ''' changes the choices the next time the combo is entered.
    ''' </summary>
    Private Sub Carregar_Conta_Contabil()
        cmb_descricao_conta_contabil.Items.Clear()
        TB = CreateObject("ADODB.Recordset")
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from conta_contabil where id_historico_conta = '" & Texto_Sql(txt_id_historico_conta.Text) & "' order by descricao_conta_contabil", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_descricao_conta_contabil.Items.Add("")
            Do While Not TB.EOF
                cmb_descricao_conta_contabil.Items.Add(TB.Fields("descricao_conta_contabil").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Shows a warning when no cost centre exists, because both Rotina_Salvar and Rotina_Processar
    ''' refuse to save without txt_id_custo. The form still opens after the message.
    ''' </summary>
    Private Sub Carregar_Centro_Custo()
        TB = CreateObject("ADODB.Recordset")
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from centro_custo order by descricao_ccusto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_id_custo.Items.Add("")
            Do While Not TB.EOF
                cmb_id_custo.Items.Add(TB.Fields("descricao_ccusto").Value)
                TB.MoveNext()
            Loop
        Else

            MsgBox("Não existe centro de custo cadastrado. Cadastre um.", MsgBoxStyle.Critical, "Aviso.")
        End If

        TB.Close()

    End Sub

    ''' <summary>
    ''' Warns when the table is empty. Rotina_Processar requires txt_id_fp for an instalment range,
    ''' while the single-row save does not check it.
    ''' </summary>
    Private Sub Carregar_Forma_Pagamento()
        'Carregar forma de pagamento
        TB = CreateObject("ADODB.Recordset")
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from forma_pagamento order by descricao_fp", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_id_fp.Items.Add("")
            Do While Not TB.EOF
                cmb_id_fp.Items.Add(TB.Fields("descricao_fp").Value)
                TB.MoveNext()
            Loop

        Else
            MsgBox("Não existe forma de pagamento cadastrado. Cadastre uma.", MsgBoxStyle.Critical, "Aviso.")
        End If

        TB.Close()
    End Sub

    ''' <summary>
    ''' No warning here: no save path checks the bank id.
    ''' </summary>
    Private Sub Carregar_Banco()
        TB = CreateObject("ADODB.Recordset")
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from banco order by descricao_banco", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_id_banco.Items.Add("")
            Do While Not TB.EOF

                cmb_id_banco.Items.Add(TB.Fields("descricao_banco").Value)
                TB.MoveNext()
            Loop

        End If

        TB.Close()
    End Sub

    ''' <summary>
    ''' Fills the name combo that cmb_razao_social_LostFocus later resolves back to an id. It warns
    ''' when no supplier exists, since both save paths require a supplier.
    ''' </summary>
    Private Sub Carregar_fornecedor()
        TB = CreateObject("ADODB.Recordset")
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_razao_social.Items.Add("")
            Do While Not TB.EOF

                cmb_razao_social.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop

        Else
            MsgBox("Não existe fornecedor cadastrado. Cadastre um.", MsgBoxStyle.Critical, "Aviso.")

        End If
        TB.Close()


    End Sub

    ''' <summary>
    ''' Money boxes are reset to "0,00" rather than emptied, so CDbl in Calcular_Titulo and the
    ''' value checks in the save routines always get numeric text. The comma matches the decimal
    ''' separator these boxes are formatted with, which the SQL builders swap for a dot.
    ''' txt_dia_fixo and txt_dias_calculo are not reset here; txt_parcela_2_LostFocus clears them.
    ''' </summary>
    Private Sub limpar_form()
        txt_id_titulo.Text = ""
        txt_id_parcela.Text = ""
        txt_id_fornecedor.Text = ""
        cmb_razao_social.Text = ""

        txt_valor_principal.Text = "0,00"
        txt_valor_juros.Text = "0,00"
        txt_valor_multa.Text = "0,00"
        txt_valor_desconto.Text = "0,00"
        txt_valor_total.Text = "0,00"

        dt_data_vencimento.Text = ""
        dt_data_pagamento.Text = ""
        dt_data_lancamento.Text = ""

        txt_id_fp.Text = ""
        cmb_id_fp.Text = ""

        txt_id_banco.Text = ""
        cmb_id_banco.Text = ""

        txt_id_custo.Text = ""
        cmb_id_custo.Text = ""

        txt_observacao.Text = ""
        txt_nosso_numero.Text = ""
        txt_boleto_numero.Text = ""

        txt_status.Text = ""
        txt_id_historico_conta.Text = ""
        cmb_descricao_historico_conta.Text = ""
        lbl_dc.Text = ""
        txt_id_conta_contabil.Text = ""
        cmb_descricao_conta_contabil.Text = ""
        lbl_lancar_balancete.Text = ""
        txt_id_permuta.Text = ""
        cmb_tipo_despesa.Text = ""


        ' An empty final instalment sends the next save back to the single-row path in
        ' bt_salvar_Click.
        txt_parcela_2.Text = ""

        ' Re-enables the three buttons that Atualizar_Form disables for a row with status Pago, so
        ' every clear path (Load, F5, the clear button, after each write) returns them to active.
        bt_salvar.Enabled = True
        bt_excluir.Enabled = True
        bt_baixar.Enabled = True

    End Sub

    ''' <summary>
    ''' Resolves the typed or chosen description to its id by exact match. When nothing matches, a
    ''' message is shown and txt_id_fp keeps whatever it held before. An empty combo skips the
    ''' lookup entirely.
    ''' </summary>
    Private Sub cmb_id_fp_LostFocus(sender As Object, e As EventArgs) Handles cmb_id_fp.LostFocus
        If cmb_id_fp.Text <> "" Then
            TB = CreateObject("ADODB.Recordset")
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from forma_pagamento where descricao_fp = '" & Texto_Sql(cmb_id_fp.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' The query has no ORDER BY, so if two rows shared a description, the one the
                ' cursor returns first supplies the id.
                txt_id_fp.Text = TB.Fields("id_fp").Value
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Critical, "Erro.")

            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same description-to-id resolution for the bank; a miss leaves txt_id_banco unchanged.
    ''' </summary>
    Private Sub cmb_id_banco_LostFocus(sender As Object, e As EventArgs) Handles cmb_id_banco.LostFocus
        If cmb_id_banco.Text <> "" Then
            TB = CreateObject("ADODB.Recordset")
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from banco where descricao_banco = '" & Texto_Sql(cmb_id_banco.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_id_banco.Text = TB.Fields("id_banco").Value
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Critical, "Erro.")

            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same resolution for the cost centre; the id it fills is the one both save routines require.
    ''' </summary>
    Private Sub cmb_id_custo_LostFocus(sender As Object, e As EventArgs) Handles cmb_id_custo.LostFocus
        If cmb_id_custo.Text <> "" Then
            TB = CreateObject("ADODB.Recordset")
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from centro_custo where descricao_ccusto = '" & Texto_Sql(cmb_id_custo.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_id_custo.Text = TB.Fields("id_ccusto").Value
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Critical, "Erro.")

            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' SoNumeros's return value serves only as a flag: a keystroke it maps to 0 is swallowed by
    ''' setting Handled, and any other keystroke reaches the box unchanged. The juros, multa,
    ''' desconto and total boxes use the same filter.
    ''' </summary>
    Private Sub txt_valor_principal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_principal.KeyPress
        Dim Tecla As Short
        Tecla = Asc(e.KeyChar)
        Tecla = SoNumeros(Tecla)
        If Tecla = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Assigning the text to a Double converts it with the current culture, and ToString("#0.00")
    ''' writes it back with two decimals. For example, "1500" becomes "1500,00" under a
    ''' comma-decimal culture. A blank box becomes "0,00", and the total is recomputed on every
    ''' exit.
    ''' </summary>
    Private Sub txt_valor_principal_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_principal.LostFocus
        If txt_valor_principal.Text <> "" Then
            Dim Valor As Double

            Valor = txt_valor_principal.Text
            txt_valor_principal.Text = Valor.ToString("#0.00")
        Else
            txt_valor_principal.Text = "0,00"
        End If
        Calcular_Titulo()
    End Sub

    Private Sub txt_valor_juros_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_juros.KeyPress
        Dim Tecla As Short
        Tecla = Asc(e.KeyChar)
        Tecla = SoNumeros(Tecla)
        If Tecla = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same reformatting for the interest box, followed by a new total.
    ''' </summary>
    Private Sub txt_valor_juros_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_juros.LostFocus
        If txt_valor_juros.Text <> "" Then
            Dim Valor As Double

            Valor = txt_valor_juros.Text
            txt_valor_juros.Text = Valor.ToString("#0.00")
        Else
            txt_valor_juros.Text = "0,00"
        End If
        Calcular_Titulo()
    End Sub

    Private Sub txt_valor_multa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_multa.KeyPress
        Dim Tecla As Short
        Tecla = Asc(e.KeyChar)
        Tecla = SoNumeros(Tecla)
        If Tecla = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same reformatting for the fine box, followed by a new total.
    ''' </summary>
    Private Sub txt_valor_multa_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_multa.LostFocus
        If txt_valor_multa.Text <> "" Then
            Dim Valor As Double

            Valor = txt_valor_multa.Text
            txt_valor_multa.Text = Valor.ToString("#0.00")
        Else
            txt_valor_multa.Text = "0,00"
        End If
        Calcular_Titulo()
    End Sub

    Private Sub txt_valor_desconto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_desconto.KeyPress
        Dim Tecla As Short
        Tecla = Asc(e.KeyChar)
        Tecla = SoNumeros(Tecla)
        If Tecla = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same reformatting for the discount box. It then sends focus to the due date, the field that
    ''' follows the last amount.
    ''' </summary>
    Private Sub txt_valor_desconto_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_desconto.LostFocus

        If txt_valor_desconto.Text <> "" Then
            Dim Valor As Double

            Valor = txt_valor_desconto.Text
            txt_valor_desconto.Text = Valor.ToString("#0.00")
        Else
            txt_valor_desconto.Text = "0,00"
        End If

        Calcular_Titulo()

        ' The explicit jump to the due date runs after the total is recomputed, so the total box
        ' is skipped when leaving the discount.
        dt_data_vencimento.Focus()
    End Sub

    ''' <summary>
    ''' The total box accepts typing under the same key filter, but Calcular_Titulo overwrites it
    ''' whenever any of the four amount boxes loses focus.
    ''' </summary>
    Private Sub txt_valor_total_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_total.KeyPress
        Dim Tecla As Short
        Tecla = Asc(e.KeyChar)
        Tecla = SoNumeros(Tecla)
        If Tecla = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Total = principal + juros + multa - desconto. For example, 1000,00 + 25,50 + 10,00 - 5,50
    ''' gives 1030. Assigning that Double to Text first gives "1030", which is then reformatted to
    ''' "1030,00". A discount larger than the sum yields a negative total, which Rotina_Salvar
    ''' rejects.
    ''' </summary>
    Private Sub Calcular_Titulo()

        txt_valor_total.Text = CDbl(txt_valor_principal.Text) + CDbl(txt_valor_juros.Text) + CDbl(txt_valor_multa.Text) - CDbl(txt_valor_desconto.Text)

        If txt_valor_desconto.Text <> "" Then
            Dim Valor As Double

            ' Two fixed decimals keep the text in the form the SQL builders expect, where
            ' replacing "," with "." turns "1030,00" into the literal '1030.00'.
            Valor = txt_valor_total.Text
            txt_valor_total.Text = Valor.ToString("#0.00")
        End If

    End Sub

    ''' <summary>
    ''' Pads the supplier code to 6 characters before the query, so "42" is looked up as "000042";
    ''' longer text is left as is. Under Resume Next, any error from the query or from converting a
    ''' null name is passed over and the handler carries on.
    ''' </summary>
    Private Sub txt_id_fornecedor_LostFocus(sender As Object, e As EventArgs) Handles txt_id_fornecedor.LostFocus
        On Error Resume Next
        If txt_id_fornecedor.Text <> "" Then
            txt_id_fornecedor.Text = txt_id_fornecedor.Text.PadLeft(6, "0")
            TB = CreateObject("ADODB.Recordset")
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from fornecedor where id_fornecedor = '" & Texto_Sql(txt_id_fornecedor.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' Only the name is filled here; the existing row is loaded later, when the name
                ' combo loses focus and all three key fields are known.
                cmb_razao_social.Text = TB.Fields("razao_social").Value
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Exclamation, "Erro.")
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Works in the opposite direction to the id box: it resolves the name to the supplier id,
    ''' moves focus to the principal amount, and then checks whether a ct_pag row already exists for
    ''' title, instalment and supplier. That check does not filter by company, unlike the save,
    ''' delete, settle and reverse statements. A loaded row therefore also switches the company in
    ''' frm_menu to the row's own company.
    ''' </summary>
    Private Sub cmb_razao_social_LostFocus(sender As Object, e As EventArgs) Handles cmb_razao_social.LostFocus

        If cmb_razao_social.Text <> "" Then
            TB = CreateObject("ADODB.Recordset")
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from fornecedor where razao_social = '" & Texto_Sql(cmb_razao_social.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_id_fornecedor.Text = TB.Fields("id_fornecedor").Value
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Exclamation, "Erro.")
            End If

            TB.Close()


        End If

        ' Focus moves on even when the name was not found, so a failed lookup does not trap the
        ' user in the combo.
        txt_valor_principal.Focus()

        'localiza se existe o registro cadastrado.
        If txt_id_titulo.Text <> "" And txt_id_parcela.Text <> "" And txt_id_fornecedor.Text <> "" Then
            ' TB must still be open and positioned on the found row while Atualizar_Form runs,
            ' because that method reads every field from TB's current record; TB is closed only
            ' after it returns.
            TB = CreateObject("ADODB.Recordset")
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from ct_pag where id_titulo = '" & Texto_Sql(txt_id_titulo.Text) & "' and id_parcela = '" & Texto_Sql(txt_id_parcela.Text) & "' and id_fornecedor = '" & Texto_Sql(txt_id_fornecedor.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Atualizar_Form()
            End If
            TB.Close()


        End If

        ' Restores normal error raising after the Resume Next that covers the whole handler.
        On Error GoTo 0


    End Sub

    ''' <summary>
    ''' Only a warning; a due date before the posting date is still saved. DateTimePicker values
    ''' carry a time of day, so the comparison uses the full DateTime.
    ''' </summary>
    Private Sub dt_data_vencimento_LostFocus(sender As Object, e As EventArgs) Handles dt_data_vencimento.LostFocus
        If dt_data_vencimento.Value < dt_data_lancamento.Value Then
            MsgBox("Não é ideal que a data de vencimento seja menor que a data de lançamento.", MsgBoxStyle.Critical, "Erro.")
        End If
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Close()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
        bt_salvar.Enabled = True
        bt_excluir.Enabled = True
        bt_baixar.Enabled = True
    End Sub

    ''' <summary>
    ''' Shared by F5, the clear button and Rotina_Processar: blank form, with focus back on the
    ''' title code where a new entry starts.
    ''' </summary>
    Private Sub Rotina_Limpar()
        limpar_form()
        txt_id_titulo.Focus()
    End Sub

    ''' <summary>
    ''' Validation runs in a fixed order: title, instalment, supplier id and name, positive total,
    ''' cost centre. The first failure shows its message and, except for the title, moves focus to
    ''' the missing field. After that, the full key including the company from frm_menu decides
    ''' between Alterar_Bd (row exists) and Gravar_BD (new row). The form is cleared only after a
    ''' write that did not fail, so a failed write leaves everything on screen for another try.
    ''' </summary>
    Private Sub Rotina_Salvar()
        If txt_id_titulo.Text <> "" Then
            If txt_id_parcela.Text <> "" Then
                If txt_id_fornecedor.Text <> "" And cmb_razao_social.Text <> "" Then
                    ' The total always holds numeric text, because limpar_form and Calcular_Titulo
                    ' both leave it formatted; zero and negative totals stop here.
                    If CDbl(txt_valor_total.Text) > 0 Then
                        If txt_id_custo.Text <> "" Then

                            TB = CreateObject("ADODB.Recordset")
                            TB.CursorLocation = CursorLocationEnum.adUseClient
                            TB.Open("Select * from ct_pag where id_titulo = '" & Texto_Sql(txt_id_titulo.Text) & "' and id_parcela = '" & Texto_Sql(txt_id_parcela.Text) & "' and id_fornecedor = '" & Texto_Sql(txt_id_fornecedor.Text) & "' and id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                            ' Cleared here because Alterar_Bd only ever sets the flag and never
                            ' resets it, so a failure from an earlier save would otherwise linger.
                            vFalha_Gravacao = False
                            If TB.RecordCount > 0 Then
                                Alterar_Bd()
                            Else
                                Gravar_BD()

                            End If
                            ' Both writers use Conexao.Execute and never touch TB, so closing it
                            ' after the write is enough.
                            TB.Close()
                            If Not vFalha_Gravacao Then
                                limpar_form()
                                txt_id_titulo.Focus()
                            End If
                        Else
                            MsgBox("Informe o centro de custo.", MsgBoxStyle.Information, "Erro.")
                            cmb_id_custo.Focus()
                        End If
                    Else
                        MsgBox("Informe o valor do título.", MsgBoxStyle.Critical, "Erro")
                        txt_valor_total.Focus()
                    End If
                Else
                    MsgBox("Informe os dados do fornecedor.", MsgBoxStyle.Critical, "Erro.")
                    txt_id_fornecedor.Focus()
                End If
            Else
                MsgBox("Informe o número da parcela", MsgBoxStyle.Critical, "Erro.")
                txt_id_parcela.Focus()
            End If
        Else
            MsgBox("Informe o número do título.", MsgBoxStyle.Critical, "Erro.")
        End If
    End Sub

    ''' <summary>
    ''' Needs all three key fields on screen; the company comes from frm_menu. The row is removed
    ''' only on a Yes answer; any other answer leaves it and keeps the form as it is.
    ''' </summary>
    Private Sub Rotina_Excluir()
        If txt_id_titulo.Text <> "" And txt_id_parcela.Text <> "" And txt_id_fornecedor.Text <> "" Then
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Erro.")
            If vPergunta = vbYes Then
                ' The delete matches on title, instalment, supplier and id_empresa.
                Conexao.Execute("delete from ct_pag where id_titulo = '" & Texto_Sql(txt_id_titulo.Text) & "' and id_parcela = '" & Texto_Sql(txt_id_parcela.Text) & "' and id_fornecedor = '" & Texto_Sql(txt_id_fornecedor.Text) & "' and id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'")
                ' The form is cleared once the statement has run, whether or not any row matched
                ' the key.
                limpar_form()
                txt_id_titulo.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", MsgBoxStyle.Critical, "Erro.")
            txt_id_titulo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Settling rewrites the amounts, both dates, the payment, bank and cost centre ids and the
    ''' reference fields from the screen, and sets status to 'Pago'. Unlike Alterar_Bd it also
    ''' writes data_pagamento, and it leaves the accounting history and account columns as stored.
    ''' The guard checks only title and instalment, but the WHERE clause also matches on supplier
    ''' and company.
    ''' </summary>
    Private Sub Rotina_Baixar()
        'Baixar o título.
        If txt_id_titulo.Text <> "" And txt_id_parcela.Text <> "" Then
            ' The trap is armed only inside the If, so it covers building and running the update
            ' and clearing the form, not the validation message.
            On Error GoTo Erro
            ' Amounts go in as text with the comma swapped for a dot (for example "1030,00"
            ' becomes '1030.00'), dates go in as yyyy-MM-dd, and every typed value passes through
            ' Texto_Sql.
            sql = "update ct_pag set valor_principal = '" & Texto_Sql(Replace(txt_valor_principal.Text, ",", ".")) & "', valor_juros = '" & Texto_Sql(Replace(txt_valor_juros.Text, ",", ".")) & "', valor_multa = '" & Texto_Sql(Replace(txt_valor_multa.Text, ",", ".")) & "', valor_desconto = '" & Texto_Sql(Replace(txt_valor_desconto.Text, ",", ".")) & "', valor_total = '" & Texto_Sql(Replace(txt_valor_total.Text, ",", ".")) & "', data_vencimento = '" & Format(dt_data_vencimento.Value, "yyyy-MM-dd") & "', data_pagamento = '" & Format(dt_data_pagamento.Value, "yyyy-MM-dd") & "', id_fp = '" & Texto_Sql(txt_id_fp.Text) & "', id_banco = '" & Texto_Sql(txt_id_banco.Text) & "', id_ccusto = '" & Texto_Sql(txt_id_custo.Text) & "', observacao = '" & Texto_Sql(txt_observacao.Text) & "', nosso_numero = '" & Texto_Sql(txt_nosso_numero.Text) & "', boleto_numero = '" & Texto_Sql(txt_boleto_numero.Text) & "', id_permuta = '" & Texto_Sql(txt_id_permuta.Text) & "', status = 'Pago' where id_titulo = '" & Texto_Sql(txt_id_titulo.Text) & "' and id_parcela = '" & Texto_Sql(txt_id_parcela.Text) & "' and id_fornecedor = '" & Texto_Sql(txt_id_fornecedor.Text) & "' and id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'"
            ' The statement is written to the debug output before it runs, which helps when the
            ' database rejects it.
            Debug.Print(sql)
            Conexao.Execute(sql)
            limpar_form()
            txt_id_titulo.Focus()
        Else
            MsgBox("Selecione um registro para exclusão.", MsgBoxStyle.Critical, "Erro.")
            txt_id_titulo.Focus()
        End If


        ' Exit Sub keeps the normal path from falling into the Erro block below.
        On Error GoTo 0
        Exit Sub
' On failure the generic message is followed by the text of the statement, so the user can copy
' it. The form is not cleared and keeps the values that failed.
Erro:
        MsgBox("Houve um problema na gravação do registro.Copie a próxima tela e envie para suporte@fornecedor.example", MsgBoxStyle.Critical, "Erro.")
        MsgBox(sql)

    End Sub

    ''' <summary>
    ''' Copies the current record of TB, which the caller must leave positioned on a ct_pag row,
    ''' into the controls. The descriptions of the supplier, payment form, bank and cost centre are
    ''' looked up through the second recordset TBPesq so that TB never moves. Under Resume Next, a
    ''' field that cannot be converted, such as a null value, skips only its own assignment, and
    ''' that control keeps whatever it held before.
    ''' </summary>
    Private Sub Atualizar_Form()
        On Error Resume Next
        txt_id_titulo.Text = TB.Fields("id_titulo").Value
        txt_id_parcela.Text = TB.Fields("id_parcela").Value
        txt_id_fornecedor.Text = TB.Fields("id_fornecedor").Value

        ' TBPesq is re-created for each lookup, while TB stays open on the ct_pag row for the
        ' assignments that follow.
        TBPesq = CreateObject("ADODB.Recordset")
        TBPesq.CursorLocation = CursorLocationEnum.adUseClient
        TBPesq.Open("Select * from fornecedor where id_fornecedor = '" & Texto_Sql(txt_id_fornecedor.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            cmb_razao_social.Text = TBPesq.Fields("razao_social").Value
        End If

        TBPesq.Close()


        ' VB Format applies the current culture, so a stored 1030.5 appears as "1030,50" in the
        ' same two-decimal form the LostFocus handlers produce.
        txt_valor_principal.Text = Format(TB.Fields("valor_principal").Value, "#0.00")
        txt_valor_juros.Text = Format(TB.Fields("valor_juros").Value, "#0.00")
        txt_valor_multa.Text = Format(TB.Fields("valor_multa").Value, "#0.00")
        txt_valor_desconto.Text = Format(TB.Fields("valor_desconto").Value, "#0.00")
        txt_valor_total.Text = Format(TB.Fields("valor_total").Value, "#0.00")

        dt_data_vencimento.Value = TB.Fields("data_vencimento").Value

        ' The id comes from the row, and the visible description is then read from forma_pagamento
        ' rather than from the descricao_fp column stored in ct_pag.
        txt_id_fp.Text = TB.Fields("id_fp").Value
        'Pesquisar a forma de pagamento direto do banco de dados.
        TBPesq = CreateObject("ADODB.Recordset")
        TBPesq.CursorLocation = CursorLocationEnum.adUseClient
        TBPesq.Open("Select * from forma_pagamento where id_fp = '" & Texto_Sql(txt_id_fp.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        If TBPesq.RecordCount > 0 Then


            TBPesq.MoveFirst()
            cmb_id_fp.Text = TBPesq.Fields("descricao_fp").Value
        End If
        TBPesq.Close()

        txt_id_banco.Text = TB.Fields("id_banco").Value

        'Pesquisar o banco direto do banco de dados.
        TBPesq = CreateObject("ADODB.Recordset")
        TBPesq.CursorLocation = CursorLocationEnum.adUseClient
        TBPesq.Open("Select * from banco where id_banco = '" & Texto_Sql(txt_id_banco.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        If TBPesq.RecordCount > 0 Then


            TBPesq.MoveFirst()
            cmb_id_banco.Text = TBPesq.Fields("descricao_banco").Value
        End If
        TBPesq.Close()

        'Pesquisar o centro de custo direto do banco de dados.

        txt_id_custo.Text = TB.Fields("id_ccusto").Value
        TBPesq = CreateObject("ADODB.Recordset")
        TBPesq.CursorLocation = CursorLocationEnum.adUseClient
        TBPesq.Open("Select * from centro_custo where id_ccusto = '" & Texto_Sql(txt_id_custo.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        If TBPesq.RecordCount > 0 Then


            TBPesq.MoveFirst()
            cmb_id_custo.Text = TBPesq.Fields("descricao_ccusto").Value
        End If
        TBPesq.Close()

        ' From here on, values come straight from the row with no lookup. The history and account
        ' descriptions therefore show as they were saved, even if those tables have changed since.
        txt_observacao.Text = TB.Fields("observacao").Value
        txt_nosso_numero.Text = TB.Fields("nosso_numero").Value
        txt_boleto_numero.Text = TB.Fields("boleto_numero").Value

        dt_data_lancamento.Value = TB.Fields("data_lancamento").Value
        dt_data_pagamento.Value = TB.Fields("data_pagamento").Value

        txt_status.Text = TB.Fields("status").Value
        txt_id_historico_conta.Text = TB.Fields("id_historico_conta").Value
        cmb_descricao_historico_conta.Text = TB.Fields("descricao_historico").Value
        lbl_dc.Text = TB.Fields("d_c").Value

        txt_id_conta_contabil.Text = TB.Fields("id_conta_contabil").Value
        cmb_descricao_conta_contabil.Text = TB.Fields("descricao_conta_contabil").Value

        lbl_lancar_balancete.Text = TB.Fields("lancar_balancete").Value

        txt_id_permuta.Text = TB.Fields("id_permuta").Value

        cmb_tipo_despesa.Text = TB.Fields("tipo_despesa").Value

        ' Loading a row switches the company shown in frm_menu to the row's company, so any later
        ' save, delete, settle or reverse targets that company.
        frm_menu.TXT_ID_EMPRESA.Text = TB.Fields("id_empresa").Value
        frm_menu.CMB_RAZAO_EMPRESA.Text = TB.Fields("razao_social_empresa").Value

        ' A paid row can't be saved, deleted or settled again, by button or by F2, F3 or F4; any
        ' other row loaded can. The reversal button stays active, and limpar_form enables the
        ' buttons again.
        bt_salvar.Enabled = txt_status.Text <> "Pago"
        bt_excluir.Enabled = txt_status.Text <> "Pago"
        bt_baixar.Enabled = txt_status.Text <> "Pago"

    End Sub

    ''' <summary>
    ''' Pads the title code to 9 characters, so "123" becomes "000000123". PadLeft never truncates,
    ''' so longer input is kept as typed. Rows are always matched on this padded text.
    ''' </summary>
    Private Sub txt_id_titulo_LostFocus(sender As Object, e As EventArgs) Handles txt_id_titulo.LostFocus
        'Complementar com zeros antes do número.
        If txt_id_titulo.Text <> "" Then
            txt_id_titulo.Text = txt_id_titulo.Text.PadLeft(9, "0")
        End If
    End Sub

    ''' <summary>
    ''' Pads the instalment to 3 characters, so "7" becomes "007". This is the same width that
    ''' Rotina_Processar gives each instalment it generates.
    ''' </summary>
    Private Sub txt_id_parcela_LostFocus(sender As Object, e As EventArgs) Handles txt_id_parcela.LostFocus
        'Complementar com zeros antes do número.
        If txt_id_parcela.Text <> "" Then
            txt_id_parcela.Text = txt_id_parcela.Text.PadLeft(3, "0")
        End If
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        'validar a empresa para salvar.
        If vConexao_Ativa = "welberix" Then
            End
        End If

        ' An empty final instalment means a single save of the instalment on screen; any value
        ' there switches to generating a range of instalments.
        If txt_parcela_2.Text = "" Then
            Rotina_Salvar()
        Else
            Rotina_Salvar_Varios()
        End If

    End Sub

    ''' <summary>
    ''' Before generating, it checks whether the starting instalment already exists for this title
    ''' and supplier, in any company. Only the first number of the range is checked. After a run
    ''' with no failed insert, the due date is reset to the current date.
    ''' </summary>
    Private Sub Rotina_Salvar_Varios()
        'validar a empresa para salvar.
        If vConexao_Ativa = "welberix" Then
            End
        End If

        TB = CreateObject("ADODB.Recordset")
        TB.CursorLocation = CursorLocationEnum.adUseClient

        TB.Open("Select * from ct_pag where id_titulo = '" & Texto_Sql(txt_id_titulo.Text) & "' and id_parcela = '" & Texto_Sql(txt_id_parcela.Text) & "' and id_fornecedor = '" & Texto_Sql(txt_id_fornecedor.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            MsgBox("Já existem lançamentos com este titulo para o fornecedor.", MsgBoxStyle.Information, "Informação.")
        Else
            ' TB stays open during generation, since Gravar_BD writes through Conexao.Execute and
            ' leaves TB alone.
            Rotina_Processar()
            If Not vFalha_Gravacao Then
                dt_data_vencimento.Value = Now
            End If
        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' Validates title, supplier, principal above zero, payment form, cost centre, first and last
    ''' instalment and company, in that order, then requires either a fixed day or a day interval.
    ''' It then inserts one row per instalment number from the first to the last, moving the due
    ''' date forward after each insert. The loop stops at the first failed insert, and rows already
    ''' written stay in ct_pag. Under Resume Next, errors in the date handling are passed over
    ''' rather than ending the routine.
    ''' </summary>
    Private Sub Rotina_Processar()
        On Error Resume Next
        '===============================================================================
        'GRAVAR AS PARCELAS
        'inicio a primeira parcela e finalizo na segunda parcela
        '===============================================================================
        If txt_id_titulo.Text <> "" Then
            If txt_id_fornecedor.Text <> "" Then
                If CDbl(txt_valor_principal.Text) > 0 Then
                    If txt_id_fp.Text <> "" Then
                        If txt_id_custo.Text <> "" Then
                            If txt_id_parcela.Text <> "" Then
                                If txt_parcela_2.Text <> "" Then
                                    If frm_menu.TXT_ID_EMPRESA.Text <> "" Then
                                        If txt_dia_fixo.Text = "" And txt_dias_calculo.Text = "" Then
                                            MsgBox("Informe o dia fixo ou os dias para cálculo.", MsgBoxStyle.Critical, "Erro.")
                                            ' Reopens the panel so the missing fixed day or
                                            ' interval can be typed, and returns before anything
                                            ' is written.
                                            pnl_informacao.Visible = True
                                            txt_dia_fixo.Focus()
                                            Exit Sub
                                        End If
                                        ' Keeps the day of the first due date by taking the first
                                        ' two characters of the date's text, which assumes a
                                        ' day-first format. For a first due date on day 31 this
                                        ' holds "31" for the whole run.
                                        vDia_Vencimento = Mid(dt_data_vencimento.Value, 1, 2)
                                        ' Example: first instalment "001" and final "003" run the
                                        ' loop three times, writing 001, 002 and 003, each
                                        ' formatted back to three digits at the end of the pass.
                                        vContador = txt_id_parcela.Text
                                        On Error Resume Next
                                        While vContador <= txt_parcela_2.Text
                                            ' Fixed-day mode touches the date only when the kept
                                            ' day is 29, 30 or 31. A February due date is forced
                                            ' to day 28. For other months the date is rebuilt from
                                            ' the kept day, so the day lost when moving through a
                                            ' short month can be restored.
                                            If txt_dia_fixo.Text <> "" Then
                                                vPesquisa0 = Mid(dt_data_vencimento.Value, 4, 2)
                                                If vDia_Vencimento = "29" Or vDia_Vencimento = "30" Or vDia_Vencimento = "31" Then
                                                    If vPesquisa0 = "02" Then
                                                        dt_data_vencimento.Value = "28" & Mid(dt_data_vencimento.Value, 3, 8)
                                                    Else
                                                        If vPesquisa0 = "04" Or vPesquisa0 = "06" Or vPesquisa0 = "09" Or vPesquisa0 = "11" Then
                                                            vPesquisa1 = "30" & Mid(dt_data_vencimento.Value, 3, 8)
                                                            dt_data_vencimento.Value = Format(CDate(vDia_Vencimento & Mid(vPesquisa1, 3, 8)), "dd/MM/yyyy")
                                                        Else
                                                            vPesquisa1 = "30" & Mid(dt_data_vencimento.Value, 3, 8)
                                                        End If
                                                    End If

                                                    If txt_dia_fixo.Text <> "" Then
                                                        vPesquisa1 = dt_data_vencimento.Value
                                                        vPesquisa0 = Mid(dt_data_vencimento.Value, 4, 2)
                                                        ' A second pass applies the February clamp when the
                                                        ' typed fixed day is above 28. The day actually
                                                        ' written comes from the first due date: the typed
                                                        ' value only selects this mode and this test.
                                                        If vPesquisa0 = "02" And txt_dia_fixo.Text > 28 Then
                                                            dt_data_vencimento.Value = "28" & Mid(dt_data_vencimento.Value, 3, 8)
                                                        Else
                                                            If vPesquisa0 = "04" Or vPesquisa0 = "06" Or vPesquisa0 = "09" Or vPesquisa0 = "11" Then
                                                                vPesquisa1 = "30" & Mid(dt_data_vencimento.Value, 3, 8)
                                                                dt_data_vencimento.Value = Format(CDate(vDia_Vencimento & Mid(vPesquisa1, 3, 8)), "dd/MM/yyyy")
                                                            Else
                                                                vPesquisa1 = dt_data_vencimento.Value.Date.ToString("dd/MM/yyyy")
                                                                dt_data_vencimento.Value = Format(CDate(vDia_Vencimento & Mid(vPesquisa1, 3, 8)), "dd/MM/yyyy")
                                                            End If
                                                        End If

                                                    End If
                                                End If
                                            End If

                                            ' Each instalment gets the full amounts on screen;
                                            ' nothing is divided. A principal of 300 over
                                            ' instalments 001 to 003 writes three rows of 300
                                            ' each.
                                            Gravar_BD()
                                            ' Stops at once on a failed insert: the form keeps the
                                            ' failing instalment number, and the final clear and
                                            ' success message are skipped.
                                            If vFalha_Gravacao Then Exit Sub
                                            vContador = vContador + 1
                                            txt_id_parcela.Text = Format(vContador, "000")
                                            If txt_dia_fixo.Text <> "" Then
                                                ' AddMonths clamps to the last valid day, so day 31
                                                ' moved into a 30-day month becomes day 30 and stays
                                                ' 30 afterwards. The day kept in vDia_Vencimento is
                                                ' what the block above uses to put it back.
                                                dt_data_vencimento.Value = dt_data_vencimento.Value.AddMonths(1)
                                            Else
                                                ' Interval mode adds the typed number of days after
                                                ' each instalment; for example, 30 places each due
                                                ' date 30 days after the previous one, regardless of
                                                ' month length.
                                                dt_data_vencimento.Value = dt_data_vencimento.Value.AddDays(txt_dias_calculo.Text)
                                            End If

                                        End While

                                        ' Runs only after the last instalment: the form is cleared
                                        ' and the user is asked to check the generated rows.
                                        Rotina_Limpar()
                                        MsgBox("Títulos lançados. Confira.", MsgBoxStyle.Information, "Informação.")
                                    Else
                                        MsgBox("Informe o código da empresa para lançamento.", MsgBoxStyle.Information, "Informação.")
                                    End If
                                Else
                                    MsgBox("Informe a parcela final.", MsgBoxStyle.Critical, "Erro.")
                                    txt_parcela_2.Focus()
                                End If
                            Else
                                MsgBox("Informe a parcela inicial.", MsgBoxStyle.Critical, "Erro.")
                                txt_id_parcela.Focus()
                            End If
                        Else
                            MsgBox("Informe o centro de custo.", MsgBoxStyle.Critical, "Erro.")
                            cmb_id_custo.Focus()
                        End If
                    Else
                        MsgBox("Informe a forma de pagamento.", MsgBoxStyle.Critical, "Erro.")
                        cmb_id_fp.Focus()
                    End If
                Else
                    MsgBox("Informe o valor do título.", MsgBoxStyle.Critical, "Erro.")
                    txt_valor_principal.Focus()
                End If
            Else
                MsgBox("Informe o fornecedor.", MsgBoxStyle.Critical, "Erro.")
                cmb_razao_social.Focus()
            End If
        Else
            MsgBox("Informe o número do título.", MsgBoxStyle.Critical, "Erro.")
            txt_id_titulo.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Inserts one ct_pag row built entirely from the screen. Some values are fixed: boleto_emitido
    ''' and duplicata_emitida are 'Não' and status is 'Aberto', so a new row starts open whatever
    ''' txt_status shows. The company id and name come from frm_menu. The flag is cleared on entry
    ''' and set only by the error handler.
    ''' </summary>
    Private Sub Gravar_BD()
        vFalha_Gravacao = False
        On Error GoTo Erro
        ' data_pagamento is not part of the insert; only Rotina_Baixar writes it. descricao_fp
        ' stores the visible payment form text next to its id.
        sql = "insert into ct_pag(id_titulo,id_parcela,id_fornecedor,razao_social,valor_principal,valor_juros,valor_multa,valor_desconto,valor_total,data_vencimento,id_fp,id_banco,id_ccusto, observacao,nosso_numero,boleto_numero,data_lancamento,boleto_emitido,duplicata_emitida, status,id_historico_conta,descricao_historico,d_c,id_conta_contabil,descricao_conta_contabil,lancar_balancete,id_permuta,tipo_despesa,id_empresa,razao_social_empresa,descricao_fp) values ('" & Texto_Sql(txt_id_titulo.Text) & "','" & Texto_Sql(txt_id_parcela.Text) & "', '" & Texto_Sql(txt_id_fornecedor.Text) & "','" & Texto_Sql(cmb_razao_social.Text) & "','" & Texto_Sql(Replace(txt_valor_principal.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_valor_juros.Text, ",", ".")) & "', '" & Texto_Sql(Replace(txt_valor_multa.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_valor_desconto.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_valor_total.Text, ",", ".")) & "', '" & Format(dt_data_vencimento.Value, "yyyy-MM-dd") & "','" & Texto_Sql(txt_id_fp.Text) & "','" & Texto_Sql(txt_id_banco.Text) & "','" & Texto_Sql(txt_id_custo.Text) & "','" & Texto_Sql(txt_observacao.Text) & "', '" & Texto_Sql(txt_nosso_numero.Text) & "','" & Texto_Sql(txt_boleto_numero.Text) & "','" & Format(dt_data_lancamento.Value, "yyyy-MM-dd") & "', 'Não','Não','Aberto','" & Texto_Sql(txt_id_historico_conta.Text) & "','" & Texto_Sql(cmb_descricao_historico_conta.Text) & "', '" & Texto_Sql(lbl_dc.Text) & "', '" & Texto_Sql(txt_id_conta_contabil.Text) & "', '" & Texto_Sql(cmb_descricao_conta_contabil.Text) & "','" & Texto_Sql(lbl_lancar_balancete.Text) & "', '" & Texto_Sql(txt_id_permuta.Text) & "','" & Texto_Sql(cmb_tipo_despesa.Text) & "', '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "', '" & Texto_Sql(frm_menu.CMB_RAZAO_EMPRESA.Text) & "','" & Texto_Sql(cmb_id_fp.Text) & "')"
        Debug.Print(sql)
        Conexao.Execute(sql)
        On Error GoTo 0
        Exit Sub
' After showing the statement, the flag is raised so that Rotina_Salvar keeps the form on screen
' and Rotina_Processar stops the loop.
Erro:
        MsgBox("Houve um problema na gravação do registro.Copie a próxima tela e envie para suporte@fornecedor.example", MsgBoxStyle.Critical, "Erro.")
        MsgBox(sql)
        vFalha_Gravacao = True
    End Sub

    ''' <summary>
    ''' Updates every editable column of the row matched by title, instalment, supplier and company.
    ''' It leaves the key, status, data_lancamento, data_pagamento and the stored supplier and
    ''' company names unchanged. On failure it sets vFalha_Gravacao but, unlike Gravar_BD, never
    ''' clears it.
    ''' </summary>
    Private Sub Alterar_Bd()
        On Error GoTo Erro
        sql = "update ct_pag set valor_principal = '" & Texto_Sql(Replace(txt_valor_principal.Text, ",", ".")) & "', valor_juros = '" & Texto_Sql(Replace(txt_valor_juros.Text, ",", ".")) & "', valor_multa = '" & Texto_Sql(Replace(txt_valor_multa.Text, ",", ".")) & "', valor_desconto = '" & Texto_Sql(Replace(txt_valor_desconto.Text, ",", ".")) & "', valor_total = '" & Texto_Sql(Replace(txt_valor_total.Text, ",", ".")) & "', data_vencimento = '" & Format(dt_data_vencimento.Value, "yyyy-MM-dd") & "', id_fp = '" & Texto_Sql(txt_id_fp.Text) & "', id_banco = '" & Texto_Sql(txt_id_banco.Text) & "', id_ccusto = '" & Texto_Sql(txt_id_custo.Text) & "', observacao = '" & Texto_Sql(txt_observacao.Text) & "', nosso_numero = '" & Texto_Sql(txt_nosso_numero.Text) & "', boleto_numero = '" & Texto_Sql(txt_boleto_numero.Text) & "', id_historico_conta = '" & Texto_Sql(txt_id_historico_conta.Text) & "', descricao_historico = '" & Texto_Sql(cmb_descricao_historico_conta.Text) & "', id_permuta = '" & Texto_Sql(txt_id_permuta.Text) & "',d_c = '" & Texto_Sql(lbl_dc.Text) & "', id_conta_contabil = '" & Texto_Sql(txt_id_conta_contabil.Text) & "', descricao_conta_contabil = '" & Texto_Sql(cmb_descricao_conta_contabil.Text) & "', lancar_balancete = '" & Texto_Sql(lbl_lancar_balancete.Text) & "', descricao_fp = '" & Texto_Sql(cmb_id_fp.Text) & "', tipo_despesa = '" & Texto_Sql(cmb_tipo_despesa.Text) & "' where id_titulo = '" & Texto_Sql(txt_id_titulo.Text) & "' and id_parcela = '" & Texto_Sql(txt_id_parcela.Text) & "' and id_fornecedor = '" & Texto_Sql(txt_id_fornecedor.Text) & "' and id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'"
        Debug.Print(sql)
        Conexao.Execute(sql)
        On Error GoTo 0
        Exit Sub
Erro:
        MsgBox("Houve um problema na gravação do registro.Copie a próxima tela e envie para suporte@fornecedor.example", MsgBoxStyle.Critical, "Erro.")
        MsgBox(sql)
        vFalha_Gravacao = True
    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub

    Private Sub bt_baixar_Click(sender As Object, e As EventArgs) Handles bt_baixar.Click
        ' Rotina_Baixar handles its own errors and always returns normally, so the steps below run
        ' whether or not the update succeeded.
        Rotina_Baixar()
        ' When the agenda opened this form (vBandeira "True"), the form closes after settling and
        ' the agenda list is filtered again. Otherwise vBandeira holds the company's brand.
        If vBandeira = "True" Then
            vBandeira = False
            Me.Close()
            frm_agenda_financeiro.Rotina_Filtrar()
        End If

    End Sub

    Private Sub txt_boleto_numero_LostFocus(sender As Object, e As EventArgs) Handles txt_boleto_numero.LostFocus
    End Sub

    Private Sub bt_extorno_Click(sender As Object, e As EventArgs) Handles bt_extorno.Click
        Rotina_Extornar_Pagamento()
    End Sub

    ''' <summary>
    ''' Sets the row back to 'Aberto' and leaves the amounts and data_pagamento that the settle
    ''' wrote. It is not tied to any button's enabled state, so it works on a paid row loaded by
    ''' Atualizar_Form, and F6 reaches it as well. The supplier name must be on screen too, although
    ''' it is not part of the WHERE clause.
    ''' </summary>
    Private Sub Rotina_Extornar_Pagamento()
        If txt_id_titulo.Text <> "" And txt_id_parcela.Text <> "" And txt_id_fornecedor.Text <> "" And cmb_razao_social.Text <> "" Then
            On Error GoTo Erro
            sql = "update ct_pag set status = 'Aberto' where id_titulo = '" & Texto_Sql(txt_id_titulo.Text) & "' and id_parcela = '" & Texto_Sql(txt_id_parcela.Text) & "' and id_fornecedor = '" & Texto_Sql(txt_id_fornecedor.Text) & "' and id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'"
            Debug.Print(sql)
            Conexao.Execute(sql)
            limpar_form()
            txt_id_titulo.Focus()
        Else
            MsgBox("Verifique se os campos: Código, Parcela e Fornecedor foram preenchidos corretamente")
        End If


        On Error GoTo 0
        Exit Sub
Erro:
        MsgBox("Houve um problema na gravação do registro.Copie a próxima tela e envie para suporte@fornecedor.example", MsgBoxStyle.Critical, "Erro.")
        MsgBox(sql)
    End Sub

    ''' <summary>
    ''' Resolves the history description to its id and copies its d_c value into lbl_dc. A client
    ''' cursor with rows opens on the first one, so no MoveFirst is needed. On a miss, focus returns
    ''' to the combo until a valid history or an empty value is left there. Changing the history
    ''' does not clear an account already chosen.
    ''' </summary>
    Private Sub cmb_descricao_historico_conta_LostFocus(sender As Object, e As EventArgs) Handles cmb_descricao_historico_conta.LostFocus
        If cmb_descricao_historico_conta.Text <> "" Then
            TB = CreateObject("ADODB.Recordset")
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from historico_conta where descricao_historico = '" & Texto_Sql(cmb_descricao_historico_conta.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_id_historico_conta.Text = TB.Fields("id_historico_conta").Value
                lbl_dc.Text = TB.Fields("d_c").Value
            Else
                MsgBox("Histórico de conta não encontrado. Verifique.", MsgBoxStyle.Information, "Informação.")
                cmb_descricao_historico_conta.Focus()
            End If
            TB.Close()
        End If
    End Sub

    Private Sub cmb_descricao_conta_contabil_Click(sender As Object, e As EventArgs) Handles cmb_descricao_conta_contabil.Click
    End Sub

    ''' <summary>
    ''' Rebuilding on every entry keeps the account list in step with the history chosen most
    ''' recently.
    ''' </summary>
    Private Sub cmb_descricao_conta_contabil_GotFocus(sender As Object, e As EventArgs) Handles cmb_descricao_conta_contabil.GotFocus
        Carregar_Conta_Contabil()
    End Sub

    ''' <summary>
    ''' Resolves the account description to its id, copies somar_balancete into
    ''' lbl_lancar_balancete, and overwrites the expense type with the account's own tipo_despesa.
    ''' The Resume Next set inside the If stays active for the rest of the handler, so a null column
    ''' skips only its own assignment.
    ''' </summary>
    Private Sub cmb_descricao_conta_contabil_LostFocus(sender As Object, e As EventArgs) Handles cmb_descricao_conta_contabil.LostFocus

        If cmb_descricao_conta_contabil.Text <> "" Then
            TB = CreateObject("ADODB.Recordset")
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from conta_contabil where descricao_conta_contabil = '" & Texto_Sql(cmb_descricao_conta_contabil.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            If TB.RecordCount > 0 Then
                On Error Resume Next
                txt_id_conta_contabil.Text = TB.Fields("id_conta_contabil").Value
                lbl_lancar_balancete.Text = TB.Fields("somar_balancete").Value
                cmb_tipo_despesa.Text = TB.Fields("tipo_despesa").Value
            Else
                MsgBox("Conta contábil não encontrada. Verifique.", MsgBoxStyle.Information, "Informação")
                cmb_descricao_conta_contabil.Focus()
            End If
            TB.Close()
        End If

    End Sub

    ''' <summary>
    ''' Pads the barter id to 9 characters and checks that it exists. A missing id only produces a
    ''' message: the padded value stays in the box and is saved with the row.
    ''' </summary>
    Private Sub txt_id_permuta_LostFocus(sender As Object, e As EventArgs) Handles txt_id_permuta.LostFocus
        If txt_id_permuta.Text <> "" Then
            txt_id_permuta.Text = txt_id_permuta.Text.PadLeft(9, "0"c)
            TB = CreateObject("ADODB.Recordset")
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from permuta where id_permuta = '" & Texto_Sql(txt_id_permuta.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount = 0 Then
                MsgBox("Não foi encontrado id a permuta.", MsgBoxStyle.Information, "Permuta.")
            End If
            TB.Close()


        End If
    End Sub

    Private Sub cmb_descricao_conta_contabil_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_descricao_conta_contabil.SelectedIndexChanged

    End Sub

    Private Sub cmb_razao_social_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_razao_social.SelectedIndexChanged

    End Sub

    Private Sub txt_id_fornecedor_TextChanged(sender As Object, e As EventArgs) Handles txt_id_fornecedor.TextChanged

    End Sub

    ''' <summary>
    ''' Typing a final instalment opens the panel and empties both the fixed day and the interval,
    ''' so a new mode has to be chosen each time; Rotina_Processar refuses to run while both are
    ''' empty. Clearing the final instalment hides the panel again.
    ''' </summary>
    Private Sub txt_parcela_2_LostFocus(sender As Object, e As EventArgs) Handles txt_parcela_2.LostFocus
        If txt_parcela_2.Text <> "" Then
            pnl_informacao.Visible = True
            txt_dia_fixo.Text = ""
            txt_dias_calculo.Text = ""

            txt_dia_fixo.Focus()

        Else
            pnl_informacao.Visible = False
        End If
    End Sub

    Private Sub txt_parcela_2_TextChanged(sender As Object, e As EventArgs) Handles txt_parcela_2.TextChanged

    End Sub

    ''' <summary>
    ''' Leaving the interval box hides the panel. Leaving the fixed day box does not, so the
    ''' interval box stays reachable after it.
    ''' </summary>
    Private Sub txt_dias_calculo_LostFocus(sender As Object, e As EventArgs) Handles txt_dias_calculo.LostFocus
        pnl_informacao.Visible = False
    End Sub

    Private Sub txt_dias_calculo_TextChanged(sender As Object, e As EventArgs) Handles txt_dias_calculo.TextChanged

    End Sub

    'Escapa aspas e barras invertidas de um valor usado em texto SQL.
    Private Function Texto_Sql(ByVal valor As String) As String
        ' Backslashes are doubled, then single quotes are doubled, so a\b becomes a\\b and d'agua
        ' becomes d''agua. Neither replacement produces the character the other one looks for, so
        ' the result does not depend on their order. Every typed value placed inside quotes in
        ' this form's SQL goes through here, while dates are formatted directly.
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function
End Class
