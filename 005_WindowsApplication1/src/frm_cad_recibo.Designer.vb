<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_recibo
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
        Me.txt_nome = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_valor = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_referente = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_cidade = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dt_data = New System.Windows.Forms.DateTimePicker()
        Me.bt_gerar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Recebemos de"
        '
        'txt_nome
        '
        Me.txt_nome.Location = New System.Drawing.Point(162, 12)
        Me.txt_nome.Name = "txt_nome"
        Me.txt_nome.Size = New System.Drawing.Size(300, 20)
        Me.txt_nome.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Valor"
        '
        'txt_valor
        '
        Me.txt_valor.Location = New System.Drawing.Point(162, 39)
        Me.txt_valor.Name = "txt_valor"
        Me.txt_valor.Size = New System.Drawing.Size(300, 20)
        Me.txt_valor.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Referente a"
        '
        'txt_referente
        '
        Me.txt_referente.Location = New System.Drawing.Point(162, 66)
        Me.txt_referente.Name = "txt_referente"
        Me.txt_referente.Size = New System.Drawing.Size(300, 20)
        Me.txt_referente.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Cidade"
        '
        'txt_cidade
        '
        Me.txt_cidade.Location = New System.Drawing.Point(162, 93)
        Me.txt_cidade.Name = "txt_cidade"
        Me.txt_cidade.Size = New System.Drawing.Size(300, 20)
        Me.txt_cidade.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Data"
        '
        'dt_data
        '
        Me.dt_data.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_data.Location = New System.Drawing.Point(162, 120)
        Me.dt_data.Name = "dt_data"
        Me.dt_data.Size = New System.Drawing.Size(110, 20)
        Me.dt_data.TabIndex = 4
        '
        'bt_gerar
        '
        Me.bt_gerar.Location = New System.Drawing.Point(12, 153)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(110, 30)
        Me.bt_gerar.TabIndex = 5
        Me.bt_gerar.Text = "Gerar [F2]"
        Me.bt_gerar.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Location = New System.Drawing.Point(128, 153)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(110, 30)
        Me.bt_sair.TabIndex = 6
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'frm_cad_recibo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 195)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_nome)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_valor)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_referente)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_cidade)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dt_data)
        Me.Controls.Add(Me.bt_gerar)
        Me.Controls.Add(Me.bt_sair)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cad_recibo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Emissão de Recibo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txt_nome As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_valor As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txt_referente As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txt_cidade As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents dt_data As DateTimePicker
    Friend WithEvents bt_gerar As Button
    Friend WithEvents bt_sair As Button
End Class
