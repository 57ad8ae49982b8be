' Handles follow-up actions on the sales form, keyed by the sale ID typed in txt_id_venda_pesq.
' Most buttons check that this box is filled before opening a related form, and two buttons write
' today's date into a column of the acompanhamento table for that sale. Three LostFocus handlers
' turn a user name picked in a combo into its id_usuario, using the shared recordset TBPesq and
' connection Conexao. Values typed by the user have backslashes and single quotes doubled before
' being placed inside the SQL text.
Imports ADODB

Partial Public Class frm_cad_vendas
    Inherits System.Windows.Forms.Form

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If txt_id_venda_pesq.Text <> "" Then
            ' This opens only when a sale ID is present, so the discount form has a sale to attach
            ' the commission discount to.
            frm_cad_descontos_venda.Show()
        Else
            MsgBox("Informe o pedido de venda que será usado para ser informado o desconto para calculo de comissão.", MsgBoxStyle.Information, "Informação.")
            txt_id_venda_pesq.Focus()
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' This opens the receipt form without checking the sale ID box.
        frm_cad_recibo.Show()
    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        ' An empty ID makes this do nothing, with no message shown, unlike the other
        ' sale-dependent buttons.
        If txt_id_venda_pesq.Text <> "" Then
            frm_cad_alteracao_data_venda.Show()
        End If
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If txt_id_venda_pesq.Text <> "" Then
            frm_cad_cheques_venda.Show()
        Else
            MsgBox("Informe o código do pedido.", MsgBoxStyle.Information, "Informação.")
            txt_id_venda_pesq.Focus()
        End If
    End Sub

    Private Sub bt_promissoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_promissoria.Click
        ' The parent is set before Show so the promissory form opens inside the main menu window.
        frm_cad_promissoria.MdiParent = frm_menu
        frm_cad_promissoria.Show()
    End Sub

    Private Sub txt_endereco_entrega_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_endereco_entrega.LostFocus
        ' This fills in a default only when the delivery box is still empty, so typed text is
        ' kept. For example, address "Rua A, 10" and neighbourhood "Centro" become "Rua A, 10 -
        ' Centro". If both client fields are empty, the result is " - ".
        If Me.txt_endereco_entrega.Text = "" Then
            Me.txt_endereco_entrega.Text = Me.txt_endereco_cliente.Text & " - " & Me.txt_bairro_cliente.Text
        End If
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If txt_id_venda_pesq.Text <> "" Then
            frm_rel_carne_mostra.Show()
        Else
            MsgBox("Escolha o titulo para fazer a impressão do carne.", MsgBoxStyle.Information, "Informação.")
        End If
    End Sub

    Private Sub Zerando_Dados_Acompanhamento()
        ' These eight shared follow-up date strings are reset to empty strings.
        vEntrega_Inicial_str = ""
        vConferencia_Medida_str = ""
        vLiberacao_Financeira_str = ""
        vRevisao_Projeto_str = ""
        vImplantacao_Pedido_str = ""
        vChegada_Mercadoria_str = ""
        vProgramacao_Entrega_str = ""
        vProgramacao_Montagem_str = ""
    End Sub

    Private Sub bt_conferencia_medida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_conferencia_medida.Click
        If txt_id_venda_pesq.Text <> "" Then
            ' The date is written as four-digit year, month and day. An ID that matches no row
            ' updates nothing and raises no error, so the confirmation below still appears.
            sql = "update acompanhamento set conferencia_medida_real = '" & Format(Now, "yyyy-MM-dd") & "' where id_venda = '" & Replace(Replace(txt_id_venda_pesq.Text, "\", "\\"), "'", "''") & "'"
            Conexao.Execute(sql)
            MsgBox("Conferência de medida real informada.", MsgBoxStyle.Information, "Informação.")
            ' The ID box is cleared after each stamp, so the next action needs the ID typed again.
            txt_id_venda_pesq.Text = ""
        Else
            MsgBox("Escolha o ID para fazer a conferência da medida real.", MsgBoxStyle.Information, "Informação")
        End If
    End Sub

    Private Sub bt_revisao_projeto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_revisao_projeto.Click
        If txt_id_venda_pesq.Text <> "" Then
            ' This uses the same pattern as the measurement stamp but writes revisao_projeto_real.
            ' The else branch reuses the measurement message.
            sql = "update acompanhamento set revisao_projeto_real = '" & Format(Now, "yyyy-MM-dd") & "' where id_venda = '" & Replace(Replace(txt_id_venda_pesq.Text, "\", "\\"), "'", "''") & "'"
            Conexao.Execute(sql)
            MsgBox("Revisão de projeto real informada.", MsgBoxStyle.Information, "Informação.")
            txt_id_venda_pesq.Text = ""
        Else
            MsgBox("Escolha o ID para fazer a conferência da medida real.", MsgBoxStyle.Information, "Informação")
        End If
    End Sub

    Private Sub cmb_usuario_2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_usuario_2.LostFocus
        ' Any failure in the lookup jumps to ErrPesq, which shows a generic search error.
        On Error GoTo ErrPesq

        If Me.cmb_usuario_2.Text <> "" Then
            TBPesq = New Recordset
            ' A client-side cursor makes RecordCount hold the real row count, which the check
            ' below depends on.
            TBPesq.CursorLocation = CursorLocationEnum.adUseClient
            TBPesq.Open("select * from usuario where nome = '" & Replace(Replace(Me.cmb_usuario_2.Text, "\", "\\"), "'", "''") & "'", Conexao, CursorTypeEnum.adOpenDynamic,
                                            LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                ' If several users share the name, the first row returned supplies the ID.
                Me.txt_usuario_2.Text = TBPesq.Fields("id_usuario").Value
            Else
                MsgBox("Usuário não encontrado.", MsgBoxStyle.Critical, "Erro.")
            End If
            TBPesq.Close()
        End If

        ' The handler is switched off before the normal exit, so errors after this point are not
        ' caught by ErrPesq.
        On Error GoTo 0
        Exit Sub

ErrPesq:
        MsgBox("Erro de pesquisa.", MsgBoxStyle.Critical, "Erro")
    End Sub

    Private Sub cmb_usuario_3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_usuario_3.LostFocus
        On Error GoTo ErrPesq

        If Me.cmb_usuario_3.Text <> "" Then
            TBPesq = New Recordset
            TBPesq.CursorLocation = CursorLocationEnum.adUseClient
            ' This is the same name-to-ID lookup as for cmb_usuario_2, filling txt_usuario_3
            ' instead.
            TBPesq.Open("select * from usuario where nome = '" & Replace(Replace(Me.cmb_usuario_3.Text, "\", "\\"), "'", "''") & "'", Conexao, CursorTypeEnum.adOpenDynamic,
                                            LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                Me.txt_usuario_3.Text = TBPesq.Fields("id_usuario").Value
            Else
                MsgBox("Usuário não encontrado.", MsgBoxStyle.Critical, "Erro.")
            End If
            TBPesq.Close()
        End If

        On Error GoTo 0
        Exit Sub

ErrPesq:
        MsgBox("Erro de pesquisa.", MsgBoxStyle.Critical, "Erro")
    End Sub

    Private Sub cmb_captador_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_captador.LostFocus
        On Error GoTo ErrPesq

        If Me.cmb_captador.Text <> "" Then
            TBPesq = New Recordset
            TBPesq.CursorLocation = CursorLocationEnum.adUseClient
            ' This is the same lookup again, storing the chosen captador's id_usuario in
            ' txt_captador.
            TBPesq.Open("select * from usuario where nome = '" & Replace(Replace(Me.cmb_captador.Text, "\", "\\"), "'", "''") & "'", Conexao, CursorTypeEnum.adOpenDynamic,
                                            LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                Me.txt_captador.Text = TBPesq.Fields("id_usuario").Value
            Else
                MsgBox("Usuário não encontrado.", MsgBoxStyle.Critical, "Erro.")
            End If
            TBPesq.Close()
        End If

        On Error GoTo 0
        Exit Sub

ErrPesq:
        MsgBox("Erro de pesquisa.", MsgBoxStyle.Critical, "Erro")
    End Sub

    ''' <summary>
    ''' This handler has an empty body, so changing the payment method triggers nothing here.
    ''' </summary>
    Private Sub cmb_fp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_fp.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' This handler also has an empty body, so the ID box is only read when a button is clicked.
    ''' </summary>
    Private Sub txt_id_venda_pesq_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_id_venda_pesq.TextChanged

    End Sub
End Class
