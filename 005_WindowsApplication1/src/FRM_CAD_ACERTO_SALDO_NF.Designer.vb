<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_CAD_ACERTO_SALDO_NF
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
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_lancar = New System.Windows.Forms.Button()
        Me.txt_valor = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_numero_nf = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_empresa = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dt_data = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.opt_saida = New System.Windows.Forms.RadioButton()
        Me.opt_entrada = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.Location = New System.Drawing.Point(186, 293)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(116, 41)
        Me.bt_sair.TabIndex = 21
        Me.bt_sair.Text = "&Sair"
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_lancar
        '
        Me.bt_lancar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_lancar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_lancar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_lancar.ForeColor = System.Drawing.Color.White
        Me.bt_lancar.Location = New System.Drawing.Point(64, 293)
        Me.bt_lancar.Name = "bt_lancar"
        Me.bt_lancar.Size = New System.Drawing.Size(116, 41)
        Me.bt_lancar.TabIndex = 20
        Me.bt_lancar.Text = "&Ok"
        Me.bt_lancar.UseVisualStyleBackColor = False
        '
        'txt_valor
        '
        Me.txt_valor.Location = New System.Drawing.Point(164, 247)
        Me.txt_valor.Name = "txt_valor"
        Me.txt_valor.Size = New System.Drawing.Size(138, 20)
        Me.txt_valor.TabIndex = 19
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(130, 250)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Valor"
        '
        'txt_numero_nf
        '
        Me.txt_numero_nf.Location = New System.Drawing.Point(164, 206)
        Me.txt_numero_nf.Name = "txt_numero_nf"
        Me.txt_numero_nf.Size = New System.Drawing.Size(138, 20)
        Me.txt_numero_nf.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(79, 209)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Numero da nota"
        '
        'txt_empresa
        '
        Me.txt_empresa.Location = New System.Drawing.Point(164, 165)
        Me.txt_empresa.Name = "txt_empresa"
        Me.txt_empresa.Size = New System.Drawing.Size(138, 20)
        Me.txt_empresa.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(113, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Empresa"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(131, 127)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Data"
        '
        'dt_data
        '
        Me.dt_data.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data.Location = New System.Drawing.Point(164, 125)
        Me.dt_data.Name = "dt_data"
        Me.dt_data.Size = New System.Drawing.Size(138, 20)
        Me.dt_data.TabIndex = 12
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.opt_saida)
        Me.GroupBox1.Controls.Add(Me.opt_entrada)
        Me.GroupBox1.Location = New System.Drawing.Point(64, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(238, 75)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        '
        'opt_saida
        '
        Me.opt_saida.AutoSize = True
        Me.opt_saida.Location = New System.Drawing.Point(139, 29)
        Me.opt_saida.Name = "opt_saida"
        Me.opt_saida.Size = New System.Drawing.Size(52, 17)
        Me.opt_saida.TabIndex = 1
        Me.opt_saida.TabStop = True
        Me.opt_saida.Text = "Saida"
        Me.opt_saida.UseVisualStyleBackColor = True
        '
        'opt_entrada
        '
        Me.opt_entrada.AutoSize = True
        Me.opt_entrada.Location = New System.Drawing.Point(54, 29)
        Me.opt_entrada.Name = "opt_entrada"
        Me.opt_entrada.Size = New System.Drawing.Size(62, 17)
        Me.opt_entrada.TabIndex = 0
        Me.opt_entrada.TabStop = True
        Me.opt_entrada.Text = "Entrada"
        Me.opt_entrada.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(501, 121)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FRM_CAD_ACERTO_SALDO_NF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(373, 360)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_lancar)
        Me.Controls.Add(Me.txt_valor)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_numero_nf)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_empresa)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dt_data)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "FRM_CAD_ACERTO_SALDO_NF"
        Me.Text = "Acerto de Saldo de Nota Fiscal"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_lancar As System.Windows.Forms.Button
    Friend WithEvents txt_valor As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_numero_nf As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_empresa As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dt_data As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents opt_saida As System.Windows.Forms.RadioButton
    Friend WithEvents opt_entrada As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
