<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_backup
    Inherits System.Windows.Forms.Form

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
    'Pode ser modificado usando o Windows Form Designer. 
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_backup))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.lcTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.btnTestBackup = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lcgTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSalvar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.chkBackup = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNaoSalvarXmls = New DevExpress.XtraEditors.CheckEdit()
        Me.txtFtpSenha = New DevExpress.XtraEditors.TextEdit()
        Me.txtFtpUsuario = New DevExpress.XtraEditors.TextEdit()
        Me.txtFtpPorta = New DevExpress.XtraEditors.TextEdit()
        Me.txtFtpUrl = New DevExpress.XtraEditors.TextEdit()
        Me.chkFtp = New DevExpress.XtraEditors.CheckEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelefone = New DevExpress.XtraEditors.TextEdit()
        Me.cboDdd = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkLog = New DevExpress.XtraEditors.CheckEdit()
        Me.txtHora = New DevExpress.XtraEditors.TimeSpanEdit()
        Me.btnDiretorioCopia = New DevExpress.XtraEditors.SimpleButton()
        Me.lblDiretorioCopia = New DevExpress.XtraEditors.LabelControl()
        Me.btnDiretorioPadrao = New DevExpress.XtraEditors.SimpleButton()
        Me.lblDiretorioPadrao = New DevExpress.XtraEditors.LabelControl()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciDiretorioPadrao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnDiretorioPadrao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDiretorioCopia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnDiretorioCopia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciHoraBackup = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDdd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTelefone = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEmail = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciFtp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFtpUrl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFtpPorta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFtpUser = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFtpSenha = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNaoSalvarXmls = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBackup = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcTitulo.SuspendLayout()
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSalvar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.chkBackup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoSalvarXmls.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFtpSenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFtpUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFtpPorta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFtpUrl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFtp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDdd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDiretorioPadrao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnDiretorioPadrao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDiretorioCopia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnDiretorioCopia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciHoraBackup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTelefone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFtp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFtpUrl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFtpPorta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFtpUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFtpSenha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNaoSalvarXmls, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBackup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcTitulo
        '
        Me.lcTitulo.AllowCustomization = False
        Me.lcTitulo.Controls.Add(Me.btnTestBackup)
        Me.lcTitulo.Controls.Add(Me.btnSalvar)
        Me.lcTitulo.Controls.Add(Me.LabelControl3)
        Me.lcTitulo.Controls.Add(Me.LabelControl2)
        Me.lcTitulo.Controls.Add(Me.LabelControl1)
        Me.lcTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcTitulo.MaximumSize = New System.Drawing.Size(0, 50)
        Me.lcTitulo.MinimumSize = New System.Drawing.Size(0, 50)
        Me.lcTitulo.Name = "lcTitulo"
        Me.lcTitulo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1071, 0, 650, 400)
        Me.lcTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcTitulo.Root = Me.lcgTitulo
        Me.lcTitulo.Size = New System.Drawing.Size(1024, 50)
        Me.lcTitulo.TabIndex = 0
        Me.lcTitulo.Text = "LayoutControl1"
        '
        'btnTestBackup
        '
        Me.btnTestBackup.ImageOptions.Image = CType(resources.GetObject("btnTestBackup.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTestBackup.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnTestBackup.Location = New System.Drawing.Point(873, 2)
        Me.btnTestBackup.Name = "btnTestBackup"
        Me.btnTestBackup.Size = New System.Drawing.Size(70, 46)
        ToolTipTitleItem1.Text = "Backup"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Realizar teste de backup local, lembrando o ideal é realizar esta operação no ser" &
    "vidor. Verifique o espaço disponivel no computador."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Cydarel"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.btnTestBackup.SuperTip = SuperToolTip1
        Me.btnTestBackup.TabIndex = 8
        '
        'btnSalvar
        '
        Me.btnSalvar.ImageOptions.Image = CType(resources.GetObject("btnSalvar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnSalvar.Location = New System.Drawing.Point(952, 2)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(70, 46)
        Me.btnSalvar.TabIndex = 7
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(150, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(719, 46)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "Configuração"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(56, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(90, 46)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Backup"
        '
        'LabelControl1
        '
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(40, 40)
        Me.LabelControl1.TabIndex = 4
        '
        'lcgTitulo
        '
        Me.lcgTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgTitulo.GroupBordersVisible = False
        Me.lcgTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.lciSalvar, Me.LayoutControlItem4, Me.EmptySpaceItem3})
        Me.lcgTitulo.Name = "Root"
        Me.lcgTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgTitulo.Size = New System.Drawing.Size(1024, 50)
        Me.lcgTitulo.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.LabelControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(44, 50)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(44, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 50)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.LabelControl2
        Me.LayoutControlItem2.Location = New System.Drawing.Point(54, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(94, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(94, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(94, 50)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.LabelControl3
        Me.LayoutControlItem3.Location = New System.Drawing.Point(148, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(723, 50)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'lciSalvar
        '
        Me.lciSalvar.Control = Me.btnSalvar
        Me.lciSalvar.Location = New System.Drawing.Point(950, 0)
        Me.lciSalvar.MaxSize = New System.Drawing.Size(74, 0)
        Me.lciSalvar.MinSize = New System.Drawing.Size(74, 26)
        Me.lciSalvar.Name = "lciSalvar"
        Me.lciSalvar.Size = New System.Drawing.Size(74, 50)
        Me.lciSalvar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSalvar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSalvar.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnTestBackup
        Me.LayoutControlItem4.Location = New System.Drawing.Point(871, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(74, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(74, 26)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(74, 50)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(945, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(5, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(5, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(5, 50)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.chkBackup)
        Me.lcBase.Controls.Add(Me.chkNaoSalvarXmls)
        Me.lcBase.Controls.Add(Me.txtFtpSenha)
        Me.lcBase.Controls.Add(Me.txtFtpUsuario)
        Me.lcBase.Controls.Add(Me.txtFtpPorta)
        Me.lcBase.Controls.Add(Me.txtFtpUrl)
        Me.lcBase.Controls.Add(Me.chkFtp)
        Me.lcBase.Controls.Add(Me.txtEmail)
        Me.lcBase.Controls.Add(Me.txtTelefone)
        Me.lcBase.Controls.Add(Me.cboDdd)
        Me.lcBase.Controls.Add(Me.chkLog)
        Me.lcBase.Controls.Add(Me.txtHora)
        Me.lcBase.Controls.Add(Me.btnDiretorioCopia)
        Me.lcBase.Controls.Add(Me.lblDiretorioCopia)
        Me.lcBase.Controls.Add(Me.btnDiretorioPadrao)
        Me.lcBase.Controls.Add(Me.lblDiretorioPadrao)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 50)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1071, 476, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1024, 718)
        Me.lcBase.TabIndex = 1
        Me.lcBase.Text = "LayoutControl1"
        '
        'chkBackup
        '
        Me.chkBackup.Location = New System.Drawing.Point(12, 12)
        Me.chkBackup.Name = "chkBackup"
        Me.chkBackup.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBackup.Properties.Appearance.Options.UseFont = True
        Me.chkBackup.Properties.Caption = "Habilita Backup no Sistema"
        Me.chkBackup.Size = New System.Drawing.Size(1000, 23)
        Me.chkBackup.TabIndex = 20
        '
        'chkNaoSalvarXmls
        '
        Me.chkNaoSalvarXmls.Location = New System.Drawing.Point(116, 281)
        Me.chkNaoSalvarXmls.Name = "chkNaoSalvarXmls"
        Me.chkNaoSalvarXmls.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNaoSalvarXmls.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkNaoSalvarXmls.Properties.Appearance.Options.UseFont = True
        Me.chkNaoSalvarXmls.Properties.Appearance.Options.UseForeColor = True
        Me.chkNaoSalvarXmls.Properties.Caption = "Não Salvar Arquivos do IIS (CUIDADO NÃO SERÃO SALVOS ARQUIVOS TAIS COMO XMLS DE N" &
    "OTAS E CUPONS FISCAIS)"
        Me.chkNaoSalvarXmls.Size = New System.Drawing.Size(896, 19)
        Me.chkNaoSalvarXmls.TabIndex = 18
        '
        'txtFtpSenha
        '
        Me.txtFtpSenha.EditValue = ""
        Me.txtFtpSenha.EnterMoveNextControl = True
        Me.txtFtpSenha.Location = New System.Drawing.Point(394, 241)
        Me.txtFtpSenha.Name = "txtFtpSenha"
        Me.txtFtpSenha.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtFtpSenha.Size = New System.Drawing.Size(120, 20)
        Me.txtFtpSenha.TabIndex = 17
        '
        'txtFtpUsuario
        '
        Me.txtFtpUsuario.EnterMoveNextControl = True
        Me.txtFtpUsuario.Location = New System.Drawing.Point(290, 241)
        Me.txtFtpUsuario.Name = "txtFtpUsuario"
        Me.txtFtpUsuario.Size = New System.Drawing.Size(100, 20)
        Me.txtFtpUsuario.TabIndex = 16
        '
        'txtFtpPorta
        '
        Me.txtFtpPorta.EditValue = "21"
        Me.txtFtpPorta.EnterMoveNextControl = True
        Me.txtFtpPorta.Location = New System.Drawing.Point(236, 241)
        Me.txtFtpPorta.Name = "txtFtpPorta"
        Me.txtFtpPorta.Size = New System.Drawing.Size(50, 20)
        Me.txtFtpPorta.TabIndex = 15
        '
        'txtFtpUrl
        '
        Me.txtFtpUrl.EnterMoveNextControl = True
        Me.txtFtpUrl.Location = New System.Drawing.Point(12, 241)
        Me.txtFtpUrl.Name = "txtFtpUrl"
        Me.txtFtpUrl.Size = New System.Drawing.Size(220, 20)
        Me.txtFtpUrl.TabIndex = 14
        '
        'chkFtp
        '
        Me.chkFtp.EnterMoveNextControl = True
        Me.chkFtp.Location = New System.Drawing.Point(12, 201)
        Me.chkFtp.Name = "chkFtp"
        Me.chkFtp.Properties.Caption = "Ativar gravação em servidor FTP"
        Me.chkFtp.Size = New System.Drawing.Size(1000, 19)
        Me.chkFtp.TabIndex = 13
        '
        'txtEmail
        '
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(200, 171)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(812, 20)
        Me.txtEmail.TabIndex = 12
        '
        'txtTelefone
        '
        Me.txtTelefone.EditValue = ""
        Me.txtTelefone.EnterMoveNextControl = True
        Me.txtTelefone.Location = New System.Drawing.Point(66, 171)
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Properties.MaxLength = 9
        Me.txtTelefone.Size = New System.Drawing.Size(120, 20)
        Me.txtTelefone.TabIndex = 11
        '
        'cboDdd
        '
        Me.cboDdd.EnterMoveNextControl = True
        Me.cboDdd.Location = New System.Drawing.Point(12, 171)
        Me.cboDdd.Name = "cboDdd"
        Me.cboDdd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboDdd.Properties.MaxLength = 2
        Me.cboDdd.Size = New System.Drawing.Size(50, 20)
        Me.cboDdd.TabIndex = 10
        '
        'chkLog
        '
        Me.chkLog.EnterMoveNextControl = True
        Me.chkLog.Location = New System.Drawing.Point(12, 131)
        Me.chkLog.Name = "chkLog"
        Me.chkLog.Properties.Caption = "Envia Log de Operação (Sucesso e Erros), podendo ser configurado o Telefone e ou " &
    "Email"
        Me.chkLog.Size = New System.Drawing.Size(1000, 19)
        Me.chkLog.TabIndex = 9
        '
        'txtHora
        '
        Me.txtHora.EditValue = System.TimeSpan.Parse("00:00:00")
        Me.txtHora.EnterMoveNextControl = True
        Me.txtHora.Location = New System.Drawing.Point(12, 281)
        Me.txtHora.Name = "txtHora"
        Me.txtHora.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtHora.Size = New System.Drawing.Size(100, 20)
        Me.txtHora.TabIndex = 8
        '
        'btnDiretorioCopia
        '
        Me.btnDiretorioCopia.ImageOptions.Image = CType(resources.GetObject("btnDiretorioCopia.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDiretorioCopia.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnDiretorioCopia.Location = New System.Drawing.Point(952, 86)
        Me.btnDiretorioCopia.Name = "btnDiretorioCopia"
        Me.btnDiretorioCopia.Size = New System.Drawing.Size(60, 41)
        Me.btnDiretorioCopia.TabIndex = 7
        '
        'lblDiretorioCopia
        '
        Me.lblDiretorioCopia.Appearance.BackColor = System.Drawing.Color.Silver
        Me.lblDiretorioCopia.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiretorioCopia.Appearance.Options.UseBackColor = True
        Me.lblDiretorioCopia.Appearance.Options.UseFont = True
        Me.lblDiretorioCopia.Location = New System.Drawing.Point(12, 102)
        Me.lblDiretorioCopia.Name = "lblDiretorioCopia"
        Me.lblDiretorioCopia.Size = New System.Drawing.Size(936, 25)
        Me.lblDiretorioCopia.TabIndex = 6
        '
        'btnDiretorioPadrao
        '
        Me.btnDiretorioPadrao.ImageOptions.Image = CType(resources.GetObject("btnDiretorioPadrao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDiretorioPadrao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnDiretorioPadrao.Location = New System.Drawing.Point(952, 41)
        Me.btnDiretorioPadrao.Name = "btnDiretorioPadrao"
        Me.btnDiretorioPadrao.Size = New System.Drawing.Size(60, 41)
        Me.btnDiretorioPadrao.TabIndex = 5
        '
        'lblDiretorioPadrao
        '
        Me.lblDiretorioPadrao.Appearance.BackColor = System.Drawing.Color.Silver
        Me.lblDiretorioPadrao.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiretorioPadrao.Appearance.Options.UseBackColor = True
        Me.lblDiretorioPadrao.Appearance.Options.UseFont = True
        Me.lblDiretorioPadrao.Location = New System.Drawing.Point(12, 57)
        Me.lblDiretorioPadrao.Name = "lblDiretorioPadrao"
        Me.lblDiretorioPadrao.Size = New System.Drawing.Size(936, 25)
        Me.lblDiretorioPadrao.TabIndex = 4
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciDiretorioPadrao, Me.lciBtnDiretorioPadrao, Me.lciDiretorioCopia, Me.lciBtnDiretorioCopia, Me.lciHoraBackup, Me.LayoutControlItem8, Me.lciDdd, Me.lciTelefone, Me.lciEmail, Me.EmptySpaceItem2, Me.lciFtp, Me.lciFtpUrl, Me.lciFtpPorta, Me.lciFtpUser, Me.lciFtpSenha, Me.lciNaoSalvarXmls, Me.lciBackup})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(1024, 718)
        Me.lcgBase.TextVisible = False
        '
        'lciDiretorioPadrao
        '
        Me.lciDiretorioPadrao.Control = Me.lblDiretorioPadrao
        Me.lciDiretorioPadrao.Location = New System.Drawing.Point(0, 29)
        Me.lciDiretorioPadrao.MaxSize = New System.Drawing.Size(0, 45)
        Me.lciDiretorioPadrao.MinSize = New System.Drawing.Size(70, 45)
        Me.lciDiretorioPadrao.Name = "lciDiretorioPadrao"
        Me.lciDiretorioPadrao.Size = New System.Drawing.Size(940, 45)
        Me.lciDiretorioPadrao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDiretorioPadrao.Text = "Diretório Padrão"
        Me.lciDiretorioPadrao.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciDiretorioPadrao.TextSize = New System.Drawing.Size(213, 13)
        '
        'lciBtnDiretorioPadrao
        '
        Me.lciBtnDiretorioPadrao.Control = Me.btnDiretorioPadrao
        Me.lciBtnDiretorioPadrao.Location = New System.Drawing.Point(940, 29)
        Me.lciBtnDiretorioPadrao.MaxSize = New System.Drawing.Size(64, 0)
        Me.lciBtnDiretorioPadrao.MinSize = New System.Drawing.Size(64, 26)
        Me.lciBtnDiretorioPadrao.Name = "lciBtnDiretorioPadrao"
        Me.lciBtnDiretorioPadrao.Size = New System.Drawing.Size(64, 45)
        Me.lciBtnDiretorioPadrao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnDiretorioPadrao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnDiretorioPadrao.TextVisible = False
        '
        'lciDiretorioCopia
        '
        Me.lciDiretorioCopia.Control = Me.lblDiretorioCopia
        Me.lciDiretorioCopia.Location = New System.Drawing.Point(0, 74)
        Me.lciDiretorioCopia.MaxSize = New System.Drawing.Size(0, 45)
        Me.lciDiretorioCopia.MinSize = New System.Drawing.Size(70, 45)
        Me.lciDiretorioCopia.Name = "lciDiretorioCopia"
        Me.lciDiretorioCopia.Size = New System.Drawing.Size(940, 45)
        Me.lciDiretorioCopia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDiretorioCopia.Text = "Diretório de Cópia"
        Me.lciDiretorioCopia.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciDiretorioCopia.TextSize = New System.Drawing.Size(213, 13)
        '
        'lciBtnDiretorioCopia
        '
        Me.lciBtnDiretorioCopia.Control = Me.btnDiretorioCopia
        Me.lciBtnDiretorioCopia.Location = New System.Drawing.Point(940, 74)
        Me.lciBtnDiretorioCopia.MaxSize = New System.Drawing.Size(64, 0)
        Me.lciBtnDiretorioCopia.MinSize = New System.Drawing.Size(64, 26)
        Me.lciBtnDiretorioCopia.Name = "lciBtnDiretorioCopia"
        Me.lciBtnDiretorioCopia.Size = New System.Drawing.Size(64, 45)
        Me.lciBtnDiretorioCopia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnDiretorioCopia.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnDiretorioCopia.TextVisible = False
        '
        'lciHoraBackup
        '
        Me.lciHoraBackup.Control = Me.txtHora
        Me.lciHoraBackup.Location = New System.Drawing.Point(0, 253)
        Me.lciHoraBackup.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciHoraBackup.MinSize = New System.Drawing.Size(104, 40)
        Me.lciHoraBackup.Name = "lciHoraBackup"
        Me.lciHoraBackup.Size = New System.Drawing.Size(104, 445)
        Me.lciHoraBackup.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciHoraBackup.Text = "Hora do Backup"
        Me.lciHoraBackup.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciHoraBackup.TextSize = New System.Drawing.Size(213, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chkLog
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 119)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(79, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(1004, 24)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'lciDdd
        '
        Me.lciDdd.Control = Me.cboDdd
        Me.lciDdd.Location = New System.Drawing.Point(0, 143)
        Me.lciDdd.MaxSize = New System.Drawing.Size(54, 46)
        Me.lciDdd.MinSize = New System.Drawing.Size(54, 46)
        Me.lciDdd.Name = "lciDdd"
        Me.lciDdd.Size = New System.Drawing.Size(54, 46)
        Me.lciDdd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDdd.Text = "Ddd"
        Me.lciDdd.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciDdd.TextSize = New System.Drawing.Size(213, 13)
        '
        'lciTelefone
        '
        Me.lciTelefone.Control = Me.txtTelefone
        Me.lciTelefone.Location = New System.Drawing.Point(54, 143)
        Me.lciTelefone.MaxSize = New System.Drawing.Size(124, 0)
        Me.lciTelefone.MinSize = New System.Drawing.Size(124, 24)
        Me.lciTelefone.Name = "lciTelefone"
        Me.lciTelefone.Size = New System.Drawing.Size(124, 46)
        Me.lciTelefone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTelefone.Text = "Telefone"
        Me.lciTelefone.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciTelefone.TextSize = New System.Drawing.Size(213, 13)
        '
        'lciEmail
        '
        Me.lciEmail.Control = Me.txtEmail
        Me.lciEmail.Location = New System.Drawing.Point(188, 143)
        Me.lciEmail.MinSize = New System.Drawing.Size(160, 24)
        Me.lciEmail.Name = "lciEmail"
        Me.lciEmail.Size = New System.Drawing.Size(816, 46)
        Me.lciEmail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEmail.Text = "Email"
        Me.lciEmail.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciEmail.TextSize = New System.Drawing.Size(213, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(178, 143)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 46)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFtp
        '
        Me.lciFtp.Control = Me.chkFtp
        Me.lciFtp.Location = New System.Drawing.Point(0, 189)
        Me.lciFtp.MaxSize = New System.Drawing.Size(0, 24)
        Me.lciFtp.MinSize = New System.Drawing.Size(79, 24)
        Me.lciFtp.Name = "lciFtp"
        Me.lciFtp.Size = New System.Drawing.Size(1004, 24)
        Me.lciFtp.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFtp.Text = "Ativar gravação em servidor FTP"
        Me.lciFtp.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFtp.TextVisible = False
        '
        'lciFtpUrl
        '
        Me.lciFtpUrl.Control = Me.txtFtpUrl
        Me.lciFtpUrl.Location = New System.Drawing.Point(0, 213)
        Me.lciFtpUrl.MaxSize = New System.Drawing.Size(224, 40)
        Me.lciFtpUrl.MinSize = New System.Drawing.Size(224, 40)
        Me.lciFtpUrl.Name = "lciFtpUrl"
        Me.lciFtpUrl.Size = New System.Drawing.Size(224, 40)
        Me.lciFtpUrl.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFtpUrl.Text = "Url do servidor FTP (ex: backup.example)"
        Me.lciFtpUrl.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciFtpUrl.TextSize = New System.Drawing.Size(213, 13)
        '
        'lciFtpPorta
        '
        Me.lciFtpPorta.Control = Me.txtFtpPorta
        Me.lciFtpPorta.Location = New System.Drawing.Point(224, 213)
        Me.lciFtpPorta.MaxSize = New System.Drawing.Size(54, 0)
        Me.lciFtpPorta.MinSize = New System.Drawing.Size(54, 24)
        Me.lciFtpPorta.Name = "lciFtpPorta"
        Me.lciFtpPorta.Size = New System.Drawing.Size(54, 40)
        Me.lciFtpPorta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFtpPorta.Text = "Porta"
        Me.lciFtpPorta.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciFtpPorta.TextSize = New System.Drawing.Size(213, 13)
        Me.lciFtpPorta.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciFtpUser
        '
        Me.lciFtpUser.Control = Me.txtFtpUsuario
        Me.lciFtpUser.Location = New System.Drawing.Point(278, 213)
        Me.lciFtpUser.MaxSize = New System.Drawing.Size(104, 0)
        Me.lciFtpUser.MinSize = New System.Drawing.Size(104, 24)
        Me.lciFtpUser.Name = "lciFtpUser"
        Me.lciFtpUser.Size = New System.Drawing.Size(104, 40)
        Me.lciFtpUser.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFtpUser.Text = "Usuário Ftp"
        Me.lciFtpUser.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciFtpUser.TextSize = New System.Drawing.Size(213, 13)
        '
        'lciFtpSenha
        '
        Me.lciFtpSenha.Control = Me.txtFtpSenha
        Me.lciFtpSenha.Location = New System.Drawing.Point(382, 213)
        Me.lciFtpSenha.MaxSize = New System.Drawing.Size(124, 0)
        Me.lciFtpSenha.MinSize = New System.Drawing.Size(124, 24)
        Me.lciFtpSenha.Name = "lciFtpSenha"
        Me.lciFtpSenha.Size = New System.Drawing.Size(622, 40)
        Me.lciFtpSenha.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFtpSenha.Text = "Senha"
        Me.lciFtpSenha.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciFtpSenha.TextSize = New System.Drawing.Size(213, 13)
        '
        'lciNaoSalvarXmls
        '
        Me.lciNaoSalvarXmls.Control = Me.chkNaoSalvarXmls
        Me.lciNaoSalvarXmls.Location = New System.Drawing.Point(104, 253)
        Me.lciNaoSalvarXmls.MinSize = New System.Drawing.Size(217, 39)
        Me.lciNaoSalvarXmls.Name = "lciNaoSalvarXmls"
        Me.lciNaoSalvarXmls.Size = New System.Drawing.Size(900, 445)
        Me.lciNaoSalvarXmls.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNaoSalvarXmls.Text = " "
        Me.lciNaoSalvarXmls.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciNaoSalvarXmls.TextSize = New System.Drawing.Size(213, 13)
        '
        'lciBackup
        '
        Me.lciBackup.Control = Me.chkBackup
        Me.lciBackup.Location = New System.Drawing.Point(0, 0)
        Me.lciBackup.MaxSize = New System.Drawing.Size(0, 29)
        Me.lciBackup.MinSize = New System.Drawing.Size(79, 29)
        Me.lciBackup.Name = "lciBackup"
        Me.lciBackup.Size = New System.Drawing.Size(1004, 29)
        Me.lciBackup.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBackup.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBackup.TextVisible = False
        '
        'frm_backup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_backup"
        Me.ShowInTaskbar = False
        Me.Text = "frm_backup"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcTitulo.ResumeLayout(False)
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSalvar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.chkBackup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoSalvarXmls.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFtpSenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFtpUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFtpPorta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFtpUrl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFtp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDdd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDiretorioPadrao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnDiretorioPadrao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDiretorioCopia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnDiretorioCopia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciHoraBackup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTelefone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFtp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFtpUrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFtpPorta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFtpUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFtpSenha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNaoSalvarXmls, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBackup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lcTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblDiretorioCopia As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnDiretorioPadrao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblDiretorioPadrao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciDiretorioPadrao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnDiretorioPadrao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDiretorioCopia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnDiretorioCopia As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnDiretorioCopia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtHora As DevExpress.XtraEditors.TimeSpanEdit
    Friend WithEvents lciHoraBackup As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkLog As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtTelefone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboDdd As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciDdd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTelefone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciEmail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkFtp As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciFtp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtFtpUrl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciFtpUrl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtFtpPorta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciFtpPorta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtFtpUsuario As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciFtpUser As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtFtpSenha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciFtpSenha As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkNaoSalvarXmls As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciNaoSalvarXmls As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnSalvar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciSalvar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnTestBackup As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkBackup As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciBackup As DevExpress.XtraLayout.LayoutControlItem
End Class
