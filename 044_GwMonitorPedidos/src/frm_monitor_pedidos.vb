' Declares the state of a DevExpress XtraForm in one part of a partial class. Private fields hold
' references to FuncoesPedidosIFOOD and Funcoes helpers, an Impressor, a Vendas object, a product
' form, a thread and a merchant-response list. Friend WithEvents fields hold timers, layout items,
' labels, a button, tile-view columns, nav bar items, a tray icon and a background worker. No
' field has an initializer, so each is Nothing until assigned.
Imports GwCadastro
Imports CytaRio
Imports System.Threading
Imports GwDllImpressor
Imports GwLicenca.Gw
Imports DevExpress.XtraGrid.Columns
Imports TorvaBex
Imports GwDllMonitorPedido
Imports GwDllMonitorPedido.FuncoesApp
Imports MireVel.Configuracao
Imports Newtonsoft.Json

Imports DevExpress.XtraEditors
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_monitor_pedidos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Dim at class level makes these fields Private, so only this class, across all of its partial
    ''' parts, can reach them.
    ''' </summary>
    Dim cadastro As Operacoes
    ''' <summary>
    ''' Three fields share the FuncoesPedidosIFOOD type, and nothing in the declarations ties them
    ''' to one object, so each must be assigned on its own.
    ''' </summary>
    Dim monitor As FuncoesPedidosIFOOD
    Dim monitorLista As FuncoesPedidosIFOOD
    Dim monitorOperacaoBotacao As FuncoesPedidosIFOOD
    Dim impressor As Impressor
    Dim vendas As Vendas

    Dim playerBtn As GwDllMonitorPedido.FuncoesApp.Funcoes

    Dim formPausarProduto As frm_produtos_bloqueia_desbloqueia

    Dim thVerificaPedidos As Thread

    ''' <summary>
    ''' These are four more separate Funcoes fields beside playerBtn, and each stays Nothing until
    ''' it is set.
    ''' </summary>
    Dim pedidos As GwDllMonitorPedido.FuncoesApp.Funcoes
    Dim pedidosLista As GwDllMonitorPedido.FuncoesApp.Funcoes
    Dim pedidosBotacao As GwDllMonitorPedido.FuncoesApp.Funcoes
    Dim pedidosImpressao As GwDllMonitorPedido.FuncoesApp.Funcoes

    ''' <summary>
    ''' Unlike NavBarItem1 to NavBarItem3 below, this field lacks WithEvents, so Handles clauses
    ''' cannot bind to its events.
    ''' </summary>
    Dim nbcMenuItem As DevExpress.XtraNavBar.NavBarItem

    'lista com objetos reposta que será atualizada com valores do backgroundworker disparado
    Dim listaMerchants As List(Of GwEnum.RetornoIFood.RespostaMerchants)

    'lista de workers para atualizar valores do backgroundworker disparado

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these components through Handles clauses. Assigning a new
    ''' object to one of these fields moves its handlers to that object.
    ''' </summary>
    Friend WithEvents tmrInternet As System.Windows.Forms.Timer
    Friend WithEvents txtErro As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lciErro As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tmrError As System.Windows.Forms.Timer
    Friend WithEvents lblIconeNet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciIconeNet As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents notificacao As NotifyIcon
    Friend WithEvents empresa As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents lblTotalPedidos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciTotalPedidos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnPronto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnPronto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents retirada_balcao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents retirada_balcao_total As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents desconto_empresa As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents desconto_ifood As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents agendado As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents ocorrencia_texto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents NavBarItem1 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem3 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents numero_mesa As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents code As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents novo_pedido As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents codigo_coleta As DevExpress.XtraGrid.Columns.TileViewColumn
    ''' <summary>
    ''' Because this BackgroundWorker is declared WithEvents, its DoWork and completion events can
    ''' be wired with Handles. DoWork runs on a pool thread rather than the UI thread.
    ''' </summary>
    Friend WithEvents bgWorkPedidos As System.ComponentModel.BackgroundWorker

End Class
