<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_nfe_saida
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
        Me.cmb_cliente_inicial = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmb_cliente_final = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmb_cfop = New System.Windows.Forms.ComboBox()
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
        Me.Label3.Text = "Cliente inicial"
        '
        'cmb_cliente_inicial
        '
        Me.cmb_cliente_inicial.FormattingEnabled = True
        Me.cmb_cliente_inicial.Location = New System.Drawing.Point(162, 66)
        Me.cmb_cliente_inicial.Name = "cmb_cliente_inicial"
        Me.cmb_cliente_inicial.Size = New System.Drawing.Size(300, 21)
        Me.cmb_cliente_inicial.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Cliente final"
        '
        'cmb_cliente_final
        '
        Me.cmb_cliente_final.FormattingEnabled = True
        Me.cmb_cliente_final.Location = New System.Drawing.Point(162, 93)
        Me.cmb_cliente_final.Name = "cmb_cliente_final"
        Me.cmb_cliente_final.Size = New System.Drawing.Size(300, 21)
        Me.cmb_cliente_final.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "CFOP"
        '
        'cmb_cfop
        '
        Me.cmb_cfop.FormattingEnabled = True
        Me.cmb_cfop.Location = New System.Drawing.Point(162, 120)
        Me.cmb_cfop.Name = "cmb_cfop"
        Me.cmb_cfop.Size = New System.Drawing.Size(300, 21)
        Me.cmb_cfop.TabIndex = 4
        '
        'bt_gerar
        '
        Me.bt_gerar.Location = New System.Drawing.Point(12, 153)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(110, 30)
        Me.bt_gerar.TabIndex = 5
        Me.bt_gerar.Text = "Gerar [F4]"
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
        'frm_rel_nfe_saida
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 195)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dt_data_inicial)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dt_data_final)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmb_cliente_inicial)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmb_cliente_final)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmb_cfop)
        Me.Controls.Add(Me.bt_gerar)
        Me.Controls.Add(Me.bt_sair)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_rel_nfe_saida"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relação de NFe Saída"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents dt_data_inicial As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents dt_data_final As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents cmb_cliente_inicial As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents cmb_cliente_final As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents cmb_cfop As ComboBox
    Friend WithEvents bt_gerar As Button
    Friend WithEvents bt_sair As Button
End Class
