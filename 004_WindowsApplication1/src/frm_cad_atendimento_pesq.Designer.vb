<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_atendimento_pesq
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
    Me.txt_pesquisa = New System.Windows.Forms.TextBox
    Me.dbg_atendimento = New System.Windows.Forms.DataGridView
    Me.codigo = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.vendedor = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.data_lancamento = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.cliente = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.telefone = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.vlr_invest = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.fechado = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.celular = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.interesse = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.bt_sair = New System.Windows.Forms.Button
    Me.Label2 = New System.Windows.Forms.Label
    Me.lbl_qtde_projetos_em_aberto = New System.Windows.Forms.Label
    Me.Label3 = New System.Windows.Forms.Label
    Me.lbl_valores_projetos_em_aberto = New System.Windows.Forms.Label
    Me.cmb_status = New System.Windows.Forms.ComboBox
    Me.bt_pesquisar = New System.Windows.Forms.Button
    CType(Me.dbg_atendimento, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(23, 7)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(46, 13)
    Me.Label1.TabIndex = 0
    Me.Label1.Text = "Cliente"
    '
    'txt_pesquisa
    '
    Me.txt_pesquisa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.txt_pesquisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txt_pesquisa.Location = New System.Drawing.Point(75, 4)
    Me.txt_pesquisa.Name = "txt_pesquisa"
    Me.txt_pesquisa.Size = New System.Drawing.Size(589, 20)
    Me.txt_pesquisa.TabIndex = 1
    '
    'dbg_atendimento
    '
    Me.dbg_atendimento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dbg_atendimento.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.codigo, Me.vendedor, Me.data_lancamento, Me.cliente, Me.telefone, Me.vlr_invest, Me.fechado, Me.celular, Me.interesse})
    Me.dbg_atendimento.Location = New System.Drawing.Point(26, 33)
    Me.dbg_atendimento.Name = "dbg_atendimento"
    Me.dbg_atendimento.Size = New System.Drawing.Size(942, 483)
    Me.dbg_atendimento.TabIndex = 2
    '
    'codigo
    '
    Me.codigo.HeaderText = "Código"
    Me.codigo.Name = "codigo"
    '
    'vendedor
    '
    Me.vendedor.HeaderText = "Vendedor"
    Me.vendedor.Name = "vendedor"
    '
    'data_lancamento
    '
    Me.data_lancamento.HeaderText = "Dt.Lançamento"
    Me.data_lancamento.Name = "data_lancamento"
    '
    'cliente
    '
    Me.cliente.HeaderText = "Cliente"
    Me.cliente.Name = "cliente"
    '
    'telefone
    '
    Me.telefone.HeaderText = "Telefone"
    Me.telefone.Name = "telefone"
    '
    'vlr_invest
    '
    Me.vlr_invest.HeaderText = "Valor Investimento"
    Me.vlr_invest.Name = "vlr_invest"
    '
    'fechado
    '
    Me.fechado.HeaderText = "Status"
    Me.fechado.Name = "fechado"
    Me.fechado.ReadOnly = True
    Me.fechado.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    '
    'celular
    '
    Me.celular.HeaderText = "Celular"
    Me.celular.Name = "celular"
    '
    'interesse
    '
    Me.interesse.HeaderText = "Interesse"
    Me.interesse.Name = "interesse"
    '
    'bt_sair
    '
    Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.bt_sair.Image = My.Resources.Resources.sair
    Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.bt_sair.Location = New System.Drawing.Point(844, 522)
    Me.bt_sair.Name = "bt_sair"
    Me.bt_sair.Size = New System.Drawing.Size(124, 46)
    Me.bt_sair.TabIndex = 15
    Me.bt_sair.Text = "Sair [Esc]"
    Me.bt_sair.UseVisualStyleBackColor = True
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.ForeColor = System.Drawing.Color.Red
    Me.Label2.Location = New System.Drawing.Point(26, 523)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(199, 13)
    Me.Label2.TabIndex = 16
    Me.Label2.Text = "Quantidade de projetos em aberto"
    '
    'lbl_qtde_projetos_em_aberto
    '
    Me.lbl_qtde_projetos_em_aberto.AutoSize = True
    Me.lbl_qtde_projetos_em_aberto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbl_qtde_projetos_em_aberto.Location = New System.Drawing.Point(241, 523)
    Me.lbl_qtde_projetos_em_aberto.Name = "lbl_qtde_projetos_em_aberto"
    Me.lbl_qtde_projetos_em_aberto.Size = New System.Drawing.Size(45, 13)
    Me.lbl_qtde_projetos_em_aberto.TabIndex = 17
    Me.lbl_qtde_projetos_em_aberto.Text = "Label3"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.ForeColor = System.Drawing.Color.Red
    Me.Label3.Location = New System.Drawing.Point(26, 540)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(182, 13)
    Me.Label3.TabIndex = 18
    Me.Label3.Text = "Valores dos projetos em aberto"
    '
    'lbl_valores_projetos_em_aberto
    '
    Me.lbl_valores_projetos_em_aberto.AutoSize = True
    Me.lbl_valores_projetos_em_aberto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbl_valores_projetos_em_aberto.Location = New System.Drawing.Point(241, 540)
    Me.lbl_valores_projetos_em_aberto.Name = "lbl_valores_projetos_em_aberto"
    Me.lbl_valores_projetos_em_aberto.Size = New System.Drawing.Size(45, 13)
    Me.lbl_valores_projetos_em_aberto.TabIndex = 19
    Me.lbl_valores_projetos_em_aberto.Text = "Label4"
    '
    'cmb_status
    '
    Me.cmb_status.FormattingEnabled = True
    Me.cmb_status.Items.AddRange(New Object() {"", "Aberto", "Fechado", "Perdido", "Espera"})
    Me.cmb_status.Location = New System.Drawing.Point(671, 4)
    Me.cmb_status.Name = "cmb_status"
    Me.cmb_status.Size = New System.Drawing.Size(145, 21)
    Me.cmb_status.TabIndex = 20
    '
    'bt_pesquisar
    '
    Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.bt_pesquisar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.bt_pesquisar.Location = New System.Drawing.Point(824, 4)
    Me.bt_pesquisar.Name = "bt_pesquisar"
    Me.bt_pesquisar.Size = New System.Drawing.Size(143, 22)
    Me.bt_pesquisar.TabIndex = 21
    Me.bt_pesquisar.Text = "Pesquisar"
    Me.bt_pesquisar.UseVisualStyleBackColor = True
    '
    'frm_cad_atendimento_pesq
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.White
    Me.ClientSize = New System.Drawing.Size(978, 573)
    Me.Controls.Add(Me.bt_pesquisar)
    Me.Controls.Add(Me.cmb_status)
    Me.Controls.Add(Me.lbl_valores_projetos_em_aberto)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.lbl_qtde_projetos_em_aberto)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.bt_sair)
    Me.Controls.Add(Me.dbg_atendimento)
    Me.Controls.Add(Me.txt_pesquisa)
    Me.Controls.Add(Me.Label1)
    Me.ForeColor = System.Drawing.Color.Black
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.KeyPreview = True
    Me.Location = New System.Drawing.Point(1, 1)
    Me.Name = "frm_cad_atendimento_pesq"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Pesquisa de Atendimento"
    CType(Me.dbg_atendimento, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents txt_pesquisa As System.Windows.Forms.TextBox
  Friend WithEvents dbg_atendimento As System.Windows.Forms.DataGridView
  Friend WithEvents bt_sair As System.Windows.Forms.Button
  Friend WithEvents codigo As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents vendedor As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents data_lancamento As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents cliente As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents telefone As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents vlr_invest As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents fechado As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents celular As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents lbl_qtde_projetos_em_aberto As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents lbl_valores_projetos_em_aberto As System.Windows.Forms.Label
  Friend WithEvents cmb_status As System.Windows.Forms.ComboBox
  Friend WithEvents bt_pesquisar As System.Windows.Forms.Button
  Friend WithEvents interesse As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
