' Maintains one receivable instalment row in ct_rec, keyed by title number plus instalment number:
' it loads the row into the form, validates, inserts or updates it, deletes it, marks it paid, or
' sets it back to open. Descriptive combos and their id text boxes are kept in step by LostFocus
' lookups, so each id is filled from the chosen description or the other way round. Every query
' goes through Conexao with ADODB recordsets, and text values pass through Texto_Sql before being
' put between quotes. Amounts are held as text with a comma decimal mark and turned into a dot
' only when SQL is built.
Imports VB = Microsoft.VisualBasic
Imports system.data.SqlClient
Imports System.Drawing.Imaging

Public Class frm_cad_ct_rec
    ''' <summary>
    ''' Keyboard shortcuts for the action buttons. F2, F3 and F4 check the matching button's Enabled
    ''' flag first, so a paid instalment, which disables those buttons, cannot be saved, deleted or
    ''' paid by key either. F5 and F6 run without any such check.
    ''' </summary>
    Private Sub frm_cad_ct_rec_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            If bt_salvar.Enabled Then Rotina_Salvar()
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


    ''' <summary>
    ''' Enter is marked handled and replaced with a Tab keystroke, so pressing Enter moves focus to
    ''' the next field in tab order instead of reaching the control.
    ''' </summary>
    Private Sub frm_cad_ct_rec_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' The form is cleared before the lookup combos are filled, so the amount fields hold "0,00"
    ''' and the buttons are enabled before the user can type anything.
    ''' </summary>
    Private Sub frm_cad_ct_rec_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        limpar_form()
        Carregar_Cliente()
        Carregar_Banco()
        Carregar_Forma_Pagamento()
        Carregar_Centro_Custo()
        Carregar_Historico_Conta()
        Carregar_Tipos_de_Despesa()
    End Sub

    ''' <summary>
    ''' Unlike the other loaders, this one adds no blank first item and shows no warning when the
    ''' table is empty.
    ''' </summary>
    Private Sub Carregar_Tipos_de_Despesa()
        TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from tipo_despesa order by tipo_despesa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False
                cmb_tipo_despesa.Items.Add(TB.Fields("tipo_despesa").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' The blank first item lets the history field be left empty. An empty table leaves the combo
    ''' with no items at all.
    ''' </summary>
    Private Sub Carregar_Historico_Conta()
        TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from historico_conta order by descricao_historico", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_descricao_historico_conta.Items.Add("")
            While TB.EOF = False
                cmb_descricao_historico_conta.Items.Add(TB.Fields("descricao_historico").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' The list is cleared and rebuilt on each call. It holds only the accounts whose
    ''' ID_HISTORICO_CONTA equals the id currently in txt_id_historico_conta, so the history must be
    ''' chosen first for this list to match it.
    ''' </summary>
    Private Sub Carregar_Conta_Contabil()
        cmb_descricao_conta_contabil.Items.Clear()
        TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from conta_contabil WHERE ID_HISTORICO_CONTA = '" & Texto_Sql(txt_id_historico_conta.Text) & "' order by descricao_conta_contabil", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_descricao_conta_contabil.Items.Add("")
            While TB.EOF = False
                cmb_descricao_conta_contabil.Items.Add(TB.Fields("descricao_conta_contabil").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Fills the cost-centre combo with descriptions, not ids. The id is looked up later by
    ''' cmb_id_custo_LostFocus. An empty table triggers a warning because Rotina_Salvar refuses to
    ''' save without a cost centre.
    ''' </summary>
    Private Sub Carregar_Centro_Custo()
        TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from centro_custo order by descricao_ccusto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_id_custo.Items.Add("")
            While TB.EOF = False
                cmb_id_custo.Items.Add(TB.Fields("descricao_ccusto").Value)
                TB.MoveNext()
            End While
        Else
            MsgBox("Não existe centro de custo cadastrado. Cadastre um.", MsgBoxStyle.Critical, "Aviso.")
        End If
        TB.Close()
    End Sub

    Private Sub Carregar_Forma_Pagamento()
        TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from forma_pagamento order by descricao_fp", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_id_fp.Items.Add("")
            While TB.EOF = False
                cmb_id_fp.Items.Add(TB.Fields("descricao_fp").Value)
                TB.MoveNext()
            End While
        Else
            MsgBox("Não existe forma de pagamento cadastrado. Cadastre uma.", MsgBoxStyle.Critical, "Aviso.")
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' No warning is shown for an empty bank table, unlike the client, payment-method and
    ''' cost-centre loaders.
    ''' </summary>
    Private Sub Carregar_Banco()
        TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from banco order by descricao_banco", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_id_banco.Items.Add("")
            While TB.EOF = False
                cmb_id_banco.Items.Add(TB.Fields("descricao_banco").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Only company names reach the combo. The client id comes from cmb_razao_social_LostFocus,
    ''' which looks the name up again.
    ''' </summary>
    Private Sub Carregar_Cliente()
        TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_razao_social.Items.Add("")
            While TB.EOF = False
                cmb_razao_social.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            End While
        Else
            MsgBox("Não existe cliente cadastrado. Cadastre um.", MsgBoxStyle.Critical, "Aviso.")
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Amount boxes get "0,00" rather than empty text because Calcular_Titulo passes all four
    ''' straight to CDbl. Re-enabling the three buttons undoes the lock Atualizar_Form sets for a
    ''' paid instalment.
    ''' </summary>
    Private Sub limpar_form()
        txt_id_titulo.Text = ""

        txt_id_parcela.Text = ""
        txt_id_cliente.Text = ""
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
        txt_linha_digitavel.Text = ""
        txt_id_historico_conta.Text = ""
        cmb_descricao_historico_conta.Text = ""
        lbl_dc.Text = ""
        txt_id_conta_contabil.Text = ""
        cmb_descricao_conta_contabil.Text = ""
        lbl_lancar_balancete.Text = ""
        txt_id_permuta.Text = ""
        cmb_tipo_despesa.Text = ""
        bt_salvar.Enabled = True
        bt_excluir.Enabled = True
        bt_baixar.Enabled = True
    End Sub

    ''' <summary>
    ''' Turns the chosen description into its id by exact match on descricao_fp. When nothing
    ''' matches, a message is shown and txt_id_fp keeps whatever id it held before. The bank and
    ''' cost-centre handlers below follow the same pattern.
    ''' </summary>
    Private Sub cmb_id_fp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_id_fp.LostFocus
        If cmb_id_fp.Text <> "" Then
            TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from forma_pagamento where descricao_fp = '" & Texto_Sql(cmb_id_fp.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_id_fp.Text = TB.Fields("id_fp").Value
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Critical, "Erro.")
            End If
            TB.Close()
        End If
    End Sub

    Private Sub cmb_id_banco_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_id_banco.LostFocus
        If cmb_id_banco.Text <> "" Then
            TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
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

    Private Sub cmb_id_custo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_id_custo.LostFocus
        If cmb_id_custo.Text <> "" Then
            TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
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
    ''' SoNumeros returns 0 for a key it rejects, and marking the event handled drops that character
    ''' before it reaches the box.
    ''' </summary>
    Private Sub txt_valor_principal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_principal.KeyPress
        Dim tecla As Short
        tecla = Asc(e.KeyChar) : tecla = SoNumeros(tecla)
        If tecla = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Normalises the typed amount to two decimals and refreshes the total. For example, "1234,5"
    ''' becomes 1234.5 and is shown again as "1234,50" in the comma-decimal format the rest of the
    ''' form uses. An emptied box is reset to "0,00" so Calcular_Titulo can still convert it.
    ''' </summary>
    Private Sub txt_valor_principal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_principal.LostFocus
        If txt_valor_principal.Text <> "" Then
            Dim VR As Double
            VR = txt_valor_principal.Text
            txt_valor_principal.Text = VR.ToString("#0.00")
        Else
            txt_valor_principal.Text = "0,00"
        End If
        Calcular_Titulo()
    End Sub

    Private Sub txt_valor_juros_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_juros.KeyPress
        Dim tecla As Short
        tecla = Asc(e.KeyChar) : tecla = SoNumeros(tecla)
        If tecla = 0 Then e.Handled = True
    End Sub

    Private Sub txt_valor_juros_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_juros.LostFocus
        If txt_valor_juros.Text <> "" Then
            Dim VR As Double
            VR = txt_valor_juros.Text
            txt_valor_juros.Text = VR.ToString("#0.00")
        Else
            txt_valor_juros.Text = "0,00"
        End If
        Calcular_Titulo()
    End Sub

    Private Sub txt_valor_multa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_multa.KeyPress
        Dim tecla As Short
        tecla = Asc(e.KeyChar) : tecla = SoNumeros(tecla)
        If tecla = 0 Then e.Handled = True
    End Sub

    Private Sub txt_valor_multa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_multa.LostFocus
        If txt_valor_multa.Text <> "" Then
            Dim VR As Double
            VR = txt_valor_multa.Text
            txt_valor_multa.Text = VR.ToString("#0.00")
        Else
            txt_valor_multa.Text = "0,00"
        End If
        Calcular_Titulo()
    End Sub

    Private Sub txt_valor_desconto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_desconto.KeyPress
        Dim tecla As Short
        tecla = Asc(e.KeyChar) : tecla = SoNumeros(tecla)
        If tecla = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Discount is the last amount field. After formatting and recalculating, focus is sent to the
    ''' due date rather than following the tab order.
    ''' </summary>
    Private Sub txt_valor_desconto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_desconto.LostFocus
        If txt_valor_desconto.Text <> "" Then
            Dim VR As Double
            VR = txt_valor_desconto.Text
            txt_valor_desconto.Text = VR.ToString("#0.00")
        Else
            txt_valor_desconto.Text = "0,00"
        End If
        Calcular_Titulo()
        dt_data_vencimento.Focus()
    End Sub

    Private Sub txt_valor_total_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_total.KeyPress
        Dim tecla As Short
        tecla = Asc(e.KeyChar) : tecla = SoNumeros(tecla)
        If tecla = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Total is principal plus interest plus fine minus discount. For example, 100,00 + 2,50 + 1,00
    ''' - 0,50 gives 103, which is then reformatted to "103,00". Each operand must hold a number,
    ''' which the amount LostFocus handlers and limpar_form ensure.
    ''' </summary>
    Private Sub Calcular_Titulo()
        txt_valor_total.Text = (CDbl(txt_valor_principal.Text) + CDbl(txt_valor_juros.Text) + CDbl(txt_valor_multa.Text) - CDbl(txt_valor_desconto.Text))
        If txt_valor_desconto.Text <> "" Then
            Dim VR As Double
            VR = txt_valor_total.Text
            txt_valor_total.Text = VR.ToString("#0.00")
        End If
    End Sub

    ''' <summary>
    ''' Client id to company name. The sister handler on cmb_razao_social goes the opposite way, so
    ''' either field can be typed and the other follows.
    ''' </summary>
    Private Sub txt_id_cliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_cliente.LostFocus
        If txt_id_cliente.Text <> "" Then
            TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from cliente where id_cliente = '" & Texto_Sql(txt_id_cliente.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                cmb_razao_social.Text = TB.Fields("razao_social").Value
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Critical, "Erro.")
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Focus moves on to the principal amount after the lookup, whether or not the name was found
    ''' or entered.
    ''' </summary>
    Private Sub cmb_razao_social_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_razao_social.LostFocus
        If cmb_razao_social.Text <> "" Then
            TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from cliente where razao_social = '" & Texto_Sql(cmb_razao_social.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_id_cliente.Text = TB.Fields("id_cliente").Value
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Critical, "Erro.")
            End If
            TB.Close()
        End If
        txt_valor_principal.Focus()
    End Sub

    ''' <summary>
    ''' This is only a warning. Focus is not held and saving is not blocked when the due date
    ''' precedes the posting date.
    ''' </summary>
    Private Sub dt_data_vencimento_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dt_data_vencimento.LostFocus
        If dt_data_vencimento.Value < dt_data_lancamento.Value Then
            MsgBox("Não é ideal que a data de vencimento seja menor que a data de lançamento.", MsgBoxStyle.Critical, "Erro.")
        End If
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    Private Sub Rotina_Limpar()
        limpar_form()
        txt_id_titulo.Focus()
    End Sub

    ''' <summary>
    ''' Checks are made in order: title, instalment, client id and name, positive total, cost-centre
    ''' id. The first one that fails shows its message and stops. Only when every check passes is
    ''' the key pair looked up to choose between update and insert.
    ''' </summary>
    Private Sub Rotina_Salvar()
        If txt_id_titulo.Text <> "" Then
            If txt_id_parcela.Text <> "" Then
                If txt_id_cliente.Text <> "" And cmb_razao_social.Text <> "" Then
                    ' The text is converted to a number for the comparison, so the "0,00" left by
                    ' limpar_form fails it, and so does a total that discount has pushed to zero
                    ' or below.
                    If txt_valor_total.Text > 0 Then
                        If txt_id_custo.Text <> "" Then
                            TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                            ' This lookup only decides between Alterar_Bd and Gravar_BD. Those
                            ' functions build their own SQL from the form and do not use this
                            ' recordset.
                            TB.Open("Select * from ct_rec where id_titulo = '" & Texto_Sql(txt_id_titulo.Text) & "' and id_parcela = '" & Texto_Sql(txt_id_parcela.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                            Dim vSalvou_Ok As Boolean
                            If TB.RecordCount > 0 Then
                                vSalvou_Ok = Alterar_Bd()
                            Else
                                vSalvou_Ok = Gravar_BD()
                            End If
                            TB.Close()
                            ' Both save functions return True only after Execute succeeds. On an
                            ' error they show the message and fall out with the default False, so
                            ' the form keeps the user's data for another try.
                            If vSalvou_Ok Then
                                limpar_form()
                                txt_id_titulo.Focus()
                            End If
                        Else
                            MsgBox("Informar o centro de custo.", MsgBoxStyle.Information, "Erro.")
                        End If
                    Else
                        MsgBox("Informe o valor do título.", MsgBoxStyle.Critical, "Erro")
                        txt_valor_total.Focus()
                    End If
                Else
                    MsgBox("Informe os dados do cliente.", MsgBoxStyle.Critical, "Erro.")
                    txt_id_cliente.Focus()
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
    ''' Deletes the single row matching title and instalment after a Yes answer. Paid rows are
    ''' protected by the disabled button, which the F3 shortcut also respects.
    ''' </summary>
    Private Sub Rotina_Excluir()
        If txt_id_titulo.Text <> "" And txt_id_parcela.Text <> "" Then
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Erro.")
            If vPergunta = vbYes Then
                ' Removes every row with this title and instalment pair. It runs whether or not
                ' such a row exists, and the form is cleared afterwards either way.
                Conexao.Execute("delete from ct_rec where id_titulo = '" & Texto_Sql(txt_id_titulo.Text) & "' and id_parcela = '" & Texto_Sql(txt_id_parcela.Text) & "'")
                limpar_form()
                txt_id_titulo.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", MsgBoxStyle.Critical, "Erro.")
            txt_id_titulo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Titles are stored zero-padded to nine characters, so "123" becomes "000000123". This must
    ''' happen before the instalment's LostFocus builds its lookup, or the key pair would not match
    ''' stored rows.
    ''' </summary>
    Private Sub txt_id_titulo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_titulo.LostFocus
        If txt_id_titulo.Text <> "" Then
            txt_id_titulo.Text = txt_id_titulo.Text.PadLeft(9, "0")
        End If
    End Sub

    ''' <summary>
    ''' Marks the instalment paid. It writes the amounts, both due and payment dates, the payment
    ''' method, bank, cost centre, notes, boleto fields and exchange id, then sets status to 'Pago'.
    ''' Ledger, history and expense-type columns are not touched here.
    ''' </summary>
    Private Sub Rotina_Baixar()
        If txt_id_titulo.Text <> "" And txt_id_parcela.Text <> "" Then
            ' The error trap is armed only inside the branch that runs SQL. The Else path still
            ' reaches On Error GoTo 0 and Exit Sub, so it never falls into Trata_Erro.
            On Error GoTo Trata_Erro

            ' Each amount's comma decimal mark is swapped for a dot before quoting, so "1234,50"
            ' is sent as '1234.50'.
            sql = "update ct_rec set valor_principal = '" & Texto_Sql(Replace(txt_valor_principal.Text, ",", ".")) & "', " & _
                  "valor_juros = '" & Texto_Sql(Replace(txt_valor_juros.Text, ",", ".")) & "', " & _
                  "valor_multa = '" & Texto_Sql(Replace(txt_valor_multa.Text, ",", ".")) & "', " & _
                  "valor_desconto = '" & Texto_Sql(Replace(txt_valor_desconto.Text, ",", ".")) & "', " & _
                  "valor_total = '" & Texto_Sql(Replace(txt_valor_total.Text, ",", ".")) & "', " & _
                  "data_vencimento = '" & Format(dt_data_vencimento.Value, "yyyy-MM-dd") & "', " & _
                  "data_pagamento = '" & Format(dt_data_pagamento.Value, "yyyy-MM-dd") & "', " & _
                  "id_fp = '" & Texto_Sql(txt_id_fp.Text) & "', " & _
                  "id_banco = '" & Texto_Sql(txt_id_banco.Text) & "', " & _
                  "id_ccusto = '" & Texto_Sql(txt_id_custo.Text) & "', " & _
                  "observacao = '" & Texto_Sql(txt_observacao.Text) & "', " & _
                  "nosso_numero = '" & Texto_Sql(txt_nosso_numero.Text) & "', " & _
                  "boleto_numero = '" & Texto_Sql(txt_boleto_numero.Text) & "', " & _
                  "id_permuta = '" & Texto_Sql(txt_id_permuta.Text) & "', " & _
                  "status = 'Pago'" & _
                  " where id_titulo = '" & Texto_Sql(txt_id_titulo.Text) & "' and id_parcela = '" & Texto_Sql(txt_id_parcela.Text) & "'"
            Debug.Print(sql)
            Conexao.Execute(sql)
            limpar_form()
            txt_id_titulo.Focus()
        Else
            MsgBox("Selecione um registro para exclusão.", MsgBoxStyle.Critical, "Erro.")
            txt_id_titulo.Focus()
        End If
        On Error GoTo 0
        Exit Sub

