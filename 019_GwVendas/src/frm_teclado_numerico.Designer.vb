<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_teclado_numerico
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
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_teclado_numerico))
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.btnConfirma = New DevExpress.XtraEditors.SimpleButton()
        Me.btnVolta = New DevExpress.XtraEditors.SimpleButton()
        Me.btnVirgula = New DevExpress.XtraEditors.SimpleButton()
        Me.btn0 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn9 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn8 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn7 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn6 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn5 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn4 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn1 = New DevExpress.XtraEditors.SimpleButton()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciSete = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciOito = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNove = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciZero = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciVirgula = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciUm = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDois = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTrez = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciQuatro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCinco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSeis = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciConfirmar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciVoltar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciZero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVirgula, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDois, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTrez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciQuatro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCinco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSeis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciConfirmar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVoltar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.btnConfirma)
        Me.lcBase.Controls.Add(Me.btnVolta)
        Me.lcBase.Controls.Add(Me.btnVirgula)
        Me.lcBase.Controls.Add(Me.btn0)
        Me.lcBase.Controls.Add(Me.btn9)
        Me.lcBase.Controls.Add(Me.btn8)
        Me.lcBase.Controls.Add(Me.btn7)
        Me.lcBase.Controls.Add(Me.btn6)
        Me.lcBase.Controls.Add(Me.btn5)
        Me.lcBase.Controls.Add(Me.btn4)
        Me.lcBase.Controls.Add(Me.btn3)
        Me.lcBase.Controls.Add(Me.btn2)
        Me.lcBase.Controls.Add(Me.btn1)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(491, 169, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(238, 224)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'btnConfirma
        '
        Me.btnConfirma.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btnConfirma.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfirma.Appearance.Options.UseBackColor = True
        Me.btnConfirma.Appearance.Options.UseFont = True
        Me.btnConfirma.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnConfirma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfirma.ImageOptions.Image = My.Resources.Resources.Enter_Arredondado
        Me.btnConfirma.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnConfirma.Location = New System.Drawing.Point(172, 54)
        Me.btnConfirma.LookAndFeel.SkinName = "McSkin"
        Me.btnConfirma.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnConfirma.Name = "btnConfirma"
        Me.btnConfirma.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnConfirma.Size = New System.Drawing.Size(56, 160)
        Me.btnConfirma.TabIndex = 17
        Me.btnConfirma.Tag = "CONFIRMAR"
        '
        'btnVolta
        '
        Me.btnVolta.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btnVolta.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVolta.Appearance.Options.UseBackColor = True
        Me.btnVolta.Appearance.Options.UseFont = True
        Me.btnVolta.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnVolta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVolta.ImageOptions.Image = My.Resources.Resources.BackSpace40x40
        Me.btnVolta.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnVolta.Location = New System.Drawing.Point(172, 10)
        Me.btnVolta.LookAndFeel.SkinName = "McSkin"
        Me.btnVolta.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnVolta.Name = "btnVolta"
        Me.btnVolta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnVolta.Size = New System.Drawing.Size(56, 44)
        Me.btnVolta.TabIndex = 16
        Me.btnVolta.Tag = "VOLTAR"
        '
        'btnVirgula
        '
        Me.btnVirgula.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btnVirgula.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVirgula.Appearance.Options.UseBackColor = True
        Me.btnVirgula.Appearance.Options.UseFont = True
        Me.btnVirgula.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnVirgula.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVirgula.ImageOptions.Image = CType(resources.GetObject("btnVirgula.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVirgula.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btnVirgula.Location = New System.Drawing.Point(118, 157)
        Me.btnVirgula.LookAndFeel.SkinName = "McSkin"
        Me.btnVirgula.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnVirgula.Name = "btnVirgula"
        Me.btnVirgula.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnVirgula.Size = New System.Drawing.Size(54, 57)
        Me.btnVirgula.TabIndex = 15
        Me.btnVirgula.Tag = ","
        '
        'btn0
        '
        Me.btn0.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btn0.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.Appearance.Options.UseBackColor = True
        Me.btn0.Appearance.Options.UseFont = True
        Me.btn0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn0.ImageOptions.Image = My.Resources.Resources.ZeroComBorda
        Me.btn0.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btn0.Location = New System.Drawing.Point(10, 157)
        Me.btn0.LookAndFeel.SkinName = "McSkin"
        Me.btn0.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn0.Name = "btn0"
        Me.btn0.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn0.Size = New System.Drawing.Size(108, 57)
        Me.btn0.TabIndex = 14
        Me.btn0.Tag = "0"
        '
        'btn9
        '
        Me.btn9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btn9.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.Appearance.Options.UseBackColor = True
        Me.btn9.Appearance.Options.UseFont = True
        Me.btn9.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn9.ImageOptions.Image = CType(resources.GetObject("btn9.ImageOptions.Image"), System.Drawing.Image)
        Me.btn9.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btn9.Location = New System.Drawing.Point(118, 10)
        Me.btn9.LookAndFeel.SkinName = "McSkin"
        Me.btn9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn9.Name = "btn9"
        Me.btn9.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn9.Size = New System.Drawing.Size(54, 49)
        Me.btn9.TabIndex = 12
        Me.btn9.Tag = "9"
        '
        'btn8
        '
        Me.btn8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btn8.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.Appearance.Options.UseBackColor = True
        Me.btn8.Appearance.Options.UseFont = True
        Me.btn8.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn8.ImageOptions.Image = CType(resources.GetObject("btn8.ImageOptions.Image"), System.Drawing.Image)
        Me.btn8.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btn8.Location = New System.Drawing.Point(64, 10)
        Me.btn8.LookAndFeel.SkinName = "McSkin"
        Me.btn8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn8.Name = "btn8"
        Me.btn8.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn8.Size = New System.Drawing.Size(54, 49)
        Me.btn8.TabIndex = 11
        Me.btn8.Tag = "8"
        '
        'btn7
        '
        Me.btn7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btn7.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.Appearance.Options.UseBackColor = True
        Me.btn7.Appearance.Options.UseFont = True
        Me.btn7.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn7.ImageOptions.Image = CType(resources.GetObject("btn7.ImageOptions.Image"), System.Drawing.Image)
        Me.btn7.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btn7.Location = New System.Drawing.Point(10, 10)
        Me.btn7.LookAndFeel.SkinName = "McSkin"
        Me.btn7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn7.Name = "btn7"
        Me.btn7.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn7.Size = New System.Drawing.Size(54, 49)
        Me.btn7.TabIndex = 10
        Me.btn7.Tag = "7"
        '
        'btn6
        '
        Me.btn6.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btn6.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.Appearance.Options.UseBackColor = True
        Me.btn6.Appearance.Options.UseFont = True
        Me.btn6.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn6.ImageOptions.Image = CType(resources.GetObject("btn6.ImageOptions.Image"), System.Drawing.Image)
        Me.btn6.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btn6.Location = New System.Drawing.Point(118, 59)
        Me.btn6.LookAndFeel.SkinName = "McSkin"
        Me.btn6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn6.Name = "btn6"
        Me.btn6.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn6.Size = New System.Drawing.Size(54, 49)
        Me.btn6.TabIndex = 9
        Me.btn6.Tag = "6"
        '
        'btn5
        '
        Me.btn5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btn5.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.Appearance.Options.UseBackColor = True
        Me.btn5.Appearance.Options.UseFont = True
        Me.btn5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn5.ImageOptions.Image = CType(resources.GetObject("btn5.ImageOptions.Image"), System.Drawing.Image)
        Me.btn5.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btn5.Location = New System.Drawing.Point(64, 59)
        Me.btn5.LookAndFeel.SkinName = "McSkin"
        Me.btn5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn5.Name = "btn5"
        Me.btn5.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn5.Size = New System.Drawing.Size(54, 49)
        Me.btn5.TabIndex = 8
        Me.btn5.Tag = "5"
        '
        'btn4
        '
        Me.btn4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btn4.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.Appearance.Options.UseBackColor = True
        Me.btn4.Appearance.Options.UseFont = True
        Me.btn4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn4.ImageOptions.Image = CType(resources.GetObject("btn4.ImageOptions.Image"), System.Drawing.Image)
        Me.btn4.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btn4.Location = New System.Drawing.Point(10, 59)
        Me.btn4.LookAndFeel.SkinName = "McSkin"
        Me.btn4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn4.Name = "btn4"
        Me.btn4.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn4.Size = New System.Drawing.Size(54, 49)
        Me.btn4.TabIndex = 7
        Me.btn4.Tag = "4"
        '
        'btn3
        '
        Me.btn3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btn3.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.Appearance.Options.UseBackColor = True
        Me.btn3.Appearance.Options.UseFont = True
        Me.btn3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn3.ImageOptions.Image = CType(resources.GetObject("btn3.ImageOptions.Image"), System.Drawing.Image)
        Me.btn3.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btn3.Location = New System.Drawing.Point(118, 108)
        Me.btn3.LookAndFeel.SkinName = "McSkin"
        Me.btn3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn3.Name = "btn3"
        Me.btn3.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn3.Size = New System.Drawing.Size(54, 49)
        Me.btn3.TabIndex = 6
        Me.btn3.Tag = "3"
        '
        'btn2
        '
        Me.btn2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btn2.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.Appearance.Options.UseBackColor = True
        Me.btn2.Appearance.Options.UseFont = True
        Me.btn2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn2.ImageOptions.Image = CType(resources.GetObject("btn2.ImageOptions.Image"), System.Drawing.Image)
        Me.btn2.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btn2.Location = New System.Drawing.Point(64, 108)
        Me.btn2.LookAndFeel.SkinName = "McSkin"
        Me.btn2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn2.Name = "btn2"
        Me.btn2.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn2.Size = New System.Drawing.Size(54, 49)
        Me.btn2.TabIndex = 5
        Me.btn2.Tag = "2"
        '
        'btn1
        '
        Me.btn1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btn1.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.Appearance.Options.UseBackColor = True
        Me.btn1.Appearance.Options.UseFont = True
        Me.btn1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn1.ImageOptions.Image = CType(resources.GetObject("btn1.ImageOptions.Image"), System.Drawing.Image)
        Me.btn1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btn1.Location = New System.Drawing.Point(10, 108)
        Me.btn1.LookAndFeel.SkinName = "McSkin"
        Me.btn1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn1.Name = "btn1"
        Me.btn1.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn1.Size = New System.Drawing.Size(54, 49)
        Me.btn1.TabIndex = 4
        Me.btn1.Tag = "1"
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciSete, Me.lciOito, Me.lciNove, Me.lciZero, Me.lciVirgula, Me.lciUm, Me.lciDois, Me.lciTrez, Me.lciQuatro, Me.lciCinco, Me.lciSeis, Me.lciConfirmar, Me.lciVoltar})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(238, 224)
        Me.lcgBase.TextVisible = False
        '
        'lciSete
        '
        Me.lciSete.Control = Me.btn7
        Me.lciSete.Location = New System.Drawing.Point(0, 0)
        Me.lciSete.MaxSize = New System.Drawing.Size(54, 49)
        Me.lciSete.MinSize = New System.Drawing.Size(54, 49)
        Me.lciSete.Name = "lciSete"
        Me.lciSete.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciSete.Size = New System.Drawing.Size(54, 49)
        Me.lciSete.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSete.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSete.TextVisible = False
        '
        'lciOito
        '
        Me.lciOito.Control = Me.btn8
        Me.lciOito.Location = New System.Drawing.Point(54, 0)
        Me.lciOito.MaxSize = New System.Drawing.Size(54, 49)
        Me.lciOito.MinSize = New System.Drawing.Size(54, 49)
        Me.lciOito.Name = "lciOito"
        Me.lciOito.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciOito.Size = New System.Drawing.Size(54, 49)
        Me.lciOito.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOito.TextSize = New System.Drawing.Size(0, 0)
        Me.lciOito.TextVisible = False
        '
        'lciNove
        '
        Me.lciNove.Control = Me.btn9
        Me.lciNove.Location = New System.Drawing.Point(108, 0)
        Me.lciNove.MaxSize = New System.Drawing.Size(54, 49)
        Me.lciNove.MinSize = New System.Drawing.Size(54, 49)
        Me.lciNove.Name = "lciNove"
        Me.lciNove.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciNove.Size = New System.Drawing.Size(54, 49)
        Me.lciNove.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNove.TextSize = New System.Drawing.Size(0, 0)
        Me.lciNove.TextVisible = False
        '
        'lciZero
        '
        Me.lciZero.Control = Me.btn0
        Me.lciZero.Location = New System.Drawing.Point(0, 147)
        Me.lciZero.MinSize = New System.Drawing.Size(48, 48)
        Me.lciZero.Name = "lciZero"
        Me.lciZero.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciZero.Size = New System.Drawing.Size(108, 57)
        Me.lciZero.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciZero.TextSize = New System.Drawing.Size(0, 0)
        Me.lciZero.TextVisible = False
        '
        'lciVirgula
        '
        Me.lciVirgula.Control = Me.btnVirgula
        Me.lciVirgula.Location = New System.Drawing.Point(108, 147)
        Me.lciVirgula.MinSize = New System.Drawing.Size(44, 44)
        Me.lciVirgula.Name = "lciVirgula"
        Me.lciVirgula.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciVirgula.Size = New System.Drawing.Size(54, 57)
        Me.lciVirgula.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciVirgula.TextSize = New System.Drawing.Size(0, 0)
        Me.lciVirgula.TextVisible = False
        '
        'lciUm
        '
        Me.lciUm.Control = Me.btn1
        Me.lciUm.Location = New System.Drawing.Point(0, 98)
        Me.lciUm.MaxSize = New System.Drawing.Size(54, 49)
        Me.lciUm.MinSize = New System.Drawing.Size(54, 49)
        Me.lciUm.Name = "lciUm"
        Me.lciUm.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciUm.Size = New System.Drawing.Size(54, 49)
        Me.lciUm.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciUm.TextSize = New System.Drawing.Size(0, 0)
        Me.lciUm.TextVisible = False
        '
        'lciDois
        '
        Me.lciDois.Control = Me.btn2
        Me.lciDois.Location = New System.Drawing.Point(54, 98)
        Me.lciDois.MaxSize = New System.Drawing.Size(54, 49)
        Me.lciDois.MinSize = New System.Drawing.Size(54, 49)
        Me.lciDois.Name = "lciDois"
        Me.lciDois.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciDois.Size = New System.Drawing.Size(54, 49)
        Me.lciDois.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDois.TextSize = New System.Drawing.Size(0, 0)
        Me.lciDois.TextVisible = False
        '
        'lciTrez
        '
        Me.lciTrez.Control = Me.btn3
        Me.lciTrez.Location = New System.Drawing.Point(108, 98)
        Me.lciTrez.MaxSize = New System.Drawing.Size(54, 49)
        Me.lciTrez.MinSize = New System.Drawing.Size(54, 49)
        Me.lciTrez.Name = "lciTrez"
        Me.lciTrez.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTrez.Size = New System.Drawing.Size(54, 49)
        Me.lciTrez.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTrez.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTrez.TextVisible = False
        '
        'lciQuatro
        '
        Me.lciQuatro.Control = Me.btn4
        Me.lciQuatro.Location = New System.Drawing.Point(0, 49)
        Me.lciQuatro.MaxSize = New System.Drawing.Size(54, 49)
        Me.lciQuatro.MinSize = New System.Drawing.Size(54, 49)
        Me.lciQuatro.Name = "lciQuatro"
        Me.lciQuatro.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciQuatro.Size = New System.Drawing.Size(54, 49)
        Me.lciQuatro.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciQuatro.TextSize = New System.Drawing.Size(0, 0)
        Me.lciQuatro.TextVisible = False
        '
        'lciCinco
        '
        Me.lciCinco.Control = Me.btn5
        Me.lciCinco.Location = New System.Drawing.Point(54, 49)
        Me.lciCinco.MaxSize = New System.Drawing.Size(54, 49)
        Me.lciCinco.MinSize = New System.Drawing.Size(54, 49)
        Me.lciCinco.Name = "lciCinco"
        Me.lciCinco.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciCinco.Size = New System.Drawing.Size(54, 49)
        Me.lciCinco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCinco.TextSize = New System.Drawing.Size(0, 0)
        Me.lciCinco.TextVisible = False
        '
        'lciSeis
        '
        Me.lciSeis.Control = Me.btn6
        Me.lciSeis.Location = New System.Drawing.Point(108, 49)
        Me.lciSeis.MaxSize = New System.Drawing.Size(54, 49)
        Me.lciSeis.MinSize = New System.Drawing.Size(54, 49)
        Me.lciSeis.Name = "lciSeis"
        Me.lciSeis.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciSeis.Size = New System.Drawing.Size(54, 49)
        Me.lciSeis.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSeis.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSeis.TextVisible = False
        '
        'lciConfirmar
        '
        Me.lciConfirmar.Control = Me.btnConfirma
        Me.lciConfirmar.Location = New System.Drawing.Point(162, 44)
        Me.lciConfirmar.MinSize = New System.Drawing.Size(35, 29)
        Me.lciConfirmar.Name = "lciConfirmar"
        Me.lciConfirmar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciConfirmar.Size = New System.Drawing.Size(56, 160)
        Me.lciConfirmar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciConfirmar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciConfirmar.TextVisible = False
        '
        'lciVoltar
        '
        Me.lciVoltar.Control = Me.btnVolta
        Me.lciVoltar.Location = New System.Drawing.Point(162, 0)
        Me.lciVoltar.MinSize = New System.Drawing.Size(44, 44)
        Me.lciVoltar.Name = "lciVoltar"
        Me.lciVoltar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciVoltar.Size = New System.Drawing.Size(56, 44)
        Me.lciVoltar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciVoltar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciVoltar.TextVisible = False
        '
        'frm_teclado_numerico
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(238, 224)
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_teclado_numerico"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Teclado Numérico"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciZero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVirgula, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDois, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTrez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciQuatro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCinco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSeis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciConfirmar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVoltar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnConfirma As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnVolta As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnVirgula As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciUm As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDois As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTrez As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciQuatro As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCinco As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSeis As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSete As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciOito As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciNove As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciZero As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciVirgula As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciVoltar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciConfirmar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
End Class
