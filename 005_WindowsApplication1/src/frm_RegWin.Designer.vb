<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_RegWin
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
        Me.Button1 = New System.Windows.Forms.Button
        Me.Txt_CNPJ = New System.Windows.Forms.TextBox
        Me.Txt_Ambiente = New System.Windows.Forms.TextBox
        Me.Txt_DanfeInfo = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.lbl_Reg = New System.Windows.Forms.Label
        Me.Btn_Grava = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(24, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 22)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Ler Registro"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Txt_CNPJ
        '
        Me.Txt_CNPJ.Location = New System.Drawing.Point(24, 59)
        Me.Txt_CNPJ.Name = "Txt_CNPJ"
        Me.Txt_CNPJ.Size = New System.Drawing.Size(156, 20)
        Me.Txt_CNPJ.TabIndex = 1
        '
        'Txt_Ambiente
        '
        Me.Txt_Ambiente.Location = New System.Drawing.Point(24, 85)
        Me.Txt_Ambiente.Name = "Txt_Ambiente"
        Me.Txt_Ambiente.Size = New System.Drawing.Size(156, 20)
        Me.Txt_Ambiente.TabIndex = 1
        '
        'Txt_DanfeInfo
        '
        Me.Txt_DanfeInfo.Location = New System.Drawing.Point(24, 111)
        Me.Txt_DanfeInfo.Name = "Txt_DanfeInfo"
        Me.Txt_DanfeInfo.Size = New System.Drawing.Size(156, 20)
        Me.Txt_DanfeInfo.TabIndex = 1
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(24, 137)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(156, 20)
        Me.TextBox1.TabIndex = 1
        '
        'lbl_Reg
        '
        Me.lbl_Reg.AutoSize = True
        Me.lbl_Reg.Location = New System.Drawing.Point(44, 189)
        Me.lbl_Reg.Name = "lbl_Reg"
        Me.lbl_Reg.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Reg.TabIndex = 2
        Me.lbl_Reg.Text = "Label1"
        '
        'Btn_Grava
        '
        Me.Btn_Grava.Location = New System.Drawing.Point(238, 12)
        Me.Btn_Grava.Name = "Btn_Grava"
        Me.Btn_Grava.Size = New System.Drawing.Size(109, 22)
        Me.Btn_Grava.TabIndex = 3
        Me.Btn_Grava.Text = "Grava Registro"
        Me.Btn_Grava.UseVisualStyleBackColor = True
        '
        'Frm_RegWin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(602, 364)
        Me.Controls.Add(Me.Btn_Grava)
        Me.Controls.Add(Me.lbl_Reg)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Txt_DanfeInfo)
        Me.Controls.Add(Me.Txt_Ambiente)
        Me.Controls.Add(Me.Txt_CNPJ)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Frm_RegWin"
        Me.Text = "Frm_RegWin"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Txt_CNPJ As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ambiente As System.Windows.Forms.TextBox
    Friend WithEvents Txt_DanfeInfo As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Reg As System.Windows.Forms.Label
    Friend WithEvents Btn_Grava As System.Windows.Forms.Button
End Class
