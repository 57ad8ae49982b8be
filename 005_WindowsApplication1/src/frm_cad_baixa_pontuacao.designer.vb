<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_baixa_pontuacao
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_id_interno = New System.Windows.Forms.TextBox()
        Me.txt_id_venda = New System.Windows.Forms.TextBox()
        Me.txt_codigo_cliente = New System.Windows.Forms.TextBox()
        Me.txt_pontos = New System.Windows.Forms.TextBox()
        Me.txt_pontos_terceiro = New System.Windows.Forms.TextBox()
        Me.txt_pontos_utilizados = New System.Windows.Forms.TextBox()
        Me.txt_total = New System.Windows.Forms.TextBox()
        Me.txt_nome_cliente = New System.Windows.Forms.TextBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_pontos_liberar = New System.Windows.Forms.TextBox()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_observacao = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(426, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Id.Interno"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(428, 134)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Id.Venda"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(438, 162)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Cliente"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(438, 190)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Pontos"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(426, 218)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Pontos 3º"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(391, 246)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Pontos Utilizados"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(448, 303)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Total"
        '
        'txt_id_interno
        '
        Me.txt_id_interno.Enabled = False
        Me.txt_id_interno.Location = New System.Drawing.Point(481, 102)
        Me.txt_id_interno.Name = "txt_id_interno"
        Me.txt_id_interno.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_interno.TabIndex = 7
        '
        'txt_id_venda
        '
        Me.txt_id_venda.Enabled = False
        Me.txt_id_venda.Location = New System.Drawing.Point(481, 131)
        Me.txt_id_venda.Name = "txt_id_venda"
        Me.txt_id_venda.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_venda.TabIndex = 8
        '
        'txt_codigo_cliente
        '
        Me.txt_codigo_cliente.Enabled = False
        Me.txt_codigo_cliente.Location = New System.Drawing.Point(481, 159)
        Me.txt_codigo_cliente.Name = "txt_codigo_cliente"
        Me.txt_codigo_cliente.Size = New System.Drawing.Size(100, 20)
        Me.txt_codigo_cliente.TabIndex = 9
        '
        'txt_pontos
        '
        Me.txt_pontos.Enabled = False
        Me.txt_pontos.Location = New System.Drawing.Point(481, 187)
        Me.txt_pontos.Name = "txt_pontos"
        Me.txt_pontos.Size = New System.Drawing.Size(100, 20)
        Me.txt_pontos.TabIndex = 10
        '
        'txt_pontos_terceiro
        '
        Me.txt_pontos_terceiro.Enabled = False
        Me.txt_pontos_terceiro.Location = New System.Drawing.Point(481, 215)
        Me.txt_pontos_terceiro.Name = "txt_pontos_terceiro"
        Me.txt_pontos_terceiro.Size = New System.Drawing.Size(100, 20)
        Me.txt_pontos_terceiro.TabIndex = 11
        '
        'txt_pontos_utilizados
        '
        Me.txt_pontos_utilizados.Enabled = False
        Me.txt_pontos_utilizados.Location = New System.Drawing.Point(481, 243)
        Me.txt_pontos_utilizados.Name = "txt_pontos_utilizados"
        Me.txt_pontos_utilizados.Size = New System.Drawing.Size(100, 20)
        Me.txt_pontos_utilizados.TabIndex = 12
        '
        'txt_total
        '
        Me.txt_total.Enabled = False
        Me.txt_total.Location = New System.Drawing.Point(481, 300)
        Me.txt_total.Name = "txt_total"
        Me.txt_total.Size = New System.Drawing.Size(100, 20)
        Me.txt_total.TabIndex = 13
        '
        'txt_nome_cliente
        '
        Me.txt_nome_cliente.Enabled = False
        Me.txt_nome_cliente.Location = New System.Drawing.Point(579, 159)
        Me.txt_nome_cliente.Name = "txt_nome_cliente"
        Me.txt_nome_cliente.Size = New System.Drawing.Size(381, 20)
        Me.txt_nome_cliente.TabIndex = 14
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.SlateGray
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.White
        Me.Button12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button12.Location = New System.Drawing.Point(247, 102)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(139, 45)
        Me.Button12.TabIndex = 15
        Me.Button12.Text = "Salvar"
        Me.Button12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(439, 275)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 48
        Me.Label8.Text = "Liberar"
        '
        'txt_pontos_liberar
        '
        Me.txt_pontos_liberar.Location = New System.Drawing.Point(480, 272)
        Me.txt_pontos_liberar.Name = "txt_pontos_liberar"
        Me.txt_pontos_liberar.Size = New System.Drawing.Size(100, 20)
        Me.txt_pontos_liberar.TabIndex = 0
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(247, 153)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(139, 45)
        Me.bt_sair.TabIndex = 16
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(414, 335)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 13)
        Me.Label9.TabIndex = 52
        Me.Label9.Text = "Observação"
        '
        'txt_observacao
        '
        Me.txt_observacao.Location = New System.Drawing.Point(481, 333)
        Me.txt_observacao.Multiline = True
        Me.txt_observacao.Name = "txt_observacao"
        Me.txt_observacao.Size = New System.Drawing.Size(479, 138)
        Me.txt_observacao.TabIndex = 14
        '
        'frm_cad_baixa_pontuacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1332, 656)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.txt_observacao)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txt_pontos_liberar)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt_nome_cliente)
        Me.Controls.Add(Me.txt_total)
        Me.Controls.Add(Me.txt_pontos_utilizados)
        Me.Controls.Add(Me.txt_pontos_terceiro)
        Me.Controls.Add(Me.txt_pontos)
        Me.Controls.Add(Me.txt_codigo_cliente)
        Me.Controls.Add(Me.txt_id_venda)
        Me.Controls.Add(Me.txt_id_interno)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frm_cad_baixa_pontuacao"
        Me.Text = "Baixa de pontuação"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_id_interno As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_venda As System.Windows.Forms.TextBox
    Friend WithEvents txt_codigo_cliente As System.Windows.Forms.TextBox
    Friend WithEvents txt_pontos As System.Windows.Forms.TextBox
    Friend WithEvents txt_pontos_terceiro As System.Windows.Forms.TextBox
    Friend WithEvents txt_pontos_utilizados As System.Windows.Forms.TextBox
    Friend WithEvents txt_total As System.Windows.Forms.TextBox
    Friend WithEvents txt_nome_cliente As System.Windows.Forms.TextBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_pontos_liberar As System.Windows.Forms.TextBox
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_observacao As System.Windows.Forms.TextBox
End Class
