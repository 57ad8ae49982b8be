<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_mostra_xml_venda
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
        Me.dbg_arquivo_xml = New System.Windows.Forms.DataGridView()
        CType(Me.dbg_arquivo_xml, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dbg_arquivo_xml
        '
        Me.dbg_arquivo_xml.BackgroundColor = System.Drawing.Color.White
        Me.dbg_arquivo_xml.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_arquivo_xml.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_arquivo_xml.Location = New System.Drawing.Point(8, 7)
        Me.dbg_arquivo_xml.Name = "dbg_arquivo_xml"
        Me.dbg_arquivo_xml.Size = New System.Drawing.Size(755, 410)
        Me.dbg_arquivo_xml.TabIndex = 0
        '
        'frm_mostra_xml_venda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(768, 493)
        Me.Controls.Add(Me.dbg_arquivo_xml)
        Me.Name = "frm_mostra_xml_venda"
        Me.Text = "frm_mostra_xml_venda"
        CType(Me.dbg_arquivo_xml, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dbg_arquivo_xml As DataGridView
End Class
