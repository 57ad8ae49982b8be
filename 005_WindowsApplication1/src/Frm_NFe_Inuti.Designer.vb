<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_NFe_Inuti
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
        Me.BTN_NfeInut = New System.Windows.Forms.Button()
        Me.Txt_Retorno = New System.Windows.Forms.TextBox()
        Me.Txt_Nf1 = New System.Windows.Forms.TextBox()
        Me.Txt_Nf2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'BTN_NfeInut
        '
        Me.BTN_NfeInut.BackColor = System.Drawing.Color.White
        Me.BTN_NfeInut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_NfeInut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_NfeInut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_NfeInut.Image = My.Resources.Resources.bt_excluir
        Me.BTN_NfeInut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_NfeInut.Location = New System.Drawing.Point(79, 178)
        Me.BTN_NfeInut.Name = "BTN_NfeInut"
        Me.BTN_NfeInut.Size = New System.Drawing.Size(135, 45)
        Me.BTN_NfeInut.TabIndex = 0
        Me.BTN_NfeInut.Text = "Inutilizar"
        Me.BTN_NfeInut.UseVisualStyleBackColor = False
        '
        'Txt_Retorno
        '
        Me.Txt_Retorno.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txt_Retorno.Location = New System.Drawing.Point(12, 69)
        Me.Txt_Retorno.Multiline = True
        Me.Txt_Retorno.Name = "Txt_Retorno"
        Me.Txt_Retorno.Size = New System.Drawing.Size(387, 103)
        Me.Txt_Retorno.TabIndex = 43
        '
        'Txt_Nf1
        '
        Me.Txt_Nf1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_Nf1.Location = New System.Drawing.Point(133, 28)
        Me.Txt_Nf1.Name = "Txt_Nf1"
        Me.Txt_Nf1.Size = New System.Drawing.Size(67, 20)
        Me.Txt_Nf1.TabIndex = 44
        '
        'Txt_Nf2
        '
        Me.Txt_Nf2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_Nf2.Location = New System.Drawing.Point(332, 28)
        Me.Txt_Nf2.Name = "Txt_Nf2"
        Me.Txt_Nf2.Size = New System.Drawing.Size(67, 20)
        Me.Txt_Nf2.TabIndex = 44
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 13)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Nota fiscal inicial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(217, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 13)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "Nota fiscal final"
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.White
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.bt_sair2
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(220, 178)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 48
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'Frm_NFe_Inuti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(418, 237)
        Me.Controls.Add(Me.BTN_NfeInut)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_Nf2)
        Me.Controls.Add(Me.Txt_Nf1)
        Me.Controls.Add(Me.Txt_Retorno)
        Me.Name = "Frm_NFe_Inuti"
        Me.Text = "Inutilização de nota"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BTN_NfeInut As Button
    Friend WithEvents Txt_Retorno As TextBox
    Friend WithEvents Txt_Nf1 As TextBox
    Friend WithEvents Txt_Nf2 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents bt_sair As Button
End Class
