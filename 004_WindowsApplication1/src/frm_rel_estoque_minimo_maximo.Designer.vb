<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_estoque_minimo_maximo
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
        Me.lbl_familia_final = New System.Windows.Forms.Label()
        Me.lbl_familia_inicial = New System.Windows.Forms.Label()
        Me.txt_familia_final = New System.Windows.Forms.TextBox()
        Me.txt_familia_inicial = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb_produto_final = New System.Windows.Forms.ComboBox()
        Me.cmb_produto_inicial = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_gerar = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.opt_maximo = New System.Windows.Forms.RadioButton()
        Me.opt_minimo = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_familia_final
        '
        Me.lbl_familia_final.AutoSize = True
        Me.lbl_familia_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_familia_final.Location = New System.Drawing.Point(221, 96)
        Me.lbl_familia_final.Name = "lbl_familia_final"
        Me.lbl_familia_final.Size = New System.Drawing.Size(45, 13)
        Me.lbl_familia_final.TabIndex = 60
        Me.lbl_familia_final.Text = "Label6"
        '
        'lbl_familia_inicial
        '
        Me.lbl_familia_inicial.AutoSize = True
        Me.lbl_familia_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_familia_inicial.Location = New System.Drawing.Point(218, 67)
        Me.lbl_familia_inicial.Name = "lbl_familia_inicial"
        Me.lbl_familia_inicial.Size = New System.Drawing.Size(45, 13)
        Me.lbl_familia_inicial.TabIndex = 59
        Me.lbl_familia_inicial.Text = "Label5"
        '
        'txt_familia_final
        '
        Me.txt_familia_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_familia_final.Location = New System.Drawing.Point(102, 96)
        Me.txt_familia_final.Name = "txt_familia_final"
        Me.txt_familia_final.Size = New System.Drawing.Size(100, 20)
        Me.txt_familia_final.TabIndex = 3
        '
        'txt_familia_inicial
        '
        Me.txt_familia_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_familia_inicial.Location = New System.Drawing.Point(102, 67)
        Me.txt_familia_inicial.Name = "txt_familia_inicial"
        Me.txt_familia_inicial.Size = New System.Drawing.Size(100, 20)
        Me.txt_familia_inicial.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 13)
        Me.Label4.TabIndex = 56
        Me.Label4.Text = "Familia final"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 13)
        Me.Label3.TabIndex = 55
        Me.Label3.Text = "Familia inicial"
        '
        'cmb_produto_final
        '
        Me.cmb_produto_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_produto_final.FormattingEnabled = True
        Me.cmb_produto_final.Location = New System.Drawing.Point(102, 38)
        Me.cmb_produto_final.Name = "cmb_produto_final"
        Me.cmb_produto_final.Size = New System.Drawing.Size(598, 21)
        Me.cmb_produto_final.TabIndex = 1
        '
        'cmb_produto_inicial
        '
        Me.cmb_produto_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_produto_inicial.FormattingEnabled = True
        Me.cmb_produto_inicial.Location = New System.Drawing.Point(102, 9)
        Me.cmb_produto_inicial.Name = "cmb_produto_inicial"
        Me.cmb_produto_inicial.Size = New System.Drawing.Size(598, 21)
        Me.cmb_produto_inicial.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "Produto final"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "Produto inicial"
        '
        'bt_sair
        '
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(336, 16)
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
        Me.bt_gerar.Location = New System.Drawing.Point(206, 16)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(124, 46)
        Me.bt_gerar.TabIndex = 8
        Me.bt_gerar.Text = "Gerar [F4]"
        Me.bt_gerar.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.opt_maximo)
        Me.GroupBox1.Controls.Add(Me.opt_minimo)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(15, 121)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(685, 55)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pelo estoque:"
        '
        'opt_maximo
        '
        Me.opt_maximo.AutoSize = True
        Me.opt_maximo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_maximo.ForeColor = System.Drawing.Color.Black
        Me.opt_maximo.Location = New System.Drawing.Point(393, 19)
        Me.opt_maximo.Name = "opt_maximo"
        Me.opt_maximo.Size = New System.Drawing.Size(67, 17)
        Me.opt_maximo.TabIndex = 6
        Me.opt_maximo.TabStop = True
        Me.opt_maximo.Text = "Máximo"
        Me.opt_maximo.UseVisualStyleBackColor = True
        '
        'opt_minimo
        '
        Me.opt_minimo.AutoSize = True
        Me.opt_minimo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_minimo.ForeColor = System.Drawing.Color.Black
        Me.opt_minimo.Location = New System.Drawing.Point(209, 19)
        Me.opt_minimo.Name = "opt_minimo"
        Me.opt_minimo.Size = New System.Drawing.Size(66, 17)
        Me.opt_minimo.TabIndex = 5
        Me.opt_minimo.TabStop = True
        Me.opt_minimo.Text = "Mínimo"
        Me.opt_minimo.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Controls.Add(Me.bt_gerar)
        Me.Panel1.Location = New System.Drawing.Point(12, 182)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(684, 83)
        Me.Panel1.TabIndex = 61
        '
        'frm_rel_estoque_minimo_maximo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(710, 278)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lbl_familia_final)
        Me.Controls.Add(Me.lbl_familia_inicial)
        Me.Controls.Add(Me.txt_familia_final)
        Me.Controls.Add(Me.txt_familia_inicial)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmb_produto_final)
        Me.Controls.Add(Me.cmb_produto_inicial)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_rel_estoque_minimo_maximo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório Mínimo/Máximo"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_familia_final As System.Windows.Forms.Label
    Friend WithEvents lbl_familia_inicial As System.Windows.Forms.Label
    Friend WithEvents txt_familia_final As System.Windows.Forms.TextBox
    Friend WithEvents txt_familia_inicial As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmb_produto_final As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_produto_inicial As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_gerar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents opt_maximo As System.Windows.Forms.RadioButton
    Friend WithEvents opt_minimo As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
