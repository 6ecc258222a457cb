' Declares the controls of a DevExpress window: buttons with their layout items, a tabbed layout
' group, a scheduler with its data storage and two stepping buttons, and a grid with its view.
' Every control field is WithEvents, so handlers elsewhere in this partial class can attach to
' them with Handles clauses. A thread field holds work run off the UI thread. Dispose releases the
' components container before the base form disposes itself.
Imports DevExpress.Utils.Svg
Imports DevExpress.Utils.Menu
Imports System.Threading
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports MireVel
Imports GwEnum
Imports CytaRio
Imports TorvaBex
Imports Newtonsoft.Json
Imports GwCadastro
Imports GwUtil.Telefone
Imports GwContoles.Botao
Imports GwFormControles.Procedimentos

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_delivery_pedido_realizados
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds the non-visual components owned by the form so they can be released together. It stays
    ''' Nothing when no such component is added, which is why Dispose checks it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnExpedicao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciExpedicao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnBaixa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnBaixa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnNovo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciNovo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnConfirmar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciConfirmar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents setor_lancamento As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tabGeral As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciTvPedidos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' The scheduler shows the appointments kept in ssDataCalendario, so the two are used as a
    ''' pair.
    ''' </summary>
    Friend WithEvents dtCalendario As DevExpress.XtraScheduler.SchedulerControl
    Friend WithEvents ssDataCalendario As DevExpress.XtraScheduler.SchedulerDataStorage
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnProximo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnterior As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciMes As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grdControlPedidosLyt2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPedidos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lciGrdViewPedidos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabTodosPedidos As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnAtualizarListaTodos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem

    ' Variáveis
    ''' <summary>
    ''' Code running on this thread must not update form controls directly; Windows Forms controls
    ''' may only be changed from the thread that created them.
    ''' </summary>
    Dim threadPedidos As System.Threading.Thread

    ''' <summary>
    ''' With Just My Code enabled, the debugger steps over this method instead of into it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose call (disposing is
            ' True). The finalizer path skips them because they may already have been finalized.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed even if releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
