<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_ordem_montagem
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
    'Ele pode ser modificado usando o Windows Form Designer.   
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt_id_venda_inicial = New System.Windows.Forms.TextBox
        Me.txt_id_venda_final = New System.Windows.Forms.TextBox
        Me.cmb_montagem_terminada = New System.Windows.Forms.ComboBox
        Me.dt_emissao_montagem_inicial = New System.Windows.Forms.DateTimePicker
        Me.dt_emissao_montagem_final = New System.Windows.Forms.DateTimePicker
        Me.dt_termino_montagem_inicial = New System.Windows.Forms.DateTimePicker
        Me.dt_termino_montagem_final = New System.Windows.Forms.DateTimePicker
        Me.bt_sair = New System.Windows.Forms.Button
        Me.bt_gerar = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txt_equipe_inicial = New System.Windows.Forms.TextBox
        Me.txt_equipe_final = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "I.D. Venda Inicial"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(405, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "I.D. Venda Final"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(131, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Montagem terminada?"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(196, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Data de emissão da venda Inicial"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(405, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Final"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(214, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Data de termino da montagem Inicial"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(405, 108)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(34, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Final"
        '
        'txt_id_venda_inicial
        '
        Me.txt_id_venda_inicial.Location = New System.Drawing.Point(219, 9)
        Me.txt_id_venda_inicial.Name = "txt_id_venda_inicial"
        Me.txt_id_venda_inicial.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_venda_inicial.TabIndex = 0
        '
        'txt_id_venda_final
        '
        Me.txt_id_venda_final.Location = New System.Drawing.Point(553, 9)
        Me.txt_id_venda_final.Name = "txt_id_venda_final"
        Me.txt_id_venda_final.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_venda_final.TabIndex = 1
        '
        'cmb_montagem_terminada
        '
        Me.cmb_montagem_terminada.FormattingEnabled = True
        Me.cmb_montagem_terminada.Items.AddRange(New Object() {"", "Nao", "Sim"})
        Me.cmb_montagem_terminada.Location = New System.Drawing.Point(219, 43)
        Me.cmb_montagem_terminada.Name = "cmb_montagem_terminada"
        Me.cmb_montagem_terminada.Size = New System.Drawing.Size(100, 21)
        Me.cmb_montagem_terminada.TabIndex = 2
        '
        'dt_emissao_montagem_inicial
        '
        Me.dt_emissao_montagem_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_emissao_montagem_inicial.Location = New System.Drawing.Point(219, 75)
        Me.dt_emissao_montagem_inicial.Name = "dt_emissao_montagem_inicial"
        Me.dt_emissao_montagem_inicial.Size = New System.Drawing.Size(100, 20)
        Me.dt_emissao_montagem_inicial.TabIndex = 3
        '
        'dt_emissao_montagem_final
        '
        Me.dt_emissao_montagem_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_emissao_montagem_final.Location = New System.Drawing.Point(553, 75)
        Me.dt_emissao_montagem_final.Name = "dt_emissao_montagem_final"
        Me.dt_emissao_montagem_final.Size = New System.Drawing.Size(100, 20)
        Me.dt_emissao_montagem_final.TabIndex = 4
        '
        'dt_termino_montagem_inicial
        '
        Me.dt_termino_montagem_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_termino_montagem_inicial.Location = New System.Drawing.Point(219, 108)
        Me.dt_termino_montagem_inicial.Name = "dt_termino_montagem_inicial"
        Me.dt_termino_montagem_inicial.Size = New System.Drawing.Size(100, 20)
        Me.dt_termino_montagem_inicial.TabIndex = 5
        '
        'dt_termino_montagem_final
        '
        Me.dt_termino_montagem_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_termino_montagem_final.Location = New System.Drawing.Point(553, 108)
        Me.dt_termino_montagem_final.Name = "dt_termino_montagem_final"
        Me.dt_termino_montagem_final.Size = New System.Drawing.Size(100, 20)
        Me.dt_termino_montagem_final.TabIndex = 6
        '
        'bt_sair
        '
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(316, 15)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(124, 46)
        Me.bt_sair.TabIndex = 1
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'bt_gerar
        '
        Me.bt_gerar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_gerar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_gerar.Image = My.Resources.Resources.ler
        Me.bt_gerar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_gerar.Location = New System.Drawing.Point(186, 15)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(124, 46)
        Me.bt_gerar.TabIndex = 0
        Me.bt_gerar.Text = "Gerar [F4]"
        Me.bt_gerar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(12, 175)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(602, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Quando a escolha pra montagem terminada for igual a Não, não precisa informar o t" & _
            "ermino da montagem."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 139)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Equipe Inicial"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(408, 139)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Equipe final"
        '
        'txt_equipe_inicial
        '
        Me.txt_equipe_inicial.Location = New System.Drawing.Point(219, 139)
        Me.txt_equipe_inicial.Name = "txt_equipe_inicial"
        Me.txt_equipe_inicial.Size = New System.Drawing.Size(100, 20)
        Me.txt_equipe_inicial.TabIndex = 7
        '
        'txt_equipe_final
        '
        Me.txt_equipe_final.Location = New System.Drawing.Point(553, 139)
        Me.txt_equipe_final.Name = "txt_equipe_final"
        Me.txt_equipe_final.Size = New System.Drawing.Size(100, 20)
        Me.txt_equipe_final.TabIndex = 8
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Controls.Add(Me.bt_gerar)
        Me.Panel1.Location = New System.Drawing.Point(9, 191)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(640, 78)
        Me.Panel1.TabIndex = 22
        '
        'frm_rel_ordem_montagem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(661, 281)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txt_equipe_final)
        Me.Controls.Add(Me.txt_equipe_inicial)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dt_termino_montagem_final)
        Me.Controls.Add(Me.dt_termino_montagem_inicial)
        Me.Controls.Add(Me.dt_emissao_montagem_final)
        Me.Controls.Add(Me.dt_emissao_montagem_inicial)
        Me.Controls.Add(Me.cmb_montagem_terminada)
        Me.Controls.Add(Me.txt_id_venda_final)
        Me.Controls.Add(Me.txt_id_venda_inicial)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_rel_ordem_montagem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório de Ordem de Montagem"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_id_venda_inicial As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_venda_final As System.Windows.Forms.TextBox
    Friend WithEvents cmb_montagem_terminada As System.Windows.Forms.ComboBox
    Friend WithEvents dt_emissao_montagem_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_emissao_montagem_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_termino_montagem_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_termino_montagem_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_gerar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_equipe_inicial As System.Windows.Forms.TextBox
    Friend WithEvents txt_equipe_final As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
