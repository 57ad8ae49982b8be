<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_titulos_vencer_vencido_cp_fp_resumido_mostra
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
        Me.rpt_relatorio = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.rpt_rel_contas_pagar_resumido1 = New WindowsApplication1.rpt_rel_contas_pagar_resumido()
        Me.Button1 = New System.Windows.Forms.Button()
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
        Me.rpt_relatorio.ReportSource = Me.rpt_rel_contas_pagar_resumido1
        Me.rpt_relatorio.Size = New System.Drawing.Size(762, 335)
        Me.rpt_relatorio.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.PowderBlue
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(491, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Sair"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'frm_rel_titulos_vencer_vencido_cp_fp_resumido_mostra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(762, 335)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.rpt_relatorio)
        Me.Name = "frm_rel_titulos_vencer_vencido_cp_fp_resumido_mostra"
        Me.Text = "Titulos a pagar resumidos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rpt_relatorio As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents rpt_rel_contas_pagar_resumido1 As WindowsApplication1.rpt_rel_contas_pagar_resumido
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
