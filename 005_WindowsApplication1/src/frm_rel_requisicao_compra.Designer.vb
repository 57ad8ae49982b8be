<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_requisicao_compra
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_requisicao_inicial = New System.Windows.Forms.TextBox()
        Me.txt_requisicao_final = New System.Windows.Forms.TextBox()
        Me.txt_id_venda_inicial = New System.Windows.Forms.TextBox()
        Me.txt_id_venda_final = New System.Windows.Forms.TextBox()
        Me.txt_id_empresa_inicial = New System.Windows.Forms.TextBox()
        Me.txt_id_empresa_final = New System.Windows.Forms.TextBox()
        Me.dt_emissao_inicial = New System.Windows.Forms.DateTimePicker()
        Me.dt_emissao_final = New System.Windows.Forms.DateTimePicker()
        Me.dt_maxima_compra_inicial = New System.Windows.Forms.DateTimePicker()
        Me.dt_maxima_compra_final = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_gerar = New System.Windows.Forms.Button()
        Me.cmb_produto_comprado = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(217, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Requisição Inicial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(229, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Id Venda Inicial"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(231, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Empresa Inicial"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(207, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Data Emissão Inicial"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(172, 117)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(138, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Data Maxima Compra Inicial"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(467, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Final"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(468, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Final"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(468, 67)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Final"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(468, 92)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Final"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(469, 118)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Final"
        '
        'txt_requisicao_inicial
        '
        Me.txt_requisicao_inicial.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_requisicao_inicial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_requisicao_inicial.Location = New System.Drawing.Point(311, 11)
        Me.txt_requisicao_inicial.MaxLength = 6
        Me.txt_requisicao_inicial.Name = "txt_requisicao_inicial"
        Me.txt_requisicao_inicial.Size = New System.Drawing.Size(100, 20)
        Me.txt_requisicao_inicial.TabIndex = 10
        '
        'txt_requisicao_final
        '
        Me.txt_requisicao_final.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_requisicao_final.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_requisicao_final.Location = New System.Drawing.Point(500, 10)
        Me.txt_requisicao_final.MaxLength = 6
        Me.txt_requisicao_final.Name = "txt_requisicao_final"
        Me.txt_requisicao_final.Size = New System.Drawing.Size(100, 20)
        Me.txt_requisicao_final.TabIndex = 11
        '
        'txt_id_venda_inicial
        '
        Me.txt_id_venda_inicial.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_venda_inicial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_venda_inicial.Location = New System.Drawing.Point(312, 38)
        Me.txt_id_venda_inicial.MaxLength = 9
        Me.txt_id_venda_inicial.Name = "txt_id_venda_inicial"
        Me.txt_id_venda_inicial.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_venda_inicial.TabIndex = 12
        '
        'txt_id_venda_final
        '
        Me.txt_id_venda_final.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_venda_final.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_venda_final.Location = New System.Drawing.Point(501, 38)
        Me.txt_id_venda_final.MaxLength = 9
        Me.txt_id_venda_final.Name = "txt_id_venda_final"
        Me.txt_id_venda_final.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_venda_final.TabIndex = 13
        '
        'txt_id_empresa_inicial
        '
        Me.txt_id_empresa_inicial.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_empresa_inicial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_empresa_inicial.Location = New System.Drawing.Point(312, 64)
        Me.txt_id_empresa_inicial.MaxLength = 3
        Me.txt_id_empresa_inicial.Name = "txt_id_empresa_inicial"
        Me.txt_id_empresa_inicial.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_empresa_inicial.TabIndex = 14
        '
        'txt_id_empresa_final
        '
        Me.txt_id_empresa_final.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_empresa_final.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_empresa_final.Location = New System.Drawing.Point(501, 64)
        Me.txt_id_empresa_final.MaxLength = 3
        Me.txt_id_empresa_final.Name = "txt_id_empresa_final"
        Me.txt_id_empresa_final.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_empresa_final.TabIndex = 15
        '
        'dt_emissao_inicial
        '
        Me.dt_emissao_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_emissao_inicial.Location = New System.Drawing.Point(312, 89)
        Me.dt_emissao_inicial.Name = "dt_emissao_inicial"
        Me.dt_emissao_inicial.Size = New System.Drawing.Size(100, 20)
        Me.dt_emissao_inicial.TabIndex = 16
        '
        'dt_emissao_final
        '
        Me.dt_emissao_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_emissao_final.Location = New System.Drawing.Point(501, 89)
        Me.dt_emissao_final.Name = "dt_emissao_final"
        Me.dt_emissao_final.Size = New System.Drawing.Size(100, 20)
        Me.dt_emissao_final.TabIndex = 17
        '
        'dt_maxima_compra_inicial
        '
        Me.dt_maxima_compra_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_maxima_compra_inicial.Location = New System.Drawing.Point(313, 115)
        Me.dt_maxima_compra_inicial.Name = "dt_maxima_compra_inicial"
        Me.dt_maxima_compra_inicial.Size = New System.Drawing.Size(100, 20)
        Me.dt_maxima_compra_inicial.TabIndex = 18
        '
        'dt_maxima_compra_final
        '
        Me.dt_maxima_compra_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_maxima_compra_final.Location = New System.Drawing.Point(502, 115)
        Me.dt_maxima_compra_final.Name = "dt_maxima_compra_final"
        Me.dt_maxima_compra_final.Size = New System.Drawing.Size(100, 20)
        Me.dt_maxima_compra_final.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(208, 146)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Produto Comprado?"
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(12, 59)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 21
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_gerar
        '
        Me.bt_gerar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_gerar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_gerar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_gerar.ForeColor = System.Drawing.Color.White
        Me.bt_gerar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_gerar.Location = New System.Drawing.Point(12, 11)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(135, 45)
        Me.bt_gerar.TabIndex = 20
        Me.bt_gerar.Text = "Gerar [F4]"
        Me.bt_gerar.UseVisualStyleBackColor = False
        '
        'cmb_produto_comprado
        '
        Me.cmb_produto_comprado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_produto_comprado.FormattingEnabled = True
        Me.cmb_produto_comprado.Items.AddRange(New Object() {"", "Não", "Sim"})
        Me.cmb_produto_comprado.Location = New System.Drawing.Point(313, 142)
        Me.cmb_produto_comprado.Name = "cmb_produto_comprado"
        Me.cmb_produto_comprado.Size = New System.Drawing.Size(100, 21)
        Me.cmb_produto_comprado.TabIndex = 23
        '
        'frm_rel_requisicao_compra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(615, 172)
        Me.Controls.Add(Me.bt_gerar)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.cmb_produto_comprado)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.dt_maxima_compra_final)
        Me.Controls.Add(Me.dt_maxima_compra_inicial)
        Me.Controls.Add(Me.dt_emissao_final)
        Me.Controls.Add(Me.dt_emissao_inicial)
        Me.Controls.Add(Me.txt_id_empresa_final)
        Me.Controls.Add(Me.txt_id_empresa_inicial)
        Me.Controls.Add(Me.txt_id_venda_final)
        Me.Controls.Add(Me.txt_id_venda_inicial)
        Me.Controls.Add(Me.txt_requisicao_final)
        Me.Controls.Add(Me.txt_requisicao_inicial)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_rel_requisicao_compra"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "  Relação de requisição de compra"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txt_requisicao_inicial As TextBox
    Friend WithEvents txt_requisicao_final As TextBox
    Friend WithEvents txt_id_venda_inicial As TextBox
    Friend WithEvents txt_id_venda_final As TextBox
    Friend WithEvents txt_id_empresa_inicial As TextBox
    Friend WithEvents txt_id_empresa_final As TextBox
    Friend WithEvents dt_emissao_inicial As DateTimePicker
    Friend WithEvents dt_emissao_final As DateTimePicker
    Friend WithEvents dt_maxima_compra_inicial As DateTimePicker
    Friend WithEvents dt_maxima_compra_final As DateTimePicker
    Friend WithEvents bt_sair As Button
    Friend WithEvents bt_gerar As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents cmb_produto_comprado As ComboBox
End Class
