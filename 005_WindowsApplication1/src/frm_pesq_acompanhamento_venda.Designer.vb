<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_acompanhamento_venda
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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_pesq_acompanhamento_venda))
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
        Me.Id_interno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_filtrar = New System.Windows.Forms.Button()
        CType(Me.dbg_acompanhamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dbg_acompanhamento
        '
        Me.dbg_acompanhamento.BackgroundColor = System.Drawing.Color.White
        Me.dbg_acompanhamento.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_acompanhamento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_acompanhamento.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.venda, Me.data, Me.Cliente, Me.previsao_entrega, Me.cmp, Me.cmr, Me.lfp, Me.lfr, Me.rpp, Me.rpr, Me.ipp, Me.ipr, Me.chmp, Me.chmr, Me.pep, Me.per, Me.pmp, Me.pmr, Me.Id_interno})
        Me.dbg_acompanhamento.GridColor = System.Drawing.Color.White
        Me.dbg_acompanhamento.Location = New System.Drawing.Point(195, 86)
        Me.dbg_acompanhamento.Name = "dbg_acompanhamento"
        Me.dbg_acompanhamento.Size = New System.Drawing.Size(1122, 545)
        Me.dbg_acompanhamento.TabIndex = 0
        '
        'venda
        '
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.venda.DefaultCellStyle = DataGridViewCellStyle1
        Me.venda.HeaderText = "Venda"
        Me.venda.Name = "venda"
        '
        'data
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.data.DefaultCellStyle = DataGridViewCellStyle2
        Me.data.HeaderText = "Data"
        Me.data.Name = "data"
        '
        'Cliente
        '
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cliente.DefaultCellStyle = DataGridViewCellStyle3
        Me.Cliente.HeaderText = "cliente"
        Me.Cliente.Name = "Cliente"
        '
        'previsao_entrega
        '
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.previsao_entrega.DefaultCellStyle = DataGridViewCellStyle4
        Me.previsao_entrega.HeaderText = "Prev.Entrega"
        Me.previsao_entrega.Name = "previsao_entrega"
        '
        'cmp
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmp.DefaultCellStyle = DataGridViewCellStyle5
        Me.cmp.HeaderText = "C.M.P."
        Me.cmp.Name = "cmp"
        '
        'cmr
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmr.DefaultCellStyle = DataGridViewCellStyle6
        Me.cmr.HeaderText = "C.M.R."
        Me.cmr.Name = "cmr"
        '
        'lfp
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lfp.DefaultCellStyle = DataGridViewCellStyle7
        Me.lfp.HeaderText = "L.F.P."
        Me.lfp.Name = "lfp"
        '
        'lfr
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lfr.DefaultCellStyle = DataGridViewCellStyle8
        Me.lfr.HeaderText = "L.F.R."
        Me.lfr.Name = "lfr"
        '
        'rpp
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpp.DefaultCellStyle = DataGridViewCellStyle9
        Me.rpp.HeaderText = "R.P.P."
        Me.rpp.Name = "rpp"
        '
        'rpr
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpr.DefaultCellStyle = DataGridViewCellStyle10
        Me.rpr.HeaderText = "R.P.R."
        Me.rpr.Name = "rpr"
        '
        'ipp
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ipp.DefaultCellStyle = DataGridViewCellStyle11
        Me.ipp.HeaderText = "I.P.P."
        Me.ipp.Name = "ipp"
        '
        'ipr
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ipr.DefaultCellStyle = DataGridViewCellStyle12
        Me.ipr.HeaderText = "I.P.R."
        Me.ipr.Name = "ipr"
        '
        'chmp
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chmp.DefaultCellStyle = DataGridViewCellStyle13
        Me.chmp.HeaderText = "Ch.M.P."
        Me.chmp.Name = "chmp"
        '
        'chmr
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chmr.DefaultCellStyle = DataGridViewCellStyle14
        Me.chmr.HeaderText = "Ch.M.R."
        Me.chmr.Name = "chmr"
        '
        'pep
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pep.DefaultCellStyle = DataGridViewCellStyle15
        Me.pep.HeaderText = "P.E.P."
        Me.pep.Name = "pep"
        '
        'per
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.per.DefaultCellStyle = DataGridViewCellStyle16
        Me.per.HeaderText = "P.E.R."
        Me.per.Name = "per"
        '
        'pmp
        '
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pmp.DefaultCellStyle = DataGridViewCellStyle17
        Me.pmp.HeaderText = "P.M.P."
        Me.pmp.Name = "pmp"
        '
        'pmr
        '
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pmr.DefaultCellStyle = DataGridViewCellStyle18
        Me.pmr.HeaderText = "P.M.R."
        Me.pmr.Name = "pmr"
        '
        'Id_interno
        '
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Id_interno.DefaultCellStyle = DataGridViewCellStyle19
        Me.Id_interno.HeaderText = "Id.Interno"
        Me.Id_interno.Name = "Id_interno"
        Me.Id_interno.Width = 75
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(186, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Data da venda inicial"
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial.Location = New System.Drawing.Point(317, 15)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_inicial.TabIndex = 23
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(423, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 13)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Data da venda final"
        '
        'dt_data_final
        '
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final.Location = New System.Drawing.Point(548, 15)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(106, 20)
        Me.dt_data_final.TabIndex = 25
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(660, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(347, 65)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = Resources.GetString("Label3.Text")
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(48, 65)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 21
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_filtrar
        '
        Me.bt_filtrar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_filtrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_filtrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_filtrar.ForeColor = System.Drawing.Color.White
        Me.bt_filtrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_filtrar.Location = New System.Drawing.Point(48, 14)
        Me.bt_filtrar.Name = "bt_filtrar"
        Me.bt_filtrar.Size = New System.Drawing.Size(135, 45)
        Me.bt_filtrar.TabIndex = 26
        Me.bt_filtrar.Text = "Filtrar [F2]"
        Me.bt_filtrar.UseVisualStyleBackColor = False
        '
        'frm_pesq_acompanhamento_venda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1329, 760)
        Me.Controls.Add(Me.bt_filtrar)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dt_data_final)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dt_data_inicial)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dbg_acompanhamento)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_pesq_acompanhamento_venda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Acompanhamento de venda"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dbg_acompanhamento, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents Id_interno As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
