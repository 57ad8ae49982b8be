<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_cobrancas_efetuadas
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
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.dt_ligar_em_final = New System.Windows.Forms.DateTimePicker()
        Me.dt_ligar_em_inicial = New System.Windows.Forms.DateTimePicker()
        Me.dt_data_cobranca_final = New System.Windows.Forms.DateTimePicker()
        Me.dt_data_cobranca_inicial = New System.Windows.Forms.DateTimePicker()
        Me.txt_cliente_final = New System.Windows.Forms.TextBox()
        Me.txt_cliente_inicial = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_gerar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.SkyBlue
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(405, 42)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 24)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SkyBlue
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(405, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 24)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = False
        '
        'dt_ligar_em_final
        '
        Me.dt_ligar_em_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_ligar_em_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_ligar_em_final.Location = New System.Drawing.Point(298, 160)
        Me.dt_ligar_em_final.Name = "dt_ligar_em_final"
        Me.dt_ligar_em_final.Size = New System.Drawing.Size(100, 20)
        Me.dt_ligar_em_final.TabIndex = 6
        '
        'dt_ligar_em_inicial
        '
        Me.dt_ligar_em_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_ligar_em_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_ligar_em_inicial.Location = New System.Drawing.Point(298, 131)
        Me.dt_ligar_em_inicial.Name = "dt_ligar_em_inicial"
        Me.dt_ligar_em_inicial.Size = New System.Drawing.Size(100, 20)
        Me.dt_ligar_em_inicial.TabIndex = 5
        '
        'dt_data_cobranca_final
        '
        Me.dt_data_cobranca_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_cobranca_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_cobranca_final.Location = New System.Drawing.Point(298, 102)
        Me.dt_data_cobranca_final.Name = "dt_data_cobranca_final"
        Me.dt_data_cobranca_final.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_cobranca_final.TabIndex = 4
        '
        'dt_data_cobranca_inicial
        '
        Me.dt_data_cobranca_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_cobranca_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_cobranca_inicial.Location = New System.Drawing.Point(298, 73)
        Me.dt_data_cobranca_inicial.Name = "dt_data_cobranca_inicial"
        Me.dt_data_cobranca_inicial.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_cobranca_inicial.TabIndex = 3
        '
        'txt_cliente_final
        '
        Me.txt_cliente_final.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_cliente_final.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cliente_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cliente_final.Location = New System.Drawing.Point(298, 43)
        Me.txt_cliente_final.Name = "txt_cliente_final"
        Me.txt_cliente_final.Size = New System.Drawing.Size(100, 20)
        Me.txt_cliente_final.TabIndex = 2
        '
        'txt_cliente_inicial
        '
        Me.txt_cliente_inicial.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_cliente_inicial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cliente_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cliente_inicial.Location = New System.Drawing.Point(298, 12)
        Me.txt_cliente_inicial.Name = "txt_cliente_inicial"
        Me.txt_cliente_inicial.Size = New System.Drawing.Size(100, 20)
        Me.txt_cliente_inicial.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(197, 163)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Data para ligar final"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(190, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Data para ligar inicial"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(179, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Data de cobrança final"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(172, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Data de cobrança inicial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(234, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Cliente final"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(226, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Cliente Inicial"
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(12, 61)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 9
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_gerar
        '
        Me.bt_gerar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_gerar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_gerar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_gerar.ForeColor = System.Drawing.Color.White
        Me.bt_gerar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_gerar.Location = New System.Drawing.Point(12, 12)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(135, 45)
        Me.bt_gerar.TabIndex = 8
        Me.bt_gerar.Text = "Gerar [F4]"
        Me.bt_gerar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_gerar.UseVisualStyleBackColor = False
        '
        'frm_rel_cobrancas_efetuadas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(453, 197)
        Me.Controls.Add(Me.bt_gerar)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.dt_ligar_em_final)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dt_ligar_em_inicial)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dt_data_cobranca_final)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dt_data_cobranca_inicial)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_cliente_final)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt_cliente_inicial)
        Me.Controls.Add(Me.Label6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_rel_cobrancas_efetuadas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cobranças Efetuadas"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dt_ligar_em_final As DateTimePicker
    Friend WithEvents dt_ligar_em_inicial As DateTimePicker
    Friend WithEvents dt_data_cobranca_final As DateTimePicker
    Friend WithEvents dt_data_cobranca_inicial As DateTimePicker
    Friend WithEvents txt_cliente_final As TextBox
    Friend WithEvents txt_cliente_inicial As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents bt_sair As Button
    Friend WithEvents bt_gerar As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
End Class
