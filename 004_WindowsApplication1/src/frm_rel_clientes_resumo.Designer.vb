<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_clientes_resumo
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
        Me.relacao = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.rpt_clientes_cadastrados1 = New rpt_clientes_cadastrados
        Me.SuspendLayout()
        '
        'relacao
        '
        Me.relacao.ActiveViewIndex = -1
        Me.relacao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.relacao.Cursor = System.Windows.Forms.Cursors.Default
        Me.relacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.relacao.Location = New System.Drawing.Point(0, 0)
        Me.relacao.Name = "relacao"
        Me.relacao.ReportSource = Me.rpt_clientes_cadastrados1
        Me.relacao.Size = New System.Drawing.Size(832, 502)
        Me.relacao.TabIndex = 0
        '
        'frm_rel_clientes_resumo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(832, 502)
        Me.Controls.Add(Me.relacao)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_rel_clientes_resumo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relação de Clientes ( resumo )"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rpt_clientes_cadastrados1 As WindowsApplication1.rpt_clientes_cadastrados
    Private WithEvents relacao As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
