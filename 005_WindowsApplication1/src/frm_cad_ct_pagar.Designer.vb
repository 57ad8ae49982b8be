<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_ct_pagar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txt_boleto_numero = New System.Windows.Forms.TextBox()
        Me.txt_nosso_numero = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt_observacao = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmb_id_banco = New System.Windows.Forms.ComboBox()
        Me.cmb_id_custo = New System.Windows.Forms.ComboBox()
        Me.cmb_id_fp = New System.Windows.Forms.ComboBox()
        Me.txt_id_banco = New System.Windows.Forms.TextBox()
        Me.txt_id_custo = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_id_fp = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.dt_data_lancamento = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_valor_principal = New System.Windows.Forms.TextBox()
        Me.txt_valor_juros = New System.Windows.Forms.TextBox()
        Me.txt_valor_multa = New System.Windows.Forms.TextBox()
        Me.txt_valor_total = New System.Windows.Forms.TextBox()
        Me.txt_valor_desconto = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmb_razao_social = New System.Windows.Forms.ComboBox()
        Me.txt_id_fornecedor = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dt_data_pagamento = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_status = New System.Windows.Forms.TextBox()
        Me.txt_id_parcela = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dt_data_vencimento = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_id_titulo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_lancar_balancete = New System.Windows.Forms.Label()
        Me.lbl_dc = New System.Windows.Forms.Label()
        Me.cmb_descricao_conta_contabil = New System.Windows.Forms.ComboBox()
        Me.cmb_descricao_historico_conta = New System.Windows.Forms.ComboBox()
        Me.txt_id_conta_contabil = New System.Windows.Forms.TextBox()
        Me.txt_id_historico_conta = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txt_id_permuta = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmb_tipo_despesa = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.bt_extorno = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_baixar = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.txt_parcela_2 = New System.Windows.Forms.TextBox()
        Me.pnl_informacao = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txt_dias_calculo = New System.Windows.Forms.TextBox()
        Me.txt_dia_fixo = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnl_informacao.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_boleto_numero
        '
        Me.txt_boleto_numero.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_boleto_numero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_boleto_numero.Location = New System.Drawing.Point(456, 441)
        Me.txt_boleto_numero.MaxLength = 50
        Me.txt_boleto_numero.Name = "txt_boleto_numero"
        Me.txt_boleto_numero.Size = New System.Drawing.Size(460, 20)
        Me.txt_boleto_numero.TabIndex = 21
        Me.txt_boleto_numero.Text = "18"
        '
        'txt_nosso_numero
        '
        Me.txt_nosso_numero.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_nosso_numero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nosso_numero.Location = New System.Drawing.Point(456, 417)
        Me.txt_nosso_numero.MaxLength = 50
        Me.txt_nosso_numero.Name = "txt_nosso_numero"
        Me.txt_nosso_numero.Size = New System.Drawing.Size(460, 20)
        Me.txt_nosso_numero.TabIndex = 20
        Me.txt_nosso_numero.Text = "17"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(376, 420)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 13)
        Me.Label18.TabIndex = 62
        Me.Label18.Text = "Nosso Número"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(377, 444)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 13)
        Me.Label17.TabIndex = 61
        Me.Label17.Text = "Boleto Número"
        '
        'txt_observacao
        '
        Me.txt_observacao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_observacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_observacao.Location = New System.Drawing.Point(456, 393)
        Me.txt_observacao.MaxLength = 100
        Me.txt_observacao.Name = "txt_observacao"
        Me.txt_observacao.Size = New System.Drawing.Size(460, 20)
        Me.txt_observacao.TabIndex = 19
        Me.txt_observacao.Text = "16"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(388, 396)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 13)
        Me.Label16.TabIndex = 60
        Me.Label16.Text = "Observação"
        '
        'cmb_id_banco
        '
        Me.cmb_id_banco.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_id_banco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_id_banco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_id_banco.FormattingEnabled = True
        Me.cmb_id_banco.Location = New System.Drawing.Point(528, 343)
        Me.cmb_id_banco.Name = "cmb_id_banco"
        Me.cmb_id_banco.Size = New System.Drawing.Size(202, 21)
        Me.cmb_id_banco.TabIndex = 14
        '
        'cmb_id_custo
        '
        Me.cmb_id_custo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_id_custo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_id_custo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_id_custo.FormattingEnabled = True
        Me.cmb_id_custo.Location = New System.Drawing.Point(528, 367)
        Me.cmb_id_custo.Name = "cmb_id_custo"
        Me.cmb_id_custo.Size = New System.Drawing.Size(203, 21)
        Me.cmb_id_custo.TabIndex = 15
        '
        'cmb_id_fp
        '
        Me.cmb_id_fp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_id_fp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_id_fp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_id_fp.FormattingEnabled = True
        Me.cmb_id_fp.Location = New System.Drawing.Point(528, 319)
        Me.cmb_id_fp.Name = "cmb_id_fp"
        Me.cmb_id_fp.Size = New System.Drawing.Size(202, 21)
        Me.cmb_id_fp.TabIndex = 13
        '
        'txt_id_banco
        '
        Me.txt_id_banco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_banco.Enabled = False
        Me.txt_id_banco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_banco.Location = New System.Drawing.Point(456, 343)
        Me.txt_id_banco.MaxLength = 6
        Me.txt_id_banco.Name = "txt_id_banco"
        Me.txt_id_banco.Size = New System.Drawing.Size(66, 20)
        Me.txt_id_banco.TabIndex = 15
        Me.txt_id_banco.Text = "15"
        '
        'txt_id_custo
        '
        Me.txt_id_custo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_custo.Enabled = False
        Me.txt_id_custo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_custo.Location = New System.Drawing.Point(456, 367)
        Me.txt_id_custo.MaxLength = 6
        Me.txt_id_custo.Name = "txt_id_custo"
        Me.txt_id_custo.Size = New System.Drawing.Size(66, 20)
        Me.txt_id_custo.TabIndex = 17
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(387, 370)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 13)
        Me.Label15.TabIndex = 59
        Me.Label15.Text = "Centro custo"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(414, 346)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 13)
        Me.Label14.TabIndex = 58
        Me.Label14.Text = "Banco"
        '
        'txt_id_fp
        '
        Me.txt_id_fp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_fp.Enabled = False
        Me.txt_id_fp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_fp.Location = New System.Drawing.Point(456, 319)
        Me.txt_id_fp.MaxLength = 6
        Me.txt_id_fp.Name = "txt_id_fp"
        Me.txt_id_fp.Size = New System.Drawing.Size(66, 20)
        Me.txt_id_fp.TabIndex = 13
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(360, 322)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(93, 13)
        Me.Label13.TabIndex = 57
        Me.Label13.Text = "Forma Pagamento"
        '
        'dt_data_lancamento
        '
        Me.dt_data_lancamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_lancamento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_lancamento.Location = New System.Drawing.Point(869, 85)
        Me.dt_data_lancamento.Name = "dt_data_lancamento"
        Me.dt_data_lancamento.Size = New System.Drawing.Size(120, 20)
        Me.dt_data_lancamento.TabIndex = 56
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(364, 298)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(89, 13)
        Me.Label12.TabIndex = 55
        Me.Label12.Text = "Data Vencimento"
        '
        'txt_valor_principal
        '
        Me.txt_valor_principal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_valor_principal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_principal.Location = New System.Drawing.Point(219, 26)
        Me.txt_valor_principal.MaxLength = 15
        Me.txt_valor_principal.Name = "txt_valor_principal"
        Me.txt_valor_principal.Size = New System.Drawing.Size(147, 20)
        Me.txt_valor_principal.TabIndex = 7
        '
        'txt_valor_juros
        '
        Me.txt_valor_juros.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_juros.Location = New System.Drawing.Point(219, 48)
        Me.txt_valor_juros.MaxLength = 15
        Me.txt_valor_juros.Name = "txt_valor_juros"
        Me.txt_valor_juros.Size = New System.Drawing.Size(147, 20)
        Me.txt_valor_juros.TabIndex = 8
        '
        'txt_valor_multa
        '
        Me.txt_valor_multa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_multa.Location = New System.Drawing.Point(219, 71)
        Me.txt_valor_multa.MaxLength = 15
        Me.txt_valor_multa.Name = "txt_valor_multa"
        Me.txt_valor_multa.Size = New System.Drawing.Size(147, 20)
        Me.txt_valor_multa.TabIndex = 9
        '
        'txt_valor_total
        '
        Me.txt_valor_total.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_valor_total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_total.Enabled = False
        Me.txt_valor_total.Location = New System.Drawing.Point(219, 115)
        Me.txt_valor_total.MaxLength = 15
        Me.txt_valor_total.Name = "txt_valor_total"
        Me.txt_valor_total.Size = New System.Drawing.Size(147, 20)
        Me.txt_valor_total.TabIndex = 11
        '
        'txt_valor_desconto
        '
        Me.txt_valor_desconto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_desconto.Location = New System.Drawing.Point(219, 93)
        Me.txt_valor_desconto.MaxLength = 15
        Me.txt_valor_desconto.Name = "txt_valor_desconto"
        Me.txt_valor_desconto.Size = New System.Drawing.Size(147, 20)
        Me.txt_valor_desconto.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(140, 115)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Total"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Green
        Me.Label10.Location = New System.Drawing.Point(140, 93)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 13)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Desconto"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(140, 71)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Multa"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(140, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Juros"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(140, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Principal"
        '
        'cmb_razao_social
        '
        Me.cmb_razao_social.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_razao_social.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_razao_social.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_razao_social.FormattingEnabled = True
        Me.cmb_razao_social.Location = New System.Drawing.Point(490, 113)
        Me.cmb_razao_social.Name = "cmb_razao_social"
        Me.cmb_razao_social.Size = New System.Drawing.Size(682, 21)
        Me.cmb_razao_social.TabIndex = 5
        '
        'txt_id_fornecedor
        '
        Me.txt_id_fornecedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_fornecedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_fornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_fornecedor.Location = New System.Drawing.Point(393, 114)
        Me.txt_id_fornecedor.MaxLength = 6
        Me.txt_id_fornecedor.Name = "txt_id_fornecedor"
        Me.txt_id_fornecedor.Size = New System.Drawing.Size(91, 20)
        Me.txt_id_fornecedor.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(358, 117)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 13)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "Forn."
        '
        'dt_data_pagamento
        '
        Me.dt_data_pagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_pagamento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_pagamento.Location = New System.Drawing.Point(1051, 85)
        Me.dt_data_pagamento.Name = "dt_data_pagamento"
        Me.dt_data_pagamento.Size = New System.Drawing.Size(120, 20)
        Me.dt_data_pagamento.TabIndex = 44
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(1005, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "Dt Pgto"
        '
        'txt_status
        '
        Me.txt_status.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_status.Enabled = False
        Me.txt_status.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_status.Location = New System.Drawing.Point(705, 85)
        Me.txt_status.MaxLength = 10
        Me.txt_status.Name = "txt_status"
        Me.txt_status.Size = New System.Drawing.Size(100, 20)
        Me.txt_status.TabIndex = 1
        '
        'txt_id_parcela
        '
        Me.txt_id_parcela.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_parcela.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_parcela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_parcela.Location = New System.Drawing.Point(536, 86)
        Me.txt_id_parcela.MaxLength = 3
        Me.txt_id_parcela.Name = "txt_id_parcela"
        Me.txt_id_parcela.Size = New System.Drawing.Size(36, 20)
        Me.txt_id_parcela.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(490, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "Parcela"
        '
        'dt_data_vencimento
        '
        Me.dt_data_vencimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_vencimento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_vencimento.Location = New System.Drawing.Point(456, 295)
        Me.dt_data_vencimento.Name = "dt_data_vencimento"
        Me.dt_data_vencimento.Size = New System.Drawing.Size(120, 20)
        Me.dt_data_vencimento.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(821, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "Dt Lanç"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(665, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Status"
        '
        'txt_id_titulo
        '
        Me.txt_id_titulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_titulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_titulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_titulo.Location = New System.Drawing.Point(393, 85)
        Me.txt_id_titulo.MaxLength = 9
        Me.txt_id_titulo.Name = "txt_id_titulo"
        Me.txt_id_titulo.Size = New System.Drawing.Size(91, 20)
        Me.txt_id_titulo.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(350, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Código"
        '
        'lbl_lancar_balancete
        '
        Me.lbl_lancar_balancete.AutoSize = True
        Me.lbl_lancar_balancete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_lancar_balancete.Location = New System.Drawing.Point(922, 495)
        Me.lbl_lancar_balancete.Name = "lbl_lancar_balancete"
        Me.lbl_lancar_balancete.Size = New System.Drawing.Size(45, 13)
        Me.lbl_lancar_balancete.TabIndex = 89
        Me.lbl_lancar_balancete.Text = "Label12"
        '
        'lbl_dc
        '
        Me.lbl_dc.AutoSize = True
        Me.lbl_dc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_dc.Location = New System.Drawing.Point(922, 472)
        Me.lbl_dc.Name = "lbl_dc"
        Me.lbl_dc.Size = New System.Drawing.Size(45, 13)
        Me.lbl_dc.TabIndex = 88
        Me.lbl_dc.Text = "Label10"
        '
        'cmb_descricao_conta_contabil
        '
        Me.cmb_descricao_conta_contabil.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_descricao_conta_contabil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_descricao_conta_contabil.FormattingEnabled = True
        Me.cmb_descricao_conta_contabil.Location = New System.Drawing.Point(526, 491)
        Me.cmb_descricao_conta_contabil.Name = "cmb_descricao_conta_contabil"
        Me.cmb_descricao_conta_contabil.Size = New System.Drawing.Size(390, 21)
        Me.cmb_descricao_conta_contabil.TabIndex = 23
        '
        'cmb_descricao_historico_conta
        '
        Me.cmb_descricao_historico_conta.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_descricao_historico_conta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_descricao_historico_conta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_descricao_historico_conta.FormattingEnabled = True
        Me.cmb_descricao_historico_conta.Location = New System.Drawing.Point(528, 465)
        Me.cmb_descricao_historico_conta.Name = "cmb_descricao_historico_conta"
        Me.cmb_descricao_historico_conta.Size = New System.Drawing.Size(388, 21)
        Me.cmb_descricao_historico_conta.TabIndex = 22
        '
        'txt_id_conta_contabil
        '
        Me.txt_id_conta_contabil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_conta_contabil.Enabled = False
        Me.txt_id_conta_contabil.Location = New System.Drawing.Point(456, 492)
        Me.txt_id_conta_contabil.Name = "txt_id_conta_contabil"
        Me.txt_id_conta_contabil.Size = New System.Drawing.Size(66, 20)
        Me.txt_id_conta_contabil.TabIndex = 24
        '
        'txt_id_historico_conta
        '
        Me.txt_id_historico_conta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_historico_conta.Enabled = False
        Me.txt_id_historico_conta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_historico_conta.Location = New System.Drawing.Point(456, 466)
        Me.txt_id_historico_conta.Name = "txt_id_historico_conta"
        Me.txt_id_historico_conta.Size = New System.Drawing.Size(66, 20)
        Me.txt_id_historico_conta.TabIndex = 22
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(364, 495)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(89, 13)
        Me.Label20.TabIndex = 87
        Me.Label20.Text = "Conta contábil"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(405, 469)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 13)
        Me.Label21.TabIndex = 86
        Me.Label21.Text = "Histórico"
        '
        'txt_id_permuta
        '
        Me.txt_id_permuta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_permuta.Location = New System.Drawing.Point(129, 64)
        Me.txt_id_permuta.MaxLength = 9
        Me.txt_id_permuta.Name = "txt_id_permuta"
        Me.txt_id_permuta.Size = New System.Drawing.Size(176, 20)
        Me.txt_id_permuta.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(352, 521)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(101, 13)
        Me.Label19.TabIndex = 92
        Me.Label19.Text = "Tipo de despesa"
        '
        'cmb_tipo_despesa
        '
        Me.cmb_tipo_despesa.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_tipo_despesa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_tipo_despesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_tipo_despesa.FormattingEnabled = True
        Me.cmb_tipo_despesa.Location = New System.Drawing.Point(456, 518)
        Me.cmb_tipo_despesa.Name = "cmb_tipo_despesa"
        Me.cmb_tipo_despesa.Size = New System.Drawing.Size(460, 21)
        Me.cmb_tipo_despesa.TabIndex = 24
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.txt_valor_principal)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txt_valor_juros)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txt_valor_multa)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txt_valor_total)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.txt_valor_desconto)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(456, 142)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(403, 146)
        Me.Panel1.TabIndex = 6
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(43, 26)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 13)
        Me.Label22.TabIndex = 12
        Me.Label22.Text = "Valor"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.txt_id_permuta)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(756, 139)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(416, 145)
        Me.Panel2.TabIndex = 94
        Me.Panel2.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(126, 26)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Permuta"
        '
        'bt_extorno
        '
        Me.bt_extorno.BackColor = System.Drawing.Color.SlateGray
        Me.bt_extorno.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_extorno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_extorno.ForeColor = System.Drawing.Color.White
        Me.bt_extorno.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_extorno.Location = New System.Drawing.Point(199, 282)
        Me.bt_extorno.Name = "bt_extorno"
        Me.bt_extorno.Size = New System.Drawing.Size(135, 45)
        Me.bt_extorno.TabIndex = 29
        Me.bt_extorno.Text = "Extorno [F6]"
        Me.bt_extorno.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_extorno.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(198, 332)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 30
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_excluir
        '
        Me.bt_excluir.BackColor = System.Drawing.Color.SlateGray
        Me.bt_excluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_excluir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_excluir.ForeColor = System.Drawing.Color.White
        Me.bt_excluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_excluir.Location = New System.Drawing.Point(200, 135)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(135, 45)
        Me.bt_excluir.TabIndex = 26
        Me.bt_excluir.Text = "Excluir [F3]"
        Me.bt_excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_excluir.UseVisualStyleBackColor = False
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.White
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(200, 86)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(135, 45)
        Me.bt_salvar.TabIndex = 25
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'bt_baixar
        '
        Me.bt_baixar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_baixar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_baixar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_baixar.ForeColor = System.Drawing.Color.White
        Me.bt_baixar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_baixar.Location = New System.Drawing.Point(199, 184)
        Me.bt_baixar.Name = "bt_baixar"
        Me.bt_baixar.Size = New System.Drawing.Size(135, 45)
        Me.bt_baixar.TabIndex = 27
        Me.bt_baixar.Text = "Baixar [F4]"
        Me.bt_baixar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_baixar.UseVisualStyleBackColor = False
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_limpar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.White
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(199, 233)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(135, 45)
        Me.bt_limpar.TabIndex = 28
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'txt_parcela_2
        '
        Me.txt_parcela_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_parcela_2.Location = New System.Drawing.Point(578, 86)
        Me.txt_parcela_2.Name = "txt_parcela_2"
        Me.txt_parcela_2.Size = New System.Drawing.Size(36, 20)
        Me.txt_parcela_2.TabIndex = 2
        '
        'pnl_informacao
        '
        Me.pnl_informacao.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnl_informacao.Controls.Add(Me.Label26)
        Me.pnl_informacao.Controls.Add(Me.txt_dias_calculo)
        Me.pnl_informacao.Controls.Add(Me.txt_dia_fixo)
        Me.pnl_informacao.Controls.Add(Me.Label25)
        Me.pnl_informacao.Controls.Add(Me.Label24)
        Me.pnl_informacao.Location = New System.Drawing.Point(703, 303)
        Me.pnl_informacao.Name = "pnl_informacao"
        Me.pnl_informacao.Size = New System.Drawing.Size(335, 169)
        Me.pnl_informacao.TabIndex = 3
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(88, 24)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(71, 20)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Informe"
        '
        'txt_dias_calculo
        '
        Me.txt_dias_calculo.Location = New System.Drawing.Point(176, 103)
        Me.txt_dias_calculo.Name = "txt_dias_calculo"
        Me.txt_dias_calculo.Size = New System.Drawing.Size(100, 20)
        Me.txt_dias_calculo.TabIndex = 5
        '
        'txt_dia_fixo
        '
        Me.txt_dia_fixo.Location = New System.Drawing.Point(176, 74)
        Me.txt_dia_fixo.Name = "txt_dia_fixo"
        Me.txt_dia_fixo.Size = New System.Drawing.Size(100, 20)
        Me.txt_dia_fixo.TabIndex = 4
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(88, 103)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(61, 13)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Dia Calculo"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(88, 73)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(42, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Dia fixo"
        '
        'frm_cad_ct_pagar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1343, 768)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_excluir)
        Me.Controls.Add(Me.bt_baixar)
        Me.Controls.Add(Me.pnl_informacao)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.txt_parcela_2)
        Me.Controls.Add(Me.bt_extorno)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmb_tipo_despesa)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.lbl_lancar_balancete)
        Me.Controls.Add(Me.lbl_dc)
        Me.Controls.Add(Me.cmb_descricao_conta_contabil)
        Me.Controls.Add(Me.cmb_descricao_historico_conta)
        Me.Controls.Add(Me.txt_id_conta_contabil)
        Me.Controls.Add(Me.txt_id_historico_conta)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.txt_boleto_numero)
        Me.Controls.Add(Me.txt_nosso_numero)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txt_observacao)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cmb_id_banco)
        Me.Controls.Add(Me.cmb_id_custo)
        Me.Controls.Add(Me.cmb_id_fp)
        Me.Controls.Add(Me.txt_id_banco)
        Me.Controls.Add(Me.txt_id_custo)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txt_id_fp)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.dt_data_lancamento)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cmb_razao_social)
        Me.Controls.Add(Me.txt_id_fornecedor)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.dt_data_pagamento)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt_status)
        Me.Controls.Add(Me.txt_id_parcela)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dt_data_vencimento)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_id_titulo)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cad_ct_pagar"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cadastro de Contas à Pagar"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnl_informacao.ResumeLayout(False)
        Me.pnl_informacao.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bt_salvar As System.Windows.Forms.Button
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_limpar As System.Windows.Forms.Button
    Friend WithEvents bt_baixar As System.Windows.Forms.Button
    Friend WithEvents bt_excluir As System.Windows.Forms.Button
    Friend WithEvents txt_boleto_numero As System.Windows.Forms.TextBox
    Friend WithEvents txt_nosso_numero As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txt_observacao As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmb_id_banco As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_id_custo As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_id_fp As System.Windows.Forms.ComboBox
    Friend WithEvents txt_id_banco As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_custo As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txt_id_fp As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents dt_data_lancamento As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_valor_principal As System.Windows.Forms.TextBox
    Friend WithEvents txt_valor_juros As System.Windows.Forms.TextBox
    Friend WithEvents txt_valor_multa As System.Windows.Forms.TextBox
    Friend WithEvents txt_valor_total As System.Windows.Forms.TextBox
    Friend WithEvents txt_valor_desconto As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmb_razao_social As System.Windows.Forms.ComboBox
    Friend WithEvents txt_id_fornecedor As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dt_data_pagamento As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_status As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_parcela As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dt_data_vencimento As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_id_titulo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bt_extorno As System.Windows.Forms.Button
    Friend WithEvents lbl_lancar_balancete As System.Windows.Forms.Label
    Friend WithEvents lbl_dc As System.Windows.Forms.Label
    Friend WithEvents cmb_descricao_conta_contabil As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_descricao_historico_conta As System.Windows.Forms.ComboBox
    Friend WithEvents txt_id_conta_contabil As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_historico_conta As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txt_id_permuta As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmb_tipo_despesa As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txt_parcela_2 As System.Windows.Forms.TextBox
    Friend WithEvents pnl_informacao As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txt_dias_calculo As System.Windows.Forms.TextBox
    Friend WithEvents txt_dia_fixo As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
End Class
