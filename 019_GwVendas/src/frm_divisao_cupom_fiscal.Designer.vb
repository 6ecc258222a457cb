<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_divisao_cupom_fiscal
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_divisao_cupom_fiscal))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New GwFormControles.GwBotaoMenuFechar()
        Me.txtTitulo = New GwFormControles.GwTituloSuperiorBranco()
        Me.lcgTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnVoltar = New GwContoles.GwBotoesRodape()
        Me.btnExcluir = New GwContoles.GwBotoesRodape()
        Me.btnEmitir = New GwContoles.GwBotoesRodape()
        Me.lcgRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.lblValorPendente = New DevExpress.XtraEditors.LabelControl()
        Me.lblValorLancado = New DevExpress.XtraEditors.LabelControl()
        Me.lblValorConta = New DevExpress.XtraEditors.LabelControl()
        Me.txtValor = New DevExpress.XtraEditors.TextEdit()
        Me.txtCpf = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlCupom = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCupom = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnGravar = New DevExpress.XtraEditors.SimpleButton()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCpf = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValorConta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValorLancado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValorPendente = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcTitulo.SuspendLayout()
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcRodape.SuspendLayout()
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.txtValor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCpf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCupom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCupom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCpf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValorConta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValorLancado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValorPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcTitulo
        '
        Me.lcTitulo.AllowCustomization = False
        Me.lcTitulo.Controls.Add(Me.btnFechar)
        Me.lcTitulo.Controls.Add(Me.txtTitulo)
        Me.lcTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lcTitulo.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcTitulo.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcTitulo.Name = "lcTitulo"
        Me.lcTitulo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1071, 4, 650, 400)
        Me.lcTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcTitulo.Root = Me.lcgTitulo
        Me.lcTitulo.Size = New System.Drawing.Size(1024, 80)
        Me.lcTitulo.TabIndex = 0
        Me.lcTitulo.Text = "LayoutControl1"
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(952, 2)
        Me.btnFechar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFechar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(70, 80)
        Me.btnFechar.TabIndex = 5
        '
        'txtTitulo
        '
        Me.txtTitulo.BackColor = System.Drawing.Color.White
        Me.txtTitulo.Location = New System.Drawing.Point(0, 0)
        Me.txtTitulo.Name = "txtTitulo"
        Me.txtTitulo.Size = New System.Drawing.Size(950, 80)
        Me.txtTitulo.TabIndex = 4
        '
        'lcgTitulo
        '
        Me.lcgTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgTitulo.GroupBordersVisible = False
        Me.lcgTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.lcgTitulo.Name = "Root"
        Me.lcgTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgTitulo.Size = New System.Drawing.Size(1024, 80)
        Me.lcgTitulo.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtTitulo
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 80)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(204, 80)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(950, 80)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnFechar
        Me.LayoutControlItem2.Location = New System.Drawing.Point(950, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(74, 80)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(74, 80)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(74, 80)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'lcRodape
        '
        Me.lcRodape.AllowCustomization = False
        Me.lcRodape.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcRodape.Controls.Add(Me.btnVoltar)
        Me.lcRodape.Controls.Add(Me.btnExcluir)
        Me.lcRodape.Controls.Add(Me.btnEmitir)
        Me.lcRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcRodape.Location = New System.Drawing.Point(0, 688)
        Me.lcRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcRodape.Name = "lcRodape"
        Me.lcRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1071, 476, 650, 400)
        Me.lcRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcRodape.Root = Me.lcgRodape
        Me.lcRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcRodape.TabIndex = 1
        Me.lcRodape.Text = "LayoutControl1"
        '
        'btnVoltar
        '
        Me.btnVoltar.AllowFocus = False
        Me.btnVoltar.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnVoltar.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnVoltar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnVoltar.Appearance.Options.UseBackColor = True
        Me.btnVoltar.Appearance.Options.UseFont = True
        Me.btnVoltar.Appearance.Options.UseForeColor = True
        Me.btnVoltar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnVoltar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVoltar.ImageOptions.Image = My.Resources.Resources.CancelarPadrao32x32
        Me.btnVoltar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnVoltar.ImageOptions.ImageToTextIndent = 7
        Me.btnVoltar.Location = New System.Drawing.Point(567, 0)
        Me.btnVoltar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnVoltar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnVoltar.Name = "btnVoltar"
        Me.btnVoltar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnVoltar.Size = New System.Drawing.Size(70, 80)
        Me.btnVoltar.TabIndex = 6
        Me.btnVoltar.Text = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        '
        'btnExcluir
        '
        Me.btnExcluir.AllowFocus = False
        Me.btnExcluir.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnExcluir.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnExcluir.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnExcluir.Appearance.Options.UseBackColor = True
        Me.btnExcluir.Appearance.Options.UseFont = True
        Me.btnExcluir.Appearance.Options.UseForeColor = True
        Me.btnExcluir.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnExcluir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExcluir.ImageOptions.Image = My.Resources.Resources.DeletarPadrao32x32
        Me.btnExcluir.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnExcluir.ImageOptions.ImageToTextIndent = 7
        Me.btnExcluir.Location = New System.Drawing.Point(493, 0)
        Me.btnExcluir.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnExcluir.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnExcluir.Size = New System.Drawing.Size(70, 80)
        Me.btnExcluir.TabIndex = 5
        Me.btnExcluir.Text = "Excluir"
        '
        'btnEmitir
        '
        Me.btnEmitir.AllowFocus = False
        Me.btnEmitir.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnEmitir.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnEmitir.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnEmitir.Appearance.Options.UseBackColor = True
        Me.btnEmitir.Appearance.Options.UseFont = True
        Me.btnEmitir.Appearance.Options.UseForeColor = True
        Me.btnEmitir.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnEmitir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEmitir.ImageOptions.Image = My.Resources.Resources.finalizaPadrao32x32
        Me.btnEmitir.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnEmitir.ImageOptions.ImageToTextIndent = 7
        Me.btnEmitir.Location = New System.Drawing.Point(423, 0)
        Me.btnEmitir.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnEmitir.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnEmitir.Name = "btnEmitir"
        Me.btnEmitir.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnEmitir.Size = New System.Drawing.Size(70, 80)
        Me.btnEmitir.TabIndex = 4
        Me.btnEmitir.Text = "Emitir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cupom(F9)"
        '
        'lcgRodape
        '
        Me.lcgRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRodape.GroupBordersVisible = False
        Me.lcgRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.lcgRodape.Name = "Root"
        Me.lcgRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcgRodape.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnEmitir
        Me.LayoutControlItem3.Location = New System.Drawing.Point(423, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(423, 80)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(637, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(387, 80)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnExcluir
        Me.LayoutControlItem4.Location = New System.Drawing.Point(493, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(74, 80)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(74, 80)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(74, 80)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnVoltar
        Me.LayoutControlItem5.Location = New System.Drawing.Point(567, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.lblValorPendente)
        Me.lcBase.Controls.Add(Me.lblValorLancado)
        Me.lcBase.Controls.Add(Me.lblValorConta)
        Me.lcBase.Controls.Add(Me.txtValor)
        Me.lcBase.Controls.Add(Me.txtCpf)
        Me.lcBase.Controls.Add(Me.grdControlCupom)
        Me.lcBase.Controls.Add(Me.btnGravar)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1071, 396, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1024, 608)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'lblValorPendente
        '
        Me.lblValorPendente.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.lblValorPendente.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorPendente.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblValorPendente.Appearance.Options.UseBackColor = True
        Me.lblValorPendente.Appearance.Options.UseFont = True
        Me.lblValorPendente.Appearance.Options.UseForeColor = True
        Me.lblValorPendente.Appearance.Options.UseTextOptions = True
        Me.lblValorPendente.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblValorPendente.Location = New System.Drawing.Point(420, 567)
        Me.lblValorPendente.Name = "lblValorPendente"
        Me.lblValorPendente.Size = New System.Drawing.Size(200, 29)
        Me.lblValorPendente.TabIndex = 12
        Me.lblValorPendente.Text = "0,00"
        '
        'lblValorLancado
        '
        Me.lblValorLancado.Appearance.BackColor = System.Drawing.Color.Green
        Me.lblValorLancado.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorLancado.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblValorLancado.Appearance.Options.UseBackColor = True
        Me.lblValorLancado.Appearance.Options.UseFont = True
        Me.lblValorLancado.Appearance.Options.UseForeColor = True
        Me.lblValorLancado.Appearance.Options.UseTextOptions = True
        Me.lblValorLancado.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblValorLancado.Location = New System.Drawing.Point(216, 567)
        Me.lblValorLancado.Name = "lblValorLancado"
        Me.lblValorLancado.Size = New System.Drawing.Size(200, 29)
        Me.lblValorLancado.TabIndex = 11
        Me.lblValorLancado.Text = "0,00"
        '
        'lblValorConta
        '
        Me.lblValorConta.Appearance.BackColor = System.Drawing.Color.Navy
        Me.lblValorConta.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorConta.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblValorConta.Appearance.Options.UseBackColor = True
        Me.lblValorConta.Appearance.Options.UseFont = True
        Me.lblValorConta.Appearance.Options.UseForeColor = True
        Me.lblValorConta.Appearance.Options.UseTextOptions = True
        Me.lblValorConta.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblValorConta.Location = New System.Drawing.Point(12, 567)
        Me.lblValorConta.Name = "lblValorConta"
        Me.lblValorConta.Size = New System.Drawing.Size(200, 29)
        Me.lblValorConta.TabIndex = 10
        Me.lblValorConta.Text = "0,00"
        '
        'txtValor
        '
        Me.txtValor.EditValue = ""
        Me.txtValor.Location = New System.Drawing.Point(165, 34)
        Me.txtValor.Name = "txtValor"
        Me.txtValor.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor.Properties.Appearance.Options.UseFont = True
        Me.txtValor.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValor.Size = New System.Drawing.Size(200, 30)
        Me.txtValor.TabIndex = 9
        '
        'txtCpf
        '
        Me.txtCpf.EditValue = ""
        Me.txtCpf.EnterMoveNextControl = True
        Me.txtCpf.Location = New System.Drawing.Point(12, 34)
        Me.txtCpf.Name = "txtCpf"
        Me.txtCpf.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCpf.Properties.Appearance.Options.UseFont = True
        Me.txtCpf.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCpf.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCpf.Size = New System.Drawing.Size(149, 30)
        Me.txtCpf.TabIndex = 8
        '
        'grdControlCupom
        '
        Me.grdControlCupom.Location = New System.Drawing.Point(12, 76)
        Me.grdControlCupom.MainView = Me.grdViewCupom
        Me.grdControlCupom.Name = "grdControlCupom"
        Me.grdControlCupom.Size = New System.Drawing.Size(1000, 471)
        Me.grdControlCupom.TabIndex = 7
        Me.grdControlCupom.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCupom})
        '
        'grdViewCupom
        '
        Me.grdViewCupom.GridControl = Me.grdControlCupom
        Me.grdViewCupom.Name = "grdViewCupom"
        '
        'btnGravar
        '
        Me.btnGravar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnGravar.ImageOptions.Image = CType(resources.GetObject("btnGravar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGravar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnGravar.Location = New System.Drawing.Point(369, 12)
        Me.btnGravar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(40, 60)
        Me.btnGravar.TabIndex = 6
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem8, Me.lciCpf, Me.lciValor, Me.lciValorConta, Me.lciValorLancado, Me.lciValorPendente})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(1024, 608)
        Me.lcgBase.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnGravar
        Me.LayoutControlItem6.Location = New System.Drawing.Point(357, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(44, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(44, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(647, 64)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.grdControlCupom
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(1004, 475)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'lciCpf
        '
        Me.lciCpf.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCpf.AppearanceItemCaption.Options.UseFont = True
        Me.lciCpf.Control = Me.txtCpf
        Me.lciCpf.Location = New System.Drawing.Point(0, 0)
        Me.lciCpf.MaxSize = New System.Drawing.Size(153, 0)
        Me.lciCpf.MinSize = New System.Drawing.Size(153, 24)
        Me.lciCpf.Name = "lciCpf"
        Me.lciCpf.Size = New System.Drawing.Size(153, 64)
        Me.lciCpf.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCpf.Text = "Cpf/Cnpj"
        Me.lciCpf.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCpf.TextSize = New System.Drawing.Size(73, 19)
        '
        'lciValor
        '
        Me.lciValor.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciValor.AppearanceItemCaption.Options.UseFont = True
        Me.lciValor.Control = Me.txtValor
        Me.lciValor.Location = New System.Drawing.Point(153, 0)
        Me.lciValor.MaxSize = New System.Drawing.Size(204, 0)
        Me.lciValor.MinSize = New System.Drawing.Size(153, 24)
        Me.lciValor.Name = "lciValor"
        Me.lciValor.Size = New System.Drawing.Size(204, 64)
        Me.lciValor.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciValor.Text = "Valor"
        Me.lciValor.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciValor.TextSize = New System.Drawing.Size(73, 19)
        '
        'lciValorConta
        '
        Me.lciValorConta.Control = Me.lblValorConta
        Me.lciValorConta.Location = New System.Drawing.Point(0, 539)
        Me.lciValorConta.MaxSize = New System.Drawing.Size(204, 0)
        Me.lciValorConta.MinSize = New System.Drawing.Size(204, 17)
        Me.lciValorConta.Name = "lciValorConta"
        Me.lciValorConta.Size = New System.Drawing.Size(204, 49)
        Me.lciValorConta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciValorConta.Text = "Valor da Conta"
        Me.lciValorConta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciValorConta.TextSize = New System.Drawing.Size(73, 13)
        '
        'lciValorLancado
        '
        Me.lciValorLancado.Control = Me.lblValorLancado
        Me.lciValorLancado.Location = New System.Drawing.Point(204, 539)
        Me.lciValorLancado.MaxSize = New System.Drawing.Size(204, 0)
        Me.lciValorLancado.MinSize = New System.Drawing.Size(169, 17)
        Me.lciValorLancado.Name = "lciValorLancado"
        Me.lciValorLancado.Size = New System.Drawing.Size(204, 49)
        Me.lciValorLancado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciValorLancado.Text = "Valor Lançado"
        Me.lciValorLancado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciValorLancado.TextSize = New System.Drawing.Size(73, 13)
        '
        'lciValorPendente
        '
        Me.lciValorPendente.Control = Me.lblValorPendente
        Me.lciValorPendente.Location = New System.Drawing.Point(408, 539)
        Me.lciValorPendente.MaxSize = New System.Drawing.Size(204, 0)
        Me.lciValorPendente.MinSize = New System.Drawing.Size(175, 17)
        Me.lciValorPendente.Name = "lciValorPendente"
        Me.lciValorPendente.Size = New System.Drawing.Size(596, 49)
        Me.lciValorPendente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciValorPendente.Text = "Valor Pendente"
        Me.lciValorPendente.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciValorPendente.TextSize = New System.Drawing.Size(73, 13)
        '
        'frm_divisao_cupom_fiscal
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcRodape)
        Me.Controls.Add(Me.lcTitulo)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_divisao_cupom_fiscal"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Divisão de Cupom Fiscal"
        CType(Me.lcTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcTitulo.ResumeLayout(False)
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcRodape.ResumeLayout(False)
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.txtValor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCpf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCupom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCupom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCpf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValorConta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValorLancado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValorPendente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnFechar As GwFormControles.GwBotaoMenuFechar
    Friend WithEvents txtTitulo As GwFormControles.GwTituloSuperiorBranco
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnEmitir As GwContoles.GwBotoesRodape
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnVoltar As GwContoles.GwBotoesRodape
    Friend WithEvents btnExcluir As GwContoles.GwBotoesRodape
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnGravar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlCupom As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewCupom As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtValor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCpf As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciCpf As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciValor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblValorPendente As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblValorLancado As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblValorConta As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciValorConta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciValorLancado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciValorPendente As DevExpress.XtraLayout.LayoutControlItem
End Class
