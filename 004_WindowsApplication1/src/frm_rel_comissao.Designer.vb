<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_comissao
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_ccusto_inicial = New System.Windows.Forms.TextBox()
        Me.txt_ccusto_final = New System.Windows.Forms.TextBox()
        Me.txt_vendedor_inicial = New System.Windows.Forms.TextBox()
        Me.txt_vendedor_final = New System.Windows.Forms.TextBox()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_gerar = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.opt_montadores = New System.Windows.Forms.RadioButton()
        Me.opt_comissao_progressiva = New System.Windows.Forms.RadioButton()
        Me.opt_fixo_usuario_coeficiente = New System.Windows.Forms.RadioButton()
        Me.opt_retroativo = New System.Windows.Forms.RadioButton()
        Me.opt_fixo_usuario_venda = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.opt_variavel_pelo_desconto = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Centro custo inicial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(289, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Centro custo final"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Vendedor Inicial"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(289, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Vendedor final"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Data Inicial"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(289, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Data final"
        '
        'txt_ccusto_inicial
        '
        Me.txt_ccusto_inicial.Location = New System.Drawing.Point(144, 9)
        Me.txt_ccusto_inicial.Name = "txt_ccusto_inicial"
        Me.txt_ccusto_inicial.Size = New System.Drawing.Size(100, 20)
        Me.txt_ccusto_inicial.TabIndex = 6
        '
        'txt_ccusto_final
        '
        Me.txt_ccusto_final.Location = New System.Drawing.Point(417, 9)
        Me.txt_ccusto_final.Name = "txt_ccusto_final"
        Me.txt_ccusto_final.Size = New System.Drawing.Size(100, 20)
        Me.txt_ccusto_final.TabIndex = 7
        '
        'txt_vendedor_inicial
        '
        Me.txt_vendedor_inicial.Location = New System.Drawing.Point(144, 35)
        Me.txt_vendedor_inicial.Name = "txt_vendedor_inicial"
        Me.txt_vendedor_inicial.Size = New System.Drawing.Size(100, 20)
        Me.txt_vendedor_inicial.TabIndex = 8
        '
        'txt_vendedor_final
        '
        Me.txt_vendedor_final.Location = New System.Drawing.Point(417, 35)
        Me.txt_vendedor_final.Name = "txt_vendedor_final"
        Me.txt_vendedor_final.Size = New System.Drawing.Size(100, 20)
        Me.txt_vendedor_final.TabIndex = 9
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial.Location = New System.Drawing.Point(144, 61)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_inicial.TabIndex = 10
        '
        'dt_data_final
        '
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final.Location = New System.Drawing.Point(417, 61)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_final.TabIndex = 11
        '
        'bt_sair
        '
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(237, 17)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(124, 46)
        Me.bt_sair.TabIndex = 21
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'bt_gerar
        '
        Me.bt_gerar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_gerar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_gerar.Image = My.Resources.Resources.ler
        Me.bt_gerar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_gerar.Location = New System.Drawing.Point(107, 17)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(124, 46)
        Me.bt_gerar.TabIndex = 20
        Me.bt_gerar.Text = "Gerar [F4]"
        Me.bt_gerar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_gerar.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.opt_variavel_pelo_desconto)
        Me.GroupBox1.Controls.Add(Me.opt_montadores)
        Me.GroupBox1.Controls.Add(Me.opt_comissao_progressiva)
        Me.GroupBox1.Controls.Add(Me.opt_fixo_usuario_coeficiente)
        Me.GroupBox1.Controls.Add(Me.opt_retroativo)
        Me.GroupBox1.Controls.Add(Me.opt_fixo_usuario_venda)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(15, 87)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(505, 170)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Modelo do cálculo e relatório"
        '
        'opt_montadores
        '
        Me.opt_montadores.AutoSize = True
        Me.opt_montadores.ForeColor = System.Drawing.Color.Black
        Me.opt_montadores.Location = New System.Drawing.Point(82, 121)
        Me.opt_montadores.Name = "opt_montadores"
        Me.opt_montadores.Size = New System.Drawing.Size(165, 17)
        Me.opt_montadores.TabIndex = 4
        Me.opt_montadores.TabStop = True
        Me.opt_montadores.Text = "Comissão de montadores"
        Me.opt_montadores.UseVisualStyleBackColor = True
        '
        'opt_comissao_progressiva
        '
        Me.opt_comissao_progressiva.AutoSize = True
        Me.opt_comissao_progressiva.ForeColor = System.Drawing.Color.Black
        Me.opt_comissao_progressiva.Location = New System.Drawing.Point(82, 97)
        Me.opt_comissao_progressiva.Name = "opt_comissao_progressiva"
        Me.opt_comissao_progressiva.Size = New System.Drawing.Size(147, 17)
        Me.opt_comissao_progressiva.TabIndex = 3
        Me.opt_comissao_progressiva.TabStop = True
        Me.opt_comissao_progressiva.Text = "Comissão progressiva"
        Me.opt_comissao_progressiva.UseVisualStyleBackColor = True
        '
        'opt_fixo_usuario_coeficiente
        '
        Me.opt_fixo_usuario_coeficiente.AutoSize = True
        Me.opt_fixo_usuario_coeficiente.ForeColor = System.Drawing.Color.Black
        Me.opt_fixo_usuario_coeficiente.Location = New System.Drawing.Point(82, 51)
        Me.opt_fixo_usuario_coeficiente.Name = "opt_fixo_usuario_coeficiente"
        Me.opt_fixo_usuario_coeficiente.Size = New System.Drawing.Size(254, 17)
        Me.opt_fixo_usuario_coeficiente.TabIndex = 2
        Me.opt_fixo_usuario_coeficiente.TabStop = True
        Me.opt_fixo_usuario_coeficiente.Text = "Percentual fixo usuário pelo coeficiente."
        Me.opt_fixo_usuario_coeficiente.UseVisualStyleBackColor = True
        '
        'opt_retroativo
        '
        Me.opt_retroativo.AutoSize = True
        Me.opt_retroativo.ForeColor = System.Drawing.Color.Black
        Me.opt_retroativo.Location = New System.Drawing.Point(82, 74)
        Me.opt_retroativo.Name = "opt_retroativo"
        Me.opt_retroativo.Size = New System.Drawing.Size(144, 17)
        Me.opt_retroativo.TabIndex = 1
        Me.opt_retroativo.TabStop = True
        Me.opt_retroativo.Text = "Percentual retroativo"
        Me.opt_retroativo.UseVisualStyleBackColor = True
        '
        'opt_fixo_usuario_venda
        '
        Me.opt_fixo_usuario_venda.AutoSize = True
        Me.opt_fixo_usuario_venda.ForeColor = System.Drawing.Color.Black
        Me.opt_fixo_usuario_venda.Location = New System.Drawing.Point(82, 28)
        Me.opt_fixo_usuario_venda.Name = "opt_fixo_usuario_venda"
        Me.opt_fixo_usuario_venda.Size = New System.Drawing.Size(276, 17)
        Me.opt_fixo_usuario_venda.TabIndex = 0
        Me.opt_fixo_usuario_venda.TabStop = True
        Me.opt_fixo_usuario_venda.Text = "Percentual fixo usuário pelo valor da venda."
        Me.opt_fixo_usuario_venda.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Controls.Add(Me.bt_gerar)
        Me.Panel1.Location = New System.Drawing.Point(15, 263)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(503, 73)
        Me.Panel1.TabIndex = 14
        '
        'opt_variavel_pelo_desconto
        '
        Me.opt_variavel_pelo_desconto.AutoSize = True
        Me.opt_variavel_pelo_desconto.ForeColor = System.Drawing.Color.Black
        Me.opt_variavel_pelo_desconto.Location = New System.Drawing.Point(82, 145)
        Me.opt_variavel_pelo_desconto.Name = "opt_variavel_pelo_desconto"
        Me.opt_variavel_pelo_desconto.Size = New System.Drawing.Size(155, 17)
        Me.opt_variavel_pelo_desconto.TabIndex = 5
        Me.opt_variavel_pelo_desconto.TabStop = True
        Me.opt_variavel_pelo_desconto.Text = "Variável pelo desconto"
        Me.opt_variavel_pelo_desconto.UseVisualStyleBackColor = True
        '
        'frm_rel_comissao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(535, 349)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.dt_data_final)
        Me.Controls.Add(Me.dt_data_inicial)
        Me.Controls.Add(Me.txt_vendedor_final)
        Me.Controls.Add(Me.txt_vendedor_inicial)
        Me.Controls.Add(Me.txt_ccusto_final)
        Me.Controls.Add(Me.txt_ccusto_inicial)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_rel_comissao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório de Comissão"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_ccusto_inicial As System.Windows.Forms.TextBox
    Friend WithEvents txt_ccusto_final As System.Windows.Forms.TextBox
    Friend WithEvents txt_vendedor_inicial As System.Windows.Forms.TextBox
    Friend WithEvents txt_vendedor_final As System.Windows.Forms.TextBox
    Friend WithEvents dt_data_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_data_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_gerar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents opt_retroativo As System.Windows.Forms.RadioButton
    Friend WithEvents opt_fixo_usuario_venda As System.Windows.Forms.RadioButton
    Friend WithEvents opt_fixo_usuario_coeficiente As System.Windows.Forms.RadioButton
    Friend WithEvents opt_comissao_progressiva As System.Windows.Forms.RadioButton
    Friend WithEvents opt_montadores As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents opt_variavel_pelo_desconto As System.Windows.Forms.RadioButton
End Class
