<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_venda_dia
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dbg_apuracao = New System.Windows.Forms.DataGridView()
        Me.data_venda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_venda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.razao_social = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao_fp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nome_usuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.total_geral = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.custo_promob = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coeficiente_cp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_entrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_atendimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_empresa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_icms = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_frete = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_outros = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_comissao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_indicador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_montador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dbg_apuracao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuBar
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.dbg_apuracao)
        Me.GroupBox1.Controls.Add(Me.dt_data_final)
        Me.GroupBox1.Controls.Add(Me.dt_data_inicial)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1322, 481)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'dbg_apuracao
        '
        Me.dbg_apuracao.BackgroundColor = System.Drawing.Color.White
        Me.dbg_apuracao.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        Me.dbg_apuracao.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_apuracao.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.data_venda, Me.id_venda, Me.id_cliente, Me.razao_social, Me.descricao_fp, Me.nome_usuario, Me.total_geral, Me.custo_promob, Me.coeficiente_cp, Me.valor_entrada, Me.id_atendimento, Me.id_empresa, Me.vlr_icms, Me.vlr_frete, Me.vlr_outros, Me.vlr_comissao, Me.vlr_indicador, Me.vlr_montador})
        Me.dbg_apuracao.Location = New System.Drawing.Point(6, 69)
        Me.dbg_apuracao.Name = "dbg_apuracao"
        Me.dbg_apuracao.Size = New System.Drawing.Size(1310, 381)
        Me.dbg_apuracao.TabIndex = 3
        '
        'data_venda
        '
        Me.data_venda.HeaderText = "Dt.venda"
        Me.data_venda.Name = "data_venda"
        Me.data_venda.Width = 75
        '
        'id_venda
        '
        Me.id_venda.HeaderText = "Id.Venda"
        Me.id_venda.Name = "id_venda"
        Me.id_venda.Width = 70
        '
        'id_cliente
        '
        Me.id_cliente.HeaderText = "Id.Cliente"
        Me.id_cliente.Name = "id_cliente"
        Me.id_cliente.Width = 60
        '
        'razao_social
        '
        Me.razao_social.HeaderText = "Razão Social"
        Me.razao_social.Name = "razao_social"
        Me.razao_social.Width = 220
        '
        'descricao_fp
        '
        Me.descricao_fp.HeaderText = "Desc.F.P."
        Me.descricao_fp.Name = "descricao_fp"
        Me.descricao_fp.Width = 60
        '
        'nome_usuario
        '
        Me.nome_usuario.HeaderText = "Nome Usuário"
        Me.nome_usuario.Name = "nome_usuario"
        Me.nome_usuario.Width = 80
        '
        'total_geral
        '
        Me.total_geral.HeaderText = "Total Geral"
        Me.total_geral.Name = "total_geral"
        Me.total_geral.Width = 75
        '
        'custo_promob
        '
        Me.custo_promob.HeaderText = "Custo Promob"
        Me.custo_promob.Name = "custo_promob"
        Me.custo_promob.Width = 75
        '
        'coeficiente_cp
        '
        Me.coeficiente_cp.HeaderText = "Coef."
        Me.coeficiente_cp.Name = "coeficiente_cp"
        Me.coeficiente_cp.Width = 58
        '
        'valor_entrada
        '
        Me.valor_entrada.HeaderText = "Vlr.Entrada"
        Me.valor_entrada.Name = "valor_entrada"
        Me.valor_entrada.Width = 75
        '
        'id_atendimento
        '
        Me.id_atendimento.HeaderText = "Id.Atend."
        Me.id_atendimento.Name = "id_atendimento"
        Me.id_atendimento.Width = 68
        '
        'id_empresa
        '
        Me.id_empresa.HeaderText = "Id.Emp."
        Me.id_empresa.Name = "id_empresa"
        Me.id_empresa.Width = 50
        '
        'vlr_icms
        '
        Me.vlr_icms.HeaderText = "Vlr.ICMS"
        Me.vlr_icms.Name = "vlr_icms"
        Me.vlr_icms.Width = 75
        '
        'vlr_frete
        '
        Me.vlr_frete.HeaderText = "Vlr.Frete"
        Me.vlr_frete.Name = "vlr_frete"
        Me.vlr_frete.Width = 75
        '
        'vlr_outros
        '
        Me.vlr_outros.HeaderText = "Vlr.Outros"
        Me.vlr_outros.Name = "vlr_outros"
        Me.vlr_outros.Width = 75
        '
        'vlr_comissao
        '
        Me.vlr_comissao.HeaderText = "Vlr.Com."
        Me.vlr_comissao.Name = "vlr_comissao"
        Me.vlr_comissao.Width = 75
        '
        'vlr_indicador
        '
        Me.vlr_indicador.HeaderText = "Vlr.Indic."
        Me.vlr_indicador.Name = "vlr_indicador"
        Me.vlr_indicador.Width = 75
        '
        'vlr_montador
        '
        Me.vlr_montador.HeaderText = "Vlr.Mont."
        Me.vlr_montador.Name = "vlr_montador"
        Me.vlr_montador.Width = 75
        '
        'dt_data_final
        '
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final.Location = New System.Drawing.Point(282, 31)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(103, 20)
        Me.dt_data_final.TabIndex = 2
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial.Location = New System.Drawing.Point(97, 30)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(90, 20)
        Me.dt_data_inicial.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(221, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Data Final"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(31, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Data Inicial"
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(1199, 505)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 6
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
        Me.bt_limpar.Location = New System.Drawing.Point(1058, 505)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(135, 45)
        Me.bt_limpar.TabIndex = 5
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_pesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(917, 505)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(135, 45)
        Me.bt_pesquisar.TabIndex = 4
        Me.bt_pesquisar.Text = "Gerar [F4]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'frm_pesq_venda_dia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1346, 574)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_pesq_venda_dia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa de Venda por Dia"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dbg_apuracao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_limpar As System.Windows.Forms.Button
    Friend WithEvents bt_pesquisar As System.Windows.Forms.Button
    Friend WithEvents dt_data_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_data_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dbg_apuracao As System.Windows.Forms.DataGridView
    Friend WithEvents data_venda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_venda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents razao_social As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao_fp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nome_usuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents total_geral As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents custo_promob As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coeficiente_cp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents valor_entrada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_atendimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_empresa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vlr_icms As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vlr_frete As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vlr_outros As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vlr_comissao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vlr_indicador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vlr_montador As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
