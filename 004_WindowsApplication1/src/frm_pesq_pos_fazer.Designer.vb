<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_pos_fazer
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmb_montagem_terminada = New System.Windows.Forms.ComboBox
        Me.bt_filtrar = New System.Windows.Forms.Button
        Me.dbg_pos_venda = New System.Windows.Forms.DataGridView
        Me.id_venda = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dt_venda = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dt_montagem = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.montagem_terminada = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pos_venda = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bt_sair = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmb_pos_venda_efetuada = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        CType(Me.dbg_pos_venda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Montagem terminada"
        '
        'cmb_montagem_terminada
        '
        Me.cmb_montagem_terminada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_montagem_terminada.FormattingEnabled = True
        Me.cmb_montagem_terminada.Items.AddRange(New Object() {"", "Sim", "Não"})
        Me.cmb_montagem_terminada.Location = New System.Drawing.Point(150, 13)
        Me.cmb_montagem_terminada.Name = "cmb_montagem_terminada"
        Me.cmb_montagem_terminada.Size = New System.Drawing.Size(121, 21)
        Me.cmb_montagem_terminada.TabIndex = 1
        '
        'bt_filtrar
        '
        Me.bt_filtrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_filtrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_filtrar.Location = New System.Drawing.Point(586, 13)
        Me.bt_filtrar.Name = "bt_filtrar"
        Me.bt_filtrar.Size = New System.Drawing.Size(108, 23)
        Me.bt_filtrar.TabIndex = 2
        Me.bt_filtrar.Text = "Filtrar"
        Me.bt_filtrar.UseVisualStyleBackColor = True
        '
        'dbg_pos_venda
        '
        Me.dbg_pos_venda.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_pos_venda.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_venda, Me.cliente, Me.dt_venda, Me.dt_montagem, Me.montagem_terminada, Me.pos_venda})
        Me.dbg_pos_venda.Location = New System.Drawing.Point(12, 49)
        Me.dbg_pos_venda.Name = "dbg_pos_venda"
        Me.dbg_pos_venda.Size = New System.Drawing.Size(982, 482)
        Me.dbg_pos_venda.TabIndex = 3
        '
        'id_venda
        '
        Me.id_venda.HeaderText = "Id.Venda"
        Me.id_venda.Name = "id_venda"
        '
        'cliente
        '
        Me.cliente.HeaderText = "Cliente"
        Me.cliente.Name = "cliente"
        '
        'dt_venda
        '
        Me.dt_venda.HeaderText = "Data Venda"
        Me.dt_venda.Name = "dt_venda"
        '
        'dt_montagem
        '
        Me.dt_montagem.HeaderText = "Data Montagem"
        Me.dt_montagem.Name = "dt_montagem"
        '
        'montagem_terminada
        '
        Me.montagem_terminada.HeaderText = "Mont.Terminada"
        Me.montagem_terminada.Name = "montagem_terminada"
        '
        'pos_venda
        '
        Me.pos_venda.HeaderText = "Pós Venda"
        Me.pos_venda.Name = "pos_venda"
        '
        'bt_sair
        '
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(844, 13)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(124, 46)
        Me.bt_sair.TabIndex = 14
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(325, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Pós venda efetuada"
        '
        'cmb_pos_venda_efetuada
        '
        Me.cmb_pos_venda_efetuada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_pos_venda_efetuada.FormattingEnabled = True
        Me.cmb_pos_venda_efetuada.Items.AddRange(New Object() {"", "Sim", "Não"})
        Me.cmb_pos_venda_efetuada.Location = New System.Drawing.Point(452, 13)
        Me.cmb_pos_venda_efetuada.Name = "cmb_pos_venda_efetuada"
        Me.cmb_pos_venda_efetuada.Size = New System.Drawing.Size(121, 21)
        Me.cmb_pos_venda_efetuada.TabIndex = 16
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Location = New System.Drawing.Point(13, 538)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(980, 71)
        Me.Panel1.TabIndex = 17
        '
        'frm_pesq_pos_fazer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1005, 621)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmb_pos_venda_efetuada)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dbg_pos_venda)
        Me.Controls.Add(Me.bt_filtrar)
        Me.Controls.Add(Me.cmb_montagem_terminada)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_pesq_pos_fazer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa de Vendas à Fazer"
        CType(Me.dbg_pos_venda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb_montagem_terminada As System.Windows.Forms.ComboBox
    Friend WithEvents bt_filtrar As System.Windows.Forms.Button
    Friend WithEvents dbg_pos_venda As System.Windows.Forms.DataGridView
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents id_venda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dt_venda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dt_montagem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents montagem_terminada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pos_venda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_pos_venda_efetuada As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
