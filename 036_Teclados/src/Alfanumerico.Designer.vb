<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Alfanumerico
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Alfanumerico))
        Me.btnQ = New DevExpress.XtraEditors.SimpleButton()
        Me.btnI = New DevExpress.XtraEditors.SimpleButton()
        Me.btnU = New DevExpress.XtraEditors.SimpleButton()
        Me.btnY = New DevExpress.XtraEditors.SimpleButton()
        Me.btnT = New DevExpress.XtraEditors.SimpleButton()
        Me.btnW = New DevExpress.XtraEditors.SimpleButton()
        Me.btnR = New DevExpress.XtraEditors.SimpleButton()
        Me.btnE = New DevExpress.XtraEditors.SimpleButton()
        Me.btn8 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn7 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBackspace = New DevExpress.XtraEditors.SimpleButton()
        Me.btnP = New DevExpress.XtraEditors.SimpleButton()
        Me.btnO = New DevExpress.XtraEditors.SimpleButton()
        Me.btn9 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnH = New DevExpress.XtraEditors.SimpleButton()
        Me.btnG = New DevExpress.XtraEditors.SimpleButton()
        Me.btnF = New DevExpress.XtraEditors.SimpleButton()
        Me.btnD = New DevExpress.XtraEditors.SimpleButton()
        Me.btnS = New DevExpress.XtraEditors.SimpleButton()
        Me.btnA = New DevExpress.XtraEditors.SimpleButton()
        Me.btnJ = New DevExpress.XtraEditors.SimpleButton()
        Me.btnK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnL = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnter = New DevExpress.XtraEditors.SimpleButton()
        Me.btnX = New DevExpress.XtraEditors.SimpleButton()
        Me.btnZ = New DevExpress.XtraEditors.SimpleButton()
        Me.btnB = New DevExpress.XtraEditors.SimpleButton()
        Me.btnV = New DevExpress.XtraEditors.SimpleButton()
        Me.btnC = New DevExpress.XtraEditors.SimpleButton()
        Me.btnM = New DevExpress.XtraEditors.SimpleButton()
        Me.btnN = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUnderline = New DevExpress.XtraEditors.SimpleButton()
        Me.btnArroba = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSpace = New DevExpress.XtraEditors.SimpleButton()
        Me.btnComBr = New DevExpress.XtraEditors.SimpleButton()
        Me.btn4 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn5 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn6 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPonto = New DevExpress.XtraEditors.SimpleButton()
        Me.btn0 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnVirgula = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'btnQ
        '
        Me.btnQ.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQ.Appearance.Options.UseFont = True
        Me.btnQ.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnQ.Location = New System.Drawing.Point(3, 3)
        Me.btnQ.LookAndFeel.SkinName = "Office 2013"
        Me.btnQ.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnQ.Name = "btnQ"
        Me.btnQ.Size = New System.Drawing.Size(50, 50)
        Me.btnQ.TabIndex = 0
        Me.btnQ.Tag = "Q"
        Me.btnQ.Text = "Q"
        '
        'btnI
        '
        Me.btnI.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnI.Appearance.Options.UseFont = True
        Me.btnI.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnI.Location = New System.Drawing.Point(395, 3)
        Me.btnI.LookAndFeel.SkinName = "Office 2013"
        Me.btnI.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnI.Name = "btnI"
        Me.btnI.Size = New System.Drawing.Size(50, 50)
        Me.btnI.TabIndex = 1
        Me.btnI.Tag = "I"
        Me.btnI.Text = "I"
        '
        'btnU
        '
        Me.btnU.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU.Appearance.Options.UseFont = True
        Me.btnU.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnU.Location = New System.Drawing.Point(339, 3)
        Me.btnU.LookAndFeel.SkinName = "Office 2013"
        Me.btnU.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnU.Name = "btnU"
        Me.btnU.Size = New System.Drawing.Size(50, 50)
        Me.btnU.TabIndex = 2
        Me.btnU.Tag = "U"
        Me.btnU.Text = "U"
        '
        'btnY
        '
        Me.btnY.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnY.Appearance.Options.UseFont = True
        Me.btnY.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnY.Location = New System.Drawing.Point(283, 3)
        Me.btnY.LookAndFeel.SkinName = "Office 2013"
        Me.btnY.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnY.Name = "btnY"
        Me.btnY.Size = New System.Drawing.Size(50, 50)
        Me.btnY.TabIndex = 3
        Me.btnY.Tag = "Y"
        Me.btnY.Text = "Y"
        '
        'btnT
        '
        Me.btnT.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnT.Appearance.Options.UseFont = True
        Me.btnT.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnT.Location = New System.Drawing.Point(227, 3)
        Me.btnT.LookAndFeel.SkinName = "Office 2013"
        Me.btnT.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnT.Name = "btnT"
        Me.btnT.Size = New System.Drawing.Size(50, 50)
        Me.btnT.TabIndex = 4
        Me.btnT.Tag = "T"
        Me.btnT.Text = "T"
        '
        'btnW
        '
        Me.btnW.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnW.Appearance.Options.UseFont = True
        Me.btnW.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnW.Location = New System.Drawing.Point(59, 3)
        Me.btnW.LookAndFeel.SkinName = "Office 2013"
        Me.btnW.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnW.Name = "btnW"
        Me.btnW.Size = New System.Drawing.Size(50, 50)
        Me.btnW.TabIndex = 5
        Me.btnW.Tag = "W"
        Me.btnW.Text = "W"
        '
        'btnR
        '
        Me.btnR.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnR.Appearance.Options.UseFont = True
        Me.btnR.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnR.Location = New System.Drawing.Point(171, 3)
        Me.btnR.LookAndFeel.SkinName = "Office 2013"
        Me.btnR.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnR.Name = "btnR"
        Me.btnR.Size = New System.Drawing.Size(50, 50)
        Me.btnR.TabIndex = 6
        Me.btnR.Tag = "R"
        Me.btnR.Text = "R"
        '
        'btnE
        '
        Me.btnE.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnE.Appearance.Options.UseFont = True
        Me.btnE.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnE.Location = New System.Drawing.Point(115, 3)
        Me.btnE.LookAndFeel.SkinName = "Office 2013"
        Me.btnE.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnE.Name = "btnE"
        Me.btnE.Size = New System.Drawing.Size(50, 50)
        Me.btnE.TabIndex = 7
        Me.btnE.Tag = "E"
        Me.btnE.Text = "E"
        '
        'btn8
        '
        Me.btn8.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.Appearance.Options.UseFont = True
        Me.btn8.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btn8.Location = New System.Drawing.Point(675, 3)
        Me.btn8.LookAndFeel.SkinName = "Office 2013"
        Me.btn8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(50, 50)
        Me.btn8.TabIndex = 8
        Me.btn8.Tag = "8"
        Me.btn8.Text = "8"
        '
        'btn7
        '
        Me.btn7.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.Appearance.Options.UseFont = True
        Me.btn7.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btn7.Location = New System.Drawing.Point(619, 3)
        Me.btn7.LookAndFeel.SkinName = "Office 2013"
        Me.btn7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(50, 50)
        Me.btn7.TabIndex = 9
        Me.btn7.Tag = "7"
        Me.btn7.Text = "7"
        '
        'btnBackspace
        '
        Me.btnBackspace.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackspace.Appearance.Options.UseFont = True
        Me.btnBackspace.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnBackspace.ImageOptions.Image = CType(resources.GetObject("btnBackspace.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBackspace.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnBackspace.Location = New System.Drawing.Point(563, 3)
        Me.btnBackspace.LookAndFeel.SkinName = "Office 2013"
        Me.btnBackspace.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnBackspace.Name = "btnBackspace"
        Me.btnBackspace.Size = New System.Drawing.Size(50, 50)
        Me.btnBackspace.TabIndex = 10
        Me.btnBackspace.Tag = "BACKSPACE"
        '
        'btnP
        '
        Me.btnP.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnP.Appearance.Options.UseFont = True
        Me.btnP.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnP.Location = New System.Drawing.Point(507, 3)
        Me.btnP.LookAndFeel.SkinName = "Office 2013"
        Me.btnP.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnP.Name = "btnP"
        Me.btnP.Size = New System.Drawing.Size(50, 50)
        Me.btnP.TabIndex = 11
        Me.btnP.Tag = "P"
        Me.btnP.Text = "P"
        '
        'btnO
        '
        Me.btnO.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnO.Appearance.Options.UseFont = True
        Me.btnO.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnO.Location = New System.Drawing.Point(451, 3)
        Me.btnO.LookAndFeel.SkinName = "Office 2013"
        Me.btnO.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnO.Name = "btnO"
        Me.btnO.Size = New System.Drawing.Size(50, 50)
        Me.btnO.TabIndex = 12
        Me.btnO.Tag = "O"
        Me.btnO.Text = "O"
        '
        'btn9
        '
        Me.btn9.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.Appearance.Options.UseFont = True
        Me.btn9.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btn9.Location = New System.Drawing.Point(731, 3)
        Me.btn9.LookAndFeel.SkinName = "Office 2013"
        Me.btn9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(50, 50)
        Me.btn9.TabIndex = 14
        Me.btn9.Tag = "9"
        Me.btn9.Text = "9"
        '
        'btnH
        '
        Me.btnH.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnH.Appearance.Options.UseFont = True
        Me.btnH.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnH.Location = New System.Drawing.Point(313, 59)
        Me.btnH.LookAndFeel.SkinName = "Office 2013"
        Me.btnH.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnH.Name = "btnH"
        Me.btnH.Size = New System.Drawing.Size(50, 50)
        Me.btnH.TabIndex = 15
        Me.btnH.Tag = "H"
        Me.btnH.Text = "H"
        '
        'btnG
        '
        Me.btnG.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnG.Appearance.Options.UseFont = True
        Me.btnG.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnG.Location = New System.Drawing.Point(257, 59)
        Me.btnG.LookAndFeel.SkinName = "Office 2013"
        Me.btnG.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnG.Name = "btnG"
        Me.btnG.Size = New System.Drawing.Size(50, 50)
        Me.btnG.TabIndex = 16
        Me.btnG.Tag = "G"
        Me.btnG.Text = "G"
        '
        'btnF
        '
        Me.btnF.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF.Appearance.Options.UseFont = True
        Me.btnF.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnF.Location = New System.Drawing.Point(201, 59)
        Me.btnF.LookAndFeel.SkinName = "Office 2013"
        Me.btnF.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnF.Name = "btnF"
        Me.btnF.Size = New System.Drawing.Size(50, 50)
        Me.btnF.TabIndex = 17
        Me.btnF.Tag = "F"
        Me.btnF.Text = "F"
        '
        'btnD
        '
        Me.btnD.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD.Appearance.Options.UseFont = True
        Me.btnD.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnD.Location = New System.Drawing.Point(145, 59)
        Me.btnD.LookAndFeel.SkinName = "Office 2013"
        Me.btnD.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnD.Name = "btnD"
        Me.btnD.Size = New System.Drawing.Size(50, 50)
        Me.btnD.TabIndex = 18
        Me.btnD.Tag = "D"
        Me.btnD.Text = "D"
        '
        'btnS
        '
        Me.btnS.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnS.Appearance.Options.UseFont = True
        Me.btnS.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnS.Location = New System.Drawing.Point(89, 59)
        Me.btnS.LookAndFeel.SkinName = "Office 2013"
        Me.btnS.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnS.Name = "btnS"
        Me.btnS.Size = New System.Drawing.Size(50, 50)
        Me.btnS.TabIndex = 19
        Me.btnS.Tag = "S"
        Me.btnS.Text = "S"
        '
        'btnA
        '
        Me.btnA.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnA.Appearance.Options.UseFont = True
        Me.btnA.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnA.Location = New System.Drawing.Point(33, 59)
        Me.btnA.LookAndFeel.SkinName = "Office 2013"
        Me.btnA.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnA.Name = "btnA"
        Me.btnA.Size = New System.Drawing.Size(50, 50)
        Me.btnA.TabIndex = 20
        Me.btnA.Tag = "A"
        Me.btnA.Text = "A"
        '
        'btnJ
        '
        Me.btnJ.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJ.Appearance.Options.UseFont = True
        Me.btnJ.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnJ.Location = New System.Drawing.Point(369, 59)
        Me.btnJ.LookAndFeel.SkinName = "Office 2013"
        Me.btnJ.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnJ.Name = "btnJ"
        Me.btnJ.Size = New System.Drawing.Size(50, 50)
        Me.btnJ.TabIndex = 21
        Me.btnJ.Tag = "J"
        Me.btnJ.Text = "J"
        '
        'btnK
        '
        Me.btnK.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnK.Appearance.Options.UseFont = True
        Me.btnK.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnK.Location = New System.Drawing.Point(425, 59)
        Me.btnK.LookAndFeel.SkinName = "Office 2013"
        Me.btnK.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnK.Name = "btnK"
        Me.btnK.Size = New System.Drawing.Size(50, 50)
        Me.btnK.TabIndex = 22
        Me.btnK.Tag = "K"
        Me.btnK.Text = "K"
        '
        'btnL
        '
        Me.btnL.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnL.Appearance.Options.UseFont = True
        Me.btnL.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnL.Location = New System.Drawing.Point(481, 59)
        Me.btnL.LookAndFeel.SkinName = "Office 2013"
        Me.btnL.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnL.Name = "btnL"
        Me.btnL.Size = New System.Drawing.Size(50, 50)
        Me.btnL.TabIndex = 23
        Me.btnL.Tag = "L"
        Me.btnL.Text = "L"
        '
        'btnEnter
        '
        Me.btnEnter.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnter.Appearance.Options.UseFont = True
        Me.btnEnter.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnEnter.ImageOptions.Image = CType(resources.GetObject("btnEnter.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEnter.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnEnter.Location = New System.Drawing.Point(563, 59)
        Me.btnEnter.LookAndFeel.SkinName = "Office 2013"
        Me.btnEnter.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(50, 150)
        Me.btnEnter.TabIndex = 24
        Me.btnEnter.Tag = "ENTER"
        '
        'btnX
        '
        Me.btnX.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnX.Appearance.Options.UseFont = True
        Me.btnX.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnX.Location = New System.Drawing.Point(89, 115)
        Me.btnX.LookAndFeel.SkinName = "Office 2013"
        Me.btnX.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnX.Name = "btnX"
        Me.btnX.Size = New System.Drawing.Size(50, 50)
        Me.btnX.TabIndex = 25
        Me.btnX.Tag = "X"
        Me.btnX.Text = "X"
        '
        'btnZ
        '
        Me.btnZ.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZ.Appearance.Options.UseFont = True
        Me.btnZ.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnZ.Location = New System.Drawing.Point(33, 115)
        Me.btnZ.LookAndFeel.SkinName = "Office 2013"
        Me.btnZ.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnZ.Name = "btnZ"
        Me.btnZ.Size = New System.Drawing.Size(50, 50)
        Me.btnZ.TabIndex = 26
        Me.btnZ.Tag = "Z"
        Me.btnZ.Text = "Z"
        '
        'btnB
        '
        Me.btnB.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnB.Appearance.Options.UseFont = True
        Me.btnB.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnB.Location = New System.Drawing.Point(257, 115)
        Me.btnB.LookAndFeel.SkinName = "Office 2013"
        Me.btnB.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnB.Name = "btnB"
        Me.btnB.Size = New System.Drawing.Size(50, 50)
        Me.btnB.TabIndex = 27
        Me.btnB.Tag = "B"
        Me.btnB.Text = "B"
        '
        'btnV
        '
        Me.btnV.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV.Appearance.Options.UseFont = True
        Me.btnV.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnV.Location = New System.Drawing.Point(201, 115)
        Me.btnV.LookAndFeel.SkinName = "Office 2013"
        Me.btnV.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnV.Name = "btnV"
        Me.btnV.Size = New System.Drawing.Size(50, 50)
        Me.btnV.TabIndex = 28
        Me.btnV.Tag = "V"
        Me.btnV.Text = "V"
        '
        'btnC
        '
        Me.btnC.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnC.Appearance.Options.UseFont = True
        Me.btnC.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnC.Location = New System.Drawing.Point(145, 115)
        Me.btnC.LookAndFeel.SkinName = "Office 2013"
        Me.btnC.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnC.Name = "btnC"
        Me.btnC.Size = New System.Drawing.Size(50, 50)
        Me.btnC.TabIndex = 29
        Me.btnC.Tag = "C"
        Me.btnC.Text = "C"
        '
        'btnM
        '
        Me.btnM.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnM.Appearance.Options.UseFont = True
        Me.btnM.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnM.Location = New System.Drawing.Point(369, 115)
        Me.btnM.LookAndFeel.SkinName = "Office 2013"
        Me.btnM.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnM.Name = "btnM"
        Me.btnM.Size = New System.Drawing.Size(50, 50)
        Me.btnM.TabIndex = 30
        Me.btnM.Tag = "M"
        Me.btnM.Text = "M"
        '
        'btnN
        '
        Me.btnN.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnN.Appearance.Options.UseFont = True
        Me.btnN.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnN.Location = New System.Drawing.Point(313, 115)
        Me.btnN.LookAndFeel.SkinName = "Office 2013"
        Me.btnN.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnN.Name = "btnN"
        Me.btnN.Size = New System.Drawing.Size(50, 50)
        Me.btnN.TabIndex = 31
        Me.btnN.Tag = "N"
        Me.btnN.Text = "N"
        '
        'btnUnderline
        '
        Me.btnUnderline.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnderline.Appearance.Options.UseFont = True
        Me.btnUnderline.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnUnderline.Location = New System.Drawing.Point(425, 115)
        Me.btnUnderline.LookAndFeel.SkinName = "Office 2013"
        Me.btnUnderline.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnUnderline.Name = "btnUnderline"
        Me.btnUnderline.Size = New System.Drawing.Size(50, 50)
        Me.btnUnderline.TabIndex = 32
        Me.btnUnderline.Tag = "_"
        Me.btnUnderline.Text = "_"
        '
        'btnArroba
        '
        Me.btnArroba.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArroba.Appearance.Options.UseFont = True
        Me.btnArroba.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnArroba.Location = New System.Drawing.Point(481, 115)
        Me.btnArroba.LookAndFeel.SkinName = "Office 2013"
        Me.btnArroba.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnArroba.Name = "btnArroba"
        Me.btnArroba.Size = New System.Drawing.Size(50, 50)
        Me.btnArroba.TabIndex = 33
        Me.btnArroba.Tag = "@"
        Me.btnArroba.Text = "@"
        '
        'btnSpace
        '
        Me.btnSpace.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpace.Appearance.Options.UseFont = True
        Me.btnSpace.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnSpace.Location = New System.Drawing.Point(109, 171)
        Me.btnSpace.LookAndFeel.SkinName = "Office 2013"
        Me.btnSpace.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSpace.Name = "btnSpace"
        Me.btnSpace.Size = New System.Drawing.Size(400, 50)
        Me.btnSpace.TabIndex = 34
        Me.btnSpace.Tag = "SPACE"
        '
        'btnComBr
        '
        Me.btnComBr.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComBr.Appearance.Options.UseFont = True
        Me.btnComBr.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnComBr.Location = New System.Drawing.Point(3, 171)
        Me.btnComBr.LookAndFeel.SkinName = "Office 2013"
        Me.btnComBr.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnComBr.Name = "btnComBr"
        Me.btnComBr.Size = New System.Drawing.Size(100, 50)
        Me.btnComBr.TabIndex = 35
        Me.btnComBr.Tag = ".COM.BR"
        Me.btnComBr.Text = ".COM.BR"
        '
        'btn4
        '
        Me.btn4.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.Appearance.Options.UseFont = True
        Me.btn4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btn4.Location = New System.Drawing.Point(619, 59)
        Me.btn4.LookAndFeel.SkinName = "Office 2013"
        Me.btn4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(50, 50)
        Me.btn4.TabIndex = 36
        Me.btn4.Tag = "4"
        Me.btn4.Text = "4"
        '
        'btn5
        '
        Me.btn5.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.Appearance.Options.UseFont = True
        Me.btn5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btn5.Location = New System.Drawing.Point(675, 59)
        Me.btn5.LookAndFeel.SkinName = "Office 2013"
        Me.btn5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(50, 50)
        Me.btn5.TabIndex = 37
        Me.btn5.Tag = "5"
        Me.btn5.Text = "5"
        '
        'btn6
        '
        Me.btn6.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.Appearance.Options.UseFont = True
        Me.btn6.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btn6.Location = New System.Drawing.Point(731, 59)
        Me.btn6.LookAndFeel.SkinName = "Office 2013"
        Me.btn6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(50, 50)
        Me.btn6.TabIndex = 38
        Me.btn6.Tag = "6"
        Me.btn6.Text = "6"
        '
        'btn1
        '
        Me.btn1.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.Appearance.Options.UseFont = True
        Me.btn1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btn1.Location = New System.Drawing.Point(619, 115)
        Me.btn1.LookAndFeel.SkinName = "Office 2013"
        Me.btn1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(50, 50)
        Me.btn1.TabIndex = 39
        Me.btn1.Tag = "1"
        Me.btn1.Text = "1"
        '
        'btn2
        '
        Me.btn2.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.Appearance.Options.UseFont = True
        Me.btn2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btn2.Location = New System.Drawing.Point(675, 115)
        Me.btn2.LookAndFeel.SkinName = "Office 2013"
        Me.btn2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(50, 50)
        Me.btn2.TabIndex = 40
        Me.btn2.Tag = "2"
        Me.btn2.Text = "2"
        '
        'btn3
        '
        Me.btn3.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.Appearance.Options.UseFont = True
        Me.btn3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btn3.Location = New System.Drawing.Point(731, 115)
        Me.btn3.LookAndFeel.SkinName = "Office 2013"
        Me.btn3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(50, 50)
        Me.btn3.TabIndex = 41
        Me.btn3.Tag = "3"
        Me.btn3.Text = "3"
        '
        'btnPonto
        '
        Me.btnPonto.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPonto.Appearance.Options.UseFont = True
        Me.btnPonto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnPonto.Location = New System.Drawing.Point(619, 171)
        Me.btnPonto.LookAndFeel.SkinName = "Office 2013"
        Me.btnPonto.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnPonto.Name = "btnPonto"
        Me.btnPonto.Size = New System.Drawing.Size(50, 50)
        Me.btnPonto.TabIndex = 42
        Me.btnPonto.Tag = "."
        Me.btnPonto.Text = "."
        '
        'btn0
        '
        Me.btn0.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.Appearance.Options.UseFont = True
        Me.btn0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btn0.Location = New System.Drawing.Point(675, 171)
        Me.btn0.LookAndFeel.SkinName = "Office 2013"
        Me.btn0.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(50, 50)
        Me.btn0.TabIndex = 43
        Me.btn0.Tag = "0"
        Me.btn0.Text = "0"
        '
        'btnVirgula
        '
        Me.btnVirgula.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVirgula.Appearance.Options.UseFont = True
        Me.btnVirgula.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnVirgula.Location = New System.Drawing.Point(731, 171)
        Me.btnVirgula.LookAndFeel.SkinName = "Office 2013"
        Me.btnVirgula.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnVirgula.Name = "btnVirgula"
        Me.btnVirgula.Size = New System.Drawing.Size(50, 50)
        Me.btnVirgula.TabIndex = 44
        Me.btnVirgula.Tag = ","
        Me.btnVirgula.Text = ","
        '
        'Alfanumerico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.Controls.Add(Me.btnVirgula)
        Me.Controls.Add(Me.btn0)
        Me.Controls.Add(Me.btnPonto)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btnComBr)
        Me.Controls.Add(Me.btnSpace)
        Me.Controls.Add(Me.btnArroba)
        Me.Controls.Add(Me.btnUnderline)
        Me.Controls.Add(Me.btnN)
        Me.Controls.Add(Me.btnM)
        Me.Controls.Add(Me.btnC)
        Me.Controls.Add(Me.btnV)
        Me.Controls.Add(Me.btnB)
        Me.Controls.Add(Me.btnZ)
        Me.Controls.Add(Me.btnX)
        Me.Controls.Add(Me.btnEnter)
        Me.Controls.Add(Me.btnL)
        Me.Controls.Add(Me.btnK)
        Me.Controls.Add(Me.btnJ)
        Me.Controls.Add(Me.btnA)
        Me.Controls.Add(Me.btnS)
        Me.Controls.Add(Me.btnD)
        Me.Controls.Add(Me.btnF)
        Me.Controls.Add(Me.btnG)
        Me.Controls.Add(Me.btnH)
        Me.Controls.Add(Me.btn9)
        Me.Controls.Add(Me.btnO)
        Me.Controls.Add(Me.btnP)
        Me.Controls.Add(Me.btnBackspace)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.btnE)
        Me.Controls.Add(Me.btnR)
        Me.Controls.Add(Me.btnW)
        Me.Controls.Add(Me.btnT)
        Me.Controls.Add(Me.btnY)
        Me.Controls.Add(Me.btnU)
        Me.Controls.Add(Me.btnI)
        Me.Controls.Add(Me.btnQ)
        Me.Name = "Alfanumerico"
        Me.Size = New System.Drawing.Size(784, 227)
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents btnQ As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnI As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnU As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnY As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnT As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnW As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnR As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnE As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btn8 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btn7 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnBackspace As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnP As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnO As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btn9 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnH As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnG As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnF As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnD As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnS As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnA As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnJ As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnK As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnL As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnEnter As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnX As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnZ As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnB As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnV As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnC As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnM As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnN As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnUnderline As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnArroba As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnSpace As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnComBr As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btn4 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btn5 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btn6 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btn1 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btn2 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btn3 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnPonto As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btn0 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnVirgula As DevExpress.XtraEditors.SimpleButton

End Class
