<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_promissoria_mostra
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
        Me.relatorio = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.rpt_promissoria1 = New WindowsApplication1.rpt_promissoria()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'relatorio
        '
        Me.relatorio.ActiveViewIndex = 0
        Me.relatorio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.relatorio.Location = New System.Drawing.Point(0, 0)
        Me.relatorio.Name = "relatorio"
        Me.relatorio.ReportSource = Me.rpt_promissoria1
        Me.relatorio.Size = New System.Drawing.Size(627, 262)
        Me.relatorio.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(494, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Fechar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frm_rel_promissoria_mostra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(627, 262)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.relatorio)
        Me.Name = "frm_rel_promissoria_mostra"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nota Promissória"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rpt_promissoria1 As WindowsApplication1.rpt_promissoria
    Private WithEvents relatorio As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents Button1 As Button
End Class
