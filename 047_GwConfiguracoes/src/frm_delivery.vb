' Declares the controls of a Windows Forms dialog arranged with the DevExpress layout control.
' Editors such as buttons, check boxes and combo boxes appear next to LayoutControlItem fields
' that host them. Groups, a tabbed group, a separator and empty-space items shape the arrangement.
' The DesignerGenerated attribute marks the class for the Windows Forms Designer. The WithEvents
' declarations let Handles clauses bind to each control's events, and configuracao is the only
' field that is not a control.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_delivery
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A LayoutControlGroup contains layout items and nested groups, so everything placed in it is
    ''' arranged within the group's bounds.
    ''' </summary>
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Each editor is placed in the dialog by a LayoutControlItem that hosts it, so the layout
    ''' control decides its position and size rather than the editor's own Location.
    ''' </summary>
    Friend WithEvents btnTestImpressoraExpedicao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnTestImpressoraCopia As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnSalvar As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A SimpleSeparator draws a thin dividing line between neighbouring layout items and hosts no
    ''' control.
    ''' </summary>
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    ''' <summary>
    ''' EmptySpaceItem entries fill free cells of the layout so that neighbouring items keep their
    ''' size and position, and they host no control.
    ''' </summary>
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A TabbedControlGroup shows its child LayoutControlGroups as tab pages, and only one page is
    ''' visible at a time.
    ''' </summary>
    Friend WithEvents TabbedControlGroup4 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A ComboBoxEdit exposes the chosen entry through EditValue, which is Nothing until an entry
    ''' is selected or a value is assigned.
    ''' </summary>
    Friend WithEvents cboLayoutPedido As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciPedidoLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboLayoutExpedicao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciLayoutExpedicao As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A CheckEdit reports its state through Checked; unless AllowGrayed is turned on, it only
    ''' holds True or False.
    ''' </summary>
    Friend WithEvents chkTaxaCupomFiscalAcrescimo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnProvedor As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkNaoDespacharMktPlace As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciChkNaoDespacharMktpPace As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The label model, printer and copies editors below are declared alongside this check box.
    ''' Each one has its own lci layout item.
    ''' </summary>
    Friend WithEvents chkEtiqueta As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciEtiquetadora As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboEtiquetaVias As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboEtiquetaImpressora As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboEtiquetaModelo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciEtiquetaModelo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciEtiquetaImpressora As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciEtiquetaVias As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cboColunas As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkNaoControlarAreaAtendimento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciNaoControlaArea As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkPrecoZeroExpedicao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboLayoutListagemPedidos As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' This field is not WithEvents, so no Handles clause can bind to its events. It is Nothing
    ''' until something assigns it, so any member access before that throws a
    ''' NullReferenceException.
    ''' </summary>
    Private configuracao As cls_configuracao

End Class
