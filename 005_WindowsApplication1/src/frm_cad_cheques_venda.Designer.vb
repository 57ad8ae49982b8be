<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_cheques_venda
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.dbg_cheque = New System.Windows.Forms.DataGridView()
        Me.id_venda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_parcela = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.conta_corrente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.numero_cheque = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vencimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmb_nome_fornecedor = New System.Windows.Forms.ComboBox()
        Me.txt_id_fornecedor = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmb_nome_cliente = New System.Windows.Forms.ComboBox()
        Me.txt_id_cliente = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dt_pre_para = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_cheque_final = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_cheque_inicial = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_conta_corrente = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_valor = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_compensacao = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_agencia = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_banco = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dt_data_emissao = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.bt_pesquisar_venda = New System.Windows.Forms.Button()
        Me.txt_id_venda = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.bt_limpar_grid = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.dbg_cheque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.dbg_cheque)
        Me.Panel1.Controls.Add(Me.cmb_nome_fornecedor)
        Me.Panel1.Controls.Add(Me.txt_id_fornecedor)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.cmb_nome_cliente)
        Me.Panel1.Controls.Add(Me.txt_id_cliente)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.dt_pre_para)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.txt_cheque_final)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txt_cheque_inicial)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txt_conta_corrente)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txt_valor)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txt_compensacao)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txt_agencia)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txt_banco)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.dt_data_emissao)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.bt_pesquisar_venda)
        Me.Panel1.Controls.Add(Me.txt_id_venda)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(155, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(758, 541)
        Me.Panel1.TabIndex = 1
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(719, 122)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(24, 21)
        Me.Button3.TabIndex = 26
        Me.Button3.Text = "+"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.UseVisualStyleBackColor = False
        '
        'dbg_cheque
        '
        Me.dbg_cheque.BackgroundColor = System.Drawing.Color.White
        Me.dbg_cheque.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_cheque.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_cheque.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_venda, Me.id_parcela, Me.valor, Me.conta_corrente, Me.numero_cheque, Me.vencimento})
        Me.dbg_cheque.Location = New System.Drawing.Point(17, 164)
        Me.dbg_cheque.Name = "dbg_cheque"
        Me.dbg_cheque.RowHeadersVisible = False
        Me.dbg_cheque.Size = New System.Drawing.Size(726, 360)
        Me.dbg_cheque.TabIndex = 13
        '
        'id_venda
        '
        Me.id_venda.HeaderText = "Id Venda"
        Me.id_venda.Name = "id_venda"
        Me.id_venda.Width = 130
        '
        'id_parcela
        '
        Me.id_parcela.HeaderText = "Id Parc"
        Me.id_parcela.Name = "id_parcela"
        Me.id_parcela.Width = 55
        '
        'valor
        '
        Me.valor.HeaderText = "Valor em R$"
        Me.valor.Name = "valor"
        Me.valor.Width = 130
        '
        'conta_corrente
        '
        Me.conta_corrente.HeaderText = "Conta Corrente"
        Me.conta_corrente.Name = "conta_corrente"
        Me.conta_corrente.Width = 150
        '
        'numero_cheque
        '
        Me.numero_cheque.HeaderText = "Numero Cheque"
        Me.numero_cheque.Name = "numero_cheque"
        Me.numero_cheque.Width = 150
        '
        'vencimento
        '
        Me.vencimento.HeaderText = "Vencimento"
        Me.vencimento.Name = "vencimento"
        '
        'cmb_nome_fornecedor
        '
        Me.cmb_nome_fornecedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_nome_fornecedor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_nome_fornecedor.FormattingEnabled = True
        Me.cmb_nome_fornecedor.Location = New System.Drawing.Point(202, 123)
        Me.cmb_nome_fornecedor.Name = "cmb_nome_fornecedor"
        Me.cmb_nome_fornecedor.Size = New System.Drawing.Size(511, 21)
        Me.cmb_nome_fornecedor.TabIndex = 12
        '
        'txt_id_fornecedor
        '
        Me.txt_id_fornecedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_fornecedor.Enabled = False
        Me.txt_id_fornecedor.Location = New System.Drawing.Point(95, 122)
        Me.txt_id_fornecedor.Name = "txt_id_fornecedor"
        Me.txt_id_fornecedor.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_fornecedor.TabIndex = 25
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(30, 126)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Fornecedor"
        '
        'cmb_nome_cliente
        '
        Me.cmb_nome_cliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_nome_cliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_nome_cliente.FormattingEnabled = True
        Me.cmb_nome_cliente.Location = New System.Drawing.Point(202, 95)
        Me.cmb_nome_cliente.Name = "cmb_nome_cliente"
        Me.cmb_nome_cliente.Size = New System.Drawing.Size(541, 21)
        Me.cmb_nome_cliente.TabIndex = 11
        '
        'txt_id_cliente
        '
        Me.txt_id_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_cliente.Enabled = False
        Me.txt_id_cliente.Location = New System.Drawing.Point(95, 95)
        Me.txt_id_cliente.Name = "txt_id_cliente"
        Me.txt_id_cliente.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_cliente.TabIndex = 22
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(53, 98)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Cliente"
        '
        'dt_pre_para
        '
        Me.dt_pre_para.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_pre_para.Location = New System.Drawing.Point(640, 70)
        Me.dt_pre_para.Name = "dt_pre_para"
        Me.dt_pre_para.Size = New System.Drawing.Size(100, 20)
        Me.dt_pre_para.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(590, 73)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Pré-para"
        '
        'txt_cheque_final
        '
        Me.txt_cheque_final.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cheque_final.Location = New System.Drawing.Point(461, 70)
        Me.txt_cheque_final.MaxLength = 6
        Me.txt_cheque_final.Name = "txt_cheque_final"
        Me.txt_cheque_final.Size = New System.Drawing.Size(100, 20)
        Me.txt_cheque_final.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(406, 74)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Chq.Final"
        '
        'txt_cheque_inicial
        '
        Me.txt_cheque_inicial.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_cheque_inicial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cheque_inicial.Location = New System.Drawing.Point(258, 71)
        Me.txt_cheque_inicial.MaxLength = 6
        Me.txt_cheque_inicial.Name = "txt_cheque_inicial"
        Me.txt_cheque_inicial.Size = New System.Drawing.Size(100, 20)
        Me.txt_cheque_inicial.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(204, 75)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Chq.Inic."
        '
        'txt_conta_corrente
        '
        Me.txt_conta_corrente.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_conta_corrente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_conta_corrente.Location = New System.Drawing.Point(95, 68)
        Me.txt_conta_corrente.MaxLength = 10
        Me.txt_conta_corrente.Name = "txt_conta_corrente"
        Me.txt_conta_corrente.Size = New System.Drawing.Size(100, 20)
        Me.txt_conta_corrente.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Conta corrente"
        '
        'txt_valor
        '
        Me.txt_valor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor.Location = New System.Drawing.Point(640, 43)
        Me.txt_valor.Name = "txt_valor"
        Me.txt_valor.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(603, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Valor"
        '
        'txt_compensacao
        '
        Me.txt_compensacao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_compensacao.Location = New System.Drawing.Point(461, 43)
        Me.txt_compensacao.MaxLength = 4
        Me.txt_compensacao.Name = "txt_compensacao"
        Me.txt_compensacao.Size = New System.Drawing.Size(100, 20)
        Me.txt_compensacao.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(383, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Compensação"
        '
        'txt_agencia
        '
        Me.txt_agencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_agencia.Location = New System.Drawing.Point(258, 43)
        Me.txt_agencia.MaxLength = 6
        Me.txt_agencia.Name = "txt_agencia"
        Me.txt_agencia.Size = New System.Drawing.Size(100, 20)
        Me.txt_agencia.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(207, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Agência"
        '
        'txt_banco
        '
        Me.txt_banco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_banco.Location = New System.Drawing.Point(95, 43)
        Me.txt_banco.MaxLength = 6
        Me.txt_banco.Name = "txt_banco"
        Me.txt_banco.Size = New System.Drawing.Size(100, 20)
        Me.txt_banco.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(53, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Banco"
        '
        'dt_data_emissao
        '
        Me.dt_data_emissao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_emissao.Location = New System.Drawing.Point(283, 14)
        Me.dt_data_emissao.Name = "dt_data_emissao"
        Me.dt_data_emissao.Size = New System.Drawing.Size(113, 20)
        Me.dt_data_emissao.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(246, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Data"
        '
        'bt_pesquisar_venda
        '
        Me.bt_pesquisar_venda.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.bt_pesquisar_venda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar_venda.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar_venda.Location = New System.Drawing.Point(202, 14)
        Me.bt_pesquisar_venda.Name = "bt_pesquisar_venda"
        Me.bt_pesquisar_venda.Size = New System.Drawing.Size(24, 21)
        Me.bt_pesquisar_venda.TabIndex = 1
        Me.bt_pesquisar_venda.Text = "..."
        Me.bt_pesquisar_venda.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bt_pesquisar_venda.UseVisualStyleBackColor = False
        '
        'txt_id_venda
        '
        Me.txt_id_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_venda.Location = New System.Drawing.Point(95, 15)
        Me.txt_id_venda.MaxLength = 9
        Me.txt_id_venda.Name = "txt_id_venda"
        Me.txt_id_venda.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_venda.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(29, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Id da venda"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.SlateGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(12, 63)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(135, 45)
        Me.Button2.TabIndex = 82
        Me.Button2.Text = "2a. via"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'bt_limpar_grid
        '
        Me.bt_limpar_grid.BackColor = System.Drawing.Color.SlateGray
        Me.bt_limpar_grid.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_limpar_grid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar_grid.ForeColor = System.Drawing.Color.White
        Me.bt_limpar_grid.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar_grid.Location = New System.Drawing.Point(12, 114)
        Me.bt_limpar_grid.Name = "bt_limpar_grid"
        Me.bt_limpar_grid.Size = New System.Drawing.Size(135, 45)
        Me.bt_limpar_grid.TabIndex = 81
        Me.bt_limpar_grid.Text = "Limpar Tabela"
        Me.bt_limpar_grid.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(12, 165)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(135, 45)
        Me.Button1.TabIndex = 80
        Me.Button1.Text = "Sair"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.Color.SlateGray
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.ForeColor = System.Drawing.Color.White
        Me.Button22.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button22.Location = New System.Drawing.Point(12, 12)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(135, 45)
        Me.Button22.TabIndex = 79
        Me.Button22.Text = "Lançar e" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Imprimir"
        Me.Button22.UseVisualStyleBackColor = False
        '
        'frm_cad_cheques_venda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(905, 565)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.bt_limpar_grid)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cad_cheques_venda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lançar cheques de vendas"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dbg_cheque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dbg_cheque As System.Windows.Forms.DataGridView
    Friend WithEvents cmb_nome_fornecedor As System.Windows.Forms.ComboBox
    Friend WithEvents txt_id_fornecedor As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmb_nome_cliente As System.Windows.Forms.ComboBox
    Friend WithEvents txt_id_cliente As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dt_pre_para As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_cheque_final As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_cheque_inicial As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_conta_corrente As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_valor As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_compensacao As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_agencia As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_banco As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dt_data_emissao As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents bt_pesquisar_venda As System.Windows.Forms.Button
    Friend WithEvents txt_id_venda As System.Windows.Forms.TextBox
    Friend WithEvents bt_limpar_grid As System.Windows.Forms.Button
    Friend WithEvents id_venda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_parcela As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents valor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents conta_corrente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents numero_cheque As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vencimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
End Class
