<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_produtos_vendidos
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
        Me.bt_gerar = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmb_produto_final = New System.Windows.Forms.ComboBox()
        Me.cmb_produto_inicial = New System.Windows.Forms.ComboBox()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'bt_sair
        '
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(321, 16)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(124, 46)
        Me.bt_sair.TabIndex = 7
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'bt_gerar
        '
        Me.bt_gerar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_gerar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_gerar.Image = My.Resources.Resources.ler
        Me.bt_gerar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_gerar.Location = New System.Drawing.Point(191, 16)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(124, 46)
        Me.bt_gerar.TabIndex = 6
        Me.bt_gerar.Text = "Gerar [F4]"
        Me.bt_gerar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_gerar.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmb_produto_final)
        Me.GroupBox1.Controls.Add(Me.cmb_produto_inicial)
        Me.GroupBox1.Controls.Add(Me.dt_data_final)
        Me.GroupBox1.Controls.Add(Me.dt_data_inicial)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(631, 157)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'cmb_produto_final
        '
        Me.cmb_produto_final.FormattingEnabled = True
        Me.cmb_produto_final.Location = New System.Drawing.Point(111, 115)
        Me.cmb_produto_final.Name = "cmb_produto_final"
        Me.cmb_produto_final.Size = New System.Drawing.Size(514, 21)
        Me.cmb_produto_final.TabIndex = 4
        '
        'cmb_produto_inicial
        '
        Me.cmb_produto_inicial.FormattingEnabled = True
        Me.cmb_produto_inicial.Location = New System.Drawing.Point(111, 85)
        Me.cmb_produto_inicial.Name = "cmb_produto_inicial"
        Me.cmb_produto_inicial.Size = New System.Drawing.Size(514, 21)
        Me.cmb_produto_inicial.TabIndex = 3
        '
        'dt_data_final
        '
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final.Location = New System.Drawing.Point(99, 45)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(118, 20)
        Me.dt_data_final.TabIndex = 2
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial.Location = New System.Drawing.Point(99, 16)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(118, 20)
        Me.dt_data_inicial.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 115)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Produto final"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Produto inicial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Data final"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Data Inicial"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Controls.Add(Me.bt_gerar)
        Me.Panel1.Location = New System.Drawing.Point(13, 175)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(630, 78)
        Me.Panel1.TabIndex = 6
        '
        'frm_rel_produtos_vendidos
        '
        Me.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(658, 265)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_rel_produtos_vendidos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório de Produtos Vendidos"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_gerar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_produto_final As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_produto_inicial As System.Windows.Forms.ComboBox
    Friend WithEvents dt_data_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_data_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
