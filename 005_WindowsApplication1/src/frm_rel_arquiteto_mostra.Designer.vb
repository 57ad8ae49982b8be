<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_arquiteto_mostra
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
        Me.Relatorio = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.rpt_arquiteto1 = New rpt_arquiteto()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Relatorio
        '
        Me.Relatorio.ActiveViewIndex = 0
        Me.Relatorio.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Relatorio.Cursor = System.Windows.Forms.Cursors.Default
        Me.Relatorio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Relatorio.EnableDrillDown = False
        Me.Relatorio.Location = New System.Drawing.Point(0, 0)
        Me.Relatorio.Name = "Relatorio"
        Me.Relatorio.ReportSource = Me.rpt_arquiteto1
        Me.Relatorio.ShowGroupTreeButton = False
        Me.Relatorio.Size = New System.Drawing.Size(1004, 632)
        Me.Relatorio.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(475, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Sair"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frm_rel_arquiteto_mostra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1004, 632)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Relatorio)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_rel_arquiteto_mostra"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Arquitetos Cadastrados"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Relatorio As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents rpt_arquiteto1 As rpt_arquiteto
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
