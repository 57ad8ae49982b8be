''' <summary>
''' Lets the user pick the carcass and finish wood, thickness, colour, finish type and hardware for
''' the product chosen on frm_cad_vender, and builds a running Portuguese description from those
''' choices. Load copies the product name from frm_cad_vender and fills the fixed combo lists. Each
''' combo selection change and each text box focus loss calls Montar_Descricao_Produto, which
''' rebuilds the whole description from the current control values. Button6 hands the finished text
''' back to frm_cad_vender through its default instance and closes this form.
''' </summary>
Public Class frm_vender_escolha

    Private Sub BT_SAIR_Click(sender As Object, e As EventArgs) Handles BT_SAIR.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The text fields are blanked before the lists are filled. A blank entry heads each list so
    ''' the user can pick it to drop that part from the description again.
    ''' </summary>
    Private Sub frm_vender_escolha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbl_produto.Text = frm_cad_vender.CMB_NOME_PRODUTO.Text
        cmb_madeira_caixaria.Text = ""
        cmb_espessura_caixaria.Text = ""
        txt_cor_caixaria.Text = ""

        cmb_madeira_acabamento.Text = ""
        cmb_espessura_acabamento.Text = ""
        txt_cor_acabamento.Text = ""
        txt_corredica_acabamento.Text = ""
        txt_dobradica_acabamento.Text = ""

        cmb_madeira_caixaria.Items.Add("")
        cmb_madeira_caixaria.Items.Add("MDF")
        cmb_madeira_caixaria.Items.Add("MDP")

        cmb_madeira_acabamento.Items.Add("")
        cmb_madeira_acabamento.Items.Add("MDF")
        cmb_madeira_acabamento.Items.Add("MDP")

        cmb_espessura_caixaria.Items.Add("")
        cmb_espessura_caixaria.Items.Add("15mm")
        cmb_espessura_caixaria.Items.Add("18mm")
        cmb_espessura_caixaria.Items.Add("25mm")

        cmb_espessura_acabamento.Items.Add("")
        cmb_espessura_acabamento.Items.Add("15mm")
        cmb_espessura_acabamento.Items.Add("18mm")
        cmb_espessura_acabamento.Items.Add("25mm")

    End Sub

    ''' <summary>
    ''' Each non-empty control adds a phrase that starts with a space. An empty control leaves its
    ''' String variable as Nothing, which concatenates as an empty string, so that phrase is left
    ''' out. For example, product "ARMARIO", carcass wood MDF and carcass thickness 18mm, with
    ''' everything else empty, gives "ARMARIO  com caixaria em MDF espessura de 18mm".
    ''' </summary>
    Private Sub Montar_Descricao_Produto()
        Dim p, m2, m3, m4, m5, em_acabamento, m7, corredica, dobradica, tipo_ac As String
        If lbl_produto.Text <> "" Then
            p = p
        End If
        If cmb_madeira_caixaria.Text <> "" Then
            m2 = " com caixaria em " & cmb_madeira_caixaria.Text
        End If
        If cmb_espessura_caixaria.Text <> "" Then
            m3 = " espessura de " & cmb_espessura_caixaria.Text
        End If
        If txt_cor_caixaria.Text <> "" Then
            m4 = " na cor " & txt_cor_caixaria.Text
        End If
        If cmb_madeira_acabamento.Text <> "" Then
            m5 = " e acabamento com madeira " & cmb_madeira_acabamento.Text
        End If
        If cmb_espessura_acabamento.Text <> "" Then
            em_acabamento = " espessura de " & cmb_espessura_acabamento.Text
        End If

        If cmb_acabamento.Text <> "" Then
            tipo_ac = " e acabamento do tipo " & cmb_acabamento.Text
        End If

        If txt_cor_acabamento.Text <> "" Then
            m7 = " na cor " & txt_cor_acabamento.Text
        End If
        If txt_corredica_acabamento.Text <> "" Then
            corredica = " com corrediça " & txt_corredica_acabamento.Text
        End If
        If txt_dobradica_acabamento.Text <> "" Then
            dobradica = " e dobradiça " & txt_dobradica_acabamento.Text
        End If
        ' Phrases are joined in a fixed order: carcass wood, thickness and colour, then finish
        ' wood, thickness, finish type, finish colour, runner and hinge. Reordering this line
        ' changes the sentence the buyer sees.
        txt_descricao_produto.Text = lbl_produto.Text & " " & m2 & m3 & m4 & m5 & em_acabamento & tipo_ac & m7 & corredica & dobradica
    End Sub


    ''' <summary>
    ''' The description is rebuilt from every field on each change, so the result never depends on
    ''' the order in which the user fills the fields in.
    ''' </summary>
    Private Sub cmb_madeira_caixaria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_madeira_caixaria.SelectedIndexChanged
        Montar_Descricao_Produto()
    End Sub

    Private Sub cmb_madeira_caixaria_Click(sender As Object, e As EventArgs) Handles cmb_madeira_caixaria.Click
    End Sub

    Private Sub cmb_espessura_caixaria_Click(sender As Object, e As EventArgs) Handles cmb_espessura_caixaria.Click
    End Sub

    Private Sub cmb_madeira_acabamento_Click(sender As Object, e As EventArgs) Handles cmb_madeira_acabamento.Click
    End Sub

    Private Sub cmb_espessura_acabamento_Click(sender As Object, e As EventArgs) Handles cmb_espessura_acabamento.Click
    End Sub

    ''' <summary>
    ''' Upper-cases the description before copying it into frm_cad_vender. It then moves focus to
    ''' that form's unit value box so entry can continue there after this form closes.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        txt_descricao_produto.Text = txt_descricao_produto.Text.ToUpper
        frm_cad_vender.TXT_DESCRICAO_PRODUTO.Text = txt_descricao_produto.Text
        frm_cad_vender.TXT_VALOR_UNITARIO.Focus()
        Me.Close()
    End Sub


    ''' <summary>
    ''' The free-text boxes rebuild on LostFocus rather than on every keystroke, so the description
    ''' updates once the user leaves the box.
    ''' </summary>
    Private Sub txt_cor_caixaria_LostFocus(sender As Object, e As EventArgs) Handles txt_cor_caixaria.LostFocus
        Montar_Descricao_Produto()
    End Sub

    Private Sub txt_cor_acabamento_LostFocus(sender As Object, e As EventArgs) Handles txt_cor_acabamento.LostFocus
        Montar_Descricao_Produto()
    End Sub

    Private Sub txt_dobradica_acabamento_LostFocus(sender As Object, e As EventArgs) Handles txt_dobradica_acabamento.LostFocus
        Montar_Descricao_Produto()
    End Sub

    Private Sub txt_corredica_acabamento_LostFocus(sender As Object, e As EventArgs) Handles txt_corredica_acabamento.LostFocus
        Montar_Descricao_Produto()
    End Sub

    Private Sub cmb_espessura_acabamento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_espessura_acabamento.SelectedIndexChanged
        Montar_Descricao_Produto()
    End Sub

    Private Sub cmb_acabamento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_acabamento.SelectedIndexChanged
        Montar_Descricao_Produto()
    End Sub

    Private Sub cmb_acabamento_Click(sender As Object, e As EventArgs) Handles cmb_acabamento.Click
    End Sub

    Private Sub cmb_espessura_caixaria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_espessura_caixaria.SelectedIndexChanged
        Montar_Descricao_Produto()
    End Sub

    Private Sub cmb_madeira_acabamento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_madeira_acabamento.SelectedIndexChanged
        Montar_Descricao_Produto()
    End Sub

End Class
