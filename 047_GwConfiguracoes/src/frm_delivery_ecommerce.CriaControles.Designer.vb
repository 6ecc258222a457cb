Partial Class frm_delivery_ecommerce
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_delivery_ecommerce))
        Me.lcPrincipal = New DevExpress.XtraLayout.LayoutControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTituloDelivery = New DevExpress.XtraEditors.LabelControl()
        Me.lblTituloEcommerce = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.lcTabDiasFuncionamento = New DevExpress.XtraLayout.LayoutControl()
        Me.tmDomIntervaloFechamento = New DevExpress.XtraEditors.TimeEdit()
        Me.tmDomIntervaloAbertura = New DevExpress.XtraEditors.TimeEdit()
        Me.chkDomIntervalo = New DevExpress.XtraEditors.CheckEdit()
        Me.tmDomFechamento = New DevExpress.XtraEditors.TimeEdit()
        Me.tmDomAbertura = New DevExpress.XtraEditors.TimeEdit()
        Me.chkDomingo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSegunda = New DevExpress.XtraEditors.CheckEdit()
        Me.tmSegAbertura = New DevExpress.XtraEditors.TimeEdit()
        Me.tmSegFechamento = New DevExpress.XtraEditors.TimeEdit()
        Me.chkSegIntervalo = New DevExpress.XtraEditors.CheckEdit()
        Me.tmSegIntervaloAbertura = New DevExpress.XtraEditors.TimeEdit()
        Me.tmSegIntervaloFechamento = New DevExpress.XtraEditors.TimeEdit()
        Me.chkTerca = New DevExpress.XtraEditors.CheckEdit()
        Me.tmTerAbertura = New DevExpress.XtraEditors.TimeEdit()
        Me.tmTerFechamento = New DevExpress.XtraEditors.TimeEdit()
        Me.chkTerIntervalo = New DevExpress.XtraEditors.CheckEdit()
        Me.tmTerIntervaloAbertura = New DevExpress.XtraEditors.TimeEdit()
        Me.tmTerIntervaloFechamento = New DevExpress.XtraEditors.TimeEdit()
        Me.chkQuarta = New DevExpress.XtraEditors.CheckEdit()
        Me.tmQuaAbertura = New DevExpress.XtraEditors.TimeEdit()
        Me.tmQuaFechamento = New DevExpress.XtraEditors.TimeEdit()
        Me.chkQuaIntervalo = New DevExpress.XtraEditors.CheckEdit()
        Me.tmQuaIntervaloAbertura = New DevExpress.XtraEditors.TimeEdit()
        Me.tmQuaIntervaloFechamento = New DevExpress.XtraEditors.TimeEdit()
        Me.chkQuinta = New DevExpress.XtraEditors.CheckEdit()
        Me.tmQuiAbertura = New DevExpress.XtraEditors.TimeEdit()
        Me.tmQuiFechamento = New DevExpress.XtraEditors.TimeEdit()
        Me.chkQuiIntervalo = New DevExpress.XtraEditors.CheckEdit()
        Me.tmQuiIntervaloAbertura = New DevExpress.XtraEditors.TimeEdit()
        Me.tmQuiIntervaloFechamento = New DevExpress.XtraEditors.TimeEdit()
        Me.chkSexta = New DevExpress.XtraEditors.CheckEdit()
        Me.tmSexAbertura = New DevExpress.XtraEditors.TimeEdit()
        Me.tmSexFechamento = New DevExpress.XtraEditors.TimeEdit()
        Me.chkSexIntervalo = New DevExpress.XtraEditors.CheckEdit()
        Me.tmSexIntervaloAbertura = New DevExpress.XtraEditors.TimeEdit()
        Me.tmSexIntervaloFechamento = New DevExpress.XtraEditors.TimeEdit()
        Me.chkSabado = New DevExpress.XtraEditors.CheckEdit()
        Me.tmSabAbertura = New DevExpress.XtraEditors.TimeEdit()
        Me.tmSabFechamento = New DevExpress.XtraEditors.TimeEdit()
        Me.chkSabIntervalo = New DevExpress.XtraEditors.CheckEdit()
        Me.tmSabIntervaloAbertura = New DevExpress.XtraEditors.TimeEdit()
        Me.tmSabIntervaloFechamento = New DevExpress.XtraEditors.TimeEdit()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciChkDomingo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmDomAbertura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmDomFechamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkDomIntervalo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmDomIntervaloAbertura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmDomIntervaloFechamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciChkSegunda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmSegAbertura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmSegFechamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkSegIntervalo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmSegIntervaloAbertura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmSegIntervaloFechamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciChkTerca = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmTerAbertura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmTerFechamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkTerIntervalo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmTerIntervaloAbertura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmTerIntervaloFechamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciChkQuarta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmQuaAbertura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmQuaFechamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkQuaIntervalo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmQuaIntervaloAbertura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmQuaIntervaloFechamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciChkQuinta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmQuiAbertura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmQuiFechamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkQuiIntervalo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmQuiIntervaloAbertura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmQuiIntervaloFechamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciChkSexta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmSexAbertura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmSexFechamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkSexIntervalo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmSexIntervaloAbertura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmSexIntervaloFechamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup10 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciChkSabado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmSabAbertura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmSabFechamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkIntervalo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmSabIntervaloAbertura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTmSabIntervaloFechamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTabs = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciIconeFormulario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblTituloDelivery = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblTituloEcommerce = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnSalvar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnProvedor = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcPrincipal.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.lcTabDiasFuncionamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcTabDiasFuncionamento.SuspendLayout()
        CType(Me.tmDomIntervaloFechamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmDomIntervaloAbertura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDomIntervalo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmDomFechamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmDomAbertura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDomingo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSegunda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmSegAbertura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmSegFechamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSegIntervalo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmSegIntervaloAbertura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmSegIntervaloFechamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTerca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmTerAbertura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmTerFechamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTerIntervalo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmTerIntervaloAbertura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmTerIntervaloFechamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkQuarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmQuaAbertura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmQuaFechamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkQuaIntervalo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmQuaIntervaloAbertura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmQuaIntervaloFechamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkQuinta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmQuiAbertura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmQuiFechamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkQuiIntervalo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmQuiIntervaloAbertura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmQuiIntervaloFechamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSexta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmSexAbertura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmSexFechamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSexIntervalo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmSexIntervaloAbertura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmSexIntervaloFechamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSabado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmSabAbertura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmSabFechamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSabIntervalo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmSabIntervaloAbertura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmSabIntervaloFechamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkDomingo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmDomAbertura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmDomFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkDomIntervalo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmDomIntervaloAbertura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmDomIntervaloFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkSegunda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmSegAbertura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmSegFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkSegIntervalo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmSegIntervaloAbertura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmSegIntervaloFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkTerca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmTerAbertura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmTerFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkTerIntervalo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmTerIntervaloAbertura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmTerIntervaloFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkQuarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmQuaAbertura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmQuaFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkQuaIntervalo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmQuaIntervaloAbertura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmQuaIntervaloFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkQuinta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmQuiAbertura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmQuiFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkQuiIntervalo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmQuiIntervaloAbertura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmQuiIntervaloFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkSexta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmSexAbertura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmSexFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkSexIntervalo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmSexIntervaloAbertura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmSexIntervaloFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkSabado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmSabAbertura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmSabFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkIntervalo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmSabIntervaloAbertura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTmSabIntervaloFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciIconeFormulario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblTituloDelivery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblTituloEcommerce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnSalvar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnProvedor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcPrincipal
        '
        Me.lcPrincipal.Controls.Add(Me.SimpleButton1)
        Me.lcPrincipal.Controls.Add(Me.btnSalvar)
        Me.lcPrincipal.Controls.Add(Me.lblTituloDelivery)
        Me.lcPrincipal.Controls.Add(Me.lblTituloEcommerce)
        Me.lcPrincipal.Controls.Add(Me.SimpleButton2)
        Me.lcPrincipal.Controls.Add(Me.XtraTabControl1)
        Me.lcPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.lcPrincipal.Name = "lcPrincipal"
        Me.lcPrincipal.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcPrincipal.Root = Me.LayoutControlGroup1
        Me.lcPrincipal.Size = New System.Drawing.Size(1008, 662)
        Me.lcPrincipal.TabIndex = 0
        Me.lcPrincipal.Text = "LayoutControl1"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(692, 12)
        Me.SimpleButton1.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton1.MaximumSize = New System.Drawing.Size(40, 40)
        Me.SimpleButton1.MinimumSize = New System.Drawing.Size(150, 40)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SimpleButton1.Size = New System.Drawing.Size(150, 40)
        Me.SimpleButton1.TabIndex = 231
        Me.SimpleButton1.Text = "Gravar no provedor"
        '
        'btnSalvar
        '
        Me.btnSalvar.ImageOptions.Image = CType(resources.GetObject("btnSalvar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSalvar.Location = New System.Drawing.Point(846, 12)
        Me.btnSalvar.LookAndFeel.SkinName = "McSkin"
        Me.btnSalvar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSalvar.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnSalvar.MinimumSize = New System.Drawing.Size(150, 40)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnSalvar.Size = New System.Drawing.Size(150, 40)
        Me.btnSalvar.TabIndex = 228
        Me.btnSalvar.Text = "Salvar"
        '
        'lblTituloDelivery
        '
        Me.lblTituloDelivery.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.lblTituloDelivery.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.lblTituloDelivery.Appearance.Options.UseFont = True
        Me.lblTituloDelivery.Appearance.Options.UseForeColor = True
        Me.lblTituloDelivery.Location = New System.Drawing.Point(56, 12)
        Me.lblTituloDelivery.Name = "lblTituloDelivery"
        Me.lblTituloDelivery.Size = New System.Drawing.Size(96, 28)
        Me.lblTituloDelivery.TabIndex = 229
        Me.lblTituloDelivery.Text = "Delivery |"
        '
        'lblTituloEcommerce
        '
        Me.lblTituloEcommerce.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.lblTituloEcommerce.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblTituloEcommerce.Appearance.Options.UseFont = True
        Me.lblTituloEcommerce.Appearance.Options.UseForeColor = True
        Me.lblTituloEcommerce.Location = New System.Drawing.Point(156, 12)
        Me.lblTituloEcommerce.Name = "lblTituloEcommerce"
        Me.lblTituloEcommerce.Size = New System.Drawing.Size(256, 28)
        Me.lblTituloEcommerce.TabIndex = 230
        Me.lblTituloEcommerce.Text = "Configuração Ecommerce"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton2.Enabled = False
        Me.SimpleButton2.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton2.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.SimpleButton2.Location = New System.Drawing.Point(12, 12)
        Me.SimpleButton2.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton2.MaximumSize = New System.Drawing.Size(40, 40)
        Me.SimpleButton2.MinimumSize = New System.Drawing.Size(40, 40)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SimpleButton2.Size = New System.Drawing.Size(40, 40)
        Me.SimpleButton2.TabIndex = 232
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 66)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(984, 584)
        Me.XtraTabControl1.TabIndex = 4
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.lcTabDiasFuncionamento)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(978, 556)
        Me.XtraTabPage1.Text = "Dias de Fucionamento"
        '
        'lcTabDiasFuncionamento
        '
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmDomIntervaloFechamento)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmDomIntervaloAbertura)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.chkDomIntervalo)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmDomFechamento)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmDomAbertura)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.chkDomingo)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.chkSegunda)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmSegAbertura)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmSegFechamento)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.chkSegIntervalo)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmSegIntervaloAbertura)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmSegIntervaloFechamento)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.chkTerca)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmTerAbertura)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmTerFechamento)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.chkTerIntervalo)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmTerIntervaloAbertura)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmTerIntervaloFechamento)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.chkQuarta)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmQuaAbertura)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmQuaFechamento)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.chkQuaIntervalo)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmQuaIntervaloAbertura)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmQuaIntervaloFechamento)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.chkQuinta)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmQuiAbertura)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmQuiFechamento)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.chkQuiIntervalo)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmQuiIntervaloAbertura)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmQuiIntervaloFechamento)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.chkSexta)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmSexAbertura)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmSexFechamento)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.chkSexIntervalo)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmSexIntervaloAbertura)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmSexIntervaloFechamento)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.chkSabado)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmSabAbertura)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmSabFechamento)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.chkSabIntervalo)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmSabIntervaloAbertura)
        Me.lcTabDiasFuncionamento.Controls.Add(Me.tmSabIntervaloFechamento)
        Me.lcTabDiasFuncionamento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcTabDiasFuncionamento.Location = New System.Drawing.Point(0, 0)
        Me.lcTabDiasFuncionamento.Name = "lcTabDiasFuncionamento"
        Me.lcTabDiasFuncionamento.Root = Me.LayoutControlGroup2
        Me.lcTabDiasFuncionamento.Size = New System.Drawing.Size(978, 556)
        Me.lcTabDiasFuncionamento.TabIndex = 0
        Me.lcTabDiasFuncionamento.Text = "LayoutControl2"
        '
        'tmDomIntervaloFechamento
        '
        Me.tmDomIntervaloFechamento.EditValue = New Date(2021, 4, 23, 23, 59, 0, 0)
        Me.tmDomIntervaloFechamento.Location = New System.Drawing.Point(24, 224)
        Me.tmDomIntervaloFechamento.Name = "tmDomIntervaloFechamento"
        Me.tmDomIntervaloFechamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmDomIntervaloFechamento.Properties.Mask.EditMask = "t"
        Me.tmDomIntervaloFechamento.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmDomIntervaloFechamento.Size = New System.Drawing.Size(109, 20)
        Me.tmDomIntervaloFechamento.StyleController = Me.lcTabDiasFuncionamento
        Me.tmDomIntervaloFechamento.TabIndex = 9
        '
        'tmDomIntervaloAbertura
        '
        Me.tmDomIntervaloAbertura.EditValue = New Date(2021, 4, 23, 9, 0, 27, 973)
        Me.tmDomIntervaloAbertura.Location = New System.Drawing.Point(24, 184)
        Me.tmDomIntervaloAbertura.Name = "tmDomIntervaloAbertura"
        Me.tmDomIntervaloAbertura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmDomIntervaloAbertura.Properties.Mask.EditMask = "t"
        Me.tmDomIntervaloAbertura.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmDomIntervaloAbertura.Size = New System.Drawing.Size(109, 20)
        Me.tmDomIntervaloAbertura.StyleController = Me.lcTabDiasFuncionamento
        Me.tmDomIntervaloAbertura.TabIndex = 8
        '
        'chkDomIntervalo
        '
        Me.chkDomIntervalo.Location = New System.Drawing.Point(24, 145)
        Me.chkDomIntervalo.Name = "chkDomIntervalo"
        Me.chkDomIntervalo.Properties.Caption = "Intervalo"
        Me.chkDomIntervalo.Size = New System.Drawing.Size(109, 19)
        Me.chkDomIntervalo.StyleController = Me.lcTabDiasFuncionamento
        Me.chkDomIntervalo.TabIndex = 7
        '
        'tmDomFechamento
        '
        Me.tmDomFechamento.EditValue = New Date(2021, 4, 23, 23, 59, 0, 0)
        Me.tmDomFechamento.Location = New System.Drawing.Point(24, 121)
        Me.tmDomFechamento.Name = "tmDomFechamento"
        Me.tmDomFechamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmDomFechamento.Properties.Mask.EditMask = "t"
        Me.tmDomFechamento.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmDomFechamento.Size = New System.Drawing.Size(109, 20)
        Me.tmDomFechamento.StyleController = Me.lcTabDiasFuncionamento
        Me.tmDomFechamento.TabIndex = 6
        '
        'tmDomAbertura
        '
        Me.tmDomAbertura.EditValue = "00:00"
        Me.tmDomAbertura.Location = New System.Drawing.Point(24, 81)
        Me.tmDomAbertura.Name = "tmDomAbertura"
        Me.tmDomAbertura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmDomAbertura.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.tmDomAbertura.Properties.Mask.EditMask = "t"
        Me.tmDomAbertura.Properties.Mask.ShowPlaceHolders = False
        Me.tmDomAbertura.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmDomAbertura.Size = New System.Drawing.Size(109, 20)
        Me.tmDomAbertura.StyleController = Me.lcTabDiasFuncionamento
        Me.tmDomAbertura.TabIndex = 5
        '
        'chkDomingo
        '
        Me.chkDomingo.Location = New System.Drawing.Point(24, 42)
        Me.chkDomingo.Name = "chkDomingo"
        Me.chkDomingo.Properties.Caption = "Habilitar"
        Me.chkDomingo.Size = New System.Drawing.Size(109, 19)
        Me.chkDomingo.StyleController = Me.lcTabDiasFuncionamento
        Me.chkDomingo.TabIndex = 4
        '
        'chkSegunda
        '
        Me.chkSegunda.Location = New System.Drawing.Point(161, 42)
        Me.chkSegunda.Name = "chkSegunda"
        Me.chkSegunda.Properties.Caption = "Habilitar"
        Me.chkSegunda.Size = New System.Drawing.Size(108, 19)
        Me.chkSegunda.StyleController = Me.lcTabDiasFuncionamento
        Me.chkSegunda.TabIndex = 4
        '
        'tmSegAbertura
        '
        Me.tmSegAbertura.EditValue = New Date(2021, 4, 23, 9, 0, 27, 973)
        Me.tmSegAbertura.Location = New System.Drawing.Point(161, 81)
        Me.tmSegAbertura.Name = "tmSegAbertura"
        Me.tmSegAbertura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmSegAbertura.Properties.Mask.EditMask = "t"
        Me.tmSegAbertura.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmSegAbertura.Size = New System.Drawing.Size(108, 20)
        Me.tmSegAbertura.StyleController = Me.lcTabDiasFuncionamento
        Me.tmSegAbertura.TabIndex = 5
        '
        'tmSegFechamento
        '
        Me.tmSegFechamento.EditValue = New Date(2021, 4, 23, 23, 59, 0, 0)
        Me.tmSegFechamento.Location = New System.Drawing.Point(161, 121)
        Me.tmSegFechamento.Name = "tmSegFechamento"
        Me.tmSegFechamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmSegFechamento.Properties.Mask.EditMask = "t"
        Me.tmSegFechamento.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmSegFechamento.Size = New System.Drawing.Size(108, 20)
        Me.tmSegFechamento.StyleController = Me.lcTabDiasFuncionamento
        Me.tmSegFechamento.TabIndex = 6
        '
        'chkSegIntervalo
        '
        Me.chkSegIntervalo.Location = New System.Drawing.Point(161, 145)
        Me.chkSegIntervalo.Name = "chkSegIntervalo"
        Me.chkSegIntervalo.Properties.Caption = "Intervalo"
        Me.chkSegIntervalo.Size = New System.Drawing.Size(108, 19)
        Me.chkSegIntervalo.StyleController = Me.lcTabDiasFuncionamento
        Me.chkSegIntervalo.TabIndex = 7
        '
        'tmSegIntervaloAbertura
        '
        Me.tmSegIntervaloAbertura.EditValue = New Date(2021, 4, 23, 9, 0, 27, 973)
        Me.tmSegIntervaloAbertura.Location = New System.Drawing.Point(161, 184)
        Me.tmSegIntervaloAbertura.Name = "tmSegIntervaloAbertura"
        Me.tmSegIntervaloAbertura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmSegIntervaloAbertura.Properties.Mask.EditMask = "t"
        Me.tmSegIntervaloAbertura.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmSegIntervaloAbertura.Size = New System.Drawing.Size(108, 20)
        Me.tmSegIntervaloAbertura.StyleController = Me.lcTabDiasFuncionamento
        Me.tmSegIntervaloAbertura.TabIndex = 8
        '
        'tmSegIntervaloFechamento
        '
        Me.tmSegIntervaloFechamento.EditValue = New Date(2021, 4, 23, 23, 59, 0, 0)
        Me.tmSegIntervaloFechamento.Location = New System.Drawing.Point(161, 224)
        Me.tmSegIntervaloFechamento.Name = "tmSegIntervaloFechamento"
        Me.tmSegIntervaloFechamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmSegIntervaloFechamento.Properties.Mask.EditMask = "t"
        Me.tmSegIntervaloFechamento.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmSegIntervaloFechamento.Size = New System.Drawing.Size(108, 20)
        Me.tmSegIntervaloFechamento.StyleController = Me.lcTabDiasFuncionamento
        Me.tmSegIntervaloFechamento.TabIndex = 9
        '
        'chkTerca
        '
        Me.chkTerca.Location = New System.Drawing.Point(297, 42)
        Me.chkTerca.Name = "chkTerca"
        Me.chkTerca.Properties.Caption = "Habilitar"
        Me.chkTerca.Size = New System.Drawing.Size(110, 19)
        Me.chkTerca.StyleController = Me.lcTabDiasFuncionamento
        Me.chkTerca.TabIndex = 4
        '
        'tmTerAbertura
        '
        Me.tmTerAbertura.EditValue = New Date(2021, 4, 23, 9, 0, 27, 973)
        Me.tmTerAbertura.Location = New System.Drawing.Point(297, 81)
        Me.tmTerAbertura.Name = "tmTerAbertura"
        Me.tmTerAbertura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmTerAbertura.Properties.Mask.EditMask = "t"
        Me.tmTerAbertura.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmTerAbertura.Size = New System.Drawing.Size(110, 20)
        Me.tmTerAbertura.StyleController = Me.lcTabDiasFuncionamento
        Me.tmTerAbertura.TabIndex = 5
        '
        'tmTerFechamento
        '
        Me.tmTerFechamento.EditValue = New Date(2021, 4, 23, 23, 59, 0, 0)
        Me.tmTerFechamento.Location = New System.Drawing.Point(297, 121)
        Me.tmTerFechamento.Name = "tmTerFechamento"
        Me.tmTerFechamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmTerFechamento.Properties.Mask.EditMask = "t"
        Me.tmTerFechamento.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmTerFechamento.Size = New System.Drawing.Size(110, 20)
        Me.tmTerFechamento.StyleController = Me.lcTabDiasFuncionamento
        Me.tmTerFechamento.TabIndex = 6
        '
        'chkTerIntervalo
        '
        Me.chkTerIntervalo.Location = New System.Drawing.Point(297, 145)
        Me.chkTerIntervalo.Name = "chkTerIntervalo"
        Me.chkTerIntervalo.Properties.Caption = "Intervalo"
        Me.chkTerIntervalo.Size = New System.Drawing.Size(110, 19)
        Me.chkTerIntervalo.StyleController = Me.lcTabDiasFuncionamento
        Me.chkTerIntervalo.TabIndex = 7
        '
        'tmTerIntervaloAbertura
        '
        Me.tmTerIntervaloAbertura.EditValue = New Date(2021, 4, 23, 9, 0, 27, 973)
        Me.tmTerIntervaloAbertura.Location = New System.Drawing.Point(297, 184)
        Me.tmTerIntervaloAbertura.Name = "tmTerIntervaloAbertura"
        Me.tmTerIntervaloAbertura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmTerIntervaloAbertura.Properties.Mask.EditMask = "t"
        Me.tmTerIntervaloAbertura.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmTerIntervaloAbertura.Size = New System.Drawing.Size(110, 20)
        Me.tmTerIntervaloAbertura.StyleController = Me.lcTabDiasFuncionamento
        Me.tmTerIntervaloAbertura.TabIndex = 8
        '
        'tmTerIntervaloFechamento
        '
        Me.tmTerIntervaloFechamento.EditValue = New Date(2021, 4, 23, 23, 59, 0, 0)
        Me.tmTerIntervaloFechamento.Location = New System.Drawing.Point(297, 224)
        Me.tmTerIntervaloFechamento.Name = "tmTerIntervaloFechamento"
        Me.tmTerIntervaloFechamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmTerIntervaloFechamento.Properties.Mask.EditMask = "t"
        Me.tmTerIntervaloFechamento.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmTerIntervaloFechamento.Size = New System.Drawing.Size(110, 20)
        Me.tmTerIntervaloFechamento.StyleController = Me.lcTabDiasFuncionamento
        Me.tmTerIntervaloFechamento.TabIndex = 9
        '
        'chkQuarta
        '
        Me.chkQuarta.Location = New System.Drawing.Point(435, 42)
        Me.chkQuarta.Name = "chkQuarta"
        Me.chkQuarta.Properties.Caption = "Habilitar"
        Me.chkQuarta.Size = New System.Drawing.Size(108, 19)
        Me.chkQuarta.StyleController = Me.lcTabDiasFuncionamento
        Me.chkQuarta.TabIndex = 4
        '
        'tmQuaAbertura
        '
        Me.tmQuaAbertura.EditValue = New Date(2021, 4, 23, 9, 0, 27, 973)
        Me.tmQuaAbertura.Location = New System.Drawing.Point(435, 81)
        Me.tmQuaAbertura.Name = "tmQuaAbertura"
        Me.tmQuaAbertura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmQuaAbertura.Properties.Mask.EditMask = "t"
        Me.tmQuaAbertura.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmQuaAbertura.Size = New System.Drawing.Size(108, 20)
        Me.tmQuaAbertura.StyleController = Me.lcTabDiasFuncionamento
        Me.tmQuaAbertura.TabIndex = 5
        '
        'tmQuaFechamento
        '
        Me.tmQuaFechamento.EditValue = New Date(2021, 4, 23, 23, 59, 0, 0)
        Me.tmQuaFechamento.Location = New System.Drawing.Point(435, 121)
        Me.tmQuaFechamento.Name = "tmQuaFechamento"
        Me.tmQuaFechamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmQuaFechamento.Properties.Mask.EditMask = "t"
        Me.tmQuaFechamento.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmQuaFechamento.Size = New System.Drawing.Size(108, 20)
        Me.tmQuaFechamento.StyleController = Me.lcTabDiasFuncionamento
        Me.tmQuaFechamento.TabIndex = 6
        '
        'chkQuaIntervalo
        '
        Me.chkQuaIntervalo.Location = New System.Drawing.Point(435, 145)
        Me.chkQuaIntervalo.Name = "chkQuaIntervalo"
        Me.chkQuaIntervalo.Properties.Caption = "Intervalo"
        Me.chkQuaIntervalo.Size = New System.Drawing.Size(108, 19)
        Me.chkQuaIntervalo.StyleController = Me.lcTabDiasFuncionamento
        Me.chkQuaIntervalo.TabIndex = 7
        '
        'tmQuaIntervaloAbertura
        '
        Me.tmQuaIntervaloAbertura.EditValue = New Date(2021, 4, 23, 9, 0, 27, 973)
        Me.tmQuaIntervaloAbertura.Location = New System.Drawing.Point(435, 184)
        Me.tmQuaIntervaloAbertura.Name = "tmQuaIntervaloAbertura"
        Me.tmQuaIntervaloAbertura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmQuaIntervaloAbertura.Properties.Mask.EditMask = "t"
        Me.tmQuaIntervaloAbertura.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmQuaIntervaloAbertura.Size = New System.Drawing.Size(108, 20)
        Me.tmQuaIntervaloAbertura.StyleController = Me.lcTabDiasFuncionamento
        Me.tmQuaIntervaloAbertura.TabIndex = 8
        '
        'tmQuaIntervaloFechamento
        '
        Me.tmQuaIntervaloFechamento.EditValue = New Date(2021, 4, 23, 23, 59, 0, 0)
        Me.tmQuaIntervaloFechamento.Location = New System.Drawing.Point(435, 224)
        Me.tmQuaIntervaloFechamento.Name = "tmQuaIntervaloFechamento"
        Me.tmQuaIntervaloFechamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmQuaIntervaloFechamento.Properties.Mask.EditMask = "t"
        Me.tmQuaIntervaloFechamento.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmQuaIntervaloFechamento.Size = New System.Drawing.Size(108, 20)
        Me.tmQuaIntervaloFechamento.StyleController = Me.lcTabDiasFuncionamento
        Me.tmQuaIntervaloFechamento.TabIndex = 9
        '
        'chkQuinta
        '
        Me.chkQuinta.Location = New System.Drawing.Point(571, 42)
        Me.chkQuinta.Name = "chkQuinta"
        Me.chkQuinta.Properties.Caption = "Habilitar"
        Me.chkQuinta.Size = New System.Drawing.Size(110, 19)
        Me.chkQuinta.StyleController = Me.lcTabDiasFuncionamento
        Me.chkQuinta.TabIndex = 4
        '
        'tmQuiAbertura
        '
        Me.tmQuiAbertura.EditValue = New Date(2021, 4, 23, 9, 0, 27, 973)
        Me.tmQuiAbertura.Location = New System.Drawing.Point(571, 81)
        Me.tmQuiAbertura.Name = "tmQuiAbertura"
        Me.tmQuiAbertura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmQuiAbertura.Properties.Mask.EditMask = "t"
        Me.tmQuiAbertura.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmQuiAbertura.Size = New System.Drawing.Size(110, 20)
        Me.tmQuiAbertura.StyleController = Me.lcTabDiasFuncionamento
        Me.tmQuiAbertura.TabIndex = 5
        '
        'tmQuiFechamento
        '
        Me.tmQuiFechamento.EditValue = New Date(2021, 4, 23, 23, 59, 0, 0)
        Me.tmQuiFechamento.Location = New System.Drawing.Point(571, 121)
        Me.tmQuiFechamento.Name = "tmQuiFechamento"
        Me.tmQuiFechamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmQuiFechamento.Properties.Mask.EditMask = "t"
        Me.tmQuiFechamento.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmQuiFechamento.Size = New System.Drawing.Size(110, 20)
        Me.tmQuiFechamento.StyleController = Me.lcTabDiasFuncionamento
        Me.tmQuiFechamento.TabIndex = 6
        '
        'chkQuiIntervalo
        '
        Me.chkQuiIntervalo.Location = New System.Drawing.Point(571, 145)
        Me.chkQuiIntervalo.Name = "chkQuiIntervalo"
        Me.chkQuiIntervalo.Properties.Caption = "Intervalo"
        Me.chkQuiIntervalo.Size = New System.Drawing.Size(110, 19)
        Me.chkQuiIntervalo.StyleController = Me.lcTabDiasFuncionamento
        Me.chkQuiIntervalo.TabIndex = 7
        '
        'tmQuiIntervaloAbertura
        '
        Me.tmQuiIntervaloAbertura.EditValue = New Date(2021, 4, 23, 9, 0, 27, 973)
        Me.tmQuiIntervaloAbertura.Location = New System.Drawing.Point(571, 184)
        Me.tmQuiIntervaloAbertura.Name = "tmQuiIntervaloAbertura"
        Me.tmQuiIntervaloAbertura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmQuiIntervaloAbertura.Properties.Mask.EditMask = "t"
        Me.tmQuiIntervaloAbertura.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmQuiIntervaloAbertura.Size = New System.Drawing.Size(110, 20)
        Me.tmQuiIntervaloAbertura.StyleController = Me.lcTabDiasFuncionamento
        Me.tmQuiIntervaloAbertura.TabIndex = 8
        '
        'tmQuiIntervaloFechamento
        '
        Me.tmQuiIntervaloFechamento.EditValue = New Date(2021, 4, 23, 23, 59, 0, 0)
        Me.tmQuiIntervaloFechamento.Location = New System.Drawing.Point(571, 224)
        Me.tmQuiIntervaloFechamento.Name = "tmQuiIntervaloFechamento"
        Me.tmQuiIntervaloFechamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmQuiIntervaloFechamento.Properties.Mask.EditMask = "t"
        Me.tmQuiIntervaloFechamento.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmQuiIntervaloFechamento.Size = New System.Drawing.Size(110, 20)
        Me.tmQuiIntervaloFechamento.StyleController = Me.lcTabDiasFuncionamento
        Me.tmQuiIntervaloFechamento.TabIndex = 9
        '
        'chkSexta
        '
        Me.chkSexta.Location = New System.Drawing.Point(709, 42)
        Me.chkSexta.Name = "chkSexta"
        Me.chkSexta.Properties.Caption = "Habilitar"
        Me.chkSexta.Size = New System.Drawing.Size(107, 19)
        Me.chkSexta.StyleController = Me.lcTabDiasFuncionamento
        Me.chkSexta.TabIndex = 4
        '
        'tmSexAbertura
        '
        Me.tmSexAbertura.EditValue = New Date(2021, 4, 23, 9, 0, 27, 973)
        Me.tmSexAbertura.Location = New System.Drawing.Point(709, 81)
        Me.tmSexAbertura.Name = "tmSexAbertura"
        Me.tmSexAbertura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmSexAbertura.Properties.Mask.EditMask = "t"
        Me.tmSexAbertura.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmSexAbertura.Size = New System.Drawing.Size(107, 20)
        Me.tmSexAbertura.StyleController = Me.lcTabDiasFuncionamento
        Me.tmSexAbertura.TabIndex = 5
        '
        'tmSexFechamento
        '
        Me.tmSexFechamento.EditValue = New Date(2021, 4, 23, 23, 59, 0, 0)
        Me.tmSexFechamento.Location = New System.Drawing.Point(709, 121)
        Me.tmSexFechamento.Name = "tmSexFechamento"
        Me.tmSexFechamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmSexFechamento.Properties.Mask.EditMask = "t"
        Me.tmSexFechamento.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmSexFechamento.Size = New System.Drawing.Size(107, 20)
        Me.tmSexFechamento.StyleController = Me.lcTabDiasFuncionamento
        Me.tmSexFechamento.TabIndex = 6
        '
        'chkSexIntervalo
        '
        Me.chkSexIntervalo.Location = New System.Drawing.Point(709, 145)
        Me.chkSexIntervalo.Name = "chkSexIntervalo"
        Me.chkSexIntervalo.Properties.Caption = "Intervalo"
        Me.chkSexIntervalo.Size = New System.Drawing.Size(107, 19)
        Me.chkSexIntervalo.StyleController = Me.lcTabDiasFuncionamento
        Me.chkSexIntervalo.TabIndex = 7
        '
        'tmSexIntervaloAbertura
        '
        Me.tmSexIntervaloAbertura.EditValue = New Date(2021, 4, 23, 9, 0, 27, 973)
        Me.tmSexIntervaloAbertura.Location = New System.Drawing.Point(709, 184)
        Me.tmSexIntervaloAbertura.Name = "tmSexIntervaloAbertura"
        Me.tmSexIntervaloAbertura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmSexIntervaloAbertura.Properties.Mask.EditMask = "t"
        Me.tmSexIntervaloAbertura.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmSexIntervaloAbertura.Size = New System.Drawing.Size(107, 20)
        Me.tmSexIntervaloAbertura.StyleController = Me.lcTabDiasFuncionamento
        Me.tmSexIntervaloAbertura.TabIndex = 8
        '
        'tmSexIntervaloFechamento
        '
        Me.tmSexIntervaloFechamento.EditValue = New Date(2021, 4, 23, 23, 59, 0, 0)
        Me.tmSexIntervaloFechamento.Location = New System.Drawing.Point(709, 224)
        Me.tmSexIntervaloFechamento.Name = "tmSexIntervaloFechamento"
        Me.tmSexIntervaloFechamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmSexIntervaloFechamento.Properties.Mask.EditMask = "t"
        Me.tmSexIntervaloFechamento.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmSexIntervaloFechamento.Size = New System.Drawing.Size(107, 20)
        Me.tmSexIntervaloFechamento.StyleController = Me.lcTabDiasFuncionamento
        Me.tmSexIntervaloFechamento.TabIndex = 9
        '
        'chkSabado
        '
        Me.chkSabado.Location = New System.Drawing.Point(844, 42)
        Me.chkSabado.Name = "chkSabado"
        Me.chkSabado.Properties.Caption = "Habilitar"
        Me.chkSabado.Size = New System.Drawing.Size(110, 19)
        Me.chkSabado.StyleController = Me.lcTabDiasFuncionamento
        Me.chkSabado.TabIndex = 4
        '
        'tmSabAbertura
        '
        Me.tmSabAbertura.EditValue = New Date(2021, 4, 23, 9, 0, 27, 973)
        Me.tmSabAbertura.Location = New System.Drawing.Point(844, 81)
        Me.tmSabAbertura.Name = "tmSabAbertura"
        Me.tmSabAbertura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmSabAbertura.Properties.Mask.EditMask = "t"
        Me.tmSabAbertura.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmSabAbertura.Size = New System.Drawing.Size(110, 20)
        Me.tmSabAbertura.StyleController = Me.lcTabDiasFuncionamento
        Me.tmSabAbertura.TabIndex = 5
        '
        'tmSabFechamento
        '
        Me.tmSabFechamento.EditValue = New Date(2021, 4, 23, 23, 59, 0, 0)
        Me.tmSabFechamento.Location = New System.Drawing.Point(844, 121)
        Me.tmSabFechamento.Name = "tmSabFechamento"
        Me.tmSabFechamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmSabFechamento.Properties.Mask.EditMask = "t"
        Me.tmSabFechamento.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmSabFechamento.Size = New System.Drawing.Size(110, 20)
        Me.tmSabFechamento.StyleController = Me.lcTabDiasFuncionamento
        Me.tmSabFechamento.TabIndex = 6
        '
        'chkSabIntervalo
        '
        Me.chkSabIntervalo.Location = New System.Drawing.Point(844, 145)
        Me.chkSabIntervalo.Name = "chkSabIntervalo"
        Me.chkSabIntervalo.Properties.Caption = "Intervalo"
        Me.chkSabIntervalo.Size = New System.Drawing.Size(110, 19)
        Me.chkSabIntervalo.StyleController = Me.lcTabDiasFuncionamento
        Me.chkSabIntervalo.TabIndex = 7
        '
        'tmSabIntervaloAbertura
        '
        Me.tmSabIntervaloAbertura.EditValue = New Date(2021, 4, 23, 9, 0, 27, 973)
        Me.tmSabIntervaloAbertura.Location = New System.Drawing.Point(844, 184)
        Me.tmSabIntervaloAbertura.Name = "tmSabIntervaloAbertura"
        Me.tmSabIntervaloAbertura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmSabIntervaloAbertura.Properties.Mask.EditMask = "t"
        Me.tmSabIntervaloAbertura.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmSabIntervaloAbertura.Size = New System.Drawing.Size(110, 20)
        Me.tmSabIntervaloAbertura.StyleController = Me.lcTabDiasFuncionamento
        Me.tmSabIntervaloAbertura.TabIndex = 8
        '
        'tmSabIntervaloFechamento
        '
        Me.tmSabIntervaloFechamento.EditValue = New Date(2021, 4, 23, 23, 59, 0, 0)
        Me.tmSabIntervaloFechamento.Location = New System.Drawing.Point(844, 224)
        Me.tmSabIntervaloFechamento.Name = "tmSabIntervaloFechamento"
        Me.tmSabIntervaloFechamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmSabIntervaloFechamento.Properties.Mask.EditMask = "t"
        Me.tmSabIntervaloFechamento.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmSabIntervaloFechamento.Size = New System.Drawing.Size(110, 20)
        Me.tmSabIntervaloFechamento.StyleController = Me.lcTabDiasFuncionamento
        Me.tmSabIntervaloFechamento.TabIndex = 9
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.LayoutControlGroup3, Me.LayoutControlGroup5, Me.LayoutControlGroup6, Me.LayoutControlGroup7, Me.LayoutControlGroup8, Me.LayoutControlGroup9, Me.LayoutControlGroup10})
        Me.LayoutControlGroup2.Name = "Root"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(978, 556)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 248)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(958, 288)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciChkDomingo, Me.lciTmDomAbertura, Me.lciTmDomFechamento, Me.lciChkDomIntervalo, Me.lciTmDomIntervaloAbertura, Me.lciTmDomIntervaloFechamento})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(137, 248)
        Me.LayoutControlGroup3.Text = "Domingo"
        '
        'lciChkDomingo
        '
        Me.lciChkDomingo.Control = Me.chkDomingo
        Me.lciChkDomingo.Location = New System.Drawing.Point(0, 0)
        Me.lciChkDomingo.Name = "lciChkDomingo"
        Me.lciChkDomingo.Size = New System.Drawing.Size(113, 23)
        Me.lciChkDomingo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkDomingo.TextVisible = False
        '
        'lciTmDomAbertura
        '
        Me.lciTmDomAbertura.Control = Me.tmDomAbertura
        Me.lciTmDomAbertura.Location = New System.Drawing.Point(0, 23)
        Me.lciTmDomAbertura.Name = "lciTmDomAbertura"
        Me.lciTmDomAbertura.Size = New System.Drawing.Size(113, 40)
        Me.lciTmDomAbertura.Text = "Hora Abertura"
        Me.lciTmDomAbertura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmDomAbertura.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciTmDomFechamento
        '
        Me.lciTmDomFechamento.Control = Me.tmDomFechamento
        Me.lciTmDomFechamento.Location = New System.Drawing.Point(0, 63)
        Me.lciTmDomFechamento.Name = "lciTmDomFechamento"
        Me.lciTmDomFechamento.Size = New System.Drawing.Size(113, 40)
        Me.lciTmDomFechamento.Text = "Hora Fechamento"
        Me.lciTmDomFechamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmDomFechamento.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciChkDomIntervalo
        '
        Me.lciChkDomIntervalo.Control = Me.chkDomIntervalo
        Me.lciChkDomIntervalo.Location = New System.Drawing.Point(0, 103)
        Me.lciChkDomIntervalo.Name = "lciChkDomIntervalo"
        Me.lciChkDomIntervalo.Size = New System.Drawing.Size(113, 23)
        Me.lciChkDomIntervalo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkDomIntervalo.TextVisible = False
        '
        'lciTmDomIntervaloAbertura
        '
        Me.lciTmDomIntervaloAbertura.Control = Me.tmDomIntervaloAbertura
        Me.lciTmDomIntervaloAbertura.Location = New System.Drawing.Point(0, 126)
        Me.lciTmDomIntervaloAbertura.Name = "lciTmDomIntervaloAbertura"
        Me.lciTmDomIntervaloAbertura.Size = New System.Drawing.Size(113, 40)
        Me.lciTmDomIntervaloAbertura.Text = "Abertura Intervalo"
        Me.lciTmDomIntervaloAbertura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmDomIntervaloAbertura.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciTmDomIntervaloFechamento
        '
        Me.lciTmDomIntervaloFechamento.Control = Me.tmDomIntervaloFechamento
        Me.lciTmDomIntervaloFechamento.Location = New System.Drawing.Point(0, 166)
        Me.lciTmDomIntervaloFechamento.Name = "lciTmDomIntervaloFechamento"
        Me.lciTmDomIntervaloFechamento.Size = New System.Drawing.Size(113, 40)
        Me.lciTmDomIntervaloFechamento.Text = "Fechamento Intevalo"
        Me.lciTmDomIntervaloFechamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmDomIntervaloFechamento.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "Domingo"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciChkSegunda, Me.lciTmSegAbertura, Me.lciTmSegFechamento, Me.lciChkSegIntervalo, Me.lciTmSegIntervaloAbertura, Me.lciTmSegIntervaloFechamento})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(137, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(136, 248)
        Me.LayoutControlGroup5.Text = "Segunda"
        '
        'lciChkSegunda
        '
        Me.lciChkSegunda.Control = Me.chkSegunda
        Me.lciChkSegunda.CustomizationFormText = "lciChkDomingo"
        Me.lciChkSegunda.Location = New System.Drawing.Point(0, 0)
        Me.lciChkSegunda.Name = "lciChkSegunda"
        Me.lciChkSegunda.Size = New System.Drawing.Size(112, 23)
        Me.lciChkSegunda.Text = "lciChkDomingo"
        Me.lciChkSegunda.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkSegunda.TextVisible = False
        '
        'lciTmSegAbertura
        '
        Me.lciTmSegAbertura.Control = Me.tmSegAbertura
        Me.lciTmSegAbertura.CustomizationFormText = "Hora Abertura"
        Me.lciTmSegAbertura.Location = New System.Drawing.Point(0, 23)
        Me.lciTmSegAbertura.Name = "lciTmSegAbertura"
        Me.lciTmSegAbertura.Size = New System.Drawing.Size(112, 40)
        Me.lciTmSegAbertura.Text = "Hora Abertura"
        Me.lciTmSegAbertura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmSegAbertura.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciTmSegFechamento
        '
        Me.lciTmSegFechamento.Control = Me.tmSegFechamento
        Me.lciTmSegFechamento.CustomizationFormText = "Hora Fechamento"
        Me.lciTmSegFechamento.Location = New System.Drawing.Point(0, 63)
        Me.lciTmSegFechamento.Name = "lciTmSegFechamento"
        Me.lciTmSegFechamento.Size = New System.Drawing.Size(112, 40)
        Me.lciTmSegFechamento.Text = "Hora Fechamento"
        Me.lciTmSegFechamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmSegFechamento.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciChkSegIntervalo
        '
        Me.lciChkSegIntervalo.Control = Me.chkSegIntervalo
        Me.lciChkSegIntervalo.CustomizationFormText = "LayoutControlItem3"
        Me.lciChkSegIntervalo.Location = New System.Drawing.Point(0, 103)
        Me.lciChkSegIntervalo.Name = "lciChkSegIntervalo"
        Me.lciChkSegIntervalo.Size = New System.Drawing.Size(112, 23)
        Me.lciChkSegIntervalo.Text = "LayoutControlItem3"
        Me.lciChkSegIntervalo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkSegIntervalo.TextVisible = False
        '
        'lciTmSegIntervaloAbertura
        '
        Me.lciTmSegIntervaloAbertura.Control = Me.tmSegIntervaloAbertura
        Me.lciTmSegIntervaloAbertura.CustomizationFormText = "Abertura Intervalo"
        Me.lciTmSegIntervaloAbertura.Location = New System.Drawing.Point(0, 126)
        Me.lciTmSegIntervaloAbertura.Name = "lciTmSegIntervaloAbertura"
        Me.lciTmSegIntervaloAbertura.Size = New System.Drawing.Size(112, 40)
        Me.lciTmSegIntervaloAbertura.Text = "Abertura Intervalo"
        Me.lciTmSegIntervaloAbertura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmSegIntervaloAbertura.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciTmSegIntervaloFechamento
        '
        Me.lciTmSegIntervaloFechamento.Control = Me.tmSegIntervaloFechamento
        Me.lciTmSegIntervaloFechamento.CustomizationFormText = "Fechamento Intevalo"
        Me.lciTmSegIntervaloFechamento.Location = New System.Drawing.Point(0, 166)
        Me.lciTmSegIntervaloFechamento.Name = "lciTmSegIntervaloFechamento"
        Me.lciTmSegIntervaloFechamento.Size = New System.Drawing.Size(112, 40)
        Me.lciTmSegIntervaloFechamento.Text = "Fechamento Intevalo"
        Me.lciTmSegIntervaloFechamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmSegIntervaloFechamento.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CustomizationFormText = "Domingo"
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciChkTerca, Me.lciTmTerAbertura, Me.lciTmTerFechamento, Me.lciChkTerIntervalo, Me.lciTmTerIntervaloAbertura, Me.lciTmTerIntervaloFechamento})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(273, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(138, 248)
        Me.LayoutControlGroup6.Text = "Terça"
        '
        'lciChkTerca
        '
        Me.lciChkTerca.Control = Me.chkTerca
        Me.lciChkTerca.CustomizationFormText = "lciChkDomingo"
        Me.lciChkTerca.Location = New System.Drawing.Point(0, 0)
        Me.lciChkTerca.Name = "lciChkTerca"
        Me.lciChkTerca.Size = New System.Drawing.Size(114, 23)
        Me.lciChkTerca.Text = "lciChkDomingo"
        Me.lciChkTerca.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkTerca.TextVisible = False
        '
        'lciTmTerAbertura
        '
        Me.lciTmTerAbertura.Control = Me.tmTerAbertura
        Me.lciTmTerAbertura.CustomizationFormText = "Hora Abertura"
        Me.lciTmTerAbertura.Location = New System.Drawing.Point(0, 23)
        Me.lciTmTerAbertura.Name = "lciTmTerAbertura"
        Me.lciTmTerAbertura.Size = New System.Drawing.Size(114, 40)
        Me.lciTmTerAbertura.Text = "Hora Abertura"
        Me.lciTmTerAbertura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmTerAbertura.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciTmTerFechamento
        '
        Me.lciTmTerFechamento.Control = Me.tmTerFechamento
        Me.lciTmTerFechamento.CustomizationFormText = "Hora Fechamento"
        Me.lciTmTerFechamento.Location = New System.Drawing.Point(0, 63)
        Me.lciTmTerFechamento.Name = "lciTmTerFechamento"
        Me.lciTmTerFechamento.Size = New System.Drawing.Size(114, 40)
        Me.lciTmTerFechamento.Text = "Hora Fechamento"
        Me.lciTmTerFechamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmTerFechamento.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciChkTerIntervalo
        '
        Me.lciChkTerIntervalo.Control = Me.chkTerIntervalo
        Me.lciChkTerIntervalo.CustomizationFormText = "LayoutControlItem3"
        Me.lciChkTerIntervalo.Location = New System.Drawing.Point(0, 103)
        Me.lciChkTerIntervalo.Name = "lciChkTerIntervalo"
        Me.lciChkTerIntervalo.Size = New System.Drawing.Size(114, 23)
        Me.lciChkTerIntervalo.Text = "LayoutControlItem3"
        Me.lciChkTerIntervalo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkTerIntervalo.TextVisible = False
        '
        'lciTmTerIntervaloAbertura
        '
        Me.lciTmTerIntervaloAbertura.Control = Me.tmTerIntervaloAbertura
        Me.lciTmTerIntervaloAbertura.CustomizationFormText = "Abertura Intervalo"
        Me.lciTmTerIntervaloAbertura.Location = New System.Drawing.Point(0, 126)
        Me.lciTmTerIntervaloAbertura.Name = "lciTmTerIntervaloAbertura"
        Me.lciTmTerIntervaloAbertura.Size = New System.Drawing.Size(114, 40)
        Me.lciTmTerIntervaloAbertura.Text = "Abertura Intervalo"
        Me.lciTmTerIntervaloAbertura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmTerIntervaloAbertura.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciTmTerIntervaloFechamento
        '
        Me.lciTmTerIntervaloFechamento.Control = Me.tmTerIntervaloFechamento
        Me.lciTmTerIntervaloFechamento.CustomizationFormText = "Fechamento Intevalo"
        Me.lciTmTerIntervaloFechamento.Location = New System.Drawing.Point(0, 166)
        Me.lciTmTerIntervaloFechamento.Name = "lciTmTerIntervaloFechamento"
        Me.lciTmTerIntervaloFechamento.Size = New System.Drawing.Size(114, 40)
        Me.lciTmTerIntervaloFechamento.Text = "Fechamento Intevalo"
        Me.lciTmTerIntervaloFechamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmTerIntervaloFechamento.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CustomizationFormText = "Domingo"
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciChkQuarta, Me.lciTmQuaAbertura, Me.lciTmQuaFechamento, Me.lciChkQuaIntervalo, Me.lciTmQuaIntervaloAbertura, Me.lciTmQuaIntervaloFechamento})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(411, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(136, 248)
        Me.LayoutControlGroup7.Text = "Quarta"
        '
        'lciChkQuarta
        '
        Me.lciChkQuarta.Control = Me.chkQuarta
        Me.lciChkQuarta.CustomizationFormText = "lciChkDomingo"
        Me.lciChkQuarta.Location = New System.Drawing.Point(0, 0)
        Me.lciChkQuarta.Name = "lciChkQuarta"
        Me.lciChkQuarta.Size = New System.Drawing.Size(112, 23)
        Me.lciChkQuarta.Text = "lciChkDomingo"
        Me.lciChkQuarta.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkQuarta.TextVisible = False
        '
        'lciTmQuaAbertura
        '
        Me.lciTmQuaAbertura.Control = Me.tmQuaAbertura
        Me.lciTmQuaAbertura.CustomizationFormText = "Hora Abertura"
        Me.lciTmQuaAbertura.Location = New System.Drawing.Point(0, 23)
        Me.lciTmQuaAbertura.Name = "lciTmQuaAbertura"
        Me.lciTmQuaAbertura.Size = New System.Drawing.Size(112, 40)
        Me.lciTmQuaAbertura.Text = "Hora Abertura"
        Me.lciTmQuaAbertura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmQuaAbertura.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciTmQuaFechamento
        '
        Me.lciTmQuaFechamento.Control = Me.tmQuaFechamento
        Me.lciTmQuaFechamento.CustomizationFormText = "Hora Fechamento"
        Me.lciTmQuaFechamento.Location = New System.Drawing.Point(0, 63)
        Me.lciTmQuaFechamento.Name = "lciTmQuaFechamento"
        Me.lciTmQuaFechamento.Size = New System.Drawing.Size(112, 40)
        Me.lciTmQuaFechamento.Text = "Hora Fechamento"
        Me.lciTmQuaFechamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmQuaFechamento.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciChkQuaIntervalo
        '
        Me.lciChkQuaIntervalo.Control = Me.chkQuaIntervalo
        Me.lciChkQuaIntervalo.CustomizationFormText = "LayoutControlItem3"
        Me.lciChkQuaIntervalo.Location = New System.Drawing.Point(0, 103)
        Me.lciChkQuaIntervalo.Name = "lciChkQuaIntervalo"
        Me.lciChkQuaIntervalo.Size = New System.Drawing.Size(112, 23)
        Me.lciChkQuaIntervalo.Text = "LayoutControlItem3"
        Me.lciChkQuaIntervalo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkQuaIntervalo.TextVisible = False
        '
        'lciTmQuaIntervaloAbertura
        '
        Me.lciTmQuaIntervaloAbertura.Control = Me.tmQuaIntervaloAbertura
        Me.lciTmQuaIntervaloAbertura.CustomizationFormText = "Abertura Intervalo"
        Me.lciTmQuaIntervaloAbertura.Location = New System.Drawing.Point(0, 126)
        Me.lciTmQuaIntervaloAbertura.Name = "lciTmQuaIntervaloAbertura"
        Me.lciTmQuaIntervaloAbertura.Size = New System.Drawing.Size(112, 40)
        Me.lciTmQuaIntervaloAbertura.Text = "Abertura Intervalo"
        Me.lciTmQuaIntervaloAbertura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmQuaIntervaloAbertura.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciTmQuaIntervaloFechamento
        '
        Me.lciTmQuaIntervaloFechamento.Control = Me.tmQuaIntervaloFechamento
        Me.lciTmQuaIntervaloFechamento.CustomizationFormText = "Fechamento Intevalo"
        Me.lciTmQuaIntervaloFechamento.Location = New System.Drawing.Point(0, 166)
        Me.lciTmQuaIntervaloFechamento.Name = "lciTmQuaIntervaloFechamento"
        Me.lciTmQuaIntervaloFechamento.Size = New System.Drawing.Size(112, 40)
        Me.lciTmQuaIntervaloFechamento.Text = "Fechamento Intevalo"
        Me.lciTmQuaIntervaloFechamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmQuaIntervaloFechamento.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CustomizationFormText = "Domingo"
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciChkQuinta, Me.lciTmQuiAbertura, Me.lciTmQuiFechamento, Me.lciChkQuiIntervalo, Me.lciTmQuiIntervaloAbertura, Me.lciTmQuiIntervaloFechamento})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(547, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(138, 248)
        Me.LayoutControlGroup8.Text = "Quinta"
        '
        'lciChkQuinta
        '
        Me.lciChkQuinta.Control = Me.chkQuinta
        Me.lciChkQuinta.CustomizationFormText = "lciChkDomingo"
        Me.lciChkQuinta.Location = New System.Drawing.Point(0, 0)
        Me.lciChkQuinta.Name = "lciChkQuinta"
        Me.lciChkQuinta.Size = New System.Drawing.Size(114, 23)
        Me.lciChkQuinta.Text = "lciChkDomingo"
        Me.lciChkQuinta.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkQuinta.TextVisible = False
        '
        'lciTmQuiAbertura
        '
        Me.lciTmQuiAbertura.Control = Me.tmQuiAbertura
        Me.lciTmQuiAbertura.CustomizationFormText = "Hora Abertura"
        Me.lciTmQuiAbertura.Location = New System.Drawing.Point(0, 23)
        Me.lciTmQuiAbertura.Name = "lciTmQuiAbertura"
        Me.lciTmQuiAbertura.Size = New System.Drawing.Size(114, 40)
        Me.lciTmQuiAbertura.Text = "Hora Abertura"
        Me.lciTmQuiAbertura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmQuiAbertura.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciTmQuiFechamento
        '
        Me.lciTmQuiFechamento.Control = Me.tmQuiFechamento
        Me.lciTmQuiFechamento.CustomizationFormText = "Hora Fechamento"
        Me.lciTmQuiFechamento.Location = New System.Drawing.Point(0, 63)
        Me.lciTmQuiFechamento.Name = "lciTmQuiFechamento"
        Me.lciTmQuiFechamento.Size = New System.Drawing.Size(114, 40)
        Me.lciTmQuiFechamento.Text = "Hora Fechamento"
        Me.lciTmQuiFechamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmQuiFechamento.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciChkQuiIntervalo
        '
        Me.lciChkQuiIntervalo.Control = Me.chkQuiIntervalo
        Me.lciChkQuiIntervalo.CustomizationFormText = "LayoutControlItem3"
        Me.lciChkQuiIntervalo.Location = New System.Drawing.Point(0, 103)
        Me.lciChkQuiIntervalo.Name = "lciChkQuiIntervalo"
        Me.lciChkQuiIntervalo.Size = New System.Drawing.Size(114, 23)
        Me.lciChkQuiIntervalo.Text = "LayoutControlItem3"
        Me.lciChkQuiIntervalo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkQuiIntervalo.TextVisible = False
        '
        'lciTmQuiIntervaloAbertura
        '
        Me.lciTmQuiIntervaloAbertura.Control = Me.tmQuiIntervaloAbertura
        Me.lciTmQuiIntervaloAbertura.CustomizationFormText = "Abertura Intervalo"
        Me.lciTmQuiIntervaloAbertura.Location = New System.Drawing.Point(0, 126)
        Me.lciTmQuiIntervaloAbertura.Name = "lciTmQuiIntervaloAbertura"
        Me.lciTmQuiIntervaloAbertura.Size = New System.Drawing.Size(114, 40)
        Me.lciTmQuiIntervaloAbertura.Text = "Abertura Intervalo"
        Me.lciTmQuiIntervaloAbertura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmQuiIntervaloAbertura.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciTmQuiIntervaloFechamento
        '
        Me.lciTmQuiIntervaloFechamento.Control = Me.tmQuiIntervaloFechamento
        Me.lciTmQuiIntervaloFechamento.CustomizationFormText = "Fechamento Intevalo"
        Me.lciTmQuiIntervaloFechamento.Location = New System.Drawing.Point(0, 166)
        Me.lciTmQuiIntervaloFechamento.Name = "lciTmQuiIntervaloFechamento"
        Me.lciTmQuiIntervaloFechamento.Size = New System.Drawing.Size(114, 40)
        Me.lciTmQuiIntervaloFechamento.Text = "Fechamento Intevalo"
        Me.lciTmQuiIntervaloFechamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmQuiIntervaloFechamento.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CustomizationFormText = "Domingo"
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciChkSexta, Me.lciTmSexAbertura, Me.lciTmSexFechamento, Me.lciChkSexIntervalo, Me.lciTmSexIntervaloAbertura, Me.lciTmSexIntervaloFechamento})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(685, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(135, 248)
        Me.LayoutControlGroup9.Text = "Sexta"
        '
        'lciChkSexta
        '
        Me.lciChkSexta.Control = Me.chkSexta
        Me.lciChkSexta.CustomizationFormText = "lciChkDomingo"
        Me.lciChkSexta.Location = New System.Drawing.Point(0, 0)
        Me.lciChkSexta.Name = "lciChkSexta"
        Me.lciChkSexta.Size = New System.Drawing.Size(111, 23)
        Me.lciChkSexta.Text = "lciChkDomingo"
        Me.lciChkSexta.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkSexta.TextVisible = False
        '
        'lciTmSexAbertura
        '
        Me.lciTmSexAbertura.Control = Me.tmSexAbertura
        Me.lciTmSexAbertura.CustomizationFormText = "Hora Abertura"
        Me.lciTmSexAbertura.Location = New System.Drawing.Point(0, 23)
        Me.lciTmSexAbertura.Name = "lciTmSexAbertura"
        Me.lciTmSexAbertura.Size = New System.Drawing.Size(111, 40)
        Me.lciTmSexAbertura.Text = "Hora Abertura"
        Me.lciTmSexAbertura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmSexAbertura.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciTmSexFechamento
        '
        Me.lciTmSexFechamento.Control = Me.tmSexFechamento
        Me.lciTmSexFechamento.CustomizationFormText = "Hora Fechamento"
        Me.lciTmSexFechamento.Location = New System.Drawing.Point(0, 63)
        Me.lciTmSexFechamento.Name = "lciTmSexFechamento"
        Me.lciTmSexFechamento.Size = New System.Drawing.Size(111, 40)
        Me.lciTmSexFechamento.Text = "Hora Fechamento"
        Me.lciTmSexFechamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmSexFechamento.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciChkSexIntervalo
        '
        Me.lciChkSexIntervalo.Control = Me.chkSexIntervalo
        Me.lciChkSexIntervalo.CustomizationFormText = "LayoutControlItem3"
        Me.lciChkSexIntervalo.Location = New System.Drawing.Point(0, 103)
        Me.lciChkSexIntervalo.Name = "lciChkSexIntervalo"
        Me.lciChkSexIntervalo.Size = New System.Drawing.Size(111, 23)
        Me.lciChkSexIntervalo.Text = "LayoutControlItem3"
        Me.lciChkSexIntervalo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkSexIntervalo.TextVisible = False
        '
        'lciTmSexIntervaloAbertura
        '
        Me.lciTmSexIntervaloAbertura.Control = Me.tmSexIntervaloAbertura
        Me.lciTmSexIntervaloAbertura.CustomizationFormText = "Abertura Intervalo"
        Me.lciTmSexIntervaloAbertura.Location = New System.Drawing.Point(0, 126)
        Me.lciTmSexIntervaloAbertura.Name = "lciTmSexIntervaloAbertura"
        Me.lciTmSexIntervaloAbertura.Size = New System.Drawing.Size(111, 40)
        Me.lciTmSexIntervaloAbertura.Text = "Abertura Intervalo"
        Me.lciTmSexIntervaloAbertura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmSexIntervaloAbertura.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciTmSexIntervaloFechamento
        '
        Me.lciTmSexIntervaloFechamento.Control = Me.tmSexIntervaloFechamento
        Me.lciTmSexIntervaloFechamento.CustomizationFormText = "Fechamento Intevalo"
        Me.lciTmSexIntervaloFechamento.Location = New System.Drawing.Point(0, 166)
        Me.lciTmSexIntervaloFechamento.Name = "lciTmSexIntervaloFechamento"
        Me.lciTmSexIntervaloFechamento.Size = New System.Drawing.Size(111, 40)
        Me.lciTmSexIntervaloFechamento.Text = "Fechamento Intevalo"
        Me.lciTmSexIntervaloFechamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmSexIntervaloFechamento.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.CustomizationFormText = "Domingo"
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciChkSabado, Me.lciTmSabAbertura, Me.lciTmSabFechamento, Me.lciChkIntervalo, Me.lciTmSabIntervaloAbertura, Me.lciTmSabIntervaloFechamento})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(820, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(138, 248)
        Me.LayoutControlGroup10.Text = "Sábado"
        '
        'lciChkSabado
        '
        Me.lciChkSabado.Control = Me.chkSabado
        Me.lciChkSabado.CustomizationFormText = "lciChkDomingo"
        Me.lciChkSabado.Location = New System.Drawing.Point(0, 0)
        Me.lciChkSabado.Name = "lciChkSabado"
        Me.lciChkSabado.Size = New System.Drawing.Size(114, 23)
        Me.lciChkSabado.Text = "lciChkDomingo"
        Me.lciChkSabado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkSabado.TextVisible = False
        '
        'lciTmSabAbertura
        '
        Me.lciTmSabAbertura.Control = Me.tmSabAbertura
        Me.lciTmSabAbertura.CustomizationFormText = "Hora Abertura"
        Me.lciTmSabAbertura.Location = New System.Drawing.Point(0, 23)
        Me.lciTmSabAbertura.Name = "lciTmSabAbertura"
        Me.lciTmSabAbertura.Size = New System.Drawing.Size(114, 40)
        Me.lciTmSabAbertura.Text = "Hora Abertura"
        Me.lciTmSabAbertura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmSabAbertura.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciTmSabFechamento
        '
        Me.lciTmSabFechamento.Control = Me.tmSabFechamento
        Me.lciTmSabFechamento.CustomizationFormText = "Hora Fechamento"
        Me.lciTmSabFechamento.Location = New System.Drawing.Point(0, 63)
        Me.lciTmSabFechamento.Name = "lciTmSabFechamento"
        Me.lciTmSabFechamento.Size = New System.Drawing.Size(114, 40)
        Me.lciTmSabFechamento.Text = "Hora Fechamento"
        Me.lciTmSabFechamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmSabFechamento.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciChkIntervalo
        '
        Me.lciChkIntervalo.Control = Me.chkSabIntervalo
        Me.lciChkIntervalo.CustomizationFormText = "LayoutControlItem3"
        Me.lciChkIntervalo.Location = New System.Drawing.Point(0, 103)
        Me.lciChkIntervalo.Name = "lciChkIntervalo"
        Me.lciChkIntervalo.Size = New System.Drawing.Size(114, 23)
        Me.lciChkIntervalo.Text = "LayoutControlItem3"
        Me.lciChkIntervalo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkIntervalo.TextVisible = False
        '
        'lciTmSabIntervaloAbertura
        '
        Me.lciTmSabIntervaloAbertura.Control = Me.tmSabIntervaloAbertura
        Me.lciTmSabIntervaloAbertura.CustomizationFormText = "Abertura Intervalo"
        Me.lciTmSabIntervaloAbertura.Location = New System.Drawing.Point(0, 126)
        Me.lciTmSabIntervaloAbertura.Name = "lciTmSabIntervaloAbertura"
        Me.lciTmSabIntervaloAbertura.Size = New System.Drawing.Size(114, 40)
        Me.lciTmSabIntervaloAbertura.Text = "Abertura Intervalo"
        Me.lciTmSabIntervaloAbertura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmSabIntervaloAbertura.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciTmSabIntervaloFechamento
        '
        Me.lciTmSabIntervaloFechamento.Control = Me.tmSabIntervaloFechamento
        Me.lciTmSabIntervaloFechamento.CustomizationFormText = "Fechamento Intevalo"
        Me.lciTmSabIntervaloFechamento.Location = New System.Drawing.Point(0, 166)
        Me.lciTmSabIntervaloFechamento.Name = "lciTmSabIntervaloFechamento"
        Me.lciTmSabIntervaloFechamento.Size = New System.Drawing.Size(114, 40)
        Me.lciTmSabIntervaloFechamento.Text = "Fechamento Intevalo"
        Me.lciTmSabIntervaloFechamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTmSabIntervaloFechamento.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTabs, Me.lciIconeFormulario, Me.lciLblTituloDelivery, Me.lciLblTituloEcommerce, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.lciBtnSalvar, Me.lciBtnProvedor})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 662)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciTabs
        '
        Me.lciTabs.Control = Me.XtraTabControl1
        Me.lciTabs.Location = New System.Drawing.Point(0, 54)
        Me.lciTabs.Name = "lciTabs"
        Me.lciTabs.Size = New System.Drawing.Size(988, 588)
        Me.lciTabs.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTabs.TextVisible = False
        '
        'lciIconeFormulario
        '
        Me.lciIconeFormulario.Control = Me.SimpleButton2
        Me.lciIconeFormulario.Location = New System.Drawing.Point(0, 0)
        Me.lciIconeFormulario.Name = "lciIconeFormulario"
        Me.lciIconeFormulario.Size = New System.Drawing.Size(44, 44)
        Me.lciIconeFormulario.TextSize = New System.Drawing.Size(0, 0)
        Me.lciIconeFormulario.TextVisible = False
        '
        'lciLblTituloDelivery
        '
        Me.lciLblTituloDelivery.Control = Me.lblTituloDelivery
        Me.lciLblTituloDelivery.Location = New System.Drawing.Point(44, 0)
        Me.lciLblTituloDelivery.Name = "lciLblTituloDelivery"
        Me.lciLblTituloDelivery.Size = New System.Drawing.Size(100, 44)
        Me.lciLblTituloDelivery.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblTituloDelivery.TextVisible = False
        '
        'lciLblTituloEcommerce
        '
        Me.lciLblTituloEcommerce.Control = Me.lblTituloEcommerce
        Me.lciLblTituloEcommerce.Location = New System.Drawing.Point(144, 0)
        Me.lciLblTituloEcommerce.Name = "lciLblTituloEcommerce"
        Me.lciLblTituloEcommerce.Size = New System.Drawing.Size(260, 44)
        Me.lciLblTituloEcommerce.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblTituloEcommerce.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(404, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(276, 44)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 44)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(988, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnSalvar
        '
        Me.lciBtnSalvar.Control = Me.btnSalvar
        Me.lciBtnSalvar.Location = New System.Drawing.Point(834, 0)
        Me.lciBtnSalvar.Name = "lciBtnSalvar"
        Me.lciBtnSalvar.Size = New System.Drawing.Size(154, 44)
        Me.lciBtnSalvar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnSalvar.TextVisible = False
        Me.lciBtnSalvar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciBtnProvedor
        '
        Me.lciBtnProvedor.Control = Me.SimpleButton1
        Me.lciBtnProvedor.Location = New System.Drawing.Point(680, 0)
        Me.lciBtnProvedor.Name = "lciBtnProvedor"
        Me.lciBtnProvedor.Size = New System.Drawing.Size(154, 44)
        Me.lciBtnProvedor.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnProvedor.TextVisible = False
        '
        'frm_delivery_ecommerce
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 662)
        Me.Controls.Add(Me.lcPrincipal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_delivery_ecommerce"
        Me.Text = "frm_delivery_ecommerce"
        CType(Me.lcPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcPrincipal.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.lcTabDiasFuncionamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcTabDiasFuncionamento.ResumeLayout(False)
        CType(Me.tmDomIntervaloFechamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmDomIntervaloAbertura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDomIntervalo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmDomFechamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmDomAbertura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDomingo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSegunda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmSegAbertura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmSegFechamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSegIntervalo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmSegIntervaloAbertura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmSegIntervaloFechamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTerca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmTerAbertura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmTerFechamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTerIntervalo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmTerIntervaloAbertura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmTerIntervaloFechamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkQuarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmQuaAbertura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmQuaFechamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkQuaIntervalo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmQuaIntervaloAbertura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmQuaIntervaloFechamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkQuinta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmQuiAbertura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmQuiFechamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkQuiIntervalo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmQuiIntervaloAbertura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmQuiIntervaloFechamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSexta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmSexAbertura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmSexFechamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSexIntervalo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmSexIntervaloAbertura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmSexIntervaloFechamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSabado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmSabAbertura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmSabFechamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSabIntervalo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmSabIntervaloAbertura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmSabIntervaloFechamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkDomingo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmDomAbertura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmDomFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkDomIntervalo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmDomIntervaloAbertura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmDomIntervaloFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkSegunda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmSegAbertura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmSegFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkSegIntervalo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmSegIntervaloAbertura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmSegIntervaloFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkTerca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmTerAbertura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmTerFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkTerIntervalo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmTerIntervaloAbertura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmTerIntervaloFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkQuarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmQuaAbertura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmQuaFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkQuaIntervalo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmQuaIntervaloAbertura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmQuaIntervaloFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkQuinta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmQuiAbertura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmQuiFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkQuiIntervalo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmQuiIntervaloAbertura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmQuiIntervaloFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkSexta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmSexAbertura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmSexFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkSexIntervalo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmSexIntervaloAbertura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmSexIntervaloFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkSabado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmSabAbertura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmSabFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkIntervalo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmSabIntervaloAbertura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTmSabIntervaloFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTabs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciIconeFormulario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblTituloDelivery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblTituloEcommerce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnSalvar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnProvedor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
