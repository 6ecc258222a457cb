' Declares one designer-marked part of a DevExpress touch form: the layout-view fields and columns
' of a card-style grid, a timer, repository editors, and private state. That state covers the
' selected row, typed barcode text and automatic-entry settings. The WithEvents declarations let
' the class's other partial code attach handlers through Handles clauses.
Imports DevExpress.XtraEditors.Repository
Imports GwOffice.Models

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_mesa_cartao_balcao_touch
    Inherits DevExpress.XtraEditors.XtraForm

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend makes each field reachable from anywhere in the assembly, and WithEvents lets any
    ''' part of this partial class bind to its events through Handles.
    ''' </summary>
    Friend WithEvents layoutViewField_columnBtnExcluiObs As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_columnCodigoProduto As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_columnSubgrupo As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_columnExcluido As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_columnDesconto As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_columnTipoProduto As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents lvBtnEdit As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_columnPrincipalId As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_columnQuantidadeTexto As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_columnCodigoAtendente As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_columnNomeAtendente As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_columnDataPedido As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_columnPedidoFinalizado As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_columnMesa As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_columnPosicao As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents LayoutViewCard1 As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    ''' <summary>
    ''' An EmptySpaceItem only fills space in a layout and holds no data.
    ''' </summary>
    Friend WithEvents item2 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A LayoutViewColumn binds data, and a LayoutViewField is the slot a column occupies on a
    ''' card.
    ''' </summary>
    Friend WithEvents columnObrigatorioId As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_LayoutViewColumn1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents columnAdicionaisId As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_LayoutViewColumn1_1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents tmrSpoolImpressor As Timer

    ''' <summary>
    ''' These fields start at their defaults until assigned: 0, Nothing, False, 0D and False. So the
    ''' barcode text is Nothing, not an empty string, before anything is typed.
    ''' </summary>
    Private linhaSelecionadaGrid As Integer
    Private strCodigoBarrasDigitado As String
    Private lancarProdutoAutomatico As Boolean
    Private qtdAutomaticaLancamento As Decimal
    Private FromularioInstanciado As Boolean
    ''' <summary>
    ''' Dim at class level is Private. These repository items are not WithEvents, so their events
    ''' can only be attached with AddHandler. btn below is WithEvents and can use Handles. CriaGrid
    ''' configures them and puts them on the grid's columns.
    ''' </summary>
    Dim rpBtn As New RepositoryItemButtonEdit
    Dim rpBtn2 As New RepositoryItemButtonEdit
    Dim rpBtn3 As New RepositoryItemButtonEdit
    Dim rpBtn4 As New RepositoryItemButtonEdit
    Dim rpChk As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' The cart cards ticked on the touch screen; emptied whenever the list of items is reloaded.
    ''' </summary>
    Private ProdutosSelecionados As New List(Of gw_vendas)

End Class
