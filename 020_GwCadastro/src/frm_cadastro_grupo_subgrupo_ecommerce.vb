' Declares the controls of a DevExpress ribbon form, plus one operation-mode field. The form holds
' a ribbon with new, save and back buttons and a status bar. A main data layout holds group,
' subgroup and category selectors and a category grid. It also holds seven weekday panels, each
' with an activation check and a start and end time editor. Being a Partial class, these
' declarations merge with the form's other partial declarations into a single form type. Every
' control is reached through these Friend fields.
Imports DevExpress.XtraBars
Imports System.Data.SqlClient


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_cadastro_grupo_subgrupo_ecommerce
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Fields declared WithEvents can be wired with Handles clauses, and assigning a new control to
    ''' one of them moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    ''' <summary>
    ''' RibbonControl1 owns the bar items btnNovo, btnGravar and btnVoltar. Each item is shown on
    ''' RibbonPage1 through a link in its own page group: rbnNovo, rbnGravar or rbnVoltar. Removing
    ''' a group hides that button but leaves the item in the ribbon.
    ''' </summary>
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rbnNovo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rbnGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    ''' <summary>
    ''' lcBase is the root layout container of the form body, and lcGrpBase is its root group. Every
    ''' lci item in the main layout places one control inside that group tree.
    ''' </summary>
    Friend WithEvents lcBase As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents lcGrpBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbnVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' The GridControl hosts the data, and grdViewCategoriaEcommerce is the view that defines its
    ''' columns and how rows are drawn. Column or row changes belong on the view, not the control.
    ''' </summary>
    Friend WithEvents grdControlCategoriaEcommerce As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewCategoriaEcommerce As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' A ComboBoxEdit keeps a plain item list, so the selected text itself is the value read back,
    ''' unlike the subgroup lookup.
    ''' </summary>
    Friend WithEvents cmbCategoria As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbGrupo As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' One GroupControl per weekday. Here they are declared from Saturday back to Sunday, so
    ''' declaration order does not give display order. Each panel hosts its own nested layout
    ''' control.
    ''' </summary>
    Friend WithEvents grpSabado As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpSexta As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpQuinta As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpQuarta As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpTerca As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpSegunda As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpDomingo As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' Each day repeats the same four parts: a nested layout control, its root group, an activation
    ''' CheckEdit and the layout item that places it. Container names vary, for example
    ''' lcBaseGrpDomingo against lcBaseSabado, so match the controls by day and not by a name
    ''' pattern.
    ''' </summary>
    Friend WithEvents lcBaseGrpDomingo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBaseDomingo As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' A CheckEdit exposes its state as the Boolean Checked property, which is what marks the day
    ''' active.
    ''' </summary>
    Friend WithEvents chkAtivarDomingo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciAtivarDomingo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseGrpSegunda As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents chkAtivarSegunda As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcGrpBaseSegunda As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciAtivarSegunda As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseSabado As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents chkAtivarSabado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcGrpBaseSabado As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciAtivarSabado As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' This panel and lcBaseQuarta are DataLayoutControl, while the other days use LayoutControl,
    ''' so code that walks all seven day panels cannot assume a single container type.
    ''' </summary>
    Friend WithEvents lcBaseSexta As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents chkAtivarSexta As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcGrpBaseSexta As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciAtivarSexta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseQuinta As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents chkAtivarQuinta As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcGrpBaseQuinta As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciAtivarQuinta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseQuarta As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents chkAtivarQuarta As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcGrpBaseQuarta As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciAtivarQuarta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseGrpTerca As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents chkAtivarTerca As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcGrpBaseTerca As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciAtivarTerca As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Each weekday has one activation check plus a start and an end TimeSpanEdit. Keep the seven
    ''' days matching when renaming, adding or removing a day's controls.
    ''' </summary>
    Friend WithEvents tseInicioDomingo As DevExpress.XtraEditors.TimeSpanEdit
    Friend WithEvents lciInicioDomingo As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A TimeSpanEdit holds a TimeSpan value, so an entry of 08:30 reads back as 8 hours and 30
    ''' minutes, not as a DateTime.
    ''' </summary>
    Friend WithEvents tseFinalSabado As DevExpress.XtraEditors.TimeSpanEdit
    Friend WithEvents tseInicioSabado As DevExpress.XtraEditors.TimeSpanEdit
    Friend WithEvents lciInicioSabado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFinalSabado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tseFinalSexta As DevExpress.XtraEditors.TimeSpanEdit
    ''' <summary>
    ''' Visual Basic names are case-insensitive, so tseIniciosexta and a reference spelled
    ''' tseInicioSexta are this same field.
    ''' </summary>
    Friend WithEvents tseIniciosexta As DevExpress.XtraEditors.TimeSpanEdit
    Friend WithEvents lciInicioSexta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFinalSexta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tseFinalQuinta As DevExpress.XtraEditors.TimeSpanEdit
    Friend WithEvents tseInicioQuinta As DevExpress.XtraEditors.TimeSpanEdit
    Friend WithEvents lciInicioQuinta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFinalQuinta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tseFinalQuarta As DevExpress.XtraEditors.TimeSpanEdit
    Friend WithEvents tseInicioQuarta As DevExpress.XtraEditors.TimeSpanEdit
    Friend WithEvents lciInicioQuarta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFinalQuarta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tseFinalTerca As DevExpress.XtraEditors.TimeSpanEdit
    Friend WithEvents tseInicioTerca As DevExpress.XtraEditors.TimeSpanEdit
    Friend WithEvents lciInicioTerca As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFinalTerca As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tseFinalSegunda As DevExpress.XtraEditors.TimeSpanEdit
    Friend WithEvents tseInicioSegunda As DevExpress.XtraEditors.TimeSpanEdit
    Friend WithEvents lciInicioSegunda As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFinalSegunda As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tseFinalDomingo As DevExpress.XtraEditors.TimeSpanEdit
    Friend WithEvents lciFinalDomingo As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A BarStaticItem shows text that cannot be clicked, so it only displays a value set from
    ''' code.
    ''' </summary>
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    ''' <summary>
    ''' Unlike the group and category combos, the subgroup is a LookUpEdit, which keeps a value
    ''' member apart from the text shown.
    ''' </summary>
    Friend WithEvents lkpSubgrupo As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' TabbedControlGroup1 shows its child groups as tabs, and LayoutControlGroup1 is one of those
    ''' tab pages inside the main layout.
    ''' </summary>
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' These layout items place the group combo, subgroup lookup and category combo in the main
    ''' layout. Deleting an item without its control leaves the control outside the layout.
    ''' </summary>
    Friend WithEvents lciCmbGrupo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciLkpSubgrupo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCmbCategoria As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' These items nest each weekday GroupControl, with its own inner layout, inside the main
    ''' layout. That gives two layout levels per day: lcBase outside and the day's layout control
    ''' inside.
    ''' </summary>
    Friend WithEvents lciGrpDomingo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrpSegunda As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrpTerca As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrpQuarta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrpQuinta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrpSexta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrpSabado As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' This item places the category grid in the main layout. Remove it together with the grid
    ''' fields above, or the grid is left unplaced.
    ''' </summary>
    Friend WithEvents lciGrdCategoriaEcommerce As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' This holds the enum's zero value until it is assigned.
    ''' </summary>
    Dim acaoFomulario As OperacoesFormularioEnum
End Class
