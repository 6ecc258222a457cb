' Declares the controls of a DevExpress product registration form: an e-commerce tab, a happy-hour
' tab, a deactivated check box and ribbon buttons for a digital menu, a sector menu and
' duplication. Each control is declared WithEvents, so Handles clauses can bind to its events. The
' class also keeps the form's operation mode and a product property that reads and writes through
' cadastro.
Imports CytaRio
Imports GwLicenca
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_cadastro_produto
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The e-commerce tab holds its own sale price, a one-line description and a multi-line
    ''' descriptive memo, each wrapped in a layout item.
    ''' </summary>
    Friend WithEvents tabEcommerce As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents lcBaseEcommerce As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgGrupoEcommerce As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtEcommercePrecoVenda As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciPrecoVendaApp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents txtEcommerceDescricao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciDescricaoEcommerce As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtEcommerceDescritivo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lciDescritivoEcommerce As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCardapioDigital As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnCardapioSetor As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The happy-hour tab pairs a combo box with an add button inside its own layout control.
    ''' </summary>
    Friend WithEvents tabHappyHour As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents lcBaseHappyHour As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cboHappyHour As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciTituloHappyHour As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnAdicionarHappy As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnHappy As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkDesativado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciDesativado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnDuplicar As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Holds the operation the form is performing, as a value of OperacoesFormularioEnum.
    ''' </summary>
    Private acaoFormulario As OperacoesFormularioEnum
    ''' <summary>
    ''' The form's product object: the one in cadastro, so Produtos and cadastro.Produtos are the same.
    ''' </summary>
    Private Property produtos As cls_produtos
        Get
            ' There is no backing field, so each read returns whatever cadastro holds at that
            ' moment.
            Return cadastro.Produtos
        End Get
        Set(value As cls_produtos)
            ' Assigning swaps the object stored on cadastro itself, so later reads through either
            ' name see the new object.
            cadastro.Produtos = value
        End Set
    End Property
End Class
