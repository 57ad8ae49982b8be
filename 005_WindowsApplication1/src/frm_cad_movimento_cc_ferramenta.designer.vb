<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_movimento_cc_ferramenta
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmb_conta_corrente = New System.Windows.Forms.ComboBox()
        Me.txt_titular_conta = New System.Windows.Forms.TextBox()
        Me.dbg_movimento_cc = New System.Windows.Forms.DataGridView()
        Me.CodLcto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataLcto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Historico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaldoAnterior = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrDebito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaldoFinal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        CType(Me.dbg_movimento_cc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(157, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Número da conta"
        '
        'cmb_conta_corrente
        '
        Me.cmb_conta_corrente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_conta_corrente.FormattingEnabled = True
        Me.cmb_conta_corrente.Location = New System.Drawing.Point(249, 7)
        Me.cmb_conta_corrente.Name = "cmb_conta_corrente"
        Me.cmb_conta_corrente.Size = New System.Drawing.Size(107, 21)
        Me.cmb_conta_corrente.TabIndex = 1
        '
        'txt_titular_conta
        '
        Me.txt_titular_conta.Location = New System.Drawing.Point(362, 7)
        Me.txt_titular_conta.Name = "txt_titular_conta"
        Me.txt_titular_conta.Size = New System.Drawing.Size(221, 20)
        Me.txt_titular_conta.TabIndex = 2
        '
        'dbg_movimento_cc
        '
        Me.dbg_movimento_cc.BackgroundColor = System.Drawing.Color.White
        Me.dbg_movimento_cc.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_movimento_cc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_movimento_cc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodLcto, Me.DataLcto, Me.Historico, Me.SaldoAnterior, Me.VlrCredito, Me.VlrDebito, Me.SaldoFinal})
        Me.dbg_movimento_cc.Location = New System.Drawing.Point(161, 39)
        Me.dbg_movimento_cc.Name = "dbg_movimento_cc"
        Me.dbg_movimento_cc.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dbg_movimento_cc.RowHeadersVisible = False
        Me.dbg_movimento_cc.Size = New System.Drawing.Size(717, 456)
        Me.dbg_movimento_cc.TabIndex = 3
        '
        'CodLcto
        '
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodLcto.DefaultCellStyle = DataGridViewCellStyle1
        Me.CodLcto.HeaderText = "Cód.Lçto."
        Me.CodLcto.Name = "CodLcto"
        Me.CodLcto.Width = 55
        '
        'DataLcto
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataLcto.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataLcto.HeaderText = "Data Lçto."
        Me.DataLcto.Name = "DataLcto"
        Me.DataLcto.Width = 85
        '
        'Historico
        '
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Historico.DefaultCellStyle = DataGridViewCellStyle3
        Me.Historico.HeaderText = "Historico"
        Me.Historico.Name = "Historico"
        Me.Historico.Width = 250
        '
        'SaldoAnterior
        '
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaldoAnterior.DefaultCellStyle = DataGridViewCellStyle4
        Me.SaldoAnterior.HeaderText = "Saldo Ant."
        Me.SaldoAnterior.Name = "SaldoAnterior"
        Me.SaldoAnterior.Width = 85
        '
        'VlrCredito
        '
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VlrCredito.DefaultCellStyle = DataGridViewCellStyle5
        Me.VlrCredito.HeaderText = "Vlr.Créd."
        Me.VlrCredito.Name = "VlrCredito"
        Me.VlrCredito.Width = 75
        '
        'VlrDebito
        '
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VlrDebito.DefaultCellStyle = DataGridViewCellStyle6
        Me.VlrDebito.HeaderText = "Vlr.Déb."
        Me.VlrDebito.Name = "VlrDebito"
        Me.VlrDebito.Width = 75
        '
        'SaldoFinal
        '
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaldoFinal.DefaultCellStyle = DataGridViewCellStyle7
        Me.SaldoFinal.HeaderText = "SaldoFinal"
        Me.SaldoFinal.Name = "SaldoFinal"
        Me.SaldoFinal.Width = 85
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.White
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(12, 54)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(135, 45)
        Me.bt_salvar.TabIndex = 47
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_pesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(12, 7)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(135, 45)
        Me.bt_pesquisar.TabIndex = 49
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(12, 148)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 50
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_excluir
        '
        Me.bt_excluir.BackColor = System.Drawing.Color.SlateGray
        Me.bt_excluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_excluir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_excluir.ForeColor = System.Drawing.Color.White
        Me.bt_excluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_excluir.Location = New System.Drawing.Point(12, 101)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(135, 45)
        Me.bt_excluir.TabIndex = 48
        Me.bt_excluir.Text = "Excluir [F3]"
        Me.bt_excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_excluir.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(589, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "Data Inicial"
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial.Location = New System.Drawing.Point(652, 8)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(81, 20)
        Me.dt_data_inicial.TabIndex = 52
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(739, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 53
        Me.Label3.Text = "Data Final"
        '
        'dt_data_final
        '
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final.Location = New System.Drawing.Point(795, 7)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(83, 20)
        Me.dt_data_final.TabIndex = 54
        '
        'frm_cad_movimento_cc_ferramenta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(888, 506)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_excluir)
        Me.Controls.Add(Me.dt_data_final)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dt_data_inicial)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dbg_movimento_cc)
        Me.Controls.Add(Me.txt_titular_conta)
        Me.Controls.Add(Me.cmb_conta_corrente)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_cad_movimento_cc_ferramenta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ferramenta do movimento de conta corrente"
        CType(Me.dbg_movimento_cc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents cmb_conta_corrente As ComboBox
    Friend WithEvents txt_titular_conta As TextBox
    Friend WithEvents dbg_movimento_cc As DataGridView
    Friend WithEvents bt_salvar As Button
    Friend WithEvents bt_pesquisar As Button
    Friend WithEvents bt_sair As Button
    Friend WithEvents bt_excluir As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents dt_data_inicial As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents dt_data_final As DateTimePicker
    Friend WithEvents CodLcto As DataGridViewTextBoxColumn
    Friend WithEvents DataLcto As DataGridViewTextBoxColumn
    Friend WithEvents Historico As DataGridViewTextBoxColumn
    Friend WithEvents SaldoAnterior As DataGridViewTextBoxColumn
    Friend WithEvents VlrCredito As DataGridViewTextBoxColumn
    Friend WithEvents VlrDebito As DataGridViewTextBoxColumn
    Friend WithEvents SaldoFinal As DataGridViewTextBoxColumn
End Class
