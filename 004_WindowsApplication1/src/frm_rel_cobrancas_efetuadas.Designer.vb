<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_cobrancas_efetuadas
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.dt_ligar_em_final = New System.Windows.Forms.DateTimePicker
        Me.dt_ligar_em_inicial = New System.Windows.Forms.DateTimePicker
        Me.dt_data_cobranca_final = New System.Windows.Forms.DateTimePicker
        Me.dt_data_cobranca_inicial = New System.Windows.Forms.DateTimePicker
        Me.txt_cliente_final = New System.Windows.Forms.TextBox
        Me.txt_cliente_inicial = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.bt_sair = New System.Windows.Forms.Button
        Me.bt_gerar = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dt_ligar_em_final)
        Me.GroupBox1.Controls.Add(Me.dt_ligar_em_inicial)
        Me.GroupBox1.Controls.Add(Me.dt_data_cobranca_final)
        Me.GroupBox1.Controls.Add(Me.dt_data_cobranca_inicial)
        Me.GroupBox1.Controls.Add(Me.txt_cliente_final)
        Me.GroupBox1.Controls.Add(Me.txt_cliente_inicial)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(337, 254)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'dt_ligar_em_final
        '
        Me.dt_ligar_em_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_ligar_em_final.Location = New System.Drawing.Point(201, 202)
        Me.dt_ligar_em_final.Name = "dt_ligar_em_final"
        Me.dt_ligar_em_final.Size = New System.Drawing.Size(100, 20)
        Me.dt_ligar_em_final.TabIndex = 6
        '
        'dt_ligar_em_inicial
        '
        Me.dt_ligar_em_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_ligar_em_inicial.Location = New System.Drawing.Point(201, 166)
        Me.dt_ligar_em_inicial.Name = "dt_ligar_em_inicial"
        Me.dt_ligar_em_inicial.Size = New System.Drawing.Size(100, 20)
        Me.dt_ligar_em_inicial.TabIndex = 5
        '
        'dt_data_cobranca_final
        '
        Me.dt_data_cobranca_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_cobranca_final.Location = New System.Drawing.Point(201, 133)
        Me.dt_data_cobranca_final.Name = "dt_data_cobranca_final"
        Me.dt_data_cobranca_final.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_cobranca_final.TabIndex = 4
        '
        'dt_data_cobranca_inicial
        '
        Me.dt_data_cobranca_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_cobranca_inicial.Location = New System.Drawing.Point(201, 99)
        Me.dt_data_cobranca_inicial.Name = "dt_data_cobranca_inicial"
        Me.dt_data_cobranca_inicial.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_cobranca_inicial.TabIndex = 3
        '
        'txt_cliente_final
        '
        Me.txt_cliente_final.Location = New System.Drawing.Point(201, 64)
        Me.txt_cliente_final.Name = "txt_cliente_final"
        Me.txt_cliente_final.Size = New System.Drawing.Size(100, 20)
        Me.txt_cliente_final.TabIndex = 2
        '
        'txt_cliente_inicial
        '
        Me.txt_cliente_inicial.Location = New System.Drawing.Point(201, 29)
        Me.txt_cliente_inicial.Name = "txt_cliente_inicial"
        Me.txt_cliente_inicial.Size = New System.Drawing.Size(100, 20)
        Me.txt_cliente_inicial.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(36, 202)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(119, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Data para ligar final"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(36, 166)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Data para ligar inicial"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(36, 133)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(137, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Data de cobrança final"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(36, 99)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(146, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Data de cobrança inicial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(36, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Cliente final"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(36, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Cliente Inicial"
        '
        'bt_sair
        '
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(162, 16)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(124, 46)
        Me.bt_sair.TabIndex = 9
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
        Me.bt_gerar.Location = New System.Drawing.Point(32, 16)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(124, 46)
        Me.bt_gerar.TabIndex = 8
        Me.bt_gerar.Text = "Gerar [F4]"
        Me.bt_gerar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_gerar.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Controls.Add(Me.bt_gerar)
        Me.Panel1.Location = New System.Drawing.Point(12, 272)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(337, 71)
        Me.Panel1.TabIndex = 9
        '
        'frm_rel_cobrancas_efetuadas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(367, 354)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_rel_cobrancas_efetuadas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cobranças Efetuadas"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dt_ligar_em_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_ligar_em_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_data_cobranca_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_data_cobranca_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_cliente_final As System.Windows.Forms.TextBox
    Friend WithEvents txt_cliente_inicial As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_gerar As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
