<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pausar_loja_ifood_merchant2
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_pausar_loja_ifood_merchant2))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.txtMotivo = New DevExpress.XtraEditors.TextEdit()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.dtEditFim = New DevExpress.XtraEditors.DateEdit()
        Me.dtEditInicio = New DevExpress.XtraEditors.DateEdit()
        Me.grdControlInterrupcao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewInterrupcao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnGravar = New DevExpress.XtraEditors.SimpleButton()
        Me.tmEditFim = New DevExpress.XtraEditors.TimeEdit()
        Me.tmEditInicio = New DevExpress.XtraEditors.TimeEdit()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciStartTime = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcigrdInterrupcoes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtMotivo = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.txtMotivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEditFim.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEditFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEditInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEditInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlInterrupcao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewInterrupcao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmEditFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmEditInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcigrdInterrupcoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtMotivo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'lcBase
        Me.lcBase.Controls.Add(Me.txtMotivo)
        Me.lcBase.Controls.Add(Me.dtEditFim)
        Me.lcBase.Controls.Add(Me.dtEditInicio)
        Me.lcBase.Controls.Add(Me.grdControlInterrupcao)
        Me.lcBase.Controls.Add(Me.btnGravar)
        Me.lcBase.Controls.Add(Me.tmEditFim)
        Me.lcBase.Controls.Add(Me.tmEditInicio)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 109)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(692, 331)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        'txtMotivo
        Me.txtMotivo.Location = New System.Drawing.Point(12, 78)
        Me.txtMotivo.MenuManager = Me.RibbonControl1
        Me.txtMotivo.Name = "txtMotivo"
        Me.txtMotivo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMotivo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMotivo.Size = New System.Drawing.Size(668, 20)
        Me.txtMotivo.StyleController = Me.lcBase
        Me.txtMotivo.TabIndex = 10
        'RibbonControl1
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.btnNovo, Me.btnVoltar})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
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
        Me.RibbonControl1.Size = New System.Drawing.Size(692, 109)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        'BarButtonItem1
        Me.BarButtonItem1.Caption = "Novo (F3)"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        'btnNovo
        Me.btnNovo.Caption = "Novo (F3)"
        Me.btnNovo.Id = 2
        Me.btnNovo.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovo.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        'btnVoltar
        Me.btnVoltar.Caption = "Voltar (Esc)"
        Me.btnVoltar.Id = 3
        Me.btnVoltar.ImageOptions.Image = CType(resources.GetObject("btnVoltar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVoltar.ImageOptions.LargeImage = CType(resources.GetObject("btnVoltar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        'RibbonPage1
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        'RibbonPageGroup1
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNovo)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        'RibbonPageGroup2
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        'dtEditFim
        Me.dtEditFim.EditValue = Nothing
        Me.dtEditFim.Location = New System.Drawing.Point(327, 28)
        Me.dtEditFim.MenuManager = Me.RibbonControl1
        Me.dtEditFim.Name = "dtEditFim"
        Me.dtEditFim.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtEditFim.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtEditFim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEditFim.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEditFim.Size = New System.Drawing.Size(153, 20)
        Me.dtEditFim.StyleController = Me.lcBase
        Me.dtEditFim.TabIndex = 9
        'dtEditInicio
        Me.dtEditInicio.EditValue = Nothing
        Me.dtEditInicio.Location = New System.Drawing.Point(12, 28)
        Me.dtEditInicio.MenuManager = Me.RibbonControl1
        Me.dtEditInicio.Name = "dtEditInicio"
        Me.dtEditInicio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtEditInicio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtEditInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEditInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEditInicio.Size = New System.Drawing.Size(153, 20)
        Me.dtEditInicio.StyleController = Me.lcBase
        Me.dtEditInicio.TabIndex = 8
        'grdControlInterrupcao
        Me.grdControlInterrupcao.Location = New System.Drawing.Point(12, 118)
        Me.grdControlInterrupcao.MainView = Me.grdViewInterrupcao
        Me.grdControlInterrupcao.MenuManager = Me.RibbonControl1
        Me.grdControlInterrupcao.Name = "grdControlInterrupcao"
        Me.grdControlInterrupcao.Size = New System.Drawing.Size(668, 201)
        Me.grdControlInterrupcao.TabIndex = 7
        Me.grdControlInterrupcao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewInterrupcao})
        'grdViewInterrupcao
        Me.grdViewInterrupcao.GridControl = Me.grdControlInterrupcao
        Me.grdViewInterrupcao.Name = "grdViewInterrupcao"
        'btnGravar
        Me.btnGravar.ImageOptions.Image = CType(resources.GetObject("btnGravar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGravar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGravar.Location = New System.Drawing.Point(642, 12)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(38, 36)
        Me.btnGravar.StyleController = Me.lcBase
        ToolTipItem1.Text = "Gravar (F5)"
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnGravar.SuperTip = SuperToolTip1
        Me.btnGravar.TabIndex = 6
        'tmEditFim
        Me.tmEditFim.EditValue = New Date(2021, 12, 24, 0, 0, 0, 0)
        Me.tmEditFim.Location = New System.Drawing.Point(484, 28)
        Me.tmEditFim.MenuManager = Me.RibbonControl1
        Me.tmEditFim.Name = "tmEditFim"
        Me.tmEditFim.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tmEditFim.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tmEditFim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmEditFim.Properties.Mask.EditMask = "t"
        Me.tmEditFim.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.tmEditFim.Size = New System.Drawing.Size(154, 20)
        Me.tmEditFim.StyleController = Me.lcBase
        Me.tmEditFim.TabIndex = 5
        'tmEditInicio
        Me.tmEditInicio.EditValue = New Date(2021, 12, 24, 0, 0, 0, 0)
        Me.tmEditInicio.Location = New System.Drawing.Point(169, 28)
        Me.tmEditInicio.MenuManager = Me.RibbonControl1
        Me.tmEditInicio.Name = "tmEditInicio"
        Me.tmEditInicio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tmEditInicio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tmEditInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmEditInicio.Properties.Mask.EditMask = "t"
        Me.tmEditInicio.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.tmEditInicio.Size = New System.Drawing.Size(154, 20)
        Me.tmEditInicio.StyleController = Me.lcBase
        Me.tmEditInicio.TabIndex = 4
        'lcgBase
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciStartTime, Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.lcigrdInterrupcoes, Me.LayoutControlItem5, Me.lciTxtMotivo})
        Me.lcgBase.Name = "lcgBase"
        Me.lcgBase.Size = New System.Drawing.Size(692, 331)
        Me.lcgBase.TextVisible = False
        'lciStartTime
        Me.lciStartTime.Control = Me.tmEditInicio
        Me.lciStartTime.Location = New System.Drawing.Point(157, 0)
        Me.lciStartTime.Name = "lciStartTime"
        Me.lciStartTime.Size = New System.Drawing.Size(158, 40)
        Me.lciStartTime.Text = "Hora Inicio"
        Me.lciStartTime.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciStartTime.TextSize = New System.Drawing.Size(153, 13)
        'EmptySpaceItem1
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(157, 40)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(473, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        'LayoutControlItem2
        Me.LayoutControlItem2.Control = Me.tmEditFim
        Me.LayoutControlItem2.Location = New System.Drawing.Point(472, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(158, 40)
        Me.LayoutControlItem2.Text = "Hora Final"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(153, 13)
        'LayoutControlItem3
        Me.LayoutControlItem3.Control = Me.btnGravar
        Me.LayoutControlItem3.Location = New System.Drawing.Point(630, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(42, 40)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(42, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(42, 50)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        'LayoutControlItem1
        Me.LayoutControlItem1.Control = Me.dtEditInicio
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(157, 50)
        Me.LayoutControlItem1.Text = "Data Inicio"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(153, 13)
        'lcigrdInterrupcoes
        Me.lcigrdInterrupcoes.Control = Me.grdControlInterrupcao
        Me.lcigrdInterrupcoes.Location = New System.Drawing.Point(0, 90)
        Me.lcigrdInterrupcoes.Name = "lcigrdInterrupcoes"
        Me.lcigrdInterrupcoes.Size = New System.Drawing.Size(672, 221)
        Me.lcigrdInterrupcoes.Text = "( Delete = Excluir Interrupção ) "
        Me.lcigrdInterrupcoes.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcigrdInterrupcoes.TextSize = New System.Drawing.Size(153, 13)
        'LayoutControlItem5
        Me.LayoutControlItem5.Control = Me.dtEditFim
        Me.LayoutControlItem5.Location = New System.Drawing.Point(315, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(157, 40)
        Me.LayoutControlItem5.Text = "Data Final"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(153, 13)
        'lciTxtMotivo
        Me.lciTxtMotivo.Control = Me.txtMotivo
        Me.lciTxtMotivo.Location = New System.Drawing.Point(0, 50)
        Me.lciTxtMotivo.Name = "lciTxtMotivo"
        Me.lciTxtMotivo.Size = New System.Drawing.Size(672, 40)
        Me.lciTxtMotivo.Text = "Motivo da pausa"
        Me.lciTxtMotivo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtMotivo.TextSize = New System.Drawing.Size(153, 13)
        'frm_pausar_loja_ifood_merchant2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(692, 440)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_pausar_loja_ifood_merchant2"
        Me.Ribbon = Me.RibbonControl1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pausar loja"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.txtMotivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEditFim.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEditFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEditInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEditInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlInterrupcao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewInterrupcao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmEditFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmEditInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcigrdInterrupcoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtMotivo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grdControlInterrupcao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewInterrupcao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnGravar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tmEditFim As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents tmEditInicio As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents lciStartTime As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcigrdInterrupcoes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dtEditFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtEditInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtMotivo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciTxtMotivo As DevExpress.XtraLayout.LayoutControlItem
End Class
