' Declares the designer-held half of a DevExpress XtraForm. Its fields are text boxes, footer
' buttons, date and time editors, combo boxes, a grid and the DevExpress layout items that place
' them. The DesignerGenerated attribute marks the class as generated, so the designer may rewrite
' these declarations. WithEvents lets handlers in another part of this partial class subscribe
' with Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_portaria_validacao
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A LayoutControlItem places one control inside a DevExpress LayoutControl and supplies that
    ''' control's caption and size rules. The control itself stays a separate field.
    ''' </summary>
    Friend WithEvents lciTxtProcura As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gwTxtQuantidade As GwTextComLinha30
    Friend WithEvents lciTxtQuantidade As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gwtxtCriterioProcura As GwTextComLinha30
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GwBotoesRodape1 As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnVincularDependente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gwTxtMesa As GwTextComLinha30
    Friend WithEvents lciTxtMesa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GwBotoesRodape2 As GwContoles.GwBotoesRodape
    Friend WithEvents lcibtnMapaMesas As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtLimite As GwTextComLinha30
    Friend WithEvents lciLimite As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnLimiteCartao As GwContoles.GwBotoesRodape
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The GridControl only hosts the data. Columns, rows and row events belong to the GridView
    ''' declared next, so handlers for rows or cells attach to the view, not to the control.
    ''' </summary>
    Friend WithEvents grdControlCartoesBaixados As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewCartoesBaixados As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' The search range is split across separate DateEdit and TimeEdit editors, so a full start or
    ''' end moment needs both the date and the time value.
    ''' </summary>
    Friend WithEvents btnBuscaPorData As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dateDataBase As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' A TabbedControlGroup shows its child LayoutControlGroups as tabs, with one tab's contents
    ''' visible at a time.
    ''' </summary>
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents lcgCartoesBaixados As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnBuscar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataBaseCartoes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgCartoesValidados As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciGridCartoes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' An EmptySpaceItem takes up room in the layout without holding any control.
    ''' </summary>
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents tedHora As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dtFinal As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lciDataBaseCartoes1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tedFinal As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A ComboBoxEdit keeps its choices in Properties.Items, and its EditValue holds the current
    ''' choice.
    ''' </summary>
    Friend WithEvents cboSexo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciSexo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboOndeConheceu As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciOndeConheceu As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' This name contains a non-ASCII character, which Visual Basic accepts in identifiers; every
    ''' reference to it must spell it exactly the same way.
    ''' </summary>
    Friend WithEvents btnEndereço As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Layout items with numbered names are still referenced from the layout tree, so renaming one
    ''' means changing every reference the designer keeps to it.
    ''' </summary>
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem

End Class
