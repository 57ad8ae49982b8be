<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_atendimento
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
        Me.txt_atendimento_inicial = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_atendimento_final = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_vendedor_inicial = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_vendedor_final = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.dt_data_emissao_inicial = New System.Windows.Forms.DateTimePicker
        Me.dt_data_emissao_final = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.dt_data_medicao_inicial = New System.Windows.Forms.DateTimePicker
        Me.dt_data_medicao_final = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.bt_sair = New System.Windows.Forms.Button
        Me.bt_gerar = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.cmb_status = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.dt_data_fechamento_inicial = New System.Windows.Forms.DateTimePicker
        Me.dt_data_fechamento_final = New System.Windows.Forms.DateTimePicker
        Me.Cachedrpt_venda_por_vendedor1 = New WindowsApplication1.Cachedrpt_venda_por_vendedor
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.bt_pesquisa_rapida = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Atendimento Inicial"
        '
        'txt_atendimento_inicial
        '
        Me.txt_atendimento_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_atendimento_inicial.Location = New System.Drawing.Point(149, 9)
        Me.txt_atendimento_inicial.Name = "txt_atendimento_inicial"
        Me.txt_atendimento_inicial.Size = New System.Drawing.Size(100, 20)
        Me.txt_atendimento_inicial.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(302, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Atendimento final"
        '
        'txt_atendimento_final
        '
        Me.txt_atendimento_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_atendimento_final.Location = New System.Drawing.Point(420, 9)
        Me.txt_atendimento_final.Name = "txt_atendimento_final"
        Me.txt_atendimento_final.Size = New System.Drawing.Size(100, 20)
        Me.txt_atendimento_final.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Vendedor Inicial"
        '
        'txt_vendedor_inicial
        '
        Me.txt_vendedor_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_vendedor_inicial.Location = New System.Drawing.Point(149, 39)
        Me.txt_vendedor_inicial.Name = "txt_vendedor_inicial"
        Me.txt_vendedor_inicial.Size = New System.Drawing.Size(100, 20)
        Me.txt_vendedor_inicial.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(302, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Vendedor final"
        '
        'txt_vendedor_final
        '
        Me.txt_vendedor_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_vendedor_final.Location = New System.Drawing.Point(420, 39)
        Me.txt_vendedor_final.Name = "txt_vendedor_final"
        Me.txt_vendedor_final.Size = New System.Drawing.Size(100, 20)
        Me.txt_vendedor_final.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Data emissão inicial"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(302, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Data emissão final"
        '
        'dt_data_emissao_inicial
        '
        Me.dt_data_emissao_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_emissao_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_emissao_inicial.Location = New System.Drawing.Point(149, 69)
        Me.dt_data_emissao_inicial.Name = "dt_data_emissao_inicial"
        Me.dt_data_emissao_inicial.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_emissao_inicial.TabIndex = 10
        '
        'dt_data_emissao_final
        '
        Me.dt_data_emissao_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_emissao_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_emissao_final.Location = New System.Drawing.Point(420, 69)
        Me.dt_data_emissao_final.Name = "dt_data_emissao_final"
        Me.dt_data_emissao_final.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_emissao_final.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 95)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(122, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Data medição inicial"
        '
        'dt_data_medicao_inicial
        '
        Me.dt_data_medicao_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_medicao_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_medicao_inicial.Location = New System.Drawing.Point(149, 95)
        Me.dt_data_medicao_inicial.Name = "dt_data_medicao_inicial"
        Me.dt_data_medicao_inicial.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_medicao_inicial.TabIndex = 13
        '
        'dt_data_medicao_final
        '
        Me.dt_data_medicao_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_medicao_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_medicao_final.Location = New System.Drawing.Point(420, 95)
        Me.dt_data_medicao_final.Name = "dt_data_medicao_final"
        Me.dt_data_medicao_final.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_medicao_final.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(303, 95)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Data medição final"
        '
        'bt_sair
        '
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(325, 11)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(124, 46)
        Me.bt_sair.TabIndex = 20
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
        Me.bt_gerar.Location = New System.Drawing.Point(65, 11)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(124, 46)
        Me.bt_gerar.TabIndex = 19
        Me.bt_gerar.Text = "Gerar [F4]"
        Me.bt_gerar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_gerar.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 121)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Status"
        '
        'cmb_status
        '
        Me.cmb_status.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_status.FormattingEnabled = True
        Me.cmb_status.Items.AddRange(New Object() {"", "Todos", "Aberto", "Fechado", "Espera", "Perdido"})
        Me.cmb_status.Location = New System.Drawing.Point(149, 121)
        Me.cmb_status.Name = "cmb_status"
        Me.cmb_status.Size = New System.Drawing.Size(121, 21)
        Me.cmb_status.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(9, 319)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(118, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Data fechamento inicial"
        Me.Label10.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(239, 321)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(111, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Data fechamento final"
        Me.Label11.Visible = False
        '
        'dt_data_fechamento_inicial
        '
        Me.dt_data_fechamento_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_fechamento_inicial.Location = New System.Drawing.Point(133, 319)
        Me.dt_data_fechamento_inicial.Name = "dt_data_fechamento_inicial"
        Me.dt_data_fechamento_inicial.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_fechamento_inicial.TabIndex = 15
        Me.dt_data_fechamento_inicial.Visible = False
        '
        'dt_data_fechamento_final
        '
        Me.dt_data_fechamento_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_fechamento_final.Location = New System.Drawing.Point(374, 321)
        Me.dt_data_fechamento_final.Name = "dt_data_fechamento_final"
        Me.dt_data_fechamento_final.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_fechamento_final.TabIndex = 16
        Me.dt_data_fechamento_final.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_pesquisa_rapida)
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Controls.Add(Me.bt_gerar)
        Me.Panel1.Location = New System.Drawing.Point(12, 148)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(505, 68)
        Me.Panel1.TabIndex = 21
        '
        'bt_pesquisa_rapida
        '
        Me.bt_pesquisa_rapida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisa_rapida.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_pesquisa_rapida.Image = My.Resources.Resources.ler
        Me.bt_pesquisa_rapida.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisa_rapida.Location = New System.Drawing.Point(195, 11)
        Me.bt_pesquisa_rapida.Name = "bt_pesquisa_rapida"
        Me.bt_pesquisa_rapida.Size = New System.Drawing.Size(124, 46)
        Me.bt_pesquisa_rapida.TabIndex = 21
        Me.bt_pesquisa_rapida.Text = "Pesquisa [F5]"
        Me.bt_pesquisa_rapida.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisa_rapida.UseVisualStyleBackColor = True
        '
        'frm_rel_atendimento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(538, 227)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dt_data_fechamento_final)
        Me.Controls.Add(Me.dt_data_fechamento_inicial)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cmb_status)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.dt_data_medicao_final)
        Me.Controls.Add(Me.dt_data_medicao_inicial)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.dt_data_emissao_final)
        Me.Controls.Add(Me.dt_data_emissao_inicial)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt_vendedor_final)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_vendedor_inicial)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_atendimento_final)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_atendimento_inicial)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_rel_atendimento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatorio de Atendimento"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_atendimento_inicial As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_atendimento_final As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_vendedor_inicial As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_vendedor_final As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dt_data_emissao_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_data_emissao_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dt_data_medicao_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_data_medicao_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_gerar As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmb_status As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dt_data_fechamento_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_data_fechamento_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents Cachedrpt_venda_por_vendedor1 As WindowsApplication1.Cachedrpt_venda_por_vendedor
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents bt_pesquisa_rapida As System.Windows.Forms.Button
End Class
