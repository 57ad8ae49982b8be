<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_etiqueta_produto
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.bt_gerar = New System.Windows.Forms.Button
        Me.dbg_familia = New System.Windows.Forms.DataGridView
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.descrição = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmb_produto_final = New System.Windows.Forms.ComboBox
        Me.cmb_produto_inicial = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_familia_final = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_familia_inicial = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.dbg_filtragem = New System.Windows.Forms.DataGridView
        Me.id_codigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.codigo_barras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.descricao = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Quantidade = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.preco = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bt_excluir = New System.Windows.Forms.Button
        Me.bt_gerar_pela_compra = New System.Windows.Forms.Button
        Me.bt_sair = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.opt_modelo_02 = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.opt_modelo_01 = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txt_id_produto = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.txt_valor = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt_quantidade = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt_barras = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmb_produto = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1.SuspendLayout()
        CType(Me.dbg_familia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_filtragem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.bt_gerar)
        Me.GroupBox1.Controls.Add(Me.dbg_familia)
        Me.GroupBox1.Controls.Add(Me.cmb_produto_final)
        Me.GroupBox1.Controls.Add(Me.cmb_produto_inicial)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_familia_final)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txt_familia_inicial)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(990, 147)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'bt_gerar
        '
        Me.bt_gerar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_gerar.Image = Global.WindowsApplication1.My.Resources.Resources.pesquisar
        Me.bt_gerar.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.bt_gerar.Location = New System.Drawing.Point(513, 96)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(142, 46)
        Me.bt_gerar.TabIndex = 9
        Me.bt_gerar.Text = "Filtrar [F4]"
        Me.bt_gerar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_gerar.UseVisualStyleBackColor = True
        '
        'dbg_familia
        '
        Me.dbg_familia.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_familia.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.descrição})
        Me.dbg_familia.Location = New System.Drawing.Point(674, 16)
        Me.dbg_familia.Name = "dbg_familia"
        Me.dbg_familia.Size = New System.Drawing.Size(238, 126)
        Me.dbg_familia.TabIndex = 8
        '
        'id
        '
        Me.id.HeaderText = "Id"
        Me.id.Name = "id"
        '
        'descrição
        '
        Me.descrição.HeaderText = "Descrição"
        Me.descrição.Name = "descrição"
        '
        'cmb_produto_final
        '
        Me.cmb_produto_final.FormattingEnabled = True
        Me.cmb_produto_final.Location = New System.Drawing.Point(105, 69)
        Me.cmb_produto_final.Name = "cmb_produto_final"
        Me.cmb_produto_final.Size = New System.Drawing.Size(550, 21)
        Me.cmb_produto_final.TabIndex = 7
        '
        'cmb_produto_inicial
        '
        Me.cmb_produto_inicial.FormattingEnabled = True
        Me.cmb_produto_inicial.Location = New System.Drawing.Point(105, 42)
        Me.cmb_produto_inicial.Name = "cmb_produto_inicial"
        Me.cmb_produto_inicial.Size = New System.Drawing.Size(550, 21)
        Me.cmb_produto_inicial.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Produto final"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Produto inicial"
        '
        'txt_familia_final
        '
        Me.txt_familia_final.Location = New System.Drawing.Point(293, 16)
        Me.txt_familia_final.MaxLength = 6
        Me.txt_familia_final.Name = "txt_familia_final"
        Me.txt_familia_final.Size = New System.Drawing.Size(100, 20)
        Me.txt_familia_final.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(226, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Familia final"
        '
        'txt_familia_inicial
        '
        Me.txt_familia_inicial.Location = New System.Drawing.Point(105, 16)
        Me.txt_familia_inicial.MaxLength = 6
        Me.txt_familia_inicial.Name = "txt_familia_inicial"
        Me.txt_familia_inicial.Size = New System.Drawing.Size(100, 20)
        Me.txt_familia_inicial.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Familia inicial"
        '
        'dbg_filtragem
        '
        Me.dbg_filtragem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_filtragem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_codigo, Me.codigo_barras, Me.descricao, Me.Quantidade, Me.preco})
        Me.dbg_filtragem.Location = New System.Drawing.Point(9, 229)
        Me.dbg_filtragem.Name = "dbg_filtragem"
        Me.dbg_filtragem.Size = New System.Drawing.Size(660, 260)
        Me.dbg_filtragem.TabIndex = 1
        '
        'id_codigo
        '
        Me.id_codigo.HeaderText = "Id Código"
        Me.id_codigo.Name = "id_codigo"
        '
        'codigo_barras
        '
        Me.codigo_barras.HeaderText = "Código Barras"
        Me.codigo_barras.Name = "codigo_barras"
        '
        'descricao
        '
        Me.descricao.HeaderText = "Descrição do produto"
        Me.descricao.Name = "descricao"
        '
        'Quantidade
        '
        Me.Quantidade.HeaderText = "Quantidade"
        Me.Quantidade.Name = "Quantidade"
        '
        'preco
        '
        Me.preco.HeaderText = "Preco"
        Me.preco.Name = "preco"
        '
        'bt_excluir
        '
        Me.bt_excluir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_excluir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_excluir.Image = Global.WindowsApplication1.My.Resources.Resources.limpar
        Me.bt_excluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_excluir.Location = New System.Drawing.Point(483, 6)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(124, 46)
        Me.bt_excluir.TabIndex = 5
        Me.bt_excluir.Text = "Limpar [F3]"
        Me.bt_excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_excluir.UseVisualStyleBackColor = True
        '
        'bt_gerar_pela_compra
        '
        Me.bt_gerar_pela_compra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_gerar_pela_compra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_gerar_pela_compra.Image = Global.WindowsApplication1.My.Resources.Resources.ler
        Me.bt_gerar_pela_compra.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_gerar_pela_compra.Location = New System.Drawing.Point(353, 6)
        Me.bt_gerar_pela_compra.Name = "bt_gerar_pela_compra"
        Me.bt_gerar_pela_compra.Size = New System.Drawing.Size(124, 46)
        Me.bt_gerar_pela_compra.TabIndex = 4
        Me.bt_gerar_pela_compra.Text = "Gerar pela compra [F6]"
        Me.bt_gerar_pela_compra.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_gerar_pela_compra.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = Global.WindowsApplication1.My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(613, 6)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(124, 46)
        Me.bt_sair.TabIndex = 3
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Image = Global.WindowsApplication1.My.Resources.Resources.ler
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(223, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(124, 46)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Gerar [F5]"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.opt_modelo_02)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.opt_modelo_01)
        Me.GroupBox2.Location = New System.Drawing.Point(680, 227)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(316, 262)
        Me.GroupBox2.TabIndex = 29
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Modelo"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(139, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(126, 13)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "14 etiqueta/folha ( 2 x 7 )"
        '
        'opt_modelo_02
        '
        Me.opt_modelo_02.AutoSize = True
        Me.opt_modelo_02.Location = New System.Drawing.Point(13, 60)
        Me.opt_modelo_02.Name = "opt_modelo_02"
        Me.opt_modelo_02.Size = New System.Drawing.Size(99, 17)
        Me.opt_modelo_02.TabIndex = 2
        Me.opt_modelo_02.TabStop = True
        Me.opt_modelo_02.Text = "Pimaco - 62582"
        Me.opt_modelo_02.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(136, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(132, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "30 etiqueta/folha ( 3 x 10 )"
        '
        'opt_modelo_01
        '
        Me.opt_modelo_01.AutoSize = True
        Me.opt_modelo_01.Location = New System.Drawing.Point(13, 24)
        Me.opt_modelo_01.Name = "opt_modelo_01"
        Me.opt_modelo_01.Size = New System.Drawing.Size(93, 17)
        Me.opt_modelo_01.TabIndex = 0
        Me.opt_modelo_01.TabStop = True
        Me.opt_modelo_01.Text = "Pimaco - 6080"
        Me.opt_modelo_01.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.txt_id_produto)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Button2)
        Me.GroupBox3.Controls.Add(Me.txt_valor)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txt_quantidade)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txt_barras)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.cmb_produto)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 151)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(989, 72)
        Me.GroupBox3.TabIndex = 30
        Me.GroupBox3.TabStop = False
        '
        'txt_id_produto
        '
        Me.txt_id_produto.Location = New System.Drawing.Point(58, 43)
        Me.txt_id_produto.Name = "txt_id_produto"
        Me.txt_id_produto.Size = New System.Drawing.Size(90, 20)
        Me.txt_id_produto.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 43)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Id Prod"
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button2.ForeColor = System.Drawing.Color.Blue
        Me.Button2.Image = Global.WindowsApplication1.My.Resources.Resources.adicionar1
        Me.Button2.Location = New System.Drawing.Point(671, 16)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(143, 48)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Adicionar etiqueta para ser emitida"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txt_valor
        '
        Me.txt_valor.Location = New System.Drawing.Point(554, 43)
        Me.txt_valor.Name = "txt_valor"
        Me.txt_valor.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(480, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Valor em R$."
        '
        'txt_quantidade
        '
        Me.txt_quantidade.Location = New System.Drawing.Point(392, 44)
        Me.txt_quantidade.Name = "txt_quantidade"
        Me.txt_quantidade.Size = New System.Drawing.Size(84, 20)
        Me.txt_quantidade.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(324, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Quantidade"
        '
        'txt_barras
        '
        Me.txt_barras.Location = New System.Drawing.Point(197, 44)
        Me.txt_barras.Name = "txt_barras"
        Me.txt_barras.Size = New System.Drawing.Size(121, 20)
        Me.txt_barras.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(154, 43)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Barras"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Produto"
        '
        'cmb_produto
        '
        Me.cmb_produto.FormattingEnabled = True
        Me.cmb_produto.Location = New System.Drawing.Point(58, 16)
        Me.cmb_produto.Name = "cmb_produto"
        Me.cmb_produto.Size = New System.Drawing.Size(596, 21)
        Me.cmb_produto.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_excluir)
        Me.Panel1.Controls.Add(Me.bt_gerar_pela_compra)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Location = New System.Drawing.Point(6, 495)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(990, 60)
        Me.Panel1.TabIndex = 31
        '
        'frm_rel_etiqueta_produto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1005, 565)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.dbg_filtragem)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_rel_etiqueta_produto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "a"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dbg_familia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_filtragem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dbg_familia As System.Windows.Forms.DataGridView
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descrição As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmb_produto_final As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_produto_inicial As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_familia_final As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_familia_inicial As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bt_gerar As System.Windows.Forms.Button
    Friend WithEvents dbg_filtragem As System.Windows.Forms.DataGridView
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents id_codigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codigo_barras As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quantidade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents opt_modelo_01 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents preco As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bt_gerar_pela_compra As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txt_valor As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_quantidade As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_barras As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmb_produto As System.Windows.Forms.ComboBox
    Friend WithEvents txt_id_produto As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents bt_excluir As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents opt_modelo_02 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
