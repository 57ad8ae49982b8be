Partial Class frm_pesq_gerenciamento_venda
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'dbg_conferencia
        '
        Me.dbg_conferencia.Name = "dbg_conferencia"
        Me.dbg_conferencia.RowHeadersVisible = False
        Me.dbg_conferencia.Size = New System.Drawing.Size(1283, 402)
        Me.dbg_conferencia.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.SlateGray
        Me.Panel3.Controls.Add(Me.Label64)
        Me.Panel3.Controls.Add(Me.lbl_valor_das_conferencias)
        Me.Panel3.Controls.Add(Me.bt_pesquisar_conferencia)
        Me.Panel3.Controls.Add(Me.cmb_conferente)
        Me.Panel3.Controls.Add(Me.txt_conferente)
        Me.Panel3.Controls.Add(Me.Label65)
        Me.Panel3.Location = New System.Drawing.Point(7, 25)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1303, 64)
        Me.Panel3.TabIndex = 7
        '
        'bt_pesquisar_conferencia
        '
        Me.bt_pesquisar_conferencia.BackColor = System.Drawing.Color.SlateGray
        Me.bt_pesquisar_conferencia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar_conferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar_conferencia.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar_conferencia.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar_conferencia.Location = New System.Drawing.Point(1127, 9)
        Me.bt_pesquisar_conferencia.Name = "bt_pesquisar_conferencia"
        Me.bt_pesquisar_conferencia.Size = New System.Drawing.Size(166, 45)
        Me.bt_pesquisar_conferencia.TabIndex = 52
        Me.bt_pesquisar_conferencia.Text = "Pesquisar [F4]"
        Me.bt_pesquisar_conferencia.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar_conferencia.UseVisualStyleBackColor = False
        '
        'cmb_conferente
        '
        Me.cmb_conferente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_conferente.FormattingEnabled = True
        Me.cmb_conferente.Location = New System.Drawing.Point(193, 20)
        Me.cmb_conferente.Name = "cmb_conferente"
        Me.cmb_conferente.Size = New System.Drawing.Size(465, 21)
        Me.cmb_conferente.TabIndex = 2
        '
        'txt_conferente
        '
        Me.txt_conferente.Enabled = False
        Me.txt_conferente.Location = New System.Drawing.Point(86, 20)
        Me.txt_conferente.Name = "txt_conferente"
        Me.txt_conferente.Size = New System.Drawing.Size(100, 20)
        Me.txt_conferente.TabIndex = 1
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Location = New System.Drawing.Point(5, 23)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(77, 15)
        Me.Label65.TabIndex = 0
        Me.Label65.Text = "Conferente"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 1000
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        '
        'dt_now
        '
        Me.dt_now.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_now.Location = New System.Drawing.Point(677, -21)
        Me.dt_now.Name = "dt_now"
        Me.dt_now.Size = New System.Drawing.Size(200, 20)
        Me.dt_now.TabIndex = 54
        Me.dt_now.Visible = False
        '
        'conferente
        '
        Me.conferente.HeaderText = "Conferente"
        Me.conferente.Name = "conferente"
        Me.conferente.ReadOnly = True
        Me.conferente.Width = 75
        '
        'data_conferencia
        '
        Me.data_conferencia.HeaderText = "Data Conf."
        Me.data_conferencia.Name = "data_conferencia"
        Me.data_conferencia.ReadOnly = True
        Me.data_conferencia.Width = 75
        '
        'id_venda_conferencia
        '
        Me.id_venda_conferencia.HeaderText = "Id.Venda"
        Me.id_venda_conferencia.Name = "id_venda_conferencia"
        Me.id_venda_conferencia.ReadOnly = True
        Me.id_venda_conferencia.Width = 75
        '
        'cliente_conferencia
        '
        Me.cliente_conferencia.HeaderText = "Cliente"
        Me.cliente_conferencia.Name = "cliente_conferencia"
        Me.cliente_conferencia.ReadOnly = True
        Me.cliente_conferencia.Width = 370
        '
        'ambiente_conferencia
        '
        Me.ambiente_conferencia.HeaderText = "Ambiente"
        Me.ambiente_conferencia.Name = "ambiente_conferencia"
        Me.ambiente_conferencia.ReadOnly = True
        Me.ambiente_conferencia.Width = 175
        '
        'valor_deflacionado_conferencia
        '
        Me.valor_deflacionado_conferencia.HeaderText = "Valor Defl."
        Me.valor_deflacionado_conferencia.Name = "valor_deflacionado_conferencia"
        Me.valor_deflacionado_conferencia.ReadOnly = True
        '
        'valor_promob_conferencia
        '
        Me.valor_promob_conferencia.HeaderText = "Valor Promob"
        Me.valor_promob_conferencia.Name = "valor_promob_conferencia"
        Me.valor_promob_conferencia.ReadOnly = True
        '
        'valor_revisado_conferencia
        '
        Me.valor_revisado_conferencia.HeaderText = "Valor Revisado"
        Me.valor_revisado_conferencia.Name = "valor_revisado_conferencia"
        Me.valor_revisado_conferencia.ReadOnly = True
        '
        'valor_diferenca_conferencia
        '
        Me.valor_diferenca_conferencia.HeaderText = "Valor Diferenca"
        Me.valor_diferenca_conferencia.Name = "valor_diferenca_conferencia"
        Me.valor_diferenca_conferencia.ReadOnly = True
        '
        'VlrCustoConferencia
        '
        Me.VlrCustoConferencia.HeaderText = "Valor Custo"
        Me.VlrCustoConferencia.Name = "VlrCustoConferencia"
        Me.VlrCustoConferencia.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle53.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn19.HeaderText = "Id.Astec"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 55
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle54.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle54
        Me.DataGridViewTextBoxColumn20.HeaderText = "Dt.Emissão"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Width = 55
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 20
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle55.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewTextBoxColumn21.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Width = 250
        '
        'TipoAstec
        '
        DataGridViewCellStyle56.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TipoAstec.DefaultCellStyle = DataGridViewCellStyle56
        Me.TipoAstec.HeaderText = "Tipo Astec"
        Me.TipoAstec.Name = "TipoAstec"
        Me.TipoAstec.Visible = False
        '
        'DataEmissaoAstec
        '
        DataGridViewCellStyle57.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataEmissaoAstec.DefaultCellStyle = DataGridViewCellStyle57
        Me.DataEmissaoAstec.HeaderText = "Cód.Venda"
        Me.DataEmissaoAstec.Name = "DataEmissaoAstec"
        Me.DataEmissaoAstec.Width = 68
        '
        'IdUsuario
        '
        DataGridViewCellStyle58.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdUsuario.DefaultCellStyle = DataGridViewCellStyle58
        Me.IdUsuario.HeaderText = "Id.Usuario"
        Me.IdUsuario.Name = "IdUsuario"
        Me.IdUsuario.Width = 60
        '
        'DefeitoAstec
        '
        DataGridViewCellStyle59.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DefeitoAstec.DefaultCellStyle = DataGridViewCellStyle59
        Me.DefeitoAstec.HeaderText = "Defeito"
        Me.DefeitoAstec.Name = "DefeitoAstec"
        Me.DefeitoAstec.Width = 240
        '
        'MontadorASTEC
        '
        DataGridViewCellStyle60.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MontadorASTEC.DefaultCellStyle = DataGridViewCellStyle60
        Me.MontadorASTEC.HeaderText = "Montador"
        Me.MontadorASTEC.Name = "MontadorASTEC"
        Me.MontadorASTEC.Width = 123
        '
        'mercadoriaentregue
        '
        Me.mercadoriaentregue.HeaderText = "ME"
        Me.mercadoriaentregue.Name = "mercadoriaentregue"
        Me.mercadoriaentregue.Visible = False
        '
        'UltimoContato
        '
        Me.UltimoContato.HeaderText = "Dt.Ult.Cont."
        Me.UltimoContato.Name = "UltimoContato"
        Me.UltimoContato.Visible = False
        Me.UltimoContato.Width = 80
        '
        'Diascontato
        '
        Me.Diascontato.HeaderText = "DiasContato"
        Me.Diascontato.Name = "Diascontato"
        Me.Diascontato.Width = 75
        '
        'Prioridade
        '
        Me.Prioridade.HeaderText = "Prioridade"
        Me.Prioridade.Name = "Prioridade"
        Me.Prioridade.Visible = False
        '
        'TipoFinalizacao
        '
        Me.TipoFinalizacao.HeaderText = "Tp.Final."
        Me.TipoFinalizacao.Name = "TipoFinalizacao"
        Me.TipoFinalizacao.Width = 75
        '
        'ObservacaoOS
        '
        Me.ObservacaoOS.HeaderText = "Obs."
        Me.ObservacaoOS.Name = "ObservacaoOS"
        Me.ObservacaoOS.Width = 180
        '
        'MercadoriaEntregueAssistencia
        '
        Me.MercadoriaEntregueAssistencia.HeaderText = "ME"
        Me.MercadoriaEntregueAssistencia.Name = "MercadoriaEntregueAssistencia"
        Me.MercadoriaEntregueAssistencia.ReadOnly = True
        Me.MercadoriaEntregueAssistencia.Width = 30
        '
        'frm_pesq_gerenciamento_venda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1366, 732)
        Me.Controls.Add(Me.dt_now)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_pesq_gerenciamento_venda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Gerenciamento de Vendas"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dbg_venda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.dbg_venda_b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBG_VENCIMENTOS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.dbg_assistencia_pendente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.dbg_financeiro_pendente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.dbg_contratos_pendentes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage13.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        CType(Me.dbg_previsao_montagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.dbg_anotacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        CType(Me.dbg_requisicao_compra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.dbg_produto_planejado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel16.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage15.ResumeLayout(False)
        CType(Me.dbg_nf_entrada, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage16.ResumeLayout(False)
        CType(Me.dbg_nf_saida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_notas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.dbg_conta_corrente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        CType(Me.dbg_montagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.dbg_requisicao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        CType(Me.dbg_creditos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage17.ResumeLayout(False)
        CType(Me.dbg_deposito, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage18.ResumeLayout(False)
        Me.TabPage18.PerformLayout()
        CType(Me.dbg_venda_vendedor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabControl4.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        CType(Me.dbg_conferencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
