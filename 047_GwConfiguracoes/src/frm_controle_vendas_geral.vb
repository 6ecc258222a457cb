' Declares the DevExpress editors (check boxes, a combo box and a text edit) and their layout
' items for a designer-generated form, plus a private cls_configuracao field shared by all parts
' of this partial class.
Imports GwUtil
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_controle_vendas_geral
    Inherits System.Windows.Forms.Form

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lciPenduraPadrao As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' WithEvents lets handlers bind to these controls through Handles clauses, and Friend makes
    ''' them reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents chkIgnorarEspeciais As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciIgnoraEspeciais As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The selectable entries of this ComboBoxEdit are not set by these declarations.
    ''' </summary>
    Friend WithEvents cmbLayoutListaLancamento As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciLayoutListaLancamento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkReciboExibirCodigoBarras As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReciboExibirModulo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtDescricaoModulo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciDescricaoModulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkDestacarAutoAtendimentoProducao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciDestacarAutoAtendimento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkTransferennciaImprimirProducao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciTransferennciaImprimirProducao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkFocarTelaVenda As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem44 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Declared without WithEvents, so it raises no handled events.
    ''' </summary>
    Private configuracao As cls_configuracao

End Class
