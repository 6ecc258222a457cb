<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_calculadora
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
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.btnImprimir = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAjuda = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.lcgTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciAjuda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciImprimir = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.lblLinhaValores = New DevExpress.XtraEditors.LabelControl()
        Me.lblResultado = New DevExpress.XtraEditors.LabelControl()
        Me.btnDivisao = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton18 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton17 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton16 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMultiplicacao = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton13 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton12 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSubtracao = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdicao = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnIgual = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lci1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lci2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lci3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnAdicao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lci4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lci5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lci6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSubTracao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lci7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lci8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lci9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMultipliacacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLimpa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciConfirma = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPorcentagem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDivisao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciResultado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLinhaValores = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciVirgula = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciIgual = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lci0 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTitulo.SuspendLayout()
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAjuda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciImprimir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lci1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lci2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lci3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAdicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lci4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lci5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lci6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSubTracao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lci7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lci8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lci9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMultipliacacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLimpa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciConfirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPorcentagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDivisao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLinhaValores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVirgula, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciIgual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lci0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBaseTitulo
        '
        Me.lcBaseTitulo.AllowCustomization = False
        Me.lcBaseTitulo.Controls.Add(Me.btnImprimir)
        Me.lcBaseTitulo.Controls.Add(Me.btnAjuda)
        Me.lcBaseTitulo.Controls.Add(Me.btnFechar)
        Me.lcBaseTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseTitulo.MaximumSize = New System.Drawing.Size(0, 32)
        Me.lcBaseTitulo.MinimumSize = New System.Drawing.Size(0, 54)
        Me.lcBaseTitulo.Name = "lcBaseTitulo"
        Me.lcBaseTitulo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(417, 0, 650, 400))
        Me.lcBaseTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseTitulo.Root = Me.lcgTitulo
        Me.lcBaseTitulo.Size = New System.Drawing.Size(391, 54)
        Me.lcBaseTitulo.TabIndex = 3
        Me.lcBaseTitulo.Text = "LayoutControl1"
        '
        'btnImprimir
        '
        Me.btnImprimir.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btnImprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimir.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc_print
        Me.btnImprimir.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnImprimir.Location = New System.Drawing.Point(2, 2)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnImprimir.Size = New System.Drawing.Size(50, 50)
        Me.btnImprimir.TabIndex = 6
        '
        'btnAjuda
        '
        Me.btnAjuda.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btnAjuda.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAjuda.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc_help
        Me.btnAjuda.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAjuda.Location = New System.Drawing.Point(75, 2)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnAjuda.Size = New System.Drawing.Size(40, 50)
        Me.btnAjuda.TabIndex = 5
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btnFechar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFechar.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc_close
        Me.btnFechar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFechar.Location = New System.Drawing.Point(338, 2)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFechar.Size = New System.Drawing.Size(50, 50)
        Me.btnFechar.TabIndex = 4
        '
        'lcgTitulo
        '
        Me.lcgTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgTitulo.GroupBordersVisible = False
        Me.lcgTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciFechar, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.lciAjuda, Me.lciImprimir, Me.EmptySpaceItem6})
        Me.lcgTitulo.Name = "Root"
        Me.lcgTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgTitulo.Size = New System.Drawing.Size(391, 54)
        Me.lcgTitulo.TextVisible = False
        '
        'lciFechar
        '
        Me.lciFechar.Control = Me.btnFechar
        Me.lciFechar.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciFechar.Location = New System.Drawing.Point(336, 0)
        Me.lciFechar.MaxSize = New System.Drawing.Size(54, 54)
        Me.lciFechar.MinSize = New System.Drawing.Size(54, 54)
        Me.lciFechar.Name = "lciFechar"
        Me.lciFechar.Size = New System.Drawing.Size(54, 54)
        Me.lciFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFechar.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(117, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(219, 54)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(54, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(19, 54)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciAjuda
        '
        Me.lciAjuda.Control = Me.btnAjuda
        Me.lciAjuda.Location = New System.Drawing.Point(73, 0)
        Me.lciAjuda.MaxSize = New System.Drawing.Size(44, 54)
        Me.lciAjuda.MinSize = New System.Drawing.Size(44, 54)
        Me.lciAjuda.Name = "lciAjuda"
        Me.lciAjuda.Size = New System.Drawing.Size(44, 54)
        Me.lciAjuda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAjuda.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAjuda.TextVisible = False
        '
        'lciImprimir
        '
        Me.lciImprimir.Control = Me.btnImprimir
        Me.lciImprimir.Location = New System.Drawing.Point(0, 0)
        Me.lciImprimir.MaxSize = New System.Drawing.Size(54, 54)
        Me.lciImprimir.MinSize = New System.Drawing.Size(54, 54)
        Me.lciImprimir.Name = "lciImprimir"
        Me.lciImprimir.Size = New System.Drawing.Size(54, 54)
        Me.lciImprimir.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciImprimir.TextSize = New System.Drawing.Size(0, 0)
        Me.lciImprimir.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(390, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(1, 54)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.lblLinhaValores)
        Me.lcBase.Controls.Add(Me.lblResultado)
        Me.lcBase.Controls.Add(Me.btnDivisao)
        Me.lcBase.Controls.Add(Me.SimpleButton18)
        Me.lcBase.Controls.Add(Me.SimpleButton17)
        Me.lcBase.Controls.Add(Me.SimpleButton16)
        Me.lcBase.Controls.Add(Me.btnMultiplicacao)
        Me.lcBase.Controls.Add(Me.SimpleButton14)
        Me.lcBase.Controls.Add(Me.SimpleButton13)
        Me.lcBase.Controls.Add(Me.SimpleButton12)
        Me.lcBase.Controls.Add(Me.btnSubtracao)
        Me.lcBase.Controls.Add(Me.SimpleButton10)
        Me.lcBase.Controls.Add(Me.SimpleButton9)
        Me.lcBase.Controls.Add(Me.SimpleButton8)
        Me.lcBase.Controls.Add(Me.btnAdicao)
        Me.lcBase.Controls.Add(Me.SimpleButton6)
        Me.lcBase.Controls.Add(Me.SimpleButton5)
        Me.lcBase.Controls.Add(Me.SimpleButton4)
        Me.lcBase.Controls.Add(Me.btnIgual)
        Me.lcBase.Controls.Add(Me.SimpleButton2)
        Me.lcBase.Controls.Add(Me.SimpleButton1)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 54)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(417, 341, 650, 584))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(391, 565)
        Me.lcBase.TabIndex = 4
        Me.lcBase.Text = "LayoutControl1"
        '
        'lblLinhaValores
        '
        Me.lblLinhaValores.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLinhaValores.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblLinhaValores.Appearance.Options.UseFont = True
        Me.lblLinhaValores.Appearance.Options.UseForeColor = True
        Me.lblLinhaValores.Appearance.Options.UseTextOptions = True
        Me.lblLinhaValores.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Far]
        Me.lblLinhaValores.Location = New System.Drawing.Point(12, 2)
        Me.lblLinhaValores.Name = "lblLinhaValores"
        Me.lblLinhaValores.Padding = New System.Windows.Forms.Padding(0, 0, 14, 0)
        Me.lblLinhaValores.Size = New System.Drawing.Size(367, 32)
        Me.lblLinhaValores.TabIndex = 21
        '
        'lblResultado
        '
        Me.lblResultado.Appearance.Font = New System.Drawing.Font("Roboto", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResultado.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblResultado.Appearance.Options.UseFont = True
        Me.lblResultado.Appearance.Options.UseForeColor = True
        Me.lblResultado.Appearance.Options.UseTextOptions = True
        Me.lblResultado.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Far]
        Me.lblResultado.Location = New System.Drawing.Point(12, 38)
        Me.lblResultado.Name = "lblResultado"
        Me.lblResultado.Padding = New System.Windows.Forms.Padding(0, 2, 10, 0)
        Me.lblResultado.Size = New System.Drawing.Size(367, 70)
        Me.lblResultado.TabIndex = 20
        Me.lblResultado.Text = "0"
        '
        'btnDivisao
        '
        Me.btnDivisao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btnDivisao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDivisao.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc_divisao
        Me.btnDivisao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnDivisao.Location = New System.Drawing.Point(308, 112)
        Me.btnDivisao.Name = "btnDivisao"
        Me.btnDivisao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnDivisao.Size = New System.Drawing.Size(70, 85)
        Me.btnDivisao.TabIndex = 19
        Me.btnDivisao.Tag = "/"
        '
        'SimpleButton18
        '
        Me.SimpleButton18.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.SimpleButton18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton18.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc_porcentagem
        Me.SimpleButton18.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton18.Location = New System.Drawing.Point(208, 112)
        Me.SimpleButton18.Name = "SimpleButton18"
        Me.SimpleButton18.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton18.Size = New System.Drawing.Size(70, 85)
        Me.SimpleButton18.TabIndex = 18
        Me.SimpleButton18.Tag = "%"
        '
        'SimpleButton17
        '
        Me.SimpleButton17.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.SimpleButton17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton17.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc_carrega
        Me.SimpleButton17.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton17.Location = New System.Drawing.Point(109, 112)
        Me.SimpleButton17.Name = "SimpleButton17"
        Me.SimpleButton17.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton17.Size = New System.Drawing.Size(70, 85)
        Me.SimpleButton17.TabIndex = 17
        Me.SimpleButton17.Tag = "CONFIRMAR"
        '
        'SimpleButton16
        '
        Me.SimpleButton16.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.SimpleButton16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton16.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc_limpa
        Me.SimpleButton16.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton16.Location = New System.Drawing.Point(12, 112)
        Me.SimpleButton16.Name = "SimpleButton16"
        Me.SimpleButton16.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton16.Size = New System.Drawing.Size(70, 85)
        Me.SimpleButton16.TabIndex = 16
        Me.SimpleButton16.Tag = "LIMPAR"
        '
        'btnMultiplicacao
        '
        Me.btnMultiplicacao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btnMultiplicacao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMultiplicacao.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc_multiplica
        Me.btnMultiplicacao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnMultiplicacao.Location = New System.Drawing.Point(308, 201)
        Me.btnMultiplicacao.Name = "btnMultiplicacao"
        Me.btnMultiplicacao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnMultiplicacao.Size = New System.Drawing.Size(70, 85)
        Me.btnMultiplicacao.TabIndex = 15
        Me.btnMultiplicacao.Tag = "*"
        '
        'SimpleButton14
        '
        Me.SimpleButton14.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.SimpleButton14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton14.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc09
        Me.SimpleButton14.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton14.Location = New System.Drawing.Point(208, 201)
        Me.SimpleButton14.Name = "SimpleButton14"
        Me.SimpleButton14.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton14.Size = New System.Drawing.Size(70, 85)
        Me.SimpleButton14.TabIndex = 14
        Me.SimpleButton14.Tag = "9"
        '
        'SimpleButton13
        '
        Me.SimpleButton13.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.SimpleButton13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton13.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc08
        Me.SimpleButton13.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton13.Location = New System.Drawing.Point(109, 201)
        Me.SimpleButton13.Name = "SimpleButton13"
        Me.SimpleButton13.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton13.Size = New System.Drawing.Size(70, 85)
        Me.SimpleButton13.TabIndex = 13
        Me.SimpleButton13.Tag = "8"
        '
        'SimpleButton12
        '
        Me.SimpleButton12.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.SimpleButton12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton12.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc07
        Me.SimpleButton12.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton12.Location = New System.Drawing.Point(12, 201)
        Me.SimpleButton12.Name = "SimpleButton12"
        Me.SimpleButton12.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton12.Size = New System.Drawing.Size(70, 85)
        Me.SimpleButton12.TabIndex = 12
        Me.SimpleButton12.Tag = "7"
        '
        'btnSubtracao
        '
        Me.btnSubtracao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btnSubtracao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSubtracao.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc_subtrai
        Me.btnSubtracao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnSubtracao.Location = New System.Drawing.Point(308, 290)
        Me.btnSubtracao.Name = "btnSubtracao"
        Me.btnSubtracao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnSubtracao.Size = New System.Drawing.Size(70, 85)
        Me.btnSubtracao.TabIndex = 11
        Me.btnSubtracao.Tag = "-"
        '
        'SimpleButton10
        '
        Me.SimpleButton10.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.SimpleButton10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton10.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc06
        Me.SimpleButton10.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton10.Location = New System.Drawing.Point(208, 290)
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton10.Size = New System.Drawing.Size(70, 85)
        Me.SimpleButton10.TabIndex = 10
        Me.SimpleButton10.Tag = "6"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.SimpleButton9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton9.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc05
        Me.SimpleButton9.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton9.Location = New System.Drawing.Point(109, 290)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton9.Size = New System.Drawing.Size(70, 85)
        Me.SimpleButton9.TabIndex = 9
        Me.SimpleButton9.Tag = "5"
        '
        'SimpleButton8
        '
        Me.SimpleButton8.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.SimpleButton8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton8.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc04
        Me.SimpleButton8.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton8.Location = New System.Drawing.Point(12, 290)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton8.Size = New System.Drawing.Size(70, 85)
        Me.SimpleButton8.TabIndex = 8
        Me.SimpleButton8.Tag = "4"
        '
        'btnAdicao
        '
        Me.btnAdicao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btnAdicao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdicao.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc_soma
        Me.btnAdicao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAdicao.Location = New System.Drawing.Point(308, 379)
        Me.btnAdicao.Name = "btnAdicao"
        Me.btnAdicao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnAdicao.Size = New System.Drawing.Size(70, 85)
        Me.btnAdicao.TabIndex = 7
        Me.btnAdicao.Tag = "+"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.SimpleButton6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton6.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc03
        Me.SimpleButton6.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton6.Location = New System.Drawing.Point(208, 379)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton6.Size = New System.Drawing.Size(70, 85)
        Me.SimpleButton6.TabIndex = 6
        Me.SimpleButton6.Tag = "3"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.SimpleButton5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton5.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc02
        Me.SimpleButton5.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton5.Location = New System.Drawing.Point(109, 379)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton5.Size = New System.Drawing.Size(70, 85)
        Me.SimpleButton5.TabIndex = 5
        Me.SimpleButton5.Tag = "2"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.SimpleButton4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton4.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc01
        Me.SimpleButton4.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton4.Location = New System.Drawing.Point(12, 379)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton4.Size = New System.Drawing.Size(70, 85)
        Me.SimpleButton4.TabIndex = 4
        Me.SimpleButton4.Tag = "1"
        '
        'btnIgual
        '
        Me.btnIgual.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btnIgual.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIgual.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc_igual
        Me.btnIgual.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnIgual.Location = New System.Drawing.Point(308, 468)
        Me.btnIgual.Name = "btnIgual"
        Me.btnIgual.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnIgual.Size = New System.Drawing.Size(70, 85)
        Me.btnIgual.TabIndex = 2
        Me.btnIgual.Tag = "="
        '
        'SimpleButton2
        '
        Me.SimpleButton2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.SimpleButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton2.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc_virgula
        Me.SimpleButton2.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton2.Location = New System.Drawing.Point(206, 468)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton2.Size = New System.Drawing.Size(74, 85)
        Me.SimpleButton2.TabIndex = 1
        Me.SimpleButton2.Tag = ","
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.SimpleButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton1.ImageOptions.Image = Global.TorvaBex.My.Resources.Resources.calc0
        Me.SimpleButton1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(12, 468)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton1.Size = New System.Drawing.Size(167, 85)
        Me.SimpleButton1.TabIndex = 0
        Me.SimpleButton1.Tag = "0"
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lci1, Me.lci2, Me.lci3, Me.lciBtnAdicao, Me.lci4, Me.lci5, Me.lci6, Me.lciSubTracao, Me.lci7, Me.lci8, Me.lci9, Me.lciMultipliacacao, Me.lciLimpa, Me.lciConfirma, Me.lciPorcentagem, Me.lciDivisao, Me.lciResultado, Me.lciLinhaValores, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.lciVirgula, Me.lciIgual, Me.lci0, Me.EmptySpaceItem5})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 0, 10)
        Me.lcgBase.Size = New System.Drawing.Size(391, 565)
        Me.lcgBase.TextVisible = False
        '
        'lci1
        '
        Me.lci1.Control = Me.SimpleButton4
        Me.lci1.Location = New System.Drawing.Point(0, 377)
        Me.lci1.MaxSize = New System.Drawing.Size(74, 89)
        Me.lci1.MinSize = New System.Drawing.Size(74, 89)
        Me.lci1.Name = "lci1"
        Me.lci1.Size = New System.Drawing.Size(74, 89)
        Me.lci1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lci1.TextSize = New System.Drawing.Size(0, 0)
        Me.lci1.TextVisible = False
        '
        'lci2
        '
        Me.lci2.Control = Me.SimpleButton5
        Me.lci2.Location = New System.Drawing.Point(97, 377)
        Me.lci2.MaxSize = New System.Drawing.Size(74, 89)
        Me.lci2.MinSize = New System.Drawing.Size(74, 89)
        Me.lci2.Name = "lci2"
        Me.lci2.Size = New System.Drawing.Size(74, 89)
        Me.lci2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lci2.TextSize = New System.Drawing.Size(0, 0)
        Me.lci2.TextVisible = False
        '
        'lci3
        '
        Me.lci3.Control = Me.SimpleButton6
        Me.lci3.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lci3.Location = New System.Drawing.Point(194, 377)
        Me.lci3.MaxSize = New System.Drawing.Size(74, 89)
        Me.lci3.MinSize = New System.Drawing.Size(74, 89)
        Me.lci3.Name = "lci3"
        Me.lci3.Size = New System.Drawing.Size(78, 89)
        Me.lci3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lci3.TextSize = New System.Drawing.Size(0, 0)
        Me.lci3.TextVisible = False
        '
        'lciBtnAdicao
        '
        Me.lciBtnAdicao.Control = Me.btnAdicao
        Me.lciBtnAdicao.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciBtnAdicao.Location = New System.Drawing.Point(295, 377)
        Me.lciBtnAdicao.MaxSize = New System.Drawing.Size(74, 89)
        Me.lciBtnAdicao.MinSize = New System.Drawing.Size(74, 89)
        Me.lciBtnAdicao.Name = "lciBtnAdicao"
        Me.lciBtnAdicao.Size = New System.Drawing.Size(76, 89)
        Me.lciBtnAdicao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAdicao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnAdicao.TextVisible = False
        '
        'lci4
        '
        Me.lci4.Control = Me.SimpleButton8
        Me.lci4.Location = New System.Drawing.Point(0, 288)
        Me.lci4.MaxSize = New System.Drawing.Size(74, 89)
        Me.lci4.MinSize = New System.Drawing.Size(74, 89)
        Me.lci4.Name = "lci4"
        Me.lci4.Size = New System.Drawing.Size(74, 89)
        Me.lci4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lci4.TextSize = New System.Drawing.Size(0, 0)
        Me.lci4.TextVisible = False
        '
        'lci5
        '
        Me.lci5.Control = Me.SimpleButton9
        Me.lci5.Location = New System.Drawing.Point(97, 288)
        Me.lci5.MaxSize = New System.Drawing.Size(74, 89)
        Me.lci5.MinSize = New System.Drawing.Size(74, 89)
        Me.lci5.Name = "lci5"
        Me.lci5.Size = New System.Drawing.Size(74, 89)
        Me.lci5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lci5.TextSize = New System.Drawing.Size(0, 0)
        Me.lci5.TextVisible = False
        '
        'lci6
        '
        Me.lci6.Control = Me.SimpleButton10
        Me.lci6.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lci6.Location = New System.Drawing.Point(194, 288)
        Me.lci6.MaxSize = New System.Drawing.Size(74, 89)
        Me.lci6.MinSize = New System.Drawing.Size(74, 89)
        Me.lci6.Name = "lci6"
        Me.lci6.Size = New System.Drawing.Size(78, 89)
        Me.lci6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lci6.TextSize = New System.Drawing.Size(0, 0)
        Me.lci6.TextVisible = False
        '
        'lciSubTracao
        '
        Me.lciSubTracao.Control = Me.btnSubtracao
        Me.lciSubTracao.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciSubTracao.Location = New System.Drawing.Point(295, 288)
        Me.lciSubTracao.MaxSize = New System.Drawing.Size(74, 89)
        Me.lciSubTracao.MinSize = New System.Drawing.Size(74, 89)
        Me.lciSubTracao.Name = "lciSubTracao"
        Me.lciSubTracao.Size = New System.Drawing.Size(76, 89)
        Me.lciSubTracao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSubTracao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSubTracao.TextVisible = False
        '
        'lci7
        '
        Me.lci7.Control = Me.SimpleButton12
        Me.lci7.Location = New System.Drawing.Point(0, 199)
        Me.lci7.MaxSize = New System.Drawing.Size(74, 89)
        Me.lci7.MinSize = New System.Drawing.Size(74, 89)
        Me.lci7.Name = "lci7"
        Me.lci7.Size = New System.Drawing.Size(74, 89)
        Me.lci7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lci7.TextSize = New System.Drawing.Size(0, 0)
        Me.lci7.TextVisible = False
        '
        'lci8
        '
        Me.lci8.Control = Me.SimpleButton13
        Me.lci8.Location = New System.Drawing.Point(97, 199)
        Me.lci8.MaxSize = New System.Drawing.Size(74, 89)
        Me.lci8.MinSize = New System.Drawing.Size(74, 89)
        Me.lci8.Name = "lci8"
        Me.lci8.Size = New System.Drawing.Size(74, 89)
        Me.lci8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lci8.TextSize = New System.Drawing.Size(0, 0)
        Me.lci8.TextVisible = False
        '
        'lci9
        '
        Me.lci9.Control = Me.SimpleButton14
        Me.lci9.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lci9.Location = New System.Drawing.Point(194, 199)
        Me.lci9.MaxSize = New System.Drawing.Size(74, 89)
        Me.lci9.MinSize = New System.Drawing.Size(74, 89)
        Me.lci9.Name = "lci9"
        Me.lci9.Size = New System.Drawing.Size(78, 89)
        Me.lci9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lci9.TextSize = New System.Drawing.Size(0, 0)
        Me.lci9.TextVisible = False
        '
        'lciMultipliacacao
        '
        Me.lciMultipliacacao.Control = Me.btnMultiplicacao
        Me.lciMultipliacacao.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciMultipliacacao.Location = New System.Drawing.Point(295, 199)
        Me.lciMultipliacacao.MaxSize = New System.Drawing.Size(74, 89)
        Me.lciMultipliacacao.MinSize = New System.Drawing.Size(74, 89)
        Me.lciMultipliacacao.Name = "lciMultipliacacao"
        Me.lciMultipliacacao.Size = New System.Drawing.Size(76, 89)
        Me.lciMultipliacacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMultipliacacao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciMultipliacacao.TextVisible = False
        '
        'lciLimpa
        '
        Me.lciLimpa.Control = Me.SimpleButton16
        Me.lciLimpa.Location = New System.Drawing.Point(0, 110)
        Me.lciLimpa.MaxSize = New System.Drawing.Size(74, 89)
        Me.lciLimpa.MinSize = New System.Drawing.Size(74, 89)
        Me.lciLimpa.Name = "lciLimpa"
        Me.lciLimpa.Size = New System.Drawing.Size(74, 89)
        Me.lciLimpa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLimpa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLimpa.TextVisible = False
        '
        'lciConfirma
        '
        Me.lciConfirma.Control = Me.SimpleButton17
        Me.lciConfirma.Location = New System.Drawing.Point(97, 110)
        Me.lciConfirma.MaxSize = New System.Drawing.Size(74, 89)
        Me.lciConfirma.MinSize = New System.Drawing.Size(74, 89)
        Me.lciConfirma.Name = "lciConfirma"
        Me.lciConfirma.Size = New System.Drawing.Size(74, 89)
        Me.lciConfirma.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciConfirma.TextSize = New System.Drawing.Size(0, 0)
        Me.lciConfirma.TextVisible = False
        '
        'lciPorcentagem
        '
        Me.lciPorcentagem.Control = Me.SimpleButton18
        Me.lciPorcentagem.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciPorcentagem.Location = New System.Drawing.Point(194, 110)
        Me.lciPorcentagem.MaxSize = New System.Drawing.Size(74, 89)
        Me.lciPorcentagem.MinSize = New System.Drawing.Size(74, 89)
        Me.lciPorcentagem.Name = "lciPorcentagem"
        Me.lciPorcentagem.Size = New System.Drawing.Size(78, 89)
        Me.lciPorcentagem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPorcentagem.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPorcentagem.TextVisible = False
        '
        'lciDivisao
        '
        Me.lciDivisao.Control = Me.btnDivisao
        Me.lciDivisao.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciDivisao.Location = New System.Drawing.Point(295, 110)
        Me.lciDivisao.MaxSize = New System.Drawing.Size(74, 89)
        Me.lciDivisao.MinSize = New System.Drawing.Size(74, 89)
        Me.lciDivisao.Name = "lciDivisao"
        Me.lciDivisao.Size = New System.Drawing.Size(76, 89)
        Me.lciDivisao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDivisao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciDivisao.TextVisible = False
        '
        'lciResultado
        '
        Me.lciResultado.Control = Me.lblResultado
        Me.lciResultado.Location = New System.Drawing.Point(0, 36)
        Me.lciResultado.MaxSize = New System.Drawing.Size(0, 74)
        Me.lciResultado.MinSize = New System.Drawing.Size(50, 74)
        Me.lciResultado.Name = "lciResultado"
        Me.lciResultado.Size = New System.Drawing.Size(371, 74)
        Me.lciResultado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciResultado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciResultado.TextVisible = False
        '
        'lciLinhaValores
        '
        Me.lciLinhaValores.Control = Me.lblLinhaValores
        Me.lciLinhaValores.Location = New System.Drawing.Point(0, 0)
        Me.lciLinhaValores.MinSize = New System.Drawing.Size(18, 19)
        Me.lciLinhaValores.Name = "lciLinhaValores"
        Me.lciLinhaValores.Size = New System.Drawing.Size(371, 36)
        Me.lciLinhaValores.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLinhaValores.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLinhaValores.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(74, 110)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(23, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(23, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(23, 356)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(171, 110)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(23, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(23, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(23, 445)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciVirgula
        '
        Me.lciVirgula.Control = Me.SimpleButton2
        Me.lciVirgula.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciVirgula.Location = New System.Drawing.Point(194, 466)
        Me.lciVirgula.MaxSize = New System.Drawing.Size(78, 89)
        Me.lciVirgula.MinSize = New System.Drawing.Size(78, 89)
        Me.lciVirgula.Name = "lciVirgula"
        Me.lciVirgula.Size = New System.Drawing.Size(78, 89)
        Me.lciVirgula.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciVirgula.TextSize = New System.Drawing.Size(0, 0)
        Me.lciVirgula.TextVisible = False
        '
        'lciIgual
        '
        Me.lciIgual.Control = Me.btnIgual
        Me.lciIgual.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciIgual.Location = New System.Drawing.Point(295, 466)
        Me.lciIgual.MaxSize = New System.Drawing.Size(74, 89)
        Me.lciIgual.MinSize = New System.Drawing.Size(74, 89)
        Me.lciIgual.Name = "lciIgual"
        Me.lciIgual.Size = New System.Drawing.Size(76, 89)
        Me.lciIgual.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciIgual.TextSize = New System.Drawing.Size(0, 0)
        Me.lciIgual.TextVisible = False
        '
        'lci0
        '
        Me.lci0.Control = Me.SimpleButton1
        Me.lci0.Location = New System.Drawing.Point(0, 466)
        Me.lci0.MaxSize = New System.Drawing.Size(171, 89)
        Me.lci0.MinSize = New System.Drawing.Size(171, 89)
        Me.lci0.Name = "lci0"
        Me.lci0.Size = New System.Drawing.Size(171, 89)
        Me.lci0.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lci0.TextSize = New System.Drawing.Size(0, 0)
        Me.lci0.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(272, 110)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(23, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(23, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(23, 445)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'frm_calculadora
        '
        Me.Appearance.BackColor = System.Drawing.Color.Black
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(391, 619)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseTitulo)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_calculadora"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calculadora"
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTitulo.ResumeLayout(False)
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAjuda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciImprimir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lci1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lci2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lci3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnAdicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lci4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lci5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lci6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSubTracao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lci7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lci8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lci9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMultipliacacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLimpa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciConfirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPorcentagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDivisao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciResultado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLinhaValores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVirgula, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciIgual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lci0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnIgual As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lcBaseTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnFechar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnAjuda As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciAjuda As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnImprimir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciImprimir As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lci0 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciVirgula As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciIgual As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnAdicao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lci1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lci2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lci3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnAdicao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnDivisao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMultiplicacao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSubtracao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lci4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lci5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lci6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSubTracao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lci7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lci8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lci9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciMultipliacacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciLimpa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciConfirma As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPorcentagem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDivisao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblResultado As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciResultado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblLinhaValores As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciLinhaValores As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
End Class
