' Declares the controls of a Windows Forms settings form built with DevExpress editors: check
' boxes, text fields and combo boxes, each paired with a LayoutControlItem that places it in a
' layout control. The import brings the members of MDL_configuracao into scope without
' qualification, and the class also holds a cls_configuracao instance.
Imports MireVel.MDL_configuracao

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_controle_interno
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods elsewhere in the class handle these controls' events through Handles
    ''' clauses, and Friend exposes each control to the rest of the assembly.
    ''' </summary>
    Friend WithEvents chkGerenciaWhatsapp As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtLinkCardapioExterno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkCardapioExterno As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciChkCardapioExterno As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtLinkCardapioExterno As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciChkWhatsappGerencia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtDddGerencia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtTelefoneGerencia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboEstoquePadrao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciEstoquePadrao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbLayoutGuardiaoWeb As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkFtp1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lctFtp1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkFtp2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciFtp2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkFtp3 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' This is the only layout group declared here, unlike the single-control LayoutControlItem
    ''' fields around it.
    ''' </summary>
    Friend WithEvents lcgFtp As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFtp3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkAutoPagamento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciAutoPagamento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtValorMinimoBalcao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciValorMinimo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkAutoAtendimentoNotificaComandaBaixaMesa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Dim at class level makes this field Private, and it stays Nothing until something assigns
    ''' it.
    ''' </summary>
    Dim configuracao As cls_configuracao

End Class
