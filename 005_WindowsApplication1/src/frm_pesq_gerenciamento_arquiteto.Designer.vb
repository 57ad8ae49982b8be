<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_gerenciamento_arquiteto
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_arquiteto = New System.Windows.Forms.TextBox()
        Me.cmb_arquiteto = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Status = New System.Windows.Forms.Label()
        Me.cmb_status_atendimento = New System.Windows.Forms.ComboBox()
        Me.dbg_consulta = New System.Windows.Forms.DataGridView()
        Me.idatendimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dataemissao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idusuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nomecliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Arquiteto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Perspectiva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ligarem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.statusatendimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrFechado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dbg_consulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Arquiteto"
        '
        'txt_arquiteto
        '
        Me.txt_arquiteto.Enabled = False
        Me.txt_arquiteto.Location = New System.Drawing.Point(71, 23)
        Me.txt_arquiteto.Name = "txt_arquiteto"
        Me.txt_arquiteto.Size = New System.Drawing.Size(100, 20)
        Me.txt_arquiteto.TabIndex = 1
        '
        'cmb_arquiteto
        '
        Me.cmb_arquiteto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_arquiteto.FormattingEnabled = True
        Me.cmb_arquiteto.Location = New System.Drawing.Point(175, 23)
        Me.cmb_arquiteto.Name = "cmb_arquiteto"
        Me.cmb_arquiteto.Size = New System.Drawing.Size(754, 21)
        Me.cmb_arquiteto.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1169, 22)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Pesquisar"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.SlateGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1250, 22)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Sair"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Status
        '
        Me.Status.AutoSize = True
        Me.Status.Location = New System.Drawing.Point(935, 28)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(99, 13)
        Me.Status.TabIndex = 5
        Me.Status.Text = "Status Atendimento"
        '
        'cmb_status_atendimento
        '
        Me.cmb_status_atendimento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_status_atendimento.FormattingEnabled = True
        Me.cmb_status_atendimento.Items.AddRange(New Object() {"Aberto", "Fechado"})
        Me.cmb_status_atendimento.Location = New System.Drawing.Point(1040, 24)
        Me.cmb_status_atendimento.Name = "cmb_status_atendimento"
        Me.cmb_status_atendimento.Size = New System.Drawing.Size(121, 21)
        Me.cmb_status_atendimento.TabIndex = 6
        '
        'dbg_consulta
        '
        Me.dbg_consulta.BackgroundColor = System.Drawing.Color.White
        Me.dbg_consulta.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_consulta.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_consulta.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.idatendimento, Me.dataemissao, Me.idusuario, Me.nomecliente, Me.Arquiteto, Me.Perspectiva, Me.Ligarem, Me.statusatendimento, Me.VlrFechado})
        Me.dbg_consulta.Location = New System.Drawing.Point(20, 56)
        Me.dbg_consulta.Name = "dbg_consulta"
        Me.dbg_consulta.RowHeadersVisible = False
        Me.dbg_consulta.Size = New System.Drawing.Size(1305, 567)
        Me.dbg_consulta.TabIndex = 7
        '
        'idatendimento
        '
        Me.idatendimento.HeaderText = "Código"
        Me.idatendimento.Name = "idatendimento"
        Me.idatendimento.Width = 75
        '
        'dataemissao
        '
        Me.dataemissao.HeaderText = "Data Emissão"
        Me.dataemissao.Name = "dataemissao"
        Me.dataemissao.Width = 75
        '
        'idusuario
        '
        Me.idusuario.HeaderText = "Vendedor"
        Me.idusuario.Name = "idusuario"
        Me.idusuario.Width = 200
        '
        'nomecliente
        '
        Me.nomecliente.HeaderText = "Cliente"
        Me.nomecliente.Name = "nomecliente"
        Me.nomecliente.Width = 250
        '
        'Arquiteto
        '
        Me.Arquiteto.HeaderText = "NomeArquiteto"
        Me.Arquiteto.Name = "Arquiteto"
        Me.Arquiteto.Width = 250
        '
        'Perspectiva
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Perspectiva.DefaultCellStyle = DataGridViewCellStyle1
        Me.Perspectiva.HeaderText = "Perspectiva"
        Me.Perspectiva.Name = "Perspectiva"
        Me.Perspectiva.Width = 125
        '
        'Ligarem
        '
        Me.Ligarem.HeaderText = "Ligar em"
        Me.Ligarem.Name = "Ligarem"
        Me.Ligarem.Width = 75
        '
        'statusatendimento
        '
        Me.statusatendimento.HeaderText = "Status"
        Me.statusatendimento.Name = "statusatendimento"
        Me.statusatendimento.Width = 85
        '
        'VlrFechado
        '
        Me.VlrFechado.HeaderText = "Vlr.Fechado"
        Me.VlrFechado.Name = "VlrFechado"
        '
        'frm_pesq_gerenciamento_arquiteto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1431, 727)
        Me.Controls.Add(Me.dbg_consulta)
        Me.Controls.Add(Me.cmb_status_atendimento)
        Me.Controls.Add(Me.Status)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cmb_arquiteto)
        Me.Controls.Add(Me.txt_arquiteto)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_pesq_gerenciamento_arquiteto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Gerenciamento de arquiteto"
        CType(Me.dbg_consulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_arquiteto As System.Windows.Forms.TextBox
    Friend WithEvents cmb_arquiteto As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Status As System.Windows.Forms.Label
    Friend WithEvents cmb_status_atendimento As System.Windows.Forms.ComboBox
    Friend WithEvents dbg_consulta As System.Windows.Forms.DataGridView
    Friend WithEvents idatendimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dataemissao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idusuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nomecliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Arquiteto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Perspectiva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ligarem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents statusatendimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VlrFechado As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
