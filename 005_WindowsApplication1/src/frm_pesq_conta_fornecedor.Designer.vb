<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_conta_fornecedor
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
        Me.cmb_status = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txt_valor_titulos_pagos = New System.Windows.Forms.TextBox()
        Me.txt_valor_titulos_vencidos = New System.Windows.Forms.TextBox()
        Me.txt_valor_titulos_aberto = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_quantidade_titulos_pagos = New System.Windows.Forms.TextBox()
        Me.txt_quantidade_titulos_vencidos = New System.Windows.Forms.TextBox()
        Me.txt_quantidade_titulos_aberto = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dbg_pesquisa = New System.Windows.Forms.DataGridView()
        Me.Dt_vencimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.num_titulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.num_parcela = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_principal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_juros = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_multa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_desconto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dias = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.data_pagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.observacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.cmb_razao_social = New System.Windows.Forms.ComboBox()
        Me.txt_id_fornecedor = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout
        CType(Me.dbg_pesquisa,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'cmb_status
        '
        Me.cmb_status.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.cmb_status.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_status.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmb_status.FormattingEnabled = true
        Me.cmb_status.Items.AddRange(New Object() {"", "Aberto", "Pago", "Todos"})
        Me.cmb_status.Location = New System.Drawing.Point(283, 48)
        Me.cmb_status.Name = "cmb_status"
        Me.cmb_status.Size = New System.Drawing.Size(243, 21)
        Me.cmb_status.TabIndex = 46
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label8.Location = New System.Drawing.Point(183, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 13)
        Me.Label8.TabIndex = 45
        Me.Label8.Text = "Filtras os titulos"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txt_valor_titulos_pagos)
        Me.GroupBox2.Controls.Add(Me.txt_valor_titulos_vencidos)
        Me.GroupBox2.Controls.Add(Me.txt_valor_titulos_aberto)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txt_quantidade_titulos_pagos)
        Me.GroupBox2.Controls.Add(Me.txt_quantidade_titulos_vencidos)
        Me.GroupBox2.Controls.Add(Me.txt_quantidade_titulos_aberto)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(186, 529)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1125, 100)
        Me.GroupBox2.TabIndex = 44
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "Dados das contas"
        '
        'txt_valor_titulos_pagos
        '
        Me.txt_valor_titulos_pagos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_titulos_pagos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txt_valor_titulos_pagos.Location = New System.Drawing.Point(585, 68)
        Me.txt_valor_titulos_pagos.Name = "txt_valor_titulos_pagos"
        Me.txt_valor_titulos_pagos.Size = New System.Drawing.Size(109, 20)
        Me.txt_valor_titulos_pagos.TabIndex = 11
        '
        'txt_valor_titulos_vencidos
        '
        Me.txt_valor_titulos_vencidos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_titulos_vencidos.ForeColor = System.Drawing.Color.Red
        Me.txt_valor_titulos_vencidos.Location = New System.Drawing.Point(585, 43)
        Me.txt_valor_titulos_vencidos.Name = "txt_valor_titulos_vencidos"
        Me.txt_valor_titulos_vencidos.Size = New System.Drawing.Size(109, 20)
        Me.txt_valor_titulos_vencidos.TabIndex = 10
        '
        'txt_valor_titulos_aberto
        '
        Me.txt_valor_titulos_aberto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_titulos_aberto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.txt_valor_titulos_aberto.Location = New System.Drawing.Point(584, 17)
        Me.txt_valor_titulos_aberto.Name = "txt_valor_titulos_aberto"
        Me.txt_valor_titulos_aberto.Size = New System.Drawing.Size(111, 20)
        Me.txt_valor_titulos_aberto.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label7.Location = New System.Drawing.Point(435, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Valor dos titulos pagos"
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label6.Location = New System.Drawing.Point(421, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(153, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Valor dos titulos vencidos"
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label5.Location = New System.Drawing.Point(417, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(158, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Valor dos titulos em aberto"
        '
        'txt_quantidade_titulos_pagos
        '
        Me.txt_quantidade_titulos_pagos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_quantidade_titulos_pagos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txt_quantidade_titulos_pagos.Location = New System.Drawing.Point(315, 68)
        Me.txt_quantidade_titulos_pagos.Name = "txt_quantidade_titulos_pagos"
        Me.txt_quantidade_titulos_pagos.Size = New System.Drawing.Size(75, 20)
        Me.txt_quantidade_titulos_pagos.TabIndex = 5
        '
        'txt_quantidade_titulos_vencidos
        '
        Me.txt_quantidade_titulos_vencidos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_quantidade_titulos_vencidos.ForeColor = System.Drawing.Color.Red
        Me.txt_quantidade_titulos_vencidos.Location = New System.Drawing.Point(313, 43)
        Me.txt_quantidade_titulos_vencidos.Name = "txt_quantidade_titulos_vencidos"
        Me.txt_quantidade_titulos_vencidos.Size = New System.Drawing.Size(76, 20)
        Me.txt_quantidade_titulos_vencidos.TabIndex = 4
        '
        'txt_quantidade_titulos_aberto
        '
        Me.txt_quantidade_titulos_aberto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_quantidade_titulos_aberto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.txt_quantidade_titulos_aberto.Location = New System.Drawing.Point(312, 17)
        Me.txt_quantidade_titulos_aberto.Name = "txt_quantidade_titulos_aberto"
        Me.txt_quantidade_titulos_aberto.Size = New System.Drawing.Size(78, 20)
        Me.txt_quantidade_titulos_aberto.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label4.Location = New System.Drawing.Point(142, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(166, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Quantidade de titulos pagos"
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label3.Location = New System.Drawing.Point(125, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(183, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Quantidade de titulos vencidos"
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.Location = New System.Drawing.Point(121, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(188, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Quantidade de titulos em aberto"
        '
        'dbg_pesquisa
        '
        Me.dbg_pesquisa.BackgroundColor = System.Drawing.Color.White
        Me.dbg_pesquisa.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_pesquisa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_pesquisa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Dt_vencimento, Me.num_titulo, Me.num_parcela, Me.valor_principal, Me.valor_juros, Me.valor_multa, Me.valor_desconto, Me.valor_total, Me.dias, Me.data_pagamento, Me.observacao})
        Me.dbg_pesquisa.Location = New System.Drawing.Point(186, 75)
        Me.dbg_pesquisa.Name = "dbg_pesquisa"
        Me.dbg_pesquisa.RowHeadersVisible = false
        Me.dbg_pesquisa.Size = New System.Drawing.Size(1125, 448)
        Me.dbg_pesquisa.TabIndex = 43
        '
        'Dt_vencimento
        '
        Me.Dt_vencimento.HeaderText = "Data de vencimento"
        Me.Dt_vencimento.Name = "Dt_vencimento"
        Me.Dt_vencimento.Width = 85
        '
        'num_titulo
        '
        Me.num_titulo.HeaderText = "N. titulo"
        Me.num_titulo.Name = "num_titulo"
        Me.num_titulo.Width = 90
        '
        'num_parcela
        '
        Me.num_parcela.HeaderText = "Parcela"
        Me.num_parcela.Name = "num_parcela"
        Me.num_parcela.Width = 82
        '
        'valor_principal
        '
        Me.valor_principal.HeaderText = "Vlr. Principal"
        Me.valor_principal.Name = "valor_principal"
        '
        'valor_juros
        '
        Me.valor_juros.HeaderText = "Vlr. Juros"
        Me.valor_juros.Name = "valor_juros"
        '
        'valor_multa
        '
        Me.valor_multa.HeaderText = "Vlr. Multa"
        Me.valor_multa.Name = "valor_multa"
        '
        'valor_desconto
        '
        Me.valor_desconto.HeaderText = "Vlr. desconto"
        Me.valor_desconto.Name = "valor_desconto"
        '
        'valor_total
        '
        Me.valor_total.HeaderText = "Vlr. Total"
        Me.valor_total.Name = "valor_total"
        '
        'dias
        '
        Me.dias.HeaderText = "Dias(A/V)"
        Me.dias.Name = "dias"
        Me.dias.Width = 50
        '
        'data_pagamento
        '
        Me.data_pagamento.HeaderText = "Dt.Pgto."
        Me.data_pagamento.Name = "data_pagamento"
        '
        'observacao
        '
        Me.observacao.HeaderText = "Observação"
        Me.observacao.Name = "observacao"
        Me.observacao.Width = 170
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(42, 112)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 6
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = false
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_limpar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.White
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(42, 64)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(135, 45)
        Me.bt_limpar.TabIndex = 5
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = false
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_pesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(42, 16)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(135, 45)
        Me.bt_pesquisar.TabIndex = 4
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar.UseVisualStyleBackColor = false
        '
        'cmb_razao_social
        '
        Me.cmb_razao_social.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.cmb_razao_social.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_razao_social.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmb_razao_social.FormattingEnabled = true
        Me.cmb_razao_social.Location = New System.Drawing.Point(382, 19)
        Me.cmb_razao_social.Name = "cmb_razao_social"
        Me.cmb_razao_social.Size = New System.Drawing.Size(929, 21)
        Me.cmb_razao_social.TabIndex = 41
        '
        'txt_id_fornecedor
        '
        Me.txt_id_fornecedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.txt_id_fornecedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_fornecedor.Enabled = false
        Me.txt_id_fornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_id_fornecedor.Location = New System.Drawing.Point(283, 19)
        Me.txt_id_fornecedor.Name = "txt_id_fornecedor"
        Me.txt_id_fornecedor.Size = New System.Drawing.Size(93, 20)
        Me.txt_id_fornecedor.TabIndex = 40
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.Location = New System.Drawing.Point(183, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 13)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Forn."
        '
        'frm_pesq_conta_fornecedor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1374, 740)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.cmb_status)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.dbg_pesquisa)
        Me.Controls.Add(Me.cmb_razao_social)
        Me.Controls.Add(Me.txt_id_fornecedor)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = true
        Me.Name = "frm_pesq_conta_fornecedor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Pesquisa de Conta de Fornecedor"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        CType(Me.dbg_pesquisa,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents cmb_status As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_valor_titulos_pagos As System.Windows.Forms.TextBox
    Friend WithEvents txt_valor_titulos_vencidos As System.Windows.Forms.TextBox
    Friend WithEvents txt_valor_titulos_aberto As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_quantidade_titulos_pagos As System.Windows.Forms.TextBox
    Friend WithEvents txt_quantidade_titulos_vencidos As System.Windows.Forms.TextBox
    Friend WithEvents txt_quantidade_titulos_aberto As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dbg_pesquisa As System.Windows.Forms.DataGridView
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_limpar As System.Windows.Forms.Button
    Friend WithEvents bt_pesquisar As System.Windows.Forms.Button
    Friend WithEvents cmb_razao_social As System.Windows.Forms.ComboBox
    Friend WithEvents txt_id_fornecedor As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Dt_vencimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents num_titulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents num_parcela As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents valor_principal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents valor_juros As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents valor_multa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents valor_desconto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents valor_total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents data_pagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents observacao As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
