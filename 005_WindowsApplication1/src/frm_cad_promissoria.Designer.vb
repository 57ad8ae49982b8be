<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_promissoria
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_id_titulo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_emitente = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_favorecido = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_pagavel_em = New System.Windows.Forms.TextBox()
        Me.bt_gerar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Título"
        '
        'txt_id_titulo
        '
        Me.txt_id_titulo.Location = New System.Drawing.Point(162, 12)
        Me.txt_id_titulo.Name = "txt_id_titulo"
        Me.txt_id_titulo.Size = New System.Drawing.Size(300, 20)
        Me.txt_id_titulo.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Emitente"
        '
        'lbl_emitente
        '
        Me.lbl_emitente.AutoSize = True
        Me.lbl_emitente.Location = New System.Drawing.Point(162, 42)
        Me.lbl_emitente.Name = "lbl_emitente"
        Me.lbl_emitente.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Favorecido"
        '
        'txt_favorecido
        '
        Me.txt_favorecido.Location = New System.Drawing.Point(162, 66)
        Me.txt_favorecido.Name = "txt_favorecido"
        Me.txt_favorecido.Size = New System.Drawing.Size(300, 20)
        Me.txt_favorecido.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Pagável em"
        '
        'txt_pagavel_em
        '
        Me.txt_pagavel_em.Location = New System.Drawing.Point(162, 93)
        Me.txt_pagavel_em.Name = "txt_pagavel_em"
        Me.txt_pagavel_em.Size = New System.Drawing.Size(300, 20)
        Me.txt_pagavel_em.TabIndex = 2
        '
        'bt_gerar
        '
        Me.bt_gerar.Location = New System.Drawing.Point(12, 126)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(110, 30)
        Me.bt_gerar.TabIndex = 3
        Me.bt_gerar.Text = "Gerar [F2]"
        Me.bt_gerar.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Location = New System.Drawing.Point(128, 126)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(110, 30)
        Me.bt_sair.TabIndex = 4
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'frm_cad_promissoria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 168)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_id_titulo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_emitente)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_favorecido)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_pagavel_em)
        Me.Controls.Add(Me.bt_gerar)
        Me.Controls.Add(Me.bt_sair)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cad_promissoria"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nota Promissória"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txt_id_titulo As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents lbl_emitente As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txt_favorecido As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txt_pagavel_em As TextBox
    Friend WithEvents bt_gerar As Button
    Friend WithEvents bt_sair As Button
End Class
