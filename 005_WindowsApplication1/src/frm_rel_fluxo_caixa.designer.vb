<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_fluxo_caixa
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chk_contas_pagar = New System.Windows.Forms.CheckBox()
        Me.chk_contas_receber = New System.Windows.Forms.CheckBox()
        Me.chk_banco = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.dt_help = New System.Windows.Forms.DateTimePicker()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bt_imprimir = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txt_total_pagar_anterior = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_total_receber_anterior = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dbg_fluxo = New System.Windows.Forms.DataGridView()
        Me.data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.saldo_anterior = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.contas_receber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.contas_pagar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.saldo_atualizado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txt_total_saldo_bancario = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TXT_EMPRESA_FINAL = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TXT_EMPRESA_INICIAL = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.dbg_fluxo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.chk_contas_pagar)
        Me.GroupBox1.Controls.Add(Me.chk_contas_receber)
        Me.GroupBox1.Controls.Add(Me.chk_banco)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(197, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(986, 49)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Incluir"
        '
        'chk_contas_pagar
        '
        Me.chk_contas_pagar.AutoSize = True
        Me.chk_contas_pagar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_contas_pagar.ForeColor = System.Drawing.Color.Black
        Me.chk_contas_pagar.Location = New System.Drawing.Point(566, 19)
        Me.chk_contas_pagar.Name = "chk_contas_pagar"
        Me.chk_contas_pagar.Size = New System.Drawing.Size(95, 17)
        Me.chk_contas_pagar.TabIndex = 2
        Me.chk_contas_pagar.Text = "Contas à pagar"
        Me.chk_contas_pagar.UseVisualStyleBackColor = True
        '
        'chk_contas_receber
        '
        Me.chk_contas_receber.AutoSize = True
        Me.chk_contas_receber.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_contas_receber.ForeColor = System.Drawing.Color.Black
        Me.chk_contas_receber.Location = New System.Drawing.Point(385, 19)
        Me.chk_contas_receber.Name = "chk_contas_receber"
        Me.chk_contas_receber.Size = New System.Drawing.Size(104, 17)
        Me.chk_contas_receber.TabIndex = 1
        Me.chk_contas_receber.Text = "Contas à receber"
        Me.chk_contas_receber.UseVisualStyleBackColor = True
        '
        'chk_banco
        '
        Me.chk_banco.AutoSize = True
        Me.chk_banco.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_banco.ForeColor = System.Drawing.Color.Black
        Me.chk_banco.Location = New System.Drawing.Point(245, 19)
        Me.chk_banco.Name = "chk_banco"
        Me.chk_banco.Size = New System.Drawing.Size(54, 17)
        Me.chk_banco.TabIndex = 0
        Me.chk_banco.Text = "Banco"
        Me.chk_banco.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.dt_help)
        Me.GroupBox2.Controls.Add(Me.dt_data_final)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.dt_data_inicial)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(197, 67)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(986, 53)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Período"
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(3, 59)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(181, 43)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "GroupBox3"
        '
        'dt_help
        '
        Me.dt_help.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_help.Location = New System.Drawing.Point(68, 19)
        Me.dt_help.Name = "dt_help"
        Me.dt_help.Size = New System.Drawing.Size(115, 20)
        Me.dt_help.TabIndex = 4
        Me.dt_help.Visible = False
        '
        'dt_data_final
        '
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final.Location = New System.Drawing.Point(553, 19)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(116, 20)
        Me.dt_data_final.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(492, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Final"
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial.Location = New System.Drawing.Point(310, 19)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(116, 20)
        Me.dt_data_inicial.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(247, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Inicial"
        '
        'bt_imprimir
        '
        Me.bt_imprimir.BackColor = System.Drawing.Color.SlateGray
        Me.bt_imprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_imprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_imprimir.ForeColor = System.Drawing.Color.White
        Me.bt_imprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_imprimir.Location = New System.Drawing.Point(45, 552)
        Me.bt_imprimir.Name = "bt_imprimir"
        Me.bt_imprimir.Size = New System.Drawing.Size(135, 45)
        Me.bt_imprimir.TabIndex = 6
        Me.bt_imprimir.Text = "Imprimir [F4]"
        Me.bt_imprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_imprimir.UseVisualStyleBackColor = False
        Me.bt_imprimir.Visible = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(45, 68)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 5
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(45, 17)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(135, 45)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Gerar [F5]"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txt_total_pagar_anterior)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.txt_total_receber_anterior)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.dbg_fluxo)
        Me.GroupBox4.Controls.Add(Me.txt_total_saldo_bancario)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Location = New System.Drawing.Point(197, 179)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(985, 444)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        '
        'txt_total_pagar_anterior
        '
        Me.txt_total_pagar_anterior.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_total_pagar_anterior.ForeColor = System.Drawing.Color.Red
        Me.txt_total_pagar_anterior.Location = New System.Drawing.Point(384, 19)
        Me.txt_total_pagar_anterior.Name = "txt_total_pagar_anterior"
        Me.txt_total_pagar_anterior.Size = New System.Drawing.Size(100, 20)
        Me.txt_total_pagar_anterior.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(327, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "À pagar"
        '
        'txt_total_receber_anterior
        '
        Me.txt_total_receber_anterior.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_total_receber_anterior.ForeColor = System.Drawing.Color.Green
        Me.txt_total_receber_anterior.Location = New System.Drawing.Point(188, 19)
        Me.txt_total_receber_anterior.Name = "txt_total_receber_anterior"
        Me.txt_total_receber_anterior.Size = New System.Drawing.Size(100, 20)
        Me.txt_total_receber_anterior.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(10, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(172, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Valores anteriores à Receber"
        '
        'dbg_fluxo
        '
        Me.dbg_fluxo.BackgroundColor = System.Drawing.Color.White
        Me.dbg_fluxo.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_fluxo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_fluxo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.data, Me.saldo_anterior, Me.contas_receber, Me.contas_pagar, Me.saldo_atualizado})
        Me.dbg_fluxo.Location = New System.Drawing.Point(8, 47)
        Me.dbg_fluxo.Name = "dbg_fluxo"
        Me.dbg_fluxo.RowHeadersVisible = False
        Me.dbg_fluxo.Size = New System.Drawing.Size(969, 381)
        Me.dbg_fluxo.TabIndex = 2
        '
        'data
        '
        Me.data.HeaderText = "Data Cx"
        Me.data.Name = "data"
        '
        'saldo_anterior
        '
        Me.saldo_anterior.HeaderText = "Saldo Anterior"
        Me.saldo_anterior.Name = "saldo_anterior"
        '
        'contas_receber
        '
        Me.contas_receber.HeaderText = "Contas Receber"
        Me.contas_receber.Name = "contas_receber"
        '
        'contas_pagar
        '
        Me.contas_pagar.HeaderText = "Contas Pagar"
        Me.contas_pagar.Name = "contas_pagar"
        '
        'saldo_atualizado
        '
        Me.saldo_atualizado.HeaderText = "Saldo Atualizado"
        Me.saldo_atualizado.Name = "saldo_atualizado"
        '
        'txt_total_saldo_bancario
        '
        Me.txt_total_saldo_bancario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_total_saldo_bancario.Location = New System.Drawing.Point(877, 20)
        Me.txt_total_saldo_bancario.Name = "txt_total_saldo_bancario"
        Me.txt_total_saldo_bancario.Size = New System.Drawing.Size(100, 20)
        Me.txt_total_saldo_bancario.TabIndex = 1
        Me.txt_total_saldo_bancario.Text = "0,00"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(718, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Total do saldo bancário"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(202, 683)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(187, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Primeiro gerar e depois imprimir."
        Me.Label6.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.White
        Me.GroupBox5.Controls.Add(Me.TXT_EMPRESA_FINAL)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.TXT_EMPRESA_INICIAL)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox5.Location = New System.Drawing.Point(197, 126)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(986, 48)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Empresa"
        '
        'TXT_EMPRESA_FINAL
        '
        Me.TXT_EMPRESA_FINAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_EMPRESA_FINAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_EMPRESA_FINAL.Location = New System.Drawing.Point(553, 17)
        Me.TXT_EMPRESA_FINAL.Name = "TXT_EMPRESA_FINAL"
        Me.TXT_EMPRESA_FINAL.Size = New System.Drawing.Size(116, 20)
        Me.TXT_EMPRESA_FINAL.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(495, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Final"
        '
        'TXT_EMPRESA_INICIAL
        '
        Me.TXT_EMPRESA_INICIAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_EMPRESA_INICIAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_EMPRESA_INICIAL.Location = New System.Drawing.Point(310, 17)
        Me.TXT_EMPRESA_INICIAL.Name = "TXT_EMPRESA_INICIAL"
        Me.TXT_EMPRESA_INICIAL.Size = New System.Drawing.Size(116, 20)
        Me.TXT_EMPRESA_INICIAL.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(247, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Inicial"
        '
        'frm_rel_fluxo_caixa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1191, 614)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.bt_imprimir)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_rel_fluxo_caixa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório de Fluxo de caixa"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.dbg_fluxo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_contas_pagar As System.Windows.Forms.CheckBox
    Friend WithEvents chk_contas_receber As System.Windows.Forms.CheckBox
    Friend WithEvents chk_banco As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dt_data_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dt_data_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_total_saldo_bancario As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dbg_fluxo As System.Windows.Forms.DataGridView
    Friend WithEvents data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents saldo_anterior As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents contas_receber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents contas_pagar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents saldo_atualizado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dt_help As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_total_pagar_anterior As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_total_receber_anterior As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents bt_imprimir As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TXT_EMPRESA_FINAL As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TXT_EMPRESA_INICIAL As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
