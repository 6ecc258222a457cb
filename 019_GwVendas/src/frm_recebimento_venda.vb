' Declares, for a DevExpress XtraForm partial class, several buttons, a panel, a text box and a
' label with their layout items, plus private fields for fintech operations, a list of sale
' records, loyalty configuration, a payment id array and two flags.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports System.Net.Http
Imports DevExpress.XtraSplashScreen
Imports Newtonsoft.Json


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_recebimento_venda
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers for these controls bind with a Handles clause; most controls here
    ''' are followed by the LayoutControlItem that places them in the form's layout.
    ''' </summary>
    Friend WithEvents lciBtnBaixaSemServico As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnIdentificacaoCliente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnIdentificacaoCliente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnRecebimentoSemImpressao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnReceberFidelidade As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Panel1 As Panel
    Friend WithEvents txtVoucherFidelidade As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciVoucherFidelidade As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnEstacionamento As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciEstacionamento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblEstacionemto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciLabelEstacionamento As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Fields declared with Dim in a class are private; none is initialized here, so references
    ''' start as Nothing and the Boolean flags as False.
    ''' </summary>
    Dim fintechs As GwFintech.FintechOperacoes.Funcoes

    Dim listagemAgrupamento As List(Of GwOffice.Models.gw_vendas)

    Private _fidelidadeConfig As GwFidelidadeDll.Models.cls_Config_Fidelidade
    Dim baixaFidelidade As Boolean
    ''' <summary>
    ''' idPagTed has no bounds, so it stays Nothing until an array is assigned or ReDim is used;
    ''' reading its Length before then throws.
    ''' </summary>
    Dim idPagTed() As Integer
    Dim DescontoIfood As Boolean


End Class
