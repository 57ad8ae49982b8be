<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_saida_funcionario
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_id_usuario = New System.Windows.Forms.TextBox()
        Me.txt_nome = New System.Windows.Forms.TextBox()
        Me.bt_pesquisa = New System.Windows.Forms.Button()
        Me.dbg_pesquisa = New System.Windows.Forms.DataGridView()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.id_interno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataSaida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_atendimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_venda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id_usuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.comentario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Motivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(191, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Cód.Usuário"
        '
        'txt_id_usuario
        '
        Me.txt_id_usuario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_usuario.Location = New System.Drawing.Point(279, 17)
        Me.txt_id_usuario.Name = "txt_id_usuario"
        Me.txt_id_usuario.Size = New System.Drawing.Size(81, 20)
        Me.txt_id_usuario.TabIndex = 1
        '
        'txt_nome
        '
        Me.txt_nome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_nome.Enabled = False
        Me.txt_nome.Location = New System.Drawing.Point(366, 17)
        Me.txt_nome.Name = "txt_nome"
        Me.txt_nome.Size = New System.Drawing.Size(966, 20)
        Me.txt_nome.TabIndex = 2
        '
        'bt_pesquisa
        '
        Me.bt_pesquisa.BackColor = System.Drawing.Color.White
        Me.bt_pesquisa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisa.ForeColor = System.Drawing.Color.Blue
        Me.bt_pesquisa.Image = My.Resources.Resources.bt_filtrar
        Me.bt_pesquisa.Location = New System.Drawing.Point(1083, 123)
        Me.bt_pesquisa.Name = "bt_pesquisa"
        Me.bt_pesquisa.Size = New System.Drawing.Size(40, 20)
        Me.bt_pesquisa.TabIndex = 4
        Me.bt_pesquisa.UseVisualStyleBackColor = False
        '
        'dbg_pesquisa
        '
        Me.dbg_pesquisa.BackgroundColor = System.Drawing.Color.White
        Me.dbg_pesquisa.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_pesquisa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_pesquisa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_interno, Me.DataSaida, Me.id_atendimento, Me.id_venda, Me.Id_usuario, Me.valor, Me.comentario, Me.Motivo})
        Me.dbg_pesquisa.Location = New System.Drawing.Point(192, 47)
        Me.dbg_pesquisa.Name = "dbg_pesquisa"
        Me.dbg_pesquisa.RowHeadersVisible = False
        Me.dbg_pesquisa.Size = New System.Drawing.Size(1140, 582)
        Me.dbg_pesquisa.TabIndex = 5
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(51, 17)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 14
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'id_interno
        '
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id_interno.DefaultCellStyle = DataGridViewCellStyle1
        Me.id_interno.HeaderText = "Id.Int."
        Me.id_interno.Name = "id_interno"
        Me.id_interno.Width = 65
        '
        'DataSaida
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataSaida.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataSaida.HeaderText = "Data"
        Me.DataSaida.Name = "DataSaida"
        Me.DataSaida.Width = 65
        '
        'id_atendimento
        '
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id_atendimento.DefaultCellStyle = DataGridViewCellStyle3
        Me.id_atendimento.HeaderText = "Cód.Atend."
        Me.id_atendimento.Name = "id_atendimento"
        Me.id_atendimento.Width = 70
        '
        'id_venda
        '
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id_venda.DefaultCellStyle = DataGridViewCellStyle4
        Me.id_venda.HeaderText = "Cód.Venda"
        Me.id_venda.Name = "id_venda"
        Me.id_venda.Width = 70
        '
        'Id_usuario
        '
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Id_usuario.DefaultCellStyle = DataGridViewCellStyle5
        Me.Id_usuario.HeaderText = "Cód.Usuário"
        Me.Id_usuario.Name = "Id_usuario"
        '
        'valor
        '
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor.DefaultCellStyle = DataGridViewCellStyle6
        Me.valor.HeaderText = "Valor R$"
        Me.valor.Name = "valor"
        Me.valor.Width = 85
        '
        'comentario
        '
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comentario.DefaultCellStyle = DataGridViewCellStyle7
        Me.comentario.HeaderText = "Comentario"
        Me.comentario.Name = "comentario"
        Me.comentario.Width = 538
        '
        'Motivo
        '
        Me.Motivo.HeaderText = "Motivo"
        Me.Motivo.Name = "Motivo"
        Me.Motivo.Width = 138
        '
        'frm_pesq_saida_funcionario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1374, 730)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.dbg_pesquisa)
        Me.Controls.Add(Me.bt_pesquisa)
        Me.Controls.Add(Me.txt_nome)
        Me.Controls.Add(Me.txt_id_usuario)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_pesq_saida_funcionario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Pesquisa de saidas"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents txt_id_usuario As TextBox
    Friend WithEvents txt_nome As TextBox
    Friend WithEvents bt_pesquisa As Button
    Friend WithEvents dbg_pesquisa As DataGridView
    Friend WithEvents bt_sair As Button
    Friend WithEvents id_interno As DataGridViewTextBoxColumn
    Friend WithEvents DataSaida As DataGridViewTextBoxColumn
    Friend WithEvents id_atendimento As DataGridViewTextBoxColumn
    Friend WithEvents id_venda As DataGridViewTextBoxColumn
    Friend WithEvents Id_usuario As DataGridViewTextBoxColumn
    Friend WithEvents valor As DataGridViewTextBoxColumn
    Friend WithEvents comentario As DataGridViewTextBoxColumn
    Friend WithEvents Motivo As DataGridViewTextBoxColumn
End Class
