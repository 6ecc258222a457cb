' Declares, as fields of a partial DevExpress form class, the controls and state that the class's
' code works on. A navigation bar holds items in one group, and a tabbed layout holds a history
' page with two date editors, a search button and a tile grid. A status bar holds text items and
' two progress editors, and two checked-combo editors accept several values each. Marking a field
' WithEvents lets Handles clauses bind handlers to that field's events.
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Imports Newtonsoft.Json

Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Imports RestSharp

Imports GwUtil
Imports CytaRio
Imports GwLicenca.Gw
Imports MireVel
Imports GwEnum

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_operadores_perfil
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new instance detaches Handles-bound
    ''' handlers from the old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents btnBarNfe As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents btnBarOrcamento As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents btnBarPortaria As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents btnBarRelatorios As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents btnBarVendas As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarGroupPermissoes As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navBarCtrlPerfil As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl

#Region "Historico"
    Friend WithEvents dtpDataFinalHistorico As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpDataInicialHistorico As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnPesquisarHistorico As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A GridControl can own several views, but it displays only its MainView, so the tile view and
    ''' GridView1 do not both show at once.
    ''' </summary>
    Friend WithEvents tlGrdControlHistorico As DevExpress.XtraGrid.GridControl
    Friend WithEvents tlGrdViewHistorico As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents lcAbaHistorico As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciDtpDataFinal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDtpDataInicial As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnPesquisarHistorico As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdHistorico As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
#End Region

    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Tile view columns take their values from the grid's data source by FieldName, not by the
    ''' field name declared here.
    ''' </summary>
    Friend WithEvents codigo_operador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome_operador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents datahora As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome_perfil As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents grdUsuariosNomeOperador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents grdUsuariosCodigoOperador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents grdUsuariosDataAtualizacao As DevExpress.XtraGrid.Columns.TileViewColumn
    ''' <summary>
    ''' A BarStaticItem only displays its caption and raises no edit events, so the status text is
    ''' set from code.
    ''' </summary>
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblStatusGravacao As DevExpress.XtraBars.BarStaticItem

    Friend WithEvents btnEditar As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarEditItem shows the editor described by its Edit repository item, and its EditValue
    ''' holds the shown value.
    ''' </summary>
    Friend WithEvents pgbStatus As DevExpress.XtraBars.BarEditItem
    ''' <summary>
    ''' A marquee progress bar animates without a position, so it has no percentage to report.
    ''' </summary>
    Friend WithEvents RepositoryItemMarqueeProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar
    Friend WithEvents pgbStatusLoad As DevExpress.XtraBars.BarEditItem
    ''' <summary>
    ''' A plain progress bar shows a position between its minimum and maximum.
    ''' </summary>
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    ''' <summary>
    ''' A GroupControl draws a captioned frame around child controls, and the three buttons below
    ''' are the kind of control it can hold.
    ''' </summary>
    Friend WithEvents grpBotoesPerfisPreCadastros As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnGerente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCaixa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAdm As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBarBackOffice As DevExpress.XtraNavBar.NavBarItem
    ''' <summary>
    ''' A TabbedControlGroup shows one of its page groups at a time, chosen by its selected tab.
    ''' </summary>
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Each LayoutControlItem wraps one control, and the layout control sets that control's size
    ''' and position, overriding the control's own bounds.
    ''' </summary>
    Friend WithEvents lciComboPerfil As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCheckMaster As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciHistorico As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGridPerfil As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents nome_operador_alteracao As DevExpress.XtraGrid.Columns.TileViewColumn
    ''' <summary>
    ''' CheckedComboBoxEdit allows several items to be checked at once, so this editor can hold more
    ''' than one store.
    ''' </summary>
    Friend WithEvents chkCboLojas As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents lciLojas As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' This is a CheckedComboBoxEdit despite the cbo prefix, so more than one stock location can be
    ''' checked at once.
    ''' </summary>
    Friend WithEvents cboEstoque As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents lciEstoque As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' A class-level Dim field is Private and stays Nothing until assigned, so any access before an
    ''' assignment raises a NullReferenceException.
    ''' </summary>
    Dim ImagemLista As ImageList

    ''' <summary>
    ''' An enum field starts at the enum's zero value, whether or not a member is defined with that
    ''' value.
    ''' </summary>
    Dim acaoFormulario As OperacoesFormularioEnum


End Class
