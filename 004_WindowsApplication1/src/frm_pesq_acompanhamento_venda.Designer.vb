<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_acompanhamento_venda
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_pesq_acompanhamento_venda))
        Me.dbg_acompanhamento = New System.Windows.Forms.DataGridView()
        Me.venda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.previsao_entrega = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lfp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lfr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rpp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rpr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ipp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ipr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chmp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chmr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.per = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pmp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pmr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.bt_filtrar = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.dbg_acompanhamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dbg_acompanhamento
        '
        Me.dbg_acompanhamento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_acompanhamento.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.venda, Me.data, Me.Cliente, Me.previsao_entrega, Me.cmp, Me.cmr, Me.lfp, Me.lfr, Me.rpp, Me.rpr, Me.ipp, Me.ipr, Me.chmp, Me.chmr, Me.pep, Me.per, Me.pmp, Me.pmr})
        Me.dbg_acompanhamento.Location = New System.Drawing.Point(6, 71)
        Me.dbg_acompanhamento.Name = "dbg_acompanhamento"
        Me.dbg_acompanhamento.Size = New System.Drawing.Size(1352, 438)
        Me.dbg_acompanhamento.TabIndex = 0
        '
        'venda
        '
        Me.venda.HeaderText = "Venda"
        Me.venda.Name = "venda"
        '
        'data
        '
        Me.data.HeaderText = "Data"
        Me.data.Name = "data"
        '
        'Cliente
        '
        Me.Cliente.HeaderText = "cliente"
        Me.Cliente.Name = "Cliente"
        '
        'previsao_entrega
        '
        Me.previsao_entrega.HeaderText = "Prev.Entrega"
        Me.previsao_entrega.Name = "previsao_entrega"
        '
        'cmp
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmp.DefaultCellStyle = DataGridViewCellStyle1
        Me.cmp.HeaderText = "C.M.P."
        Me.cmp.Name = "cmp"
        '
        'cmr
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmr.DefaultCellStyle = DataGridViewCellStyle2
        Me.cmr.HeaderText = "C.M.R."
        Me.cmr.Name = "cmr"
        '
        'lfp
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lfp.DefaultCellStyle = DataGridViewCellStyle3
        Me.lfp.HeaderText = "L.F.P."
        Me.lfp.Name = "lfp"
        '
        'lfr
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lfr.DefaultCellStyle = DataGridViewCellStyle4
        Me.lfr.HeaderText = "L.F.R."
        Me.lfr.Name = "lfr"
        '
        'rpp
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rpp.DefaultCellStyle = DataGridViewCellStyle5
        Me.rpp.HeaderText = "R.P.P."
        Me.rpp.Name = "rpp"
        '
        'rpr
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rpr.DefaultCellStyle = DataGridViewCellStyle6
        Me.rpr.HeaderText = "R.P.R."
        Me.rpr.Name = "rpr"
        '
        'ipp
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ipp.DefaultCellStyle = DataGridViewCellStyle7
        Me.ipp.HeaderText = "I.P.P."
        Me.ipp.Name = "ipp"
        '
        'ipr
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ipr.DefaultCellStyle = DataGridViewCellStyle8
        Me.ipr.HeaderText = "I.P.R."
        Me.ipr.Name = "ipr"
        '
        'chmp
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chmp.DefaultCellStyle = DataGridViewCellStyle9
        Me.chmp.HeaderText = "Ch.M.P."
        Me.chmp.Name = "chmp"
        '
        'chmr
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chmr.DefaultCellStyle = DataGridViewCellStyle10
        Me.chmr.HeaderText = "Ch.M.R."
        Me.chmr.Name = "chmr"
        '
        'pep
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pep.DefaultCellStyle = DataGridViewCellStyle11
        Me.pep.HeaderText = "P.E.P."
        Me.pep.Name = "pep"
        '
        'per
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.per.DefaultCellStyle = DataGridViewCellStyle12
        Me.per.HeaderText = "P.E.R."
        Me.per.Name = "per"
        '
        'pmp
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pmp.DefaultCellStyle = DataGridViewCellStyle13
        Me.pmp.HeaderText = "P.M.P."
        Me.pmp.Name = "pmp"
        '
        'pmr
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pmr.DefaultCellStyle = DataGridViewCellStyle14
        Me.pmr.HeaderText = "P.M.R."
        Me.pmr.Name = "pmr"
        '
        'bt_sair
        '
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(1209, 20)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(124, 46)
        Me.bt_sair.TabIndex = 21
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Data da venda inicial"
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial.Location = New System.Drawing.Point(137, 19)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_inicial.TabIndex = 23
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(268, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 13)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Data da venda final"
        '
        'dt_data_final
        '
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final.Location = New System.Drawing.Point(393, 19)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(106, 20)
        Me.dt_data_final.TabIndex = 25
        '
        'bt_filtrar
        '
        Me.bt_filtrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_filtrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_filtrar.Image = My.Resources.Resources.pesquisar
        Me.bt_filtrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_filtrar.Location = New System.Drawing.Point(1079, 20)
        Me.bt_filtrar.Name = "bt_filtrar"
        Me.bt_filtrar.Size = New System.Drawing.Size(124, 46)
        Me.bt_filtrar.TabIndex = 26
        Me.bt_filtrar.Text = "Filtrar [F2]"
        Me.bt_filtrar.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(561, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(347, 65)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_filtrar)
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(6, 515)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1352, 80)
        Me.Panel1.TabIndex = 28
        '
        'frm_pesq_acompanhamento_venda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1367, 604)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dt_data_final)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dt_data_inicial)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dbg_acompanhamento)
        Me.Name = "frm_pesq_acompanhamento_venda"
        Me.Text = "Acompanhamento de venda"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dbg_acompanhamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dbg_acompanhamento As System.Windows.Forms.DataGridView
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dt_data_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dt_data_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents bt_filtrar As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents venda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents previsao_entrega As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lfp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lfr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rpp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rpr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ipp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ipr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chmp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chmr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pep As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents per As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pmp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pmr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
