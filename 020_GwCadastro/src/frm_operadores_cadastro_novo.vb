' Holds part of a DevExpress XtraForm class marked as designer-generated. It declares the form's
' ribbon page groups, a bar button, layout items and groups, a label and a button, plus a private
' field recording the form's current operation as an OperacoesFormularioEnum value.
Imports DevExpress.XtraEditors
Imports GwLicenca
Imports CytaRio
Imports GwEnum
Imports MireVel
Imports GwCadastro.frm_cliente_cadastro_novo
Imports DevExpress.PivotGrid.PivotTable
Imports GwCadastro.frm_produto_estoque_movimentacao_nova
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_operadores_cadastro_novo
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is Friend WithEvents, so methods of this class can attach handlers to it
    ''' with Handles clauses, and code in the same assembly can reach it.
    ''' </summary>
    Friend WithEvents rbnGrpBtnSenha As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblBiometria As Label
    Friend WithEvents lciLblBiometria As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnBuscarCep As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBuscarCep As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A TabbedControlGroup shows its child LayoutControlGroup items as tabs.
    ''' </summary>
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciObservacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrpEndereco As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrpContatos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A BarButtonItem appears on the ribbon only once it is linked into a page group's ItemLinks.
    ''' </summary>
    Friend WithEvents btnOperadoresLive As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgOperadoresLive As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    ''' <summary>
    ''' The acaoFormulario field is declared with Dim, which makes it private to this class. Until
    ''' it is assigned, it holds the OperacoesFormularioEnum member whose value is 0.
    ''' </summary>
    Dim acaoFormulario As OperacoesFormularioEnum

End Class
