Imports Utilitarios
Imports GwEnum
Partial Class frm_delivery_pedido_realizados
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBaseTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBaseBotoes As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBotoes As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcOrdenacao As System.Windows.Forms.Panel
    Friend WithEvents pcStatus As System.Windows.Forms.Panel
    Friend WithEvents grdControlPagamentos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdControlProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdControlPedidos As DevExpress.XtraGrid.GridControl
    Friend WithEvents tvPagamentos As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents grdViewProdutos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tvPedidos As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents cboStatus As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboOrdenacao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents tmrIniciaThread As Timer
    Friend WithEvents tmrMonitoraThread As Timer
    Friend WithEvents numero_controle_delivery As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome_completo_cliente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents total_com_servico As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents telefone_completo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents servico As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents datahora_pedido As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents delivery_expedido As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents delivery_nome_entregador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents delivery_data_saida_texto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents delivery_data_chegada As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents delivery_tempo_entrega As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents endereco_completo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents previsao_entrega As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome_atendente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents numero_pedido As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents baixa As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents codigo_cliente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents cpf_cnpj As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents pcLegenda As Panel
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblAtrasados As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTransito As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLimite As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPrevisao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPedidos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciStatus As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciOrdenacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcCriterio As Panel
    Friend WithEvents txtCriterio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciCriterio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tmrAvisoLimte As Timer
    Friend WithEvents tmrAvisoAtrasadas As Timer
    Friend WithEvents descrica As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tipo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents valor As DevExpress.XtraGrid.Columns.TileViewColumn
End Class
