' Designer-side half of a DevExpress XtraForm that declares the form's panels, layout items,
' buttons, timer, check box and map provider, and disposes its component container. Each field is
' declared WithEvents, so its events can be bound with Handles clauses in the other half of the
' partial class.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports GwFinanceiro
Imports GwDllMonitorPedido
Imports GwUtil
Imports GwValetDLL
Imports GwFiscal
Imports MireVel
Imports GwContoles
Imports GwEnum
Imports GwCadastro
Imports TorvaBex

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_cadastro_cliente
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the container throws.
        Try
            ' The container is disposed only on an explicit Dispose (disposing True, not the
            ' finalizer path) and only when it was actually created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each input area pairs a Panel that hosts its editor with a LayoutControlItem that places
    ''' that panel in the layout; the pattern repeats down to pcTaxa and lciTaxa.
    ''' </summary>
    Friend WithEvents pcDataAniversario As System.Windows.Forms.Panel
    Friend WithEvents lciDataAniversario As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcCep As System.Windows.Forms.Panel
    Friend WithEvents lciCep As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcEndereco As System.Windows.Forms.Panel
    Friend WithEvents lciEndereco As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcNumero As System.Windows.Forms.Panel
    Friend WithEvents lciNumero As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcComplemento As System.Windows.Forms.Panel
    Friend WithEvents lciComplemento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcBairro As System.Windows.Forms.Panel
    Friend WithEvents lciBairro As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcCidade As System.Windows.Forms.Panel
    Friend WithEvents lciCidade As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcTaxa As System.Windows.Forms.Panel
    Friend WithEvents lciTaxa As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The buttons live in a separate LayoutControl whose root group is lcgBotoes.
    ''' </summary>
    Friend WithEvents lcBaseBotoes As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBotoes As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnNovo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciNovo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnGravar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnGravar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnProcuraCliente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciProcuraCliente As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread.
    ''' </summary>
    Friend WithEvents tmrCarregaMapa As System.Windows.Forms.Timer
    Friend WithEvents chkFidelidadeAtivo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciFidelidadeAtivo As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Supplies OpenStreetMap tiles to a DevExpress map layer.
    ''' </summary>
    Friend WithEvents OpenStreetMapDataProvider1 As DevExpress.XtraMap.OpenStreetMapDataProvider

End Class
