' Declares the fields of a designer-generated partial form: DevExpress layout items, empty-space
' items, groups, text and combo editors, one button, and a configuration object. The layout items
' arrange and caption the editors inside the form's layout. The editors and the button are what
' the user works with. Each control is declared Friend WithEvents, so other code in the assembly
' can reach it and any method of the class can attach to its events with a Handles clause.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports CytaRio
Imports GwUtil.PaisRegiao

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_microterminais
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These layout items only position and caption controls inside the layout. They hold no data
    ''' of their own, so renaming or regrouping them changes appearance, not values.
    ''' </summary>
    Friend WithEvents LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem49 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem54 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' An EmptySpaceItem fills blank space in the layout so that neighbouring items keep their
    ''' place when the form is resized.
    ''' </summary>
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem51 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A TabbedControlGroup shows its child groups as tab pages, so at any moment only the selected
    ''' page's items are visible to the user.
    ''' </summary>
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Setting a layout item's Visibility hides its caption and its editor together, and the layout
    ''' closes the gap. Hiding only the editor leaves the caption showing.
    ''' </summary>
    Friend WithEvents lciModulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Because this button is declared WithEvents, a method marked Handles SimpleButton1.Click runs
    ''' when it is pressed.
    ''' </summary>
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A ComboBoxEdit offers the entries in its Properties.Items list. Users may also type text not
    ''' in that list unless its TextEditStyle blocks typing.
    ''' </summary>
    Friend WithEvents cmbModeloTerminal As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A TextEdit hands back its content as text, so callers must parse and validate any address or
    ''' number read from it.
    ''' </summary>
    Friend WithEvents txtEnderecoIpTerminal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtMtIp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciIpMt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtPortaMicroterminal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciPortaMt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtLinha1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciTexto1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Whatever this combo shows is stored in EditValue as an Object, so readers must convert it to
    ''' the type they need.
    ''' </summary>
    Friend WithEvents cmbTempoExibi As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciTempoExibi As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtLinha2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciTexto2 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' EditValue is Nothing until an item is chosen or assigned, so code that reads it must handle
    ''' that case.
    ''' </summary>
    Friend WithEvents cboProtocolo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciProtocolo As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' This field stays Nothing until code assigns it. Any member access before that throws a
    ''' NullReferenceException.
    ''' </summary>
    Private configuracao As cls_configuracao

End Class
