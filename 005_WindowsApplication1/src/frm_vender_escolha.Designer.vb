<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_vender_escolha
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt_cor_caixaria = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb_espessura_caixaria = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb_madeira_caixaria = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txt_dobradica_acabamento = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_corredica_acabamento = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_cor_acabamento = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmb_espessura_acabamento = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmb_madeira_acabamento = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_descricao_produto = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.BT_SAIR = New System.Windows.Forms.Button()
        Me.lbl_produto = New System.Windows.Forms.Label()
        Me.cmb_acabamento = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_cor_caixaria)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cmb_espessura_caixaria)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cmb_madeira_caixaria)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(13, 47)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(273, 304)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Caixaria"
        '
        'txt_cor_caixaria
        '
        Me.txt_cor_caixaria.Location = New System.Drawing.Point(85, 118)
        Me.txt_cor_caixaria.Name = "txt_cor_caixaria"
        Me.txt_cor_caixaria.Size = New System.Drawing.Size(182, 22)
        Me.txt_cor_caixaria.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(56, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Cor"
        '
        'cmb_espessura_caixaria
        '
        Me.cmb_espessura_caixaria.FormattingEnabled = True
        Me.cmb_espessura_caixaria.Location = New System.Drawing.Point(85, 75)
        Me.cmb_espessura_caixaria.Name = "cmb_espessura_caixaria"
        Me.cmb_espessura_caixaria.Size = New System.Drawing.Size(121, 24)
        Me.cmb_espessura_caixaria.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Espessura"
        '
        'cmb_madeira_caixaria
        '
        Me.cmb_madeira_caixaria.FormattingEnabled = True
        Me.cmb_madeira_caixaria.Location = New System.Drawing.Point(85, 34)
        Me.cmb_madeira_caixaria.Name = "cmb_madeira_caixaria"
        Me.cmb_madeira_caixaria.Size = New System.Drawing.Size(121, 24)
        Me.cmb_madeira_caixaria.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(29, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Madeira"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmb_acabamento)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txt_dobradica_acabamento)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txt_corredica_acabamento)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txt_cor_acabamento)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.cmb_espessura_acabamento)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.cmb_madeira_acabamento)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(310, 47)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(273, 304)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Acabamento"
        '
        'txt_dobradica_acabamento
        '
        Me.txt_dobradica_acabamento.Location = New System.Drawing.Point(85, 250)
        Me.txt_dobradica_acabamento.Name = "txt_dobradica_acabamento"
        Me.txt_dobradica_acabamento.Size = New System.Drawing.Size(182, 22)
        Me.txt_dobradica_acabamento.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(18, 252)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 16)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Dobradiça"
        '
        'txt_corredica_acabamento
        '
        Me.txt_corredica_acabamento.Location = New System.Drawing.Point(85, 207)
        Me.txt_corredica_acabamento.Name = "txt_corredica_acabamento"
        Me.txt_corredica_acabamento.Size = New System.Drawing.Size(182, 22)
        Me.txt_corredica_acabamento.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 209)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 16)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Corrediça"
        '
        'txt_cor_acabamento
        '
        Me.txt_cor_acabamento.Location = New System.Drawing.Point(85, 165)
        Me.txt_cor_acabamento.Name = "txt_cor_acabamento"
        Me.txt_cor_acabamento.Size = New System.Drawing.Size(182, 22)
        Me.txt_cor_acabamento.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(56, 167)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Cor"
        '
        'cmb_espessura_acabamento
        '
        Me.cmb_espessura_acabamento.FormattingEnabled = True
        Me.cmb_espessura_acabamento.Location = New System.Drawing.Point(85, 75)
        Me.cmb_espessura_acabamento.Name = "cmb_espessura_acabamento"
        Me.cmb_espessura_acabamento.Size = New System.Drawing.Size(121, 24)
        Me.cmb_espessura_acabamento.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 16)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Espessura"
        '
        'cmb_madeira_acabamento
        '
        Me.cmb_madeira_acabamento.FormattingEnabled = True
        Me.cmb_madeira_acabamento.Location = New System.Drawing.Point(85, 34)
        Me.cmb_madeira_acabamento.Name = "cmb_madeira_acabamento"
        Me.cmb_madeira_acabamento.Size = New System.Drawing.Size(121, 24)
        Me.cmb_madeira_acabamento.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(31, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Madeira"
        '
        'txt_descricao_produto
        '
        Me.txt_descricao_produto.Location = New System.Drawing.Point(13, 357)
        Me.txt_descricao_produto.Multiline = True
        Me.txt_descricao_produto.Name = "txt_descricao_produto"
        Me.txt_descricao_produto.Size = New System.Drawing.Size(569, 129)
        Me.txt_descricao_produto.TabIndex = 2
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Green
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(600, 69)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(112, 45)
        Me.Button6.TabIndex = 9
        Me.Button6.Text = "OK"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'BT_SAIR
        '
        Me.BT_SAIR.BackColor = System.Drawing.Color.SlateGray
        Me.BT_SAIR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BT_SAIR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_SAIR.ForeColor = System.Drawing.Color.White
        Me.BT_SAIR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT_SAIR.Location = New System.Drawing.Point(600, 441)
        Me.BT_SAIR.Name = "BT_SAIR"
        Me.BT_SAIR.Size = New System.Drawing.Size(112, 45)
        Me.BT_SAIR.TabIndex = 10
        Me.BT_SAIR.Text = "Sair"
        Me.BT_SAIR.UseVisualStyleBackColor = False
        '
        'lbl_produto
        '
        Me.lbl_produto.AutoSize = True
        Me.lbl_produto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_produto.Location = New System.Drawing.Point(13, 13)
        Me.lbl_produto.Name = "lbl_produto"
        Me.lbl_produto.Size = New System.Drawing.Size(60, 19)
        Me.lbl_produto.TabIndex = 17
        Me.lbl_produto.Text = "Label9"
        '
        'cmb_acabamento
        '
        Me.cmb_acabamento.FormattingEnabled = True
        Me.cmb_acabamento.Items.AddRange(New Object() {"BP", "Laca", "Vidro"})
        Me.cmb_acabamento.Location = New System.Drawing.Point(85, 118)
        Me.cmb_acabamento.Name = "cmb_acabamento"
        Me.cmb_acabamento.Size = New System.Drawing.Size(121, 24)
        Me.cmb_acabamento.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 121)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 16)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Acabamento"
        '
        'frm_vender_escolha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(728, 499)
        Me.Controls.Add(Me.lbl_produto)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.BT_SAIR)
        Me.Controls.Add(Me.txt_descricao_produto)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frm_vender_escolha"
        Me.Text = "Especifique"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_cor_caixaria As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmb_espessura_caixaria As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_madeira_caixaria As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_dobradica_acabamento As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_corredica_acabamento As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_cor_acabamento As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmb_espessura_acabamento As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmb_madeira_acabamento As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_descricao_produto As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents BT_SAIR As System.Windows.Forms.Button
    Friend WithEvents lbl_produto As System.Windows.Forms.Label
    Friend WithEvents cmb_acabamento As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
