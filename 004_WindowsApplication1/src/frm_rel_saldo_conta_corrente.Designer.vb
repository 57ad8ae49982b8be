<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_saldo_conta_corrente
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
        Me.cmb_conta_corrente = New System.Windows.Forms.ComboBox
        Me.bt_sair = New System.Windows.Forms.Button
        Me.bt_gerar = New System.Windows.Forms.Button
        Me.lbl_conta_corrente = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Conta Corrente"
        '
        'cmb_conta_corrente
        '
        Me.cmb_conta_corrente.FormattingEnabled = True
        Me.cmb_conta_corrente.Location = New System.Drawing.Point(110, 18)
        Me.cmb_conta_corrente.Name = "cmb_conta_corrente"
        Me.cmb_conta_corrente.Size = New System.Drawing.Size(120, 21)
        Me.cmb_conta_corrente.TabIndex = 1
        '
        'bt_sair
        '
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(203, 12)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(124, 46)
        Me.bt_sair.TabIndex = 3
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'bt_gerar
        '
        Me.bt_gerar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_gerar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_gerar.Image = My.Resources.Resources.ler
        Me.bt_gerar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_gerar.Location = New System.Drawing.Point(73, 12)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(124, 46)
        Me.bt_gerar.TabIndex = 2
        Me.bt_gerar.Text = "Gerar [F4]"
        Me.bt_gerar.UseVisualStyleBackColor = True
        '
        'lbl_conta_corrente
        '
        Me.lbl_conta_corrente.AutoSize = True
        Me.lbl_conta_corrente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_conta_corrente.Location = New System.Drawing.Point(236, 18)
        Me.lbl_conta_corrente.Name = "lbl_conta_corrente"
        Me.lbl_conta_corrente.Size = New System.Drawing.Size(45, 13)
        Me.lbl_conta_corrente.TabIndex = 42
        Me.lbl_conta_corrente.Text = "Label2"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Controls.Add(Me.bt_gerar)
        Me.Panel1.Location = New System.Drawing.Point(12, 45)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(432, 72)
        Me.Panel1.TabIndex = 43
        '
        'frm_rel_saldo_conta_corrente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(456, 130)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbl_conta_corrente)
        Me.Controls.Add(Me.cmb_conta_corrente)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_rel_saldo_conta_corrente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório de Saldo  Conta Corrente"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb_conta_corrente As System.Windows.Forms.ComboBox
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_gerar As System.Windows.Forms.Button
    Friend WithEvents lbl_conta_corrente As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
