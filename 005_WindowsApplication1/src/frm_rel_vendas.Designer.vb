<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_vendas
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_id_usuario_inicial = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_id_usuario_final = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_ccusto_inicial = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_ccusto_final = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_id_fp_inicial = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_id_fp_final = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_id_cp_inicial = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_id_cp_final = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_familia_inicial = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_familia_final = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TXT_EMPRESA_INICIAL = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TXT_EMPRESA_FINAL = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmb_relatorio = New System.Windows.Forms.ComboBox()
        Me.bt_gerar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Data inicial"
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_data_inicial.Location = New System.Drawing.Point(162, 12)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(110, 20)
        Me.dt_data_inicial.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Data final"
        '
        'dt_data_final
        '
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_data_final.Location = New System.Drawing.Point(162, 39)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(110, 20)
        Me.dt_data_final.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Vendedor inicial"
        '
        'txt_id_usuario_inicial
        '
        Me.txt_id_usuario_inicial.Location = New System.Drawing.Point(162, 66)
        Me.txt_id_usuario_inicial.Name = "txt_id_usuario_inicial"
        Me.txt_id_usuario_inicial.Size = New System.Drawing.Size(300, 20)
        Me.txt_id_usuario_inicial.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Vendedor final"
        '
        'txt_id_usuario_final
        '
        Me.txt_id_usuario_final.Location = New System.Drawing.Point(162, 93)
        Me.txt_id_usuario_final.Name = "txt_id_usuario_final"
        Me.txt_id_usuario_final.Size = New System.Drawing.Size(300, 20)
        Me.txt_id_usuario_final.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "C. custo inicial"
        '
        'txt_ccusto_inicial
        '
        Me.txt_ccusto_inicial.Location = New System.Drawing.Point(162, 120)
        Me.txt_ccusto_inicial.Name = "txt_ccusto_inicial"
        Me.txt_ccusto_inicial.Size = New System.Drawing.Size(300, 20)
        Me.txt_ccusto_inicial.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "C. custo final"
        '
        'txt_ccusto_final
        '
        Me.txt_ccusto_final.Location = New System.Drawing.Point(162, 147)
        Me.txt_ccusto_final.Name = "txt_ccusto_final"
        Me.txt_ccusto_final.Size = New System.Drawing.Size(300, 20)
        Me.txt_ccusto_final.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 177)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "F. pagto inicial"
        '
        'txt_id_fp_inicial
        '
        Me.txt_id_fp_inicial.Location = New System.Drawing.Point(162, 174)
        Me.txt_id_fp_inicial.Name = "txt_id_fp_inicial"
        Me.txt_id_fp_inicial.Size = New System.Drawing.Size(300, 20)
        Me.txt_id_fp_inicial.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 204)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "F. pagto final"
        '
        'txt_id_fp_final
        '
        Me.txt_id_fp_final.Location = New System.Drawing.Point(162, 201)
        Me.txt_id_fp_final.Name = "txt_id_fp_final"
        Me.txt_id_fp_final.Size = New System.Drawing.Size(300, 20)
        Me.txt_id_fp_final.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 231)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "C. pagto inicial"
        '
        'txt_id_cp_inicial
        '
        Me.txt_id_cp_inicial.Location = New System.Drawing.Point(162, 228)
        Me.txt_id_cp_inicial.Name = "txt_id_cp_inicial"
        Me.txt_id_cp_inicial.Size = New System.Drawing.Size(300, 20)
        Me.txt_id_cp_inicial.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 258)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "C. pagto final"
        '
        'txt_id_cp_final
        '
        Me.txt_id_cp_final.Location = New System.Drawing.Point(162, 255)
        Me.txt_id_cp_final.Name = "txt_id_cp_final"
        Me.txt_id_cp_final.Size = New System.Drawing.Size(300, 20)
        Me.txt_id_cp_final.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 285)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Família inicial"
        '
        'txt_familia_inicial
        '
        Me.txt_familia_inicial.Location = New System.Drawing.Point(162, 282)
        Me.txt_familia_inicial.Name = "txt_familia_inicial"
        Me.txt_familia_inicial.Size = New System.Drawing.Size(300, 20)
        Me.txt_familia_inicial.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 312)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Família final"
        '
        'txt_familia_final
        '
        Me.txt_familia_final.Location = New System.Drawing.Point(162, 309)
        Me.txt_familia_final.Name = "txt_familia_final"
        Me.txt_familia_final.Size = New System.Drawing.Size(300, 20)
        Me.txt_familia_final.TabIndex = 11
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 339)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Empresa inicial"
        '
        'TXT_EMPRESA_INICIAL
        '
        Me.TXT_EMPRESA_INICIAL.Location = New System.Drawing.Point(162, 336)
        Me.TXT_EMPRESA_INICIAL.Name = "TXT_EMPRESA_INICIAL"
        Me.TXT_EMPRESA_INICIAL.Size = New System.Drawing.Size(300, 20)
        Me.TXT_EMPRESA_INICIAL.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 366)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Empresa final"
        '
        'TXT_EMPRESA_FINAL
        '
        Me.TXT_EMPRESA_FINAL.Location = New System.Drawing.Point(162, 363)
        Me.TXT_EMPRESA_FINAL.Name = "TXT_EMPRESA_FINAL"
        Me.TXT_EMPRESA_FINAL.Size = New System.Drawing.Size(300, 20)
        Me.TXT_EMPRESA_FINAL.TabIndex = 13
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 393)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Agrupar por"
        '
        'cmb_relatorio
        '
        Me.cmb_relatorio.FormattingEnabled = True
        Me.cmb_relatorio.Location = New System.Drawing.Point(162, 390)
        Me.cmb_relatorio.Name = "cmb_relatorio"
        Me.cmb_relatorio.Size = New System.Drawing.Size(300, 21)
        Me.cmb_relatorio.TabIndex = 14
        '
        'bt_gerar
        '
        Me.bt_gerar.Location = New System.Drawing.Point(12, 423)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(110, 30)
        Me.bt_gerar.TabIndex = 15
        Me.bt_gerar.Text = "Gerar [F4]"
        Me.bt_gerar.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Location = New System.Drawing.Point(128, 423)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(110, 30)
        Me.bt_sair.TabIndex = 16
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'frm_rel_vendas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 465)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dt_data_inicial)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dt_data_final)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_id_usuario_inicial)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_id_usuario_final)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt_ccusto_inicial)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt_ccusto_final)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_id_fp_inicial)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt_id_fp_final)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txt_id_cp_inicial)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txt_id_cp_final)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txt_familia_inicial)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txt_familia_final)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TXT_EMPRESA_INICIAL)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TXT_EMPRESA_FINAL)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cmb_relatorio)
        Me.Controls.Add(Me.bt_gerar)
        Me.Controls.Add(Me.bt_sair)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_rel_vendas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relação de Vendas"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents dt_data_inicial As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents dt_data_final As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents txt_id_usuario_inicial As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txt_id_usuario_final As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txt_ccusto_inicial As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txt_ccusto_final As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txt_id_fp_inicial As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txt_id_fp_final As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txt_id_cp_inicial As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txt_id_cp_final As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txt_familia_inicial As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents txt_familia_final As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents TXT_EMPRESA_INICIAL As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents TXT_EMPRESA_FINAL As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents cmb_relatorio As ComboBox
    Friend WithEvents bt_gerar As Button
    Friend WithEvents bt_sair As Button
End Class
