<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_mapa_salao
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlMapa As DevExpress.XtraGrid.GridControl
    Friend WithEvents tvMapa As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents lciMapa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciProdutos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tmrIniciaThreadSalao As Timer
    Friend WithEvents tmrMonitoraThreadSalao As Timer
    Friend WithEvents cboMapaOrdenacao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblMapaTotalGeral As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciTotalGeral As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents mesa As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents total As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents servico As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents total_com_servico As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tempo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents totalMinutos As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents fechada As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents btnFechar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnConfirmar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnConfirmar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciStatus As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnMaximizar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciAumentarMapaSalao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bloqueio As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tpMapa As DevExpress.Utils.ToolTipController
    Friend WithEvents chkBtnMapaMesaBloqueadas As DevExpress.XtraEditors.CheckButton
    Friend WithEvents chkBtnMapaMesaAgrupada As DevExpress.XtraEditors.CheckButton
    Friend WithEvents chkBtnMapaMesaFechada As DevExpress.XtraEditors.CheckButton
    Friend WithEvents chkBtnMapaMesaAberta As DevExpress.XtraEditors.CheckButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lblMapaValorGeral As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciValorGeral As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pnlOrdenacao As Panel
    Friend WithEvents lciOpcaoFiltro As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciBarra As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkBtnOcultarGrid As DevExpress.XtraEditors.CheckButton
    Friend WithEvents lciChkBtnOcultarGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents numeroPedido As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents AgrupadoColumn As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents ocupada As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents chkBtnOcupados As DevExpress.XtraEditors.CheckButton
    Friend WithEvents lciChkBtnMapaOcupada As DevExpress.XtraLayout.LayoutControlItem

#Region "Variaveis de Acesso"
    Dim thMapaSalao As System.Threading.Thread
#End Region

End Class
