' Holds part of a partial DevExpress XtraForm class: control fields for a tab page that has its
' own LayoutControl, plus private fields for a MireVel configuration helper, a GwDllNFC.NFC
' object, the form's operation mode and a person type. Because the controls are declared
' WithEvents, Handles clauses anywhere in the class can bind to their events. Only declarations
' appear here, so no order of calls is set.
Imports System.Drawing.Image
Imports System.Net.Http
Imports ACBrLib.Core.NFe
Imports MireVel.Configuracao
Imports GwEnum.Cadastro.Clientes
Imports DevExpress.XtraLayout
Imports ACBrLib.Core
Imports DevExpress.XtraGrid.Views.Grid

Imports Newtonsoft.Json
Imports GwEnum.Cadastro
Imports GwEnum.Relatorios.ConfiguracoesSistema
Imports GwDllNFC


<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_clientes_cadastro_novo
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets any code in the same assembly read or replace these controls directly,
    ''' not just this form.
    ''' </summary>
    Friend WithEvents tabLimitePendura As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lcBaseLimitePendura As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgLimitePendura As DevExpress.XtraLayout.LayoutControlGroup

    Friend WithEvents lblFantasiaEmpresa As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodigoEmpresa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLimitePessoal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciLimitePessoal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciCodigoEmpresa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnProcuraEmpresa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnProcuraClientePendura As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboGruposPenduras As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciGrupoPendura As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblLimitePendura As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciLimiteGrupoPendura As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgGrupoPenduraEmpresa As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Re-assigning a WithEvents field detaches Handles-bound handlers from the old control and
    ''' attaches them to the new one.
    ''' </summary>
    Friend WithEvents btnNfc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciNfc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkClienteFidelidade As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciFidelidadeCheck As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnSaldo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciSaldoFidelidade As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' These private fields are not WithEvents, so their events cannot be wired with Handles
    ''' clauses, and each stays Nothing until assigned.
    ''' </summary>
    Private config As MireVel.Configuracao.Funcoes

    Private nfc As GwDllNFC.NFC

    Private acaoFormulario As OperacoesFormularioEnum

    Private TipoPessoa As TipoPessoaEnum


End Class
