<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_requisicao_compra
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
        Me.dbg_requisicoes = New System.Windows.Forms.DataGridView()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.cod_req = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dt_emissao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id_venda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dt_maxima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.usuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.comprado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dbg_requisicoes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dbg_requisicoes
        '
        Me.dbg_requisicoes.BackgroundColor = System.Drawing.Color.White
        Me.dbg_requisicoes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_requisicoes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cod_req, Me.dt_emissao, Me.Id_venda, Me.cliente, Me.dt_maxima, Me.usuario, Me.comprado})
        Me.dbg_requisicoes.GridColor = System.Drawing.Color.White
        Me.dbg_requisicoes.Location = New System.Drawing.Point(150, 13)
        Me.dbg_requisicoes.Name = "dbg_requisicoes"
        Me.dbg_requisicoes.RowHeadersVisible = False
        Me.dbg_requisicoes.Size = New System.Drawing.Size(843, 570)
        Me.dbg_requisicoes.TabIndex = 0
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(8, 12)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 15
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'cod_req
        '
        Me.cod_req.HeaderText = "Código"
        Me.cod_req.Name = "cod_req"
        Me.cod_req.Width = 60
        '
        'dt_emissao
        '
        Me.dt_emissao.HeaderText = "Emissão"
        Me.dt_emissao.Name = "dt_emissao"
        '
        'Id_venda
        '
        Me.Id_venda.HeaderText = "ID Venda"
        Me.Id_venda.Name = "Id_venda"
        Me.Id_venda.Width = 80
        '
        'cliente
        '
        Me.cliente.HeaderText = "Cliente"
        Me.cliente.Name = "cliente"
        Me.cliente.Width = 340
        '
        'dt_maxima
        '
        Me.dt_maxima.HeaderText = "Dt.Máxima"
        Me.dt_maxima.Name = "dt_maxima"
        '
        'usuario
        '
        Me.usuario.HeaderText = "Usuário"
        Me.usuario.Name = "usuario"
        Me.usuario.Width = 80
        '
        'comprado
        '
        Me.comprado.HeaderText = "Comprado"
        Me.comprado.Name = "comprado"
        Me.comprado.Width = 70
        '
        'frm_pesq_requisicao_compra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1002, 594)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.dbg_requisicoes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_pesq_requisicao_compra"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Pesquisa requisições de compra"
        CType(Me.dbg_requisicoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dbg_requisicoes As System.Windows.Forms.DataGridView
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents cod_req As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dt_emissao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id_venda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dt_maxima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents usuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents comprado As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
