<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_montagem_completo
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
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.txt_id_montagem = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.dbg_montagem_anterior = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.dbg_montagem = New System.Windows.Forms.DataGridView()
        Me.DataEmissaoMontagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdEquipe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdVendaMontagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdMontagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClienteMontagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbienteMontagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TerminoMontagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.dbg_montagem_posterior = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Dt_Data_Inicial = New System.Windows.Forms.DateTimePicker()
        Me.Dt_Data_Final = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_Data_Final = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.cmb_montador = New System.Windows.Forms.ComboBox()
        Me.txt_montador = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel8.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.dbg_montagem_anterior, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.dbg_montagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.dbg_montagem_posterior, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.SlateGray
        Me.Panel8.Controls.Add(Me.bt_salvar)
        Me.Panel8.Controls.Add(Me.txt_id_montagem)
        Me.Panel8.Controls.Add(Me.Label29)
        Me.Panel8.Location = New System.Drawing.Point(1084, 126)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(248, 497)
        Me.Panel8.TabIndex = 6
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.White
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(52, 91)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(154, 45)
        Me.bt_salvar.TabIndex = 29
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'txt_id_montagem
        '
        Me.txt_id_montagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_montagem.Location = New System.Drawing.Point(52, 62)
        Me.txt_id_montagem.Name = "txt_id_montagem"
        Me.txt_id_montagem.Size = New System.Drawing.Size(154, 22)
        Me.txt_id_montagem.TabIndex = 1
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(49, 43)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(157, 16)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Informar Id.Montagem"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Location = New System.Drawing.Point(12, 104)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(1066, 519)
        Me.TabControl2.TabIndex = 5
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.dbg_montagem_anterior)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(1058, 493)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "Anterior"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'dbg_montagem_anterior
        '
        Me.dbg_montagem_anterior.BackgroundColor = System.Drawing.Color.White
        Me.dbg_montagem_anterior.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_montagem_anterior.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_montagem_anterior.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7})
        Me.dbg_montagem_anterior.Location = New System.Drawing.Point(6, 6)
        Me.dbg_montagem_anterior.Name = "dbg_montagem_anterior"
        Me.dbg_montagem_anterior.Size = New System.Drawing.Size(1043, 481)
        Me.dbg_montagem_anterior.TabIndex = 2
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Data Emissao"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Montador"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Id.Venda"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Id.Montagem"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Cliente "
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 300
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Ambiente"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 200
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Termino Montagem"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.dbg_montagem)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(1058, 493)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "Periodo"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'dbg_montagem
        '
        Me.dbg_montagem.BackgroundColor = System.Drawing.Color.White
        Me.dbg_montagem.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_montagem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_montagem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataEmissaoMontagem, Me.IdEquipe, Me.IdVendaMontagem, Me.IdMontagem, Me.ClienteMontagem, Me.AmbienteMontagem, Me.TerminoMontagem})
        Me.dbg_montagem.Location = New System.Drawing.Point(6, 6)
        Me.dbg_montagem.Name = "dbg_montagem"
        Me.dbg_montagem.Size = New System.Drawing.Size(1043, 402)
        Me.dbg_montagem.TabIndex = 1
        '
        'DataEmissaoMontagem
        '
        Me.DataEmissaoMontagem.HeaderText = "Data Emissao"
        Me.DataEmissaoMontagem.Name = "DataEmissaoMontagem"
        '
        'IdEquipe
        '
        Me.IdEquipe.HeaderText = "Montador"
        Me.IdEquipe.Name = "IdEquipe"
        '
        'IdVendaMontagem
        '
        Me.IdVendaMontagem.HeaderText = "Id.Venda"
        Me.IdVendaMontagem.Name = "IdVendaMontagem"
        '
        'IdMontagem
        '
        Me.IdMontagem.HeaderText = "Id.Montagem"
        Me.IdMontagem.Name = "IdMontagem"
        '
        'ClienteMontagem
        '
        Me.ClienteMontagem.HeaderText = "Cliente "
        Me.ClienteMontagem.Name = "ClienteMontagem"
        Me.ClienteMontagem.Width = 300
        '
        'AmbienteMontagem
        '
        Me.AmbienteMontagem.HeaderText = "Ambiente"
        Me.AmbienteMontagem.Name = "AmbienteMontagem"
        Me.AmbienteMontagem.Width = 200
        '
        'TerminoMontagem
        '
        Me.TerminoMontagem.HeaderText = "Termino Montagem"
        Me.TerminoMontagem.Name = "TerminoMontagem"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.dbg_montagem_posterior)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(1058, 493)
        Me.TabPage8.TabIndex = 2
        Me.TabPage8.Text = "Pós Periodo"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'dbg_montagem_posterior
        '
        Me.dbg_montagem_posterior.BackgroundColor = System.Drawing.Color.White
        Me.dbg_montagem_posterior.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_montagem_posterior.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_montagem_posterior.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14})
        Me.dbg_montagem_posterior.Location = New System.Drawing.Point(6, 6)
        Me.dbg_montagem_posterior.Name = "dbg_montagem_posterior"
        Me.dbg_montagem_posterior.Size = New System.Drawing.Size(1043, 402)
        Me.dbg_montagem_posterior.TabIndex = 2
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Data Emissao"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Montador"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Id.Venda"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Id.Montagem"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Cliente "
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 300
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Ambiente"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 200
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Termino Montagem"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.SlateGray
        Me.Panel6.Controls.Add(Me.Dt_Data_Inicial)
        Me.Panel6.Controls.Add(Me.Dt_Data_Final)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.lbl_Data_Final)
        Me.Panel6.Controls.Add(Me.Button1)
        Me.Panel6.Controls.Add(Me.Button3)
        Me.Panel6.Controls.Add(Me.cmb_montador)
        Me.Panel6.Controls.Add(Me.txt_montador)
        Me.Panel6.Controls.Add(Me.Label26)
        Me.Panel6.Location = New System.Drawing.Point(12, 12)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1320, 73)
        Me.Panel6.TabIndex = 4
        '
        'Dt_Data_Inicial
        '
        Me.Dt_Data_Inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt_Data_Inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dt_Data_Inicial.Location = New System.Drawing.Point(102, 9)
        Me.Dt_Data_Inicial.Name = "Dt_Data_Inicial"
        Me.Dt_Data_Inicial.Size = New System.Drawing.Size(99, 21)
        Me.Dt_Data_Inicial.TabIndex = 55
        '
        'Dt_Data_Final
        '
        Me.Dt_Data_Final.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt_Data_Final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dt_Data_Final.Location = New System.Drawing.Point(297, 9)
        Me.Dt_Data_Final.Name = "Dt_Data_Final"
        Me.Dt_Data_Final.Size = New System.Drawing.Size(112, 21)
        Me.Dt_Data_Final.TabIndex = 57
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(17, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 15)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "Data Inicial"
        '
        'lbl_Data_Final
        '
        Me.lbl_Data_Final.AutoSize = True
        Me.lbl_Data_Final.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Data_Final.ForeColor = System.Drawing.Color.White
        Me.lbl_Data_Final.Location = New System.Drawing.Point(207, 12)
        Me.lbl_Data_Final.Name = "lbl_Data_Final"
        Me.lbl_Data_Final.Size = New System.Drawing.Size(80, 15)
        Me.lbl_Data_Final.TabIndex = 56
        Me.lbl_Data_Final.Text = "Data Final"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(1172, 13)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(135, 45)
        Me.Button1.TabIndex = 53
        Me.Button1.Text = "Sair"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.SlateGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(1031, 13)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(135, 45)
        Me.Button3.TabIndex = 52
        Me.Button3.Text = "Pesquisar [F4]"
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button3.UseVisualStyleBackColor = False
        '
        'cmb_montador
        '
        Me.cmb_montador.FormattingEnabled = True
        Me.cmb_montador.Location = New System.Drawing.Point(207, 39)
        Me.cmb_montador.Name = "cmb_montador"
        Me.cmb_montador.Size = New System.Drawing.Size(464, 21)
        Me.cmb_montador.TabIndex = 2
        '
        'txt_montador
        '
        Me.txt_montador.Enabled = False
        Me.txt_montador.Location = New System.Drawing.Point(101, 39)
        Me.txt_montador.Name = "txt_montador"
        Me.txt_montador.Size = New System.Drawing.Size(100, 20)
        Me.txt_montador.TabIndex = 1
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(17, 40)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(68, 15)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Montador"
        '
        'frm_pesq_montagem_completo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1341, 627)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.Panel6)
        Me.Name = "frm_pesq_montagem_completo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa Montagem Completa"
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        CType(Me.dbg_montagem_anterior, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.dbg_montagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        CType(Me.dbg_montagem_posterior, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel8 As Panel
    Friend WithEvents bt_salvar As Button
    Friend WithEvents txt_id_montagem As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents TabControl2 As TabControl
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents dbg_montagem_anterior As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents dbg_montagem As DataGridView
    Friend WithEvents DataEmissaoMontagem As DataGridViewTextBoxColumn
    Friend WithEvents IdEquipe As DataGridViewTextBoxColumn
    Friend WithEvents IdVendaMontagem As DataGridViewTextBoxColumn
    Friend WithEvents IdMontagem As DataGridViewTextBoxColumn
    Friend WithEvents ClienteMontagem As DataGridViewTextBoxColumn
    Friend WithEvents AmbienteMontagem As DataGridViewTextBoxColumn
    Friend WithEvents TerminoMontagem As DataGridViewTextBoxColumn
    Friend WithEvents TabPage8 As TabPage
    Friend WithEvents dbg_montagem_posterior As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents cmb_montador As ComboBox
    Friend WithEvents txt_montador As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Dt_Data_Inicial As DateTimePicker
    Friend WithEvents Dt_Data_Final As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents lbl_Data_Final As Label
End Class
