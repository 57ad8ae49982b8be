<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_anexo_um_logo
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
Me.rpt_relatorio = New CrystalDecisions.Windows.Forms.CrystalReportViewer
Me.rpt_anexo_um_logo1 = New WindowsApplication1.rpt_anexo_um_logo
Me.SuspendLayout()
'
'rpt_relatorio
'
Me.rpt_relatorio.ActiveViewIndex = 0
Me.rpt_relatorio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.rpt_relatorio.Cursor = System.Windows.Forms.Cursors.Default
Me.rpt_relatorio.Dock = System.Windows.Forms.DockStyle.Fill
Me.rpt_relatorio.Location = New System.Drawing.Point(0, 0)
Me.rpt_relatorio.Name = "rpt_relatorio"
Me.rpt_relatorio.ReportSource = Me.rpt_anexo_um_logo1
Me.rpt_relatorio.Size = New System.Drawing.Size(284, 262)
Me.rpt_relatorio.TabIndex = 0
'
'frm_rel_anexo_um_logo
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.ClientSize = New System.Drawing.Size(284, 262)
Me.Controls.Add(Me.rpt_relatorio)
Me.Name = "frm_rel_anexo_um_logo"
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
Me.Text = "Anexo 1 de venda"
Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
Me.ResumeLayout(False)

End Sub
    Friend WithEvents rpt_relatorio As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents rpt_anexo_um_logo1 As WindowsApplication1.rpt_anexo_um_logo
End Class
