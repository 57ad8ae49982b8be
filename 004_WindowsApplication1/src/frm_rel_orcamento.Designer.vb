<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_orcamento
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
        Me.rel_relatorio = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.rpt_orcamento1 = New WindowsApplication1.rpt_orcamento
        Me.SuspendLayout()
        '
        'rel_relatorio
        '
        Me.rel_relatorio.ActiveViewIndex = 0
        Me.rel_relatorio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rel_relatorio.Cursor = System.Windows.Forms.Cursors.Default
        Me.rel_relatorio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rel_relatorio.Location = New System.Drawing.Point(0, 0)
        Me.rel_relatorio.Name = "rel_relatorio"
        Me.rel_relatorio.ReportSource = Me.rpt_orcamento1
        Me.rel_relatorio.Size = New System.Drawing.Size(846, 351)
        Me.rel_relatorio.TabIndex = 0
        '
        'frm_rel_orcamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(846, 351)
        Me.Controls.Add(Me.rel_relatorio)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_rel_orcamento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Orçamento"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rpt_orcamento1 As WindowsApplication1.rpt_orcamento
    Private WithEvents rel_relatorio As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
