' Declares the designer-built half of a DevExpress report form: a tile menu, a navigation-bar
' group that hosts a filter layout, and a report layout holding a grid and a chart. Each editor
' sits inside its own layout item, which gives it a caption and a position in the layout. The
' class also keeps fields for a printing document, its preview dialog and an image. It overrides
' Dispose to release the designer's component container before the base form's own cleanup.
Imports System.ComponentModel
Imports GwBusiness
Imports CytaRio
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports GwFidelidadeDLL
Imports GwEnum
Imports DevExpress.XtraPrinting
Imports DevExpress.LookAndFeel
Imports GwUtil
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports GwFinanceiro
Imports System.Runtime.CompilerServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the class attach event handlers to these controls;
    ''' removing it from a field named in a Handles clause makes the class fail to compile.
    ''' </summary>
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents tcMenu As DevExpress.XtraEditors.TileControl
    Friend WithEvents nbcFiltro As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents nbgFiltro As DevExpress.XtraNavBar.NavBarGroup
    ''' <summary>
    ''' The report layout group holds the results area: lciGrid wraps the grid control and its view,
    ''' and lciGrafico wraps the chart.
    ''' </summary>
    Friend WithEvents lcBaseRelatorio As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgRelatorio As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents chcGrafico As DevExpress.XtraCharts.ChartControl
    Friend WithEvents grdControlRelatorio As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewRelatorio As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lciGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrafico As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The navigation-bar container hosts a second layout control, lcBaseFiltro, so the filter
    ''' editors are shown inside the nbgFiltro group.
    ''' </summary>
    Friend WithEvents NavBarGroupControlContainer1 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents lcBaseFiltro As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' The start and the end of the range each pair a DateEdit with a TimeSpanEdit, and each editor
    ''' has its own layout item.
    ''' </summary>
    Friend WithEvents dtpDataInicial As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lciDataInicial As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents tseHoraInicial As DevExpress.XtraEditors.TimeSpanEdit
    Friend WithEvents lciHoraInicial As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dtpDataFinal As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lciDataFinal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tseHoraFinal As DevExpress.XtraEditors.TimeSpanEdit
    Friend WithEvents lciHoraFinal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkHabilitaHora As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciHabilitaHora As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboSelecaoRelatorio As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciSelecaoRelatorio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkSomenteVendaComClienteVinculado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciSomenteVendaComClienteVinculado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkNaoImprimirGrafico As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciNaoImprimirGrafico As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCriterioPesquisa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciTxtCriterioPesquisa As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' CheckedComboBoxEdit allows several companies to be ticked at once, unlike the single-choice
    ''' ComboBoxEdit fields for report selection, print model and status.
    ''' </summary>
    Friend WithEvents chkEmpresas As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents lciEmpresas As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboModeloImpressao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciModeloImpressao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboStatus As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciStatus As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' These are plain fields, neither WithEvents nor added to components, so the Dispose below
    ''' does not release them through the container.
    ''' </summary>
    Private pd As System.Drawing.Printing.PrintDocument
    Private objPreview As PrintPreviewDialog
    Private imgQrCode As Image

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures MyBase.Dispose runs even if disposing the container throws.
        Try
            ' disposing is False when reached from the finalizer, so managed components are
            ' released only on an explicit Dispose call; components stays Nothing if the designer
            ' never created it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
