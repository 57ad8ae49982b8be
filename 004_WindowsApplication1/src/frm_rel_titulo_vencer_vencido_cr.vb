' Collects range filters for company, client, cost center, payment form and status, and opens
' frm_rel_titulo_vencer_vencido_cr_mostra once the required ones are filled in. On load, client
' names from the cliente table fill both client combo boxes. F4 and the generate button run the
' same validation routine. Escape and the exit button close the form, and Enter moves focus the
' way Tab does. Cost-center and payment-form boxes are zero-padded to six characters when they
' lose focus.
Option Explicit On

Public Class frm_rel_titulo_vencer_vencido_cr



    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_titulo_vencer_vencido_cr_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F4 calls the same routine as bt_gerar, so keyboard and button paths validate
        ' identically.
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_titulo_vencer_vencido_cr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Marking the Enter keypress handled stops its default processing before SendKeys moves
        ' focus to the next control in tab order.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_titulo_vencer_vencido_cr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Call Carregar_Cliente()

    End Sub
    Private Sub Carregar_Cliente()
        ' TB and Conexao are declared outside this class. TB is replaced here and closed at the
        ' end. A client-side cursor makes RecordCount report the real row count.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' With no client rows, both combos stay empty.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                ' Both combos receive the same names in the same razao_social order, so an index
                ' points to the same client in each list.
                Me.cmb_cliente_inicial.Items.Add(TB.Fields("razao_social").Value)
                Me.cmb_cliente_final.Items.Add(TB.Fields("razao_social").Value)

                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub Rotina_Gerar()
        ' Blank company bounds become 000 and 999 and are written back into the boxes. Unlike the
        ' other fields, they never block generation.
        If TXT_EMPRESA_INICIAL.Text = "" Then TXT_EMPRESA_INICIAL.Text = "000"
        If TXT_EMPRESA_FINAL.Text = "" Then TXT_EMPRESA_FINAL.Text = "999"
        ' Checks run in this order: initial client, final client, both cost centers, status, then
        ' both payment forms. The first blank field shows a message and stops the routine. Except
        ' for the payment forms, it also moves focus to that field.
        If Me.cmb_cliente_inicial.Text <> "" Then
            If Me.cmb_cliente_final.Text <> "" Then
                If Me.txt_ccusto_inicial.Text <> "" Then
                    If Me.txt_ccusto_final.Text <> "" Then
                        If Me.cmb_status.Text <> "" Then
                            If Me.txt_fp_inicial.Text <> "" Then
                                If Me.txt_fp_final.Text <> "" Then


                                    ' Show opens the next form without blocking, so this form
                                    ' stays open behind it.
                                    frm_rel_titulo_vencer_vencido_cr_mostra.Show()
                                Else
                                    MsgBox("Escolha a forma de pagamento final.", MsgBoxStyle.Information, "Erro.")
                                End If

                            Else
                                MsgBox("Escolha a forma de pagamento inicial", MsgBoxStyle.Information, "Erro.")
                            End If
                        Else
                            MsgBox("Escolha o status do título.", MsgBoxStyle.Critical, "Erro.")
                            Me.cmb_status.Focus()
                        End If
                    Else
                        MsgBox("Escolha o centro de custo final.", MsgBoxStyle.Critical, "Erro.")
                        Me.txt_ccusto_final.Focus()
                    End If
                Else
                    MsgBox("Escolha o centro de custo inicial.", MsgBoxStyle.Critical, "Erro.")
                    Me.txt_ccusto_inicial.Focus()
                End If
            Else
                MsgBox("Escolha o cliente final.", MsgBoxStyle.Critical, "Erro.")
                Me.cmb_cliente_final.Focus()
            End If
        Else
            MsgBox("Escolha o cliente inicial.", MsgBoxStyle.Critical, "Erro.")
            Me.cmb_cliente_inicial.Focus()
        End If
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Call Rotina_Gerar()
    End Sub

    Private Sub txt_ccusto_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ccusto_inicial.LostFocus
        If Me.txt_ccusto_inicial.Text <> "" Then
            ' For example, "42" becomes "000042". Text of six or more characters is left
            ' unchanged. A blank box is skipped and stays blank, so Rotina_Gerar still rejects it.
            Me.txt_ccusto_inicial.Text = Me.txt_ccusto_inicial.Text.PadLeft(6, "0")
        End If
    End Sub

    Private Sub txt_ccusto_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ccusto_final.LostFocus
        If Me.txt_ccusto_final.Text <> "" Then
            Me.txt_ccusto_final.Text = Me.txt_ccusto_final.Text.PadLeft(6, "0")
        End If
    End Sub

    Private Sub txt_fp_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_fp_inicial.LostFocus
        If Me.txt_fp_inicial.Text <> "" Then
            ' The payment-form boxes use the same six-character zero padding as the cost-center
            ' boxes.
            Me.txt_fp_inicial.Text = Me.txt_fp_inicial.Text.PadLeft(6, "0")
        End If
    End Sub

    Private Sub txt_fp_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_fp_final.LostFocus
        If Me.txt_fp_final.Text <> "" Then
            Me.txt_fp_final.Text = Me.txt_fp_final.Text.PadLeft(6, "0")
        End If
    End Sub

End Class
