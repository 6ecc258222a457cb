' Declares, in a designer-generated partial of a Windows Forms form, the DevExpress grid, check
' boxes, text box, label and layout items, plus three fields for a configuration object, an
' ACBrBAL instance and a licence object.
Imports ACBrLib.Core.BAL
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_balanca
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The grid control shows its data through the grid view declared next; WithEvents lets methods
    ''' with Handles clauses receive their events.
    ''' </summary>
    Friend WithEvents grdControlCategoriaBalanca As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewCategoriaBalanca As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkBalancaExibirPeso As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalancaExibirUnitario As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalancaExibirTotal As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalancaImprimirComanda As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkBalancaNumeracaoAutomatica As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkPrecoFixo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCodigoPrecoFixo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciCodigoPrecoFixo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblDescricaoPrecoFixo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkExibirTotaisPedido As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciExibirTotalPedido As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Dim at class level makes these three fields private; they start as Nothing, so any member
    ''' that dereferences one before it is assigned throws NullReferenceException.
    ''' </summary>
    Dim configuracao As cls_configuracao
    ''' <summary>
    ''' The type is written with its full ACBrFramework.BAL namespace because it is not in the
    ''' imported ACBrLib.Core.BAL namespace.
    ''' </summary>
    Dim balancaAcbr As ACBrFramework.BAL.ACBrBAL
    Dim licenca As GwLicenca.Gw.Licenca

End Class
