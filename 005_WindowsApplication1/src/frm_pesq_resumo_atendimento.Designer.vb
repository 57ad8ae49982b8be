<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_resumo_atendimento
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb_nome_usuario = New System.Windows.Forms.ComboBox()
        Me.txt_id_usuario = New System.Windows.Forms.TextBox()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmb_status = New System.Windows.Forms.ComboBox()
        Me.dbg_resumo = New System.Windows.Forms.DataGridView()
        Me.vendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.estimativa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cont = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.retornar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_perspectiva_investimento = New System.Windows.Forms.TextBox()
        CType(Me.dbg_resumo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(245, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Vendedor"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(160, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(138, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Data de atendimento  inicial"
        '
        'cmb_nome_usuario
        '
        Me.cmb_nome_usuario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_nome_usuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_nome_usuario.FormattingEnabled = True
        Me.cmb_nome_usuario.Location = New System.Drawing.Point(391, 12)
        Me.cmb_nome_usuario.Name = "cmb_nome_usuario"
        Me.cmb_nome_usuario.Size = New System.Drawing.Size(462, 21)
        Me.cmb_nome_usuario.TabIndex = 2
        '
        'txt_id_usuario
        '
        Me.txt_id_usuario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_usuario.Enabled = False
        Me.txt_id_usuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_usuario.Location = New System.Drawing.Point(302, 12)
        Me.txt_id_usuario.Name = "txt_id_usuario"
        Me.txt_id_usuario.Size = New System.Drawing.Size(86, 20)
        Me.txt_id_usuario.TabIndex = 3
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial.Location = New System.Drawing.Point(302, 39)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(109, 20)
        Me.dt_data_inicial.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(420, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Final"
        '
        'dt_data_final
        '
        Me.dt_data_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final.Location = New System.Drawing.Point(453, 39)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(109, 20)
        Me.dt_data_final.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(261, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Status"
        '
        'cmb_status
        '
        Me.cmb_status.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_status.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_status.FormattingEnabled = True
        Me.cmb_status.Items.AddRange(New Object() {"", "", "Todos", "Aberto", "Fechado", "Espera", "Perdido"})
        Me.cmb_status.Location = New System.Drawing.Point(302, 66)
        Me.cmb_status.Name = "cmb_status"
        Me.cmb_status.Size = New System.Drawing.Size(109, 21)
        Me.cmb_status.TabIndex = 8
        '
        'dbg_resumo
        '
        Me.dbg_resumo.BackgroundColor = System.Drawing.Color.White
        Me.dbg_resumo.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_resumo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_resumo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.vendedor, Me.data, Me.cliente, Me.estimativa, Me.cont, Me.retornar})
        Me.dbg_resumo.Location = New System.Drawing.Point(161, 95)
        Me.dbg_resumo.Name = "dbg_resumo"
        Me.dbg_resumo.RowHeadersVisible = False
        Me.dbg_resumo.Size = New System.Drawing.Size(692, 265)
        Me.dbg_resumo.TabIndex = 9
        '
        'vendedor
        '
        Me.vendedor.HeaderText = "Vendedor"
        Me.vendedor.Name = "vendedor"
        Me.vendedor.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.vendedor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'data
        '
        Me.data.HeaderText = "Data"
        Me.data.Name = "data"
        '
        'cliente
        '
        Me.cliente.HeaderText = "Cliente"
        Me.cliente.Name = "cliente"
        '
        'estimativa
        '
        Me.estimativa.HeaderText = "Estimativa"
        Me.estimativa.Name = "estimativa"
        '
        'cont
        '
        Me.cont.HeaderText = "Cont"
        Me.cont.Name = "cont"
        '
        'retornar
        '
        Me.retornar.HeaderText = "Retornar"
        Me.retornar.Name = "retornar"
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(12, 63)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 1
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_pesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(12, 12)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(135, 45)
        Me.bt_pesquisar.TabIndex = 0
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(158, 374)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(140, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Perspectiva de investimento"
        '
        'txt_perspectiva_investimento
        '
        Me.txt_perspectiva_investimento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_perspectiva_investimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_perspectiva_investimento.Location = New System.Drawing.Point(329, 374)
        Me.txt_perspectiva_investimento.Name = "txt_perspectiva_investimento"
        Me.txt_perspectiva_investimento.Size = New System.Drawing.Size(109, 20)
        Me.txt_perspectiva_investimento.TabIndex = 12
        '
        'frm_pesq_resumo_atendimento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(867, 406)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.txt_perspectiva_investimento)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dbg_resumo)
        Me.Controls.Add(Me.cmb_status)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dt_data_final)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dt_data_inicial)
        Me.Controls.Add(Me.txt_id_usuario)
        Me.Controls.Add(Me.cmb_nome_usuario)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frm_pesq_resumo_atendimento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa de resumo de atendimento"
        CType(Me.dbg_resumo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents cmb_nome_usuario As ComboBox
    Friend WithEvents txt_id_usuario As TextBox
    Friend WithEvents dt_data_inicial As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents dt_data_final As DateTimePicker
    Friend WithEvents Label4 As Label
    Friend WithEvents cmb_status As ComboBox
    Friend WithEvents dbg_resumo As DataGridView
    Friend WithEvents bt_sair As Button
    Friend WithEvents bt_pesquisar As Button
    Friend WithEvents vendedor As DataGridViewTextBoxColumn
    Friend WithEvents data As DataGridViewTextBoxColumn
    Friend WithEvents cliente As DataGridViewTextBoxColumn
    Friend WithEvents estimativa As DataGridViewTextBoxColumn
    Friend WithEvents cont As DataGridViewTextBoxColumn
    Friend WithEvents retornar As DataGridViewTextBoxColumn
    Friend WithEvents Label5 As Label
    Friend WithEvents txt_perspectiva_investimento As TextBox
End Class
