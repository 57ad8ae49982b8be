<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_vale_funcionario
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmb_usuario_inicial = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb_usuario_final = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb_status = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_imprimir = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.dbg_vale = New System.Windows.Forms.DataGridView()
        Me.id_interno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.data_para_desconto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vale_descontado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dbg_vale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Funcionário inicial"
        '
        'cmb_usuario_inicial
        '
        Me.cmb_usuario_inicial.FormattingEnabled = True
        Me.cmb_usuario_inicial.Location = New System.Drawing.Point(162, 12)
        Me.cmb_usuario_inicial.Name = "cmb_usuario_inicial"
        Me.cmb_usuario_inicial.Size = New System.Drawing.Size(300, 21)
        Me.cmb_usuario_inicial.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Funcionário final"
        '
        'cmb_usuario_final
        '
        Me.cmb_usuario_final.FormattingEnabled = True
        Me.cmb_usuario_final.Location = New System.Drawing.Point(162, 39)
        Me.cmb_usuario_final.Name = "cmb_usuario_final"
        Me.cmb_usuario_final.Size = New System.Drawing.Size(300, 21)
        Me.cmb_usuario_final.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Descontado"
        '
        'cmb_status
        '
        Me.cmb_status.FormattingEnabled = True
        Me.cmb_status.Location = New System.Drawing.Point(162, 66)
        Me.cmb_status.Name = "cmb_status"
        Me.cmb_status.Size = New System.Drawing.Size(300, 21)
        Me.cmb_status.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Desconto de"
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_data_inicial.Location = New System.Drawing.Point(162, 93)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(110, 20)
        Me.dt_data_inicial.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Desconto até"
        '
        'dt_data_final
        '
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_data_final.Location = New System.Drawing.Point(162, 120)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(110, 20)
        Me.dt_data_final.TabIndex = 4
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.Location = New System.Drawing.Point(12, 153)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(110, 30)
        Me.bt_pesquisar.TabIndex = 5
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.UseVisualStyleBackColor = True
        '
        'bt_imprimir
        '
        Me.bt_imprimir.Location = New System.Drawing.Point(128, 153)
        Me.bt_imprimir.Name = "bt_imprimir"
        Me.bt_imprimir.Size = New System.Drawing.Size(110, 30)
        Me.bt_imprimir.TabIndex = 6
        Me.bt_imprimir.Text = "Imprimir"
        Me.bt_imprimir.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Location = New System.Drawing.Point(244, 153)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(110, 30)
        Me.bt_sair.TabIndex = 7
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'dbg_vale
        '
        Me.dbg_vale.AllowUserToAddRows = False
        Me.dbg_vale.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_vale.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_interno, Me.nome, Me.data_para_desconto, Me.valor, Me.vale_descontado})
        Me.dbg_vale.Location = New System.Drawing.Point(12, 189)
        Me.dbg_vale.Name = "dbg_vale"
        Me.dbg_vale.ReadOnly = True
        Me.dbg_vale.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg_vale.Size = New System.Drawing.Size(760, 260)
        Me.dbg_vale.TabIndex = 8
        '
        'id_interno
        '
        Me.id_interno.HeaderText = "Nº"
        Me.id_interno.Name = "id_interno"
        '
        'nome
        '
        Me.nome.HeaderText = "Funcionário"
        Me.nome.Name = "nome"
        '
        'data_para_desconto
        '
        Me.data_para_desconto.HeaderText = "Descontar em"
        Me.data_para_desconto.Name = "data_para_desconto"
        '
        'valor
        '
        Me.valor.HeaderText = "Valor"
        Me.valor.Name = "valor"
        '
        'vale_descontado
        '
        Me.vale_descontado.HeaderText = "Descontado"
        Me.vale_descontado.Name = "vale_descontado"
        '
        'frm_pesq_vale_funcionario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 461)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmb_usuario_inicial)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmb_usuario_final)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmb_status)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dt_data_inicial)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dt_data_final)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.bt_imprimir)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.dbg_vale)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_pesq_vale_funcionario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa / Relatório Vale Funcionário"
        CType(Me.dbg_vale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents cmb_usuario_inicial As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cmb_usuario_final As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents cmb_status As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents dt_data_inicial As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents dt_data_final As DateTimePicker
    Friend WithEvents bt_pesquisar As Button
    Friend WithEvents bt_imprimir As Button
    Friend WithEvents bt_sair As Button
    Friend WithEvents dbg_vale As DataGridView
    Friend WithEvents id_interno As DataGridViewTextBoxColumn
    Friend WithEvents nome As DataGridViewTextBoxColumn
    Friend WithEvents data_para_desconto As DataGridViewTextBoxColumn
    Friend WithEvents valor As DataGridViewTextBoxColumn
    Friend WithEvents vale_descontado As DataGridViewTextBoxColumn
End Class
