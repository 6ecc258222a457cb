<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_recuperar_sat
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

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_recuperar_sat))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBuscar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFiltrar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgFiltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grdViewCaixa = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlCaixa = New DevExpress.XtraGrid.GridControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.dtInicial = New DevExpress.XtraEditors.DateEdit()
        Me.dtFinal = New DevExpress.XtraEditors.DateEdit()
        Me.chkNPedidoInexistente = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPorPC = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNumeroPedido = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciPorPc = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grdControlFiscal = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFiscal = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnCaixas = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCaixa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCaixa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.dtInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNPedidoInexistente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPorPC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNumeroPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPorPc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFiscal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFiscal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FormAssistant1
        '
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowKeyTips = False
        Me.RibbonControl1.AllowMdiChildButtons = False
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.AllowTrimPageText = False
        Me.RibbonControl1.CausesValidation = False
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.btnFechar, Me.btnBuscar, Me.btnGravar, Me.btnFiltrar})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 6
        Me.RibbonControl1.MdiMergeStyle = DevExpress.XtraBars.Ribbon.RibbonMdiMergeStyle.Always
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(969, 94)
        '
        '
        '
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Fechar (ESC)"
        Me.btnFechar.Id = 2
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFechar.Name = "btnFechar"
        '
        'btnBuscar
        '
        Me.btnBuscar.Caption = "Buscar(F7)"
        Me.btnBuscar.Id = 3
        Me.btnBuscar.ImageOptions.Image = CType(resources.GetObject("btnBuscar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBuscar.ImageOptions.LargeImage = CType(resources.GetObject("btnBuscar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBuscar.Name = "btnBuscar"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar(F5)"
        Me.btnGravar.Id = 4
        Me.btnGravar.ImageOptions.Image = CType(resources.GetObject("btnGravar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGravar.ImageOptions.LargeImage = CType(resources.GetObject("btnGravar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnGravar.Name = "btnGravar"
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Caption = "Filtrar por PC (F3)"
        Me.btnFiltrar.Id = 5
        Me.btnFiltrar.ImageOptions.LargeImage = CType(resources.GetObject("btnFiltrar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFiltrar.Name = "btnFiltrar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgFiltar, Me.RibbonPageGroup3, Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'rpgFiltar
        '
        Me.rpgFiltar.AllowTextClipping = False
        Me.rpgFiltar.ItemLinks.Add(Me.btnFiltrar)
        Me.rpgFiltar.Name = "rpgFiltar"
        Me.rpgFiltar.ShowCaptionButton = False
        Me.rpgFiltar.Visible = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnGravar)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnFechar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'grdViewCaixa
        '
        Me.grdViewCaixa.GridControl = Me.grdControlCaixa
        Me.grdViewCaixa.Name = "grdViewCaixa"
        '
        'grdControlCaixa
        '
        Me.grdControlCaixa.Location = New System.Drawing.Point(2, 151)
        Me.grdControlCaixa.MainView = Me.grdViewCaixa
        Me.grdControlCaixa.MenuManager = Me.RibbonControl1
        Me.grdControlCaixa.Name = "grdControlCaixa"
        Me.grdControlCaixa.Size = New System.Drawing.Size(481, 553)
        Me.grdControlCaixa.TabIndex = 1
        Me.grdControlCaixa.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCaixa})
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.dtInicial)
        Me.LayoutControl1.Controls.Add(Me.dtFinal)
        Me.LayoutControl1.Controls.Add(Me.chkNPedidoInexistente)
        Me.LayoutControl1.Controls.Add(Me.chkPorPC)
        Me.LayoutControl1.Controls.Add(Me.btnCaixas)
        Me.LayoutControl1.Location = New System.Drawing.Point(8, 99)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(936, 0, 650, 400)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(873, 49)
        Me.LayoutControl1.TabIndex = 8
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'dtInicial
        '
        Me.dtInicial.EditValue = Nothing
        Me.dtInicial.Location = New System.Drawing.Point(112, 18)
        Me.dtInicial.MenuManager = Me.RibbonControl1
        Me.dtInicial.Name = "dtInicial"
        Me.dtInicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicial.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicial.Size = New System.Drawing.Size(188, 20)
        Me.dtInicial.StyleController = Me.LayoutControl1
        Me.dtInicial.TabIndex = 4
        '
        'dtFinal
        '
        Me.dtFinal.EditValue = Nothing
        Me.dtFinal.Location = New System.Drawing.Point(304, 18)
        Me.dtFinal.MenuManager = Me.RibbonControl1
        Me.dtFinal.Name = "dtFinal"
        Me.dtFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFinal.Size = New System.Drawing.Size(189, 20)
        Me.dtFinal.StyleController = Me.LayoutControl1
        Me.dtFinal.TabIndex = 5
        '
        'chkNPedidoInexistente
        '
        Me.chkNPedidoInexistente.Location = New System.Drawing.Point(497, 15)
        Me.chkNPedidoInexistente.MenuManager = Me.RibbonControl1
        Me.chkNPedidoInexistente.Name = "chkNPedidoInexistente"
        Me.chkNPedidoInexistente.Properties.Caption = "Número Pedido Inexistente"
        Me.chkNPedidoInexistente.Size = New System.Drawing.Size(154, 19)
        Me.chkNPedidoInexistente.StyleController = Me.LayoutControl1
        Me.chkNPedidoInexistente.TabIndex = 6
        Me.chkNPedidoInexistente.ToolTip = "Lista somente pedido que não estão na vendas acumulado"
        '
        'chkPorPC
        '
        Me.chkPorPC.Location = New System.Drawing.Point(2, 15)
        Me.chkPorPC.MenuManager = Me.RibbonControl1
        Me.chkPorPC.Name = "chkPorPC"
        Me.chkPorPC.Properties.Caption = "Filtra por PC"
        Me.chkPorPC.Size = New System.Drawing.Size(106, 19)
        Me.chkPorPC.StyleController = Me.LayoutControl1
        Me.chkPorPC.TabIndex = 7
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.lciNumeroPedido, Me.EmptySpaceItem1, Me.lciPorPc, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(873, 49)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.dtInicial
        Me.LayoutControlItem1.Location = New System.Drawing.Point(110, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(220, 24)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(154, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.ShowInCustomizationForm = False
        Me.LayoutControlItem1.Size = New System.Drawing.Size(192, 49)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Data Inicial"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.dtFinal
        Me.LayoutControlItem2.Location = New System.Drawing.Point(302, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(220, 24)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(154, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(193, 49)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Data Final"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(53, 13)
        '
        'lciNumeroPedido
        '
        Me.lciNumeroPedido.Control = Me.chkNPedidoInexistente
        Me.lciNumeroPedido.Location = New System.Drawing.Point(495, 0)
        Me.lciNumeroPedido.Name = "lciNumeroPedido"
        Me.lciNumeroPedido.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 15, 2)
        Me.lciNumeroPedido.Size = New System.Drawing.Size(158, 49)
        Me.lciNumeroPedido.TextSize = New System.Drawing.Size(0, 0)
        Me.lciNumeroPedido.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(695, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(178, 49)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciPorPc
        '
        Me.lciPorPc.Control = Me.chkPorPC
        Me.lciPorPc.Location = New System.Drawing.Point(0, 0)
        Me.lciPorPc.Name = "lciPorPc"
        Me.lciPorPc.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 15, 2)
        Me.lciPorPc.Size = New System.Drawing.Size(110, 49)
        Me.lciPorPc.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPorPc.TextVisible = False
        '
        'grdControlFiscal
        '
        Me.grdControlFiscal.Location = New System.Drawing.Point(489, 151)
        Me.grdControlFiscal.MainView = Me.grdViewFiscal
        Me.grdControlFiscal.MenuManager = Me.RibbonControl1
        Me.grdControlFiscal.Name = "grdControlFiscal"
        Me.grdControlFiscal.Size = New System.Drawing.Size(479, 553)
        Me.grdControlFiscal.TabIndex = 10
        Me.grdControlFiscal.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFiscal})
        '
        'grdViewFiscal
        '
        Me.grdViewFiscal.GridControl = Me.grdControlFiscal
        Me.grdViewFiscal.Name = "grdViewFiscal"
        '
        'btnCaixas
        '
        Me.btnCaixas.ImageOptions.Image = CType(resources.GetObject("btnCaixas.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCaixas.Location = New System.Drawing.Point(655, 7)
        Me.btnCaixas.Name = "btnCaixas"
        Me.btnCaixas.Size = New System.Drawing.Size(38, 36)
        Me.btnCaixas.StyleController = Me.LayoutControl1
        Me.btnCaixas.TabIndex = 8
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnCaixas
        Me.LayoutControlItem3.Location = New System.Drawing.Point(653, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 7, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(42, 49)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'frm_recuperar_sat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(969, 711)
        Me.ControlBox = False
        Me.Controls.Add(Me.grdControlFiscal)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.grdControlCaixa)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_recuperar_sat"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recuperar sat"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCaixa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCaixa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.dtInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNPedidoInexistente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPorPC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNumeroPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPorPc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFiscal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFiscal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnBuscar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnFiltrar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgFiltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grdViewCaixa As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlCaixa As DevExpress.XtraGrid.GridControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents dtInicial As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtFinal As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlFiscal As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFiscal As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents chkNPedidoInexistente As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciNumeroPedido As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkPorPC As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciPorPc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCaixas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
End Class
