<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_controle_indicador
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
        Me.chk_arquiteto = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_codigo = New System.Windows.Forms.TextBox()
        Me.cmb_nome = New System.Windows.Forms.ComboBox()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_SAIR = New System.Windows.Forms.Button()
        Me.dbg_creditos = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.IDVenda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataVenda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PontosPrincipal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PontosTerceiros = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PontosUtilizados = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalPontos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusPonto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dbg_creditos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'chk_arquiteto
        '
        Me.chk_arquiteto.AutoSize = True
        Me.chk_arquiteto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_arquiteto.ForeColor = System.Drawing.Color.SlateGray
        Me.chk_arquiteto.Location = New System.Drawing.Point(162, 15)
        Me.chk_arquiteto.Name = "chk_arquiteto"
        Me.chk_arquiteto.Size = New System.Drawing.Size(146, 19)
        Me.chk_arquiteto.TabIndex = 0
        Me.chk_arquiteto.Text = "Pesquisa arquiteto"
        Me.chk_arquiteto.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateGray
        Me.Label1.Location = New System.Drawing.Point(167, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Cliente"
        '
        'txt_codigo
        '
        Me.txt_codigo.Location = New System.Drawing.Point(222, 38)
        Me.txt_codigo.Name = "txt_codigo"
        Me.txt_codigo.Size = New System.Drawing.Size(87, 20)
        Me.txt_codigo.TabIndex = 2
        '
        'cmb_nome
        '
        Me.cmb_nome.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_nome.FormattingEnabled = True
        Me.cmb_nome.Location = New System.Drawing.Point(308, 38)
        Me.cmb_nome.Name = "cmb_nome"
        Me.cmb_nome.Size = New System.Drawing.Size(944, 21)
        Me.cmb_nome.TabIndex = 3
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_pesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar.Location = New System.Drawing.Point(12, 15)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(135, 45)
        Me.bt_pesquisar.TabIndex = 4
        Me.bt_pesquisar.Text = "Pesquisar"
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'bt_SAIR
        '
        Me.bt_SAIR.BackColor = System.Drawing.Color.SlateGray
        Me.bt_SAIR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_SAIR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_SAIR.ForeColor = System.Drawing.Color.White
        Me.bt_SAIR.Location = New System.Drawing.Point(12, 66)
        Me.bt_SAIR.Name = "bt_SAIR"
        Me.bt_SAIR.Size = New System.Drawing.Size(135, 45)
        Me.bt_SAIR.TabIndex = 5
        Me.bt_SAIR.Text = "Sair"
        Me.bt_SAIR.UseVisualStyleBackColor = False
        '
        'dbg_creditos
        '
        Me.dbg_creditos.BackgroundColor = System.Drawing.Color.White
        Me.dbg_creditos.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_creditos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_creditos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDVenda, Me.DataVenda, Me.PontosPrincipal, Me.PontosTerceiros, Me.PontosUtilizados, Me.TotalPontos, Me.StatusPonto})
        Me.dbg_creditos.Location = New System.Drawing.Point(164, 65)
        Me.dbg_creditos.Name = "dbg_creditos"
        Me.dbg_creditos.RowHeadersVisible = False
        Me.dbg_creditos.Size = New System.Drawing.Size(770, 476)
        Me.dbg_creditos.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.Location = New System.Drawing.Point(16, 196)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(210, 20)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Total Pontos Bloqueados"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(16, 216)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(194, 20)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Total Pontos Liberados"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Location = New System.Drawing.Point(16, 236)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(194, 20)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Total Pontos Utilizados"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label5.Location = New System.Drawing.Point(241, 196)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 20)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "0,00"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label6.Location = New System.Drawing.Point(241, 216)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 20)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "0,00"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label7.Location = New System.Drawing.Point(241, 236)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 20)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "0,00"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Location = New System.Drawing.Point(940, 65)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(312, 476)
        Me.Panel2.TabIndex = 14
        '
        'IDVenda
        '
        Me.IDVenda.HeaderText = "Id.Venda"
        Me.IDVenda.Name = "IDVenda"
        Me.IDVenda.Width = 125
        '
        'DataVenda
        '
        Me.DataVenda.HeaderText = "Data Venda"
        Me.DataVenda.Name = "DataVenda"
        Me.DataVenda.Width = 125
        '
        'PontosPrincipal
        '
        Me.PontosPrincipal.HeaderText = "Vlr.Principal"
        Me.PontosPrincipal.Name = "PontosPrincipal"
        Me.PontosPrincipal.Width = 125
        '
        'PontosTerceiros
        '
        Me.PontosTerceiros.HeaderText = "Vlr.Ref.Terceiros"
        Me.PontosTerceiros.Name = "PontosTerceiros"
        Me.PontosTerceiros.Width = 125
        '
        'PontosUtilizados
        '
        Me.PontosUtilizados.HeaderText = "Vlr.Utilizado"
        Me.PontosUtilizados.Name = "PontosUtilizados"
        Me.PontosUtilizados.Width = 110
        '
        'TotalPontos
        '
        Me.TotalPontos.HeaderText = "Vlr.Total"
        Me.TotalPontos.Name = "TotalPontos"
        Me.TotalPontos.Width = 125
        '
        'StatusPonto
        '
        Me.StatusPonto.HeaderText = "StatusPonto"
        Me.StatusPonto.Name = "StatusPonto"
        Me.StatusPonto.Width = 35
        '
        'frm_pesq_controle_indicador
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1265, 557)
        Me.Controls.Add(Me.bt_SAIR)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.dbg_creditos)
        Me.Controls.Add(Me.cmb_nome)
        Me.Controls.Add(Me.txt_codigo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chk_arquiteto)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frm_pesq_controle_indicador"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa pontos"
        CType(Me.dbg_creditos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chk_arquiteto As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_codigo As System.Windows.Forms.TextBox
    Friend WithEvents cmb_nome As System.Windows.Forms.ComboBox
    Friend WithEvents bt_pesquisar As System.Windows.Forms.Button
    Friend WithEvents bt_SAIR As System.Windows.Forms.Button
    Friend WithEvents dbg_creditos As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents IDVenda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataVenda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PontosPrincipal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PontosTerceiros As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PontosUtilizados As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalPontos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusPonto As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
