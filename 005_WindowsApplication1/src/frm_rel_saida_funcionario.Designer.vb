<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_saida_funcionario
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
        Me.txt_id_usuario_inicial = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_id_usuario_final = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_id_atendimento_inicial = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_id_atendimento_final = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dt_data_emissao_inicial = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dt_data_emissao_final = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmb_status = New System.Windows.Forms.ComboBox()
        Me.bt_pesq_usuario_inicial = New System.Windows.Forms.Button()
        Me.bt_pesq_usuario_final = New System.Windows.Forms.Button()
        Me.bt_gerar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Funcionário inicial"
        '
        'txt_id_usuario_inicial
        '
        Me.txt_id_usuario_inicial.Location = New System.Drawing.Point(162, 12)
        Me.txt_id_usuario_inicial.Name = "txt_id_usuario_inicial"
        Me.txt_id_usuario_inicial.Size = New System.Drawing.Size(300, 20)
        Me.txt_id_usuario_inicial.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Funcionário final"
        '
        'txt_id_usuario_final
        '
        Me.txt_id_usuario_final.Location = New System.Drawing.Point(162, 39)
        Me.txt_id_usuario_final.Name = "txt_id_usuario_final"
        Me.txt_id_usuario_final.Size = New System.Drawing.Size(300, 20)
        Me.txt_id_usuario_final.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Atendimento inicial"
        '
        'txt_id_atendimento_inicial
        '
        Me.txt_id_atendimento_inicial.Location = New System.Drawing.Point(162, 66)
        Me.txt_id_atendimento_inicial.Name = "txt_id_atendimento_inicial"
        Me.txt_id_atendimento_inicial.Size = New System.Drawing.Size(300, 20)
        Me.txt_id_atendimento_inicial.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Atendimento final"
        '
        'txt_id_atendimento_final
        '
        Me.txt_id_atendimento_final.Location = New System.Drawing.Point(162, 93)
        Me.txt_id_atendimento_final.Name = "txt_id_atendimento_final"
        Me.txt_id_atendimento_final.Size = New System.Drawing.Size(300, 20)
        Me.txt_id_atendimento_final.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Emissão inicial"
        '
        'dt_data_emissao_inicial
        '
        Me.dt_data_emissao_inicial.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_data_emissao_inicial.Location = New System.Drawing.Point(162, 120)
        Me.dt_data_emissao_inicial.Name = "dt_data_emissao_inicial"
        Me.dt_data_emissao_inicial.Size = New System.Drawing.Size(110, 20)
        Me.dt_data_emissao_inicial.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Emissão final"
        '
        'dt_data_emissao_final
        '
        Me.dt_data_emissao_final.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_data_emissao_final.Location = New System.Drawing.Point(162, 147)
        Me.dt_data_emissao_final.Name = "dt_data_emissao_final"
        Me.dt_data_emissao_final.Size = New System.Drawing.Size(110, 20)
        Me.dt_data_emissao_final.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 177)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Pago"
        '
        'cmb_status
        '
        Me.cmb_status.FormattingEnabled = True
        Me.cmb_status.Location = New System.Drawing.Point(162, 174)
        Me.cmb_status.Name = "cmb_status"
        Me.cmb_status.Size = New System.Drawing.Size(300, 21)
        Me.cmb_status.TabIndex = 6
        '
        'bt_pesq_usuario_inicial
        '
        Me.bt_pesq_usuario_inicial.Location = New System.Drawing.Point(12, 207)
        Me.bt_pesq_usuario_inicial.Name = "bt_pesq_usuario_inicial"
        Me.bt_pesq_usuario_inicial.Size = New System.Drawing.Size(110, 30)
        Me.bt_pesq_usuario_inicial.TabIndex = 7
        Me.bt_pesq_usuario_inicial.Text = "Func. inicial..."
        Me.bt_pesq_usuario_inicial.UseVisualStyleBackColor = True
        '
        'bt_pesq_usuario_final
        '
        Me.bt_pesq_usuario_final.Location = New System.Drawing.Point(128, 207)
        Me.bt_pesq_usuario_final.Name = "bt_pesq_usuario_final"
        Me.bt_pesq_usuario_final.Size = New System.Drawing.Size(110, 30)
        Me.bt_pesq_usuario_final.TabIndex = 8
        Me.bt_pesq_usuario_final.Text = "Func. final..."
        Me.bt_pesq_usuario_final.UseVisualStyleBackColor = True
        '
        'bt_gerar
        '
        Me.bt_gerar.Location = New System.Drawing.Point(244, 207)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(110, 30)
        Me.bt_gerar.TabIndex = 9
        Me.bt_gerar.Text = "Gerar [F4]"
        Me.bt_gerar.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Location = New System.Drawing.Point(360, 207)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(110, 30)
        Me.bt_sair.TabIndex = 10
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'frm_rel_saida_funcionario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(488, 249)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_id_usuario_inicial)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_id_usuario_final)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_id_atendimento_inicial)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_id_atendimento_final)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dt_data_emissao_inicial)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.dt_data_emissao_final)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmb_status)
        Me.Controls.Add(Me.bt_pesq_usuario_inicial)
        Me.Controls.Add(Me.bt_pesq_usuario_final)
        Me.Controls.Add(Me.bt_gerar)
        Me.Controls.Add(Me.bt_sair)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_rel_saida_funcionario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relação de Saída de Funcionário"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txt_id_usuario_inicial As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_id_usuario_final As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txt_id_atendimento_inicial As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txt_id_atendimento_final As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents dt_data_emissao_inicial As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents dt_data_emissao_final As DateTimePicker
    Friend WithEvents Label7 As Label
    Friend WithEvents cmb_status As ComboBox
    Friend WithEvents bt_pesq_usuario_inicial As Button
    Friend WithEvents bt_pesq_usuario_final As Button
    Friend WithEvents bt_gerar As Button
    Friend WithEvents bt_sair As Button
End Class
