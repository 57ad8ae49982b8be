<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_custo_adicional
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_id_venda = New System.Windows.Forms.TextBox
        Me.txt_id_cliente = New System.Windows.Forms.TextBox
        Me.txt_nome_cliente = New System.Windows.Forms.TextBox
        Me.txt_id_ccusto = New System.Windows.Forms.TextBox
        Me.bt_sair = New System.Windows.Forms.Button
        Me.bt_gerar = New System.Windows.Forms.Button
        Me.txt_descricao_ccusto = New System.Windows.Forms.TextBox
        Me.dt_data_venda = New System.Windows.Forms.DateTimePicker
        Me.bt_pesquisar_venda = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Id venda"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Cliente"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Data"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Departamento"
        '
        'txt_id_venda
        '
        Me.txt_id_venda.Location = New System.Drawing.Point(106, 12)
        Me.txt_id_venda.Name = "txt_id_venda"
        Me.txt_id_venda.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_venda.TabIndex = 4
        '
        'txt_id_cliente
        '
        Me.txt_id_cliente.Location = New System.Drawing.Point(106, 39)
        Me.txt_id_cliente.Name = "txt_id_cliente"
        Me.txt_id_cliente.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_cliente.TabIndex = 5
        '
        'txt_nome_cliente
        '
        Me.txt_nome_cliente.Location = New System.Drawing.Point(213, 39)
        Me.txt_nome_cliente.Name = "txt_nome_cliente"
        Me.txt_nome_cliente.Size = New System.Drawing.Size(467, 20)
        Me.txt_nome_cliente.TabIndex = 6
        '
        'txt_id_ccusto
        '
        Me.txt_id_ccusto.Location = New System.Drawing.Point(106, 91)
        Me.txt_id_ccusto.Name = "txt_id_ccusto"
        Me.txt_id_ccusto.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_ccusto.TabIndex = 8
        '
        'bt_sair
        '
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(329, 16)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(124, 46)
        Me.bt_sair.TabIndex = 9
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'bt_gerar
        '
        Me.bt_gerar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_gerar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_gerar.Image = My.Resources.Resources.ler
        Me.bt_gerar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_gerar.Location = New System.Drawing.Point(199, 16)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(124, 46)
        Me.bt_gerar.TabIndex = 8
        Me.bt_gerar.Text = "Gerar [F4]"
        Me.bt_gerar.UseVisualStyleBackColor = True
        '
        'txt_descricao_ccusto
        '
        Me.txt_descricao_ccusto.Location = New System.Drawing.Point(213, 91)
        Me.txt_descricao_ccusto.Name = "txt_descricao_ccusto"
        Me.txt_descricao_ccusto.Size = New System.Drawing.Size(467, 20)
        Me.txt_descricao_ccusto.TabIndex = 10
        '
        'dt_data_venda
        '
        Me.dt_data_venda.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_venda.Location = New System.Drawing.Point(106, 65)
        Me.dt_data_venda.Name = "dt_data_venda"
        Me.dt_data_venda.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_venda.TabIndex = 11
        '
        'bt_pesquisar_venda
        '
        Me.bt_pesquisar_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar_venda.Location = New System.Drawing.Point(216, 12)
        Me.bt_pesquisar_venda.Name = "bt_pesquisar_venda"
        Me.bt_pesquisar_venda.Size = New System.Drawing.Size(36, 21)
        Me.bt_pesquisar_venda.TabIndex = 12
        Me.bt_pesquisar_venda.Text = "..."
        Me.bt_pesquisar_venda.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Controls.Add(Me.bt_gerar)
        Me.Panel1.Location = New System.Drawing.Point(12, 117)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(665, 80)
        Me.Panel1.TabIndex = 13
        '
        'frm_rel_custo_adicional
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(687, 209)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.bt_pesquisar_venda)
        Me.Controls.Add(Me.dt_data_venda)
        Me.Controls.Add(Me.txt_descricao_ccusto)
        Me.Controls.Add(Me.txt_id_ccusto)
        Me.Controls.Add(Me.txt_nome_cliente)
        Me.Controls.Add(Me.txt_id_cliente)
        Me.Controls.Add(Me.txt_id_venda)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_rel_custo_adicional"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório Custo Adicional"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_id_venda As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_cliente As System.Windows.Forms.TextBox
    Friend WithEvents txt_nome_cliente As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_ccusto As System.Windows.Forms.TextBox
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_gerar As System.Windows.Forms.Button
    Friend WithEvents txt_descricao_ccusto As System.Windows.Forms.TextBox
    Friend WithEvents dt_data_venda As System.Windows.Forms.DateTimePicker
    Friend WithEvents bt_pesquisar_venda As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
