<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_cal_juros_feitos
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
        Me.dbg_pesquisa = New System.Windows.Forms.DataGridView()
        Me.data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_promob = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_entrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_parcela = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qtde_parcela = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.prazo_primeira = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.forma_pagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(783, 395)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 10
        Me.bt_sair.Text = "SAIR"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'dbg_pesquisa
        '
        Me.dbg_pesquisa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_pesquisa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.data, Me.vlr_promob, Me.vlr_entrada, Me.vlr_total, Me.vlr_parcela, Me.qtde_parcela, Me.prazo_primeira, Me.forma_pagamento})
        Me.dbg_pesquisa.Location = New System.Drawing.Point(13, 13)
        Me.dbg_pesquisa.Name = "dbg_pesquisa"
        Me.dbg_pesquisa.RowHeadersVisible = False
        Me.dbg_pesquisa.Size = New System.Drawing.Size(905, 374)
        Me.dbg_pesquisa.TabIndex = 11
        '
        'data
        '
        Me.data.HeaderText = "Data"
        Me.data.Name = "data"
        '
        'vlr_promob
        '
        Me.vlr_promob.HeaderText = "Vlr.Promob"
        Me.vlr_promob.Name = "vlr_promob"
        Me.vlr_promob.ReadOnly = True
        '
        'vlr_entrada
        '
        Me.vlr_entrada.HeaderText = "Vlr.Entrada"
        Me.vlr_entrada.Name = "vlr_entrada"
        Me.vlr_entrada.ReadOnly = True
        '
        'vlr_total
        '
        Me.vlr_total.HeaderText = "Vlr.Total"
        Me.vlr_total.Name = "vlr_total"
        Me.vlr_total.ReadOnly = True
        '
        'vlr_parcela
        '
        Me.vlr_parcela.HeaderText = "Vlr.Parcela"
        Me.vlr_parcela.Name = "vlr_parcela"
        Me.vlr_parcela.ReadOnly = True
        '
        'qtde_parcela
        '
        Me.qtde_parcela.HeaderText = "Qtde.Parc."
        Me.qtde_parcela.Name = "qtde_parcela"
        Me.qtde_parcela.ReadOnly = True
        '
        'prazo_primeira
        '
        Me.prazo_primeira.HeaderText = "Prazo 1ª"
        Me.prazo_primeira.Name = "prazo_primeira"
        Me.prazo_primeira.ReadOnly = True
        '
        'forma_pagamento
        '
        Me.forma_pagamento.HeaderText = "Forma Pgto."
        Me.forma_pagamento.Name = "forma_pagamento"
        Me.forma_pagamento.ReadOnly = True
        Me.forma_pagamento.Width = 200
        '
        'frm_pesq_cal_juros_feitos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(930, 450)
        Me.Controls.Add(Me.dbg_pesquisa)
        Me.Controls.Add(Me.bt_sair)
        Me.Name = "frm_pesq_cal_juros_feitos"
        Me.Text = "Calculos efetuados deste atendimento"
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents bt_sair As Button
    Friend WithEvents dbg_pesquisa As DataGridView
    Friend WithEvents data As DataGridViewTextBoxColumn
    Friend WithEvents vlr_promob As DataGridViewTextBoxColumn
    Friend WithEvents vlr_entrada As DataGridViewTextBoxColumn
    Friend WithEvents vlr_total As DataGridViewTextBoxColumn
    Friend WithEvents vlr_parcela As DataGridViewTextBoxColumn
    Friend WithEvents qtde_parcela As DataGridViewTextBoxColumn
    Friend WithEvents prazo_primeira As DataGridViewTextBoxColumn
    Friend WithEvents forma_pagamento As DataGridViewTextBoxColumn
End Class
