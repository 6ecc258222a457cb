<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_tef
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_tef))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlFintech = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFintech = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnGravarFintech = New DevExpress.XtraEditors.SimpleButton()
        Me.txtToken = New DevExpress.XtraEditors.TextEdit()
        Me.cmbFintech = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnCaminhoReq = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCaminhoResp = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCaminhoReq = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbModelo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkSolicitarConfirmacaoTEF = New DevExpress.XtraEditors.CheckEdit()
        Me.chkComprovanteCliente = New DevExpress.XtraEditors.CheckEdit()
        Me.chkComprovanteLojista = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPermitirValorAvulso = New DevExpress.XtraEditors.CheckEdit()
        Me.chkHabilitarTef = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbViasLojista = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbViasCliente = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCaminhoResp = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkAtivoParcelamento = New DevExpress.XtraEditors.CheckEdit()
        Me.cboParcelamento = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboQTDParcelas = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboPagamentoPix = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.aba = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.abaTef = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.abaMoelo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciAtivarParcelamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciQTDParcelas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciParcelamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPagamentoPix = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcgFintechAba = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGridFintech = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnGravarFintech = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciToken = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFintech = New DevExpress.XtraLayout.LayoutControlItem()
        Me.fbDialog = New DevExpress.XtraEditors.XtraFolderBrowserDialog(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdControlFintech, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFintech, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtToken.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFintech.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCaminhoReq.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModelo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSolicitarConfirmacaoTEF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkComprovanteCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkComprovanteLojista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPermitirValorAvulso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHabilitarTef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbViasLojista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbViasCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCaminhoResp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtivoParcelamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboParcelamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboQTDParcelas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPagamentoPix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.aba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaTef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaMoelo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAtivarParcelamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciQTDParcelas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciParcelamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPagamentoPix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgFintechAba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGridFintech, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnGravarFintech, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciToken, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFintech, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.grdControlFintech)
        Me.LayoutControl1.Controls.Add(Me.btnGravarFintech)
        Me.LayoutControl1.Controls.Add(Me.txtToken)
        Me.LayoutControl1.Controls.Add(Me.cmbFintech)
        Me.LayoutControl1.Controls.Add(Me.btnCaminhoReq)
        Me.LayoutControl1.Controls.Add(Me.btnCaminhoResp)
        Me.LayoutControl1.Controls.Add(Me.txtCaminhoReq)
        Me.LayoutControl1.Controls.Add(Me.LabelControl4)
        Me.LayoutControl1.Controls.Add(Me.LabelControl3)
        Me.LayoutControl1.Controls.Add(Me.cmbModelo)
        Me.LayoutControl1.Controls.Add(Me.chkSolicitarConfirmacaoTEF)
        Me.LayoutControl1.Controls.Add(Me.chkComprovanteCliente)
        Me.LayoutControl1.Controls.Add(Me.chkComprovanteLojista)
        Me.LayoutControl1.Controls.Add(Me.chkPermitirValorAvulso)
        Me.LayoutControl1.Controls.Add(Me.chkHabilitarTef)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.LabelControl2)
        Me.LayoutControl1.Controls.Add(Me.btnSalvar)
        Me.LayoutControl1.Controls.Add(Me.cmbViasLojista)
        Me.LayoutControl1.Controls.Add(Me.cmbViasCliente)
        Me.LayoutControl1.Controls.Add(Me.txtCaminhoResp)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.chkAtivoParcelamento)
        Me.LayoutControl1.Controls.Add(Me.cboParcelamento)
        Me.LayoutControl1.Controls.Add(Me.cboQTDParcelas)
        Me.LayoutControl1.Controls.Add(Me.cboPagamentoPix)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1071, 408, 650, 400))
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Padding = New System.Windows.Forms.Padding(40, 40, 20, 40)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1024, 700)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'grdControlFintech
        '
        Me.grdControlFintech.Location = New System.Drawing.Point(462, 177)
        Me.grdControlFintech.MainView = Me.grdViewFintech
        Me.grdControlFintech.Name = "grdControlFintech"
        Me.grdControlFintech.Size = New System.Drawing.Size(508, 389)
        Me.grdControlFintech.TabIndex = 231
        Me.grdControlFintech.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFintech})
        '
        'grdViewFintech
        '
        Me.grdViewFintech.GridControl = Me.grdControlFintech
        Me.grdViewFintech.Name = "grdViewFintech"
        '
        'btnGravarFintech
        '
        Me.btnGravarFintech.ImageOptions.Image = My.Resources.Resources.save_32x32
        Me.btnGravarFintech.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnGravarFintech.Location = New System.Drawing.Point(920, 137)
        Me.btnGravarFintech.Name = "btnGravarFintech"
        Me.btnGravarFintech.Size = New System.Drawing.Size(50, 36)
        Me.btnGravarFintech.TabIndex = 230
        '
        'txtToken
        '
        Me.txtToken.Location = New System.Drawing.Point(586, 153)
        Me.txtToken.Name = "txtToken"
        Me.txtToken.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtToken.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtToken.Size = New System.Drawing.Size(330, 20)
        Me.txtToken.TabIndex = 229
        '
        'cmbFintech
        '
        Me.cmbFintech.EnterMoveNextControl = True
        Me.cmbFintech.Location = New System.Drawing.Point(462, 153)
        Me.cmbFintech.Name = "cmbFintech"
        Me.cmbFintech.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbFintech.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbFintech.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFintech.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFintech.Size = New System.Drawing.Size(120, 20)
        Me.cmbFintech.TabIndex = 228
        '
        'btnCaminhoReq
        '
        Me.btnCaminhoReq.ImageOptions.Image = CType(resources.GetObject("btnCaminhoReq.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCaminhoReq.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCaminhoReq.Location = New System.Drawing.Point(379, 466)
        Me.btnCaminhoReq.LookAndFeel.SkinName = "McSkin"
        Me.btnCaminhoReq.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnCaminhoReq.MaximumSize = New System.Drawing.Size(45, 0)
        Me.btnCaminhoReq.MinimumSize = New System.Drawing.Size(45, 0)
        Me.btnCaminhoReq.Name = "btnCaminhoReq"
        Me.btnCaminhoReq.Size = New System.Drawing.Size(45, 38)
        Me.btnCaminhoReq.TabIndex = 32
        '
        'btnCaminhoResp
        '
        Me.btnCaminhoResp.ImageOptions.Image = CType(resources.GetObject("btnCaminhoResp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCaminhoResp.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCaminhoResp.Location = New System.Drawing.Point(379, 518)
        Me.btnCaminhoResp.LookAndFeel.SkinName = "McSkin"
        Me.btnCaminhoResp.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnCaminhoResp.MaximumSize = New System.Drawing.Size(45, 0)
        Me.btnCaminhoResp.MinimumSize = New System.Drawing.Size(45, 0)
        Me.btnCaminhoResp.Name = "btnCaminhoResp"
        Me.btnCaminhoResp.Size = New System.Drawing.Size(45, 38)
        Me.btnCaminhoResp.TabIndex = 31
        '
        'txtCaminhoReq
        '
        Me.txtCaminhoReq.Location = New System.Drawing.Point(54, 482)
        Me.txtCaminhoReq.Name = "txtCaminhoReq"
        Me.txtCaminhoReq.Properties.ReadOnly = True
        Me.txtCaminhoReq.Size = New System.Drawing.Size(321, 20)
        Me.txtCaminhoReq.TabIndex = 29
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(316, 262)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LabelControl4.Size = New System.Drawing.Size(53, 16)
        Me.LabelControl4.TabIndex = 28
        Me.LabelControl4.Text = "Vias Lojista"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(316, 238)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LabelControl3.Size = New System.Drawing.Size(55, 16)
        Me.LabelControl3.TabIndex = 27
        Me.LabelControl3.Text = "Vias Cliente"
        '
        'cmbModelo
        '
        Me.cmbModelo.Location = New System.Drawing.Point(66, 204)
        Me.cmbModelo.Name = "cmbModelo"
        Me.cmbModelo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbModelo.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbModelo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbModelo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbModelo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbModelo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbModelo.Size = New System.Drawing.Size(346, 20)
        Me.cmbModelo.TabIndex = 1
        '
        'chkSolicitarConfirmacaoTEF
        '
        Me.chkSolicitarConfirmacaoTEF.Location = New System.Drawing.Point(66, 306)
        Me.chkSolicitarConfirmacaoTEF.Name = "chkSolicitarConfirmacaoTEF"
        Me.chkSolicitarConfirmacaoTEF.Properties.Caption = "Solicitar Confirmação Tef"
        Me.chkSolicitarConfirmacaoTEF.Size = New System.Drawing.Size(346, 19)
        Me.chkSolicitarConfirmacaoTEF.TabIndex = 6
        '
        'chkComprovanteCliente
        '
        Me.chkComprovanteCliente.Location = New System.Drawing.Point(66, 238)
        Me.chkComprovanteCliente.MaximumSize = New System.Drawing.Size(175, 0)
        Me.chkComprovanteCliente.MinimumSize = New System.Drawing.Size(175, 0)
        Me.chkComprovanteCliente.Name = "chkComprovanteCliente"
        Me.chkComprovanteCliente.Properties.Caption = "Comprovante Cliente"
        Me.chkComprovanteCliente.Size = New System.Drawing.Size(175, 19)
        Me.chkComprovanteCliente.TabIndex = 4
        '
        'chkComprovanteLojista
        '
        Me.chkComprovanteLojista.Location = New System.Drawing.Point(66, 263)
        Me.chkComprovanteLojista.Name = "chkComprovanteLojista"
        Me.chkComprovanteLojista.Properties.Caption = "Comprovante Lojista"
        Me.chkComprovanteLojista.Size = New System.Drawing.Size(171, 19)
        Me.chkComprovanteLojista.TabIndex = 5
        '
        'chkPermitirValorAvulso
        '
        Me.chkPermitirValorAvulso.Location = New System.Drawing.Point(66, 329)
        Me.chkPermitirValorAvulso.Name = "chkPermitirValorAvulso"
        Me.chkPermitirValorAvulso.Properties.Caption = "Permitir Valor Avulso"
        Me.chkPermitirValorAvulso.Size = New System.Drawing.Size(346, 19)
        Me.chkPermitirValorAvulso.TabIndex = 7
        '
        'chkHabilitarTef
        '
        Me.chkHabilitarTef.Location = New System.Drawing.Point(42, 107)
        Me.chkHabilitarTef.Name = "chkHabilitarTef"
        Me.chkHabilitarTef.Properties.Caption = "Habilitar TEF"
        Me.chkHabilitarTef.Size = New System.Drawing.Size(394, 19)
        Me.chkHabilitarTef.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(86, 30)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(54, 28)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "TEF |"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(144, 30)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(105, 28)
        Me.LabelControl2.TabIndex = 26
        Me.LabelControl2.Text = "Configurar"
        '
        'btnSalvar
        '
        Me.btnSalvar.ImageOptions.Image = CType(resources.GetObject("btnSalvar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSalvar.Location = New System.Drawing.Point(832, 22)
        Me.btnSalvar.LookAndFeel.SkinName = "McSkin"
        Me.btnSalvar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSalvar.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnSalvar.MinimumSize = New System.Drawing.Size(150, 40)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnSalvar.Size = New System.Drawing.Size(150, 40)
        Me.btnSalvar.TabIndex = 8
        Me.btnSalvar.Text = "Salvar"
        '
        'cmbViasLojista
        '
        Me.cmbViasLojista.Location = New System.Drawing.Point(241, 262)
        Me.cmbViasLojista.MaximumSize = New System.Drawing.Size(70, 0)
        Me.cmbViasLojista.MinimumSize = New System.Drawing.Size(70, 0)
        Me.cmbViasLojista.Name = "cmbViasLojista"
        Me.cmbViasLojista.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbViasLojista.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbViasLojista.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbViasLojista.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbViasLojista.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbViasLojista.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbViasLojista.Size = New System.Drawing.Size(70, 20)
        Me.cmbViasLojista.TabIndex = 1
        '
        'cmbViasCliente
        '
        Me.cmbViasCliente.Location = New System.Drawing.Point(241, 238)
        Me.cmbViasCliente.MaximumSize = New System.Drawing.Size(70, 0)
        Me.cmbViasCliente.MinimumSize = New System.Drawing.Size(70, 0)
        Me.cmbViasCliente.Name = "cmbViasCliente"
        Me.cmbViasCliente.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbViasCliente.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbViasCliente.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbViasCliente.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbViasCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbViasCliente.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbViasCliente.Size = New System.Drawing.Size(70, 20)
        Me.cmbViasCliente.TabIndex = 1
        '
        'txtCaminhoResp
        '
        Me.txtCaminhoResp.Location = New System.Drawing.Point(54, 534)
        Me.txtCaminhoResp.Name = "txtCaminhoResp"
        Me.txtCaminhoResp.Properties.ReadOnly = True
        Me.txtCaminhoResp.Size = New System.Drawing.Size(321, 20)
        Me.txtCaminhoResp.TabIndex = 29
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton1.Enabled = False
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(42, 25)
        Me.SimpleButton1.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton1.MaximumSize = New System.Drawing.Size(40, 40)
        Me.SimpleButton1.MinimumSize = New System.Drawing.Size(40, 40)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SimpleButton1.Size = New System.Drawing.Size(40, 40)
        Me.SimpleButton1.TabIndex = 227
        '
        'chkAtivoParcelamento
        '
        Me.chkAtivoParcelamento.Location = New System.Drawing.Point(66, 352)
        Me.chkAtivoParcelamento.Name = "chkAtivoParcelamento"
        Me.chkAtivoParcelamento.Properties.Caption = "Ativar Parcelamento"
        Me.chkAtivoParcelamento.Size = New System.Drawing.Size(171, 19)
        Me.chkAtivoParcelamento.TabIndex = 232
        '
        'cboParcelamento
        '
        Me.cboParcelamento.Location = New System.Drawing.Point(241, 370)
        Me.cboParcelamento.Name = "cboParcelamento"
        Me.cboParcelamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboParcelamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboParcelamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboParcelamento.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboParcelamento.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboParcelamento.Size = New System.Drawing.Size(171, 20)
        Me.cboParcelamento.TabIndex = 233
        '
        'cboQTDParcelas
        '
        Me.cboQTDParcelas.Location = New System.Drawing.Point(241, 410)
        Me.cboQTDParcelas.Name = "cboQTDParcelas"
        Me.cboQTDParcelas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboQTDParcelas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboQTDParcelas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboQTDParcelas.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboQTDParcelas.Size = New System.Drawing.Size(171, 20)
        Me.cboQTDParcelas.TabIndex = 234
        '
        'cboPagamentoPix
        '
        Me.cboPagamentoPix.Location = New System.Drawing.Point(66, 410)
        Me.cboPagamentoPix.Name = "cboPagamentoPix"
        Me.cboPagamentoPix.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboPagamentoPix.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboPagamentoPix.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPagamentoPix.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboPagamentoPix.Size = New System.Drawing.Size(171, 20)
        Me.cboPagamentoPix.TabIndex = 235
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem27, Me.LayoutControlItem23, Me.EmptySpaceItem6, Me.LayoutControlItem32, Me.EmptySpaceItem7, Me.EmptySpaceItem1, Me.EmptySpaceItem4, Me.SimpleSeparator1, Me.EmptySpaceItem3, Me.LayoutControlItem1, Me.EmptySpaceItem9, Me.EmptySpaceItem12, Me.aba, Me.LayoutControlItem29, Me.EmptySpaceItem5, Me.lcgFintechAba})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(40, 40, 20, 40)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1024, 700)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.LabelControl1
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(44, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(58, 53)
        Me.LayoutControlItem27.Text = "LayoutControlItem7"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.LabelControl2
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(102, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(109, 53)
        Me.LayoutControlItem23.Text = "LayoutControlItem6"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(211, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(579, 53)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.btnSalvar
        Me.LayoutControlItem32.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(790, 0)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(154, 0)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(154, 44)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(154, 53)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem32.Text = "LayoutControlItem18"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 55)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(944, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(944, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 75)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(916, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(944, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 53)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(944, 2)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 570)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(916, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(944, 70)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkHabilitarTef
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 85)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(398, 23)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 108)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(350, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(350, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(398, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 560)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(350, 10)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(350, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(944, 10)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'aba
        '
        Me.aba.Location = New System.Drawing.Point(0, 118)
        Me.aba.Name = "aba"
        Me.aba.SelectedTabPage = Me.abaTef
        Me.aba.SelectedTabPageIndex = 0
        Me.aba.Size = New System.Drawing.Size(398, 442)
        Me.aba.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.abaTef})
        '
        'abaTef
        '
        Me.abaTef.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.abaTef.AppearanceTabPage.Header.Options.UseFont = True
        Me.abaTef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.abaMoelo, Me.EmptySpaceItem14, Me.LayoutControlItem11, Me.EmptySpaceItem15, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.EmptySpaceItem13, Me.EmptySpaceItem16})
        Me.abaTef.Location = New System.Drawing.Point(0, 0)
        Me.abaTef.Name = "abaTef"
        Me.abaTef.Size = New System.Drawing.Size(374, 396)
        Me.abaTef.Text = "Configuração"
        '
        'abaMoelo
        '
        Me.abaMoelo.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.abaMoelo.AppearanceGroup.Options.UseFont = True
        Me.abaMoelo.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.abaMoelo.AppearanceTabPage.Header.Options.UseFont = True
        Me.abaMoelo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.EmptySpaceItem10, Me.LayoutControlItem8, Me.LayoutControlItem7, Me.EmptySpaceItem8, Me.LayoutControlItem10, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem9, Me.EmptySpaceItem11, Me.lciAtivarParcelamento, Me.lciQTDParcelas, Me.lciParcelamento, Me.lciPagamentoPix})
        Me.abaMoelo.Location = New System.Drawing.Point(0, 0)
        Me.abaMoelo.Name = "abaMoelo"
        Me.abaMoelo.Size = New System.Drawing.Size(374, 272)
        Me.abaMoelo.Text = "Modelo"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmbModelo
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(350, 24)
        Me.LayoutControlItem2.Text = "Modelo"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(350, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(350, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(350, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chkPermitirValorAvulso
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 125)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(350, 23)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chkSolicitarConfirmacaoTEF
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 102)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(350, 23)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 82)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(916, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(350, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.cmbViasLojista
        Me.LayoutControlItem10.CustomizationFormText = "Modelo"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(175, 58)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(75, 0)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(75, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(75, 24)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Vias Lojista"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkComprovanteCliente
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(175, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(175, 23)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(175, 25)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.chkComprovanteLojista
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(175, 23)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmbViasCliente
        Me.LayoutControlItem3.CustomizationFormText = "Modelo"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(175, 34)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(75, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(75, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(75, 24)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Vias Cliente"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.LabelControl3
        Me.LayoutControlItem4.Location = New System.Drawing.Point(250, 34)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(100, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.LabelControl4
        Me.LayoutControlItem9.Location = New System.Drawing.Point(250, 58)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(100, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 92)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(916, 10)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(350, 10)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciAtivarParcelamento
        '
        Me.lciAtivarParcelamento.Control = Me.chkAtivoParcelamento
        Me.lciAtivarParcelamento.Location = New System.Drawing.Point(0, 148)
        Me.lciAtivarParcelamento.Name = "lciAtivarParcelamento"
        Me.lciAtivarParcelamento.Size = New System.Drawing.Size(175, 42)
        Me.lciAtivarParcelamento.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAtivarParcelamento.TextVisible = False
        '
        'lciQTDParcelas
        '
        Me.lciQTDParcelas.Control = Me.cboQTDParcelas
        Me.lciQTDParcelas.Location = New System.Drawing.Point(175, 190)
        Me.lciQTDParcelas.Name = "lciQTDParcelas"
        Me.lciQTDParcelas.Size = New System.Drawing.Size(175, 40)
        Me.lciQTDParcelas.Text = "QTD. maxíma de parcelas"
        Me.lciQTDParcelas.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciQTDParcelas.TextSize = New System.Drawing.Size(122, 13)
        '
        'lciParcelamento
        '
        Me.lciParcelamento.Control = Me.cboParcelamento
        Me.lciParcelamento.Location = New System.Drawing.Point(175, 148)
        Me.lciParcelamento.Name = "lciParcelamento"
        Me.lciParcelamento.ShowInCustomizationForm = False
        Me.lciParcelamento.Size = New System.Drawing.Size(175, 42)
        Me.lciParcelamento.Text = "Parcelamento"
        Me.lciParcelamento.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciParcelamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciParcelamento.TextSize = New System.Drawing.Size(65, 13)
        Me.lciParcelamento.TextToControlDistance = 5
        '
        'lciPagamentoPix
        '
        Me.lciPagamentoPix.Control = Me.cboPagamentoPix
        Me.lciPagamentoPix.Location = New System.Drawing.Point(0, 190)
        Me.lciPagamentoPix.Name = "lciPagamentoPix"
        Me.lciPagamentoPix.Size = New System.Drawing.Size(175, 40)
        Me.lciPagamentoPix.Text = "Pagamento PIX"
        Me.lciPagamentoPix.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPagamentoPix.TextSize = New System.Drawing.Size(122, 13)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 272)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(916, 10)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(374, 10)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem14.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtCaminhoReq
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 292)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(325, 42)
        Me.LayoutControlItem11.Text = "Caminho Req"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(122, 13)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 334)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(916, 10)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(374, 10)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem15.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtCaminhoResp
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 344)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(325, 42)
        Me.LayoutControlItem12.Text = "Caminho Resp"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.btnCaminhoResp
        Me.LayoutControlItem13.Location = New System.Drawing.Point(325, 344)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(49, 42)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btnCaminhoReq
        Me.LayoutControlItem14.Location = New System.Drawing.Point(325, 292)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(49, 42)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 282)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(916, 10)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(374, 10)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(0, 386)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(916, 10)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(374, 10)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem16.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.SimpleButton1
        Me.LayoutControlItem29.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem29.Size = New System.Drawing.Size(44, 53)
        Me.LayoutControlItem29.Text = "LayoutControlItem8"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(398, 85)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 475)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFintechAba
        '
        Me.lcgFintechAba.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGridFintech, Me.lciBtnGravarFintech, Me.lciToken, Me.lciFintech})
        Me.lcgFintechAba.Location = New System.Drawing.Point(408, 85)
        Me.lcgFintechAba.Name = "lcgFintechAba"
        Me.lcgFintechAba.Size = New System.Drawing.Size(536, 475)
        Me.lcgFintechAba.Text = "Fintechs"
        '
        'lciGridFintech
        '
        Me.lciGridFintech.Control = Me.grdControlFintech
        Me.lciGridFintech.Location = New System.Drawing.Point(0, 40)
        Me.lciGridFintech.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGridFintech.Name = "lciGridFintech"
        Me.lciGridFintech.Size = New System.Drawing.Size(512, 393)
        Me.lciGridFintech.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGridFintech.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGridFintech.TextVisible = False
        '
        'lciBtnGravarFintech
        '
        Me.lciBtnGravarFintech.Control = Me.btnGravarFintech
        Me.lciBtnGravarFintech.Location = New System.Drawing.Point(458, 0)
        Me.lciBtnGravarFintech.MaxSize = New System.Drawing.Size(54, 0)
        Me.lciBtnGravarFintech.MinSize = New System.Drawing.Size(54, 24)
        Me.lciBtnGravarFintech.Name = "lciBtnGravarFintech"
        Me.lciBtnGravarFintech.Size = New System.Drawing.Size(54, 40)
        Me.lciBtnGravarFintech.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnGravarFintech.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnGravarFintech.TextVisible = False
        '
        'lciToken
        '
        Me.lciToken.Control = Me.txtToken
        Me.lciToken.Location = New System.Drawing.Point(124, 0)
        Me.lciToken.MinSize = New System.Drawing.Size(1, 24)
        Me.lciToken.Name = "lciToken"
        Me.lciToken.Size = New System.Drawing.Size(334, 40)
        Me.lciToken.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciToken.Text = "Token"
        Me.lciToken.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciToken.TextSize = New System.Drawing.Size(122, 13)
        '
        'lciFintech
        '
        Me.lciFintech.Control = Me.cmbFintech
        Me.lciFintech.Location = New System.Drawing.Point(0, 0)
        Me.lciFintech.MaxSize = New System.Drawing.Size(124, 40)
        Me.lciFintech.MinSize = New System.Drawing.Size(124, 40)
        Me.lciFintech.Name = "lciFintech"
        Me.lciFintech.Size = New System.Drawing.Size(124, 40)
        Me.lciFintech.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFintech.Text = "Fintech"
        Me.lciFintech.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFintech.TextSize = New System.Drawing.Size(122, 13)
        '
        'fbDialog
        '
        Me.fbDialog.Description = "Selecione o Caminho"
        Me.fbDialog.SelectedPath = "XtraFolderBrowserDialog1"
        '
        'frm_tef
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_tef"
        Me.ShowInTaskbar = False
        Me.Text = "frm_tef"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdControlFintech, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFintech, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtToken.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFintech.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCaminhoReq.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModelo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSolicitarConfirmacaoTEF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkComprovanteCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkComprovanteLojista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPermitirValorAvulso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHabilitarTef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbViasLojista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbViasCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCaminhoResp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAtivoParcelamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboParcelamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboQTDParcelas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPagamentoPix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.aba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaTef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaMoelo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAtivarParcelamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciQTDParcelas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciParcelamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPagamentoPix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgFintechAba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGridFintech, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnGravarFintech, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciToken, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFintech, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSalvar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkSolicitarConfirmacaoTEF As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkComprovanteCliente As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkComprovanteLojista As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPermitirValorAvulso As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkHabilitarTef As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbModelo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cmbViasLojista As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cmbViasCliente As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCaminhoReq As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCaminhoResp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnCaminhoResp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCaminhoReq As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents abaMoelo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents aba As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents abaTef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents fbDialog As DevExpress.XtraEditors.XtraFolderBrowserDialog
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbFintech As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciFintech As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlFintech As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFintech As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnGravarFintech As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtToken As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciToken As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnGravarFintech As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGridFintech As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFintechAba As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents chkAtivoParcelamento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboParcelamento As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboQTDParcelas As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciAtivarParcelamento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciQTDParcelas As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciParcelamento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboPagamentoPix As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciPagamentoPix As DevExpress.XtraLayout.LayoutControlItem
End Class
