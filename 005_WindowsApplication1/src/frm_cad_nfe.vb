' Declares the controls and state for a Windows Forms form that is split across partial class
' parts. It holds a button, labels, two combo boxes, two panels, and text columns for two sets of
' grid data: one for due dates, amounts and installments, and one for item lines with codes,
' quantities, values and tax fields. Every control is a Friend WithEvents field, so handlers in
' any part of the class can attach to it with Handles clauses. Four private fields hold a number,
' two strings and a flag that all parts of the class share.
Imports SyroVo
Imports System.Windows.Forms
Imports System.ComponentModel
Imports TalroLio


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_cad_nfe
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' Both totals are Label controls, so the user cannot type into them; they change only when
    ''' code sets their Text.
    ''' </summary>
    Friend WithEvents txt_vlr_total_nf As System.Windows.Forms.Label
    Friend WithEvents txt_vlr_total_prod As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmb_tipo_emissao As System.Windows.Forms.ComboBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents cmb_tipo_pagamento As System.Windows.Forms.ComboBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents dbg_data_vencimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dbg_valor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ParcelaPagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents numero_nf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodProduto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao_poduto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents unidade_medida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents quantidade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VlrUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VlrTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NCMSH As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CFOP_PROD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ORIG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SITPIS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SITCOFINS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PERCICMS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VLRICMS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OUTRASDESPESAS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Class-level Dim fields are Private and start as 0, Nothing and False. Code that reads them
    ''' before assigning them sees those defaults.
    ''' </summary>
    Dim NNotaFiscal As Long
    Dim MensErro As String
    Dim SMensagem As String
    Dim bContinua As Boolean

End Class
