''' <summary>
''' Works out a square-metre quantity as medida 1 × medida 2 × quantidade and hands it, with a text
''' description, to frm_cad_vendas. The three inputs accept only keys SoNumeros lets through and are
''' reformatted to three decimals when they lose focus. Calculating, by button or F2, fills
''' txt_medida_total, which transporting, by button or F3, then reads, so calculation must come
''' first; a successful transport closes this form.
''' </summary>
Public Class frm_sol_m2

    Private Sub txt_medida_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_medida_1.KeyPress

        Dim KeyAscii As Short = Asc(e.KeyChar)

        KeyAscii = SoNumeros(KeyAscii)

        ' SoNumeros returns 0 for a rejected key; marking the event handled keeps that character
        ' out of the box.
        If KeyAscii = 0 Then

            e.Handled = True

        End If

    End Sub

    Private Sub txt_medida_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_medida_1.LostFocus

        Dim valor As Double
        ' Empty text is skipped since CDbl would fail on it; otherwise the text is rewritten with
        ' three decimals, so 2 becomes 2.000 in the current culture's format.
        If txt_medida_1.Text <> "" Then
            valor = CDbl(txt_medida_1.Text)

            txt_medida_1.Text = valor.ToString("#0.000")
        End If

    End Sub

    Private Sub txt_medida_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_medida_2.KeyPress

        Dim KeyAscii As Short = Asc(e.KeyChar)

        KeyAscii = SoNumeros(KeyAscii)

        If KeyAscii = 0 Then

            e.Handled = True

        End If

    End Sub

    Private Sub txt_medida_2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_medida_2.LostFocus

        Dim valor As Double
        If txt_medida_2.Text <> "" Then
            valor = CDbl(txt_medida_2.Text)
            txt_medida_2.Text = valor.ToString("#0.000")
        End If

    End Sub

    Private Sub bt_calcular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_calcular.Click

        rotina_Calcular()

    End Sub


    Private Sub rotina_Calcular()

        ' Fields are checked in order medida 1, medida 2, quantidade; the first one that is empty
        ' or not positive shows its message and stops, and only the two measure failures move
        ' focus back.
        If txt_medida_1.Text <> "" AndAlso CDbl(txt_medida_1.Text) > 0 Then
            If txt_medida_2.Text <> "" AndAlso CDbl(txt_medida_2.Text) > 0 Then

                If txt_quantidade.Text <> "" AndAlso CDbl(txt_quantidade.Text) > 0 Then
                    ' For example 1.2, 0.5 and 3 give 1.800.
                    txt_medida_total.Text = Format((CDbl(txt_medida_1.Text) * CDbl(txt_medida_2.Text) * CDbl(txt_quantidade.Text)), "###0.000")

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

        ' A total that is zero or negative is not sent and, unlike an empty one, shows no message.
        If txt_medida_total.Text <> "" Then
            If CDbl(txt_medida_total.Text) > 0 Then
                frm_cad_vendas.txt_quantidade.Text = Format(CDbl(txt_medida_total.Text), "###0.000")
                ' With the values above the sales description reads 3.000 peça de 1.200 x 0.500 =
                ' 1.800/m2.
                frm_cad_vendas.txt_descricao_produto.Text = txt_quantidade.Text + " peça de " + txt_medida_1.Text + " x " + txt_medida_2.Text + " = " + txt_medida_total.Text + "/m2"
                frm_cad_vendas.txt_quantidade.Focus()
                Close()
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

        ' Enter is swallowed and replaced by a Tab so it moves to the next field.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub txt_quantidade_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_quantidade.KeyPress

        Dim KeyAscii As Short = Asc(e.KeyChar)

        KeyAscii = SoNumeros(KeyAscii)

        If KeyAscii = 0 Then

            e.Handled = True

        End If

    End Sub

    Private Sub txt_quantidade_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_quantidade.LostFocus

        Dim valor As Double
        ' Same three-decimal reformat as the measure boxes, applied to the piece count.
        If txt_quantidade.Text <> "" Then
            valor = CDbl(txt_quantidade.Text)

            txt_quantidade.Text = valor.ToString("#0.000")
        End If

    End Sub

    Private Sub frm_sol_m2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub txt_medida_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_medida_1.TextChanged

    End Sub
End Class
