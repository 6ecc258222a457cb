' Declares the controls of a Windows Forms form built with DevExpress: combo boxes, a check box, a
' button, a label and a grid with its view, alongside layout control items, two layout groups and
' empty space items. Every control field is Friend and WithEvents, so code elsewhere in the
' assembly can reach them and handlers can bind to their events. One private field holds a
' cls_configuracao reference that nothing declared here initializes.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_impressora_producao
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents attaches any method whose Handles clause names this field to the combo box's
    ''' events, and assigning a new instance to the field moves those handlers over to it.
    ''' </summary>
    Friend WithEvents cmbComunicacaoProducao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' This field is a layout item like its neighbours, not a LabelControl; LabelControl3 is the
    ''' only label control declared.
    ''' </summary>
    Friend WithEvents lblIpProducao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents abaProducao As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cmbTentativasImpressao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControl As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' A GridControl shows its data through a view, so column and row settings are set on this
    ''' GridView rather than on grdControl.
    ''' </summary>
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents abaListagem As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboLayoutImpressao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciLayoutImpressao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbSetorEstoque As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboColunas As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkObsSepada As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciobsseparada As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' At class level Dim makes this a Private field, and without WithEvents none of its events can
    ''' be bound through Handles.
    ''' </summary>
    Dim configuracao As cls_configuracao

End Class