Trata_Erro:
        MsgBox("Houve um problema na gravação do registro.Copie a próxima tela e envie para galteno@galteno.com",  _
                MsgBoxStyle.Critical, "Erro.")
        MsgBox(sql)
    End Sub

    ''' <summary>
    ''' Copies the current row of the already open ct_rec recordset in TB into the form. The caller
    ''' must open TB and place it on the wanted row first, and close it afterwards.
    ''' </summary>
    Private Sub Atualizar_Form()
        ' Any field that cannot be put into its control raises an error that is skipped. That
        ' control keeps its earlier content, and the remaining fields are still copied.
        On Error Resume Next
        txt_id_titulo.Text = TB.Fields("id_titulo").Value
        txt_id_parcela.Text = TB.Fields("id_parcela").Value
        txt_id_cliente.Text = TB.Fields("id_cliente").Value
        ' Name lookups use a separate recordset in TBPesq so that TB stays on the ct_rec row still
        ' being read by the lines below.
        TBPesq = New ADODB.Recordset : TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open("Select * from cliente where id_cliente = '" & Texto_Sql(txt_id_cliente.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            cmb_razao_social.Text = TBPesq.Fields("razao_social").Value
        End If
        TBPesq.Close()

        txt_valor_principal.Text = Format(TB.Fields("valor_principal").Value, "#0.00")
        txt_valor_juros.Text = Format(TB.Fields("valor_juros").Value, "#0.00")
        txt_valor_multa.Text = Format(TB.Fields("valor_multa").Value, "#0.00")
        txt_valor_desconto.Text = Format(TB.Fields("valor_desconto").Value, "#0.00")
        txt_valor_total.Text = Format(TB.Fields("valor_total").Value, "#0.00")
        ' Both date pickers take their values from the row, so the due-date warning is not raised
        ' by loading.
        dt_data_vencimento.Value = TB.Fields("data_vencimento").Value

        txt_id_fp.Text = TB.Fields("id_fp").Value
        TBPesq = New ADODB.Recordset : TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open("Select * from forma_pagamento where id_fp = '" & Texto_Sql(txt_id_fp.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            cmb_id_fp.Text = TBPesq.Fields("descricao_fp").Value
        End If
        TBPesq.Close()

        txt_id_banco.Text = TB.Fields("id_banco").Value
        TBPesq = New ADODB.Recordset : TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open("Select * from banco where id_banco = '" & Texto_Sql(txt_id_banco.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            cmb_id_banco.Text = TBPesq.Fields("descricao_banco").Value
        End If
        TBPesq.Close()

        txt_id_custo.Text = TB.Fields("id_ccusto").Value
        TBPesq = New ADODB.Recordset : TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open("Select * from centro_custo where id_ccusto = '" & Texto_Sql(txt_id_custo.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            cmb_id_custo.Text = TBPesq.Fields("descricao_ccusto").Value
        End If
        TBPesq.Close()

        txt_observacao.Text = TB.Fields("observacao").Value
        txt_nosso_numero.Text = TB.Fields("nosso_numero").Value
        txt_boleto_numero.Text = TB.Fields("boleto_numero").Value
        dt_data_lancamento.Value = TB.Fields("data_lancamento").Value
        dt_data_pagamento.Value = TB.Fields("data_pagamento").Value
        txt_status.Text = TB.Fields("status").Value
        ' The stored leitura_cheque column feeds the typeable-line box.
        ' txt_linha_digitavel_LostFocus searches on the same column.
        txt_linha_digitavel.Text = TB.Fields("leitura_cheque").Value
        ' A paid instalment locks save, delete and pay, by button or by F2, F3 or F4; any other
        ' instalment loaded unlocks them, and so does clearing the form.
        bt_salvar.Enabled = txt_status.Text <> "Pago"
        bt_excluir.Enabled = txt_status.Text <> "Pago"
        bt_baixar.Enabled = txt_status.Text <> "Pago"
        txt_id_historico_conta.Text = TB.Fields("id_historico_conta").Value
        cmb_descricao_historico_conta.Text = TB.Fields("descricao_historico").Value
        lbl_dc.Text = TB.Fields("d_c").Value
        txt_id_conta_contabil.Text = TB.Fields("id_conta_contabil").Value
        cmb_descricao_conta_contabil.Text = TB.Fields("descricao_conta_contabil").Value
        lbl_lancar_balancete.Text = TB.Fields("lancar_balancete").Value
        txt_id_permuta.Text = TB.Fields("id_permuta").Value
        cmb_tipo_despesa.Text = TB.Fields("tipo_despesa").Value
        ' Loading an instalment also switches the company shown on frm_menu to the one stored with
        ' the row. Later saves read the company from frm_menu, so a re-save keeps that company.
        frm_menu.TXT_ID_EMPRESA.Text = TB.Fields("id_empresa").Value
        frm_menu.CMB_RAZAO_EMPRESA.Text = TB.Fields("razao_social_empresa").Value
    End Sub

    ''' <summary>
    ''' Instalments are padded to three characters, so "1" becomes "001". Once both key fields are
    ''' filled, an existing row is loaded into the form. When no row is found the typed values stay,
    ''' ready for a new insert.
    ''' </summary>
    Private Sub txt_id_parcela_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_parcela.LostFocus
        If txt_id_parcela.Text <> "" Then
            txt_id_parcela.Text = txt_id_parcela.Text.PadLeft(3, "0")
        End If
        If txt_id_titulo.Text <> "" And txt_id_parcela.Text <> "" Then
            TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from ct_rec where id_titulo = '" & Texto_Sql(txt_id_titulo.Text) & "' and id_parcela = '" & Texto_Sql(txt_id_parcela.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Call Atualizar_Form()
            End If
            TB.Close()
        End If
        On Error GoTo 0
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        If vConexao_Ativa = "obp" Then
            End
        End If
        Rotina_Salvar()
    End Sub

    ''' <summary>
    ''' Inserts a new instalment from every form field plus the company shown on frm_menu. Returns
    ''' True only when Execute completes.
    ''' </summary>
    Private Function Gravar_BD() As Boolean
        On Error GoTo Trata_Erro
        ' New rows are always written with status 'Aberto' and with boleto_emitido and
        ' duplicata_emitida set to 'Não', whatever the form shows.
        sql = "insert into ct_rec(id_titulo,id_parcela,id_cliente,razao_social,valor_principal,valor_juros,valor_multa," & _
              "valor_desconto,valor_total,data_vencimento,id_fp,id_banco,id_ccusto, observacao,nosso_numero,boleto_numero,data_lancamento,data_pagamento,boleto_emitido,duplicata_emitida,status,leitura_cheque," & _
              " id_historico_conta,descricao_historico,d_c,id_conta_contabil,descricao_conta_contabil,lancar_balancete,id_permuta,tipo_despesa,id_empresa,razao_social_empresa,descricao_fp) values (" & _
              "'" & Texto_Sql(txt_id_titulo.Text) & "','" & Texto_Sql(txt_id_parcela.Text) & "', '" & Texto_Sql(txt_id_cliente.Text) & "','" & Texto_Sql(cmb_razao_social.Text) & "','" & Texto_Sql(Replace(txt_valor_principal.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_valor_juros.Text, ",", ".")) & "', '" & _
              Texto_Sql(Replace(txt_valor_multa.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_valor_desconto.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_valor_total.Text, ",", ".")) & "', '" & Format(dt_data_vencimento.Value, "yyyy-MM-dd") & "','" & _
              Texto_Sql(txt_id_fp.Text) & "','" & Texto_Sql(txt_id_banco.Text) & "','" & Texto_Sql(txt_id_custo.Text) & "','" & Texto_Sql(txt_observacao.Text) & "', '" & Texto_Sql(txt_nosso_numero.Text) & "','" & Texto_Sql(txt_boleto_numero.Text) & "','" & _
              Format(dt_data_lancamento.Value, "yyyy-MM-dd") & "', '" & Format(dt_data_pagamento.Value, "yyyy-MM-dd") & "', 'Não','Não','Aberto','" & Texto_Sql(txt_linha_digitavel.Text) & "','" & Texto_Sql(txt_id_historico_conta.Text) & "','" & _
              Texto_Sql(cmb_descricao_historico_conta.Text) & "', '" & Texto_Sql(lbl_dc.Text) & "', '" & Texto_Sql(txt_id_conta_contabil.Text) & "', '" & Texto_Sql(cmb_descricao_conta_contabil.Text) & "','" & Texto_Sql(lbl_lancar_balancete.Text) & "','" & Texto_Sql(txt_id_permuta.Text) & "','" & _
              Texto_Sql(cmb_tipo_despesa.Text) & "', '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "','" & Texto_Sql(frm_menu.CMB_RAZAO_EMPRESA.Text) & "','" & Texto_Sql(cmb_id_fp.Text) & "')"
        Debug.Print(sql)
        Conexao.Execute(sql)
        Gravar_BD = True
        On Error GoTo 0
        Exit Function

' The function result is never set on this path, so it returns False and Rotina_Salvar leaves the
' form filled. The second box shows the SQL text that failed.
Trata_Erro:
        MsgBox("Houve um problema na gravação do registro.Copie a próxima tela e envie para galteno@galteno.com", MsgBoxStyle.Critical, "Erro.")
        MsgBox(sql)
    End Function

    ''' <summary>
    ''' Updates an existing instalment. Client id and name, posting date, payment date and status
    ''' are not in the SET list, so changing them on the form has no effect through this path.
    ''' Status changes come only from Rotina_Baixar and Rotina_Extornar_Pagamento.
    ''' </summary>
    Private Function Alterar_Bd() As Boolean
        On Error GoTo Trata_Erro

        sql = "update ct_rec set valor_principal = '" & Texto_Sql(Replace(txt_valor_principal.Text, ",", ".")) & "', " & _
              "valor_juros = '" & Texto_Sql(Replace(txt_valor_juros.Text, ",", ".")) & "', " & _
              "valor_multa = '" & Texto_Sql(Replace(txt_valor_multa.Text, ",", ".")) & "', " & _
              "valor_desconto = '" & Texto_Sql(Replace(txt_valor_desconto.Text, ",", ".")) & "', " & _
              "valor_total = '" & Texto_Sql(Replace(txt_valor_total.Text, ",", ".")) & "', " & _
              "data_vencimento = '" & Format(dt_data_vencimento.Value, "yyyy-MM-dd") & "', " & _
              "id_fp = '" & Texto_Sql(txt_id_fp.Text) & "', " & _
              "id_banco = '" & Texto_Sql(txt_id_banco.Text) & "', " & _
              "id_ccusto = '" & Texto_Sql(txt_id_custo.Text) & "', " & _
              "observacao = '" & Texto_Sql(txt_observacao.Text) & "', " & _
              "nosso_numero = '" & Texto_Sql(txt_nosso_numero.Text) & "', " & _
              "boleto_numero = '" & Texto_Sql(txt_boleto_numero.Text) & "', " & _
              "leitura_cheque = '" & Texto_Sql(txt_linha_digitavel.Text) & "', " & _
              "id_historico_conta = '" & Texto_Sql(txt_id_historico_conta.Text) & "', " & _
              "descricao_historico = '" & Texto_Sql(cmb_descricao_historico_conta.Text) & "', " & _
              "id_permuta = '" & Texto_Sql(txt_id_permuta.Text) & "', " & _
              "d_c = '" & Texto_Sql(lbl_dc.Text) & "', " & _
              "id_conta_contabil = '" & Texto_Sql(txt_id_conta_contabil.Text) & "', " & _
              "descricao_conta_contabil = '" & Texto_Sql(cmb_descricao_conta_contabil.Text) & "', " & _
              "tipo_despesa = '" & Texto_Sql(cmb_tipo_despesa.Text) & "', " & _
              "id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "', " & _
              "razao_social_empresa = '" & Texto_Sql(frm_menu.CMB_RAZAO_EMPRESA.Text) & "', " & _
              "descricao_fp = '" & Texto_Sql(cmb_id_fp.Text) & "', " & _
              "lancar_balancete = '" & Texto_Sql(lbl_lancar_balancete.Text) & "'" & _
              " where id_titulo = '" & Texto_Sql(txt_id_titulo.Text) & "' and id_parcela = '" & Texto_Sql(txt_id_parcela.Text) & "'"
        Debug.Print(sql)
        Conexao.Execute(sql)
        Alterar_Bd = True
        On Error GoTo 0
        Exit Function

Trata_Erro:
        MsgBox("Houve um problema na gravação do registro.Copie a próxima tela e envie para galteno@galteno.com", MsgBoxStyle.Critical, "Erro.")
        MsgBox(sql)
    End Function

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub

    Private Sub bt_baixar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_baixar.Click
        Rotina_Baixar()
    End Sub

    Private Sub txt_boleto_numero_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_boleto_numero.LostFocus
    End Sub

    ''' <summary>
    ''' On success, Rotina_Extornar_Pagamento has already cleared the form, which re-enables the
    ''' buttons. These lines also re-enable them when no record was selected or the update failed,
    ''' in which case the form is left filled.
    ''' </summary>
    Private Sub bt_extorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_extorno.Click
        Rotina_Extornar_Pagamento()
        bt_salvar.Enabled = True
        bt_excluir.Enabled = True
        bt_baixar.Enabled = True
    End Sub

    ''' <summary>
    ''' Reverses a payment by setting status back to 'Aberto' for the key pair. The amounts, payment
    ''' date and other columns written by Rotina_Baixar remain as they were.
    ''' </summary>
    Private Sub Rotina_Extornar_Pagamento()
        If txt_id_titulo.Text <> "" And txt_id_parcela.Text <> "" Then
            On Error GoTo Trata_Erro

            sql = "update ct_rec set status = 'Aberto'" & _
                  " where id_titulo = '" & Texto_Sql(txt_id_titulo.Text) & "' and id_parcela = '" & Texto_Sql(txt_id_parcela.Text) & "'"
            Debug.Print(sql)
            Conexao.Execute(sql)
            limpar_form()
            txt_id_titulo.Focus()
        Else
            MsgBox("Selecione um registro para extorno de pagamento.", MsgBoxStyle.Critical, "Erro.")
            txt_id_titulo.Focus()
        End If
        On Error GoTo 0
        Exit Sub

Trata_Erro:
        MsgBox("Houve um problema na gravação do registro.Copie a próxima tela e envie para galteno@galteno.com", MsgBoxStyle.Critical, "Erro.")
        MsgBox(sql)
    End Sub

    ''' <summary>
    ''' Checks whether the typed line is already stored on any instalment. If the user accepts,
    ''' Atualizar_Form copies the recordset's current row, which is the first match, into the form.
    ''' </summary>
    Private Sub txt_linha_digitavel_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_linha_digitavel.LostFocus
        If txt_linha_digitavel.Text <> "" Then
            TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from ct_rec where leitura_cheque = '" & Texto_Sql(txt_linha_digitavel.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                vPesquisa0 = MsgBox("Foi encontrado um cheque. Deseja ver?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Cheque encontrado.")
                If vPesquisa0 = vbYes Then
                    Call Atualizar_Form()
                End If
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Fills the history id and its debit/credit marker from the chosen description. If no match is
    ''' found, focus is sent back to the combo so the user corrects it.
    ''' </summary>
    Private Sub cmb_descricao_historico_conta_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_descricao_historico_conta.LostFocus
        If cmb_descricao_historico_conta.Text <> "" Then
            TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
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

    ''' <summary>
    ''' Rebuilding the account list on focus means it always reflects the history id chosen just
    ''' before.
    ''' </summary>
    Private Sub cmb_descricao_conta_contabil_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_descricao_conta_contabil.GotFocus
        Carregar_Conta_Contabil()
    End Sub

    ''' <summary>
    ''' Fills the account id, the balance-sheet flag and the expense type from the chosen account. A
    ''' failing field is skipped, and the following ones are still filled.
    ''' </summary>
    Private Sub cmb_descricao_conta_contabil_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_descricao_conta_contabil.LostFocus
        If cmb_descricao_conta_contabil.Text <> "" Then
            TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from conta_contabil where descricao_conta_contabil = '" & Texto_Sql(cmb_descricao_conta_contabil.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                On Error Resume Next
                txt_id_conta_contabil.Text = TB.Fields("id_conta_contabil").Value
                ' The account table's somar_balancete value is what is later saved as
                ' lancar_balancete on the instalment.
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
    ''' Exchange ids are padded to nine characters, so "42" becomes "000000042". An unknown id only
    ''' brings up a message; the typed value stays and is saved.
    ''' </summary>
    Private Sub txt_id_permuta_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_permuta.LostFocus
        If txt_id_permuta.Text <> "" Then
            txt_id_permuta.Text = txt_id_permuta.Text.PadLeft(9, "0")
            TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from permuta where id_permuta = '" & Texto_Sql(txt_id_permuta.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount = 0 Then
                MsgBox("Não foi encontrado id da permuta.", MsgBoxStyle.Information, "Permuta.")
            End If
            TB.Close()
        End If
    End Sub

    Private Sub cmb_descricao_conta_contabil_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_descricao_conta_contabil.SelectedIndexChanged

    End Sub

    Private Sub txt_id_parcela_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_parcela.TextChanged

    End Sub

    ''' <summary>
    ''' Makes text safe to put between single quotes by first doubling backslashes, then doubling
    ''' quotes. For example, O'Neil\x becomes O''Neil\\x.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function
End Class
