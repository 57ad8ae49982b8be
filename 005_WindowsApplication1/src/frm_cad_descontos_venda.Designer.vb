<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_descontos_venda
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_desconto_01 = New System.Windows.Forms.TextBox()
        Me.txt_desconto_02 = New System.Windows.Forms.TextBox()
        Me.txt_desconto_03 = New System.Windows.Forms.TextBox()
        Me.txt_desconto_04 = New System.Windows.Forms.TextBox()
        Me.txt_desconto_05 = New System.Windows.Forms.TextBox()
        Me.bt_salvar_descontos = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(547, 140)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Desconto 01"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(547, 172)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Desconto 02"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(547, 202)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Desconto 03"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(547, 232)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Desconto 04"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(547, 264)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Desconto 05"
        '
        'txt_desconto_01
        '
        Me.txt_desconto_01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_desconto_01.Location = New System.Drawing.Point(635, 140)
        Me.txt_desconto_01.Name = "txt_desconto_01"
        Me.txt_desconto_01.Size = New System.Drawing.Size(100, 20)
        Me.txt_desconto_01.TabIndex = 0
        '
        'txt_desconto_02
        '
        Me.txt_desconto_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_desconto_02.Location = New System.Drawing.Point(635, 172)
        Me.txt_desconto_02.Name = "txt_desconto_02"
        Me.txt_desconto_02.Size = New System.Drawing.Size(100, 20)
        Me.txt_desconto_02.TabIndex = 1
        '
        'txt_desconto_03
        '
        Me.txt_desconto_03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_desconto_03.Location = New System.Drawing.Point(635, 202)
        Me.txt_desconto_03.Name = "txt_desconto_03"
        Me.txt_desconto_03.Size = New System.Drawing.Size(100, 20)
        Me.txt_desconto_03.TabIndex = 2
        '
        'txt_desconto_04
        '
        Me.txt_desconto_04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_desconto_04.Location = New System.Drawing.Point(635, 232)
        Me.txt_desconto_04.Name = "txt_desconto_04"
        Me.txt_desconto_04.Size = New System.Drawing.Size(100, 20)
        Me.txt_desconto_04.TabIndex = 3
        '
        'txt_desconto_05
        '
        Me.txt_desconto_05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_desconto_05.Location = New System.Drawing.Point(635, 264)
        Me.txt_desconto_05.Name = "txt_desconto_05"
        Me.txt_desconto_05.Size = New System.Drawing.Size(100, 20)
        Me.txt_desconto_05.TabIndex = 4
        '
        'bt_salvar_descontos
        '
        Me.bt_salvar_descontos.BackColor = System.Drawing.Color.SlateGray
        Me.bt_salvar_descontos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar_descontos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salvar_descontos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar_descontos.ForeColor = System.Drawing.Color.White
        Me.bt_salvar_descontos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar_descontos.Location = New System.Drawing.Point(448, 325)
        Me.bt_salvar_descontos.Name = "bt_salvar_descontos"
        Me.bt_salvar_descontos.Size = New System.Drawing.Size(135, 45)
        Me.bt_salvar_descontos.TabIndex = 5
        Me.bt_salvar_descontos.Text = "Salvar [F2]"
        Me.bt_salvar_descontos.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(730, 325)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 7
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_limpar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.White
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(589, 325)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(135, 45)
        Me.bt_limpar.TabIndex = 6
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'frm_cad_descontos_venda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1309, 641)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_salvar_descontos)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.txt_desconto_05)
        Me.Controls.Add(Me.txt_desconto_04)
        Me.Controls.Add(Me.txt_desconto_03)
        Me.Controls.Add(Me.txt_desconto_02)
        Me.Controls.Add(Me.txt_desconto_01)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.KeyPreview = True
        Me.Name = "frm_cad_descontos_venda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Informação dos descontos a venda"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txt_desconto_01 As TextBox
    Friend WithEvents txt_desconto_02 As TextBox
    Friend WithEvents txt_desconto_03 As TextBox
    Friend WithEvents txt_desconto_04 As TextBox
    Friend WithEvents txt_desconto_05 As TextBox
    Friend WithEvents bt_limpar As Button
    Friend WithEvents bt_sair As Button
    Friend WithEvents bt_salvar_descontos As Button
End Class
