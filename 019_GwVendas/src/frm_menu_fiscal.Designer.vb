<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_menu_fiscal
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
    Friend WithEvents tabBase As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tabNFCe As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabEcf As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabSat As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtLocalArquivo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents opcaoDestino As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lciDestino As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciLocalArquivo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnSelecaoPasta As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciSelecaoArquivo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcTeclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciTeclado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcTecladoNFCe As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciTecladoNFCe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnLX As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnLX As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnLMFSnew As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnLMFS As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnLMFCnew As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnLMFC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnArquivoMFDnew As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnArquivoMFD As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnReducaoZnew As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnReducaoZ As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBaseTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblTitulo As GwTituloSuperiorBranco
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As GwBotaoMenuFechar
    Friend WithEvents lciFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciStatus As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnStatusNFCenew As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnStatusNFCe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnInutilizarNFCe As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnInutilizarNFCenew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtSerie As GwTextComLinha
    Friend WithEvents lciNumeroSerieNfce As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtInicial As GwTextComLinha
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtMotivo As GwTextComLinha
    Friend WithEvents txtFinal As GwTextComLinha
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnSatAtivoNew As GwContoles.GwBotoesRodape
    Friend WithEvents lciSatAtivo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnSatStatusNew As GwContoles.GwBotoesRodape
    Friend WithEvents lciSatStatusNew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dtpInicioNew As GwDataComLinha
    Friend WithEvents lciDataInicialNew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dtpFinalNew As GwDataComLinha
    Friend WithEvents lciDataFinalNew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabDownload As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlFiscal As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFiscal As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnDownload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtDataFinal As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtDataInicial As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cboTipoDocumento As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciTipoDocumentoDownload As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciDataInicialDownload As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataFinalDownload As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents tabArquivosPendentes As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlArquivos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewArquivos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnReenviarArquivo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lcibtnReenviarArquivo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabNfceOff As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlNFCeOff As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewNfceOff As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lciListagemNFCeOff As DevExpress.XtraLayout.LayoutControlItem
End Class
