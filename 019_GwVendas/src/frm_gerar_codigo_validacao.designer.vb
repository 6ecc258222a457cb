<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_gerar_codigo_validacao
    Inherits System.Windows.Forms.Form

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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_gerar_codigo_validacao))
        Me.lcBaseCabecalho = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New GwFormControles.GwBotaoMenuFechar()
        Me.lblTitulo = New GwFormControles.GwTituloSuperiorBranco()
        Me.lcgBaseCabecalho = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciLbltitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnImprimir = New GwContoles.GwBotoesRodape()
        Me.btnGerarCodigo = New GwContoles.GwBotoesRodape()
        Me.lcgBaseRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.lblOperador = New DevExpress.XtraEditors.LabelControl()
        Me.lbHistorico = New DevExpress.XtraEditors.ListBoxControl()
        Me.lblCodigo = New System.Windows.Forms.Label()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblOperador = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseCabecalho.SuspendLayout()
        CType(Me.lcgBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLbltitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcgBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.lbHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblOperador, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBaseCabecalho
        '
        Me.lcBaseCabecalho.Controls.Add(Me.btnFechar)
        Me.lcBaseCabecalho.Controls.Add(Me.lblTitulo)
        Me.lcBaseCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseCabecalho.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.Name = "lcBaseCabecalho"
        Me.lcBaseCabecalho.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(469, 0, 650, 400)
        Me.lcBaseCabecalho.Root = Me.lcgBaseCabecalho
        Me.lcBaseCabecalho.Size = New System.Drawing.Size(494, 80)
        Me.lcBaseCabecalho.TabIndex = 0
        Me.lcBaseCabecalho.Text = "LayoutControl1"
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(424, 0)
        Me.btnFechar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFechar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(70, 80)
        Me.btnFechar.TabIndex = 5
        '
        'lblTitulo
        '
        Me.lblTitulo.BackColor = System.Drawing.Color.White
        Me.lblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(424, 80)
        Me.lblTitulo.TabIndex = 4
        Me.lblTitulo.Tag = "  Senha Auto Atendimento"
        '
        'lcgBaseCabecalho
        '
        Me.lcgBaseCabecalho.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBaseCabecalho.GroupBordersVisible = False
        Me.lcgBaseCabecalho.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciLbltitulo, Me.lciLblFechar})
        Me.lcgBaseCabecalho.Name = "Root"
        Me.lcgBaseCabecalho.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgBaseCabecalho.Size = New System.Drawing.Size(494, 80)
        Me.lcgBaseCabecalho.TextVisible = False
        '
        'lciLbltitulo
        '
        Me.lciLbltitulo.Control = Me.lblTitulo
        Me.lciLbltitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciLbltitulo.Name = "lciLbltitulo"
        Me.lciLbltitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciLbltitulo.Size = New System.Drawing.Size(424, 80)
        Me.lciLbltitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLbltitulo.TextVisible = False
        '
        'lciLblFechar
        '
        Me.lciLblFechar.Control = Me.btnFechar
        Me.lciLblFechar.Location = New System.Drawing.Point(424, 0)
        Me.lciLblFechar.Name = "lciLblFechar"
        Me.lciLblFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciLblFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciLblFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblFechar.TextVisible = False
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.Controls.Add(Me.btnImprimir)
        Me.lcBaseRodape.Controls.Add(Me.btnGerarCodigo)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 345)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcgBaseRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(494, 80)
        Me.lcBaseRodape.TabIndex = 1
        Me.lcBaseRodape.Text = "LayoutControl2"
        '
        'btnImprimir
        '
        Me.btnImprimir.AllowFocus = False
        Me.btnImprimir.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnImprimir.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnImprimir.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnImprimir.Appearance.Options.UseBackColor = True
        Me.btnImprimir.Appearance.Options.UseFont = True
        Me.btnImprimir.Appearance.Options.UseForeColor = True
        Me.btnImprimir.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.btnImprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimir.ImageOptions.Image = My.Resources.Resources.ImprimirPadrao32x32
        Me.btnImprimir.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnImprimir.ImageOptions.ImageToTextIndent = 7
        Me.btnImprimir.Location = New System.Drawing.Point(242, 0)
        Me.btnImprimir.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnImprimir.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnImprimir.Size = New System.Drawing.Size(70, 80)
        Me.btnImprimir.TabIndex = 5
        Me.btnImprimir.Text = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        '
        'btnGerarCodigo
        '
        Me.btnGerarCodigo.AllowFocus = False
        Me.btnGerarCodigo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnGerarCodigo.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnGerarCodigo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnGerarCodigo.Appearance.Options.UseBackColor = True
        Me.btnGerarCodigo.Appearance.Options.UseFont = True
        Me.btnGerarCodigo.Appearance.Options.UseForeColor = True
        Me.btnGerarCodigo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.btnGerarCodigo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGerarCodigo.ImageOptions.Image = My.Resources.Resources.atualizarPadrao32x32
        Me.btnGerarCodigo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnGerarCodigo.ImageOptions.ImageToTextIndent = 7
        Me.btnGerarCodigo.Location = New System.Drawing.Point(172, 0)
        Me.btnGerarCodigo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnGerarCodigo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnGerarCodigo.Name = "btnGerarCodigo"
        Me.btnGerarCodigo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnGerarCodigo.Size = New System.Drawing.Size(70, 80)
        Me.btnGerarCodigo.TabIndex = 4
        Me.btnGerarCodigo.Text = "Gerar Código" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'lcgBaseRodape
        '
        Me.lcgBaseRodape.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcgBaseRodape.AppearanceGroup.Options.UseBackColor = True
        Me.lcgBaseRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBaseRodape.GroupBordersVisible = False
        Me.lcgBaseRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem2})
        Me.lcgBaseRodape.Name = "lcgBaseRodape"
        Me.lcgBaseRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgBaseRodape.Size = New System.Drawing.Size(494, 80)
        Me.lcgBaseRodape.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnGerarCodigo
        Me.LayoutControlItem1.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem1.Location = New System.Drawing.Point(172, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnImprimir
        Me.LayoutControlItem2.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem2.Location = New System.Drawing.Point(242, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(312, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(182, 80)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(172, 80)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcBase
        '
        Me.lcBase.Controls.Add(Me.lblOperador)
        Me.lcBase.Controls.Add(Me.lbHistorico)
        Me.lcBase.Controls.Add(Me.lblCodigo)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(469, 53, 650, 400)
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(494, 265)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'lblOperador
        '
        Me.lblOperador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblOperador.Appearance.Options.UseFont = True
        Me.lblOperador.Appearance.Options.UseTextOptions = True
        Me.lblOperador.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblOperador.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblOperador.Location = New System.Drawing.Point(226, 212)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblOperador.Size = New System.Drawing.Size(256, 16)
        Me.lblOperador.StyleController = Me.lcBase
        Me.lblOperador.TabIndex = 6
        Me.lblOperador.Text = "LabelControl1"
        '
        'lbHistorico
        '
        Me.lbHistorico.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHistorico.Appearance.Options.UseFont = True
        Me.lbHistorico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbHistorico.HorizontalScrollbar = True
        Me.lbHistorico.Location = New System.Drawing.Point(12, 34)
        Me.lbHistorico.Name = "lbHistorico"
        Me.lbHistorico.Size = New System.Drawing.Size(210, 219)
        Me.lbHistorico.StyleController = Me.lcBase
        Me.lbHistorico.TabIndex = 5
        '
        'lblCodigo
        '
        Me.lblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigo.Location = New System.Drawing.Point(226, 37)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(256, 171)
        Me.lblCodigo.TabIndex = 4
        Me.lblCodigo.Text = "1234"
        Me.lblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.lciLblOperador})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(494, 265)
        Me.lcgBase.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.lblCodigo
        Me.LayoutControlItem3.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.LayoutControlItem3.CustomizationFormText = "Código Atual"
        Me.LayoutControlItem3.FillControlToClientArea = False
        Me.LayoutControlItem3.Location = New System.Drawing.Point(214, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 200)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(260, 200)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "   Código Atual"
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(104, 20)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.lbHistorico
        Me.LayoutControlItem4.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LayoutControlItem4.ImageOptions.Image = CType(resources.GetObject("LayoutControlItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(1, 4)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.OptionsToolTip.AllowHtmlString = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlItem4.OptionsToolTip.IconAllowHtmlString = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlItem4.OptionsToolTip.IconImmediateToolTip = True
        Me.LayoutControlItem4.OptionsToolTip.IconToolTip = "( Del ) - Exclui código selecionado.<br>( Enter ) - Ativa o código selecionado.<br" &
    ">( Dois Cliques ) Ativa código selecionado."
        Me.LayoutControlItem4.OptionsToolTip.IconToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.LayoutControlItem4.OptionsToolTip.IconToolTipTitle = "Utilize os comandos para deletar ou retornar ao código selecionado"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(214, 245)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "   Histórico"
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(104, 20)
        Me.LayoutControlItem4.TextToControlDistance = 2
        '
        'lciLblOperador
        '
        Me.lciLblOperador.Control = Me.lblOperador
        Me.lciLblOperador.Location = New System.Drawing.Point(214, 200)
        Me.lciLblOperador.MaxSize = New System.Drawing.Size(0, 20)
        Me.lciLblOperador.MinSize = New System.Drawing.Size(70, 20)
        Me.lciLblOperador.Name = "lciLblOperador"
        Me.lciLblOperador.Size = New System.Drawing.Size(260, 45)
        Me.lciLblOperador.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblOperador.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblOperador.TextVisible = False
        '
        'frm_gerar_codigo_validacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(494, 425)
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.Controls.Add(Me.lcBaseCabecalho)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_gerar_codigo_validacao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_gerar_codigo_validacao"
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseCabecalho.ResumeLayout(False)
        CType(Me.lcgBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLbltitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcgBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.lbHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblOperador, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lcBaseCabecalho As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBaseCabecalho As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBaseRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnFechar As GwBotaoMenuFechar
    Friend WithEvents lblTitulo As GwTituloSuperiorBranco
    Friend WithEvents lciLbltitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciLblFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnImprimir As GwContoles.GwBotoesRodape
    Friend WithEvents btnGerarCodigo As GwContoles.GwBotoesRodape
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lblCodigo As Label
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbHistorico As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblOperador As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciLblOperador As DevExpress.XtraLayout.LayoutControlItem
End Class
