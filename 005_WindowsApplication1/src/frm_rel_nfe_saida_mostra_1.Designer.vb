<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_nfe_saida_mostra_1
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
        Me.rpt_relatorio = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.rpt_rel_nfe_saida_11 = New WindowsApplication1.rpt_rel_nfe_saida_1()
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
        Me.rpt_relatorio.ReportSource = Me.rpt_rel_nfe_saida_11
        Me.rpt_relatorio.Size = New System.Drawing.Size(1350, 730)
        Me.rpt_relatorio.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(496, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Sair"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frm_rel_nfe_saida_mostra_1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1350, 730)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.rpt_relatorio)
        Me.Name = "frm_rel_nfe_saida_mostra_1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Relatório de NFe de saída"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rpt_relatorio As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents rpt_rel_nfe_saida_11 As WindowsApplication1.rpt_rel_nfe_saida_1
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
