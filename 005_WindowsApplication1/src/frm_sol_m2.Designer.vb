<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sol_m2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sol_m2))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_medida_1 = New System.Windows.Forms.TextBox()
        Me.txt_medida_2 = New System.Windows.Forms.TextBox()
        Me.bt_calcular = New System.Windows.Forms.Button()
        Me.bt_transportar = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_medida_total = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_quantidade = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(44, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Medida 1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(44, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Medida 2"
        '
        'txt_medida_1
        '
        Me.txt_medida_1.Location = New System.Drawing.Point(151, 52)
        Me.txt_medida_1.Name = "txt_medida_1"
        Me.txt_medida_1.Size = New System.Drawing.Size(100, 20)
        Me.txt_medida_1.TabIndex = 1
        '
        'txt_medida_2
        '
        Me.txt_medida_2.Location = New System.Drawing.Point(151, 79)
        Me.txt_medida_2.Name = "txt_medida_2"
        Me.txt_medida_2.Size = New System.Drawing.Size(100, 20)
        Me.txt_medida_2.TabIndex = 2
        '
        'bt_calcular
        '
        Me.bt_calcular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_calcular.Image = CType(resources.GetObject("bt_calcular.Image"), System.Drawing.Image)
        Me.bt_calcular.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_calcular.Location = New System.Drawing.Point(18, 21)
        Me.bt_calcular.Name = "bt_calcular"
        Me.bt_calcular.Size = New System.Drawing.Size(136, 48)
        Me.bt_calcular.TabIndex = 4
        Me.bt_calcular.Text = "Calcular [F2]"
        Me.bt_calcular.UseVisualStyleBackColor = True
        '
        'bt_transportar
        '
        Me.bt_transportar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_transportar.Image = CType(resources.GetObject("bt_transportar.Image"), System.Drawing.Image)
        Me.bt_transportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_transportar.Location = New System.Drawing.Point(160, 21)
        Me.bt_transportar.Name = "bt_transportar"
        Me.bt_transportar.Size = New System.Drawing.Size(134, 48)
        Me.bt_transportar.TabIndex = 5
        Me.bt_transportar.Text = "Transportar [F3]"
        Me.bt_transportar.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(44, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Medida total"
        '
        'txt_medida_total
        '
        Me.txt_medida_total.Location = New System.Drawing.Point(151, 107)
        Me.txt_medida_total.Name = "txt_medida_total"
        Me.txt_medida_total.Size = New System.Drawing.Size(100, 20)
        Me.txt_medida_total.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(44, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Quantidade"
        '
        'txt_quantidade
        '
        Me.txt_quantidade.Location = New System.Drawing.Point(151, 25)
        Me.txt_quantidade.Name = "txt_quantidade"
        Me.txt_quantidade.Size = New System.Drawing.Size(100, 20)
        Me.txt_quantidade.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Controls.Add(Me.bt_calcular)
        Me.Panel1.Controls.Add(Me.bt_transportar)
        Me.Panel1.Location = New System.Drawing.Point(12, 148)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(304, 97)
        Me.Panel1.TabIndex = 9
        '
        'frm_sol_m2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(325, 260)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txt_quantidade)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_medida_total)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_medida_2)
        Me.Controls.Add(Me.txt_medida_1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_sol_m2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Medida por m²"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_medida_1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_medida_2 As System.Windows.Forms.TextBox
    Friend WithEvents bt_calcular As System.Windows.Forms.Button
    Friend WithEvents bt_transportar As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_medida_total As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_quantidade As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
