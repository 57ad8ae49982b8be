<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_cp_por_receita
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
        Me.dbg_pesquisa = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_valor = New System.Windows.Forms.TextBox()
        Me.cmb_conta_contabil = New System.Windows.Forms.ComboBox()
        Me.cmb_historico_conta = New System.Windows.Forms.ComboBox()
        Me.cmb_tipo_despesa = New System.Windows.Forms.ComboBox()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.chk_relatorio = New System.Windows.Forms.CheckBox()
        Me.id_titulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_parcela = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_fornecedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.data_vencimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tipo_despesa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao_historico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao_conta_contabil = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RazaoFornecedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_banco = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nosso_numero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dbg_pesquisa
        '
        Me.dbg_pesquisa.BackgroundColor = System.Drawing.Color.White
        Me.dbg_pesquisa.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dbg_pesquisa.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_pesquisa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_pesquisa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_titulo, Me.id_parcela, Me.id_fornecedor, Me.data_vencimento, Me.tipo_despesa, Me.descricao_historico, Me.descricao_conta_contabil, Me.valor_total, Me.RazaoFornecedor, Me.id_banco, Me.nosso_numero})
        Me.dbg_pesquisa.Location = New System.Drawing.Point(12, 95)
        Me.dbg_pesquisa.Name = "dbg_pesquisa"
        Me.dbg_pesquisa.RowHeadersVisible = False
        Me.dbg_pesquisa.Size = New System.Drawing.Size(1325, 482)
        Me.dbg_pesquisa.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(233, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Data Inicial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(448, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Data Final"
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial.Location = New System.Drawing.Point(308, 11)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(99, 20)
        Me.dt_data_inicial.TabIndex = 3
        '
        'dt_data_final
        '
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final.Location = New System.Drawing.Point(517, 11)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_final.TabIndex = 4
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txt_valor)
        Me.Panel1.Controls.Add(Me.cmb_conta_contabil)
        Me.Panel1.Controls.Add(Me.cmb_historico_conta)
        Me.Panel1.Controls.Add(Me.cmb_tipo_despesa)
        Me.Panel1.Location = New System.Drawing.Point(-12, 34)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1418, 52)
        Me.Panel1.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(157, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(140, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Escolha um tipo de despesa"
        '
        'txt_valor
        '
        Me.txt_valor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor.ForeColor = System.Drawing.Color.Red
        Me.txt_valor.Location = New System.Drawing.Point(857, 15)
        Me.txt_valor.Name = "txt_valor"
        Me.txt_valor.Size = New System.Drawing.Size(152, 20)
        Me.txt_valor.TabIndex = 3
        '
        'cmb_conta_contabil
        '
        Me.cmb_conta_contabil.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_conta_contabil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_conta_contabil.FormattingEnabled = True
        Me.cmb_conta_contabil.Location = New System.Drawing.Point(664, 15)
        Me.cmb_conta_contabil.Name = "cmb_conta_contabil"
        Me.cmb_conta_contabil.Size = New System.Drawing.Size(183, 21)
        Me.cmb_conta_contabil.TabIndex = 2
        '
        'cmb_historico_conta
        '
        Me.cmb_historico_conta.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_historico_conta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_historico_conta.FormattingEnabled = True
        Me.cmb_historico_conta.Location = New System.Drawing.Point(484, 15)
        Me.cmb_historico_conta.Name = "cmb_historico_conta"
        Me.cmb_historico_conta.Size = New System.Drawing.Size(182, 21)
        Me.cmb_historico_conta.TabIndex = 1
        '
        'cmb_tipo_despesa
        '
        Me.cmb_tipo_despesa.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_tipo_despesa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_tipo_despesa.FormattingEnabled = True
        Me.cmb_tipo_despesa.Location = New System.Drawing.Point(303, 15)
        Me.cmb_tipo_despesa.Name = "cmb_tipo_despesa"
        Me.cmb_tipo_despesa.Size = New System.Drawing.Size(182, 21)
        Me.cmb_tipo_despesa.TabIndex = 0
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(1202, 582)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 9
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_pesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(924, 583)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(135, 45)
        Me.bt_pesquisar.TabIndex = 7
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_limpar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.White
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(1064, 582)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(135, 45)
        Me.bt_limpar.TabIndex = 8
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'chk_relatorio
        '
        Me.chk_relatorio.AutoSize = True
        Me.chk_relatorio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relatorio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_relatorio.Location = New System.Drawing.Point(698, 12)
        Me.chk_relatorio.Name = "chk_relatorio"
        Me.chk_relatorio.Size = New System.Drawing.Size(245, 17)
        Me.chk_relatorio.TabIndex = 10
        Me.chk_relatorio.Text = "Gerar relatório em tela para impressão?"
        Me.chk_relatorio.UseVisualStyleBackColor = True
        '
        'id_titulo
        '
        Me.id_titulo.HeaderText = "Título"
        Me.id_titulo.Name = "id_titulo"
        Me.id_titulo.Width = 75
        '
        'id_parcela
        '
        Me.id_parcela.HeaderText = "Parc."
        Me.id_parcela.Name = "id_parcela"
        Me.id_parcela.Width = 39
        '
        'id_fornecedor
        '
        Me.id_fornecedor.HeaderText = "Cód.Forn."
        Me.id_fornecedor.Name = "id_fornecedor"
        Me.id_fornecedor.Width = 60
        '
        'data_vencimento
        '
        Me.data_vencimento.HeaderText = "Vencimento"
        Me.data_vencimento.Name = "data_vencimento"
        Me.data_vencimento.Width = 80
        '
        'tipo_despesa
        '
        Me.tipo_despesa.HeaderText = "Tipo Despesa"
        Me.tipo_despesa.Name = "tipo_despesa"
        Me.tipo_despesa.Width = 165
        '
        'descricao_historico
        '
        Me.descricao_historico.HeaderText = "Historico Conta"
        Me.descricao_historico.Name = "descricao_historico"
        Me.descricao_historico.Width = 165
        '
        'descricao_conta_contabil
        '
        Me.descricao_conta_contabil.HeaderText = "Conta Contabil"
        Me.descricao_conta_contabil.Name = "descricao_conta_contabil"
        Me.descricao_conta_contabil.Width = 165
        '
        'valor_total
        '
        Me.valor_total.HeaderText = "Valor"
        Me.valor_total.Name = "valor_total"
        Me.valor_total.Width = 85
        '
        'RazaoFornecedor
        '
        Me.RazaoFornecedor.HeaderText = "Razao Social"
        Me.RazaoFornecedor.Name = "RazaoFornecedor"
        Me.RazaoFornecedor.Width = 200
        '
        'id_banco
        '
        Me.id_banco.HeaderText = "Banco"
        Me.id_banco.Name = "id_banco"
        Me.id_banco.Width = 49
        '
        'nosso_numero
        '
        Me.nosso_numero.HeaderText = "Nosso Numero"
        Me.nosso_numero.Name = "nosso_numero"
        Me.nosso_numero.Width = 235
        '
        'frm_pesq_cp_por_receita
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1366, 730)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.chk_relatorio)
        Me.Controls.Add(Me.dbg_pesquisa)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dt_data_final)
        Me.Controls.Add(Me.dt_data_inicial)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_pesq_cp_por_receita"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Pesquisa de despesas pelo contas a pagar"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dbg_pesquisa As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents dt_data_inicial As DateTimePicker
    Friend WithEvents dt_data_final As DateTimePicker
    Friend WithEvents Panel1 As Panel
    Friend WithEvents txt_valor As TextBox
    Friend WithEvents cmb_conta_contabil As ComboBox
    Friend WithEvents cmb_historico_conta As ComboBox
    Friend WithEvents cmb_tipo_despesa As ComboBox
    Friend WithEvents bt_sair As Button
    Friend WithEvents bt_pesquisar As Button
    Friend WithEvents bt_limpar As Button
    Friend WithEvents chk_relatorio As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents id_titulo As DataGridViewTextBoxColumn
    Friend WithEvents id_parcela As DataGridViewTextBoxColumn
    Friend WithEvents id_fornecedor As DataGridViewTextBoxColumn
    Friend WithEvents data_vencimento As DataGridViewTextBoxColumn
    Friend WithEvents tipo_despesa As DataGridViewTextBoxColumn
    Friend WithEvents descricao_historico As DataGridViewTextBoxColumn
    Friend WithEvents descricao_conta_contabil As DataGridViewTextBoxColumn
    Friend WithEvents valor_total As DataGridViewTextBoxColumn
    Friend WithEvents RazaoFornecedor As DataGridViewTextBoxColumn
    Friend WithEvents id_banco As DataGridViewTextBoxColumn
    Friend WithEvents nosso_numero As DataGridViewTextBoxColumn
End Class
