''' <summary>
''' Computes a square-metre total from two measures and a piece count, then hands it to
''' frm_cad_vendas. The three inputs drop any key that SoNumeros maps to 0 and are reformatted to
''' three decimals on losing focus. rotina_Calcular (button or F2) checks medida 1, medida 2 and
''' quantity in that order, stops at the first empty or non-positive one, and otherwise multiplies
''' them: 2.5 × 1.2 × 3 gives 9.000. rotina_transportar (button or F3) copies a positive total and a
''' description into the sales form, focuses its quantity and closes this form; Enter becomes Tab.
''' </summary>
Public Class frm_sol_m2

    Private Sub txt_medida_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_medida_1.KeyPress
        Dim KeyAscii As Short

        KeyAscii = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_medida_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_medida_1.LostFocus
        Dim dMedida As Double

        If txt_medida_1.Text <> "" Then
            dMedida = CDbl(txt_medida_1.Text)
            txt_medida_1.Text = dMedida.ToString("#0.000") ' se estiver prenchida então formate
        End If
    End Sub

    Private Sub txt_medida_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_medida_2.KeyPress
        Dim KeyAscii As Short

        KeyAscii = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_medida_2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_medida_2.LostFocus
        Dim dMedida As Double

        If txt_medida_2.Text <> "" Then
            dMedida = CDbl(txt_medida_2.Text)
            txt_medida_2.Text = dMedida.ToString("#0.000") ' se estiver prenchida então formate
        End If
    End Sub

    Private Sub bt_calcular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_calcular.Click
        rotina_Calcular()
    End Sub

    Private Sub rotina_Calcular()
        If txt_medida_1.Text <> "" AndAlso CDbl(txt_medida_1.Text) > 0 Then
            If txt_medida_2.Text <> "" AndAlso CDbl(txt_medida_2.Text) > 0 Then
                If txt_quantidade.Text <> "" AndAlso CDbl(txt_quantidade.Text) > 0 Then
                    txt_medida_total.Text = Format(CDbl(txt_medida_1.Text) * CDbl(txt_medida_2.Text) * CDbl(txt_quantidade.Text), "###0.000")
                Else
                    MsgBox("Informe a quantidade de produto que será feita.", MsgBoxStyle.Information, "Informação.")
                End If
            Else
                MsgBox("Informe um valor válido para medida 2.", MsgBoxStyle.Information, "Informação.")
                txt_medida_2.Focus()
            End If
        Else
            MsgBox("Informe um valor válido para medida 1.", MsgBoxStyle.Information, "Informação.")
            txt_medida_1.Focus()
        End If
    End Sub

    Private Sub bt_transportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_transportar.Click
        rotina_transportar()
    End Sub

    Private Sub rotina_transportar()
        If txt_medida_total.Text <> "" Then
            If CDbl(txt_medida_total.Text) > 0 Then
                frm_cad_vendas.txt_quantidade.Text = Format(CDbl(txt_medida_total.Text), "###0.000")
                frm_cad_vendas.txt_descricao_produto.Text = txt_quantidade.Text & " peça de " & txt_medida_1.Text & " x " & txt_medida_2.Text & " = " & txt_medida_total.Text & "/m2"
                frm_cad_vendas.txt_quantidade.Focus()
                Me.Close()
            End If
        Else
            MsgBox("Não existe valor a transportar.", MsgBoxStyle.Information, "Informação.")
        End If
    End Sub

    Private Sub frm_sol_m2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            rotina_Calcular()
        ElseIf e.KeyCode = Keys.F3 Then
            rotina_transportar()
        End If
    End Sub


    Private Sub frm_sol_m2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txt_quantidade_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_quantidade.KeyPress
        Dim KeyAscii As Short

        KeyAscii = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_quantidade_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_quantidade.LostFocus
        Dim dQuantidade As Double

        If txt_quantidade.Text <> "" Then
            dQuantidade = CDbl(txt_quantidade.Text)
            txt_quantidade.Text = dQuantidade.ToString("#0.000") ' se estiver prenchida então formate
        End If
    End Sub

    Private Sub frm_sol_m2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub txt_medida_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_medida_1.TextChanged

    End Sub
End Class
