<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_teclado_senha_acesso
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_teclado_senha_acesso))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.pcLogo = New DevExpress.XtraEditors.PictureEdit()
        Me.pnlTxtCodigo = New DevExpress.XtraEditors.PanelControl()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.pnlTxtSenha = New DevExpress.XtraEditors.PanelControl()
        Me.txtSenha = New DevExpress.XtraEditors.TextEdit()
        Me.btnConfirmar = New DevExpress.XtraEditors.SimpleButton()
        Me.btn0 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnApagar = New DevExpress.XtraEditors.SimpleButton()
        Me.btn9 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn8 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn7 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn6 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn4 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn5 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciPcLogo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tmrBiometria = New System.Windows.Forms.Timer(Me.components)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.pcLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlTxtCodigo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTxtCodigo.SuspendLayout()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlTxtSenha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTxtSenha.SuspendLayout()
        CType(Me.txtSenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPcLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FormAssistant1
        '
        '
        'DefaultLookAndFeel1
        '
        '
        'LayoutControl2
        '
        Me.LayoutControl2.AllowCustomization = False
        Me.LayoutControl2.Controls.Add(Me.btnFechar)
        Me.LayoutControl2.Controls.Add(Me.pcLogo)
        Me.LayoutControl2.Controls.Add(Me.pnlTxtCodigo)
        Me.LayoutControl2.Controls.Add(Me.pnlTxtSenha)
        Me.LayoutControl2.Controls.Add(Me.btnConfirmar)
        Me.LayoutControl2.Controls.Add(Me.btn0)
        Me.LayoutControl2.Controls.Add(Me.btnApagar)
        Me.LayoutControl2.Controls.Add(Me.btn9)
        Me.LayoutControl2.Controls.Add(Me.btn8)
        Me.LayoutControl2.Controls.Add(Me.btn1)
        Me.LayoutControl2.Controls.Add(Me.btn2)
        Me.LayoutControl2.Controls.Add(Me.btn7)
        Me.LayoutControl2.Controls.Add(Me.btn3)
        Me.LayoutControl2.Controls.Add(Me.btn6)
        Me.LayoutControl2.Controls.Add(Me.btn4)
        Me.LayoutControl2.Controls.Add(Me.btn5)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(634, 248, 650, 400)
        Me.LayoutControl2.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl2.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl2.Root = Me.LayoutControlGroup3
        Me.LayoutControl2.Size = New System.Drawing.Size(354, 532)
        Me.LayoutControl2.TabIndex = 3
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'btnFechar
        '
        Me.btnFechar.Appearance.BackColor = System.Drawing.Color.White
        Me.btnFechar.Appearance.Options.UseBackColor = True
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnFechar.Location = New System.Drawing.Point(264, 2)
        Me.btnFechar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFechar.MaximumSize = New System.Drawing.Size(50, 50)
        Me.btnFechar.MinimumSize = New System.Drawing.Size(90, 80)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(90, 80)
        Me.btnFechar.TabIndex = 18
        Me.btnFechar.TabStop = False
        '
        'pcLogo
        '
        Me.pcLogo.EditValue = CType(resources.GetObject("pcLogo.EditValue"), Object)
        Me.pcLogo.Location = New System.Drawing.Point(0, 2)
        Me.pcLogo.MaximumSize = New System.Drawing.Size(250, 80)
        Me.pcLogo.MinimumSize = New System.Drawing.Size(265, 80)
        Me.pcLogo.Name = "pcLogo"
        Me.pcLogo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcLogo.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.pcLogo.Size = New System.Drawing.Size(265, 80)
        Me.pcLogo.TabIndex = 17
        '
        'pnlTxtCodigo
        '
        Me.pnlTxtCodigo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.pnlTxtCodigo.Appearance.Options.UseBackColor = True
        Me.pnlTxtCodigo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTxtCodigo.ContentImage = CType(resources.GetObject("pnlTxtCodigo.ContentImage"), System.Drawing.Image)
        Me.pnlTxtCodigo.Controls.Add(Me.txtCodigo)
        Me.pnlTxtCodigo.Location = New System.Drawing.Point(59, 104)
        Me.pnlTxtCodigo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlTxtCodigo.MaximumSize = New System.Drawing.Size(236, 50)
        Me.pnlTxtCodigo.MinimumSize = New System.Drawing.Size(236, 50)
        Me.pnlTxtCodigo.Name = "pnlTxtCodigo"
        Me.pnlTxtCodigo.Size = New System.Drawing.Size(236, 50)
        Me.pnlTxtCodigo.TabIndex = 0
        '
        'txtCodigo
        '
        Me.txtCodigo.EditValue = ""
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(6, 5)
        Me.txtCodigo.MinimumSize = New System.Drawing.Size(0, 40)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtCodigo.Properties.Appearance.Options.UseBackColor = True
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.Appearance.Options.UseForeColor = True
        Me.txtCodigo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCodigo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodigo.Properties.NullValuePrompt = "Código"
        Me.txtCodigo.Properties.NullValuePromptShowForEmptyValue = True
        Me.txtCodigo.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtCodigo.Size = New System.Drawing.Size(198, 40)
        Me.txtCodigo.TabIndex = 1
        '
        'pnlTxtSenha
        '
        Me.pnlTxtSenha.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.pnlTxtSenha.Appearance.Options.UseBackColor = True
        Me.pnlTxtSenha.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTxtSenha.ContentImage = My.Resources.Resources.SenhaUnfocused
        Me.pnlTxtSenha.Controls.Add(Me.txtSenha)
        Me.pnlTxtSenha.Location = New System.Drawing.Point(59, 168)
        Me.pnlTxtSenha.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlTxtSenha.MaximumSize = New System.Drawing.Size(236, 50)
        Me.pnlTxtSenha.MinimumSize = New System.Drawing.Size(236, 50)
        Me.pnlTxtSenha.Name = "pnlTxtSenha"
        Me.pnlTxtSenha.Size = New System.Drawing.Size(236, 50)
        Me.pnlTxtSenha.TabIndex = 2
        '
        'txtSenha
        '
        Me.txtSenha.EditValue = ""
        Me.txtSenha.Location = New System.Drawing.Point(6, 5)
        Me.txtSenha.MinimumSize = New System.Drawing.Size(0, 40)
        Me.txtSenha.Name = "txtSenha"
        Me.txtSenha.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.txtSenha.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenha.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtSenha.Properties.Appearance.Options.UseBackColor = True
        Me.txtSenha.Properties.Appearance.Options.UseFont = True
        Me.txtSenha.Properties.Appearance.Options.UseForeColor = True
        Me.txtSenha.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSenha.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtSenha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtSenha.Properties.NullValuePrompt = "Senha"
        Me.txtSenha.Properties.NullValuePromptShowForEmptyValue = True
        Me.txtSenha.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSenha.Size = New System.Drawing.Size(198, 40)
        Me.txtSenha.TabIndex = 3
        '
        'btnConfirmar
        '
        Me.btnConfirmar.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnConfirmar.Appearance.Options.UseBackColor = True
        Me.btnConfirmar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnConfirmar.ImageOptions.Image = CType(resources.GetObject("btnConfirmar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConfirmar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnConfirmar.Location = New System.Drawing.Point(238, 451)
        Me.btnConfirmar.LookAndFeel.SkinName = "McSkin"
        Me.btnConfirmar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnConfirmar.Name = "btnConfirmar"
        Me.btnConfirmar.Size = New System.Drawing.Size(114, 69)
        Me.btnConfirmar.TabIndex = 13
        Me.btnConfirmar.Tag = "ENTER"
        '
        'btn0
        '
        Me.btn0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn0.Appearance.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.Appearance.Options.UseBackColor = True
        Me.btn0.Appearance.Options.UseFont = True
        Me.btn0.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.btn0.AppearanceHovered.Options.UseForeColor = True
        Me.btn0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn0.ImageOptions.Image = CType(resources.GetObject("btn0.ImageOptions.Image"), System.Drawing.Image)
        Me.btn0.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btn0.Location = New System.Drawing.Point(120, 451)
        Me.btn0.LookAndFeel.SkinName = "McSkin"
        Me.btn0.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(114, 69)
        Me.btn0.TabIndex = 12
        Me.btn0.Tag = "0"
        '
        'btnApagar
        '
        Me.btnApagar.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnApagar.Appearance.Options.UseBackColor = True
        Me.btnApagar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnApagar.ImageOptions.Image = CType(resources.GetObject("btnApagar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnApagar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnApagar.Location = New System.Drawing.Point(2, 451)
        Me.btnApagar.LookAndFeel.SkinName = "McSkin"
        Me.btnApagar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnApagar.Name = "btnApagar"
        Me.btnApagar.Size = New System.Drawing.Size(114, 69)
        Me.btnApagar.TabIndex = 11
        Me.btnApagar.Tag = "BACKSPACE"
        '
        'btn9
        '
        Me.btn9.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn9.Appearance.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.Appearance.Options.UseBackColor = True
        Me.btn9.Appearance.Options.UseFont = True
        Me.btn9.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.btn9.AppearanceHovered.Options.UseForeColor = True
        Me.btn9.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn9.ImageOptions.Image = CType(resources.GetObject("btn9.ImageOptions.Image"), System.Drawing.Image)
        Me.btn9.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn9.Location = New System.Drawing.Point(238, 379)
        Me.btn9.LookAndFeel.SkinName = "McSkin"
        Me.btn9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(114, 68)
        Me.btn9.TabIndex = 10
        Me.btn9.Tag = "3"
        '
        'btn8
        '
        Me.btn8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn8.Appearance.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.Appearance.Options.UseBackColor = True
        Me.btn8.Appearance.Options.UseFont = True
        Me.btn8.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.btn8.AppearanceHovered.Options.UseForeColor = True
        Me.btn8.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn8.ImageOptions.Image = CType(resources.GetObject("btn8.ImageOptions.Image"), System.Drawing.Image)
        Me.btn8.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btn8.Location = New System.Drawing.Point(120, 379)
        Me.btn8.LookAndFeel.SkinName = "McSkin"
        Me.btn8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(114, 68)
        Me.btn8.TabIndex = 9
        Me.btn8.Tag = "2"
        '
        'btn1
        '
        Me.btn1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn1.Appearance.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.Appearance.Options.UseBackColor = True
        Me.btn1.Appearance.Options.UseFont = True
        Me.btn1.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.btn1.AppearanceHovered.Options.UseForeColor = True
        Me.btn1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn1.ImageOptions.Image = CType(resources.GetObject("btn1.ImageOptions.Image"), System.Drawing.Image)
        Me.btn1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btn1.Location = New System.Drawing.Point(2, 234)
        Me.btn1.LookAndFeel.SkinName = "McSkin"
        Me.btn1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(114, 68)
        Me.btn1.TabIndex = 2
        Me.btn1.Tag = "7"
        '
        'btn2
        '
        Me.btn2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn2.Appearance.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.Appearance.Options.UseBackColor = True
        Me.btn2.Appearance.Options.UseFont = True
        Me.btn2.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.btn2.AppearanceHovered.Options.UseForeColor = True
        Me.btn2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn2.ImageOptions.Image = CType(resources.GetObject("btn2.ImageOptions.Image"), System.Drawing.Image)
        Me.btn2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btn2.Location = New System.Drawing.Point(120, 234)
        Me.btn2.LookAndFeel.SkinName = "McSkin"
        Me.btn2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(114, 68)
        Me.btn2.TabIndex = 3
        Me.btn2.Tag = "8"
        '
        'btn7
        '
        Me.btn7.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn7.Appearance.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.Appearance.Options.UseBackColor = True
        Me.btn7.Appearance.Options.UseFont = True
        Me.btn7.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.btn7.AppearanceHovered.Options.UseForeColor = True
        Me.btn7.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn7.ImageOptions.Image = CType(resources.GetObject("btn7.ImageOptions.Image"), System.Drawing.Image)
        Me.btn7.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btn7.Location = New System.Drawing.Point(2, 379)
        Me.btn7.LookAndFeel.SkinName = "McSkin"
        Me.btn7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(114, 68)
        Me.btn7.TabIndex = 8
        Me.btn7.Tag = "1"
        '
        'btn3
        '
        Me.btn3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn3.Appearance.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.Appearance.Options.UseBackColor = True
        Me.btn3.Appearance.Options.UseFont = True
        Me.btn3.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.btn3.AppearanceHovered.Options.UseForeColor = True
        Me.btn3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn3.ImageOptions.Image = CType(resources.GetObject("btn3.ImageOptions.Image"), System.Drawing.Image)
        Me.btn3.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn3.Location = New System.Drawing.Point(236, 232)
        Me.btn3.LookAndFeel.SkinName = "McSkin"
        Me.btn3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(118, 72)
        Me.btn3.TabIndex = 4
        Me.btn3.Tag = "9"
        '
        'btn6
        '
        Me.btn6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn6.Appearance.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.Appearance.Options.UseBackColor = True
        Me.btn6.Appearance.Options.UseFont = True
        Me.btn6.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.btn6.AppearanceHovered.Options.UseForeColor = True
        Me.btn6.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn6.ImageOptions.Image = CType(resources.GetObject("btn6.ImageOptions.Image"), System.Drawing.Image)
        Me.btn6.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn6.Location = New System.Drawing.Point(236, 304)
        Me.btn6.LookAndFeel.SkinName = "McSkin"
        Me.btn6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(118, 73)
        Me.btn6.TabIndex = 7
        Me.btn6.Tag = "6"
        '
        'btn4
        '
        Me.btn4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn4.Appearance.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.Appearance.Options.UseBackColor = True
        Me.btn4.Appearance.Options.UseFont = True
        Me.btn4.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.btn4.AppearanceHovered.Options.UseForeColor = True
        Me.btn4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn4.ImageOptions.Image = CType(resources.GetObject("btn4.ImageOptions.Image"), System.Drawing.Image)
        Me.btn4.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btn4.Location = New System.Drawing.Point(2, 306)
        Me.btn4.LookAndFeel.SkinName = "McSkin"
        Me.btn4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(114, 69)
        Me.btn4.TabIndex = 5
        Me.btn4.Tag = "4"
        '
        'btn5
        '
        Me.btn5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn5.Appearance.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.Appearance.Options.UseBackColor = True
        Me.btn5.Appearance.Options.UseFont = True
        Me.btn5.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.btn5.AppearanceHovered.Options.UseForeColor = True
        Me.btn5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn5.ImageOptions.Image = CType(resources.GetObject("btn5.ImageOptions.Image"), System.Drawing.Image)
        Me.btn5.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btn5.Location = New System.Drawing.Point(120, 306)
        Me.btn5.LookAndFeel.SkinName = "McSkin"
        Me.btn5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(114, 69)
        Me.btn5.TabIndex = 6
        Me.btn5.Tag = "5"
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem10, Me.LayoutControlItem7, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.lciPcLogo})
        Me.LayoutControlGroup3.Name = "Root"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 10)
        Me.LayoutControlGroup3.ShowInCustomizationForm = False
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(354, 532)
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.btnFechar
        Me.LayoutControlItem18.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem18.FillControlToClientArea = False
        Me.LayoutControlItem18.Location = New System.Drawing.Point(264, 0)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(90, 60)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(90, 60)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(90, 84)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btn1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 232)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(118, 72)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(118, 72)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(118, 72)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btn2
        Me.LayoutControlItem4.Location = New System.Drawing.Point(118, 232)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(118, 72)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(118, 72)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(118, 72)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btn3
        Me.LayoutControlItem5.Location = New System.Drawing.Point(236, 232)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(20, 28)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(118, 72)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btn6
        Me.LayoutControlItem8.Location = New System.Drawing.Point(236, 304)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(20, 28)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(118, 73)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btn7
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 377)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(20, 30)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(118, 72)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btn9
        Me.LayoutControlItem11.Location = New System.Drawing.Point(236, 377)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(24, 32)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(118, 72)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.btnApagar
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 449)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(44, 42)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(118, 73)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.btn0
        Me.LayoutControlItem13.Location = New System.Drawing.Point(118, 449)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(118, 73)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(118, 73)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(118, 73)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btnConfirmar
        Me.LayoutControlItem14.Location = New System.Drawing.Point(236, 449)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(118, 73)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(118, 73)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(118, 73)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.pnlTxtCodigo
        Me.LayoutControlItem15.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem15.FillControlToClientArea = False
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 104)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(0, 50)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(5, 50)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(354, 50)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.pnlTxtSenha
        Me.LayoutControlItem16.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem16.FillControlToClientArea = False
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 164)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(0, 58)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(5, 58)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(354, 58)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.btn8
        Me.LayoutControlItem10.Location = New System.Drawing.Point(118, 377)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(24, 32)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(118, 72)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btn5
        Me.LayoutControlItem7.Location = New System.Drawing.Point(118, 304)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(24, 32)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(118, 73)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btn4
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 304)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(20, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(118, 73)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 84)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 20)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(354, 20)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 154)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(354, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 222)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(354, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciPcLogo
        '
        Me.lciPcLogo.Control = Me.pcLogo
        Me.lciPcLogo.ControlAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lciPcLogo.FillControlToClientArea = False
        Me.lciPcLogo.Location = New System.Drawing.Point(0, 0)
        Me.lciPcLogo.MaxSize = New System.Drawing.Size(0, 84)
        Me.lciPcLogo.MinSize = New System.Drawing.Size(1, 84)
        Me.lciPcLogo.Name = "lciPcLogo"
        Me.lciPcLogo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciPcLogo.Size = New System.Drawing.Size(264, 84)
        Me.lciPcLogo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPcLogo.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciPcLogo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPcLogo.TextVisible = False
        '
        'tmrBiometria
        '
        '
        'frm_teclado_senha_acesso
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(354, 532)
        Me.Controls.Add(Me.LayoutControl2)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_teclado_senha_acesso"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Verificação de Usuário"
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.pcLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlTxtCodigo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTxtCodigo.ResumeLayout(False)
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlTxtSenha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTxtSenha.ResumeLayout(False)
        CType(Me.txtSenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPcLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btn3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnApagar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnConfirmar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tmrBiometria As Timer
    Friend WithEvents pnlTxtCodigo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlTxtSenha As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnFechar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pcLogo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lciPcLogo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSenha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
