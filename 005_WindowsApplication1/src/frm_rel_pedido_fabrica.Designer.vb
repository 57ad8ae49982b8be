<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_pedido_fabrica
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
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_numero_venda_inicial = New System.Windows.Forms.TextBox()
        Me.txt_numero_venda_final = New System.Windows.Forms.TextBox()
        Me.dt_data_venda_inicial = New System.Windows.Forms.DateTimePicker()
        Me.dt_data_venda_final = New System.Windows.Forms.DateTimePicker()
        Me.dt_data_pedido_inicial = New System.Windows.Forms.DateTimePicker()
        Me.dt_data_pedido_final = New System.Windows.Forms.DateTimePicker()
        Me.dt_data_previsao_inicial = New System.Windows.Forms.DateTimePicker()
        Me.dt_data_previsao_final = New System.Windows.Forms.DateTimePicker()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_gerar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(192, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Numero venda inicial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(448, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Numero venda final"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(204, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Data venda inicial"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(462, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Data venda final"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(202, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Data pedido inicial"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(462, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Data pedido final"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(156, 121)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(141, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Data previsao entrega inicial"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(415, 121)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(134, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Data previsao entrega final"
        '
        'txt_numero_venda_inicial
        '
        Me.txt_numero_venda_inicial.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_numero_venda_inicial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_numero_venda_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_numero_venda_inicial.Location = New System.Drawing.Point(300, 12)
        Me.txt_numero_venda_inicial.Name = "txt_numero_venda_inicial"
        Me.txt_numero_venda_inicial.Size = New System.Drawing.Size(100, 20)
        Me.txt_numero_venda_inicial.TabIndex = 0
        '
        'txt_numero_venda_final
        '
        Me.txt_numero_venda_final.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_numero_venda_final.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_numero_venda_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_numero_venda_final.Location = New System.Drawing.Point(551, 14)
        Me.txt_numero_venda_final.Name = "txt_numero_venda_final"
        Me.txt_numero_venda_final.Size = New System.Drawing.Size(100, 20)
        Me.txt_numero_venda_final.TabIndex = 1
        '
        'dt_data_venda_inicial
        '
        Me.dt_data_venda_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_venda_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_venda_inicial.Location = New System.Drawing.Point(300, 45)
        Me.dt_data_venda_inicial.Name = "dt_data_venda_inicial"
        Me.dt_data_venda_inicial.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_venda_inicial.TabIndex = 2
        '
        'dt_data_venda_final
        '
        Me.dt_data_venda_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_venda_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_venda_final.Location = New System.Drawing.Point(551, 47)
        Me.dt_data_venda_final.Name = "dt_data_venda_final"
        Me.dt_data_venda_final.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_venda_final.TabIndex = 3
        '
        'dt_data_pedido_inicial
        '
        Me.dt_data_pedido_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_pedido_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_pedido_inicial.Location = New System.Drawing.Point(300, 82)
        Me.dt_data_pedido_inicial.Name = "dt_data_pedido_inicial"
        Me.dt_data_pedido_inicial.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_pedido_inicial.TabIndex = 4
        '
        'dt_data_pedido_final
        '
        Me.dt_data_pedido_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_pedido_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_pedido_final.Location = New System.Drawing.Point(551, 84)
        Me.dt_data_pedido_final.Name = "dt_data_pedido_final"
        Me.dt_data_pedido_final.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_pedido_final.TabIndex = 5
        '
        'dt_data_previsao_inicial
        '
        Me.dt_data_previsao_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_previsao_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_previsao_inicial.Location = New System.Drawing.Point(300, 117)
        Me.dt_data_previsao_inicial.Name = "dt_data_previsao_inicial"
        Me.dt_data_previsao_inicial.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_previsao_inicial.TabIndex = 6
        '
        'dt_data_previsao_final
        '
        Me.dt_data_previsao_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_previsao_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_previsao_final.Location = New System.Drawing.Point(551, 118)
        Me.dt_data_previsao_final.Name = "dt_data_previsao_final"
        Me.dt_data_previsao_final.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_previsao_final.TabIndex = 7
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
        Me.bt_gerar.UseVisualStyleBackColor = False
        '
        'frm_rel_pedido_fabrica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(668, 157)
        Me.Controls.Add(Me.bt_gerar)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.dt_data_previsao_final)
        Me.Controls.Add(Me.dt_data_previsao_inicial)
        Me.Controls.Add(Me.dt_data_pedido_final)
        Me.Controls.Add(Me.dt_data_pedido_inicial)
        Me.Controls.Add(Me.dt_data_venda_final)
        Me.Controls.Add(Me.dt_data_venda_inicial)
        Me.Controls.Add(Me.txt_numero_venda_final)
        Me.Controls.Add(Me.txt_numero_venda_inicial)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_rel_pedido_fabrica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Relatório de Pedido de Fábrica"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_numero_venda_inicial As System.Windows.Forms.TextBox
    Friend WithEvents txt_numero_venda_final As System.Windows.Forms.TextBox
    Friend WithEvents dt_data_venda_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_data_venda_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_data_pedido_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_data_pedido_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_data_previsao_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_data_previsao_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_gerar As System.Windows.Forms.Button
End Class
