' Declares the fields of a DevExpress form that is split across partial class files: layout items
' and groups, a tabbed layout group, a grid control with a grid view, a radio group, a text
' editor, a status bar label and some private working state. Nothing here executes. The WithEvents
' fields let methods with Handles clauses in this class receive events from those controls.
Imports DevExpress.XtraEditors
Imports GwEnum
Imports GwUtil

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_cadastro_grupo_fiscal
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lciInterestadualAliquotaEnvolvida As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciInterestadualAliquotaProvisoria As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents rdoGrpNfeSat As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtFCPInterestadual As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciInterestadualFCP As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlGrupoFiscal As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewGrupoFiscal As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciRdoGrpNfeSat As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDescricaoGrupo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciEstadoOrigem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciEstadoDestino As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTabImpostos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdGrupoFiscal As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' A Dim at class level is Private, so only this form can read or set the current operation
    ''' mode.
    ''' </summary>
    Dim acaoForularios As OperacoesFormularioEnum

    ''' <summary>
    ''' PIS and COFINS each keep their own base calculation and aliquota sub-form references of the
    ''' same two form types, so each tax has its own field to hold an instance.
    ''' </summary>
    Private frmBaseCalculoPis As frm_cadastro_grupo_fiscal_base_calculo
    Private frmAliquotaPis As frm_cadastro_grupo_fiscal_Pis_Cofins_01_02_03_99
    Private frmBaseCalculoCofins As frm_cadastro_grupo_fiscal_base_calculo
    Private frmAliquotaCofins As frm_cadastro_grupo_fiscal_Pis_Cofins_01_02_03_99

    ''' <summary>
    ''' These editors are private fields without WithEvents, so no Handles clause can bind to their
    ''' events and any handler must be attached with AddHandler.
    ''' </summary>
    Dim txtAliquotaImposto As DevExpress.XtraEditors.TextEdit
    Dim txtAliquotaImpostoPis As DevExpress.XtraEditors.TextEdit
    Dim txtAliquotaImpostoCofins As DevExpress.XtraEditors.TextEdit
    Dim txtAliquotaImpostoIpi As DevExpress.XtraEditors.TextEdit
    Dim txtPercentualReducaoBaseCalculo As DevExpress.XtraEditors.TextEdit
    Dim txtPercentualDiferenciamento As DevExpress.XtraEditors.TextEdit
    Dim txtFundoCombatePobreza As DevExpress.XtraEditors.TextEdit
    Dim txtFundoCombatePobrezaRetidoSt As DevExpress.XtraEditors.TextEdit
    Dim txtvalorAdicionadoIcms As DevExpress.XtraEditors.TextEdit
    Dim txtPercentualReducaoBaseCalculoSt As DevExpress.XtraEditors.TextEdit
    Dim txtAliquotaImpostoIcms As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Like the text editors above, these combo boxes and the memo are Nothing until assigned, so
    ''' code that reads them must run after they are set.
    ''' </summary>
    Dim cmbCfopDentro As DevExpress.XtraEditors.ComboBoxEdit
    Dim cmbCfopFora As DevExpress.XtraEditors.ComboBoxEdit
    Dim cmbNaturezaOperacao As DevExpress.XtraEditors.ComboBoxEdit
    Dim cmbMotivoDezoneracao As DevExpress.XtraEditors.ComboBoxEdit
    Dim memMensagemObrigatoria As DevExpress.XtraEditors.MemoEdit
End Class
