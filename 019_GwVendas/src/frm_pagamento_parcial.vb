' Declares the controls and layout of a DevExpress form, together with designer-style cleanup of
' its component container. The controls sit inside three layout controls: a header with a title
' and a close button, a body with grids, labels, a lookup and text fields, and a footer with
' buttons. Each control is a Friend WithEvents field, so handlers with Handles clauses can bind to
' it and code in the same assembly can reach it. The form also holds a list of cls_calculo_parcial
' items as state shared across its members.
Imports DevExpress.XtraEditors.Repository
Imports TorvaBex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_pagamento_parcial
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the container throws, so
        ' the form's own resources are still released.
        Try
            ' Managed components are released only on an explicit Dispose, when disposing is True,
            ' and never from finalization. The Nothing check covers a form whose container was
            ' never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The disposing flag is passed through unchanged so the base form applies the same
            ' managed or unmanaged distinction.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Like every field here, this uses WithEvents, so assigning a new instance detaches handlers
    ''' from the old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Each GridControl is paired with the GridView declared after it, which is the view that
    ''' displays and edits its rows.
    ''' </summary>
    Friend WithEvents grdControlPagamentos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPagamentos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblTotalVenda As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalConsumo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboPagamento As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblTroco As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdControlProdutosPagos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutosPagos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlClientesPagos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewClientesPagos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' These three footer buttons and the print button on the comprovante field are all of the
    ''' GwContoles.GwBotoesRodape type. Their layout items are lciBtnNovo, lciBtnConfirma and
    ''' lciBtnExcluir.
    ''' </summary>
    Friend WithEvents btnExluir As GwContoles.GwBotoesRodape
    Friend WithEvents btnGravar As GwContoles.GwBotoesRodape
    Friend WithEvents GwBotoesRodape1 As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnNovo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents espacoEsquerdo As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciBtnConfirma As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnExcluir As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcBaseCabecalho As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnFechar As GwBotaoMenuFechar
    Friend WithEvents lblTitulo As GwTituloSuperiorBranco
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciLblTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The GwTextComLinha fields for mesa, nome, valor and, below, quantidade de pessoas each sit
    ''' in their own layout item.
    ''' </summary>
    Friend WithEvents gwTxtMesa As GwTextComLinha
    Friend WithEvents gwTxtNome As GwTextComLinha
    Friend WithEvents gwTxtValor As GwTextComLinha
    Friend WithEvents lcgTabLancamento As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciPagamentoLook As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciProdutos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPagamentos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTroco As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTotalVenda As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTotalConsumo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtMesa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtNome As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtValor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gwTxtQtdPessoas As GwTextComLinha
    Friend WithEvents lciTxtQtdPessoas As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblTotalPago As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRestante As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnImprimirComprovante As GwContoles.GwBotoesRodape
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' This field is declared without New, so it stays Nothing until it is assigned. Any member
    ''' that reads it before then must check it for Nothing.
    ''' </summary>
    Dim Dados As List(Of cls_calculo_parcial)

End Class
