<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_produtos_comprados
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
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb_fornecedor_inicial = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmb_fornecedor_final = New System.Windows.Forms.ComboBox()
        Me.bt_gerar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Data inicial"
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_data_inicial.Location = New System.Drawing.Point(162, 12)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(110, 20)
        Me.dt_data_inicial.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Data final"
        '
        'dt_data_final
        '
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_data_final.Location = New System.Drawing.Point(162, 39)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(110, 20)
        Me.dt_data_final.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Fornecedor inicial"
        '
        'cmb_fornecedor_inicial
        '
        Me.cmb_fornecedor_inicial.FormattingEnabled = True
        Me.cmb_fornecedor_inicial.Location = New System.Drawing.Point(162, 66)
        Me.cmb_fornecedor_inicial.Name = "cmb_fornecedor_inicial"
        Me.cmb_fornecedor_inicial.Size = New System.Drawing.Size(300, 21)
        Me.cmb_fornecedor_inicial.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Fornecedor final"
        '
        'cmb_fornecedor_final
        '
        Me.cmb_fornecedor_final.FormattingEnabled = True
        Me.cmb_fornecedor_final.Location = New System.Drawing.Point(162, 93)
        Me.cmb_fornecedor_final.Name = "cmb_fornecedor_final"
        Me.cmb_fornecedor_final.Size = New System.Drawing.Size(300, 21)
        Me.cmb_fornecedor_final.TabIndex = 3
        '
        'bt_gerar
        '
        Me.bt_gerar.Location = New System.Drawing.Point(12, 126)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(110, 30)
        Me.bt_gerar.TabIndex = 4
        Me.bt_gerar.Text = "Gerar [F4]"
        Me.bt_gerar.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Location = New System.Drawing.Point(128, 126)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(110, 30)
        Me.bt_sair.TabIndex = 5
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'frm_rel_produtos_comprados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 168)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dt_data_inicial)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dt_data_final)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmb_fornecedor_inicial)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmb_fornecedor_final)
        Me.Controls.Add(Me.bt_gerar)
        Me.Controls.Add(Me.bt_sair)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_rel_produtos_comprados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lista de Produtos Comprados"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents dt_data_inicial As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents dt_data_final As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents cmb_fornecedor_inicial As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents cmb_fornecedor_final As ComboBox
    Friend WithEvents bt_gerar As Button
    Friend WithEvents bt_sair As Button
End Class
