<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Mensagem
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
    Friend WithEvents botaoOkVisivel As System.Windows.Forms.Button

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'O Windows Form Designer requer o seguinte procedimento
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Mensagem))
        Me.botaoOkVisivel = New System.Windows.Forms.Button
        Me.Rede = New System.Windows.Forms.Label
        Me.Nsu = New System.Windows.Forms.Label
        Me.Valor = New System.Windows.Forms.Label
        Me.bSaidaAutomatica = New System.Windows.Forms.Button
        Me.Msg = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'botaoOkVisivel
        '
        Me.botaoOkVisivel.Location = New System.Drawing.Point(736, 331)
        Me.botaoOkVisivel.Name = "botaoOkVisivel"
        Me.botaoOkVisivel.Size = New System.Drawing.Size(44, 19)
        Me.botaoOkVisivel.TabIndex = 0
        Me.botaoOkVisivel.Text = "Button1"
        Me.botaoOkVisivel.UseVisualStyleBackColor = True
        Me.botaoOkVisivel.Visible = False
        '
        'Rede
        '
        Me.Rede.AutoSize = True
        Me.Rede.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rede.Location = New System.Drawing.Point(35, 321)
        Me.Rede.Name = "Rede"
        Me.Rede.Size = New System.Drawing.Size(49, 19)
        Me.Rede.TabIndex = 1
        Me.Rede.Text = "Rede"
        Me.Rede.Visible = False
        '
        'Nsu
        '
        Me.Nsu.AutoSize = True
        Me.Nsu.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nsu.Location = New System.Drawing.Point(90, 321)
        Me.Nsu.Name = "Nsu"
        Me.Nsu.Size = New System.Drawing.Size(44, 19)
        Me.Nsu.TabIndex = 1
        Me.Nsu.Text = "NSU"
        Me.Nsu.Visible = False
        '
        'Valor
        '
        Me.Valor.AutoSize = True
        Me.Valor.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Valor.Location = New System.Drawing.Point(140, 321)
        Me.Valor.Name = "Valor"
        Me.Valor.Size = New System.Drawing.Size(49, 19)
        Me.Valor.TabIndex = 1
        Me.Valor.Text = "Valor"
        Me.Valor.Visible = False
        '
        'bSaidaAutomatica
        '
        Me.bSaidaAutomatica.Location = New System.Drawing.Point(686, 331)
        Me.bSaidaAutomatica.Name = "bSaidaAutomatica"
        Me.bSaidaAutomatica.Size = New System.Drawing.Size(44, 19)
        Me.bSaidaAutomatica.TabIndex = 0
        Me.bSaidaAutomatica.Text = "Button1"
        Me.bSaidaAutomatica.UseVisualStyleBackColor = True
        Me.bSaidaAutomatica.Visible = False
        '
        'Msg
        '
        Me.Msg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Msg.BackColor = System.Drawing.Color.White
        Me.Msg.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Msg.Location = New System.Drawing.Point(0, 254)
        Me.Msg.Name = "Msg"
        Me.Msg.Size = New System.Drawing.Size(800, 60)
        Me.Msg.TabIndex = 2
        Me.Msg.Text = "Msg"
        Me.Msg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(800, 245)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.ErrorImage = Nothing
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.InitialImage = CType(resources.GetObject("PictureBox2.InitialImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(83, 356)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(608, 163)
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'Frm_Mensagem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(792, 573)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Msg)
        Me.Controls.Add(Me.Valor)
        Me.Controls.Add(Me.Nsu)
        Me.Controls.Add(Me.Rede)
        Me.Controls.Add(Me.bSaidaAutomatica)
        Me.Controls.Add(Me.botaoOkVisivel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm_Mensagem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mensagem"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Rede As System.Windows.Forms.Label
    Friend WithEvents Nsu As System.Windows.Forms.Label
    Friend WithEvents Valor As System.Windows.Forms.Label
    Friend WithEvents bSaidaAutomatica As System.Windows.Forms.Button
    Friend WithEvents Msg As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
