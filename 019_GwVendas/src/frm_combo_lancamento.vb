' Designer-generated half of a DevExpress form, holding the declarations for its controls. A main
' layout holds a navigation frame with three pages, a tile-view product grid, a tile menu bar and
' a total label. A separate title layout holds a close button, and inputs for code, quantity and
' observation sit beside description, unit and price labels. Three public fields carry a main
' product code, a base quantity and a special-product option for the form's other partial code to
' use.
Imports GwCadastro

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_combo_lancamento
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True) and only if the
            ' designer created a container, so nothing is disposed here during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Hosts the three NavigationPage fields declared below (montagem, obrigatório, adicionais),
    ''' with only one page visible at a time.
    ''' </summary>
    Friend WithEvents navFrame As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents pagMontagem As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents pagObrigatorio As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents lciFrame As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents lciGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tvProdutos As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents pagAdicionais As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents tbMenu As DevExpress.XtraBars.Navigation.TileBar
    Friend WithEvents lciMenu As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The five TileViewColumn fields from here use the column type of a TileView, and tvProdutos
    ''' is the only tile view declared on this form.
    ''' </summary>
    Friend WithEvents descricao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents btnExcluir As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents sequencia As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents qtd As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents obs As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciTotal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnFechar As GwBotaoMenuFechar
    Friend WithEvents tituloForm As GwTituloSuperiorBranco
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciBarra As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboObservacao As GwComboComLinha
    Friend WithEvents txtQtd As GwTextComLinha
    Friend WithEvents txtCodigo As GwTextComLinha
    Friend WithEvents lciCodigo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciQtd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciObs As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblDescricao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciDescricao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblPrecoVenda As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUnidade As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciUnidade As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPrecoVenda As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' These public fields have no initializer, so each holds its type's default value until a
    ''' caller assigns it. Note that the product code is typed as Double.
    ''' </summary>
    Public codigoProdutoPrincipal As Double
    Public qtdBaseProduto As Double
    Public opcaoProduto As GwCadastro.OpcaoProdutosEspeciais

End Class
