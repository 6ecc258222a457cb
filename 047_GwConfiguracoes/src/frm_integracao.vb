' Declares the controls of the partial form class frm_integracao: DevExpress check boxes, combo
' boxes, text boxes and a button, each placed by a layout item, plus one cls_configuracao field.
' Because the class is partial, these fields are shared with the class's other parts.
Imports MireVel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_integracao
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these items' events through Handles clauses.
    ''' </summary>
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' EmptySpaceItem fields hold no editor and only fill space in the layout.
    ''' </summary>
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkValetHabilitar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cboEmpresaValet As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciEmpresa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtChaveKey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciChaveKey As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkComprovanteValet As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Declared WithEvents, so a Click handler can attach with a Handles clause.
    ''' </summary>
    Friend WithEvents btnAtualizarConvenio As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnAtualizar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboSolicitarVeiculo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciSolicitarVeiculo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtNomeLoja As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciTxtNomeLoja As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Dim at class level makes this field private to the form, and it stays Nothing until
    ''' assigned.
    ''' </summary>
    Dim configuracao As cls_configuracao
End Class
