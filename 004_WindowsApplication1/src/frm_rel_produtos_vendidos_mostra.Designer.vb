<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_produtos_vendidos_mostra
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
        Me.relatorio = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.rpt_produtos_vendidos1 = New WindowsApplication1.rpt_produtos_vendidos()
        Me.SuspendLayout()
        '
        'relatorio
        '
        Me.relatorio.ActiveViewIndex = -1
        Me.relatorio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.relatorio.Cursor = System.Windows.Forms.Cursors.Default
        Me.relatorio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.relatorio.Location = New System.Drawing.Point(0, 0)
        Me.relatorio.Name = "relatorio"
        Me.relatorio.ReportSource = Me.rpt_produtos_vendidos1
        Me.relatorio.Size = New System.Drawing.Size(284, 262)
        Me.relatorio.TabIndex = 0
        '
        'frm_rel_produtos_vendidos_mostra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(Me.relatorio)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_rel_produtos_vendidos_mostra"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relação de Produtos Vendidos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rpt_produtos_vendidos1 As WindowsApplication1.rpt_produtos_vendidos
    Private WithEvents relatorio As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
