<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_baixa_varios_titulos_cp
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cad_baixa_varios_titulos_cp))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.txt_cliente_inicial = New System.Windows.Forms.TextBox()
        Me.txt_cliente_final = New System.Windows.Forms.TextBox()
        Me.bt_fornecedor_final = New System.Windows.Forms.Button()
        Me.bt_fornecedor_inicial = New System.Windows.Forms.Button()
        Me.chk_exportar = New System.Windows.Forms.CheckBox()
        Me.dt_data_pagamento = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dbg_cp = New System.Windows.Forms.DataGridView()
        Me.titulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.parcela = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cod_forn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.razao_social = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vencimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.baixa = New System.Windows.Forms.DataGridViewImageColumn()
        Me.id_empresa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbl_titular_conta = New System.Windows.Forms.Label()
        Me.cmb_conta_corrente = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        CType(Me.dbg_cp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(244, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Data inicial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(534, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Data final"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(214, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Fornecedor inicial"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(504, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Fornecedor final"
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial.Location = New System.Drawing.Point(307, 21)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(95, 20)
        Me.dt_data_inicial.TabIndex = 4
        '
        'dt_data_final
        '
        Me.dt_data_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final.Location = New System.Drawing.Point(589, 21)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_final.TabIndex = 5
        '
        'txt_cliente_inicial
        '
        Me.txt_cliente_inicial.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_cliente_inicial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cliente_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cliente_inicial.Location = New System.Drawing.Point(307, 49)
        Me.txt_cliente_inicial.Name = "txt_cliente_inicial"
        Me.txt_cliente_inicial.Size = New System.Drawing.Size(95, 20)
        Me.txt_cliente_inicial.TabIndex = 6
        '
        'txt_cliente_final
        '
        Me.txt_cliente_final.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_cliente_final.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cliente_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cliente_final.Location = New System.Drawing.Point(589, 49)
        Me.txt_cliente_final.Name = "txt_cliente_final"
        Me.txt_cliente_final.Size = New System.Drawing.Size(100, 20)
        Me.txt_cliente_final.TabIndex = 7
        '
        'bt_fornecedor_final
        '
        Me.bt_fornecedor_final.BackColor = System.Drawing.Color.SkyBlue
        Me.bt_fornecedor_final.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_fornecedor_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_fornecedor_final.ForeColor = System.Drawing.Color.White
        Me.bt_fornecedor_final.Location = New System.Drawing.Point(696, 49)
        Me.bt_fornecedor_final.Name = "bt_fornecedor_final"
        Me.bt_fornecedor_final.Size = New System.Drawing.Size(27, 23)
        Me.bt_fornecedor_final.TabIndex = 12
        Me.bt_fornecedor_final.Text = "..."
        Me.bt_fornecedor_final.UseVisualStyleBackColor = False
        '
        'bt_fornecedor_inicial
        '
        Me.bt_fornecedor_inicial.BackColor = System.Drawing.Color.SkyBlue
        Me.bt_fornecedor_inicial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_fornecedor_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_fornecedor_inicial.ForeColor = System.Drawing.Color.White
        Me.bt_fornecedor_inicial.Location = New System.Drawing.Point(409, 49)
        Me.bt_fornecedor_inicial.Name = "bt_fornecedor_inicial"
        Me.bt_fornecedor_inicial.Size = New System.Drawing.Size(27, 23)
        Me.bt_fornecedor_inicial.TabIndex = 11
        Me.bt_fornecedor_inicial.Text = "..."
        Me.bt_fornecedor_inicial.UseVisualStyleBackColor = False
        '
        'chk_exportar
        '
        Me.chk_exportar.AutoSize = True
        Me.chk_exportar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_exportar.ForeColor = System.Drawing.Color.Black
        Me.chk_exportar.Location = New System.Drawing.Point(487, 83)
        Me.chk_exportar.Name = "chk_exportar"
        Me.chk_exportar.Size = New System.Drawing.Size(151, 17)
        Me.chk_exportar.TabIndex = 10
        Me.chk_exportar.Text = "Exportar para manutenção"
        Me.chk_exportar.UseVisualStyleBackColor = True
        '
        'dt_data_pagamento
        '
        Me.dt_data_pagamento.Enabled = False
        Me.dt_data_pagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_pagamento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_pagamento.Location = New System.Drawing.Point(307, 80)
        Me.dt_data_pagamento.Name = "dt_data_pagamento"
        Me.dt_data_pagamento.Size = New System.Drawing.Size(95, 20)
        Me.dt_data_pagamento.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(203, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Data de pagamento"
        '
        'dbg_cp
        '
        Me.dbg_cp.BackgroundColor = System.Drawing.Color.White
        Me.dbg_cp.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_cp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_cp.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.titulo, Me.parcela, Me.cod_forn, Me.razao_social, Me.valor, Me.vencimento, Me.status, Me.baixa, Me.id_empresa})
        Me.dbg_cp.Location = New System.Drawing.Point(162, 155)
        Me.dbg_cp.Name = "dbg_cp"
        Me.dbg_cp.Size = New System.Drawing.Size(883, 376)
        Me.dbg_cp.TabIndex = 9
        '
        'titulo
        '
        Me.titulo.HeaderText = "Id Título"
        Me.titulo.Name = "titulo"
        '
        'parcela
        '
        Me.parcela.HeaderText = "Id Parc"
        Me.parcela.Name = "parcela"
        '
        'cod_forn
        '
        Me.cod_forn.HeaderText = "Cód.Forn"
        Me.cod_forn.Name = "cod_forn"
        '
        'razao_social
        '
        Me.razao_social.HeaderText = "Razao Social"
        Me.razao_social.Name = "razao_social"
        '
        'valor
        '
        Me.valor.HeaderText = "Valor"
        Me.valor.Name = "valor"
        '
        'vencimento
        '
        Me.vencimento.HeaderText = "Vencimento"
        Me.vencimento.Name = "vencimento"
        '
        'status
        '
        Me.status.HeaderText = "Status"
        Me.status.Name = "status"
        '
        'baixa
        '
        Me.baixa.HeaderText = "Baixa"
        Me.baixa.Image = CType(resources.GetObject("baixa.Image"), System.Drawing.Image)
        Me.baixa.Name = "baixa"
        Me.baixa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.baixa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'id_empresa
        '
        Me.id_empresa.HeaderText = "Empresa"
        Me.id_empresa.Name = "id_empresa"
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_pesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(12, 10)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(135, 45)
        Me.bt_pesquisar.TabIndex = 9
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(12, 108)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 8
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_limpar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.White
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(12, 59)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(135, 45)
        Me.bt_limpar.TabIndex = 7
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.lbl_titular_conta)
        Me.Panel2.Controls.Add(Me.cmb_conta_corrente)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.bt_fornecedor_final)
        Me.Panel2.Controls.Add(Me.txt_cliente_inicial)
        Me.Panel2.Controls.Add(Me.bt_fornecedor_inicial)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.chk_exportar)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.dt_data_pagamento)
        Me.Panel2.Controls.Add(Me.dt_data_final)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.dt_data_inicial)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txt_cliente_final)
        Me.Panel2.Location = New System.Drawing.Point(162, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(883, 137)
        Me.Panel2.TabIndex = 35
        '
        'lbl_titular_conta
        '
        Me.lbl_titular_conta.AutoSize = True
        Me.lbl_titular_conta.Location = New System.Drawing.Point(435, 114)
        Me.lbl_titular_conta.Name = "lbl_titular_conta"
        Me.lbl_titular_conta.Size = New System.Drawing.Size(0, 13)
        Me.lbl_titular_conta.TabIndex = 15
        '
        'cmb_conta_corrente
        '
        Me.cmb_conta_corrente.FormattingEnabled = True
        Me.cmb_conta_corrente.Location = New System.Drawing.Point(307, 110)
        Me.cmb_conta_corrente.Name = "cmb_conta_corrente"
        Me.cmb_conta_corrente.Size = New System.Drawing.Size(121, 21)
        Me.cmb_conta_corrente.TabIndex = 14
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(175, 114)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(129, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Conta correnta para baixa"
        '
        'frm_cad_baixa_varios_titulos_cp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1050, 538)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.dbg_cp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_cad_baixa_varios_titulos_cp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cadastro Baixa de Vários Títulos CP"
        CType(Me.dbg_cp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents dt_data_inicial As DateTimePicker
    Friend WithEvents dt_data_final As DateTimePicker
    Friend WithEvents txt_cliente_inicial As TextBox
    Friend WithEvents txt_cliente_final As TextBox
    Friend WithEvents dbg_cp As DataGridView
    Friend WithEvents bt_sair As Button
    Friend WithEvents bt_limpar As Button
    Friend WithEvents bt_pesquisar As Button
    Friend WithEvents titulo As DataGridViewTextBoxColumn
    Friend WithEvents parcela As DataGridViewTextBoxColumn
    Friend WithEvents cod_forn As DataGridViewTextBoxColumn
    Friend WithEvents razao_social As DataGridViewTextBoxColumn
    Friend WithEvents valor As DataGridViewTextBoxColumn
    Friend WithEvents vencimento As DataGridViewTextBoxColumn
    Friend WithEvents status As DataGridViewTextBoxColumn
    Friend WithEvents baixa As DataGridViewImageColumn
    Friend WithEvents dt_data_pagamento As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents chk_exportar As CheckBox
    Friend WithEvents bt_fornecedor_final As Button
    Friend WithEvents bt_fornecedor_inicial As Button
    Friend WithEvents id_empresa As DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As Panel
    Friend WithEvents cmb_conta_corrente As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents lbl_titular_conta As Label
End Class
