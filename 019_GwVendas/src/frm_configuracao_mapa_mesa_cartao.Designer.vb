<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_configuracao_mapa_mesa_cartao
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
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.gwCboModulo = New GwVendas.GwComboComLinha()
        Me.gwTxtFinal = New GwVendas.GwTextComLinha()
        Me.gwTxtInicio = New GwVendas.GwTextComLinha()
        Me.pcTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.grdControlMesas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewMesas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciMesas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtInicio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtFinal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCboModulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnExcluir = New GwContoles.GwBotoesRodape()
        Me.btnGravar = New GwContoles.GwBotoesRodape()
        Me.btnNovo = New GwContoles.GwBotoesRodape()
        Me.lcBaseGrpRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.espacoEsquerdo = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcBaseCabecalho = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New GwFormControles.GwBotaoMenuFechar()
        Me.lblTitulo = New GwFormControles.GwTituloSuperiorBranco()
        Me.lcBaseGrpCabecalho = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciLblTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlMesas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewMesas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMesas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtInicio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCboModulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcBaseGrpRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseCabecalho.SuspendLayout()
        CType(Me.lcBaseGrpCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.gwCboModulo)
        Me.lcBase.Controls.Add(Me.gwTxtFinal)
        Me.lcBase.Controls.Add(Me.gwTxtInicio)
        Me.lcBase.Controls.Add(Me.pcTeclado)
        Me.lcBase.Controls.Add(Me.grdControlMesas)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 424, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(591, 570)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'gwCboModulo
        '
        Me.gwCboModulo.Location = New System.Drawing.Point(25, 33)
        Me.gwCboModulo.Margin = New System.Windows.Forms.Padding(0)
        Me.gwCboModulo.MaximumSize = New System.Drawing.Size(0, 50)
        Me.gwCboModulo.MinimumSize = New System.Drawing.Size(50, 50)
        Me.gwCboModulo.Name = "gwCboModulo"
        Me.gwCboModulo.Size = New System.Drawing.Size(192, 50)
        Me.gwCboModulo.TabIndex = 11
        '
        'gwTxtFinal
        '
        Me.gwTxtFinal.BackColor = System.Drawing.Color.White
        Me.gwTxtFinal.Location = New System.Drawing.Point(25, 239)
        Me.gwTxtFinal.Margin = New System.Windows.Forms.Padding(0)
        Me.gwTxtFinal.MaximumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtFinal.MinimumSize = New System.Drawing.Size(50, 50)
        Me.gwTxtFinal.Name = "gwTxtFinal"
        Me.gwTxtFinal.Size = New System.Drawing.Size(192, 50)
        Me.gwTxtFinal.TabIndex = 10
        '
        'gwTxtInicio
        '
        Me.gwTxtInicio.BackColor = System.Drawing.Color.White
        Me.gwTxtInicio.Location = New System.Drawing.Point(25, 136)
        Me.gwTxtInicio.Margin = New System.Windows.Forms.Padding(0)
        Me.gwTxtInicio.MaximumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtInicio.MinimumSize = New System.Drawing.Size(50, 50)
        Me.gwTxtInicio.Name = "gwTxtInicio"
        Me.gwTxtInicio.Size = New System.Drawing.Size(192, 50)
        Me.gwTxtInicio.TabIndex = 9
        '
        'pcTeclado
        '
        Me.pcTeclado.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.pcTeclado.Appearance.Options.UseBackColor = True
        Me.pcTeclado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcTeclado.Location = New System.Drawing.Point(0, 319)
        Me.pcTeclado.Name = "pcTeclado"
        Me.pcTeclado.Size = New System.Drawing.Size(242, 228)
        Me.pcTeclado.TabIndex = 8
        '
        'grdControlMesas
        '
        Me.grdControlMesas.Location = New System.Drawing.Point(244, 12)
        Me.grdControlMesas.MainView = Me.grdViewMesas
        Me.grdControlMesas.Name = "grdControlMesas"
        Me.grdControlMesas.Size = New System.Drawing.Size(345, 556)
        Me.grdControlMesas.TabIndex = 3
        Me.grdControlMesas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewMesas})
        '
        'grdViewMesas
        '
        Me.grdViewMesas.GridControl = Me.grdControlMesas
        Me.grdViewMesas.Name = "grdViewMesas"
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciMesas, Me.lciTeclado, Me.lciTxtInicio, Me.lciTxtFinal, Me.lciCboModulo})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 10, 0)
        Me.lcgBase.Size = New System.Drawing.Size(591, 570)
        Me.lcgBase.TextVisible = False
        '
        'lciMesas
        '
        Me.lciMesas.Control = Me.grdControlMesas
        Me.lciMesas.Location = New System.Drawing.Point(242, 0)
        Me.lciMesas.MinSize = New System.Drawing.Size(104, 24)
        Me.lciMesas.Name = "lciMesas"
        Me.lciMesas.Size = New System.Drawing.Size(349, 560)
        Me.lciMesas.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMesas.TextSize = New System.Drawing.Size(0, 0)
        Me.lciMesas.TextVisible = False
        '
        'lciTeclado
        '
        Me.lciTeclado.Control = Me.pcTeclado
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciTeclado.Location = New System.Drawing.Point(0, 309)
        Me.lciTeclado.MaxSize = New System.Drawing.Size(242, 228)
        Me.lciTeclado.MinSize = New System.Drawing.Size(242, 228)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTeclado.Size = New System.Drawing.Size(242, 251)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'lciTxtInicio
        '
        Me.lciTxtInicio.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTxtInicio.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciTxtInicio.AppearanceItemCaption.Options.UseFont = True
        Me.lciTxtInicio.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTxtInicio.Control = Me.gwTxtInicio
        Me.lciTxtInicio.Location = New System.Drawing.Point(0, 103)
        Me.lciTxtInicio.MaxSize = New System.Drawing.Size(0, 103)
        Me.lciTxtInicio.MinSize = New System.Drawing.Size(100, 103)
        Me.lciTxtInicio.Name = "lciTxtInicio"
        Me.lciTxtInicio.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 25, 0, 0)
        Me.lciTxtInicio.Size = New System.Drawing.Size(242, 103)
        Me.lciTxtInicio.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtInicio.Text = "Inicio"
        Me.lciTxtInicio.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciTxtInicio.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtInicio.TextSize = New System.Drawing.Size(34, 18)
        Me.lciTxtInicio.TextToControlDistance = 5
        '
        'lciTxtFinal
        '
        Me.lciTxtFinal.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTxtFinal.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciTxtFinal.AppearanceItemCaption.Options.UseFont = True
        Me.lciTxtFinal.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTxtFinal.Control = Me.gwTxtFinal
        Me.lciTxtFinal.Location = New System.Drawing.Point(0, 206)
        Me.lciTxtFinal.MaxSize = New System.Drawing.Size(0, 103)
        Me.lciTxtFinal.MinSize = New System.Drawing.Size(100, 103)
        Me.lciTxtFinal.Name = "lciTxtFinal"
        Me.lciTxtFinal.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 25, 0, 0)
        Me.lciTxtFinal.Size = New System.Drawing.Size(242, 103)
        Me.lciTxtFinal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtFinal.Text = "Final"
        Me.lciTxtFinal.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciTxtFinal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtFinal.TextSize = New System.Drawing.Size(34, 18)
        Me.lciTxtFinal.TextToControlDistance = 5
        '
        'lciCboModulo
        '
        Me.lciCboModulo.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCboModulo.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciCboModulo.AppearanceItemCaption.Options.UseFont = True
        Me.lciCboModulo.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciCboModulo.Control = Me.gwCboModulo
        Me.lciCboModulo.Location = New System.Drawing.Point(0, 0)
        Me.lciCboModulo.MaxSize = New System.Drawing.Size(0, 103)
        Me.lciCboModulo.MinSize = New System.Drawing.Size(100, 103)
        Me.lciCboModulo.Name = "lciCboModulo"
        Me.lciCboModulo.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 25, 0, 0)
        Me.lciCboModulo.Size = New System.Drawing.Size(242, 103)
        Me.lciCboModulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCboModulo.Text = "Módulo"
        Me.lciCboModulo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciCboModulo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCboModulo.TextSize = New System.Drawing.Size(34, 18)
        Me.lciCboModulo.TextToControlDistance = 5
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.Controls.Add(Me.btnExcluir)
        Me.lcBaseRodape.Controls.Add(Me.btnGravar)
        Me.lcBaseRodape.Controls.Add(Me.btnNovo)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 650)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcBaseGrpRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(591, 80)
        Me.lcBaseRodape.TabIndex = 5
        Me.lcBaseRodape.Text = "LayoutControl1"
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
        Me.btnExcluir.Location = New System.Drawing.Point(287, 0)
        Me.btnExcluir.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnExcluir.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnExcluir.Size = New System.Drawing.Size(70, 80)
        Me.btnExcluir.TabIndex = 6
        Me.btnExcluir.Text = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        '
        'btnGravar
        '
        Me.btnGravar.AllowFocus = False
        Me.btnGravar.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnGravar.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnGravar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnGravar.Appearance.Options.UseBackColor = True
        Me.btnGravar.Appearance.Options.UseFont = True
        Me.btnGravar.Appearance.Options.UseForeColor = True
        Me.btnGravar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnGravar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGravar.ImageOptions.Image = My.Resources.Resources.finalizaPadrao32x32
        Me.btnGravar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnGravar.ImageOptions.ImageToTextIndent = 7
        Me.btnGravar.Location = New System.Drawing.Point(217, 0)
        Me.btnGravar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnGravar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnGravar.Size = New System.Drawing.Size(70, 80)
        Me.btnGravar.TabIndex = 5
        Me.btnGravar.Text = "Confirma" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'btnNovo
        '
        Me.btnNovo.AllowFocus = False
        Me.btnNovo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnNovo.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnNovo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNovo.Appearance.Options.UseBackColor = True
        Me.btnNovo.Appearance.Options.UseFont = True
        Me.btnNovo.Appearance.Options.UseForeColor = True
        Me.btnNovo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNovo.ImageOptions.Image = My.Resources.Resources.novoPadrao32x32
        Me.btnNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnNovo.ImageOptions.ImageToTextIndent = 7
        Me.btnNovo.Location = New System.Drawing.Point(147, 0)
        Me.btnNovo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 4
        Me.btnNovo.Text = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'lcBaseGrpRodape
        '
        Me.lcBaseGrpRodape.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseGrpRodape.AppearanceGroup.Options.UseBackColor = True
        Me.lcBaseGrpRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpRodape.GroupBordersVisible = False
        Me.lcBaseGrpRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.espacoEsquerdo, Me.EmptySpaceItem1})
        Me.lcBaseGrpRodape.Name = "lcBaseGrpRodape"
        Me.lcBaseGrpRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcBaseGrpRodape.Size = New System.Drawing.Size(591, 80)
        Me.lcBaseGrpRodape.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnNovo
        Me.LayoutControlItem1.Location = New System.Drawing.Point(147, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(70, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Tag = "btn"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnGravar
        Me.LayoutControlItem2.Location = New System.Drawing.Point(217, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(70, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Tag = "btn"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnExcluir
        Me.LayoutControlItem3.Location = New System.Drawing.Point(287, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(70, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Tag = "btn"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'espacoEsquerdo
        '
        Me.espacoEsquerdo.AllowHotTrack = False
        Me.espacoEsquerdo.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdo.MinSize = New System.Drawing.Size(104, 24)
        Me.espacoEsquerdo.Name = "espacoEsquerdo"
        Me.espacoEsquerdo.Size = New System.Drawing.Size(147, 80)
        Me.espacoEsquerdo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdo.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(357, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(1, 80)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(234, 80)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcBaseCabecalho
        '
        Me.lcBaseCabecalho.AllowCustomization = False
        Me.lcBaseCabecalho.Controls.Add(Me.btnFechar)
        Me.lcBaseCabecalho.Controls.Add(Me.lblTitulo)
        Me.lcBaseCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseCabecalho.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.Name = "lcBaseCabecalho"
        Me.lcBaseCabecalho.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseCabecalho.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseCabecalho.Root = Me.lcBaseGrpCabecalho
        Me.lcBaseCabecalho.Size = New System.Drawing.Size(591, 80)
        Me.lcBaseCabecalho.TabIndex = 6
        Me.lcBaseCabecalho.Text = "LayoutControl1"
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(521, 0)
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
        Me.lblTitulo.Size = New System.Drawing.Size(521, 80)
        Me.lblTitulo.TabIndex = 4
        '
        'lcBaseGrpCabecalho
        '
        Me.lcBaseGrpCabecalho.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpCabecalho.GroupBordersVisible = False
        Me.lcBaseGrpCabecalho.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciLblTitulo, Me.lciBtnFechar})
        Me.lcBaseGrpCabecalho.Name = "lcBaseGrpCabecalho"
        Me.lcBaseGrpCabecalho.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcBaseGrpCabecalho.Size = New System.Drawing.Size(591, 80)
        Me.lcBaseGrpCabecalho.TextVisible = False
        '
        'lciLblTitulo
        '
        Me.lciLblTitulo.Control = Me.lblTitulo
        Me.lciLblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciLblTitulo.Name = "lciLblTitulo"
        Me.lciLblTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciLblTitulo.Size = New System.Drawing.Size(521, 80)
        Me.lciLblTitulo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciLblTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(521, 0)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'frm_configuracao_mapa_mesa_cartao
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(591, 730)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseCabecalho)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_configuracao_mapa_mesa_cartao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuração de Mapa Atendimento"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlMesas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewMesas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMesas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtInicio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtFinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCboModulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcBaseGrpRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseCabecalho.ResumeLayout(False)
        CType(Me.lcBaseGrpCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pcTeclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grdControlMesas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewMesas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lciMesas As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTeclado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrpRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnExcluir As GwContoles.GwBotoesRodape
    Friend WithEvents btnGravar As GwContoles.GwBotoesRodape
    Friend WithEvents btnNovo As GwContoles.GwBotoesRodape
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents espacoEsquerdo As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcBaseCabecalho As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrpCabecalho As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblTitulo As GwTituloSuperiorBranco
    Friend WithEvents lciLblTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As GwBotaoMenuFechar
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gwTxtInicio As GwTextComLinha
    Friend WithEvents lciTxtInicio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gwTxtFinal As GwTextComLinha
    Friend WithEvents lciTxtFinal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gwCboModulo As GwComboComLinha
    Friend WithEvents lciCboModulo As DevExpress.XtraLayout.LayoutControlItem
End Class
