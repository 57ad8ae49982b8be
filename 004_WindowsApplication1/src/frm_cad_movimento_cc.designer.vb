<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_movimento_cc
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
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_saldo = New System.Windows.Forms.TextBox()
        Me.txt_valor_movimento = New System.Windows.Forms.TextBox()
        Me.txt_id_titulo = New System.Windows.Forms.TextBox()
        Me.txt_id_parcela = New System.Windows.Forms.TextBox()
        Me.txt_id_fornecedor = New System.Windows.Forms.TextBox()
        Me.dt_data_vencimento = New System.Windows.Forms.DateTimePicker()
        Me.dt_data_lancamento = New System.Windows.Forms.DateTimePicker()
        Me.txt_id_historico = New System.Windows.Forms.TextBox()
        Me.txt_id_conta_contabil = New System.Windows.Forms.TextBox()
        Me.txt_complemento = New System.Windows.Forms.TextBox()
        Me.cmb_historico = New System.Windows.Forms.ComboBox()
        Me.cmb_conta_contabil = New System.Windows.Forms.ComboBox()
        Me.cmb_conta_corrente = New System.Windows.Forms.ComboBox()
        Me.lbl_titular = New System.Windows.Forms.Label()
        Me.lbl_dc = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.bt_pesq_fornecedor = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbl_lancar_balancete = New System.Windows.Forms.Label()
        Me.lbl_banco = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_id_ccusto = New System.Windows.Forms.TextBox()
        Me.cmb_descricao_ccusto = New System.Windows.Forms.ComboBox()
        Me.bt_cad_acumulo_cp = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmb_tipo_despesa = New System.Windows.Forms.ComboBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'bt_salvar
        '
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_salvar.Image = My.Resources.Resources.adicionar
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(186, 17)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(124, 46)
        Me.bt_salvar.TabIndex = 16
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salvar.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(446, 17)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(124, 46)
        Me.bt_sair.TabIndex = 18
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'bt_limpar
        '
        Me.bt_limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_limpar.Image = My.Resources.Resources.limpar
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(316, 17)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(124, 46)
        Me.bt_limpar.TabIndex = 17
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Data"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 13)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Conta corrente"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Saldo"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 13)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "Valor do movimento"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 121)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "Documento"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 151)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 13)
        Me.Label6.TabIndex = 41
        Me.Label6.Text = "Vencimento"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 205)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 13)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "Histórico"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 229)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 13)
        Me.Label8.TabIndex = 43
        Me.Label8.Text = "Conta contábil"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 288)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 13)
        Me.Label9.TabIndex = 44
        Me.Label9.Text = "Complemento"
        '
        'txt_saldo
        '
        Me.txt_saldo.Enabled = False
        Me.txt_saldo.Location = New System.Drawing.Point(147, 65)
        Me.txt_saldo.Name = "txt_saldo"
        Me.txt_saldo.Size = New System.Drawing.Size(100, 20)
        Me.txt_saldo.TabIndex = 1
        '
        'txt_valor_movimento
        '
        Me.txt_valor_movimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_movimento.Location = New System.Drawing.Point(147, 91)
        Me.txt_valor_movimento.Name = "txt_valor_movimento"
        Me.txt_valor_movimento.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor_movimento.TabIndex = 2
        '
        'txt_id_titulo
        '
        Me.txt_id_titulo.Location = New System.Drawing.Point(147, 124)
        Me.txt_id_titulo.Name = "txt_id_titulo"
        Me.txt_id_titulo.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_titulo.TabIndex = 3
        '
        'txt_id_parcela
        '
        Me.txt_id_parcela.Location = New System.Drawing.Point(253, 124)
        Me.txt_id_parcela.Name = "txt_id_parcela"
        Me.txt_id_parcela.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_parcela.TabIndex = 4
        '
        'txt_id_fornecedor
        '
        Me.txt_id_fornecedor.Location = New System.Drawing.Point(359, 124)
        Me.txt_id_fornecedor.Name = "txt_id_fornecedor"
        Me.txt_id_fornecedor.Size = New System.Drawing.Size(69, 20)
        Me.txt_id_fornecedor.TabIndex = 5
        '
        'dt_data_vencimento
        '
        Me.dt_data_vencimento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_vencimento.Location = New System.Drawing.Point(147, 154)
        Me.dt_data_vencimento.Name = "dt_data_vencimento"
        Me.dt_data_vencimento.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_vencimento.TabIndex = 6
        '
        'dt_data_lancamento
        '
        Me.dt_data_lancamento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_lancamento.Location = New System.Drawing.Point(147, 12)
        Me.dt_data_lancamento.Name = "dt_data_lancamento"
        Me.dt_data_lancamento.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_lancamento.TabIndex = 53
        '
        'txt_id_historico
        '
        Me.txt_id_historico.Enabled = False
        Me.txt_id_historico.Location = New System.Drawing.Point(147, 208)
        Me.txt_id_historico.Name = "txt_id_historico"
        Me.txt_id_historico.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_historico.TabIndex = 9
        '
        'txt_id_conta_contabil
        '
        Me.txt_id_conta_contabil.Enabled = False
        Me.txt_id_conta_contabil.Location = New System.Drawing.Point(147, 234)
        Me.txt_id_conta_contabil.Name = "txt_id_conta_contabil"
        Me.txt_id_conta_contabil.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_conta_contabil.TabIndex = 11
        '
        'txt_complemento
        '
        Me.txt_complemento.Location = New System.Drawing.Point(147, 291)
        Me.txt_complemento.Multiline = True
        Me.txt_complemento.Name = "txt_complemento"
        Me.txt_complemento.Size = New System.Drawing.Size(558, 47)
        Me.txt_complemento.TabIndex = 13
        '
        'cmb_historico
        '
        Me.cmb_historico.FormattingEnabled = True
        Me.cmb_historico.Location = New System.Drawing.Point(255, 208)
        Me.cmb_historico.Name = "cmb_historico"
        Me.cmb_historico.Size = New System.Drawing.Size(451, 21)
        Me.cmb_historico.TabIndex = 10
        '
        'cmb_conta_contabil
        '
        Me.cmb_conta_contabil.FormattingEnabled = True
        Me.cmb_conta_contabil.Location = New System.Drawing.Point(255, 233)
        Me.cmb_conta_contabil.Name = "cmb_conta_contabil"
        Me.cmb_conta_contabil.Size = New System.Drawing.Size(451, 21)
        Me.cmb_conta_contabil.TabIndex = 12
        '
        'cmb_conta_corrente
        '
        Me.cmb_conta_corrente.FormattingEnabled = True
        Me.cmb_conta_corrente.Location = New System.Drawing.Point(147, 38)
        Me.cmb_conta_corrente.Name = "cmb_conta_corrente"
        Me.cmb_conta_corrente.Size = New System.Drawing.Size(100, 21)
        Me.cmb_conta_corrente.TabIndex = 0
        '
        'lbl_titular
        '
        Me.lbl_titular.AutoSize = True
        Me.lbl_titular.ForeColor = System.Drawing.Color.Blue
        Me.lbl_titular.Location = New System.Drawing.Point(254, 38)
        Me.lbl_titular.Name = "lbl_titular"
        Me.lbl_titular.Size = New System.Drawing.Size(45, 13)
        Me.lbl_titular.TabIndex = 60
        Me.lbl_titular.Text = "Label10"
        '
        'lbl_dc
        '
        Me.lbl_dc.AutoSize = True
        Me.lbl_dc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_dc.Location = New System.Drawing.Point(712, 211)
        Me.lbl_dc.Name = "lbl_dc"
        Me.lbl_dc.Size = New System.Drawing.Size(52, 13)
        Me.lbl_dc.TabIndex = 61
        Me.lbl_dc.Text = "Label10"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(144, 111)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(297, 13)
        Me.Label10.TabIndex = 62
        Me.Label10.Text = "Id Título              Id Parcela            Id Fornecedor"
        '
        'bt_pesq_fornecedor
        '
        Me.bt_pesq_fornecedor.Location = New System.Drawing.Point(434, 122)
        Me.bt_pesq_fornecedor.Name = "bt_pesq_fornecedor"
        Me.bt_pesq_fornecedor.Size = New System.Drawing.Size(23, 23)
        Me.bt_pesq_fornecedor.TabIndex = 63
        Me.bt_pesq_fornecedor.Text = "..."
        Me.bt_pesq_fornecedor.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(492, 119)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(346, 13)
        Me.Label11.TabIndex = 64
        Me.Label11.Text = "Para baixar no contas à receber informe o ID do titulo e o ID da parcela." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lbl_lancar_balancete
        '
        Me.lbl_lancar_balancete.AutoSize = True
        Me.lbl_lancar_balancete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_lancar_balancete.Location = New System.Drawing.Point(713, 236)
        Me.lbl_lancar_balancete.Name = "lbl_lancar_balancete"
        Me.lbl_lancar_balancete.Size = New System.Drawing.Size(52, 13)
        Me.lbl_lancar_balancete.TabIndex = 65
        Me.lbl_lancar_balancete.Text = "Label12"
        '
        'lbl_banco
        '
        Me.lbl_banco.AutoSize = True
        Me.lbl_banco.ForeColor = System.Drawing.Color.Blue
        Me.lbl_banco.Location = New System.Drawing.Point(636, 38)
        Me.lbl_banco.Name = "lbl_banco"
        Me.lbl_banco.Size = New System.Drawing.Size(45, 13)
        Me.lbl_banco.TabIndex = 66
        Me.lbl_banco.Text = "Label12"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(492, 132)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(255, 13)
        Me.Label12.TabIndex = 67
        Me.Label12.Text = "Para baixar no contas a pagar informe os 3 campos. "
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(12, 182)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(97, 13)
        Me.Label13.TabIndex = 68
        Me.Label13.Text = "Centro de custo"
        '
        'txt_id_ccusto
        '
        Me.txt_id_ccusto.Enabled = False
        Me.txt_id_ccusto.Location = New System.Drawing.Point(147, 182)
        Me.txt_id_ccusto.Name = "txt_id_ccusto"
        Me.txt_id_ccusto.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_ccusto.TabIndex = 7
        '
        'cmb_descricao_ccusto
        '
        Me.cmb_descricao_ccusto.FormattingEnabled = True
        Me.cmb_descricao_ccusto.Location = New System.Drawing.Point(253, 182)
        Me.cmb_descricao_ccusto.Name = "cmb_descricao_ccusto"
        Me.cmb_descricao_ccusto.Size = New System.Drawing.Size(452, 21)
        Me.cmb_descricao_ccusto.TabIndex = 8
        '
        'bt_cad_acumulo_cp
        '
        Me.bt_cad_acumulo_cp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_cad_acumulo_cp.Location = New System.Drawing.Point(463, 122)
        Me.bt_cad_acumulo_cp.Name = "bt_cad_acumulo_cp"
        Me.bt_cad_acumulo_cp.Size = New System.Drawing.Size(23, 23)
        Me.bt_cad_acumulo_cp.TabIndex = 69
        Me.bt_cad_acumulo_cp.Text = "+"
        Me.bt_cad_acumulo_cp.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_salvar)
        Me.Panel1.Controls.Add(Me.bt_limpar)
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Location = New System.Drawing.Point(15, 354)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(833, 76)
        Me.Panel1.TabIndex = 15
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(12, 256)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(103, 13)
        Me.Label14.TabIndex = 71
        Me.Label14.Text = "Tipo de Despesa"
        '
        'cmb_tipo_despesa
        '
        Me.cmb_tipo_despesa.FormattingEnabled = True
        Me.cmb_tipo_despesa.Items.AddRange(New Object() {"DF - Despesas Fixa", "DV - Despesas Variáveis", "FR - Fornecedores"})
        Me.cmb_tipo_despesa.Location = New System.Drawing.Point(147, 261)
        Me.cmb_tipo_despesa.Name = "cmb_tipo_despesa"
        Me.cmb_tipo_despesa.Size = New System.Drawing.Size(559, 21)
        Me.cmb_tipo_despesa.TabIndex = 13
        '
        'frm_cad_movimento_cc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(857, 440)
        Me.Controls.Add(Me.cmb_tipo_despesa)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.bt_cad_acumulo_cp)
        Me.Controls.Add(Me.cmb_descricao_ccusto)
        Me.Controls.Add(Me.txt_id_ccusto)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lbl_banco)
        Me.Controls.Add(Me.lbl_lancar_balancete)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.bt_pesq_fornecedor)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lbl_dc)
        Me.Controls.Add(Me.lbl_titular)
        Me.Controls.Add(Me.cmb_conta_corrente)
        Me.Controls.Add(Me.cmb_conta_contabil)
        Me.Controls.Add(Me.cmb_historico)
        Me.Controls.Add(Me.txt_complemento)
        Me.Controls.Add(Me.txt_id_conta_contabil)
        Me.Controls.Add(Me.txt_id_historico)
        Me.Controls.Add(Me.dt_data_lancamento)
        Me.Controls.Add(Me.dt_data_vencimento)
        Me.Controls.Add(Me.txt_id_fornecedor)
        Me.Controls.Add(Me.txt_id_parcela)
        Me.Controls.Add(Me.txt_id_titulo)
        Me.Controls.Add(Me.txt_valor_movimento)
        Me.Controls.Add(Me.txt_saldo)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_cad_movimento_cc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Movimento de CC"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bt_salvar As System.Windows.Forms.Button
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_limpar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_saldo As System.Windows.Forms.TextBox
    Friend WithEvents txt_valor_movimento As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_titulo As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_parcela As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_fornecedor As System.Windows.Forms.TextBox
    Friend WithEvents dt_data_vencimento As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_data_lancamento As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_id_historico As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_conta_contabil As System.Windows.Forms.TextBox
    Friend WithEvents txt_complemento As System.Windows.Forms.TextBox
    Friend WithEvents cmb_historico As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_conta_contabil As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_conta_corrente As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_titular As System.Windows.Forms.Label
    Friend WithEvents lbl_dc As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents bt_pesq_fornecedor As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbl_lancar_balancete As System.Windows.Forms.Label
    Friend WithEvents lbl_banco As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_id_ccusto As System.Windows.Forms.TextBox
    Friend WithEvents cmb_descricao_ccusto As System.Windows.Forms.ComboBox
    Friend WithEvents bt_cad_acumulo_cp As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmb_tipo_despesa As System.Windows.Forms.ComboBox
End Class
