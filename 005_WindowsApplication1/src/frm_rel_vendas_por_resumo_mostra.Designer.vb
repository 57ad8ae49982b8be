<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_vendas_por_resumo_mostra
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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.relatorio = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.rpt_venda_por_resumo_completo1 = New WindowsApplication1.rpt_venda_por_resumo_completo()
        Me.SuspendLayout()
        '
        'relatorio
        '
        Me.relatorio.ActiveViewIndex = 0
        Me.relatorio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.relatorio.Cursor = System.Windows.Forms.Cursors.Default
        Me.relatorio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.relatorio.Location = New System.Drawing.Point(0, 0)
        Me.relatorio.Name = "relatorio"
        Me.relatorio.ReportSource = Me.rpt_venda_por_resumo_completo1
        Me.relatorio.Size = New System.Drawing.Size(784, 425)
        Me.relatorio.TabIndex = 0
        '
        'frm_rel_vendas_por_resumo_mostra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 425)
        Me.Controls.Add(Me.relatorio)
        Me.Name = "frm_rel_vendas_por_resumo_mostra"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Resumo de venda por valor bruto"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents relatorio As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents rpt_venda_por_resumo_completo1 As WindowsApplication1.rpt_venda_por_resumo_completo
End Class
