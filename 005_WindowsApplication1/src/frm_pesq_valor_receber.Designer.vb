<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_valor_receber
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
        Me.lbl_total = New System.Windows.Forms.Label()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.dbg_titulos = New System.Windows.Forms.DataGridView()
        Me.vencimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.titulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.parcela = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.razao_social = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dbg_titulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Vencimento de"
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
        Me.Label2.Text = "Vencimento até"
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
        Me.Label3.Text = "Total à receber"
        '
        'lbl_total
        '
        Me.lbl_total.AutoSize = True
        Me.lbl_total.Location = New System.Drawing.Point(162, 69)
        Me.lbl_total.Name = "lbl_total"
        Me.lbl_total.Text = ""
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.Location = New System.Drawing.Point(12, 99)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(110, 30)
        Me.bt_pesquisar.TabIndex = 2
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Location = New System.Drawing.Point(128, 99)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(110, 30)
        Me.bt_sair.TabIndex = 3
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'dbg_titulos
        '
        Me.dbg_titulos.AllowUserToAddRows = False
        Me.dbg_titulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_titulos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.vencimento, Me.titulo, Me.parcela, Me.id_cliente, Me.razao_social, Me.valor_total})
        Me.dbg_titulos.Location = New System.Drawing.Point(12, 135)
        Me.dbg_titulos.Name = "dbg_titulos"
        Me.dbg_titulos.ReadOnly = True
        Me.dbg_titulos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg_titulos.Size = New System.Drawing.Size(760, 260)
        Me.dbg_titulos.TabIndex = 4
        '
        'vencimento
        '
        Me.vencimento.HeaderText = "Vencimento"
        Me.vencimento.Name = "vencimento"
        '
        'titulo
        '
        Me.titulo.HeaderText = "Título"
        Me.titulo.Name = "titulo"
        '
        'parcela
        '
        Me.parcela.HeaderText = "Parcela"
        Me.parcela.Name = "parcela"
        '
        'id_cliente
        '
        Me.id_cliente.HeaderText = "Cliente"
        Me.id_cliente.Name = "id_cliente"
        '
        'razao_social
        '
        Me.razao_social.HeaderText = "Razão social"
        Me.razao_social.Name = "razao_social"
        '
        'valor_total
        '
        Me.valor_total.HeaderText = "Valor"
        Me.valor_total.Name = "valor_total"
        '
        'frm_pesq_valor_receber
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 407)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dt_data_inicial)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dt_data_final)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_total)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.dbg_titulos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_pesq_valor_receber"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Valores à Receber"
        CType(Me.dbg_titulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents dt_data_inicial As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents dt_data_final As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents lbl_total As Label
    Friend WithEvents bt_pesquisar As Button
    Friend WithEvents bt_sair As Button
    Friend WithEvents dbg_titulos As DataGridView
    Friend WithEvents vencimento As DataGridViewTextBoxColumn
    Friend WithEvents titulo As DataGridViewTextBoxColumn
    Friend WithEvents parcela As DataGridViewTextBoxColumn
    Friend WithEvents id_cliente As DataGridViewTextBoxColumn
    Friend WithEvents razao_social As DataGridViewTextBoxColumn
    Friend WithEvents valor_total As DataGridViewTextBoxColumn
End Class
