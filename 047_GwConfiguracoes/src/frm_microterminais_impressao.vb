' Declares the fields of a Windows Forms form whose controls are DevExpress editors, buttons and a
' grid, arranged by DevExpress layout groups, tabbed groups, layout items and empty space items.
' Every control field is Friend WithEvents, so code in the same assembly can reach it and Handles
' clauses can bind to its events, while the configuration field stays private. No field is created
' or assigned here, so each one stays Nothing until something sets it.
Imports GwCadastro
Imports DevExpress.XtraEditors
Imports MireVel
Imports GwEnum
Imports GwDllImpressor

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_microterminais_impressao
    Inherits System.Windows.Forms.Form

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These combo fields are WithEvents, so assigning a new editor to one moves any Handles-bound
    ''' event handlers from the old instance to the new one, and assigning Nothing unhooks them.
    ''' </summary>
    Friend WithEvents cmbIpCaixa As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbBipCaixa As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbEspacamentoCaixa As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbComunicacaoCaixa As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A TabbedControlGroup shows its child LayoutControlGroups as tab pages, one at a time; this
    ''' form declares two such groups, this one and TabbedControlGroup3.
    ''' </summary>
    Friend WithEvents abaPrincipal As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents abaImpressoraProducao As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents abaProducao As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblIpProducao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem59 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem60 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' EmptySpaceItem fields hold no control; in a DevExpress layout they only fill cells so that
    ''' neighbouring items keep their positions and sizes.
    ''' </summary>
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TabbedControlGroup3 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents abaProducao1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblIpCaixa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A handler bound to this button's Click with Handles fires only while the field refers to the
    ''' button instance that is actually on the form.
    ''' </summary>
    Friend WithEvents btnTestCaixa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The GridControl hosts views and the GridView type shows rows as a table; keeping the view in
    ''' its own field lets code reach its rows and columns without going through the control.
    ''' </summary>
    Friend WithEvents grdControlTerminal As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewTerminal As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents abaListagem As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbSetorEstoque As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Only the cashier and production printers have a columns combo.
    ''' </summary>
    Friend WithEvents cboColunasCaixa As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Declared as ComboBoxEdit like cboColunasCaixa, so both column choices are read and set
    ''' through the same editor members.
    ''' </summary>
    Friend WithEvents cboColunasProducao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Dim at class level makes this field Private, so other types in the assembly cannot reach it,
    ''' unlike the Friend controls above. It holds Nothing until it is assigned.
    ''' </summary>
    Dim configuracao As cls_configuracao
End Class
