<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_perca_produto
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
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_id_venda = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_id_produto = New System.Windows.Forms.TextBox()
        Me.cmb_produto = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_quantidade = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_motivo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_usuario = New System.Windows.Forms.TextBox()
        Me.cmb_usuario = New System.Windows.Forms.ComboBox()
        Me.lbl_cliente = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'bt_salvar
        '
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_salvar.Image = My.Resources.Resources.adicionar
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(102, 16)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(124, 46)
        Me.bt_salvar.TabIndex = 8
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salvar.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(492, 16)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(124, 46)
        Me.bt_sair.TabIndex = 11
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'bt_limpar
        '
        Me.bt_limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_limpar.Image = My.Resources.Resources.limpar
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(362, 16)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(124, 46)
        Me.bt_limpar.TabIndex = 10
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = True
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_pesquisar.Image = My.Resources.Resources.pesquisar
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(232, 16)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(124, 46)
        Me.bt_pesquisar.TabIndex = 9
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 13)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Código da venda"
        '
        'txt_id_venda
        '
        Me.txt_id_venda.Location = New System.Drawing.Point(122, 9)
        Me.txt_id_venda.Name = "txt_id_venda"
        Me.txt_id_venda.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_venda.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Produto"
        '
        'txt_id_produto
        '
        Me.txt_id_produto.Enabled = False
        Me.txt_id_produto.Location = New System.Drawing.Point(121, 35)
        Me.txt_id_produto.Name = "txt_id_produto"
        Me.txt_id_produto.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_produto.TabIndex = 1
        '
        'cmb_produto
        '
        Me.cmb_produto.FormattingEnabled = True
        Me.cmb_produto.Location = New System.Drawing.Point(227, 35)
        Me.cmb_produto.Name = "cmb_produto"
        Me.cmb_produto.Size = New System.Drawing.Size(500, 21)
        Me.cmb_produto.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "Quantidade"
        '
        'txt_quantidade
        '
        Me.txt_quantidade.Location = New System.Drawing.Point(121, 62)
        Me.txt_quantidade.Name = "txt_quantidade"
        Me.txt_quantidade.Size = New System.Drawing.Size(100, 20)
        Me.txt_quantidade.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "Motivo"
        '
        'txt_motivo
        '
        Me.txt_motivo.Location = New System.Drawing.Point(120, 89)
        Me.txt_motivo.MaxLength = 150
        Me.txt_motivo.Multiline = True
        Me.txt_motivo.Name = "txt_motivo"
        Me.txt_motivo.Size = New System.Drawing.Size(606, 64)
        Me.txt_motivo.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 159)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 13)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "Usuário"
        '
        'txt_usuario
        '
        Me.txt_usuario.Enabled = False
        Me.txt_usuario.Location = New System.Drawing.Point(119, 159)
        Me.txt_usuario.Name = "txt_usuario"
        Me.txt_usuario.Size = New System.Drawing.Size(100, 20)
        Me.txt_usuario.TabIndex = 5
        '
        'cmb_usuario
        '
        Me.cmb_usuario.FormattingEnabled = True
        Me.cmb_usuario.Location = New System.Drawing.Point(225, 159)
        Me.cmb_usuario.Name = "cmb_usuario"
        Me.cmb_usuario.Size = New System.Drawing.Size(185, 21)
        Me.cmb_usuario.TabIndex = 6
        '
        'lbl_cliente
        '
        Me.lbl_cliente.AutoSize = True
        Me.lbl_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_cliente.Location = New System.Drawing.Point(228, 9)
        Me.lbl_cliente.Name = "lbl_cliente"
        Me.lbl_cliente.Size = New System.Drawing.Size(45, 13)
        Me.lbl_cliente.TabIndex = 48
        Me.lbl_cliente.Text = "Label7"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_salvar)
        Me.Panel1.Controls.Add(Me.bt_limpar)
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Controls.Add(Me.bt_pesquisar)
        Me.Panel1.Location = New System.Drawing.Point(12, 186)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(712, 79)
        Me.Panel1.TabIndex = 49
        '
        'frm_cad_perca_produto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(745, 275)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbl_cliente)
        Me.Controls.Add(Me.cmb_usuario)
        Me.Controls.Add(Me.txt_usuario)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt_motivo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_quantidade)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmb_produto)
        Me.Controls.Add(Me.txt_id_produto)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_id_venda)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_cad_perca_produto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Perca de Produto"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bt_salvar As System.Windows.Forms.Button
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_limpar As System.Windows.Forms.Button
    Friend WithEvents bt_pesquisar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_id_venda As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_id_produto As System.Windows.Forms.TextBox
    Friend WithEvents cmb_produto As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_quantidade As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_motivo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_usuario As System.Windows.Forms.TextBox
    Friend WithEvents cmb_usuario As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_cliente As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
