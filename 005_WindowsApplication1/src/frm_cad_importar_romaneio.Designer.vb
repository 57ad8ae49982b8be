<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_importar_romaneio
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmb_fornecedor = New System.Windows.Forms.ComboBox()
        Me.txt_arquivo = New System.Windows.Forms.TextBox()
        Me.bt_procurar = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_carregar = New System.Windows.Forms.Button()
        Me.dbg_itens = New System.Windows.Forms.DataGridView()
        Me.pnl_celmar = New System.Windows.Forms.Panel()
        Me.txt_numero_pedido_celmar = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txt_volume_celmar = New System.Windows.Forms.TextBox()
        Me.txt_romaneio_celmar = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dt_data_emissao = New System.Windows.Forms.DateTimePicker()
        CType(Me.dbg_itens, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_celmar.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(37, 107)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(135, 45)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Sair [Esc]"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(178, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Fornecedor"
        '
        'cmb_fornecedor
        '
        Me.cmb_fornecedor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_fornecedor.FormattingEnabled = True
        Me.cmb_fornecedor.Items.AddRange(New Object() {"", "Celmar", "Kless", "K1", "Marel", "MyHome"})
        Me.cmb_fornecedor.Location = New System.Drawing.Point(255, 9)
        Me.cmb_fornecedor.Name = "cmb_fornecedor"
        Me.cmb_fornecedor.Size = New System.Drawing.Size(121, 21)
        Me.cmb_fornecedor.TabIndex = 1
        '
        'txt_arquivo
        '
        Me.txt_arquivo.Location = New System.Drawing.Point(382, 9)
        Me.txt_arquivo.Name = "txt_arquivo"
        Me.txt_arquivo.Size = New System.Drawing.Size(792, 20)
        Me.txt_arquivo.TabIndex = 14
        '
        'bt_procurar
        '
        Me.bt_procurar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_procurar.Location = New System.Drawing.Point(1180, 9)
        Me.bt_procurar.Name = "bt_procurar"
        Me.bt_procurar.Size = New System.Drawing.Size(33, 21)
        Me.bt_procurar.TabIndex = 2
        Me.bt_procurar.Text = "..."
        Me.bt_procurar.UseVisualStyleBackColor = True
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_limpar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.White
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(37, 59)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(135, 45)
        Me.bt_limpar.TabIndex = 4
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.White
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(37, 10)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(135, 45)
        Me.bt_salvar.TabIndex = 3
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'bt_carregar
        '
        Me.bt_carregar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_carregar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_carregar.ForeColor = System.Drawing.Color.White
        Me.bt_carregar.Location = New System.Drawing.Point(1219, 9)
        Me.bt_carregar.Name = "bt_carregar"
        Me.bt_carregar.Size = New System.Drawing.Size(105, 21)
        Me.bt_carregar.TabIndex = 3
        Me.bt_carregar.Text = "Carregar"
        Me.bt_carregar.UseVisualStyleBackColor = False
        '
        'dbg_itens
        '
        Me.dbg_itens.BackgroundColor = System.Drawing.Color.White
        Me.dbg_itens.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_itens.Location = New System.Drawing.Point(181, 35)
        Me.dbg_itens.Name = "dbg_itens"
        Me.dbg_itens.Size = New System.Drawing.Size(1143, 601)
        Me.dbg_itens.TabIndex = 22
        '
        'pnl_celmar
        '
        Me.pnl_celmar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_celmar.Controls.Add(Me.txt_numero_pedido_celmar)
        Me.pnl_celmar.Controls.Add(Me.Label5)
        Me.pnl_celmar.Controls.Add(Me.Button3)
        Me.pnl_celmar.Controls.Add(Me.Button2)
        Me.pnl_celmar.Controls.Add(Me.txt_volume_celmar)
        Me.pnl_celmar.Controls.Add(Me.txt_romaneio_celmar)
        Me.pnl_celmar.Controls.Add(Me.Label4)
        Me.pnl_celmar.Controls.Add(Me.Label3)
        Me.pnl_celmar.Controls.Add(Me.Label2)
        Me.pnl_celmar.Location = New System.Drawing.Point(522, 199)
        Me.pnl_celmar.Name = "pnl_celmar"
        Me.pnl_celmar.Size = New System.Drawing.Size(461, 326)
        Me.pnl_celmar.TabIndex = 25
        Me.pnl_celmar.Visible = False
        '
        'txt_numero_pedido_celmar
        '
        Me.txt_numero_pedido_celmar.Location = New System.Drawing.Point(155, 142)
        Me.txt_numero_pedido_celmar.Name = "txt_numero_pedido_celmar"
        Me.txt_numero_pedido_celmar.Size = New System.Drawing.Size(137, 20)
        Me.txt_numero_pedido_celmar.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(153, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(139, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Numero Pedido Fábrica"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.SlateGray
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(232, 255)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(125, 42)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "Sair"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.SlateGray
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(101, 255)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(125, 42)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Gravar"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'txt_volume_celmar
        '
        Me.txt_volume_celmar.Location = New System.Drawing.Point(155, 215)
        Me.txt_volume_celmar.Name = "txt_volume_celmar"
        Me.txt_volume_celmar.Size = New System.Drawing.Size(137, 20)
        Me.txt_volume_celmar.TabIndex = 4
        '
        'txt_romaneio_celmar
        '
        Me.txt_romaneio_celmar.Location = New System.Drawing.Point(155, 74)
        Me.txt_romaneio_celmar.Name = "txt_romaneio_celmar"
        Me.txt_romaneio_celmar.Size = New System.Drawing.Size(137, 20)
        Me.txt_romaneio_celmar.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(152, 199)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(140, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Quantidade de volumes"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(188, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Romaneio"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(67, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(321, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Informe os dados do Romaneio Celmar"
        '
        'dt_data_emissao
        '
        Me.dt_data_emissao.Location = New System.Drawing.Point(-2, 290)
        Me.dt_data_emissao.Name = "dt_data_emissao"
        Me.dt_data_emissao.Size = New System.Drawing.Size(200, 20)
        Me.dt_data_emissao.TabIndex = 26
        Me.dt_data_emissao.Visible = False
        '
        'frm_cad_importar_romaneio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1374, 728)
        Me.Controls.Add(Me.dt_data_emissao)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.pnl_celmar)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.dbg_itens)
        Me.Controls.Add(Me.bt_carregar)
        Me.Controls.Add(Me.bt_procurar)
        Me.Controls.Add(Me.txt_arquivo)
        Me.Controls.Add(Me.cmb_fornecedor)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cad_importar_romaneio"
        Me.Text = "Importarção de romaneio"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dbg_itens, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_celmar.ResumeLayout(False)
        Me.pnl_celmar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb_fornecedor As System.Windows.Forms.ComboBox
    Friend WithEvents txt_arquivo As System.Windows.Forms.TextBox
    Friend WithEvents bt_procurar As System.Windows.Forms.Button
    Friend WithEvents bt_limpar As System.Windows.Forms.Button
    Friend WithEvents bt_salvar As System.Windows.Forms.Button
    Friend WithEvents bt_carregar As System.Windows.Forms.Button
    Friend WithEvents dbg_itens As System.Windows.Forms.DataGridView
    Friend WithEvents pnl_celmar As System.Windows.Forms.Panel
    Friend WithEvents txt_romaneio_celmar As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_volume_celmar As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txt_numero_pedido_celmar As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dt_data_emissao As System.Windows.Forms.DateTimePicker
End Class
