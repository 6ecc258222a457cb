Partial Class frm_delivery
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_delivery))
        CType(Me.lciBtnCalculadora, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.lciBtnCalculadora, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        Me.lciBtnComissoes.Control = Me.btnComissoes
        CType(Me.lciBtnComissoes, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(757, 0)
        Me.lciBtnComissoes.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnComissoes.MinSize = New System.Drawing.Size(70, 80)
        CType(Me.lciBtnComissoes, DevExpress.XtraLayout.BaseLayoutItem).Name = "lciBtnComissoes"
        CType(Me.lciBtnComissoes, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(70, 80)
        Me.lciBtnComissoes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.lciBtnComissoes, DevExpress.XtraLayout.BaseLayoutItem).Tag = "btn"
        CType(Me.lciBtnComissoes, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.lciBtnComissoes, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        Me.EmptySpaceItem7.AllowHotTrack = False
        CType(Me.EmptySpaceItem7, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(1007, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(1, 24)
        CType(Me.EmptySpaceItem7, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem7"
        CType(Me.EmptySpaceItem7, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(123, 80)
        CType(Me.EmptySpaceItem7, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.EmptySpaceItem7, DevExpress.XtraLayout.BaseLayoutItem).Tag = "btn"
        CType(Me.EmptySpaceItem7, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        Me.espacoEsquerdoCaixa.AllowHotTrack = False
        CType(Me.espacoEsquerdoCaixa, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdoCaixa.MaxSize = New System.Drawing.Size(17, 0)
        Me.espacoEsquerdoCaixa.MinSize = New System.Drawing.Size(17, 24)
        CType(Me.espacoEsquerdoCaixa, DevExpress.XtraLayout.BaseLayoutItem).Name = "espacoEsquerdoCaixa"
        CType(Me.espacoEsquerdoCaixa, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(17, 80)
        CType(Me.espacoEsquerdoCaixa, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.espacoEsquerdoCaixa, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnSelecaoModulo.Control = Me.btnSelecaoDeModulos
        CType(Me.lciBtnSelecaoModulo, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(827, 0)
        Me.lciBtnSelecaoModulo.MaxSize = New System.Drawing.Size(110, 0)
        Me.lciBtnSelecaoModulo.MinSize = New System.Drawing.Size(110, 80)
        CType(Me.lciBtnSelecaoModulo, DevExpress.XtraLayout.BaseLayoutItem).Name = "lciBtnSelecaoModulo"
        CType(Me.lciBtnSelecaoModulo, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        CType(Me.lciBtnSelecaoModulo, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(110, 80)
        Me.lciBtnSelecaoModulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.lciBtnSelecaoModulo, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.lciBtnSelecaoModulo, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        Me.LayoutControlItem2.Control = Me.btnAlterarQtd
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(937, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(70, 80)
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem2"
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        Me.lciBtnResumoMovimento.Control = Me.btnResumoDeMovimento
        CType(Me.lciBtnResumoMovimento, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(17, 0)
        Me.lciBtnResumoMovimento.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnResumoMovimento.MinSize = New System.Drawing.Size(70, 80)
        CType(Me.lciBtnResumoMovimento, DevExpress.XtraLayout.BaseLayoutItem).Name = "lciBtnResumoMovimento"
        CType(Me.lciBtnResumoMovimento, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        CType(Me.lciBtnResumoMovimento, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(70, 80)
        Me.lciBtnResumoMovimento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.lciBtnResumoMovimento, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.lciBtnResumoMovimento, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        Me.nvpFuncoes.Caption = "nvpFuncoes"
        Me.nvpFuncoes.Controls.Add(Me.lcBaseNvpFuncoes)
        Me.nvpFuncoes.Name = "nvpFuncoes"
        Me.nvpFuncoes.Size = New System.Drawing.Size(1130, 80)
        '
        'lcBaseNvpFuncoes
        '
        Me.lcBaseNvpFuncoes.AllowCustomization = False
        Me.lcBaseNvpFuncoes.Controls.Add(Me.btnAbrirGaveta)
        Me.lcBaseNvpFuncoes.Controls.Add(Me.btnRepetirPedido)
        Me.lcBaseNvpFuncoes.Controls.Add(Me.btnHistoricoBina)
        Me.lcBaseNvpFuncoes.Controls.Add(Me.btnProcurarCliente)
        Me.lcBaseNvpFuncoes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseNvpFuncoes.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseNvpFuncoes.Name = "lcBaseNvpFuncoes"
        Me.lcBaseNvpFuncoes.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(448, 245, 650, 400)
        Me.lcBaseNvpFuncoes.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseNvpFuncoes.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseNvpFuncoes.Root = Me.lcBaseGrpNvpFuncoes
        Me.lcBaseNvpFuncoes.Size = New System.Drawing.Size(1130, 80)
        Me.lcBaseNvpFuncoes.TabIndex = 0
        Me.lcBaseNvpFuncoes.Text = "LayoutControl1"
        '
        'btnAbrirGaveta
        '
        Me.btnAbrirGaveta.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbrirGaveta.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnAbrirGaveta.Appearance.Options.UseFont = True
        Me.btnAbrirGaveta.Appearance.Options.UseForeColor = True
        Me.btnAbrirGaveta.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnAbrirGaveta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAbrirGaveta.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.CaixaPadrao32x32
        Me.btnAbrirGaveta.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAbrirGaveta.Location = New System.Drawing.Point(670, 2)
        Me.btnAbrirGaveta.Name = "btnAbrirGaveta"
        Me.btnAbrirGaveta.Size = New System.Drawing.Size(77, 76)
        Me.btnAbrirGaveta.TabIndex = 7
        Me.btnAbrirGaveta.Text = "Abrir Gaveta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2)"
        '
        'btnRepetirPedido
        '
        Me.btnRepetirPedido.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRepetirPedido.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnRepetirPedido.Appearance.Options.UseFont = True
        Me.btnRepetirPedido.Appearance.Options.UseForeColor = True
        Me.btnRepetirPedido.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnRepetirPedido.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRepetirPedido.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.RepetirPedidoPadrao32x32
        Me.btnRepetirPedido.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnRepetirPedido.Location = New System.Drawing.Point(589, 2)
        Me.btnRepetirPedido.Name = "btnRepetirPedido"
        Me.btnRepetirPedido.Size = New System.Drawing.Size(77, 76)
        Me.btnRepetirPedido.TabIndex = 6
        Me.btnRepetirPedido.Text = "Repetir Pedido" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F11)"
        '
        'btnHistoricoBina
        '
        Me.btnHistoricoBina.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHistoricoBina.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnHistoricoBina.Appearance.Options.UseFont = True
        Me.btnHistoricoBina.Appearance.Options.UseForeColor = True
        Me.btnHistoricoBina.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnHistoricoBina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHistoricoBina.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.historicoBinaPadrao32x32
        Me.btnHistoricoBina.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnHistoricoBina.Location = New System.Drawing.Point(495, 2)
        Me.btnHistoricoBina.Name = "btnHistoricoBina"
        Me.btnHistoricoBina.Size = New System.Drawing.Size(90, 76)
        Me.btnHistoricoBina.TabIndex = 5
        Me.btnHistoricoBina.Text = "Histórico Bina" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+H)"
        '
        'btnProcurarCliente
        '
        Me.btnProcurarCliente.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProcurarCliente.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnProcurarCliente.Appearance.Options.UseFont = True
        Me.btnProcurarCliente.Appearance.Options.UseForeColor = True
        Me.btnProcurarCliente.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnProcurarCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnProcurarCliente.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ProcurarClientePadrao32x32
        Me.btnProcurarCliente.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnProcurarCliente.Location = New System.Drawing.Point(400, 2)
        Me.btnProcurarCliente.Name = "btnProcurarCliente"
        Me.btnProcurarCliente.Size = New System.Drawing.Size(91, 76)
        Me.btnProcurarCliente.TabIndex = 4
        Me.btnProcurarCliente.Text = "Procurar Cliente" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+B)"
        '
        'lcBaseGrpNvpFuncoes
        '
        Me.lcBaseGrpNvpFuncoes.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpNvpFuncoes.GroupBordersVisible = False
        Me.lcBaseGrpNvpFuncoes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnProcurarCliente, Me.lciBtnHistoricoBina, Me.lciBtnRepetirPedido, Me.lciBtnAbrirGaveta, Me.espacoEsquerdoFuncoes, Me.EmptySpaceItem2})
        Me.lcBaseGrpNvpFuncoes.Name = "Root"
        Me.lcBaseGrpNvpFuncoes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcBaseGrpNvpFuncoes.Size = New System.Drawing.Size(1130, 80)
        Me.lcBaseGrpNvpFuncoes.TextVisible = False
        '
        'lciBtnProcurarCliente
        '
        Me.lciBtnProcurarCliente.Control = Me.btnProcurarCliente
        Me.lciBtnProcurarCliente.Location = New System.Drawing.Point(398, 0)
        Me.lciBtnProcurarCliente.MaxSize = New System.Drawing.Size(95, 80)
        Me.lciBtnProcurarCliente.MinSize = New System.Drawing.Size(95, 80)
        Me.lciBtnProcurarCliente.Name = "lciBtnProcurarCliente"
        Me.lciBtnProcurarCliente.Size = New System.Drawing.Size(95, 80)
        Me.lciBtnProcurarCliente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnProcurarCliente.Tag = "btn"
        Me.lciBtnProcurarCliente.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnProcurarCliente.TextVisible = False
        '
        'lciBtnHistoricoBina
        '
        Me.lciBtnHistoricoBina.Control = Me.btnHistoricoBina
        Me.lciBtnHistoricoBina.Location = New System.Drawing.Point(493, 0)
        Me.lciBtnHistoricoBina.MaxSize = New System.Drawing.Size(94, 80)
        Me.lciBtnHistoricoBina.MinSize = New System.Drawing.Size(94, 80)
        Me.lciBtnHistoricoBina.Name = "lciBtnHistoricoBina"
        Me.lciBtnHistoricoBina.Size = New System.Drawing.Size(94, 80)
        Me.lciBtnHistoricoBina.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnHistoricoBina.Tag = "btn"
        Me.lciBtnHistoricoBina.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnHistoricoBina.TextVisible = False
        Me.lciBtnHistoricoBina.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciBtnRepetirPedido
        '
        Me.lciBtnRepetirPedido.Control = Me.btnRepetirPedido
        Me.lciBtnRepetirPedido.Location = New System.Drawing.Point(587, 0)
        Me.lciBtnRepetirPedido.MaxSize = New System.Drawing.Size(81, 80)
        Me.lciBtnRepetirPedido.MinSize = New System.Drawing.Size(81, 80)
        Me.lciBtnRepetirPedido.Name = "lciBtnRepetirPedido"
        Me.lciBtnRepetirPedido.Size = New System.Drawing.Size(81, 80)
        Me.lciBtnRepetirPedido.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnRepetirPedido.Tag = "btn"
        Me.lciBtnRepetirPedido.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnRepetirPedido.TextVisible = False
        '
        'lciBtnAbrirGaveta
        '
        Me.lciBtnAbrirGaveta.Control = Me.btnAbrirGaveta
        Me.lciBtnAbrirGaveta.Location = New System.Drawing.Point(668, 0)
        Me.lciBtnAbrirGaveta.MaxSize = New System.Drawing.Size(81, 80)
        Me.lciBtnAbrirGaveta.MinSize = New System.Drawing.Size(81, 80)
        Me.lciBtnAbrirGaveta.Name = "lciBtnAbrirGaveta"
        Me.lciBtnAbrirGaveta.Size = New System.Drawing.Size(81, 80)
        Me.lciBtnAbrirGaveta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAbrirGaveta.Tag = "btn"
        Me.lciBtnAbrirGaveta.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnAbrirGaveta.TextVisible = False
        '
        'espacoEsquerdoFuncoes
        '
        Me.espacoEsquerdoFuncoes.AllowHotTrack = False
        Me.espacoEsquerdoFuncoes.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdoFuncoes.MinSize = New System.Drawing.Size(1, 24)
        Me.espacoEsquerdoFuncoes.Name = "espacoEsquerdoFuncoes"
        Me.espacoEsquerdoFuncoes.Size = New System.Drawing.Size(398, 80)
        Me.espacoEsquerdoFuncoes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdoFuncoes.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(749, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(381, 80)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcBaseGrpRodape
        '
        Me.lcBaseGrpRodape.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseGrpRodape.AppearanceGroup.Options.UseBackColor = True
        Me.lcBaseGrpRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpRodape.GroupBordersVisible = False
        Me.lcBaseGrpRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciNvpMenuRodape, Me.lciBtnChkOperacoes, Me.lciChkBtnCaixa, Me.lciChkBtnFuncoes, Me.EmptySpaceItem3})
        Me.lcBaseGrpRodape.Name = "lcBaseGrpRodape"
        Me.lcBaseGrpRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcBaseGrpRodape.Size = New System.Drawing.Size(1130, 120)
        Me.lcBaseGrpRodape.TextVisible = False
        '
        'lciNvpMenuRodape
        '
        Me.lciNvpMenuRodape.Control = Me.NvpFrameMenuRodape
        Me.lciNvpMenuRodape.Location = New System.Drawing.Point(0, 0)
        Me.lciNvpMenuRodape.MaxSize = New System.Drawing.Size(0, 80)
        Me.lciNvpMenuRodape.MinSize = New System.Drawing.Size(203, 80)
        Me.lciNvpMenuRodape.Name = "lciNvpMenuRodape"
        Me.lciNvpMenuRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciNvpMenuRodape.Size = New System.Drawing.Size(1130, 80)
        Me.lciNvpMenuRodape.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNvpMenuRodape.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciNvpMenuRodape.TextSize = New System.Drawing.Size(0, 0)
        Me.lciNvpMenuRodape.TextVisible = False
        '
        'lciBtnChkOperacoes
        '
        Me.lciBtnChkOperacoes.Control = Me.chkBtnOperacoes
        Me.lciBtnChkOperacoes.Location = New System.Drawing.Point(0, 85)
        Me.lciBtnChkOperacoes.MinSize = New System.Drawing.Size(80, 26)
        Me.lciBtnChkOperacoes.Name = "lciBtnChkOperacoes"
        Me.lciBtnChkOperacoes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnChkOperacoes.Size = New System.Drawing.Size(376, 35)
        Me.lciBtnChkOperacoes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnChkOperacoes.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnChkOperacoes.TextVisible = False
        '
        'lciChkBtnCaixa
        '
        Me.lciChkBtnCaixa.Control = Me.chkBtnCaixa
        Me.lciChkBtnCaixa.Location = New System.Drawing.Point(376, 85)
        Me.lciChkBtnCaixa.MinSize = New System.Drawing.Size(80, 26)
        Me.lciChkBtnCaixa.Name = "lciChkBtnCaixa"
        Me.lciChkBtnCaixa.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciChkBtnCaixa.Size = New System.Drawing.Size(376, 35)
        Me.lciChkBtnCaixa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkBtnCaixa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkBtnCaixa.TextVisible = False
        '
        'lciChkBtnFuncoes
        '
        Me.lciChkBtnFuncoes.Control = Me.chkBtnFuncoes
        Me.lciChkBtnFuncoes.Location = New System.Drawing.Point(752, 85)
        Me.lciChkBtnFuncoes.MinSize = New System.Drawing.Size(80, 26)
        Me.lciChkBtnFuncoes.Name = "lciChkBtnFuncoes"
        Me.lciChkBtnFuncoes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciChkBtnFuncoes.Size = New System.Drawing.Size(378, 35)
        Me.lciChkBtnFuncoes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkBtnFuncoes.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkBtnFuncoes.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 80)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 5)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(104, 5)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(1130, 5)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'tmrHoraSistema
        '
        Me.tmrHoraSistema.Interval = 1000
        '
        'tmrChecagem
        '
        Me.tmrChecagem.Enabled = True
        Me.tmrChecagem.Interval = 5000
        '
        'frm_delivery
        '
        Me.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.Stretch
        Me.BackgroundImageStore = Global.GwVendas.My.Resources.Resources.bg_base_Exportado
        Me.ClientSize = New System.Drawing.Size(1130, 768)
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.Controls.Add(Me.lcBaseCabecalho)
        Me.DoubleBuffered = True
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_delivery"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Delivery"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.txtAnotacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlObservacao.ResumeLayout(False)
        CType(Me.cboObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlQuantidade.ResumeLayout(False)
        CType(Me.txtQtd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCodigo.ResumeLayout(False)
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTaxa.ResumeLayout(False)
        CType(Me.txtTaxa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTelefone.ResumeLayout(False)
        CType(Me.txtTelefone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDdd.ResumeLayout(False)
        CType(Me.txtDdd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlHistoricoPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewHistoricoPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlHistoricoProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewHistoricoProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciHistoricoPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValorUnitario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUnidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciQuantidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSubTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAcrescimo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDesconto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTaxaTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNumeroControle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTelefone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCpf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEndereco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTaxa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciHistoricoPedidoAgrupados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblCaixa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblServidor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblHora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblOperador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAnotacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTabelaPreco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSaldoFidelidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseCabecalho.ResumeLayout(False)
        CType(Me.pctLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseGrpCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnMenuElevado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPctLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblVersão, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnMinimizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.NvpFrameMenuRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NvpFrameMenuRodape.ResumeLayout(False)
        Me.nvpOperacoes.ResumeLayout(False)
        CType(Me.lcBaseMenuOperacoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseMenuOperacoes.ResumeLayout(False)
        CType(Me.lcBaseGrpMenuOperacoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovaVenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFinalizarPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnExpedicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnDisconto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnCancelarUltimo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnConsultarProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnObservacoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnReceber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnAdicionarCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnPendura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnPizza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsqueroOperacoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnEditarCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nvpCaixa.ResumeLayout(False)
        CType(Me.lcBaseNvpCaixa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseNvpCaixa.ResumeLayout(False)
        CType(Me.lcBaseGrpNvpCaixa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnVisualizarCupons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnTrocoExtra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnZerarNumeroControle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFecharCaixa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnPagamentoRetirada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnControlarRepique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnReimprimirFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnCalculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnComissoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdoCaixa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnSelecaoModulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnResumoMovimento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nvpFuncoes.ResumeLayout(False)
        CType(Me.lcBaseNvpFuncoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseNvpFuncoes.ResumeLayout(False)
        CType(Me.lcBaseGrpNvpFuncoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnProcurarCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnHistoricoBina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnRepetirPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnAbrirGaveta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdoFuncoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseGrpRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNvpMenuRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnChkOperacoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkBtnCaixa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkBtnFuncoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
