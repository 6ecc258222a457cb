' Designer-declared part of a DevExpress form: it declares a grid control and grid view, layout
' items including a tabbed group, a bar edit item with a progress-bar repository editor, and a
' field for the form's operation mode, and it releases designer components on disposal.
Imports CytaRio

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_cadastro_formas_pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose, and the check skips them when
            ' none were created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents grdControlFormasRecebimentoDisponiveis As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFormasRecebimentoDisponiveis As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lciGrdFormasRecebimentoDisponiveis As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents barEditFormasRecebimento As DevExpress.XtraBars.BarEditItem
    Friend WithEvents pgbFormasRecebimento As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciTabPanelHistorico As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' With no initializer, this holds the enum's zero value until assigned.
    ''' </summary>
    Private acaoFormulario As OperacoesFormularioEnum

End Class
