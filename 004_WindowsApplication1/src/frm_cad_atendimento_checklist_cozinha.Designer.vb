<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_atendimento_checklist_cozinha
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

    'OBSERVAÇÃO: os procedimentos a seguir são exigidos pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.relatorio = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.rpt_ficha_atendimento_cozinha1 = New WindowsApplication1.rpt_ficha_atendimento_cozinha()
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
        Me.relatorio.ReportSource = Me.rpt_ficha_atendimento_cozinha1
        Me.relatorio.Size = New System.Drawing.Size(284, 262)
        Me.relatorio.TabIndex = 0
        '
        'frm_cad_atendimento_checklist_cozinha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(Me.relatorio)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_cad_atendimento_checklist_cozinha"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Check list Cozinha"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rpt_ficha_atendimento_cozinha1 As WindowsApplication1.rpt_ficha_atendimento_cozinha
    Private WithEvents relatorio As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
