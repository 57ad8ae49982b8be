<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_agenda_vendedor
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.opt_previsao_fechamento = New System.Windows.Forms.RadioButton()
        Me.rb_dt_religar = New System.Windows.Forms.RadioButton()
        Me.rb_dt_apresentacao = New System.Windows.Forms.RadioButton()
        Me.rb_dt_medicao = New System.Windows.Forms.RadioButton()
        Me.dbg_vendedor = New System.Windows.Forms.DataGridView()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_id_usuario = New System.Windows.Forms.TextBox()
        Me.txt_nome_usuario = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.id_atendimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.previsao_fechamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ligar_em = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.usuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dbg_vendedor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Data inicial"
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial.Location = New System.Drawing.Point(99, 16)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(96, 20)
        Me.dt_data_inicial.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.SteelBlue
        Me.GroupBox1.Controls.Add(Me.opt_previsao_fechamento)
        Me.GroupBox1.Controls.Add(Me.rb_dt_religar)
        Me.GroupBox1.Controls.Add(Me.rb_dt_apresentacao)
        Me.GroupBox1.Controls.Add(Me.rb_dt_medicao)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(12, 52)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(913, 60)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Escolha por"
        '
        'opt_previsao_fechamento
        '
        Me.opt_previsao_fechamento.AutoSize = True
        Me.opt_previsao_fechamento.Location = New System.Drawing.Point(580, 19)
        Me.opt_previsao_fechamento.Name = "opt_previsao_fechamento"
        Me.opt_previsao_fechamento.Size = New System.Drawing.Size(162, 17)
        Me.opt_previsao_fechamento.TabIndex = 3
        Me.opt_previsao_fechamento.TabStop = True
        Me.opt_previsao_fechamento.Text = "Previsão de fechamento"
        Me.opt_previsao_fechamento.UseVisualStyleBackColor = True
        '
        'rb_dt_religar
        '
        Me.rb_dt_religar.AutoSize = True
        Me.rb_dt_religar.Location = New System.Drawing.Point(473, 19)
        Me.rb_dt_religar.Name = "rb_dt_religar"
        Me.rb_dt_religar.Size = New System.Drawing.Size(73, 17)
        Me.rb_dt_religar.TabIndex = 2
        Me.rb_dt_religar.TabStop = True
        Me.rb_dt_religar.Text = "Ligar em"
        Me.rb_dt_religar.UseVisualStyleBackColor = True
        '
        'rb_dt_apresentacao
        '
        Me.rb_dt_apresentacao.AutoSize = True
        Me.rb_dt_apresentacao.Location = New System.Drawing.Point(272, 19)
        Me.rb_dt_apresentacao.Name = "rb_dt_apresentacao"
        Me.rb_dt_apresentacao.Size = New System.Drawing.Size(152, 17)
        Me.rb_dt_apresentacao.TabIndex = 1
        Me.rb_dt_apresentacao.TabStop = True
        Me.rb_dt_apresentacao.Text = "Data da Apresentação"
        Me.rb_dt_apresentacao.UseVisualStyleBackColor = True
        '
        'rb_dt_medicao
        '
        Me.rb_dt_medicao.AutoSize = True
        Me.rb_dt_medicao.Location = New System.Drawing.Point(99, 19)
        Me.rb_dt_medicao.Name = "rb_dt_medicao"
        Me.rb_dt_medicao.Size = New System.Drawing.Size(122, 17)
        Me.rb_dt_medicao.TabIndex = 0
        Me.rb_dt_medicao.TabStop = True
        Me.rb_dt_medicao.Text = "Data da Medição"
        Me.rb_dt_medicao.UseVisualStyleBackColor = True
        '
        'dbg_vendedor
        '
        Me.dbg_vendedor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_vendedor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_atendimento, Me.Column1, Me.Column2, Me.Column3, Me.previsao_fechamento, Me.ligar_em, Me.usuario})
        Me.dbg_vendedor.GridColor = System.Drawing.SystemColors.ActiveBorder
        Me.dbg_vendedor.Location = New System.Drawing.Point(12, 128)
        Me.dbg_vendedor.Name = "dbg_vendedor"
        Me.dbg_vendedor.Size = New System.Drawing.Size(913, 340)
        Me.dbg_vendedor.TabIndex = 3
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_pesquisar.Image = My.Resources.Resources.pesquisar
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(286, 16)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(134, 46)
        Me.bt_pesquisar.TabIndex = 18
        Me.bt_pesquisar.Text = "Pesquisar [F3]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(424, 16)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(134, 46)
        Me.bt_sair.TabIndex = 17
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(229, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Data final"
        '
        'dt_data_final
        '
        Me.dt_data_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final.Location = New System.Drawing.Point(297, 16)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(96, 20)
        Me.dt_data_final.TabIndex = 20
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(424, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Usuário:"
        '
        'txt_id_usuario
        '
        Me.txt_id_usuario.Location = New System.Drawing.Point(485, 15)
        Me.txt_id_usuario.Name = "txt_id_usuario"
        Me.txt_id_usuario.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_usuario.TabIndex = 22
        '
        'txt_nome_usuario
        '
        Me.txt_nome_usuario.Location = New System.Drawing.Point(592, 15)
        Me.txt_nome_usuario.Name = "txt_nome_usuario"
        Me.txt_nome_usuario.Size = New System.Drawing.Size(333, 20)
        Me.txt_nome_usuario.TabIndex = 23
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_pesquisar)
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Location = New System.Drawing.Point(12, 477)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(913, 76)
        Me.Panel1.TabIndex = 24
        '
        'id_atendimento
        '
        Me.id_atendimento.HeaderText = "Atendimento"
        Me.id_atendimento.Name = "id_atendimento"
        '
        'Column1
        '
        Me.Column1.HeaderText = "Cliente"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 405
        '
        'Column2
        '
        Me.Column2.HeaderText = "Data Medição"
        Me.Column2.Name = "Column2"
        '
        'Column3
        '
        Me.Column3.HeaderText = "Data Apresentação"
        Me.Column3.Name = "Column3"
        '
        'previsao_fechamento
        '
        Me.previsao_fechamento.HeaderText = "Prev.Fechamento"
        Me.previsao_fechamento.Name = "previsao_fechamento"
        '
        'ligar_em
        '
        Me.ligar_em.HeaderText = "Ligar em"
        Me.ligar_em.Name = "ligar_em"
        '
        'usuario
        '
        Me.usuario.HeaderText = "Usuário"
        Me.usuario.Name = "usuario"
        '
        'frm_rel_agenda_vendedor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(937, 569)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txt_nome_usuario)
        Me.Controls.Add(Me.txt_id_usuario)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dt_data_final)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dbg_vendedor)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.dt_data_inicial)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_rel_agenda_vendedor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relação Agenda Vendedor"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dbg_vendedor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dt_data_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_dt_apresentacao As System.Windows.Forms.RadioButton
    Friend WithEvents rb_dt_medicao As System.Windows.Forms.RadioButton
    Friend WithEvents dbg_vendedor As System.Windows.Forms.DataGridView
    Friend WithEvents bt_pesquisar As System.Windows.Forms.Button
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dt_data_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_id_usuario As System.Windows.Forms.TextBox
    Friend WithEvents txt_nome_usuario As System.Windows.Forms.TextBox
    Friend WithEvents rb_dt_religar As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents opt_previsao_fechamento As System.Windows.Forms.RadioButton
    Friend WithEvents id_atendimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents previsao_fechamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ligar_em As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents usuario As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
