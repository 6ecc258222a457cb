' Designer-side declarations for a DevExpress XtraForm that shows two grids: a pending grid and a
' generated grid. The generated grid comes with filter editors: a date range, a filter-option
' combo, a criterion text box, a deleted-records checkbox and a search button. Ribbon groups offer
' cancelling, printing and email actions. Private helper-object fields and store and operator
' identity fields complete the class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_nfse_emissor
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring controls Friend WithEvents lets any method attach to their events with a Handles
    ''' clause. When a field is reassigned, those handlers move to the new control.
    ''' </summary>
    Friend WithEvents grdViewPendente As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lciPendentes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtValorManual As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciValorManual As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabGeradas As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBaseGeradas As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlGeradas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewGeradas As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' The start and end dates are independent DateEdit controls, so no ordering between them is
    ''' enforced by these declarations.
    ''' </summary>
    Friend WithEvents dtFinal As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtInicial As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cboOpcaoFiltro As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtCriterio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciCriterio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciOpcaoProcura As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataInicial As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataFinal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnPesquisa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnFiltro As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCancelarNFSe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpCancelarNFSe As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents chkExcluidos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciExcluidos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnImprimirListagem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpImprimirGeradas As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' This BarSubItem opens a drop-down of bar items instead of raising a single action like the
    ''' BarButtonItem fields.
    ''' </summary>
    Friend WithEvents btnImpressaoMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnImpressaoListagemMenu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImpressaoDanfe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImpressaoLink As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEmail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpEmail As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    ''' <summary>
    ''' These helper objects are declared without New, so each is Nothing until assigned. Calling a
    ''' member on one before then throws NullReferenceException.
    ''' </summary>
    Private licenca As GwLicenca.Gw.Licenca
    Private utilitarios As CytaRio.Funcoes
    Private configuracao As MireVel.Configuracao.Funcoes
    Private cadastro As GwCadastro.Operacoes
    Private fiscal As GwFiscal.Emissor.Funcoes

    ''' <summary>
    ''' These fields start as 0, 0 and Nothing until something sets them.
    ''' </summary>
    Private _idLoja As Long
    Private _codigoOperador As Long
    Private _nomeOperador As String

End Class
