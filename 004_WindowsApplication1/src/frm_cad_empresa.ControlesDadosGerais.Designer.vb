Partial Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl

    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage

    Friend WithEvents cmb_bandeira As System.Windows.Forms.ComboBox

    Friend WithEvents Label19 As System.Windows.Forms.Label

    Friend WithEvents txt_mensagem_venda As System.Windows.Forms.TextBox

    Friend WithEvents txt_mensagem_sistema As System.Windows.Forms.TextBox

    Friend WithEvents Label18 As System.Windows.Forms.Label

    Friend WithEvents Label17 As System.Windows.Forms.Label

    Friend WithEvents grp_dados_empresa As System.Windows.Forms.GroupBox

    Friend WithEvents txt_ie As System.Windows.Forms.TextBox

    Friend WithEvents Label16 As System.Windows.Forms.Label

    Friend WithEvents txt_cnpj As System.Windows.Forms.TextBox

    Friend WithEvents Label15 As System.Windows.Forms.Label

    Friend WithEvents txt_site As System.Windows.Forms.TextBox

    Friend WithEvents txt_email As System.Windows.Forms.TextBox

    Friend WithEvents Label14 As System.Windows.Forms.Label

    Friend WithEvents Label13 As System.Windows.Forms.Label

    Friend WithEvents txt_telefone_2 As System.Windows.Forms.TextBox

    Friend WithEvents Label12 As System.Windows.Forms.Label

    Friend WithEvents txt_fax As System.Windows.Forms.TextBox

    Friend WithEvents txt_telefone_1 As System.Windows.Forms.TextBox

    Friend WithEvents Label11 As System.Windows.Forms.Label

    Friend WithEvents lbl_codigo_pais As System.Windows.Forms.Label

    Friend WithEvents cmb_pais As System.Windows.Forms.ComboBox

    Friend WithEvents Label9 As System.Windows.Forms.Label

    Friend WithEvents txt_cep As System.Windows.Forms.TextBox

    Friend WithEvents Label8 As System.Windows.Forms.Label

    Friend WithEvents lbl_codigo_cidade As System.Windows.Forms.Label

    Friend WithEvents cmb_cidade As System.Windows.Forms.ComboBox

    Friend WithEvents Label6 As System.Windows.Forms.Label

    Friend WithEvents cmb_uf As System.Windows.Forms.ComboBox

    Friend WithEvents Label5 As System.Windows.Forms.Label

    Friend WithEvents txt_bairro As System.Windows.Forms.TextBox

    Friend WithEvents Label1 As System.Windows.Forms.Label

    Friend WithEvents txt_endereco_numero As System.Windows.Forms.TextBox

    Friend WithEvents txt_endereco As System.Windows.Forms.TextBox

    Friend WithEvents txt_nome_fantasia As System.Windows.Forms.TextBox

    Friend WithEvents txt_razao_social As System.Windows.Forms.TextBox

    Friend WithEvents Label4 As System.Windows.Forms.Label

    Friend WithEvents Label3 As System.Windows.Forms.Label

    Friend WithEvents Label2 As System.Windows.Forms.Label

    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage

    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage

    Friend WithEvents txt_maior_desconto As System.Windows.Forms.TextBox

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox

    Friend WithEvents txt_margem_minima_varejo As System.Windows.Forms.TextBox

    Friend WithEvents txt_margem_minima_atacado As System.Windows.Forms.TextBox

    Friend WithEvents Label22 As System.Windows.Forms.Label

    Friend WithEvents Label21 As System.Windows.Forms.Label

    Friend WithEvents Label20 As System.Windows.Forms.Label

    Friend WithEvents cmb_verificar_montagem As System.Windows.Forms.ComboBox

    Friend WithEvents cmb_emitir_anexo As System.Windows.Forms.ComboBox

    Friend WithEvents cmb_emitir_contrato As System.Windows.Forms.ComboBox

    Friend WithEvents cmb_sistema_comissao As System.Windows.Forms.ComboBox

    Friend WithEvents cmb_obrigatorio_dados_cliente As System.Windows.Forms.ComboBox

    Friend WithEvents cmb_imprimir_em As System.Windows.Forms.ComboBox

    Friend WithEvents cmb_descricao_obrigatoria_produto As System.Windows.Forms.ComboBox

    Friend WithEvents Label30 As System.Windows.Forms.Label

    Friend WithEvents Label29 As System.Windows.Forms.Label

    Friend WithEvents Label28 As System.Windows.Forms.Label

    Friend WithEvents Label27 As System.Windows.Forms.Label

    Friend WithEvents Label26 As System.Windows.Forms.Label

    Friend WithEvents Label25 As System.Windows.Forms.Label

    Friend WithEvents Label24 As System.Windows.Forms.Label

    Friend WithEvents txt_qtd_max_parc_vista As System.Windows.Forms.TextBox

    Friend WithEvents Label23 As System.Windows.Forms.Label

    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox

    Friend WithEvents Label31 As System.Windows.Forms.Label

    Friend WithEvents Label32 As System.Windows.Forms.Label

    Friend WithEvents txt_prox_fecha_cx As System.Windows.Forms.TextBox
End Class
