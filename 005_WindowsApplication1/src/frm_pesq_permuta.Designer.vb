<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_permuta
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
        Me.txt_pesquisa = New System.Windows.Forms.TextBox()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.dbg_permuta = New System.Windows.Forms.DataGridView()
        Me.id_permuta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.razao_social = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dbg_permuta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Cliente"
        '
        'txt_pesquisa
        '
        Me.txt_pesquisa.Location = New System.Drawing.Point(162, 12)
        Me.txt_pesquisa.Name = "txt_pesquisa"
        Me.txt_pesquisa.Size = New System.Drawing.Size(300, 20)
        Me.txt_pesquisa.TabIndex = 0
        '
        'bt_sair
        '
        Me.bt_sair.Location = New System.Drawing.Point(12, 45)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(110, 30)
        Me.bt_sair.TabIndex = 1
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'dbg_permuta
        '
        Me.dbg_permuta.AllowUserToAddRows = False
        Me.dbg_permuta.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_permuta.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_permuta, Me.razao_social, Me.descricao})
        Me.dbg_permuta.Location = New System.Drawing.Point(12, 81)
        Me.dbg_permuta.Name = "dbg_permuta"
        Me.dbg_permuta.ReadOnly = True
        Me.dbg_permuta.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg_permuta.Size = New System.Drawing.Size(760, 260)
        Me.dbg_permuta.TabIndex = 2
        '
        'id_permuta
        '
        Me.id_permuta.HeaderText = "Código"
        Me.id_permuta.Name = "id_permuta"
        '
        'razao_social
        '
        Me.razao_social.HeaderText = "Cliente"
        Me.razao_social.Name = "razao_social"
        '
        'descricao
        '
        Me.descricao.HeaderText = "Descrição"
        Me.descricao.Name = "descricao"
        '
        'frm_pesq_permuta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 353)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_pesquisa)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.dbg_permuta)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_pesq_permuta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa de Permuta"
        CType(Me.dbg_permuta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txt_pesquisa As TextBox
    Friend WithEvents bt_sair As Button
    Friend WithEvents dbg_permuta As DataGridView
    Friend WithEvents id_permuta As DataGridViewTextBoxColumn
    Friend WithEvents razao_social As DataGridViewTextBoxColumn
    Friend WithEvents descricao As DataGridViewTextBoxColumn
End Class
