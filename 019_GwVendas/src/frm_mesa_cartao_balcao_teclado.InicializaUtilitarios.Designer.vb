Partial Class frm_mesa_cartao_balcao_teclado
    Inherits DevExpress.XtraEditors.XtraForm

    'O Windows Form Designer requer o seguinte procedimento
    'Modificado no Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.lciBtnControleDePendura.MinSize = New System.Drawing.Size(94, 80)
        Me.lciBtnControleDePendura.Name = "lciBtnControleDePendura"
        Me.lciBtnControleDePendura.Size = New System.Drawing.Size(94, 80)
        Me.lciBtnControleDePendura.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnControleDePendura.Tag = "btn"
        Me.lciBtnControleDePendura.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnControleDePendura.TextVisible = False
        '
        'lciBtnControleDeRepique
        '
        Me.lciBtnControleDeRepique.Control = Me.btnControleDeRepique
        Me.lciBtnControleDeRepique.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnControleDeRepique.FillControlToClientArea = False
        Me.lciBtnControleDeRepique.Location = New System.Drawing.Point(183, 0)
        Me.lciBtnControleDeRepique.MaxSize = New System.Drawing.Size(94, 80)
        Me.lciBtnControleDeRepique.MinSize = New System.Drawing.Size(94, 80)
        Me.lciBtnControleDeRepique.Name = "lciBtnControleDeRepique"
        Me.lciBtnControleDeRepique.Size = New System.Drawing.Size(94, 80)
        Me.lciBtnControleDeRepique.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnControleDeRepique.Tag = "btn"
        Me.lciBtnControleDeRepique.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnControleDeRepique.TextVisible = False
        '
        'lciBtnPagamentoRetirada
        '
        Me.lciBtnPagamentoRetirada.Control = Me.btnPagamentoRetirada
        Me.lciBtnPagamentoRetirada.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnPagamentoRetirada.FillControlToClientArea = False
        Me.lciBtnPagamentoRetirada.Location = New System.Drawing.Point(277, 0)
        Me.lciBtnPagamentoRetirada.MaxSize = New System.Drawing.Size(94, 80)
        Me.lciBtnPagamentoRetirada.MinSize = New System.Drawing.Size(94, 80)
        Me.lciBtnPagamentoRetirada.Name = "lciBtnPagamentoRetirada"
        Me.lciBtnPagamentoRetirada.Size = New System.Drawing.Size(94, 80)
        Me.lciBtnPagamentoRetirada.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnPagamentoRetirada.Tag = "btn"
        Me.lciBtnPagamentoRetirada.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnPagamentoRetirada.TextVisible = False
        '
        'lciBtnTrocoExtra
        '
        Me.lciBtnTrocoExtra.Control = Me.btnTrocoExtra
        Me.lciBtnTrocoExtra.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnTrocoExtra.FillControlToClientArea = False
        Me.lciBtnTrocoExtra.Location = New System.Drawing.Point(371, 0)
        Me.lciBtnTrocoExtra.MaxSize = New System.Drawing.Size(74, 80)
        Me.lciBtnTrocoExtra.MinSize = New System.Drawing.Size(74, 80)
        Me.lciBtnTrocoExtra.Name = "lciBtnTrocoExtra"
        Me.lciBtnTrocoExtra.Size = New System.Drawing.Size(74, 80)
        Me.lciBtnTrocoExtra.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnTrocoExtra.Tag = "btn"
        Me.lciBtnTrocoExtra.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnTrocoExtra.TextVisible = False
        '
        'lciBtnControlarSenha
        '
        Me.lciBtnControlarSenha.Control = Me.btnControleDeSenha
        Me.lciBtnControlarSenha.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnControlarSenha.FillControlToClientArea = False
        Me.lciBtnControlarSenha.Location = New System.Drawing.Point(445, 0)
        Me.lciBtnControlarSenha.MaxSize = New System.Drawing.Size(84, 80)
        Me.lciBtnControlarSenha.MinSize = New System.Drawing.Size(84, 80)
        Me.lciBtnControlarSenha.Name = "lciBtnControlarSenha"
        Me.lciBtnControlarSenha.Size = New System.Drawing.Size(84, 80)
        Me.lciBtnControlarSenha.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnControlarSenha.Tag = "btn"
        Me.lciBtnControlarSenha.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnControlarSenha.TextVisible = False
        '
        'lciBtnDesagrupar
        '
        Me.lciBtnDesagrupar.Control = Me.btnDesaGrupar
        Me.lciBtnDesagrupar.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnDesagrupar.FillControlToClientArea = False
        Me.lciBtnDesagrupar.Location = New System.Drawing.Point(529, 0)
        Me.lciBtnDesagrupar.MaxSize = New System.Drawing.Size(74, 80)
        Me.lciBtnDesagrupar.MinSize = New System.Drawing.Size(74, 80)
        Me.lciBtnDesagrupar.Name = "lciBtnDesagrupar"
        Me.lciBtnDesagrupar.Size = New System.Drawing.Size(74, 80)
        Me.lciBtnDesagrupar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnDesagrupar.Tag = "btn"
        Me.lciBtnDesagrupar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnDesagrupar.TextVisible = False
        '
        'lciBtnTransferencia
        '
        Me.lciBtnTransferencia.Control = Me.btnTransferencia
        Me.lciBtnTransferencia.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnTransferencia.FillControlToClientArea = False
        Me.lciBtnTransferencia.Location = New System.Drawing.Point(683, 0)
        Me.lciBtnTransferencia.MaxSize = New System.Drawing.Size(84, 80)
        Me.lciBtnTransferencia.MinSize = New System.Drawing.Size(84, 80)
        Me.lciBtnTransferencia.Name = "lciBtnTransferencia"
        Me.lciBtnTransferencia.Size = New System.Drawing.Size(84, 80)
        Me.lciBtnTransferencia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnTransferencia.Tag = "btn"
        Me.lciBtnTransferencia.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnTransferencia.TextVisible = False
        '
        'lciBtnDesbloquearLancamento
        '
        Me.lciBtnDesbloquearLancamento.Control = Me.btnDesbloqueioLancamento
        Me.lciBtnDesbloquearLancamento.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnDesbloquearLancamento.FillControlToClientArea = False
        Me.lciBtnDesbloquearLancamento.Location = New System.Drawing.Point(767, 0)
        Me.lciBtnDesbloquearLancamento.MaxSize = New System.Drawing.Size(74, 80)
        Me.lciBtnDesbloquearLancamento.MinSize = New System.Drawing.Size(74, 80)
        Me.lciBtnDesbloquearLancamento.Name = "lciBtnDesbloquearLancamento"
        Me.lciBtnDesbloquearLancamento.Size = New System.Drawing.Size(74, 80)
        Me.lciBtnDesbloquearLancamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnDesbloquearLancamento.Tag = "btn"
        Me.lciBtnDesbloquearLancamento.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnDesbloquearLancamento.TextVisible = False
        '
        'lciBtnBloquearCartao
        '
        Me.lciBtnBloquearCartao.Control = Me.btnBloquearCartao
        Me.lciBtnBloquearCartao.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnBloquearCartao.FillControlToClientArea = False
        Me.lciBtnBloquearCartao.Location = New System.Drawing.Point(841, 0)
        Me.lciBtnBloquearCartao.MaxSize = New System.Drawing.Size(84, 84)
        Me.lciBtnBloquearCartao.MinSize = New System.Drawing.Size(84, 80)
        Me.lciBtnBloquearCartao.Name = "lciBtnBloquearCartao"
        Me.lciBtnBloquearCartao.Size = New System.Drawing.Size(84, 80)
        Me.lciBtnBloquearCartao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnBloquearCartao.Tag = "btn"
        Me.lciBtnBloquearCartao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnBloquearCartao.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(1005, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(19, 80)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'espacoEsquerdoOperacoes
        '
        Me.espacoEsquerdoOperacoes.AllowHotTrack = False
        Me.espacoEsquerdoOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdoOperacoes.MinSize = New System.Drawing.Size(1, 24)
        Me.espacoEsquerdoOperacoes.Name = "espacoEsquerdoOperacoes"
        Me.espacoEsquerdoOperacoes.Size = New System.Drawing.Size(8, 80)
        Me.espacoEsquerdoOperacoes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdoOperacoes.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.gwBtnAgrupar
        Me.LayoutControlItem1.Location = New System.Drawing.Point(603, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(80, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(80, 80)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(80, 80)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'lciBtnTransferenciaPosicaoMesa
        '
        Me.lciBtnTransferenciaPosicaoMesa.Control = Me.btnTransferenciaPosicaoMesa
        Me.lciBtnTransferenciaPosicaoMesa.Location = New System.Drawing.Point(925, 0)
        Me.lciBtnTransferenciaPosicaoMesa.MaxSize = New System.Drawing.Size(80, 80)
        Me.lciBtnTransferenciaPosicaoMesa.MinSize = New System.Drawing.Size(80, 80)
        Me.lciBtnTransferenciaPosicaoMesa.Name = "lciBtnTransferenciaPosicaoMesa"
        Me.lciBtnTransferenciaPosicaoMesa.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnTransferenciaPosicaoMesa.Size = New System.Drawing.Size(80, 80)
        Me.lciBtnTransferenciaPosicaoMesa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnTransferenciaPosicaoMesa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnTransferenciaPosicaoMesa.TextVisible = False
        '
        'nvpUtilitarios
        '
        Me.nvpUtilitarios.Caption = "nvpUtilitarios"
        Me.nvpUtilitarios.Controls.Add(Me.lcBaseMenuUtilitarios)
        Me.nvpUtilitarios.Name = "nvpUtilitarios"
        Me.nvpUtilitarios.Size = New System.Drawing.Size(1024, 80)
        '
        'lcBaseMenuUtilitarios
        '
        Me.lcBaseMenuUtilitarios.AllowCustomization = False
        Me.lcBaseMenuUtilitarios.Controls.Add(Me.btnTrocaModulo)
        Me.lcBaseMenuUtilitarios.Controls.Add(Me.btnConsultaConsumo)
        Me.lcBaseMenuUtilitarios.Controls.Add(Me.btnMapaConfiguracao)
        Me.lcBaseMenuUtilitarios.Controls.Add(Me.btnZeraNumeroTerminal)
        Me.lcBaseMenuUtilitarios.Controls.Add(Me.btnZerarSenhaBalcao)
        Me.lcBaseMenuUtilitarios.Controls.Add(Me.btnProcuraProduto)
        Me.lcBaseMenuUtilitarios.Controls.Add(Me.btnContadorMoeda)
        Me.lcBaseMenuUtilitarios.Controls.Add(Me.btnCalculadora)
        Me.lcBaseMenuUtilitarios.Controls.Add(Me.btnMenuFiscal)
        Me.lcBaseMenuUtilitarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseMenuUtilitarios.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseMenuUtilitarios.Name = "lcBaseMenuUtilitarios"
        Me.lcBaseMenuUtilitarios.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(424, 156, 650, 400))
        Me.lcBaseMenuUtilitarios.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseMenuUtilitarios.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseMenuUtilitarios.Root = Me.lcGrpBaseMenuUtilitarios
        Me.lcBaseMenuUtilitarios.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseMenuUtilitarios.TabIndex = 0
        Me.lcBaseMenuUtilitarios.Text = "LayoutControl1"
        '
        'btnTrocaModulo
        '
        Me.btnTrocaModulo.AllowFocus = False
        Me.btnTrocaModulo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnTrocaModulo.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnTrocaModulo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnTrocaModulo.Appearance.Options.UseBackColor = True
        Me.btnTrocaModulo.Appearance.Options.UseFont = True
        Me.btnTrocaModulo.Appearance.Options.UseForeColor = True
        Me.btnTrocaModulo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnTrocaModulo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTrocaModulo.ImageOptions.Image = My.Resources.Resources.SelecaoModuloPadraoBranco32x32
        Me.btnTrocaModulo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnTrocaModulo.ImageOptions.ImageToTextIndent = 7
        Me.btnTrocaModulo.Location = New System.Drawing.Point(798, 0)
        Me.btnTrocaModulo.MaximumSize = New System.Drawing.Size(110, 80)
        Me.btnTrocaModulo.MinimumSize = New System.Drawing.Size(110, 80)
        Me.btnTrocaModulo.Name = "btnTrocaModulo"
        Me.btnTrocaModulo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnTrocaModulo.Size = New System.Drawing.Size(110, 80)
        Me.btnTrocaModulo.TabIndex = 13
        Me.btnTrocaModulo.Text = "Seleção de Módulos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl + M)"
        '
        'btnConsultaConsumo
        '
        Me.btnConsultaConsumo.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConsultaConsumo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnConsultaConsumo.Appearance.Options.UseFont = True
        Me.btnConsultaConsumo.Appearance.Options.UseForeColor = True
        Me.btnConsultaConsumo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnConsultaConsumo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConsultaConsumo.ImageOptions.Image = My.Resources.Resources.ConsumoPadrao32x32
        Me.btnConsultaConsumo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnConsultaConsumo.ImageOptions.ImageToTextIndent = 7
        Me.btnConsultaConsumo.Location = New System.Drawing.Point(726, 2)
        Me.btnConsultaConsumo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnConsultaConsumo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnConsultaConsumo.Name = "btnConsultaConsumo"
        Me.btnConsultaConsumo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnConsultaConsumo.Size = New System.Drawing.Size(70, 80)
        Me.btnConsultaConsumo.TabIndex = 12
        Me.btnConsultaConsumo.Text = "Consumo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+Shift+F)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btnMapaConfiguracao
        '
        Me.btnMapaConfiguracao.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMapaConfiguracao.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnMapaConfiguracao.Appearance.Options.UseFont = True
        Me.btnMapaConfiguracao.Appearance.Options.UseForeColor = True
        Me.btnMapaConfiguracao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnMapaConfiguracao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMapaConfiguracao.ImageOptions.Image = My.Resources.Resources.ConfigurarSalaoPadrao32x32
        Me.btnMapaConfiguracao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnMapaConfiguracao.ImageOptions.ImageToTextIndent = 7
        Me.btnMapaConfiguracao.Location = New System.Drawing.Point(639, 2)
        Me.btnMapaConfiguracao.MaximumSize = New System.Drawing.Size(85, 80)
        Me.btnMapaConfiguracao.MinimumSize = New System.Drawing.Size(85, 80)
        Me.btnMapaConfiguracao.Name = "btnMapaConfiguracao"
        Me.btnMapaConfiguracao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnMapaConfiguracao.Size = New System.Drawing.Size(85, 80)
        Me.btnMapaConfiguracao.TabIndex = 11
        Me.btnMapaConfiguracao.Text = "Configura Salão" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+Shift+E)"
        '
        'btnZeraNumeroTerminal
        '
        Me.btnZeraNumeroTerminal.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZeraNumeroTerminal.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnZeraNumeroTerminal.Appearance.Options.UseFont = True
        Me.btnZeraNumeroTerminal.Appearance.Options.UseForeColor = True
        Me.btnZeraNumeroTerminal.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnZeraNumeroTerminal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnZeraNumeroTerminal.ImageOptions.Image = My.Resources.Resources.MicroTerminalPadrao32x32
        Me.btnZeraNumeroTerminal.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnZeraNumeroTerminal.ImageOptions.ImageToTextIndent = 7
        Me.btnZeraNumeroTerminal.Location = New System.Drawing.Point(555, 2)
        Me.btnZeraNumeroTerminal.MaximumSize = New System.Drawing.Size(80, 80)
        Me.btnZeraNumeroTerminal.MinimumSize = New System.Drawing.Size(80, 80)
        Me.btnZeraNumeroTerminal.Name = "btnZeraNumeroTerminal"
        Me.btnZeraNumeroTerminal.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnZeraNumeroTerminal.Size = New System.Drawing.Size(80, 80)
        Me.btnZeraNumeroTerminal.TabIndex = 9
        Me.btnZeraNumeroTerminal.Text = "Zerar Terminal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+Q)"
        '
        'btnZerarSenhaBalcao
        '
        Me.btnZerarSenhaBalcao.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZerarSenhaBalcao.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnZerarSenhaBalcao.Appearance.Options.UseFont = True
        Me.btnZerarSenhaBalcao.Appearance.Options.UseForeColor = True
        Me.btnZerarSenhaBalcao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnZerarSenhaBalcao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnZerarSenhaBalcao.ImageOptions.Image = My.Resources.Resources.ZerarSenhaBalcaoPadrao32x32
        Me.btnZerarSenhaBalcao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnZerarSenhaBalcao.ImageOptions.ImageToTextIndent = 7
        Me.btnZerarSenhaBalcao.Location = New System.Drawing.Point(481, 2)
        Me.btnZerarSenhaBalcao.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnZerarSenhaBalcao.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnZerarSenhaBalcao.Name = "btnZerarSenhaBalcao"
        Me.btnZerarSenhaBalcao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnZerarSenhaBalcao.Size = New System.Drawing.Size(70, 80)
        Me.btnZerarSenhaBalcao.TabIndex = 8
        Me.btnZerarSenhaBalcao.Text = "Zerar Senha" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+O)"
        '
        'btnProcuraProduto
        '
        Me.btnProcuraProduto.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProcuraProduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnProcuraProduto.Appearance.Options.UseFont = True
        Me.btnProcuraProduto.Appearance.Options.UseForeColor = True
        Me.btnProcuraProduto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnProcuraProduto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnProcuraProduto.ImageOptions.Image = My.Resources.Resources.ConsutarProdutosPadrao32x32
        Me.btnProcuraProduto.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnProcuraProduto.ImageOptions.ImageToTextIndent = 7
        Me.btnProcuraProduto.Location = New System.Drawing.Point(407, 2)
        Me.btnProcuraProduto.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnProcuraProduto.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnProcuraProduto.Name = "btnProcuraProduto"
        Me.btnProcuraProduto.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnProcuraProduto.Size = New System.Drawing.Size(70, 80)
        Me.btnProcuraProduto.TabIndex = 7
        Me.btnProcuraProduto.Text = "Consultar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Produto(F12)"
        '
        'btnContadorMoeda
        '
        Me.btnContadorMoeda.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContadorMoeda.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnContadorMoeda.Appearance.Options.UseFont = True
        Me.btnContadorMoeda.Appearance.Options.UseForeColor = True
        Me.btnContadorMoeda.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnContadorMoeda.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnContadorMoeda.ImageOptions.Image = My.Resources.Resources.ContadorDemoedasPadrao32x32
        Me.btnContadorMoeda.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnContadorMoeda.ImageOptions.ImageToTextIndent = 7
        Me.btnContadorMoeda.Location = New System.Drawing.Point(323, 2)
        Me.btnContadorMoeda.MaximumSize = New System.Drawing.Size(80, 80)
        Me.btnContadorMoeda.MinimumSize = New System.Drawing.Size(80, 80)
        Me.btnContadorMoeda.Name = "btnContadorMoeda"
        Me.btnContadorMoeda.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnContadorMoeda.Size = New System.Drawing.Size(80, 80)
        Me.btnContadorMoeda.TabIndex = 6
        Me.btnContadorMoeda.Text = "Contar Moedas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+H)"
        '
        'btnCalculadora
        '
        Me.btnCalculadora.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalculadora.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnCalculadora.Appearance.Options.UseFont = True
        Me.btnCalculadora.Appearance.Options.UseForeColor = True
        Me.btnCalculadora.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnCalculadora.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCalculadora.ImageOptions.Image = My.Resources.Resources.CalculadoraPadrao32x32
        Me.btnCalculadora.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCalculadora.ImageOptions.ImageToTextIndent = 7
        Me.btnCalculadora.Location = New System.Drawing.Point(249, 2)
        Me.btnCalculadora.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnCalculadora.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnCalculadora.Name = "btnCalculadora"
        Me.btnCalculadora.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCalculadora.Size = New System.Drawing.Size(70, 80)
        Me.btnCalculadora.TabIndex = 5
        Me.btnCalculadora.Text = "Calculadora" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+A)"
        '
        'btnMenuFiscal
        '
        Me.btnMenuFiscal.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenuFiscal.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnMenuFiscal.Appearance.Options.UseFont = True
        Me.btnMenuFiscal.Appearance.Options.UseForeColor = True
        Me.btnMenuFiscal.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnMenuFiscal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMenuFiscal.ImageOptions.Image = My.Resources.Resources.MenufiscalPadrao32x32
        Me.btnMenuFiscal.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnMenuFiscal.ImageOptions.ImageToTextIndent = 7
        Me.btnMenuFiscal.Location = New System.Drawing.Point(175, 2)
        Me.btnMenuFiscal.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnMenuFiscal.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnMenuFiscal.Name = "btnMenuFiscal"
        Me.btnMenuFiscal.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnMenuFiscal.Size = New System.Drawing.Size(70, 80)
        Me.btnMenuFiscal.TabIndex = 4
        Me.btnMenuFiscal.Text = "Menu Fiscal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+D)"
        '
        'lcGrpBaseMenuUtilitarios
        '
        Me.lcGrpBaseMenuUtilitarios.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseMenuUtilitarios.GroupBordersVisible = False
        Me.lcGrpBaseMenuUtilitarios.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnMenuFiscal, Me.lciBtnCalculadora, Me.lciBtnContarMoedas, Me.lciBtnConsultarProdutos, Me.lciBtnZerarSenha, Me.lciBtnZerarTerminal, Me.lciBtnConfiraMapaSalao, Me.lciBtnConsumo, Me.EmptySpaceItem11, Me.espacoEsquerdoUtilitarios, Me.LayoutControlItem5})
        Me.lcGrpBaseMenuUtilitarios.Name = "Root"
        Me.lcGrpBaseMenuUtilitarios.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpBaseMenuUtilitarios.Size = New System.Drawing.Size(1024, 80)
        Me.lcGrpBaseMenuUtilitarios.TextVisible = False
        '
        'lciBtnMenuFiscal
        '
        Me.lciBtnMenuFiscal.Control = Me.btnMenuFiscal
        Me.lciBtnMenuFiscal.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnMenuFiscal.FillControlToClientArea = False
        Me.lciBtnMenuFiscal.Location = New System.Drawing.Point(173, 0)
        Me.lciBtnMenuFiscal.MaxSize = New System.Drawing.Size(74, 80)
        Me.lciBtnMenuFiscal.MinSize = New System.Drawing.Size(74, 80)
        Me.lciBtnMenuFiscal.Name = "lciBtnMenuFiscal"
        Me.lciBtnMenuFiscal.Size = New System.Drawing.Size(74, 80)
        Me.lciBtnMenuFiscal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnMenuFiscal.Tag = "btn"
        Me.lciBtnMenuFiscal.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnMenuFiscal.TextVisible = False
        '
        'lciBtnCalculadora
        '
        Me.lciBtnCalculadora.Control = Me.btnCalculadora
        Me.lciBtnCalculadora.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnCalculadora.FillControlToClientArea = False
        Me.lciBtnCalculadora.Location = New System.Drawing.Point(247, 0)
        Me.lciBtnCalculadora.MaxSize = New System.Drawing.Size(74, 80)
        Me.lciBtnCalculadora.MinSize = New System.Drawing.Size(74, 80)
        Me.lciBtnCalculadora.Name = "lciBtnCalculadora"
        Me.lciBtnCalculadora.Size = New System.Drawing.Size(74, 80)
        Me.lciBtnCalculadora.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnCalculadora.Tag = "btn"
        Me.lciBtnCalculadora.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnCalculadora.TextVisible = False
        '
        'lciBtnContarMoedas
        '
        Me.lciBtnContarMoedas.Control = Me.btnContadorMoeda
        Me.lciBtnContarMoedas.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnContarMoedas.FillControlToClientArea = False
        Me.lciBtnContarMoedas.Location = New System.Drawing.Point(321, 0)
        Me.lciBtnContarMoedas.MaxSize = New System.Drawing.Size(84, 80)
        Me.lciBtnContarMoedas.MinSize = New System.Drawing.Size(84, 80)
        Me.lciBtnContarMoedas.Name = "lciBtnContarMoedas"
        Me.lciBtnContarMoedas.Size = New System.Drawing.Size(84, 80)
        Me.lciBtnContarMoedas.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnContarMoedas.Tag = "btn"
        Me.lciBtnContarMoedas.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnContarMoedas.TextVisible = False
        '
        'lciBtnConsultarProdutos
        '
        Me.lciBtnConsultarProdutos.Control = Me.btnProcuraProduto
        Me.lciBtnConsultarProdutos.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnConsultarProdutos.FillControlToClientArea = False
        Me.lciBtnConsultarProdutos.Location = New System.Drawing.Point(405, 0)
        Me.lciBtnConsultarProdutos.MaxSize = New System.Drawing.Size(74, 80)
        Me.lciBtnConsultarProdutos.MinSize = New System.Drawing.Size(74, 80)
        Me.lciBtnConsultarProdutos.Name = "lciBtnConsultarProdutos"
        Me.lciBtnConsultarProdutos.Size = New System.Drawing.Size(74, 80)
        Me.lciBtnConsultarProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnConsultarProdutos.Tag = "btn"
        Me.lciBtnConsultarProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnConsultarProdutos.TextVisible = False
        '
        'lciBtnZerarSenha
        '
        Me.lciBtnZerarSenha.Control = Me.btnZerarSenhaBalcao
        Me.lciBtnZerarSenha.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnZerarSenha.FillControlToClientArea = False
        Me.lciBtnZerarSenha.Location = New System.Drawing.Point(479, 0)
        Me.lciBtnZerarSenha.MaxSize = New System.Drawing.Size(74, 80)
        Me.lciBtnZerarSenha.MinSize = New System.Drawing.Size(74, 80)
        Me.lciBtnZerarSenha.Name = "lciBtnZerarSenha"
        Me.lciBtnZerarSenha.Size = New System.Drawing.Size(74, 80)
        Me.lciBtnZerarSenha.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnZerarSenha.Tag = "btn"
        Me.lciBtnZerarSenha.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnZerarSenha.TextVisible = False
        '
        'lciBtnZerarTerminal
        '
        Me.lciBtnZerarTerminal.Control = Me.btnZeraNumeroTerminal
        Me.lciBtnZerarTerminal.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnZerarTerminal.FillControlToClientArea = False
        Me.lciBtnZerarTerminal.Location = New System.Drawing.Point(553, 0)
        Me.lciBtnZerarTerminal.MaxSize = New System.Drawing.Size(84, 80)
        Me.lciBtnZerarTerminal.MinSize = New System.Drawing.Size(84, 80)
        Me.lciBtnZerarTerminal.Name = "lciBtnZerarTerminal"
        Me.lciBtnZerarTerminal.Size = New System.Drawing.Size(84, 80)
        Me.lciBtnZerarTerminal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnZerarTerminal.Tag = "btn"
        Me.lciBtnZerarTerminal.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnZerarTerminal.TextVisible = False
        '
        'lciBtnConfiraMapaSalao
        '
        Me.lciBtnConfiraMapaSalao.Control = Me.btnMapaConfiguracao
        Me.lciBtnConfiraMapaSalao.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnConfiraMapaSalao.FillControlToClientArea = False
        Me.lciBtnConfiraMapaSalao.Location = New System.Drawing.Point(637, 0)
        Me.lciBtnConfiraMapaSalao.MaxSize = New System.Drawing.Size(87, 80)
        Me.lciBtnConfiraMapaSalao.MinSize = New System.Drawing.Size(87, 80)
        Me.lciBtnConfiraMapaSalao.Name = "lciBtnConfiraMapaSalao"
        Me.lciBtnConfiraMapaSalao.Size = New System.Drawing.Size(87, 80)
        Me.lciBtnConfiraMapaSalao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnConfiraMapaSalao.Tag = "btn"
        Me.lciBtnConfiraMapaSalao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnConfiraMapaSalao.TextVisible = False
        '
        'lciBtnConsumo
        '
        Me.lciBtnConsumo.Control = Me.btnConsultaConsumo
        Me.lciBtnConsumo.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnConsumo.FillControlToClientArea = False
        Me.lciBtnConsumo.Location = New System.Drawing.Point(724, 0)
        Me.lciBtnConsumo.MaxSize = New System.Drawing.Size(74, 80)
        Me.lciBtnConsumo.MinSize = New System.Drawing.Size(74, 80)
        Me.lciBtnConsumo.Name = "lciBtnConsumo"
        Me.lciBtnConsumo.Size = New System.Drawing.Size(74, 80)
        Me.lciBtnConsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnConsumo.Tag = "btn"
        Me.lciBtnConsumo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnConsumo.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(908, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(116, 80)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'espacoEsquerdoUtilitarios
        '
        Me.espacoEsquerdoUtilitarios.AllowHotTrack = False
        Me.espacoEsquerdoUtilitarios.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdoUtilitarios.MinSize = New System.Drawing.Size(1, 24)
        Me.espacoEsquerdoUtilitarios.Name = "espacoEsquerdoUtilitarios"
        Me.espacoEsquerdoUtilitarios.Size = New System.Drawing.Size(173, 80)
        Me.espacoEsquerdoUtilitarios.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdoUtilitarios.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnTrocaModulo
        Me.LayoutControlItem5.Location = New System.Drawing.Point(798, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(103, 80)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(110, 80)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'nvpResumo
        '
        Me.nvpResumo.Caption = "nvpResumo"
        Me.nvpResumo.Controls.Add(Me.lciBaseMenuResumo)
        Me.nvpResumo.Name = "nvpResumo"
        Me.nvpResumo.Size = New System.Drawing.Size(1024, 80)
        '
        'lciBaseMenuResumo
        '
        Me.lciBaseMenuResumo.AllowCustomization = False
        Me.lciBaseMenuResumo.Controls.Add(Me.btnResumoMesaCartao)
        Me.lciBaseMenuResumo.Controls.Add(Me.btnResumoMovimentoSalao)
        Me.lciBaseMenuResumo.Controls.Add(Me.btnResumoComissoesVendas)
        Me.lciBaseMenuResumo.Controls.Add(Me.btnResumoProdutosVendidos)
        Me.lciBaseMenuResumo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lciBaseMenuResumo.Location = New System.Drawing.Point(0, 0)
        Me.lciBaseMenuResumo.Name = "lciBaseMenuResumo"
        Me.lciBaseMenuResumo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1071, 449, 650, 400))
        Me.lciBaseMenuResumo.OptionsFocus.EnableAutoTabOrder = False
        Me.lciBaseMenuResumo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lciBaseMenuResumo.Root = Me.lciGrpBaseMenuResumo
        Me.lciBaseMenuResumo.Size = New System.Drawing.Size(1024, 80)
        Me.lciBaseMenuResumo.TabIndex = 0
        Me.lciBaseMenuResumo.Text = "LayoutControl1"
        '
        'btnResumoMesaCartao
        '
        Me.btnResumoMesaCartao.AllowFocus = False
        Me.btnResumoMesaCartao.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnResumoMesaCartao.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnResumoMesaCartao.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnResumoMesaCartao.Appearance.Options.UseBackColor = True
        Me.btnResumoMesaCartao.Appearance.Options.UseFont = True
        Me.btnResumoMesaCartao.Appearance.Options.UseForeColor = True
        Me.btnResumoMesaCartao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnResumoMesaCartao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnResumoMesaCartao.ImageOptions.Image = My.Resources.Resources.DetalhaMesaBrancoPadrao32x32
        Me.btnResumoMesaCartao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnResumoMesaCartao.ImageOptions.ImageToTextIndent = 7
        Me.btnResumoMesaCartao.Location = New System.Drawing.Point(573, 0)
        Me.btnResumoMesaCartao.MaximumSize = New System.Drawing.Size(115, 80)
        Me.btnResumoMesaCartao.MinimumSize = New System.Drawing.Size(115, 80)
        Me.btnResumoMesaCartao.Name = "btnResumoMesaCartao"
        Me.btnResumoMesaCartao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnResumoMesaCartao.Size = New System.Drawing.Size(115, 80)
        Me.btnResumoMesaCartao.TabIndex = 7
        Me.btnResumoMesaCartao.Tag = "btn"
        Me.btnResumoMesaCartao.Text = "Resumo Mesa/Cartão" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl + Shift + i)"
        '
        'btnResumoMovimentoSalao
        '
        Me.btnResumoMovimentoSalao.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResumoMovimentoSalao.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnResumoMovimentoSalao.Appearance.Options.UseFont = True
        Me.btnResumoMovimentoSalao.Appearance.Options.UseForeColor = True
        Me.btnResumoMovimentoSalao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnResumoMovimentoSalao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnResumoMovimentoSalao.ImageOptions.Image = My.Resources.Resources.ResumoSalao32x32
        Me.btnResumoMovimentoSalao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnResumoMovimentoSalao.ImageOptions.ImageToTextIndent = 7
        Me.btnResumoMovimentoSalao.Location = New System.Drawing.Point(501, 2)
        Me.btnResumoMovimentoSalao.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnResumoMovimentoSalao.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnResumoMovimentoSalao.Name = "btnResumoMovimentoSalao"
        Me.btnResumoMovimentoSalao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnResumoMovimentoSalao.Size = New System.Drawing.Size(70, 80)
        Me.btnResumoMovimentoSalao.TabIndex = 6
        Me.btnResumoMovimentoSalao.Tag = "btn"
        Me.btnResumoMovimentoSalao.Text = "Resumo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Salão(Ctrl+V)"
        '
        'btnResumoComissoesVendas
        '
        Me.btnResumoComissoesVendas.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResumoComissoesVendas.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnResumoComissoesVendas.Appearance.Options.UseFont = True
        Me.btnResumoComissoesVendas.Appearance.Options.UseForeColor = True
        Me.btnResumoComissoesVendas.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnResumoComissoesVendas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnResumoComissoesVendas.ImageOptions.Image = My.Resources.Resources.ResumoDeComissaoPadrao32x32
        Me.btnResumoComissoesVendas.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnResumoComissoesVendas.ImageOptions.ImageToTextIndent = 7
        Me.btnResumoComissoesVendas.Location = New System.Drawing.Point(431, 2)
        Me.btnResumoComissoesVendas.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnResumoComissoesVendas.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnResumoComissoesVendas.Name = "btnResumoComissoesVendas"
        Me.btnResumoComissoesVendas.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnResumoComissoesVendas.Size = New System.Drawing.Size(70, 80)
        Me.btnResumoComissoesVendas.TabIndex = 5
        Me.btnResumoComissoesVendas.Tag = "btn"
        Me.btnResumoComissoesVendas.Text = "Comissões" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+Z)"
        '
        'btnResumoProdutosVendidos
        '
        Me.btnResumoProdutosVendidos.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResumoProdutosVendidos.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnResumoProdutosVendidos.Appearance.Options.UseFont = True
        Me.btnResumoProdutosVendidos.Appearance.Options.UseForeColor = True
        Me.btnResumoProdutosVendidos.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnResumoProdutosVendidos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnResumoProdutosVendidos.ImageOptions.Image = My.Resources.Resources.ResumoDeMovimentoPadrao32x32
        Me.btnResumoProdutosVendidos.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnResumoProdutosVendidos.ImageOptions.ImageToTextIndent = 7
        Me.btnResumoProdutosVendidos.Location = New System.Drawing.Point(347, 2)
        Me.btnResumoProdutosVendidos.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnResumoProdutosVendidos.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnResumoProdutosVendidos.Name = "btnResumoProdutosVendidos"
        Me.btnResumoProdutosVendidos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnResumoProdutosVendidos.Size = New System.Drawing.Size(70, 80)
        Me.btnResumoProdutosVendidos.TabIndex = 4
    End Sub

End Class
